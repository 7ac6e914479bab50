<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlRoutePreview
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlRoutePreview))
        Dim PagingInfo1 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("MainTools")
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnPopUp")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OpenDelivery")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OpenOrder")
        Dim ButtonTool1_2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnPopUp")
        Dim ButtonTool1_1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim ButtonTool2_2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OpenDelivery")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool3_3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OpenOrder")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.IxleZaGrid1 = New Core.IxleZaGrid()
        Me.IToolbar1 = New Ixleza.Controls.IToolbar()
        Me._ctlRoutePreview_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._ctlRoutePreview_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._ctlRoutePreview_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._ctlRoutePreview_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        CType(Me.IxleZaGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IToolbar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'IxleZaGrid1
        '
        Me.IxleZaGrid1.AddButtonText = "Nová položka"
        Me.IxleZaGrid1.ApprovingAutoCheck = False
        Me.IxleZaGrid1.ApprovingFieldDocument = ""
        Me.IxleZaGrid1.ApprovingFieldIndicator = ""
        Me.IxleZaGrid1.ApprovingVisibleFields = CType(resources.GetObject("IxleZaGrid1.ApprovingVisibleFields"), System.Collections.Generic.List(Of String))
        Me.IxleZaGrid1.AutoTranslate = True
        Me.IxleZaGrid1.CommandTimeout = 600000
        Me.IxleZaGrid1.DefaultPageSize = 10000
        Me.IxleZaGrid1.DisplayLayout.Override.CellPadding = 1
        Me.IxleZaGrid1.DisplayLayout.Override.CellSpacing = 0
        Me.IxleZaGrid1.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFixed
        Me.IxleZaGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IxleZaGrid1.HoldSelection = True
        Me.IxleZaGrid1.iAdapter1 = Nothing
        Me.IxleZaGrid1.iAdapter2 = Nothing
        Me.IxleZaGrid1.iChildColumn = ""
        Me.IxleZaGrid1.iDataSet = Nothing
        Me.IxleZaGrid1.iParentColumn = ""
        Me.IxleZaGrid1.iQryLevel1 = ""
        Me.IxleZaGrid1.iQryLevel2 = ""
        Me.IxleZaGrid1.IsSuspended = False
        Me.IxleZaGrid1.Location = New System.Drawing.Point(0, 25)
        Me.IxleZaGrid1.Name = "IxleZaGrid1"
        Me.IxleZaGrid1.NoItemsLabel = "Žádné položky ke zobrazení"
        PagingInfo1.ColumnForCount = "ID"
        PagingInfo1.ColumnSortOver = "Kod_Zbozi"
        PagingInfo1.CurrentPageIndex = 1
        PagingInfo1.PageSize = 10000
        PagingInfo1.Rows = 0
        Me.IxleZaGrid1.Pager = PagingInfo1
        Me.IxleZaGrid1.PagerEnabled = False
        Me.IxleZaGrid1.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.[Default]
        Me.IxleZaGrid1.RowIndicatorCondition_Black = -1
        Me.IxleZaGrid1.RowIndicatorCondition_Blue = -1
        Me.IxleZaGrid1.RowIndicatorCondition_BlueDark = -1
        Me.IxleZaGrid1.RowIndicatorCondition_BlueLight = -1
        Me.IxleZaGrid1.RowIndicatorCondition_Gray = -1
        Me.IxleZaGrid1.RowIndicatorCondition_GrayDark = -1
        Me.IxleZaGrid1.RowIndicatorCondition_GrayLight = -1
        Me.IxleZaGrid1.RowIndicatorCondition_Green = -1
        Me.IxleZaGrid1.RowIndicatorCondition_GreenLight = -1
        Me.IxleZaGrid1.RowIndicatorCondition_Red = -1
        Me.IxleZaGrid1.RowIndicatorCondition_RedCrimson = -1
        Me.IxleZaGrid1.RowIndicatorCondition_RedDark = -1
        Me.IxleZaGrid1.RowIndicatorCondition_RedLight = -1
        Me.IxleZaGrid1.RowIndicatorCondition_White = -1
        Me.IxleZaGrid1.RowIndicatorCondition_Yelow = -1
        Me.IxleZaGrid1.RowIndicatorCondition_YelowDark = -1
        Me.IxleZaGrid1.RowIndicatorCondition_YelowLight = -1
        Me.IxleZaGrid1.RowIndicatorEnabled = False
        Me.IxleZaGrid1.RowIndicatorFieldData = ""
        Me.IxleZaGrid1.SetDataReadOnly = True
        Me.IxleZaGrid1.Size = New System.Drawing.Size(535, 338)
        Me.IxleZaGrid1.StyleSetName = "gridstyle1"
        Me.IxleZaGrid1.TabIndex = 0
        Me.IxleZaGrid1.Text = "IxleZaGrid1"
        Me.IxleZaGrid1.ViewAddButton = False
        '
        'IToolbar1
        '
        Me.IToolbar1.AutoTranslate = True
        Me.IToolbar1.DesignerFlags = 1
        Me.IToolbar1.DockWithinContainer = Me
        Me.IToolbar1.ShowFullMenusDelay = 500
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        ButtonTool1.InstanceProps.IsFirstInGroup = True
        ButtonTool2.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool2, ButtonTool1, ButtonTool2, ButtonTool3})
        UltraToolbar1.Text = "MainTools"
        Me.IToolbar1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.IToolbar1.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.IToolbar1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.IToolbar1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.Standard
        Appearance2.Image = My.Resources.Resources.Export_16
        ButtonTool1_2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance2
        ButtonTool1_2.SharedPropsInternal.Caption = "Export"
        ButtonTool1_2.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        PopupMenuTool1.SharedPropsInternal.Caption = "Možnosti"
        PopupMenuTool1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1_1})
        Appearance1.Image = My.Resources.Resources.Shortcut_16
        ButtonTool2_2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance1
        ButtonTool2_2.SharedPropsInternal.Caption = "Výdejka"
        ButtonTool2_2.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance3.Image = My.Resources.Resources.Shortcut_16
        ButtonTool3_3.SharedPropsInternal.AppearancesSmall.Appearance = Appearance3
        ButtonTool3_3.SharedPropsInternal.Caption = "Obejdnávka"
        ButtonTool3_3.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Me.IToolbar1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1_2, PopupMenuTool1, ButtonTool2_2, ButtonTool3_3})
        '
        '_ctlRoutePreview_Toolbars_Dock_Area_Left
        '
        Me._ctlRoutePreview_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ctlRoutePreview_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._ctlRoutePreview_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._ctlRoutePreview_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ctlRoutePreview_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 25)
        Me._ctlRoutePreview_Toolbars_Dock_Area_Left.Name = "_ctlRoutePreview_Toolbars_Dock_Area_Left"
        Me._ctlRoutePreview_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 338)
        Me._ctlRoutePreview_Toolbars_Dock_Area_Left.ToolbarsManager = Me.IToolbar1
        '
        '_ctlRoutePreview_Toolbars_Dock_Area_Right
        '
        Me._ctlRoutePreview_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ctlRoutePreview_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._ctlRoutePreview_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._ctlRoutePreview_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ctlRoutePreview_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(535, 25)
        Me._ctlRoutePreview_Toolbars_Dock_Area_Right.Name = "_ctlRoutePreview_Toolbars_Dock_Area_Right"
        Me._ctlRoutePreview_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 338)
        Me._ctlRoutePreview_Toolbars_Dock_Area_Right.ToolbarsManager = Me.IToolbar1
        '
        '_ctlRoutePreview_Toolbars_Dock_Area_Top
        '
        Me._ctlRoutePreview_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ctlRoutePreview_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._ctlRoutePreview_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._ctlRoutePreview_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ctlRoutePreview_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._ctlRoutePreview_Toolbars_Dock_Area_Top.Name = "_ctlRoutePreview_Toolbars_Dock_Area_Top"
        Me._ctlRoutePreview_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(535, 25)
        Me._ctlRoutePreview_Toolbars_Dock_Area_Top.ToolbarsManager = Me.IToolbar1
        '
        '_ctlRoutePreview_Toolbars_Dock_Area_Bottom
        '
        Me._ctlRoutePreview_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ctlRoutePreview_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._ctlRoutePreview_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._ctlRoutePreview_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ctlRoutePreview_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 363)
        Me._ctlRoutePreview_Toolbars_Dock_Area_Bottom.Name = "_ctlRoutePreview_Toolbars_Dock_Area_Bottom"
        Me._ctlRoutePreview_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(535, 0)
        Me._ctlRoutePreview_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.IToolbar1
        '
        'ctlRoutePreview
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.IxleZaGrid1)
        Me.Controls.Add(Me._ctlRoutePreview_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._ctlRoutePreview_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._ctlRoutePreview_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._ctlRoutePreview_Toolbars_Dock_Area_Top)
        Me.Name = "ctlRoutePreview"
        Me.Size = New System.Drawing.Size(535, 363)
        CType(Me.IxleZaGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IToolbar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents IxleZaGrid1 As Core.IxleZaGrid
    Friend WithEvents IToolbar1 As Ixleza.Controls.IToolbar
    Friend WithEvents _ctlRoutePreview_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ctlRoutePreview_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ctlRoutePreview_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ctlRoutePreview_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
End Class
