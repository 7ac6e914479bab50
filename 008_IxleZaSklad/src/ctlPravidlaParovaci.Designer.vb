<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlPravidlaParovaci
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlPravidlaParovaci))
        Dim PagingInfo1 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Tools")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("MainMenu")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Import")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Import_Davka")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("DeleteAll")
        Dim LabelTool2 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Import")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("DeleteAll")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("MainMenu")
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim ButtonTool19 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Import")
        Dim ButtonTool20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Import_Davka")
        Dim ButtonTool21 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim ButtonTool22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim LabelTool1 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim ButtonTool23 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Import_Davka")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.GrdPP = New Core.IxleZaGrid()
        Me.IxlezaCaptionPP = New Core.IxlezaCaptionSublist()
        Me.TmParovaciPravidla = New Ixleza.Controls.IToolbar()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel1_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
        Me.AxGridInfo4 = New Core.AXGridInfo()
        Me._Panel1_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Panel1_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Panel1_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Panel1_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        CType(Me.GrdPP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TmParovaciPravidla, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel1_Fill_Panel.ClientArea.SuspendLayout()
        Me.Panel1_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'GrdPP
        '
        Me.GrdPP.AddButtonText = "Nová položka"
        Me.GrdPP.ApprovingAutoCheck = False
        Me.GrdPP.ApprovingFieldDocument = ""
        Me.GrdPP.ApprovingFieldIndicator = ""
        Me.GrdPP.ApprovingVisibleFields = CType(resources.GetObject("GrdPP.ApprovingVisibleFields"), System.Collections.Generic.List(Of String))
        Me.GrdPP.AutoTranslate = True
        Me.GrdPP.CommandTimeout = 600000
        Me.TmParovaciPravidla.SetContextMenuUltra(Me.GrdPP, "MainMenu")
        Me.GrdPP.Cursor = System.Windows.Forms.Cursors.Default
        Me.GrdPP.DefaultPageSize = 30000
        Me.GrdPP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdPP.HoldSelection = True
        Me.GrdPP.iAdapter1 = Nothing
        Me.GrdPP.iAdapter2 = Nothing
        Me.GrdPP.iChildColumn = ""
        Me.GrdPP.iDataSet = Nothing
        Me.GrdPP.iParentColumn = ""
        Me.GrdPP.iQryLevel1 = ""
        Me.GrdPP.iQryLevel2 = ""
        Me.GrdPP.IsSuspended = False
        Me.GrdPP.Location = New System.Drawing.Point(0, 0)
        Me.GrdPP.Name = "GrdPP"
        Me.GrdPP.NoItemsLabel = "Žádné položky ke zobrazení"
        PagingInfo1.ColumnForCount = "ID"
        PagingInfo1.ColumnSortOver = "Kod_Zbozi"
        PagingInfo1.CurrentPageIndex = 1
        PagingInfo1.PageSize = 30000
        PagingInfo1.Rows = 0
        Me.GrdPP.Pager = PagingInfo1
        Me.GrdPP.PagerEnabled = False
        Me.GrdPP.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.LoadingRows
        Me.GrdPP.RowIndicatorCondition_Black = -1
        Me.GrdPP.RowIndicatorCondition_Blue = -1
        Me.GrdPP.RowIndicatorCondition_BlueDark = -1
        Me.GrdPP.RowIndicatorCondition_BlueLight = -1
        Me.GrdPP.RowIndicatorCondition_Gray = -1
        Me.GrdPP.RowIndicatorCondition_GrayDark = -1
        Me.GrdPP.RowIndicatorCondition_GrayLight = -1
        Me.GrdPP.RowIndicatorCondition_Green = -1
        Me.GrdPP.RowIndicatorCondition_GreenLight = -1
        Me.GrdPP.RowIndicatorCondition_Red = -1
        Me.GrdPP.RowIndicatorCondition_RedCrimson = -1
        Me.GrdPP.RowIndicatorCondition_RedDark = -1
        Me.GrdPP.RowIndicatorCondition_RedLight = -1
        Me.GrdPP.RowIndicatorCondition_White = -1
        Me.GrdPP.RowIndicatorCondition_Yelow = -1
        Me.GrdPP.RowIndicatorCondition_YelowDark = -1
        Me.GrdPP.RowIndicatorCondition_YelowLight = -1
        Me.GrdPP.RowIndicatorEnabled = False
        Me.GrdPP.RowIndicatorFieldData = ""
        Me.GrdPP.SetDataReadOnly = True
        Me.GrdPP.Size = New System.Drawing.Size(931, 366)
        Me.GrdPP.StyleSetName = "gridstyle1"
        Me.GrdPP.TabIndex = 287
        Me.GrdPP.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnRowChangeOrLostFocus
        Me.GrdPP.ViewAddButton = False
        '
        'IxlezaCaptionPP
        '
        Me.IxlezaCaptionPP.AutoSearch = False
        Me.IxlezaCaptionPP.DefaultSearchMode = Core.Enums.MetodaHledani.Automaticky
        Me.IxlezaCaptionPP.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaCaptionPP.Location = New System.Drawing.Point(0, 0)
        Me.IxlezaCaptionPP.Name = "IxlezaCaptionPP"
        Me.IxlezaCaptionPP.NavigatedGrid = Nothing
        Me.IxlezaCaptionPP.SearchText = ""
        Me.IxlezaCaptionPP.Size = New System.Drawing.Size(931, 30)
        Me.IxlezaCaptionPP.TabIndex = 294
        Me.IxlezaCaptionPP.ViewGridLayout = True
        Me.IxlezaCaptionPP.ViewSearch = True
        Me.IxlezaCaptionPP.ViewSearchOptions = True
        '
        'TmParovaciPravidla
        '
        Me.TmParovaciPravidla.AutoTranslate = True
        Me.TmParovaciPravidla.DesignerFlags = 1
        Me.TmParovaciPravidla.DockWithinContainer = Me.Panel1
        Me.TmParovaciPravidla.ShowFullMenusDelay = 500
        Me.TmParovaciPravidla.ShowQuickCustomizeButton = False
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        PopupMenuTool1.InstanceProps.IsFirstInGroup = True
        ButtonTool1.InstanceProps.IsFirstInGroup = True
        ButtonTool3.InstanceProps.IsFirstInGroup = True
        ButtonTool6.InstanceProps.IsFirstInGroup = True
        ButtonTool7.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool1, ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4, ButtonTool5, ButtonTool6, ButtonTool7, LabelTool2, ButtonTool8})
        UltraToolbar1.Text = "Tools"
        Me.TmParovaciPravidla.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.TmParovaciPravidla.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.TmParovaciPravidla.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.Hidden
        Me.TmParovaciPravidla.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        Appearance1.Image = My.Resources.Resources._New
        ButtonTool9.SharedPropsInternal.AppearancesSmall.Appearance = Appearance1
        ButtonTool9.SharedPropsInternal.Caption = "Nová"
        ButtonTool9.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.Ins
        ButtonTool9.SharedPropsInternal.Tag = "<LS:295#>"
        Appearance2.Image = My.Resources.Resources.Edit
        ButtonTool10.SharedPropsInternal.AppearancesSmall.Appearance = Appearance2
        ButtonTool10.SharedPropsInternal.Caption = "Upravit"
        ButtonTool10.SharedPropsInternal.Tag = "<LS:296#>"
        Appearance3.Image = My.Resources.Resources.close_16_a
        ButtonTool11.SharedPropsInternal.AppearancesSmall.Appearance = Appearance3
        ButtonTool11.SharedPropsInternal.Caption = "Odstranit"
        ButtonTool11.SharedPropsInternal.Tag = "<LS:297#>"
        Appearance4.Image = My.Resources.Resources.Save_Move_Up
        ButtonTool12.SharedPropsInternal.AppearancesSmall.Appearance = Appearance4
        ButtonTool12.SharedPropsInternal.Caption = "Export"
        ButtonTool12.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlE
        ButtonTool12.SharedPropsInternal.Tag = "<LS:298#>"
        Appearance5.Image = My.Resources.Resources.Save_Move_Down1
        ButtonTool13.SharedPropsInternal.AppearancesSmall.Appearance = Appearance5
        ButtonTool13.SharedPropsInternal.Caption = "Import"
        ButtonTool13.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlI
        ButtonTool13.SharedPropsInternal.Tag = "<LS:299#>"
        Appearance6.Image = My.Resources.Resources.refresh_16
        ButtonTool14.SharedPropsInternal.AppearancesSmall.Appearance = Appearance6
        ButtonTool14.SharedPropsInternal.Caption = "Aktualizovat"
        ButtonTool14.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlR
        ButtonTool14.SharedPropsInternal.Tag = "<LS:300#>"
        Appearance7.Image = My.Resources.Resources.close_16_a
        ButtonTool15.SharedPropsInternal.AppearancesSmall.Appearance = Appearance7
        ButtonTool15.SharedPropsInternal.Caption = "Odstranit vše"
        PopupMenuTool2.SharedPropsInternal.Caption = "Možnosti"
        PopupMenuTool2.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ButtonTool18.InstanceProps.IsFirstInGroup = True
        ButtonTool19.InstanceProps.IsFirstInGroup = True
        ButtonTool22.InstanceProps.IsFirstInGroup = True
        PopupMenuTool2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool16, ButtonTool17, ButtonTool18, ButtonTool19, ButtonTool20, ButtonTool21, ButtonTool22})
        LabelTool1.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        LabelTool1.SharedPropsInternal.Spring = True
        Appearance8.Image = My.Resources.Resources.Save_Move_Down1
        ButtonTool23.SharedPropsInternal.AppearancesSmall.Appearance = Appearance8
        ButtonTool23.SharedPropsInternal.Caption = "Import (dávka)"
        ButtonTool23.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftI
        ButtonTool23.SharedPropsInternal.Tag = "<LS:299#>"
        Me.TmParovaciPravidla.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool9, ButtonTool10, ButtonTool11, ButtonTool12, ButtonTool13, ButtonTool14, ButtonTool15, PopupMenuTool2, LabelTool1, ButtonTool23})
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
        Me.Panel1.Size = New System.Drawing.Size(931, 413)
        Me.Panel1.TabIndex = 299
        '
        'Panel1_Fill_Panel
        '
        '
        'Panel1_Fill_Panel.ClientArea
        '
        Me.Panel1_Fill_Panel.ClientArea.Controls.Add(Me.GrdPP)
        Me.Panel1_Fill_Panel.ClientArea.Controls.Add(Me.AxGridInfo4)
        Me.Panel1_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel1_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1_Fill_Panel.Location = New System.Drawing.Point(0, 25)
        Me.Panel1_Fill_Panel.Name = "Panel1_Fill_Panel"
        Me.Panel1_Fill_Panel.Size = New System.Drawing.Size(931, 388)
        Me.Panel1_Fill_Panel.TabIndex = 0
        '
        'AxGridInfo4
        '
        Me.AxGridInfo4.BackColor = System.Drawing.Color.White
        Me.AxGridInfo4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.AxGridInfo4.Grid = Me.GrdPP
        Me.AxGridInfo4.Location = New System.Drawing.Point(0, 366)
        Me.AxGridInfo4.Margin = New System.Windows.Forms.Padding(0)
        Me.AxGridInfo4.Name = "AxGridInfo4"
        Me.AxGridInfo4.Size = New System.Drawing.Size(931, 22)
        Me.AxGridInfo4.TabIndex = 288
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
        Me._Panel1_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 25)
        Me._Panel1_Toolbars_Dock_Area_Left.Name = "_Panel1_Toolbars_Dock_Area_Left"
        Me._Panel1_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 388)
        Me._Panel1_Toolbars_Dock_Area_Left.ToolbarsManager = Me.TmParovaciPravidla
        '
        '_Panel1_Toolbars_Dock_Area_Right
        '
        Me._Panel1_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._Panel1_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Panel1_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(931, 25)
        Me._Panel1_Toolbars_Dock_Area_Right.Name = "_Panel1_Toolbars_Dock_Area_Right"
        Me._Panel1_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 388)
        Me._Panel1_Toolbars_Dock_Area_Right.ToolbarsManager = Me.TmParovaciPravidla
        '
        '_Panel1_Toolbars_Dock_Area_Bottom
        '
        Me._Panel1_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._Panel1_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Panel1_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 413)
        Me._Panel1_Toolbars_Dock_Area_Bottom.Name = "_Panel1_Toolbars_Dock_Area_Bottom"
        Me._Panel1_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(931, 0)
        Me._Panel1_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.TmParovaciPravidla
        '
        '_Panel1_Toolbars_Dock_Area_Top
        '
        Me._Panel1_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._Panel1_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Panel1_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Panel1_Toolbars_Dock_Area_Top.Name = "_Panel1_Toolbars_Dock_Area_Top"
        Me._Panel1_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(931, 25)
        Me._Panel1_Toolbars_Dock_Area_Top.ToolbarsManager = Me.TmParovaciPravidla
        '
        'ctlPravidlaParovaci
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.IxlezaCaptionPP)
        Me.Name = "ctlPravidlaParovaci"
        Me.Size = New System.Drawing.Size(931, 443)
        CType(Me.GrdPP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TmParovaciPravidla, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.Panel1_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Public WithEvents GrdPP As Core.IxleZaGrid
    Friend WithEvents TmParovaciPravidla As Ixleza.Controls.IToolbar
    Friend WithEvents IxlezaCaptionPP As Core.IxlezaCaptionSublist
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel1_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents AxGridInfo4 As Core.AXGridInfo
End Class
