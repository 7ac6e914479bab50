<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Sluzba_Polozky_Ceniku
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents ImgOrig As System.Windows.Forms.PictureBox
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Sluzba_Polozky_Ceniku))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.ImgOrig = New System.Windows.Forms.PictureBox()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Grd = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.img_Edited = New System.Windows.Forms.PictureBox()
        Me.pn_Tools = New System.Windows.Forms.Panel()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.ImgWarning = New System.Windows.Forms.PictureBox()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me._Sluzba_Polozky_Ceniku_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Sluzba_Polozky_Ceniku_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Sluzba_Polozky_Ceniku_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Sluzba_Polozky_Ceniku_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        CType(Me.ImgOrig, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.img_Edited, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pn_Tools.SuspendLayout()
        CType(Me.ImgWarning, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ImgOrig
        '
        Me.ImgOrig.Image = CType(resources.GetObject("ImgOrig.Image"), System.Drawing.Image)
        Me.ImgOrig.Location = New System.Drawing.Point(486, 214)
        Me.ImgOrig.Name = "ImgOrig"
        Me.ImgOrig.Size = New System.Drawing.Size(44, 18)
        Me.ImgOrig.TabIndex = 254
        Me.ImgOrig.TabStop = False
        Me.ImgOrig.Visible = False
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "")
        Me.ImageList1.Images.SetKeyName(1, "")
        Me.ImageList1.Images.SetKeyName(2, "")
        Me.ImageList1.Images.SetKeyName(3, "")
        Me.ImageList1.Images.SetKeyName(4, "")
        '
        'Grd
        '
        Me.Grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grd.Location = New System.Drawing.Point(4, 24)
        Me.Grd.Name = "Grd"
        Me.Grd.Size = New System.Drawing.Size(498, 227)
        Me.Grd.TabIndex = 252
        Me.Grd.Tag = "<LS:136#>"
        Me.Grd.Text = "Cenové hladiny"
        '
        'img_Edited
        '
        Me.img_Edited.Image = CType(resources.GetObject("img_Edited.Image"), System.Drawing.Image)
        Me.img_Edited.Location = New System.Drawing.Point(334, 214)
        Me.img_Edited.Name = "img_Edited"
        Me.img_Edited.Size = New System.Drawing.Size(44, 18)
        Me.img_Edited.TabIndex = 253
        Me.img_Edited.TabStop = False
        Me.img_Edited.Visible = False
        '
        'pn_Tools
        '
        Me.pn_Tools.Controls.Add(Me.BtnOK)
        Me.pn_Tools.Controls.Add(Me.BtnStorno)
        Me.pn_Tools.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pn_Tools.Location = New System.Drawing.Point(4, 251)
        Me.pn_Tools.Name = "pn_Tools"
        Me.pn_Tools.Size = New System.Drawing.Size(498, 44)
        Me.pn_Tools.TabIndex = 251
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.Image = resources.GetObject("Appearance1.Image")
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance1
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.Location = New System.Drawing.Point(310, 8)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(88, 28)
        Me.BtnOK.TabIndex = 106
        Me.BtnOK.Tag = "<LS:11#>"
        Me.BtnOK.Text = "Uložit"
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(404, 8)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(88, 28)
        Me.BtnStorno.TabIndex = 107
        Me.BtnStorno.Tag = "<LS:12#>"
        Me.BtnStorno.Text = "Storno"
        '
        'ImgWarning
        '
        Me.ImgWarning.BackColor = System.Drawing.Color.PaleGoldenrod
        Me.ImgWarning.Image = CType(resources.GetObject("ImgWarning.Image"), System.Drawing.Image)
        Me.ImgWarning.Location = New System.Drawing.Point(388, 212)
        Me.ImgWarning.Name = "ImgWarning"
        Me.ImgWarning.Size = New System.Drawing.Size(44, 18)
        Me.ImgWarning.TabIndex = 255
        Me.ImgWarning.TabStop = False
        Me.ImgWarning.Visible = False
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.RoundedSizable
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        '
        '_Sluzba_Polozky_Ceniku_Toolbars_Dock_Area_Left
        '
        Me._Sluzba_Polozky_Ceniku_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Sluzba_Polozky_Ceniku_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Sluzba_Polozky_Ceniku_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Sluzba_Polozky_Ceniku_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Sluzba_Polozky_Ceniku_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
        Me._Sluzba_Polozky_Ceniku_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 24)
        Me._Sluzba_Polozky_Ceniku_Toolbars_Dock_Area_Left.Name = "_Sluzba_Polozky_Ceniku_Toolbars_Dock_Area_Left"
        Me._Sluzba_Polozky_Ceniku_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 271)
        Me._Sluzba_Polozky_Ceniku_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Sluzba_Polozky_Ceniku_Toolbars_Dock_Area_Right
        '
        Me._Sluzba_Polozky_Ceniku_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Sluzba_Polozky_Ceniku_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Sluzba_Polozky_Ceniku_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Sluzba_Polozky_Ceniku_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Sluzba_Polozky_Ceniku_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
        Me._Sluzba_Polozky_Ceniku_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(502, 24)
        Me._Sluzba_Polozky_Ceniku_Toolbars_Dock_Area_Right.Name = "_Sluzba_Polozky_Ceniku_Toolbars_Dock_Area_Right"
        Me._Sluzba_Polozky_Ceniku_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 271)
        Me._Sluzba_Polozky_Ceniku_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Sluzba_Polozky_Ceniku_Toolbars_Dock_Area_Top
        '
        Me._Sluzba_Polozky_Ceniku_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Sluzba_Polozky_Ceniku_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Sluzba_Polozky_Ceniku_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Sluzba_Polozky_Ceniku_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Sluzba_Polozky_Ceniku_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Sluzba_Polozky_Ceniku_Toolbars_Dock_Area_Top.Name = "_Sluzba_Polozky_Ceniku_Toolbars_Dock_Area_Top"
        Me._Sluzba_Polozky_Ceniku_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(506, 24)
        Me._Sluzba_Polozky_Ceniku_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Sluzba_Polozky_Ceniku_Toolbars_Dock_Area_Bottom
        '
        Me._Sluzba_Polozky_Ceniku_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Sluzba_Polozky_Ceniku_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._Sluzba_Polozky_Ceniku_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Sluzba_Polozky_Ceniku_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Sluzba_Polozky_Ceniku_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
        Me._Sluzba_Polozky_Ceniku_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 295)
        Me._Sluzba_Polozky_Ceniku_Toolbars_Dock_Area_Bottom.Name = "_Sluzba_Polozky_Ceniku_Toolbars_Dock_Area_Bottom"
        Me._Sluzba_Polozky_Ceniku_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(506, 4)
        Me._Sluzba_Polozky_Ceniku_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'Sluzba_Polozky_Ceniku
        '
        Me.AcceptButton = Me.BtnOK
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(506, 299)
        Me.Controls.Add(Me.Grd)
        Me.Controls.Add(Me.img_Edited)
        Me.Controls.Add(Me.pn_Tools)
        Me.Controls.Add(Me.ImgWarning)
        Me.Controls.Add(Me.ImgOrig)
        Me.Controls.Add(Me._Sluzba_Polozky_Ceniku_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Sluzba_Polozky_Ceniku_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Sluzba_Polozky_Ceniku_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._Sluzba_Polozky_Ceniku_Toolbars_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Sluzba_Polozky_Ceniku"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:10#>"
        Me.Text = "Ceník služby"
        CType(Me.ImgOrig, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.img_Edited, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pn_Tools.ResumeLayout(False)
        CType(Me.ImgWarning, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents Grd As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents img_Edited As System.Windows.Forms.PictureBox
    Friend WithEvents pn_Tools As System.Windows.Forms.Panel
    Friend WithEvents ImgWarning As System.Windows.Forms.PictureBox
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents _Sluzba_Polozky_Ceniku_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Sluzba_Polozky_Ceniku_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Sluzba_Polozky_Ceniku_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Sluzba_Polozky_Ceniku_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
End Class
