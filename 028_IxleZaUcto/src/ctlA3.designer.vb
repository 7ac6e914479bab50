Imports Ixleza.Controls
Imports Core
Imports Core.Enums
Imports Core.NETCore.UI

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlA3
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
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Tools")
        Dim Export_Tool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim LabelTool2 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim Aktualizovat_Tool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim PASte_Low As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Edit_tool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DELETE_Tool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Export_tool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Import_Tool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Import")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Aktualizovat_Tool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DeleteAll As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("DeleteAll")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim LabelTool1 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlA3))
        Dim PagingInfo1 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo
        Me.TMNeidentVyrobci = New Ixleza.Controls.IToolbar
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel1_Fill_Panel = New Infragistics.Win.Misc.UltraPanel
        Me.GrdA3 = New Core.IxleZaGrid
        Me.AxGridInfo4 = New Core.AXGridInfo
        Me._Panel1_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel1_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel1_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel1_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.IxlezaCaptionNV = New Core.IxlezaCaptionSublist
        CType(Me.TMNeidentVyrobci, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel1_Fill_Panel.ClientArea.SuspendLayout()
        Me.Panel1_Fill_Panel.SuspendLayout()
        CType(Me.GrdA3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TMNeidentVyrobci
        '
        Me.TMNeidentVyrobci.AutoTranslate = True
        Me.TMNeidentVyrobci.DesignerFlags = 1
        Me.TMNeidentVyrobci.DockWithinContainer = Me.Panel1
        Me.TMNeidentVyrobci.ShowFullMenusDelay = 500
        Me.TMNeidentVyrobci.ShowQuickCustomizeButton = False
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        Export_Tool.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Export_Tool, LabelTool2, Aktualizovat_Tool})
        UltraToolbar1.Text = "Tools"
        Me.TMNeidentVyrobci.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.TMNeidentVyrobci.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.TMNeidentVyrobci.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.None
        Me.TMNeidentVyrobci.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance1.Image = My.Resources.Resources._New
        PASte_Low.SharedPropsInternal.AppearancesSmall.Appearance = Appearance1
        PASte_Low.SharedPropsInternal.Caption = "Nová"
        PASte_Low.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.Ins
        PASte_Low.SharedPropsInternal.Tag = "<LS:295#>"
        Appearance2.Image = My.Resources.Resources.Edit
        Edit_tool.SharedPropsInternal.AppearancesSmall.Appearance = Appearance2
        Edit_tool.SharedPropsInternal.Caption = "Upravit"
        Edit_tool.SharedPropsInternal.Tag = "<LS:296#>"
        Appearance3.Image = My.Resources.Resources.Delete
        DELETE_Tool.SharedPropsInternal.AppearancesSmall.Appearance = Appearance3
        DELETE_Tool.SharedPropsInternal.Caption = "Odstranit"
        DELETE_Tool.SharedPropsInternal.Tag = "<LS:297#>"
        Appearance4.Image = My.Resources.Resources.Save_Move_Up
        Export_tool2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance4
        Export_tool2.SharedPropsInternal.Caption = "Export"
        Export_tool2.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlE
        Export_tool2.SharedPropsInternal.Tag = "<LS:298#>"
        Appearance5.Image = My.Resources.Resources.Save_Move_Down
        Import_Tool.SharedPropsInternal.AppearancesSmall.Appearance = Appearance5
        Import_Tool.SharedPropsInternal.Caption = "Import"
        Import_Tool.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlI
        Import_Tool.SharedPropsInternal.Tag = "<LS:299#>"
        Appearance6.Image = My.Resources.Resources.Refresh_16
        Aktualizovat_Tool2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance6
        Aktualizovat_Tool2.SharedPropsInternal.Caption = "Aktualizovat"
        Aktualizovat_Tool2.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlR
        Aktualizovat_Tool2.SharedPropsInternal.Tag = "<LS:300#>"
        Appearance7.Image = My.Resources.Resources.Delete
        DeleteAll.SharedPropsInternal.AppearancesSmall.Appearance = Appearance7
        DeleteAll.SharedPropsInternal.Caption = "Odstranit vše"
        LabelTool1.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        LabelTool1.SharedPropsInternal.Spring = True
        Me.TMNeidentVyrobci.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PASte_Low, Edit_tool, DELETE_Tool, Export_tool2, Import_Tool, Aktualizovat_Tool2, DeleteAll, LabelTool1})
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel1_Fill_Panel)
        Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Left)
        Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Right)
        Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Bottom)
        Me.Panel1.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Top)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 30)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(713, 428)
        Me.Panel1.TabIndex = 293
        '
        'Panel1_Fill_Panel
        '
        '
        'Panel1_Fill_Panel.ClientArea
        '
        Me.Panel1_Fill_Panel.ClientArea.Controls.Add(Me.GrdA3)
        Me.Panel1_Fill_Panel.ClientArea.Controls.Add(Me.AxGridInfo4)
        Me.Panel1_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel1_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1_Fill_Panel.Location = New System.Drawing.Point(0, 27)
        Me.Panel1_Fill_Panel.Name = "Panel1_Fill_Panel"
        Me.Panel1_Fill_Panel.Size = New System.Drawing.Size(713, 401)
        Me.Panel1_Fill_Panel.TabIndex = 0
        '
        'GrdA3
        '
        Me.GrdA3.AddButtonText = "Nová položka"
        Me.GrdA3.ApprovingAutoCheck = False
        Me.GrdA3.ApprovingFieldDocument = ""
        Me.GrdA3.ApprovingFieldIndicator = ""
        Me.GrdA3.ApprovingVisibleFields = CType(resources.GetObject("GrdA3.ApprovingVisibleFields"), System.Collections.Generic.List(Of String))
        Me.GrdA3.AutoClipboard = True
        Me.GrdA3.AutoTranslate = True
        Me.GrdA3.CommandTimeout = 600000
        Me.TMNeidentVyrobci.SetContextMenuUltra(Me.GrdA3, "mn_PopUp")
        Me.GrdA3.Cursor = System.Windows.Forms.Cursors.Default
        Me.GrdA3.DefaultClipboardColumn = ""
        Me.GrdA3.DefaultPageSize = 30000
        Me.GrdA3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdA3.HoldSelection = True
        Me.GrdA3.iAdapter1 = Nothing
        Me.GrdA3.iAdapter2 = Nothing
        Me.GrdA3.iChildColumn = ""
        Me.GrdA3.iDataSet = Nothing
        Me.GrdA3.InfoPanelBackColor = System.Drawing.Color.WhiteSmoke
        Me.GrdA3.InfoPanelForeColor = System.Drawing.Color.Gray
        Me.GrdA3.iParentColumn = ""
        Me.GrdA3.iQryLevel1 = ""
        Me.GrdA3.iQryLevel2 = ""
        Me.GrdA3.IsSuspended = False
        Me.GrdA3.Location = New System.Drawing.Point(0, 0)
        Me.GrdA3.Name = "GrdA3"
        Me.GrdA3.NoItemsLabel = "Žádné položky ke zobrazení"
        PagingInfo1.ColumnForCount = "ID"
        PagingInfo1.ColumnSortOver = "Kod_Zbozi"
        PagingInfo1.CurrentPageIndex = 1
        PagingInfo1.PageSize = 30000
        PagingInfo1.Rows = 0
        Me.GrdA3.Pager = PagingInfo1
        Me.GrdA3.PagerEnabled = False
        Me.GrdA3.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.Zoom
        Me.GrdA3.RowIndicatorCondition_Black = -1
        Me.GrdA3.RowIndicatorCondition_Blue = -1
        Me.GrdA3.RowIndicatorCondition_BlueDark = -1
        Me.GrdA3.RowIndicatorCondition_BlueLight = -1
        Me.GrdA3.RowIndicatorCondition_Gray = -1
        Me.GrdA3.RowIndicatorCondition_GrayDark = -1
        Me.GrdA3.RowIndicatorCondition_GrayLight = -1
        Me.GrdA3.RowIndicatorCondition_Green = -1
        Me.GrdA3.RowIndicatorCondition_GreenLight = -1
        Me.GrdA3.RowIndicatorCondition_Red = -1
        Me.GrdA3.RowIndicatorCondition_RedCrimson = -1
        Me.GrdA3.RowIndicatorCondition_RedDark = -1
        Me.GrdA3.RowIndicatorCondition_RedLight = -1
        Me.GrdA3.RowIndicatorCondition_White = -1
        Me.GrdA3.RowIndicatorCondition_Yelow = -1
        Me.GrdA3.RowIndicatorCondition_YelowDark = -1
        Me.GrdA3.RowIndicatorCondition_YelowLight = -1
        Me.GrdA3.RowIndicatorEnabled = False
        Me.GrdA3.RowIndicatorFieldData = ""
        Me.GrdA3.SetDataReadOnly = True
        Me.GrdA3.Size = New System.Drawing.Size(713, 379)
        Me.GrdA3.StyleSetName = "gridstyle1"
        Me.GrdA3.TabIndex = 291
        Me.GrdA3.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnCellChange
        Me.GrdA3.ViewAddButton = False
        '
        'AxGridInfo4
        '
        Me.AxGridInfo4.BackColor = System.Drawing.Color.White
        Me.AxGridInfo4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.AxGridInfo4.Grid = Me.GrdA3
        Me.AxGridInfo4.Location = New System.Drawing.Point(0, 379)
        Me.AxGridInfo4.Margin = New System.Windows.Forms.Padding(0)
        Me.AxGridInfo4.Name = "AxGridInfo4"
        Me.AxGridInfo4.Size = New System.Drawing.Size(713, 22)
        Me.AxGridInfo4.TabIndex = 292
        Me.AxGridInfo4.ViewHidden = True
        Me.AxGridInfo4.ViewSelected = False
        Me.AxGridInfo4.ViewTimer = False
        Me.AxGridInfo4.ViewTotal = True
        Me.AxGridInfo4.ViewVisible = True
        '
        '_Panel1_Toolbars_Dock_Area_Left
        '
        Me._Panel1_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._Panel1_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Panel1_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 27)
        Me._Panel1_Toolbars_Dock_Area_Left.Name = "_Panel1_Toolbars_Dock_Area_Left"
        Me._Panel1_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 401)
        Me._Panel1_Toolbars_Dock_Area_Left.ToolbarsManager = Me.TMNeidentVyrobci
        '
        '_Panel1_Toolbars_Dock_Area_Right
        '
        Me._Panel1_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._Panel1_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Panel1_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(713, 27)
        Me._Panel1_Toolbars_Dock_Area_Right.Name = "_Panel1_Toolbars_Dock_Area_Right"
        Me._Panel1_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 401)
        Me._Panel1_Toolbars_Dock_Area_Right.ToolbarsManager = Me.TMNeidentVyrobci
        '
        '_Panel1_Toolbars_Dock_Area_Bottom
        '
        Me._Panel1_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._Panel1_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Panel1_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 428)
        Me._Panel1_Toolbars_Dock_Area_Bottom.Name = "_Panel1_Toolbars_Dock_Area_Bottom"
        Me._Panel1_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(713, 0)
        Me._Panel1_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.TMNeidentVyrobci
        '
        '_Panel1_Toolbars_Dock_Area_Top
        '
        Me._Panel1_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._Panel1_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Panel1_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Panel1_Toolbars_Dock_Area_Top.Name = "_Panel1_Toolbars_Dock_Area_Top"
        Me._Panel1_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(713, 27)
        Me._Panel1_Toolbars_Dock_Area_Top.ToolbarsManager = Me.TMNeidentVyrobci
        '
        'IxlezaCaptionNV
        '
        Me.IxlezaCaptionNV.AutoSearch = False
        Me.IxlezaCaptionNV.DefaultSearchMode = Core.Enums.MetodaHledani.PodleVseho
        Me.IxlezaCaptionNV.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaCaptionNV.Location = New System.Drawing.Point(0, 0)
        Me.IxlezaCaptionNV.Name = "IxlezaCaptionNV"
        Me.IxlezaCaptionNV.NavigatedGrid = Nothing
        Me.IxlezaCaptionNV.SearchText = ""
        Me.IxlezaCaptionNV.Size = New System.Drawing.Size(713, 30)
        Me.IxlezaCaptionNV.TabIndex = 292
        Me.IxlezaCaptionNV.ViewGridLayout = True
        Me.IxlezaCaptionNV.ViewSearch = True
        Me.IxlezaCaptionNV.ViewSearchOptions = True
        '
        'ctlA3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.IxlezaCaptionNV)
        Me.Name = "ctlA3"
        Me.Size = New System.Drawing.Size(713, 458)
        CType(Me.TMNeidentVyrobci, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.Panel1_Fill_Panel.ResumeLayout(False)
        CType(Me.GrdA3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TMNeidentVyrobci As Ixleza.Controls.IToolbar
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel1_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Public WithEvents GrdA3 As Core.IxleZaGrid
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents IxlezaCaptionNV As Core.IxlezaCaptionSublist
    Friend WithEvents AxGridInfo4 As Core.AXGridInfo

End Class
