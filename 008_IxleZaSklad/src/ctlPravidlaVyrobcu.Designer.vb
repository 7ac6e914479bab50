<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlPravidlaVyrobcu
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlPravidlaVyrobcu))
        Dim luPaging1 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo
        Dim UltraToolbar11 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Tools")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("MainMenu")
        Dim ButtonTool71 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim ButtonTool72 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim ButtonTool73 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Import")
        Dim ButtonTool74 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Import_Davka")
        Dim ButtonTool75 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim ButtonTool76 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim ButtonTool77 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("DeleteAll")
        Dim LabelTool34 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim ButtonTool78 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim ButtonTool79 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool80 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Appearance77 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool81 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Appearance78 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool82 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Appearance79 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool83 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Import")
        Dim Appearance80 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool84 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool85 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("DeleteAll")
        Dim Appearance82 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim LabelTool35 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("MainMenu")
        Dim ButtonTool86 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim ButtonTool87 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim ButtonTool88 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim ButtonTool89 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Import")
        Dim ButtonTool90 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Import_Davka")
        Dim ButtonTool91 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim ButtonTool92 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim ButtonTool93 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Import_Davka")
        Dim Appearance83 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.GrdPV = New Core.IxleZaGrid
        Me.IxlezaCaptionPV = New Core.IxlezaCaptionSublist
        Me.TmPravidlaVyrobcu = New Ixleza.Controls.IToolbar
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel1_Fill_Panel = New Infragistics.Win.Misc.UltraPanel
        Me.AxGridInfo1 = New Core.AXGridInfo
        Me._Panel1_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel1_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel1_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel1_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        CType(Me.GrdPV, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TmPravidlaVyrobcu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel1_Fill_Panel.ClientArea.SuspendLayout()
        Me.Panel1_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'GrdPV
        '
        Me.GrdPV.AddButtonText = "Nová položka"
        Me.GrdPV.ApprovingAutoCheck = False
        Me.GrdPV.ApprovingFieldDocument = ""
        Me.GrdPV.ApprovingFieldIndicator = ""
        Me.GrdPV.ApprovingVisibleFields = CType(resources.GetObject("GrdPV.ApprovingVisibleFields"), System.Collections.Generic.List(Of String))
        Me.GrdPV.AutoTranslate = True
        Me.GrdPV.CommandTimeout = 600000
        Me.TmPravidlaVyrobcu.SetContextMenuUltra(Me.GrdPV, "MainMenu")
        Me.GrdPV.Cursor = System.Windows.Forms.Cursors.Default
        Me.GrdPV.DefaultPageSize = 30000
        Me.GrdPV.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdPV.HoldSelection = True
        Me.GrdPV.iAdapter1 = Nothing
        Me.GrdPV.iAdapter2 = Nothing
        Me.GrdPV.iChildColumn = ""
        Me.GrdPV.iDataSet = Nothing
        Me.GrdPV.iParentColumn = ""
        Me.GrdPV.iQryLevel1 = ""
        Me.GrdPV.iQryLevel2 = ""
        Me.GrdPV.IsSuspended = False
        Me.GrdPV.Location = New System.Drawing.Point(0, 0)
        Me.GrdPV.Name = "GrdPV"
        Me.GrdPV.NoItemsLabel = "Žádné položky ke zobrazení"
        luPaging1.ColumnForCount = "ID"
        luPaging1.ColumnSortOver = "Kod_Zbozi"
        luPaging1.CurrentPageIndex = 1
        luPaging1.PageSize = 30000
        luPaging1.Rows = 0
        Me.GrdPV.Pager = luPaging1
        Me.GrdPV.PagerEnabled = False
        Me.GrdPV.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.Label
        Me.GrdPV.RowIndicatorCondition_Black = -1
        Me.GrdPV.RowIndicatorCondition_Blue = -1
        Me.GrdPV.RowIndicatorCondition_BlueDark = -1
        Me.GrdPV.RowIndicatorCondition_BlueLight = -1
        Me.GrdPV.RowIndicatorCondition_Gray = -1
        Me.GrdPV.RowIndicatorCondition_GrayDark = -1
        Me.GrdPV.RowIndicatorCondition_GrayLight = -1
        Me.GrdPV.RowIndicatorCondition_Green = -1
        Me.GrdPV.RowIndicatorCondition_GreenLight = -1
        Me.GrdPV.RowIndicatorCondition_Red = -1
        Me.GrdPV.RowIndicatorCondition_RedCrimson = -1
        Me.GrdPV.RowIndicatorCondition_RedDark = -1
        Me.GrdPV.RowIndicatorCondition_RedLight = -1
        Me.GrdPV.RowIndicatorCondition_White = -1
        Me.GrdPV.RowIndicatorCondition_Yelow = -1
        Me.GrdPV.RowIndicatorCondition_YelowDark = -1
        Me.GrdPV.RowIndicatorCondition_YelowLight = -1
        Me.GrdPV.RowIndicatorEnabled = False
        Me.GrdPV.RowIndicatorFieldData = ""
        Me.GrdPV.SetDataReadOnly = True
        Me.GrdPV.Size = New System.Drawing.Size(835, 436)
        Me.GrdPV.StyleSetName = "gridstyle1"
        Me.GrdPV.TabIndex = 291
        Me.GrdPV.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnRowChangeOrLostFocus
        Me.GrdPV.ViewAddButton = False
        '
        'IxlezaCaptionPV
        '
        Me.IxlezaCaptionPV.AutoSearch = False
        Me.IxlezaCaptionPV.DefaultSearchMode = Core.Enums.MetodaHledani.OstatniHledaji
        Me.IxlezaCaptionPV.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaCaptionPV.Location = New System.Drawing.Point(0, 0)
        Me.IxlezaCaptionPV.Name = "IxlezaCaptionPV"
        Me.IxlezaCaptionPV.NavigatedGrid = Nothing
        Me.IxlezaCaptionPV.SearchText = ""
        Me.IxlezaCaptionPV.Size = New System.Drawing.Size(835, 30)
        Me.IxlezaCaptionPV.TabIndex = 294
        Me.IxlezaCaptionPV.ViewGridLayout = True
        Me.IxlezaCaptionPV.ViewSearch = True
        Me.IxlezaCaptionPV.ViewSearchOptions = True
        '
        'TmPravidlaVyrobcu
        '
        Me.TmPravidlaVyrobcu.AutoTranslate = True
        Me.TmPravidlaVyrobcu.DesignerFlags = 1
        Me.TmPravidlaVyrobcu.DockWithinContainer = Me.Panel1
        Me.TmPravidlaVyrobcu.ShowFullMenusDelay = 500
        Me.TmPravidlaVyrobcu.ShowQuickCustomizeButton = False
        '
        'UltraToolbar11
        '
        UltraToolbar11.DockedColumn = 0
        UltraToolbar11.DockedRow = 0
        PopupMenuTool1.InstanceProps.IsFirstInGroup = True
        ButtonTool71.InstanceProps.IsFirstInGroup = True
        ButtonTool73.InstanceProps.IsFirstInGroup = True
        ButtonTool76.InstanceProps.IsFirstInGroup = True
        ButtonTool77.InstanceProps.IsFirstInGroup = True
        UltraToolbar11.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool1, ButtonTool71, ButtonTool72, ButtonTool73, ButtonTool74, ButtonTool75, ButtonTool76, ButtonTool77, LabelTool34, ButtonTool78})
        UltraToolbar11.Text = "Tools"
        Me.TmPravidlaVyrobcu.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar11})
        Me.TmPravidlaVyrobcu.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.TmPravidlaVyrobcu.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.Hidden
        Me.TmPravidlaVyrobcu.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance76.Image = My.Resources.Resources._New
        ButtonTool79.SharedPropsInternal.AppearancesSmall.Appearance = Appearance76
        ButtonTool79.SharedPropsInternal.Caption = "Nová"
        ButtonTool79.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.Ins
        ButtonTool79.SharedPropsInternal.Tag = "<LS:295#>"
        Appearance77.Image = My.Resources.Resources.Edit
        ButtonTool80.SharedPropsInternal.AppearancesSmall.Appearance = Appearance77
        ButtonTool80.SharedPropsInternal.Caption = "Upravit"
        ButtonTool80.SharedPropsInternal.Tag = "<LS:296#>"
        Appearance78.Image = My.Resources.Resources.close_16_a
        ButtonTool81.SharedPropsInternal.AppearancesSmall.Appearance = Appearance78
        ButtonTool81.SharedPropsInternal.Caption = "Odstranit"
        ButtonTool81.SharedPropsInternal.Tag = "<LS:297#>"
        Appearance79.Image = My.Resources.Resources.Save_Move_Up
        ButtonTool82.SharedPropsInternal.AppearancesSmall.Appearance = Appearance79
        ButtonTool82.SharedPropsInternal.Caption = "Export"
        ButtonTool82.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlE
        ButtonTool82.SharedPropsInternal.Tag = "<LS:298#>"
        Appearance80.Image = My.Resources.Resources.Save_Move_Down1
        ButtonTool83.SharedPropsInternal.AppearancesSmall.Appearance = Appearance80
        ButtonTool83.SharedPropsInternal.Caption = "Import"
        ButtonTool83.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlI
        ButtonTool83.SharedPropsInternal.Tag = "<LS:299#>"
        Appearance81.Image = My.Resources.Resources.refresh_16
        ButtonTool84.SharedPropsInternal.AppearancesSmall.Appearance = Appearance81
        ButtonTool84.SharedPropsInternal.Caption = "Aktualizovat"
        ButtonTool84.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlR
        ButtonTool84.SharedPropsInternal.Tag = "<LS:300#>"
        Appearance82.Image = My.Resources.Resources.close_16_a
        ButtonTool85.SharedPropsInternal.AppearancesSmall.Appearance = Appearance82
        ButtonTool85.SharedPropsInternal.Caption = "Odstranit vše"
        LabelTool35.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        LabelTool35.SharedPropsInternal.Spring = True
        PopupMenuTool2.SharedPropsInternal.Caption = "Možnosti"
        PopupMenuTool2.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        ButtonTool88.InstanceProps.IsFirstInGroup = True
        ButtonTool89.InstanceProps.IsFirstInGroup = True
        ButtonTool92.InstanceProps.IsFirstInGroup = True
        PopupMenuTool2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool86, ButtonTool87, ButtonTool88, ButtonTool89, ButtonTool90, ButtonTool91, ButtonTool92})
        Appearance83.Image = My.Resources.Resources.Save_Move_Down1
        ButtonTool93.SharedPropsInternal.AppearancesSmall.Appearance = Appearance83
        ButtonTool93.SharedPropsInternal.Caption = "Import (dávka)"
        ButtonTool93.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftI
        ButtonTool93.SharedPropsInternal.Tag = "<LS:299#>"
        Me.TmPravidlaVyrobcu.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool79, ButtonTool80, ButtonTool81, ButtonTool82, ButtonTool83, ButtonTool84, ButtonTool85, LabelTool35, PopupMenuTool2, ButtonTool93})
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
        Me.Panel1.Size = New System.Drawing.Size(835, 483)
        Me.Panel1.TabIndex = 299
        '
        'Panel1_Fill_Panel
        '
        '
        'Panel1_Fill_Panel.ClientArea
        '
        Me.Panel1_Fill_Panel.ClientArea.Controls.Add(Me.GrdPV)
        Me.Panel1_Fill_Panel.ClientArea.Controls.Add(Me.AxGridInfo1)
        Me.Panel1_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel1_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1_Fill_Panel.Location = New System.Drawing.Point(0, 25)
        Me.Panel1_Fill_Panel.Name = "Panel1_Fill_Panel"
        Me.Panel1_Fill_Panel.Size = New System.Drawing.Size(835, 458)
        Me.Panel1_Fill_Panel.TabIndex = 0
        '
        'AxGridInfo1
        '
        Me.AxGridInfo1.BackColor = System.Drawing.Color.White
        Me.AxGridInfo1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.AxGridInfo1.Grid = Me.GrdPV
        Me.AxGridInfo1.Location = New System.Drawing.Point(0, 436)
        Me.AxGridInfo1.Margin = New System.Windows.Forms.Padding(0)
        Me.AxGridInfo1.Name = "AxGridInfo1"
        Me.AxGridInfo1.Size = New System.Drawing.Size(835, 22)
        Me.AxGridInfo1.TabIndex = 292
        Me.AxGridInfo1.ViewHidden = True
        Me.AxGridInfo1.ViewSelected = False
        Me.AxGridInfo1.ViewTimer = False
        Me.AxGridInfo1.ViewTotal = True
        Me.AxGridInfo1.ViewVisible = True
        '
        '_Panel1_Toolbars_Dock_Area_Left
        '
        Me._Panel1_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._Panel1_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Panel1_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 25)
        Me._Panel1_Toolbars_Dock_Area_Left.Name = "_Panel1_Toolbars_Dock_Area_Left"
        Me._Panel1_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 458)
        Me._Panel1_Toolbars_Dock_Area_Left.ToolbarsManager = Me.TmPravidlaVyrobcu
        '
        '_Panel1_Toolbars_Dock_Area_Right
        '
        Me._Panel1_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._Panel1_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Panel1_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(835, 25)
        Me._Panel1_Toolbars_Dock_Area_Right.Name = "_Panel1_Toolbars_Dock_Area_Right"
        Me._Panel1_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 458)
        Me._Panel1_Toolbars_Dock_Area_Right.ToolbarsManager = Me.TmPravidlaVyrobcu
        '
        '_Panel1_Toolbars_Dock_Area_Bottom
        '
        Me._Panel1_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._Panel1_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Panel1_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 483)
        Me._Panel1_Toolbars_Dock_Area_Bottom.Name = "_Panel1_Toolbars_Dock_Area_Bottom"
        Me._Panel1_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(835, 0)
        Me._Panel1_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.TmPravidlaVyrobcu
        '
        '_Panel1_Toolbars_Dock_Area_Top
        '
        Me._Panel1_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._Panel1_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Panel1_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Panel1_Toolbars_Dock_Area_Top.Name = "_Panel1_Toolbars_Dock_Area_Top"
        Me._Panel1_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(835, 25)
        Me._Panel1_Toolbars_Dock_Area_Top.ToolbarsManager = Me.TmPravidlaVyrobcu
        '
        'ctlPravidlaVyrobcu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.IxlezaCaptionPV)
        Me.Name = "ctlPravidlaVyrobcu"
        Me.Size = New System.Drawing.Size(835, 513)
        CType(Me.GrdPV, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TmPravidlaVyrobcu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.Panel1_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents GrdPV As Core.IxleZaGrid
    Friend WithEvents TmPravidlaVyrobcu As Ixleza.Controls.IToolbar
    Friend WithEvents IxlezaCaptionPV As Core.IxlezaCaptionSublist
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel1_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents AxGridInfo1 As Core.AXGridInfo
End Class
