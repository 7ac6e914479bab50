<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
<System.Diagnostics.CodeAnalysis.SuppressMessage("Microsoft.Naming", "CA1726")> _
Partial Class ctlOrderRequests
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraListViewSubItemColumn1 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("SubItemColumn 0")
        Dim UltraListViewSubItemColumn2 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("SubItemColumn 1")
        Dim UltraListViewSubItemColumn3 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("SubItemColumn 2")
        Dim UltraListViewSubItemColumn4 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("SubItemColumn 3")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraListViewSubItemColumn5 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Poznamka")
        Dim UltraListViewSubItemColumn6 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("skupina")
        Dim UltraListViewSubItemColumn7 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Stredisko")
        Dim UltraListViewSubItemColumn8 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("SZ")
        Dim UltraListViewSubItemColumn9 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Doprava")
        Dim UltraListViewSubItemColumn10 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Pobocky")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraListViewSubItemColumn11 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Stav")
        Dim UltraListViewSubItemColumn12 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Druh")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Open")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("New")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("NewFast")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ObjednatPobocka")
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ZmenitDodavatele")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Automat")
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim StateButtonTool1 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("AutoRefresh", "")
        Dim StateButtonTool2 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("SO", "")
        Dim LabelTool1 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Max")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("New")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("NewFast")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnpopup")
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("New")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("NewFast")
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ObjednatPobocka")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ZmenitDodavatele")
        Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Neobjednavat")
        Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("StatusOK")
        Dim ButtonTool19 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("StatusPaused")
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Open")
        Dim ButtonTool20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim ButtonTool21 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Open")
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Max")
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim LabelTool2 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim StateButtonTool3 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("AutoRefresh", "")
        Dim ButtonTool23 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ZmenitDodavatele")
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim StateButtonTool4 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("SO", "")
        Dim ButtonTool24 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ObjednatPobocka")
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool25 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Automat")
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool26 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Neobjednavat")
        Dim ButtonTool27 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("StatusOK")
        Dim ButtonTool28 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("StatusPaused")
        Me.ctlOrderRequests_Fill_Panel = New System.Windows.Forms.Panel()
        Me.lstOrders = New Ixleza.Controls.IListView()
        Me._ctlOrderRequests_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._ctlOrderRequests_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._ctlOrderRequests_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._ctlOrderRequests_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me.ctlOrderRequests_Fill_Panel.SuspendLayout()
        CType(Me.lstOrders, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ctlOrderRequests_Fill_Panel
        '
        Me.ctlOrderRequests_Fill_Panel.Controls.Add(Me.lstOrders)
        Me.ctlOrderRequests_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.ctlOrderRequests_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ctlOrderRequests_Fill_Panel.Location = New System.Drawing.Point(0, 43)
        Me.ctlOrderRequests_Fill_Panel.Name = "ctlOrderRequests_Fill_Panel"
        Me.ctlOrderRequests_Fill_Panel.Size = New System.Drawing.Size(754, 390)
        Me.ctlOrderRequests_Fill_Panel.TabIndex = 0
        '
        'lstOrders
        '
        Appearance21.FontData.SizeInPoints = 10.0!
        Me.lstOrders.Appearance = Appearance21
        Me.lstOrders.AutoTranslate = True
        Me.lstOrders.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.lstOrders, "mnpopup")
        Me.lstOrders.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstOrders.ItemSettings.DefaultImage = My.Resources.Resources.Document
        Me.lstOrders.ItemSettings.HideSelection = False
        Me.lstOrders.Location = New System.Drawing.Point(0, 0)
        Me.lstOrders.MainColumn.Key = "datum"
        Me.lstOrders.MainColumn.Text = "Datum"
        Me.lstOrders.MainColumn.VisiblePositionInDetailsView = 0
        Me.lstOrders.MainColumn.Width = 60
        Me.lstOrders.Name = "lstOrders"
        Me.lstOrders.Size = New System.Drawing.Size(754, 390)
        UltraListViewSubItemColumn1.Key = "SubItemColumn 0"
        UltraListViewSubItemColumn1.Text = "Zákazník"
        UltraListViewSubItemColumn1.VisiblePositionInDetailsView = 1
        UltraListViewSubItemColumn1.Width = 110
        UltraListViewSubItemColumn2.Key = "SubItemColumn 1"
        UltraListViewSubItemColumn2.Text = "Položka"
        UltraListViewSubItemColumn2.VisiblePositionInDetailsView = 2
        UltraListViewSubItemColumn2.Width = 110
        UltraListViewSubItemColumn3.Key = "SubItemColumn 2"
        UltraListViewSubItemColumn3.Text = "Množství"
        UltraListViewSubItemColumn3.VisiblePositionInDetailsView = 3
        UltraListViewSubItemColumn3.Width = 40
        UltraListViewSubItemColumn4.Key = "SubItemColumn 3"
        Appearance4.TextTrimming = Infragistics.Win.TextTrimming.Word
        UltraListViewSubItemColumn4.SubItemAppearance = Appearance4
        UltraListViewSubItemColumn4.Text = "Zavedl"
        UltraListViewSubItemColumn4.VisiblePositionInDetailsView = 5
        UltraListViewSubItemColumn4.Width = 70
        UltraListViewSubItemColumn5.Key = "Poznamka"
        UltraListViewSubItemColumn5.Text = "Poznámka"
        UltraListViewSubItemColumn5.VisiblePositionInDetailsView = 6
        UltraListViewSubItemColumn6.Key = "skupina"
        UltraListViewSubItemColumn6.Text = "Skupina"
        UltraListViewSubItemColumn6.VisiblePositionInDetailsView = 7
        UltraListViewSubItemColumn6.Width = 60
        UltraListViewSubItemColumn7.Key = "Stredisko"
        UltraListViewSubItemColumn7.Text = "Středisko"
        UltraListViewSubItemColumn7.VisiblePositionInDetailsView = 8
        UltraListViewSubItemColumn7.Width = 60
        UltraListViewSubItemColumn8.Key = "SZ"
        UltraListViewSubItemColumn8.Text = "SZ"
        UltraListViewSubItemColumn8.VisiblePositionInDetailsView = 9
        UltraListViewSubItemColumn8.Width = 30
        UltraListViewSubItemColumn9.Key = "Doprava"
        UltraListViewSubItemColumn9.Text = "Doprava"
        UltraListViewSubItemColumn9.VisiblePositionInDetailsView = 10
        UltraListViewSubItemColumn9.Width = 90
        UltraListViewSubItemColumn10.DataType = GetType(Decimal)
        UltraListViewSubItemColumn10.Format = "#0.00"
        UltraListViewSubItemColumn10.Key = "Pobocky"
        Appearance6.TextHAlignAsString = "Right"
        UltraListViewSubItemColumn10.SubItemAppearance = Appearance6
        UltraListViewSubItemColumn10.Text = "MJ pobočky"
        UltraListViewSubItemColumn10.VisiblePositionInDetailsView = 4
        UltraListViewSubItemColumn10.Width = 40
        UltraListViewSubItemColumn11.Key = "Stav"
        UltraListViewSubItemColumn11.VisiblePositionInDetailsView = 11
        UltraListViewSubItemColumn11.Width = 30
        UltraListViewSubItemColumn12.Key = "Druh"
        UltraListViewSubItemColumn12.Text = "Druh"
        UltraListViewSubItemColumn12.VisiblePositionInDetailsView = 12
        UltraListViewSubItemColumn12.Width = 30
        Me.lstOrders.SubItemColumns.AddRange(New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn() {UltraListViewSubItemColumn1, UltraListViewSubItemColumn2, UltraListViewSubItemColumn3, UltraListViewSubItemColumn4, UltraListViewSubItemColumn5, UltraListViewSubItemColumn6, UltraListViewSubItemColumn7, UltraListViewSubItemColumn8, UltraListViewSubItemColumn9, UltraListViewSubItemColumn10, UltraListViewSubItemColumn11, UltraListViewSubItemColumn12})
        Me.lstOrders.TabIndex = 17
        Me.lstOrders.Text = "UltraListView1"
        Me.lstOrders.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Details
        Me.lstOrders.ViewSettingsDetails.AutoFitColumns = Infragistics.Win.UltraWinListView.AutoFitColumns.ResizeAllColumns
        Me.lstOrders.ViewSettingsDetails.ColumnHeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Me.lstOrders.ViewSettingsDetails.FullRowSelect = True
        '
        '_ctlOrderRequests_Toolbars_Dock_Area_Left
        '
        Me._ctlOrderRequests_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ctlOrderRequests_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._ctlOrderRequests_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._ctlOrderRequests_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ctlOrderRequests_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 43)
        Me._ctlOrderRequests_Toolbars_Dock_Area_Left.Name = "_ctlOrderRequests_Toolbars_Dock_Area_Left"
        Me._ctlOrderRequests_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 390)
        Me._ctlOrderRequests_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_ctlOrderRequests_Toolbars_Dock_Area_Right
        '
        Me._ctlOrderRequests_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ctlOrderRequests_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._ctlOrderRequests_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._ctlOrderRequests_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ctlOrderRequests_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(754, 43)
        Me._ctlOrderRequests_Toolbars_Dock_Area_Right.Name = "_ctlOrderRequests_Toolbars_Dock_Area_Right"
        Me._ctlOrderRequests_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 390)
        Me._ctlOrderRequests_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_ctlOrderRequests_Toolbars_Dock_Area_Bottom
        '
        Me._ctlOrderRequests_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ctlOrderRequests_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._ctlOrderRequests_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._ctlOrderRequests_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ctlOrderRequests_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 433)
        Me._ctlOrderRequests_Toolbars_Dock_Area_Bottom.Name = "_ctlOrderRequests_Toolbars_Dock_Area_Bottom"
        Me._ctlOrderRequests_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(754, 0)
        Me._ctlOrderRequests_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_ctlOrderRequests_Toolbars_Dock_Area_Top
        '
        Me._ctlOrderRequests_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ctlOrderRequests_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._ctlOrderRequests_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._ctlOrderRequests_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ctlOrderRequests_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._ctlOrderRequests_Toolbars_Dock_Area_Top.Name = "_ctlOrderRequests_Toolbars_Dock_Area_Top"
        Me._ctlOrderRequests_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(754, 43)
        Me._ctlOrderRequests_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.AutoTranslate = True
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.UltraToolbarsManager1.MenuSettings.Appearance = Appearance10
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        ButtonTool8.InstanceProps.IsFirstInGroup = True
        ButtonTool7.InstanceProps.IsFirstInGroup = True
        ButtonTool13.InstanceProps.IsFirstInGroup = True
        ButtonTool5.InstanceProps.IsFirstInGroup = True
        StateButtonTool1.Checked = True
        StateButtonTool1.MenuDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonMenuDisplayStyle.DisplayToolImage
        StateButtonTool1.ToolbarDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonToolbarDisplayStyle.Glyph
        StateButtonTool2.InstanceProps.IsFirstInGroup = True
        ButtonTool2.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool4, ButtonTool8, ButtonTool11, ButtonTool7, ButtonTool13, ButtonTool5, ButtonTool16, StateButtonTool1, StateButtonTool2, LabelTool1, ButtonTool2})
        UltraToolbar1.Settings.UseLargeImages = Infragistics.Win.DefaultableBoolean.[True]
        UltraToolbar1.Text = "UltraToolbar1"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.None
        Appearance8.ForeColor = System.Drawing.Color.Black
        Me.UltraToolbarsManager1.ToolbarSettings.ToolAppearance = Appearance8
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance1.Image = My.Resources.Resources.Refresh_32__2_
        ButtonTool1.SharedPropsInternal.AppearancesLarge.Appearance = Appearance1
        Appearance9.Image = My.Resources.Resources.Refresh_16
        ButtonTool1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance9
        ButtonTool1.SharedPropsInternal.Caption = "Aktualizovat"
        ButtonTool1.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlR
        ButtonTool1.SharedPropsInternal.Tag = "<LS:507#>"
        Appearance2.Image = My.Resources.Resources.Document1
        ButtonTool6.SharedPropsInternal.AppearancesLarge.Appearance = Appearance2
        Appearance22.Image = My.Resources.Resources.Document
        ButtonTool6.SharedPropsInternal.AppearancesSmall.Appearance = Appearance22
        ButtonTool6.SharedPropsInternal.Caption = "Objednat"
        ButtonTool6.SharedPropsInternal.Tag = "<LS:508#>"
        Appearance3.Image = My.Resources.Resources.Document1
        ButtonTool9.SharedPropsInternal.AppearancesLarge.Appearance = Appearance3
        Appearance5.Image = My.Resources.Resources.Document
        ButtonTool9.SharedPropsInternal.AppearancesSmall.Appearance = Appearance5
        ButtonTool9.SharedPropsInternal.Caption = "Objednat (rychle)"
        ButtonTool9.SharedPropsInternal.Tag = "<LS:509#>"
        PopupMenuTool1.SharedPropsInternal.Caption = "mnpopup"
        ButtonTool14.InstanceProps.IsFirstInGroup = True
        ButtonTool10.InstanceProps.IsFirstInGroup = True
        ButtonTool18.InstanceProps.IsFirstInGroup = True
        ButtonTool15.InstanceProps.IsFirstInGroup = True
        ButtonTool20.InstanceProps.IsFirstInGroup = True
        PopupMenuTool1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool12, ButtonTool3, ButtonTool14, ButtonTool10, ButtonTool17, ButtonTool18, ButtonTool19, ButtonTool15, ButtonTool20})
        Appearance15.Image = My.Resources.Resources.Edit1
        ButtonTool21.SharedPropsInternal.AppearancesLarge.Appearance = Appearance15
        Appearance16.Image = My.Resources.Resources.Edit2
        ButtonTool21.SharedPropsInternal.AppearancesSmall.Appearance = Appearance16
        ButtonTool21.SharedPropsInternal.Caption = "Otevřít"
        ButtonTool21.SharedPropsInternal.Tag = "<LS:510#>"
        Appearance17.Image = My.Resources.Resources.Window_Zoom_Out
        ButtonTool22.SharedPropsInternal.AppearancesLarge.Appearance = Appearance17
        Appearance18.Image = My.Resources.Resources.win_zoomout
        ButtonTool22.SharedPropsInternal.AppearancesSmall.Appearance = Appearance18
        ButtonTool22.SharedPropsInternal.Caption = "Max"
        ButtonTool22.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        ButtonTool22.SharedPropsInternal.ToolTipText = "Zvětšit okno"
        LabelTool2.SharedPropsInternal.Spring = True
        StateButtonTool3.Checked = True
        StateButtonTool3.MenuDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonMenuDisplayStyle.DisplayToolImage
        StateButtonTool3.SharedPropsInternal.Caption = "Auto"
        StateButtonTool3.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        StateButtonTool3.ToolbarDisplayStyle = Infragistics.Win.UltraWinToolbars.StateButtonToolbarDisplayStyle.Glyph
        Appearance11.Image = My.Resources.Resources.Resize_32
        ButtonTool23.SharedPropsInternal.AppearancesLarge.Appearance = Appearance11
        Appearance12.Image = My.Resources.Resources.Resize_16
        ButtonTool23.SharedPropsInternal.AppearancesSmall.Appearance = Appearance12
        ButtonTool23.SharedPropsInternal.Caption = "Záměna dodavatele"
        ButtonTool23.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        StateButtonTool4.SharedPropsInternal.Caption = "SO"
        Appearance19.Image = My.Resources.Resources.edi_get_24
        ButtonTool24.SharedPropsInternal.AppearancesLarge.Appearance = Appearance19
        Appearance20.Image = My.Resources.Resources.edi_get_24
        ButtonTool24.SharedPropsInternal.AppearancesSmall.Appearance = Appearance20
        ButtonTool24.SharedPropsInternal.Caption = "Objednat z pobočky"
        ButtonTool24.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        Appearance13.Image = My.Resources.Resources.play_32
        ButtonTool25.SharedPropsInternal.AppearancesLarge.Appearance = Appearance13
        Appearance14.Image = My.Resources.Resources.play_16
        ButtonTool25.SharedPropsInternal.AppearancesSmall.Appearance = Appearance14
        ButtonTool25.SharedPropsInternal.Caption = "Automat"
        ButtonTool25.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        ButtonTool26.SharedPropsInternal.Caption = "Neobjednávat"
        ButtonTool27.SharedPropsInternal.Caption = "Povolit objednání"
        ButtonTool28.SharedPropsInternal.Caption = "Zakázat objednání"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool6, ButtonTool9, PopupMenuTool1, ButtonTool21, ButtonTool22, LabelTool2, StateButtonTool3, ButtonTool23, StateButtonTool4, ButtonTool24, ButtonTool25, ButtonTool26, ButtonTool27, ButtonTool28})
        '
        'ctlOrderRequests
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.ctlOrderRequests_Fill_Panel)
        Me.Controls.Add(Me._ctlOrderRequests_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._ctlOrderRequests_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._ctlOrderRequests_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._ctlOrderRequests_Toolbars_Dock_Area_Top)
        Me.Name = "ctlOrderRequests"
        Me.Size = New System.Drawing.Size(754, 433)
        Me.ctlOrderRequests_Fill_Panel.ResumeLayout(False)
        CType(Me.lstOrders, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents ctlOrderRequests_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _ctlOrderRequests_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ctlOrderRequests_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ctlOrderRequests_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ctlOrderRequests_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents lstOrders As Ixleza.Controls.IListView
End Class
