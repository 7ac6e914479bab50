<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlA5Prehled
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
        Dim PagingInfo1 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Tools")
        Dim Export As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Edit As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim LabelTool1 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim Aktualizovat1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim Add As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Edit1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Delete As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Export1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Import As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Import")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Aktualizovat As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DeleteAll As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("DeleteAll")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim LabelTool1Orerm2 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("PopupMenuTool1")
        Dim Edit2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Aktualizovat2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel1_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
        Me.GrdA5 = New Core.IxleZaGrid()
        Me.AxGridInfo4 = New Core.AXGridInfo()
        Me._Panel1_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Panel1_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Panel1_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Panel1_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.IxlezaCaptionNV = New Core.IxlezaCaptionSublist()
        Me.TMA5Prehled = New Ixleza.Controls.IToolbar()
        Me.Panel1.SuspendLayout()
        Me.Panel1_Fill_Panel.ClientArea.SuspendLayout()
        Me.Panel1_Fill_Panel.SuspendLayout()
        CType(Me.GrdA5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TMA5Prehled, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.Panel1_Fill_Panel.ClientArea.Controls.Add(Me.GrdA5)
        Me.Panel1_Fill_Panel.ClientArea.Controls.Add(Me.AxGridInfo4)
        Me.Panel1_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel1_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1_Fill_Panel.Location = New System.Drawing.Point(0, 27)
        Me.Panel1_Fill_Panel.Name = "Panel1_Fill_Panel"
        Me.Panel1_Fill_Panel.Size = New System.Drawing.Size(713, 401)
        Me.Panel1_Fill_Panel.TabIndex = 0
        '
        'GrdA5
        '
        Me.GrdA5.AddButtonText = "Nová položka"
        Me.GrdA5.ApprovingAutoCheck = False
        Me.GrdA5.ApprovingFieldDocument = ""
        Me.GrdA5.ApprovingFieldIndicator = ""
        Me.GrdA5.ApprovingVisibleFields = Nothing
        Me.GrdA5.AutoClipboard = True
        Me.GrdA5.AutoTranslate = True
        Me.GrdA5.CommandTimeout = 600000
        Me.TMA5Prehled.SetContextMenuUltra(Me.GrdA5, "PopupMenuTool1")
        Me.GrdA5.Cursor = System.Windows.Forms.Cursors.Default
        Me.GrdA5.DefaultClipboardColumn = ""
        Me.GrdA5.DefaultPageSize = 30000
        Me.GrdA5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdA5.HoldSelection = True
        Me.GrdA5.iAdapter1 = Nothing
        Me.GrdA5.iAdapter2 = Nothing
        Me.GrdA5.iChildColumn = ""
        Me.GrdA5.iDataSet = Nothing
        Me.GrdA5.InfoPanelBackColor = System.Drawing.Color.WhiteSmoke
        Me.GrdA5.InfoPanelForeColor = System.Drawing.Color.Gray
        Me.GrdA5.iParentColumn = ""
        Me.GrdA5.iQryLevel1 = ""
        Me.GrdA5.iQryLevel2 = ""
        Me.GrdA5.IsSuspended = False
        Me.GrdA5.Location = New System.Drawing.Point(0, 0)
        Me.GrdA5.Name = "GrdA5"
        Me.GrdA5.NoItemsLabel = "Žádné položky ke zobrazení"
        PagingInfo1.ColumnForCount = "ID"
        PagingInfo1.ColumnSortOver = "Kod_Zbozi"
        PagingInfo1.CurrentPageIndex = 1
        PagingInfo1.PageSize = 30000
        PagingInfo1.Rows = 0
        Me.GrdA5.Pager = PagingInfo1
        Me.GrdA5.PagerEnabled = False
        Me.GrdA5.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.Bar
        Me.GrdA5.RowIndicatorCondition_Black = -1
        Me.GrdA5.RowIndicatorCondition_Blue = -1
        Me.GrdA5.RowIndicatorCondition_BlueDark = -1
        Me.GrdA5.RowIndicatorCondition_BlueLight = -1
        Me.GrdA5.RowIndicatorCondition_Gray = -1
        Me.GrdA5.RowIndicatorCondition_GrayDark = -1
        Me.GrdA5.RowIndicatorCondition_GrayLight = -1
        Me.GrdA5.RowIndicatorCondition_Green = -1
        Me.GrdA5.RowIndicatorCondition_GreenLight = -1
        Me.GrdA5.RowIndicatorCondition_Red = -1
        Me.GrdA5.RowIndicatorCondition_RedCrimson = -1
        Me.GrdA5.RowIndicatorCondition_RedDark = -1
        Me.GrdA5.RowIndicatorCondition_RedLight = -1
        Me.GrdA5.RowIndicatorCondition_White = -1
        Me.GrdA5.RowIndicatorCondition_Yelow = -1
        Me.GrdA5.RowIndicatorCondition_YelowDark = -1
        Me.GrdA5.RowIndicatorCondition_YelowLight = -1
        Me.GrdA5.RowIndicatorEnabled = False
        Me.GrdA5.RowIndicatorFieldData = ""
        Me.GrdA5.SetDataReadOnly = True
        Me.GrdA5.Size = New System.Drawing.Size(713, 379)
        Me.GrdA5.StyleSetName = "gridstyle1"
        Me.GrdA5.TabIndex = 291
        Me.GrdA5.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnRowChangeOrLostFocus
        Me.GrdA5.ViewAddButton = False
        '
        'AxGridInfo4
        '
        Me.AxGridInfo4.BackColor = System.Drawing.Color.White
        Me.AxGridInfo4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.AxGridInfo4.Grid = Me.GrdA5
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
        Me._Panel1_Toolbars_Dock_Area_Left.ToolbarsManager = Me.TMA5Prehled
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
        Me._Panel1_Toolbars_Dock_Area_Right.ToolbarsManager = Me.TMA5Prehled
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
        Me._Panel1_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.TMA5Prehled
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
        Me._Panel1_Toolbars_Dock_Area_Top.ToolbarsManager = Me.TMA5Prehled
        '
        'IxlezaCaptionNV
        '
        Me.IxlezaCaptionNV.AutoSearch = False
        Me.IxlezaCaptionNV.DefaultSearchMode = Core.Enums.MetodaHledani.ByLine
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
        'TMA5Prehled
        '
        Me.TMA5Prehled.AutoTranslate = True
        Me.TMA5Prehled.DesignerFlags = 1
        Me.TMA5Prehled.DockWithinContainer = Me.Panel1
        Me.TMA5Prehled.ShowFullMenusDelay = 500
        Me.TMA5Prehled.ShowQuickCustomizeButton = False
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        Export.InstanceProps.IsFirstInGroup = True
        LabelTool1.InstanceProps.Width = 13
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Export, Edit, LabelTool1, Aktualizovat1})
        UltraToolbar1.Text = "Tools"
        Me.TMA5Prehled.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.TMA5Prehled.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.TMA5Prehled.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.Hidden
        Me.TMA5Prehled.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance4.Image = Global.IxleZa.Ucto.My.Resources.Resources._New
        Add.SharedPropsInternal.AppearancesSmall.Appearance = Appearance4
        Add.SharedPropsInternal.Caption = "Nová"
        Add.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.Ins
        Add.SharedPropsInternal.Tag = "<LS:295#>"
        Appearance1.Image = Global.IxleZa.Ucto.My.Resources.Resources.Edit
        Edit1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance1
        Edit1.SharedPropsInternal.Caption = "Otevřít"
        Edit1.SharedPropsInternal.Tag = "<LS:296#>"
        Appearance2.Image = Global.IxleZa.Ucto.My.Resources.Resources.Delete
        Delete.SharedPropsInternal.AppearancesSmall.Appearance = Appearance2
        Delete.SharedPropsInternal.Caption = "Odstranit"
        Delete.SharedPropsInternal.Tag = "<LS:297#>"
        Appearance3.Image = Global.IxleZa.Ucto.My.Resources.Resources.Save_Move_Up
        Export1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance3
        Export1.SharedPropsInternal.Caption = "Export"
        Export1.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlE
        Export1.SharedPropsInternal.Tag = "<LS:298#>"
        Appearance5.Image = Global.IxleZa.Ucto.My.Resources.Resources.Save_Move_Down
        Import.SharedPropsInternal.AppearancesSmall.Appearance = Appearance5
        Import.SharedPropsInternal.Caption = "Import"
        Import.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlI
        Import.SharedPropsInternal.Tag = "<LS:299#>"
        Appearance6.Image = Global.IxleZa.Ucto.My.Resources.Resources.Refresh_16
        Aktualizovat.SharedPropsInternal.AppearancesSmall.Appearance = Appearance6
        Aktualizovat.SharedPropsInternal.Caption = "Aktualizovat"
        Aktualizovat.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlR
        Aktualizovat.SharedPropsInternal.Tag = "<LS:300#>"
        Appearance7.Image = Global.IxleZa.Ucto.My.Resources.Resources.Delete
        DeleteAll.SharedPropsInternal.AppearancesSmall.Appearance = Appearance7
        DeleteAll.SharedPropsInternal.Caption = "Odstranit vše"
        LabelTool1Orerm2.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyInMenus
        LabelTool1Orerm2.SharedPropsInternal.Spring = True
        PopupMenuTool1.SharedPropsInternal.Caption = "PopupMenuTool1"
        PopupMenuTool1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Edit2, Aktualizovat2})
        Me.TMA5Prehled.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Add, Edit1, Delete, Export1, Import, Aktualizovat, DeleteAll, LabelTool1Orerm2, PopupMenuTool1})
        '
        'ctlA5Prehled
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.IxlezaCaptionNV)
        Me.Name = "ctlA5Prehled"
        Me.Size = New System.Drawing.Size(713, 458)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.Panel1_Fill_Panel.ResumeLayout(False)
        CType(Me.GrdA5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TMA5Prehled, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TMA5Prehled As Ixleza.Controls.IToolbar
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel1_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Public WithEvents GrdA5 As Core.IxleZaGrid
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents IxlezaCaptionNV As Core.IxlezaCaptionSublist
    Friend WithEvents AxGridInfo4 As Core.AXGridInfo

End Class
