Partial Class Prehled_Uzaverek
    Inherits System.Windows.Forms.UserControl

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

   <System.Diagnostics.DebuggerStepThrough()> _
   Private Sub InitializeComponent()
      Me.components = New System.ComponentModel.Container
      Dim UltraToolbar2 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Tools")
      Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
      Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
      Dim PopupMenuTool3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mn_popUp")
      Dim UltraToolbar3 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Tools_Top")
      Dim ControlContainerTool1 As Infragistics.Win.UltraWinToolbars.ControlContainerTool = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("tl_Rok")
      Dim ControlContainerTool2 As Infragistics.Win.UltraWinToolbars.ControlContainerTool = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("tl_Mesic")
      Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
      Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
      Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
      Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Karta")
      Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
      Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OpenPK")
      Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OpenCK")
      Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OpenPK")
      Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OpenCK")
      Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mn_popUp")
      Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
      Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
      Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
      Dim ControlContainerTool3 As Infragistics.Win.UltraWinToolbars.ControlContainerTool = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("tl_Rok")
      Dim ControlContainerTool4 As Infragistics.Win.UltraWinToolbars.ControlContainerTool = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("tl_Mesic")
      Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
      Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Prehled_Uzaverek))
      Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar
      Me.Grd = New Infragistics.Win.UltraWinGrid.UltraGrid
      Me._Synaptic_Cross_Rozklad_Vlastni_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
      Me._Synaptic_Cross_Rozklad_Vlastni_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
      Me._Synaptic_Cross_Rozklad_Vlastni_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
      Me._Synaptic_Cross_Rozklad_Vlastni_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
      Me.ImgTool = New System.Windows.Forms.ImageList(Me.components)
      CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.Grd, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.SuspendLayout()
      '
      'UltraToolbarsManager1
      '
      Me.UltraToolbarsManager1.DesignerFlags = 1
      Me.UltraToolbarsManager1.DockWithinContainer = Me
      Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
      Me.UltraToolbarsManager1.ShowQuickCustomizeButton = False
      Me.UltraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2003
      UltraToolbar2.DockedColumn = 0
      UltraToolbar2.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
      UltraToolbar2.DockedRow = 0
      PopupMenuTool3.InstanceProps.IsFirstInGroup = True
      UltraToolbar2.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, PopupMenuTool3})
      UltraToolbar2.Text = "Tools"
      UltraToolbar3.DockedColumn = 0
      UltraToolbar3.DockedRow = 0
      UltraToolbar3.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ControlContainerTool1, ControlContainerTool2})
      UltraToolbar3.Text = "Tools_Top"
      Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar2, UltraToolbar3})
      Me.UltraToolbarsManager1.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
      Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
      Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.None
      Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
      Appearance4.Image = Global.IxleZa.Ucto.My.Resources.Resources._New
      ButtonTool7.SharedProps.AppearancesSmall.Appearance = Appearance4
      ButtonTool7.SharedProps.Caption = "Nová"
      Appearance5.Image = Global.IxleZa.Ucto.My.Resources.Resources.Edit
      ButtonTool8.SharedProps.AppearancesSmall.Appearance = Appearance5
      ButtonTool8.SharedProps.Caption = "Otevřít"
      Appearance6.Image = Global.IxleZa.Ucto.My.Resources.Resources.Delete
      ButtonTool9.SharedProps.AppearancesSmall.Appearance = Appearance6
      ButtonTool9.SharedProps.Caption = "Odstranit"
      Appearance7.Image = Global.IxleZa.Ucto.My.Resources.Resources.Edit
      PopupMenuTool1.SharedProps.AppearancesSmall.Appearance = Appearance7
      PopupMenuTool1.SharedProps.Caption = "Otevřít"
      PopupMenuTool1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool10, ButtonTool11})
      ButtonTool12.SharedProps.Caption = "Kartu produktu"
      ButtonTool13.SharedProps.Caption = "Karta CROSS"
      PopupMenuTool2.SharedProps.Caption = "mn_popUp"
      PopupMenuTool2.SharedProps.Visible = False
      ButtonTool3.InstanceProps.IsFirstInGroup = True
      PopupMenuTool2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool6, ButtonTool3, ButtonTool4})
      ControlContainerTool3.SharedProps.Caption = "tl_Rok"
      ControlContainerTool4.SharedProps.Caption = "tl_Mesic"
      Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool7, ButtonTool8, ButtonTool9, PopupMenuTool1, ButtonTool12, ButtonTool13, PopupMenuTool2, ControlContainerTool3, ControlContainerTool4})
      Me.UltraToolbarsManager1.SetContextMenuUltra(Me.Grd, "mn_popUp")
      '
      'Grd
      '
      Me.Grd.Cursor = System.Windows.Forms.Cursors.Default
      UltraGridBand1.ColHeadersVisible = False
      UltraGridBand1.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
      UltraGridBand1.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
      Me.Grd.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
      Me.Grd.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
      Me.Grd.DisplayLayout.FilterDropDownButtonImageActive = CType(resources.GetObject("Grd.DisplayLayout.FilterDropDownButtonImageActive"), System.Drawing.Image)
      Me.Grd.DisplayLayout.InterBandSpacing = 10
      Me.Grd.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
      Me.Grd.DisplayLayout.Override.RowSelectorWidth = 12
      Me.Grd.DisplayLayout.Override.RowSpacingAfter = 0
      Me.Grd.DisplayLayout.Override.RowSpacingBefore = 0
      Me.Grd.DisplayLayout.RowConnectorColor = System.Drawing.Color.FromArgb(CType(CType(1, Byte), Integer), CType(CType(68, Byte), Integer), CType(CType(208, Byte), Integer))
      Me.Grd.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
      Me.Grd.Dock = System.Windows.Forms.DockStyle.Fill
      Me.Grd.Location = New System.Drawing.Point(0, 19)
      Me.Grd.Name = "Grd"
      Me.Grd.Size = New System.Drawing.Size(376, 337)
      Me.Grd.TabIndex = 205
      Me.Grd.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
      '
      '_Synaptic_Cross_Rozklad_Vlastni_Toolbars_Dock_Area_Top
      '
      Me._Synaptic_Cross_Rozklad_Vlastni_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
      Me._Synaptic_Cross_Rozklad_Vlastni_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
      Me._Synaptic_Cross_Rozklad_Vlastni_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
      Me._Synaptic_Cross_Rozklad_Vlastni_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
      Me._Synaptic_Cross_Rozklad_Vlastni_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
      Me._Synaptic_Cross_Rozklad_Vlastni_Toolbars_Dock_Area_Top.Name = "_Synaptic_Cross_Rozklad_Vlastni_Toolbars_Dock_Area_Top"
      Me._Synaptic_Cross_Rozklad_Vlastni_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(376, 19)
      Me._Synaptic_Cross_Rozklad_Vlastni_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
      '
      '_Synaptic_Cross_Rozklad_Vlastni_Toolbars_Dock_Area_Bottom
      '
      Me._Synaptic_Cross_Rozklad_Vlastni_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
      Me._Synaptic_Cross_Rozklad_Vlastni_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
      Me._Synaptic_Cross_Rozklad_Vlastni_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
      Me._Synaptic_Cross_Rozklad_Vlastni_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
      Me._Synaptic_Cross_Rozklad_Vlastni_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 356)
      Me._Synaptic_Cross_Rozklad_Vlastni_Toolbars_Dock_Area_Bottom.Name = "_Synaptic_Cross_Rozklad_Vlastni_Toolbars_Dock_Area_Bottom"
      Me._Synaptic_Cross_Rozklad_Vlastni_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(376, 28)
      Me._Synaptic_Cross_Rozklad_Vlastni_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
      '
      '_Synaptic_Cross_Rozklad_Vlastni_Toolbars_Dock_Area_Left
      '
      Me._Synaptic_Cross_Rozklad_Vlastni_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
      Me._Synaptic_Cross_Rozklad_Vlastni_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
      Me._Synaptic_Cross_Rozklad_Vlastni_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
      Me._Synaptic_Cross_Rozklad_Vlastni_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
      Me._Synaptic_Cross_Rozklad_Vlastni_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 19)
      Me._Synaptic_Cross_Rozklad_Vlastni_Toolbars_Dock_Area_Left.Name = "_Synaptic_Cross_Rozklad_Vlastni_Toolbars_Dock_Area_Left"
      Me._Synaptic_Cross_Rozklad_Vlastni_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 337)
      Me._Synaptic_Cross_Rozklad_Vlastni_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
      '
      '_Synaptic_Cross_Rozklad_Vlastni_Toolbars_Dock_Area_Right
      '
      Me._Synaptic_Cross_Rozklad_Vlastni_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
      Me._Synaptic_Cross_Rozklad_Vlastni_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
      Me._Synaptic_Cross_Rozklad_Vlastni_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
      Me._Synaptic_Cross_Rozklad_Vlastni_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
      Me._Synaptic_Cross_Rozklad_Vlastni_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(376, 19)
      Me._Synaptic_Cross_Rozklad_Vlastni_Toolbars_Dock_Area_Right.Name = "_Synaptic_Cross_Rozklad_Vlastni_Toolbars_Dock_Area_Right"
      Me._Synaptic_Cross_Rozklad_Vlastni_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 337)
      Me._Synaptic_Cross_Rozklad_Vlastni_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
      '
      'ImgTool
      '
      Me.ImgTool.ImageStream = CType(resources.GetObject("ImgTool.ImageStream"), System.Windows.Forms.ImageListStreamer)
      Me.ImgTool.TransparentColor = System.Drawing.Color.Transparent
      Me.ImgTool.Images.SetKeyName(0, "")
      Me.ImgTool.Images.SetKeyName(1, "")
      Me.ImgTool.Images.SetKeyName(2, "")
      Me.ImgTool.Images.SetKeyName(3, "")
      Me.ImgTool.Images.SetKeyName(4, "")
      Me.ImgTool.Images.SetKeyName(5, "")
      Me.ImgTool.Images.SetKeyName(6, "")
      Me.ImgTool.Images.SetKeyName(7, "")
      Me.ImgTool.Images.SetKeyName(8, "")
      Me.ImgTool.Images.SetKeyName(9, "")
      Me.ImgTool.Images.SetKeyName(10, "")
      Me.ImgTool.Images.SetKeyName(11, "")
      Me.ImgTool.Images.SetKeyName(12, "")
      Me.ImgTool.Images.SetKeyName(13, "")
      Me.ImgTool.Images.SetKeyName(14, "")
      Me.ImgTool.Images.SetKeyName(15, "")
      Me.ImgTool.Images.SetKeyName(16, "")
      Me.ImgTool.Images.SetKeyName(17, "")
      Me.ImgTool.Images.SetKeyName(18, "")
      Me.ImgTool.Images.SetKeyName(19, "")
      Me.ImgTool.Images.SetKeyName(20, "")
      Me.ImgTool.Images.SetKeyName(21, "")
      Me.ImgTool.Images.SetKeyName(22, "")
      Me.ImgTool.Images.SetKeyName(23, "")
      Me.ImgTool.Images.SetKeyName(24, "")
      Me.ImgTool.Images.SetKeyName(25, "")
      Me.ImgTool.Images.SetKeyName(26, "")
      Me.ImgTool.Images.SetKeyName(27, "")
      Me.ImgTool.Images.SetKeyName(28, "")
      Me.ImgTool.Images.SetKeyName(29, "")
      '
      'Prehled_Uzaverek
      '
      Me.Controls.Add(Me.Grd)
      Me.Controls.Add(Me._Synaptic_Cross_Rozklad_Vlastni_Toolbars_Dock_Area_Left)
      Me.Controls.Add(Me._Synaptic_Cross_Rozklad_Vlastni_Toolbars_Dock_Area_Right)
      Me.Controls.Add(Me._Synaptic_Cross_Rozklad_Vlastni_Toolbars_Dock_Area_Top)
      Me.Controls.Add(Me._Synaptic_Cross_Rozklad_Vlastni_Toolbars_Dock_Area_Bottom)
      Me.Name = "Prehled_Uzaverek"
      Me.Size = New System.Drawing.Size(376, 384)
      CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.Grd, System.ComponentModel.ISupportInitialize).EndInit()
      Me.ResumeLayout(False)

   End Sub

    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Public WithEvents Grd As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents _Synaptic_Cross_Rozklad_Vlastni_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Synaptic_Cross_Rozklad_Vlastni_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Synaptic_Cross_Rozklad_Vlastni_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Synaptic_Cross_Rozklad_Vlastni_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents ImgTool As System.Windows.Forms.ImageList
End Class
