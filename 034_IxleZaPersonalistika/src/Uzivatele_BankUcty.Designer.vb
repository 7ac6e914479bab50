<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Uzivatele_BankUcty
    Inherits System.Windows.Forms.UserControl

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim UltraGridBand15 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Uzivatele_BankUcty))
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Tools")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.Grd = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar
        Me._Uzivatele_BankUcty_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Uzivatele_BankUcty_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Uzivatele_BankUcty_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Uzivatele_BankUcty_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.ImgZamek = New System.Windows.Forms.PictureBox
        Me.img_Overeny = New System.Windows.Forms.PictureBox
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ImgZamek, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.img_Overeny, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Grd
        '
        Me.Grd.Cursor = System.Windows.Forms.Cursors.Default
        UltraGridBand15.ColHeadersVisible = False
        UltraGridBand15.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
        UltraGridBand15.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Me.Grd.DisplayLayout.BandsSerializer.Add(UltraGridBand15)
        Me.Grd.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.Grd.DisplayLayout.FilterDropDownButtonImageActive = CType(resources.GetObject("Grd.DisplayLayout.FilterDropDownButtonImageActive"), System.Drawing.Image)
        Me.Grd.DisplayLayout.InterBandSpacing = 10
        Me.Grd.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
        Me.Grd.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.Grd.DisplayLayout.Override.RowSelectorWidth = 12
        Me.Grd.DisplayLayout.Override.RowSpacingAfter = 0
        Me.Grd.DisplayLayout.Override.RowSpacingBefore = 0
        Me.Grd.DisplayLayout.RowConnectorColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(208, Byte), Integer))
        Me.Grd.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
        Me.Grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grd.Location = New System.Drawing.Point(0, 0)
        Me.Grd.Name = "Grd"
        Me.Grd.Size = New System.Drawing.Size(468, 240)
        Me.Grd.TabIndex = 200
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.ShowQuickCustomizeButton = False
        Me.UltraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2003
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        UltraToolbar1.DockedRow = 0
        ButtonTool2.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3})
        UltraToolbar1.Settings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        UltraToolbar1.Text = "Tools"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.[Hidden]
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance5.Image = My.Resources.Resources._New
        ButtonTool8.SharedProps.AppearancesSmall.Appearance = Appearance5
        ButtonTool8.SharedProps.Caption = "Nový"
        ButtonTool8.SharedProps.Tag = "<LS:28#>"
        Appearance6.Image = My.Resources.Resources.Edit
        ButtonTool9.SharedProps.AppearancesSmall.Appearance = Appearance6
        ButtonTool9.SharedProps.Caption = "Otevřít"
        ButtonTool9.SharedProps.Tag = "<LS:29#>"
        Appearance7.Image = My.Resources.Resources.Delete
        ButtonTool10.SharedProps.AppearancesSmall.Appearance = Appearance7
        ButtonTool10.SharedProps.Caption = "Odstranit"
        ButtonTool10.SharedProps.Tag = "<LS:30#>"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool8, ButtonTool9, ButtonTool10})
        '
        '_Uzivatele_BankUcty_Toolbars_Dock_Area_Left
        '
        Me._Uzivatele_BankUcty_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Uzivatele_BankUcty_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._Uzivatele_BankUcty_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Uzivatele_BankUcty_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Uzivatele_BankUcty_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 0)
        Me._Uzivatele_BankUcty_Toolbars_Dock_Area_Left.Name = "_Uzivatele_BankUcty_Toolbars_Dock_Area_Left"
        Me._Uzivatele_BankUcty_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 240)
        Me._Uzivatele_BankUcty_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Uzivatele_BankUcty_Toolbars_Dock_Area_Right
        '
        Me._Uzivatele_BankUcty_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Uzivatele_BankUcty_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._Uzivatele_BankUcty_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Uzivatele_BankUcty_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Uzivatele_BankUcty_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(468, 0)
        Me._Uzivatele_BankUcty_Toolbars_Dock_Area_Right.Name = "_Uzivatele_BankUcty_Toolbars_Dock_Area_Right"
        Me._Uzivatele_BankUcty_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 240)
        Me._Uzivatele_BankUcty_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Uzivatele_BankUcty_Toolbars_Dock_Area_Top
        '
        Me._Uzivatele_BankUcty_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Uzivatele_BankUcty_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._Uzivatele_BankUcty_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Uzivatele_BankUcty_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Uzivatele_BankUcty_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Uzivatele_BankUcty_Toolbars_Dock_Area_Top.Name = "_Uzivatele_BankUcty_Toolbars_Dock_Area_Top"
        Me._Uzivatele_BankUcty_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(468, 0)
        Me._Uzivatele_BankUcty_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Uzivatele_BankUcty_Toolbars_Dock_Area_Bottom
        '
        Me._Uzivatele_BankUcty_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Uzivatele_BankUcty_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._Uzivatele_BankUcty_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Uzivatele_BankUcty_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Uzivatele_BankUcty_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 240)
        Me._Uzivatele_BankUcty_Toolbars_Dock_Area_Bottom.Name = "_Uzivatele_BankUcty_Toolbars_Dock_Area_Bottom"
        Me._Uzivatele_BankUcty_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(468, 28)
        Me._Uzivatele_BankUcty_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'ImgZamek
        '
        Me.ImgZamek.Image = CType(resources.GetObject("ImgZamek.Image"), System.Drawing.Image)
        Me.ImgZamek.Location = New System.Drawing.Point(195, 119)
        Me.ImgZamek.Name = "ImgZamek"
        Me.ImgZamek.Size = New System.Drawing.Size(78, 30)
        Me.ImgZamek.TabIndex = 253
        Me.ImgZamek.TabStop = False
        Me.ImgZamek.Visible = False
        '
        'img_Overeny
        '
        Me.img_Overeny.Image = CType(resources.GetObject("img_Overeny.Image"), System.Drawing.Image)
        Me.img_Overeny.Location = New System.Drawing.Point(252, 202)
        Me.img_Overeny.Name = "img_Overeny"
        Me.img_Overeny.Size = New System.Drawing.Size(46, 18)
        Me.img_Overeny.TabIndex = 204
        Me.img_Overeny.TabStop = False
        Me.img_Overeny.Visible = False
        '
        'Uzivatele_BankUcty
        '
        Me.Controls.Add(Me.ImgZamek)
        Me.Controls.Add(Me.Grd)
        Me.Controls.Add(Me.img_Overeny)
        Me.Controls.Add(Me._Uzivatele_BankUcty_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._Uzivatele_BankUcty_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._Uzivatele_BankUcty_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._Uzivatele_BankUcty_Toolbars_Dock_Area_Bottom)
        Me.Name = "Uzivatele_BankUcty"
        Me.Size = New System.Drawing.Size(468, 268)
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImgZamek, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.img_Overeny, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents Grd As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents img_Overeny As System.Windows.Forms.PictureBox
    Friend WithEvents ImgZamek As System.Windows.Forms.PictureBox
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents _Uzivatele_BankUcty_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Uzivatele_BankUcty_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Uzivatele_BankUcty_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Uzivatele_BankUcty_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
End Class
