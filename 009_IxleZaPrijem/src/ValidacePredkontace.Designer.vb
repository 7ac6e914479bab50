<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ValidacePredkontace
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

    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents UltraTabControl1 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents LstInfo As System.Windows.Forms.ListView
    Friend WithEvents BtnCancel As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents ValidacePredkontace_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _ValidacePredkontace_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ValidacePredkontace_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ValidacePredkontace_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ValidacePredkontace_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton

    'NOTE: The following procedure is required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ValidacePredkontace))
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.LstInfo = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.UltraTabControl1 = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.BtnCancel = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me.ValidacePredkontace_Fill_Panel = New System.Windows.Forms.Panel()
        Me._ValidacePredkontace_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._ValidacePredkontace_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._ValidacePredkontace_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._ValidacePredkontace_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ValidacePredkontace_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.LstInfo)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 20)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(434, 185)
        '
        'LstInfo
        '
        Me.LstInfo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.LstInfo.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.LstInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LstInfo.HoverSelection = True
        Me.LstInfo.Location = New System.Drawing.Point(0, 0)
        Me.LstInfo.Name = "LstInfo"
        Me.LstInfo.Size = New System.Drawing.Size(434, 185)
        Me.LstInfo.SmallImageList = Me.ImageList1
        Me.LstInfo.TabIndex = 423
        Me.LstInfo.UseCompatibleStateImageBehavior = False
        Me.LstInfo.View = System.Windows.Forms.View.SmallIcon
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Width = 422
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "")
        Me.ImageList1.Images.SetKeyName(1, "")
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Location = New System.Drawing.Point(8, 8)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(436, 206)
        Me.UltraTabControl1.Style = CType(12, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.UltraTabControl1.TabIndex = 427
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Tag = "<LS:559#>"
        UltraTab1.Text = "Ověření informací"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1})
        Me.UltraTabControl1.ViewStyle = CType(2, Infragistics.Win.UltraWinTabControl.ViewStyle)
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(434, 185)
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(364, 222)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.ShowOutline = False
        Me.BtnCancel.Size = New System.Drawing.Size(82, 28)
        Me.BtnCancel.TabIndex = 429
        Me.BtnCancel.Tag = "<LS:558#>"
        Me.BtnCancel.Text = "Zavřít"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOK.Location = New System.Drawing.Point(268, 222)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(92, 28)
        Me.BtnOK.TabIndex = 428
        Me.BtnOK.Tag = "<LS:557#>"
        Me.BtnOK.Text = "Pokračovat"
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.DockWithinContainerBaseType = GetType(Ixleza.Controls.IForm)
        Me.UltraToolbarsManager1.FormDisplayStyle = CType(2, Infragistics.Win.UltraWinToolbars.FormDisplayStyle)
        '
        'ValidacePredkontace_Fill_Panel
        '
        Me.ValidacePredkontace_Fill_Panel.Controls.Add(Me.BtnCancel)
        Me.ValidacePredkontace_Fill_Panel.Controls.Add(Me.BtnOK)
        Me.ValidacePredkontace_Fill_Panel.Controls.Add(Me.UltraTabControl1)
        Me.ValidacePredkontace_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.ValidacePredkontace_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ValidacePredkontace_Fill_Panel.Location = New System.Drawing.Point(4, 24)
        Me.ValidacePredkontace_Fill_Panel.Name = "ValidacePredkontace_Fill_Panel"
        Me.ValidacePredkontace_Fill_Panel.Size = New System.Drawing.Size(454, 258)
        Me.ValidacePredkontace_Fill_Panel.TabIndex = 0
        '
        '_ValidacePredkontace_Toolbars_Dock_Area_Left
        '
        Me._ValidacePredkontace_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ValidacePredkontace_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._ValidacePredkontace_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._ValidacePredkontace_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ValidacePredkontace_Toolbars_Dock_Area_Left.InitialResizeAreaExtent = 4
        Me._ValidacePredkontace_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 24)
        Me._ValidacePredkontace_Toolbars_Dock_Area_Left.Name = "_ValidacePredkontace_Toolbars_Dock_Area_Left"
        Me._ValidacePredkontace_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(4, 258)
        Me._ValidacePredkontace_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_ValidacePredkontace_Toolbars_Dock_Area_Right
        '
        Me._ValidacePredkontace_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ValidacePredkontace_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._ValidacePredkontace_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._ValidacePredkontace_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ValidacePredkontace_Toolbars_Dock_Area_Right.InitialResizeAreaExtent = 4
        Me._ValidacePredkontace_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(458, 24)
        Me._ValidacePredkontace_Toolbars_Dock_Area_Right.Name = "_ValidacePredkontace_Toolbars_Dock_Area_Right"
        Me._ValidacePredkontace_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(4, 258)
        Me._ValidacePredkontace_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_ValidacePredkontace_Toolbars_Dock_Area_Top
        '
        Me._ValidacePredkontace_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ValidacePredkontace_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._ValidacePredkontace_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._ValidacePredkontace_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ValidacePredkontace_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._ValidacePredkontace_Toolbars_Dock_Area_Top.Name = "_ValidacePredkontace_Toolbars_Dock_Area_Top"
        Me._ValidacePredkontace_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(462, 24)
        Me._ValidacePredkontace_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_ValidacePredkontace_Toolbars_Dock_Area_Bottom
        '
        Me._ValidacePredkontace_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ValidacePredkontace_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(219, Byte), Integer), CType(CType(255, Byte), Integer))
        Me._ValidacePredkontace_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._ValidacePredkontace_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ValidacePredkontace_Toolbars_Dock_Area_Bottom.InitialResizeAreaExtent = 4
        Me._ValidacePredkontace_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 282)
        Me._ValidacePredkontace_Toolbars_Dock_Area_Bottom.Name = "_ValidacePredkontace_Toolbars_Dock_Area_Bottom"
        Me._ValidacePredkontace_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(462, 4)
        Me._ValidacePredkontace_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'ValidacePredkontace
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(462, 286)
        Me.Controls.Add(Me.ValidacePredkontace_Fill_Panel)
        Me.Controls.Add(Me._ValidacePredkontace_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._ValidacePredkontace_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._ValidacePredkontace_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._ValidacePredkontace_Toolbars_Dock_Area_Bottom)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "ValidacePredkontace"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:556#>"
        Me.Text = "Validace položek dokladu před zaúčtováním"
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ValidacePredkontace_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
