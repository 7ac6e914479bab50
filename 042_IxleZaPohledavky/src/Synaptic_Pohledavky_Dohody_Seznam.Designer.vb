<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Synaptic_Pohledavky_Dohody_Seznam
  Inherits System.Windows.Forms.UserControl

  'UserControl overrides dispose to clean up the component list.
  <System.Diagnostics.DebuggerNonUserCode()> _
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing AndAlso components IsNot Nothing Then
      components.Dispose()
    End If
    MyBase.Dispose(disposing)
  End Sub
  Friend WithEvents ImgSpravny As System.Windows.Forms.PictureBox

  'Required by the Windows Form Designer
  Private components As System.ComponentModel.IContainer
  Public WithEvents Grd As Infragistics.Win.UltraWinGrid.UltraGrid
  Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
  Friend WithEvents _AX_DF_Nazvy_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
  Friend WithEvents _AX_DF_Nazvy_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
  Friend WithEvents _AX_DF_Nazvy_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
  Friend WithEvents _AX_DF_Nazvy_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea

  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.  
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Synaptic_Pohledavky_Dohody_Seznam))
    Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
    Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Tools")
    Dim Tool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Upravit")
    Dim Tool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Nový")
    Dim Tool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Odstranit")
    Dim Tool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
    Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Nový")
    Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Upravit")
    Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Odstranit")
    Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
    Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
    Me.ImgSpravny = New System.Windows.Forms.PictureBox
    Me.Grd = New Infragistics.Win.UltraWinGrid.UltraGrid
    Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar
    Me._AX_DF_Nazvy_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Me._AX_DF_Nazvy_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Me._AX_DF_Nazvy_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Me._AX_DF_Nazvy_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    CType(Me.ImgSpravny, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Grd, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'ImgSpravny
    '
    Me.ImgSpravny.Image = CType(resources.GetObject("ImgSpravny.Image"), System.Drawing.Image)
    Me.ImgSpravny.Location = New System.Drawing.Point(276, 96)
    Me.ImgSpravny.Name = "ImgSpravny"
    Me.ImgSpravny.Size = New System.Drawing.Size(30, 26)
    Me.ImgSpravny.TabIndex = 250
    Me.ImgSpravny.TabStop = False
    Me.ImgSpravny.Visible = False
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
    Me.Grd.Size = New System.Drawing.Size(448, 300)
    Me.Grd.TabIndex = 247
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
    Tool4.InstanceProps.IsFirstInGroup = True
    UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Tool1, Tool4, Tool2, Tool3})
    UltraToolbar1.Text = "Tools"
    Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
    Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
    Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.None
    Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
    Appearance3.Image = My.Resources.Resources._New
    ButtonTool5.SharedProps.AppearancesSmall.Appearance = Appearance3
    ButtonTool5.SharedProps.Caption = "Nový"
    ButtonTool5.SharedProps.Tag = "<LS:140#>"
    Appearance1.Image = My.Resources.Resources.Edit
    ButtonTool6.SharedProps.AppearancesSmall.Appearance = Appearance1
    ButtonTool6.SharedProps.Caption = "Otevřít"
    ButtonTool6.SharedProps.Tag = "<LS:141#>"
    Appearance2.Image = My.Resources.Resources.Delete
    ButtonTool7.SharedProps.AppearancesSmall.Appearance = Appearance2
    ButtonTool7.SharedProps.Caption = "Odstranit"
    ButtonTool7.SharedProps.Tag = "<LS:142#>"
    Appearance4.Image = My.Resources.Resources.Export
    ButtonTool8.SharedProps.AppearancesSmall.Appearance = Appearance4
    ButtonTool8.SharedProps.Caption = "Export"
    ButtonTool8.SharedProps.Tag = "<LS:143#>"
    Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool5, ButtonTool6, ButtonTool7, ButtonTool8})
    '
    '_AX_DF_Nazvy_Toolbars_Dock_Area_Top
    '
    Me._AX_DF_Nazvy_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
    Me._AX_DF_Nazvy_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
    Me._AX_DF_Nazvy_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
    Me._AX_DF_Nazvy_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
    Me._AX_DF_Nazvy_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
    Me._AX_DF_Nazvy_Toolbars_Dock_Area_Top.Name = "_AX_DF_Nazvy_Toolbars_Dock_Area_Top"
    Me._AX_DF_Nazvy_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(448, 0)
    Me._AX_DF_Nazvy_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
    '
    '_AX_DF_Nazvy_Toolbars_Dock_Area_Bottom
    '
    Me._AX_DF_Nazvy_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
    Me._AX_DF_Nazvy_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
    Me._AX_DF_Nazvy_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
    Me._AX_DF_Nazvy_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
    Me._AX_DF_Nazvy_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 300)
    Me._AX_DF_Nazvy_Toolbars_Dock_Area_Bottom.Name = "_AX_DF_Nazvy_Toolbars_Dock_Area_Bottom"
    Me._AX_DF_Nazvy_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(448, 28)
    Me._AX_DF_Nazvy_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
    '
    '_AX_DF_Nazvy_Toolbars_Dock_Area_Left
    '
    Me._AX_DF_Nazvy_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
    Me._AX_DF_Nazvy_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
    Me._AX_DF_Nazvy_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
    Me._AX_DF_Nazvy_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
    Me._AX_DF_Nazvy_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 0)
    Me._AX_DF_Nazvy_Toolbars_Dock_Area_Left.Name = "_AX_DF_Nazvy_Toolbars_Dock_Area_Left"
    Me._AX_DF_Nazvy_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 300)
    Me._AX_DF_Nazvy_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
    '
    '_AX_DF_Nazvy_Toolbars_Dock_Area_Right
    '
    Me._AX_DF_Nazvy_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
    Me._AX_DF_Nazvy_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
    Me._AX_DF_Nazvy_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
    Me._AX_DF_Nazvy_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
    Me._AX_DF_Nazvy_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(448, 0)
    Me._AX_DF_Nazvy_Toolbars_Dock_Area_Right.Name = "_AX_DF_Nazvy_Toolbars_Dock_Area_Right"
    Me._AX_DF_Nazvy_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 300)
    Me._AX_DF_Nazvy_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
    '
    'Synaptic_Pohledavky_Dohody_Seznam
    '
    Me.Controls.Add(Me.ImgSpravny)
    Me.Controls.Add(Me.Grd)
    Me.Controls.Add(Me._AX_DF_Nazvy_Toolbars_Dock_Area_Left)
    Me.Controls.Add(Me._AX_DF_Nazvy_Toolbars_Dock_Area_Right)
    Me.Controls.Add(Me._AX_DF_Nazvy_Toolbars_Dock_Area_Top)
    Me.Controls.Add(Me._AX_DF_Nazvy_Toolbars_Dock_Area_Bottom)
    Me.Name = "Synaptic_Pohledavky_Dohody_Seznam"
    Me.Size = New System.Drawing.Size(448, 328)
    CType(Me.ImgSpravny, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Grd, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub

End Class
