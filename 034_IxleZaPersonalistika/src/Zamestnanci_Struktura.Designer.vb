<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Zamestnanci_Struktura
	Inherits System.Windows.Forms.UserControl

	'UserControl overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing AndAlso components IsNot Nothing Then
			components.Dispose()
		End If
		MyBase.Dispose(disposing)
	End Sub

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim UltraGridBand1 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Zamestnanci_Struktura))
		Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
		Dim ControlContainerTool1 As Infragistics.Win.UltraWinToolbars.ControlContainerTool = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("ControlContainerTool1")
		Dim LabelTool1 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("pocet")
		Dim ControlContainerTool2 As Infragistics.Win.UltraWinToolbars.ControlContainerTool = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("ControlContainerTool1")
		Dim LabelTool2 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("pocet")
		Me.chk_ShowArchiveItem = New Ixleza.Controls.IStandardCheckBox()
		Me.Grd = New Infragistics.Win.UltraWinGrid.UltraGrid()
		Me.ImgProvoz = New System.Windows.Forms.PictureBox()
		Me.ImgStredisko = New System.Windows.Forms.PictureBox()
		Me.ImgUser = New System.Windows.Forms.PictureBox()
		Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
		Me._Zamestnanci_Struktura_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
		Me._Zamestnanci_Struktura_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
		Me._Zamestnanci_Struktura_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
		Me._Zamestnanci_Struktura_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
		CType(Me.Grd, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ImgProvoz, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ImgStredisko, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ImgUser, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'chk_ShowArchiveItem
		'
		Me.chk_ShowArchiveItem.Location = New System.Drawing.Point(270, 285)
		Me.chk_ShowArchiveItem.Name = "chk_ShowArchiveItem"
		Me.chk_ShowArchiveItem.Size = New System.Drawing.Size(226, 17)
		Me.chk_ShowArchiveItem.TabIndex = 284
		Me.chk_ShowArchiveItem.Tag = "<LS:138#>"
		Me.chk_ShowArchiveItem.Text = "Zobrazit včetně archivovaných položek"
		'
		'Grd
		'
		Me.Grd.Cursor = System.Windows.Forms.Cursors.Default
		UltraGridBand1.Override.DefaultRowHeight = 10
		UltraGridBand1.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
		UltraGridBand1.SummaryFooterCaption = ""
		Me.Grd.DisplayLayout.BandsSerializer.Add(UltraGridBand1)
		Me.Grd.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
		Me.Grd.DisplayLayout.GroupByBox.ButtonConnectorColor = System.Drawing.Color.LightGray
		Me.Grd.DisplayLayout.InterBandSpacing = 0
		Me.Grd.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
		Me.Grd.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
		Me.Grd.DisplayLayout.Override.RowSelectorWidth = 12
		Me.Grd.DisplayLayout.Override.RowSpacingAfter = 0
		Me.Grd.DisplayLayout.Override.RowSpacingBefore = 0
		Me.Grd.DisplayLayout.PriorityScrolling = True
		Me.Grd.DisplayLayout.RowConnectorColor = System.Drawing.Color.FromArgb(1, 68, 208)
		Me.Grd.DisplayLayout.RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.Solid
		Me.Grd.Dock = System.Windows.Forms.DockStyle.Fill
		Me.Grd.Location = New System.Drawing.Point(0, 0)
		Me.Grd.Name = "Grd"
		Me.Grd.Size = New System.Drawing.Size(556, 397)
		Me.Grd.TabIndex = 280
		'
		'ImgProvoz
		'
		Me.ImgProvoz.Image = CType(resources.GetObject("ImgProvoz.Image"), System.Drawing.Image)
		Me.ImgProvoz.Location = New System.Drawing.Point(154, 232)
		Me.ImgProvoz.Name = "ImgProvoz"
		Me.ImgProvoz.Size = New System.Drawing.Size(46, 34)
		Me.ImgProvoz.TabIndex = 281
		Me.ImgProvoz.TabStop = False
		Me.ImgProvoz.Visible = False
		'
		'ImgStredisko
		'
		Me.ImgStredisko.Image = CType(resources.GetObject("ImgStredisko.Image"), System.Drawing.Image)
		Me.ImgStredisko.Location = New System.Drawing.Point(206, 230)
		Me.ImgStredisko.Name = "ImgStredisko"
		Me.ImgStredisko.Size = New System.Drawing.Size(46, 34)
		Me.ImgStredisko.TabIndex = 282
		Me.ImgStredisko.TabStop = False
		Me.ImgStredisko.Visible = False
		'
		'ImgUser
		'
		Me.ImgUser.Image = CType(resources.GetObject("ImgUser.Image"), System.Drawing.Image)
		Me.ImgUser.Location = New System.Drawing.Point(256, 228)
		Me.ImgUser.Name = "ImgUser"
		Me.ImgUser.Size = New System.Drawing.Size(46, 34)
		Me.ImgUser.TabIndex = 283
		Me.ImgUser.TabStop = False
		Me.ImgUser.Visible = False
		'
		'UltraToolbarsManager1
		'
		Me.UltraToolbarsManager1.DesignerFlags = 1
		Me.UltraToolbarsManager1.DockWithinContainer = Me
		Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
		Me.UltraToolbarsManager1.ShowQuickCustomizeButton = False
		Me.UltraToolbarsManager1.ShowToolTips = False
		UltraToolbar1.DockedColumn = 0
		UltraToolbar1.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
		UltraToolbar1.DockedRow = 0
		ControlContainerTool1.ControlName = "chk_ShowArchiveItem"
		ControlContainerTool1.InstanceProps.Width = 226
		UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ControlContainerTool1, LabelTool1})
		UltraToolbar1.Text = "UltraToolbar1"
		Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
		ControlContainerTool2.ControlName = "chk_ShowArchiveItem"
		ControlContainerTool2.SharedProps.Caption = "ControlContainerTool1"
		ControlContainerTool2.SharedProps.Tag = "<LS:139#>"
		ControlContainerTool2.SharedProps.Width = 226
		LabelTool2.SharedProps.AllowMultipleInstances = False
		LabelTool2.SharedProps.Caption = "Počet zaměstnanců : "
		LabelTool2.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
		LabelTool2.SharedProps.Tag = "<LS:140#>"
		Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ControlContainerTool2, LabelTool2})
		'
		'_Zamestnanci_Struktura_Toolbars_Dock_Area_Left
		'
		Me._Zamestnanci_Struktura_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
		Me._Zamestnanci_Struktura_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
		Me._Zamestnanci_Struktura_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
		Me._Zamestnanci_Struktura_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Zamestnanci_Struktura_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 0)
		Me._Zamestnanci_Struktura_Toolbars_Dock_Area_Left.Name = "_Zamestnanci_Struktura_Toolbars_Dock_Area_Left"
		Me._Zamestnanci_Struktura_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 397)
		Me._Zamestnanci_Struktura_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
		'
		'_Zamestnanci_Struktura_Toolbars_Dock_Area_Right
		'
		Me._Zamestnanci_Struktura_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
		Me._Zamestnanci_Struktura_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
		Me._Zamestnanci_Struktura_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
		Me._Zamestnanci_Struktura_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Zamestnanci_Struktura_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(556, 0)
		Me._Zamestnanci_Struktura_Toolbars_Dock_Area_Right.Name = "_Zamestnanci_Struktura_Toolbars_Dock_Area_Right"
		Me._Zamestnanci_Struktura_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 397)
		Me._Zamestnanci_Struktura_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
		'
		'_Zamestnanci_Struktura_Toolbars_Dock_Area_Top
		'
		Me._Zamestnanci_Struktura_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
		Me._Zamestnanci_Struktura_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
		Me._Zamestnanci_Struktura_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
		Me._Zamestnanci_Struktura_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Zamestnanci_Struktura_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
		Me._Zamestnanci_Struktura_Toolbars_Dock_Area_Top.Name = "_Zamestnanci_Struktura_Toolbars_Dock_Area_Top"
		Me._Zamestnanci_Struktura_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(556, 0)
		Me._Zamestnanci_Struktura_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
		'
		'_Zamestnanci_Struktura_Toolbars_Dock_Area_Bottom
		'
		Me._Zamestnanci_Struktura_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
		Me._Zamestnanci_Struktura_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
		Me._Zamestnanci_Struktura_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
		Me._Zamestnanci_Struktura_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
		Me._Zamestnanci_Struktura_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 397)
		Me._Zamestnanci_Struktura_Toolbars_Dock_Area_Bottom.Name = "_Zamestnanci_Struktura_Toolbars_Dock_Area_Bottom"
		Me._Zamestnanci_Struktura_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(556, 21)
		Me._Zamestnanci_Struktura_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
		'
		'Zamestnanci_Struktura
		'
		Me.Controls.Add(Me.chk_ShowArchiveItem)
		Me.Controls.Add(Me.ImgUser)
		Me.Controls.Add(Me.ImgStredisko)
		Me.Controls.Add(Me.ImgProvoz)
		Me.Controls.Add(Me.Grd)
		Me.Controls.Add(Me._Zamestnanci_Struktura_Toolbars_Dock_Area_Left)
		Me.Controls.Add(Me._Zamestnanci_Struktura_Toolbars_Dock_Area_Right)
		Me.Controls.Add(Me._Zamestnanci_Struktura_Toolbars_Dock_Area_Top)
		Me.Controls.Add(Me._Zamestnanci_Struktura_Toolbars_Dock_Area_Bottom)
		Me.Name = "Zamestnanci_Struktura"
		Me.Size = New System.Drawing.Size(556, 418)
		CType(Me.Grd, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.ImgProvoz, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.ImgStredisko, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.ImgUser, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub

	Public WithEvents Grd As Infragistics.Win.UltraWinGrid.UltraGrid
	Friend WithEvents ImgProvoz As System.Windows.Forms.PictureBox
	Friend WithEvents ImgStredisko As System.Windows.Forms.PictureBox
    Friend WithEvents chk_ShowArchiveItem As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents _Zamestnanci_Struktura_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Zamestnanci_Struktura_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Zamestnanci_Struktura_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Zamestnanci_Struktura_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents ImgUser As System.Windows.Forms.PictureBox
End Class
