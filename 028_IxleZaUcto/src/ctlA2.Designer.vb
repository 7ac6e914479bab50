<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlA2
    Inherits System.Windows.Forms.UserControl

    'Control overrides dispose to clean up the component list.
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

    'Required by the Control Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Control Designer
    'It can be modified using the Control Designer. 
    'Do not modify it using the Code Editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlA2))
        Dim _pagingInfo21 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Tools")
        Dim Btn_Add As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Btn_Prijmout As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("UnDelete")
        Dim Btn_Tisk As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("UlozitPoradi")
        Dim LabelTool3 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim Btn_Tvorba As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim Btn_Nova As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Btn_Open As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Btn_Delete As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Btn_Export_Grd As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Btn_Katalog_NV_Import As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Import")
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Btm_Refresh As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Btn_DeleteAll As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("DeleteAll")
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim LabelTool2 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("PopupMenuTool1")
        Dim btnDetail As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("UnDelete")
        Dim btnDebug As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("UnDelete")
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Btn_OK As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("UlozitPoradi")
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel1_Fill_Panel = New Infragistics.Win.Misc.UltraPanel
        Me.GrdA2 = New Core.IxleZaGrid
        Me.AxGridInfo4 = New Core.AXGridInfo
        Me._Panel1_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel1_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel1_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel1_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.IxlezaCaptionNV = New Core.IxlezaCaptionSublist
        Me.TMA2 = New Ixleza.Controls.IToolbar
        Me.Panel1.SuspendLayout()
        Me.Panel1_Fill_Panel.ClientArea.SuspendLayout()
        Me.Panel1_Fill_Panel.SuspendLayout()
        CType(Me.GrdA2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TMA2, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.Panel1_Fill_Panel.ClientArea.Controls.Add(Me.GrdA2)
        Me.Panel1_Fill_Panel.ClientArea.Controls.Add(Me.AxGridInfo4)
        Me.Panel1_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel1_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1_Fill_Panel.Location = New System.Drawing.Point(0, 27)
        Me.Panel1_Fill_Panel.Name = "Panel1_Fill_Panel"
        Me.Panel1_Fill_Panel.Size = New System.Drawing.Size(713, 401)
        Me.Panel1_Fill_Panel.TabIndex = 0
        '
        'GrdA2
        '
        Me.GrdA2.AddButtonText = "Nová položka"
        Me.GrdA2.ApprovingAutoCheck = False
        Me.GrdA2.ApprovingFieldDocument = ""
        Me.GrdA2.ApprovingFieldIndicator = ""
        Me.GrdA2.ApprovingVisibleFields = CType(resources.GetObject("GrdA2.ApprovingVisibleFields"), System.Collections.Generic.List(Of String))
        Me.GrdA2.AutoClipboard = True
        Me.GrdA2.AutoTranslate = True
        Me.GrdA2.CommandTimeout = 600000
        Me.TMA2.SetContextMenuUltra(Me.GrdA2, "PopupMenuTool1")
        Me.GrdA2.Cursor = System.Windows.Forms.Cursors.Default
        Me.GrdA2.DefaultClipboardColumn = ""
        Me.GrdA2.DefaultPageSize = 30000
        Me.GrdA2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdA2.HoldSelection = True
        Me.GrdA2.iAdapter1 = Nothing
        Me.GrdA2.iAdapter2 = Nothing
        Me.GrdA2.iChildColumn = ""
        Me.GrdA2.iDataSet = Nothing
        Me.GrdA2.InfoPanelBackColor = System.Drawing.Color.WhiteSmoke
        Me.GrdA2.InfoPanelForeColor = System.Drawing.Color.Gray
        Me.GrdA2.iParentColumn = ""
        Me.GrdA2.iQryFind = ""
        Me.GrdA2.iQryLevel1 = ""
        Me.GrdA2.iQryLevel2 = ""
        Me.GrdA2.IsSuspended = False
        Me.GrdA2.Location = New System.Drawing.Point(0, 0)
        Me.GrdA2.Name = "GrdA2"
        Me.GrdA2.NoItemsLabel = "Žádné položky ke zobrazení"
        _pagingInfo21.ColumnForCount = "ID"
        _pagingInfo21.ColumnSortOver = "Kod_Zbozi"
        _pagingInfo21.CurrentPageIndex = 1
        _pagingInfo21.PageSize = 30000
        _pagingInfo21.Rows = 0
        Me.GrdA2.Pager = _pagingInfo21
        Me.GrdA2.PagerEnabled = False
        Me.GrdA2.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.None
        Me.GrdA2.RowIndicatorCondition_Black = -1
        Me.GrdA2.RowIndicatorCondition_Blue = -1
        Me.GrdA2.RowIndicatorCondition_BlueDark = -1
        Me.GrdA2.RowIndicatorCondition_BlueLight = -1
        Me.GrdA2.RowIndicatorCondition_Gray = -1
        Me.GrdA2.RowIndicatorCondition_GrayDark = -1
        Me.GrdA2.RowIndicatorCondition_GrayLight = -1
        Me.GrdA2.RowIndicatorCondition_Green = -1
        Me.GrdA2.RowIndicatorCondition_GreenLight = -1
        Me.GrdA2.RowIndicatorCondition_Red = -1
        Me.GrdA2.RowIndicatorCondition_RedCrimson = -1
        Me.GrdA2.RowIndicatorCondition_RedDark = -1
        Me.GrdA2.RowIndicatorCondition_RedLight = -1
        Me.GrdA2.RowIndicatorCondition_White = -1
        Me.GrdA2.RowIndicatorCondition_Yelow = -1
        Me.GrdA2.RowIndicatorCondition_YelowDark = -1
        Me.GrdA2.RowIndicatorCondition_YelowLight = -1
        Me.GrdA2.RowIndicatorEnabled = False
        Me.GrdA2.RowIndicatorFieldData = ""
        Me.GrdA2.SetDataReadOnly = True
        Me.GrdA2.Size = New System.Drawing.Size(713, 379)
        Me.GrdA2.StyleSetName = "gridstyle1"
        Me.GrdA2.TabIndex = 291
        Me.GrdA2.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnRowChangeOrLostFocus
        Me.GrdA2.ViewAddButton = False
        '
        'AxGridInfo4
        '
        Me.AxGridInfo4.BackColor = System.Drawing.Color.White
        Me.AxGridInfo4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.AxGridInfo4.Grid = Me.GrdA2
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
        Me._Panel1_Toolbars_Dock_Area_Left.ToolbarsManager = Me.TMA2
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
        Me._Panel1_Toolbars_Dock_Area_Right.ToolbarsManager = Me.TMA2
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
        Me._Panel1_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.TMA2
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
        Me._Panel1_Toolbars_Dock_Area_Top.ToolbarsManager = Me.TMA2
        '
        'IxlezaCaptionNV
        '
        Me.IxlezaCaptionNV.AutoSearch = False
        Me.IxlezaCaptionNV.DefaultSearchMode = Core.Enums.MetodaHledani.Orientační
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
        'TMA2
        '
        Me.TMA2.AutoTranslate = True
        Me.TMA2.DesignerFlags = 1
        Me.TMA2.DockWithinContainer = Me.Panel1
        Me.TMA2.ShowFullMenusDelay = 500
        Me.TMA2.ShowQuickCustomizeButton = False
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        Btn_Add.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Btn_Add, Btn_Prijmout, ButtonTool7, ButtonTool8, Btn_Tisk, LabelTool3, Btn_Tvorba})
        UltraToolbar1.Text = "Tools"
        Me.TMA2.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.TMA2.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.True
        Me.TMA2.ToolbarSettings.GrabHandleStyle = CType(1, Infragistics.Win.UltraWinToolbars.GrabHandleStyle)
        Me.TMA2.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance1.Image = Global.IxleZa.Ucto.My.Resources.Resources._New
        Btn_Nova.SharedPropsInternal.AppearancesSmall.Appearance = Appearance1
        Btn_Nova.SharedPropsInternal.Caption = "Nová"
        Btn_Nova.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.Ins
        Btn_Nova.SharedPropsInternal.Tag = "<LS:295#>"
        Appearance11.Image = Global.IxleZa.Ucto.My.Resources.Resources.Edit
        Btn_Open.SharedPropsInternal.AppearancesSmall.Appearance = Appearance11
        Btn_Open.SharedPropsInternal.Caption = "Otevřít"
        Btn_Open.SharedPropsInternal.Tag = "<LS:296#>"
        Appearance12.Image = Global.IxleZa.Ucto.My.Resources.Resources.Delete
        Btn_Delete.SharedPropsInternal.AppearancesSmall.Appearance = Appearance12
        Btn_Delete.SharedPropsInternal.Caption = "Odebrat z kontrolního hlášení"
        Btn_Delete.SharedPropsInternal.Tag = "<LS:297#>"
        Appearance13.Image = Global.IxleZa.Ucto.My.Resources.Resources.Save_Move_Up
        Btn_Export_Grd.SharedPropsInternal.AppearancesSmall.Appearance = Appearance13
        Btn_Export_Grd.SharedPropsInternal.Caption = "Export"
        Btn_Export_Grd.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlE
        Btn_Export_Grd.SharedPropsInternal.Tag = "<LS:298#>"
        Appearance14.Image = Global.IxleZa.Ucto.My.Resources.Resources.Save_Move_Down
        Btn_Katalog_NV_Import.SharedPropsInternal.AppearancesSmall.Appearance = Appearance14
        Btn_Katalog_NV_Import.SharedPropsInternal.Caption = "Import"
        Btn_Katalog_NV_Import.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlI
        Btn_Katalog_NV_Import.SharedPropsInternal.Tag = "<LS:299#>"
        Appearance17.Image = Global.IxleZa.Ucto.My.Resources.Resources.Refresh_16
        Btm_Refresh.SharedPropsInternal.AppearancesSmall.Appearance = Appearance17
        Btm_Refresh.SharedPropsInternal.Caption = "Aktualizovat"
        Btm_Refresh.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlR
        Btm_Refresh.SharedPropsInternal.Tag = "<LS:300#>"
        Appearance18.Image = Global.IxleZa.Ucto.My.Resources.Resources.Delete
        Btn_DeleteAll.SharedPropsInternal.AppearancesSmall.Appearance = Appearance18
        Btn_DeleteAll.SharedPropsInternal.Caption = "Odstranit vše"
        LabelTool2.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        LabelTool2.SharedPropsInternal.Spring = True
        PopupMenuTool1.SharedPropsInternal.Caption = "PopupMenuTool1"
        PopupMenuTool1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {btnDetail, ButtonTool4, ButtonTool1, btnDebug})
        Appearance24.Image = Global.IxleZa.Ucto.My.Resources.Resources.play_16
        ButtonTool5.SharedPropsInternal.AppearancesSmall.Appearance = Appearance24
        ButtonTool5.SharedPropsInternal.Caption = "Přidat do kontrolního hlášení"
        Appearance25.Image = Global.IxleZa.Ucto.My.Resources.Resources.Tool
        Btn_OK.SharedPropsInternal.AppearancesSmall.Appearance = Appearance25
        Btn_OK.SharedPropsInternal.Caption = "Uložit pořadí dokladů"
        Me.TMA2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Btn_Nova, Btn_Open, Btn_Delete, Btn_Export_Grd, Btn_Katalog_NV_Import, Btm_Refresh, Btn_DeleteAll, LabelTool2, PopupMenuTool1, ButtonTool5, Btn_OK})
        '
        'ctlA2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.IxlezaCaptionNV)
        Me.Name = "ctlA2"
        Me.Size = New System.Drawing.Size(713, 458)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.Panel1_Fill_Panel.ResumeLayout(False)
        CType(Me.GrdA2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TMA2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TMA2 As Ixleza.Controls.IToolbar
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel1_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Public WithEvents GrdA2 As Core.IxleZaGrid
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents IxlezaCaptionNV As Core.IxlezaCaptionSublist
    Friend WithEvents AxGridInfo4 As Core.AXGridInfo

End Class
