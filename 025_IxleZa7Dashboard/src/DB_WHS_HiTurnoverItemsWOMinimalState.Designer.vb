<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DB_WHS_HiTurnoverItemsWOMinimalState
    Inherits IDashboardPane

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DB_WHS_HiTurnoverItemsWOMinimalState))
        Dim PagingInfo1 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo()
        Dim SkladKarta As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SkladKarta")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ProdKarta As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ProdKarta")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Tools As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Tools")
        Dim Export As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim ProdKarta1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ProdKarta")
        Dim SkladKarta1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SkladKarta")
        Dim Export1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.IxleZaGrid1 = New Core.IxleZaGrid()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me._DB_WHS_HiTurnoverItemsWOMinimalState_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._DB_WHS_HiTurnoverItemsWOMinimalState_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._DB_WHS_HiTurnoverItemsWOMinimalState_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._DB_WHS_HiTurnoverItemsWOMinimalState_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        CType(Me.IxleZaGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.IxleZaGrid1, "Tools")
        Me.IxleZaGrid1.DefaultPageSize = 10000
        Me.IxleZaGrid1.DisplayLayout.Override.CellPadding = 1
        Me.IxleZaGrid1.DisplayLayout.Override.CellSpacing = 0
        Me.IxleZaGrid1.DisplayLayout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFree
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
        Me.IxleZaGrid1.Location = New System.Drawing.Point(0, 0)
        Me.IxleZaGrid1.Name = "IxleZaGrid1"
        Me.IxleZaGrid1.NoItemsLabel = "Žádné položky ke zobrazení"
        PagingInfo1.ColumnForCount = "ID"
        PagingInfo1.ColumnSortOver = "Kod_Zbozi"
        PagingInfo1.CurrentPageIndex = 1
        PagingInfo1.PageSize = 10000
        PagingInfo1.Rows = 0
        Me.IxleZaGrid1.Pager = PagingInfo1
        Me.IxleZaGrid1.PagerEnabled = False
        Me.IxleZaGrid1.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.Simple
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
        Me.IxleZaGrid1.Size = New System.Drawing.Size(532, 294)
        Me.IxleZaGrid1.StyleSetName = "gridstyle1"
        Me.IxleZaGrid1.TabIndex = 2
        Me.IxleZaGrid1.Text = "IxleZaGrid1"
        Me.IxleZaGrid1.ViewAddButton = False
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.AutoTranslate = True
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Appearance3.Image = My.Resources.Resources.Shortcut_16
        SkladKarta.SharedPropsInternal.AppearancesSmall.Appearance = Appearance3
        SkladKarta.SharedPropsInternal.Caption = "Skladová karta (skupina)"
        Appearance7.Image = My.Resources.Resources.Shortcut_16
        ProdKarta.SharedPropsInternal.AppearancesSmall.Appearance = Appearance7
        ProdKarta.SharedPropsInternal.Caption = "Produktová karta (skupina)"
        Tools.SharedPropsInternal.Caption = "Tools"
        ProdKarta1.InstanceProps.IsFirstInGroup = True
        Tools.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Export, ProdKarta1, SkladKarta1})
        Appearance6.Image = My.Resources.Resources.Export_16
        Export1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance6
        Export1.SharedPropsInternal.Caption = "Export"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {SkladKarta, ProdKarta, Tools, Export1})
        '
        '_DB_WHS_HiTurnoverItemsWOMinimalState_Toolbars_Dock_Area_Left
        '
        Me._DB_WHS_HiTurnoverItemsWOMinimalState_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._DB_WHS_HiTurnoverItemsWOMinimalState_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._DB_WHS_HiTurnoverItemsWOMinimalState_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._DB_WHS_HiTurnoverItemsWOMinimalState_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._DB_WHS_HiTurnoverItemsWOMinimalState_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 0)
        Me._DB_WHS_HiTurnoverItemsWOMinimalState_Toolbars_Dock_Area_Left.Name = "_DB_WHS_HiTurnoverItemsWOMinimalState_Toolbars_Dock_Area_Left"
        Me._DB_WHS_HiTurnoverItemsWOMinimalState_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 294)
        Me._DB_WHS_HiTurnoverItemsWOMinimalState_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_DB_WHS_HiTurnoverItemsWOMinimalState_Toolbars_Dock_Area_Right
        '
        Me._DB_WHS_HiTurnoverItemsWOMinimalState_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._DB_WHS_HiTurnoverItemsWOMinimalState_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._DB_WHS_HiTurnoverItemsWOMinimalState_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._DB_WHS_HiTurnoverItemsWOMinimalState_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._DB_WHS_HiTurnoverItemsWOMinimalState_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(532, 0)
        Me._DB_WHS_HiTurnoverItemsWOMinimalState_Toolbars_Dock_Area_Right.Name = "_DB_WHS_HiTurnoverItemsWOMinimalState_Toolbars_Dock_Area_Right"
        Me._DB_WHS_HiTurnoverItemsWOMinimalState_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 294)
        Me._DB_WHS_HiTurnoverItemsWOMinimalState_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_DB_WHS_HiTurnoverItemsWOMinimalState_Toolbars_Dock_Area_Top
        '
        Me._DB_WHS_HiTurnoverItemsWOMinimalState_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._DB_WHS_HiTurnoverItemsWOMinimalState_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._DB_WHS_HiTurnoverItemsWOMinimalState_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._DB_WHS_HiTurnoverItemsWOMinimalState_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._DB_WHS_HiTurnoverItemsWOMinimalState_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._DB_WHS_HiTurnoverItemsWOMinimalState_Toolbars_Dock_Area_Top.Name = "_DB_WHS_HiTurnoverItemsWOMinimalState_Toolbars_Dock_Area_Top"
        Me._DB_WHS_HiTurnoverItemsWOMinimalState_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(532, 0)
        Me._DB_WHS_HiTurnoverItemsWOMinimalState_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_DB_WHS_HiTurnoverItemsWOMinimalState_Toolbars_Dock_Area_Bottom
        '
        Me._DB_WHS_HiTurnoverItemsWOMinimalState_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._DB_WHS_HiTurnoverItemsWOMinimalState_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._DB_WHS_HiTurnoverItemsWOMinimalState_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._DB_WHS_HiTurnoverItemsWOMinimalState_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._DB_WHS_HiTurnoverItemsWOMinimalState_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 294)
        Me._DB_WHS_HiTurnoverItemsWOMinimalState_Toolbars_Dock_Area_Bottom.Name = "_DB_WHS_HiTurnoverItemsWOMinimalState_Toolbars_Dock_Area_Bottom"
        Me._DB_WHS_HiTurnoverItemsWOMinimalState_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(532, 0)
        Me._DB_WHS_HiTurnoverItemsWOMinimalState_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'DB_WHS_HiTurnoverItemsWOMinimalState
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.IxleZaGrid1)
        Me.Controls.Add(Me._DB_WHS_HiTurnoverItemsWOMinimalState_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._DB_WHS_HiTurnoverItemsWOMinimalState_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._DB_WHS_HiTurnoverItemsWOMinimalState_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._DB_WHS_HiTurnoverItemsWOMinimalState_Toolbars_Dock_Area_Top)
        Me.Name = "DB_WHS_HiTurnoverItemsWOMinimalState"
        Me.Size = New System.Drawing.Size(532, 294)
        CType(Me.IxleZaGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents IxleZaGrid1 As Core.IxleZaGrid
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents _DB_WHS_HiTurnoverItemsWOMinimalState_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _DB_WHS_HiTurnoverItemsWOMinimalState_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _DB_WHS_HiTurnoverItemsWOMinimalState_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _DB_WHS_HiTurnoverItemsWOMinimalState_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
End Class
