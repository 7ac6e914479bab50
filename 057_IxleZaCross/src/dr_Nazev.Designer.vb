<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dr_Nazev
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Public WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents ChkVlastni As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents ChkOem As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents AX_DF_Nazvy1 As Core.AX_DF_Nazvy
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ChkDruhyNazev As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents dr_Nazev_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _dr_Nazev_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _dr_Nazev_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _dr_Nazev_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _dr_Nazev_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents TxtDruhyNazev As Ixleza.Controls.ITextEditor
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dr_Nazev))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.ChkVlastni = New Ixleza.Controls.IStandardCheckBox()
        Me.ChkOem = New Ixleza.Controls.IStandardCheckBox()
        Me.AX_DF_Nazvy1 = New Core.AX_DF_Nazvy()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ChkDruhyNazev = New Ixleza.Controls.IStandardCheckBox()
        Me.TxtDruhyNazev = New Ixleza.Controls.ITextEditor()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me.dr_Nazev_Fill_Panel = New System.Windows.Forms.Panel()
        Me._dr_Nazev_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._dr_Nazev_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._dr_Nazev_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._dr_Nazev_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.GroupBox1.SuspendLayout()
        CType(Me.TxtDruhyNazev, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dr_Nazev_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.ForeColor = System.Drawing.Color.Black
        Me.BtnStorno.Location = New System.Drawing.Point(355, 336)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(88, 28)
        Me.BtnStorno.TabIndex = 278
        Me.BtnStorno.Text = "Storno"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance1
        Me.BtnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.BtnOK.ForeColor = System.Drawing.Color.Black
        Me.BtnOK.Location = New System.Drawing.Point(261, 336)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(88, 28)
        Me.BtnOK.TabIndex = 277
        Me.BtnOK.Text = "Provést"
        '
        'ChkVlastni
        '
        Me.ChkVlastni.Location = New System.Drawing.Point(10, 6)
        Me.ChkVlastni.Name = "ChkVlastni"
        Me.ChkVlastni.Size = New System.Drawing.Size(282, 16)
        Me.ChkVlastni.TabIndex = 281
        Me.ChkVlastni.Text = "Nastavit název u vlastních čísel  (produktů)"
        '
        'ChkOem
        '
        Me.ChkOem.Location = New System.Drawing.Point(10, 26)
        Me.ChkOem.Name = "ChkOem"
        Me.ChkOem.Size = New System.Drawing.Size(282, 16)
        Me.ChkOem.TabIndex = 282
        Me.ChkOem.Text = "Nastavit název u čísel výrobců (OEM, AFM...)"
        '
        'AX_DF_Nazvy1
        '
        Me.AX_DF_Nazvy1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AX_DF_Nazvy1.Location = New System.Drawing.Point(3, 16)
        Me.AX_DF_Nazvy1.Name = "AX_DF_Nazvy1"
        Me.AX_DF_Nazvy1.p_DruhSeznamu = Core.CoreOld.enums_NazvosloviDruhSeznamu.Nazvoslovi
        Me.AX_DF_Nazvy1.Size = New System.Drawing.Size(430, 235)
        Me.AX_DF_Nazvy1.TabIndex = 283
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.AX_DF_Nazvy1)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 48)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(436, 254)
        Me.GroupBox1.TabIndex = 284
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Názvosloví"
        '
        'ChkDruhyNazev
        '
        Appearance2.TextHAlignAsString = "Right"
        Me.ChkDruhyNazev.Appearance = Appearance2
        Me.ChkDruhyNazev.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkDruhyNazev.Location = New System.Drawing.Point(10, 308)
        Me.ChkDruhyNazev.Name = "ChkDruhyNazev"
        Me.ChkDruhyNazev.Size = New System.Drawing.Size(200, 18)
        Me.ChkDruhyNazev.TabIndex = 285
        Me.ChkDruhyNazev.Text = "Nastavit název u čísel druhý název"
        '
        'TxtDruhyNazev
        '
        Me.TxtDruhyNazev.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.TxtDruhyNazev.Location = New System.Drawing.Point(214, 306)
        Me.TxtDruhyNazev.Name = "TxtDruhyNazev"
        Me.TxtDruhyNazev.Size = New System.Drawing.Size(228, 19)
        Me.TxtDruhyNazev.TabIndex = 286
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = Infragistics.Win.UltraWinToolbars.FormDisplayStyle.StandardSkinned
        '
        'dr_Nazev_Fill_Panel
        '
        Me.dr_Nazev_Fill_Panel.Controls.Add(Me.TxtDruhyNazev)
        Me.dr_Nazev_Fill_Panel.Controls.Add(Me.ChkDruhyNazev)
        Me.dr_Nazev_Fill_Panel.Controls.Add(Me.GroupBox1)
        Me.dr_Nazev_Fill_Panel.Controls.Add(Me.ChkOem)
        Me.dr_Nazev_Fill_Panel.Controls.Add(Me.ChkVlastni)
        Me.dr_Nazev_Fill_Panel.Controls.Add(Me.BtnStorno)
        Me.dr_Nazev_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.dr_Nazev_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.dr_Nazev_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dr_Nazev_Fill_Panel.Location = New System.Drawing.Point(4, 24)
        Me.dr_Nazev_Fill_Panel.Name = "dr_Nazev_Fill_Panel"
        Me.dr_Nazev_Fill_Panel.Size = New System.Drawing.Size(451, 371)
        Me.dr_Nazev_Fill_Panel.TabIndex = 0
        '
        '_dr_Nazev_Toolbars_Dock_Area_Left
        '
        Me._dr_Nazev_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dr_Nazev_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dr_Nazev_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._dr_Nazev_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dr_Nazev_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
        Me._dr_Nazev_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 24)
        Me._dr_Nazev_Toolbars_Dock_Area_Left.Name = "_dr_Nazev_Toolbars_Dock_Area_Left"
        Me._dr_Nazev_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 371)
        Me._dr_Nazev_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_dr_Nazev_Toolbars_Dock_Area_Right
        '
        Me._dr_Nazev_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dr_Nazev_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dr_Nazev_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._dr_Nazev_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dr_Nazev_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
        Me._dr_Nazev_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(455, 24)
        Me._dr_Nazev_Toolbars_Dock_Area_Right.Name = "_dr_Nazev_Toolbars_Dock_Area_Right"
        Me._dr_Nazev_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 371)
        Me._dr_Nazev_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_dr_Nazev_Toolbars_Dock_Area_Top
        '
        Me._dr_Nazev_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dr_Nazev_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dr_Nazev_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._dr_Nazev_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dr_Nazev_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._dr_Nazev_Toolbars_Dock_Area_Top.Name = "_dr_Nazev_Toolbars_Dock_Area_Top"
        Me._dr_Nazev_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(459, 24)
        Me._dr_Nazev_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_dr_Nazev_Toolbars_Dock_Area_Bottom
        '
        Me._dr_Nazev_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._dr_Nazev_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._dr_Nazev_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._dr_Nazev_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._dr_Nazev_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
        Me._dr_Nazev_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 395)
        Me._dr_Nazev_Toolbars_Dock_Area_Bottom.Name = "_dr_Nazev_Toolbars_Dock_Area_Bottom"
        Me._dr_Nazev_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(459, 4)
        Me._dr_Nazev_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'dr_Nazev
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(459, 399)
        Me.Controls.Add(Me.dr_Nazev_Fill_Panel)
        Me.Controls.Add(Me._dr_Nazev_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._dr_Nazev_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._dr_Nazev_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._dr_Nazev_Toolbars_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dr_Nazev"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Nastavení názvu"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.TxtDruhyNazev, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dr_Nazev_Fill_Panel.ResumeLayout(False)
        Me.dr_Nazev_Fill_Panel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
