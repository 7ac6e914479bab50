<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlA4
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
        Dim PagingInfo9 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Tools")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim ButtonTool94 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("KRP")
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ZDPH")
        Dim ButtonTool98 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("UlozitPoradi")
        Dim LabelTool2 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim ButtonTool95 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Import")
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("DeleteAll")
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim LabelTool1 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("PopupMenuTool1")
        Dim ButtonTool93 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("KRP")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ZDPH")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("KRP")
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ZDPH")
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool97 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("UlozitPoradi")
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel1_Fill_Panel = New Infragistics.Win.Misc.UltraPanel
        Me._Panel1_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel1_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel1_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel1_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.GrdA4 = New Core.IxleZaGrid
        Me.AxGridInfo4 = New Core.AXGridInfo
        Me.IxlezaCaptionNV = New Core.IxlezaCaptionSublist
        Me.TMA4 = New Ixleza.Controls.IToolbar
        Me.Panel1.SuspendLayout()
        Me.Panel1_Fill_Panel.ClientArea.SuspendLayout()
        Me.Panel1_Fill_Panel.SuspendLayout()
        CType(Me.GrdA4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TMA4, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.Panel1_Fill_Panel.ClientArea.Controls.Add(Me.GrdA4)
        Me.Panel1_Fill_Panel.ClientArea.Controls.Add(Me.AxGridInfo4)
        Me.Panel1_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel1_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1_Fill_Panel.Location = New System.Drawing.Point(0, 27)
        Me.Panel1_Fill_Panel.Name = "Panel1_Fill_Panel"
        Me.Panel1_Fill_Panel.Size = New System.Drawing.Size(713, 401)
        Me.Panel1_Fill_Panel.TabIndex = 0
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
        Me._Panel1_Toolbars_Dock_Area_Left.ToolbarsManager = Me.TMA4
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
        Me._Panel1_Toolbars_Dock_Area_Right.ToolbarsManager = Me.TMA4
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
        Me._Panel1_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.TMA4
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
        Me._Panel1_Toolbars_Dock_Area_Top.ToolbarsManager = Me.TMA4
        '
        'GrdA4
        '
        Me.GrdA4.AddButtonText = "Nová položka"
        Me.GrdA4.ApprovingAutoCheck = False
        Me.GrdA4.ApprovingFieldDocument = ""
        Me.GrdA4.ApprovingFieldIndicator = ""
        Me.GrdA4.ApprovingVisibleFields = Nothing
        Me.GrdA4.AutoClipboard = True
        Me.GrdA4.AutoTranslate = True
        Me.GrdA4.CommandTimeout = 600000
        Me.TMA4.SetContextMenuUltra(Me.GrdA4, "PopupMenuTool1")
        Me.GrdA4.Cursor = System.Windows.Forms.Cursors.Default
        Me.GrdA4.DefaultClipboardColumn = ""
        Me.GrdA4.DefaultPageSize = 30000
        Me.GrdA4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdA4.HoldSelection = True
        Me.GrdA4.iAdapter1 = Nothing
        Me.GrdA4.iAdapter2 = Nothing
        Me.GrdA4.iChildColumn = ""
        Me.GrdA4.iDataSet = Nothing
        Me.GrdA4.InfoPanelBackColor = System.Drawing.Color.WhiteSmoke
        Me.GrdA4.InfoPanelForeColor = System.Drawing.Color.Gray
        Me.GrdA4.iParentColumn = ""
        Me.GrdA4.iQryFind = ""
        Me.GrdA4.iQryLevel1 = ""
        Me.GrdA4.iQryLevel2 = ""
        Me.GrdA4.IsSuspended = False
        Me.GrdA4.Location = New System.Drawing.Point(0, 0)
        Me.GrdA4.Name = "GrdA4"
        Me.GrdA4.NoItemsLabel = "Žádné položky ke zobrazení"
        PagingInfo9.ColumnForCount = "ID"
        PagingInfo9.ColumnSortOver = "Kod_Zbozi"
        PagingInfo9.CurrentPageIndex = 1
        PagingInfo9.PageSize = 30000
        PagingInfo9.Rows = 0
        Me.GrdA4.Pager = PagingInfo9
        Me.GrdA4.PagerEnabled = False
        Me.GrdA4.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.[Default]
        Me.GrdA4.RowIndicatorCondition_Black = -1
        Me.GrdA4.RowIndicatorCondition_Blue = -1
        Me.GrdA4.RowIndicatorCondition_BlueDark = -1
        Me.GrdA4.RowIndicatorCondition_BlueLight = -1
        Me.GrdA4.RowIndicatorCondition_Gray = -1
        Me.GrdA4.RowIndicatorCondition_GrayDark = -1
        Me.GrdA4.RowIndicatorCondition_GrayLight = -1
        Me.GrdA4.RowIndicatorCondition_Green = -1
        Me.GrdA4.RowIndicatorCondition_GreenLight = -1
        Me.GrdA4.RowIndicatorCondition_Red = -1
        Me.GrdA4.RowIndicatorCondition_RedCrimson = -1
        Me.GrdA4.RowIndicatorCondition_RedDark = -1
        Me.GrdA4.RowIndicatorCondition_RedLight = -1
        Me.GrdA4.RowIndicatorCondition_White = -1
        Me.GrdA4.RowIndicatorCondition_Yelow = -1
        Me.GrdA4.RowIndicatorCondition_YelowDark = -1
        Me.GrdA4.RowIndicatorCondition_YelowLight = -1
        Me.GrdA4.RowIndicatorEnabled = False
        Me.GrdA4.RowIndicatorFieldData = ""
        Me.GrdA4.SetDataReadOnly = True
        Me.GrdA4.Size = New System.Drawing.Size(713, 379)
        Me.GrdA4.StyleSetName = "gridstyle1"
        Me.GrdA4.TabIndex = 291
        Me.GrdA4.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnRowChangeOrLostFocus
        Me.GrdA4.ViewAddButton = False
        '
        'AxGridInfo4
        '
        Me.AxGridInfo4.BackColor = System.Drawing.Color.White
        Me.AxGridInfo4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.AxGridInfo4.Grid = Me.GrdA4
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
        'IxlezaCaptionNV
        '
        Me.IxlezaCaptionNV.AutoSearch = False
        Me.IxlezaCaptionNV.DefaultSearchMode = Core.Enums.MetodaHledani.Od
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
        'TMA4
        '
        Me.TMA4.AutoTranslate = True
        Me.TMA4.DesignerFlags = 1
        Me.TMA4.DockWithinContainer = Me.Panel1
        Me.TMA4.ShowFullMenusDelay = 500
        Me.TMA4.ShowQuickCustomizeButton = False
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        ButtonTool10.InstanceProps.IsFirstInGroup = True
        LabelTool2.InstanceProps.Width = 9
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool10, ButtonTool94, ButtonTool12, ButtonTool15, ButtonTool98, LabelTool2, ButtonTool95})
        UltraToolbar1.Text = "Tools"
        Me.TMA4.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.TMA4.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.TMA4.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.Standard
        Me.TMA4.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance8.Image = Global.IxleZa.Ucto.My.Resources.Resources._New
        ButtonTool9.SharedPropsInternal.AppearancesSmall.Appearance = Appearance8
        ButtonTool9.SharedPropsInternal.Caption = "Nová"
        ButtonTool9.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.Ins
        ButtonTool9.SharedPropsInternal.Tag = "<LS:295#>"
        Appearance9.Image = Global.IxleZa.Ucto.My.Resources.Resources.Edit
        ButtonTool3.SharedPropsInternal.AppearancesSmall.Appearance = Appearance9
        ButtonTool3.SharedPropsInternal.Caption = "Otevřít"
        ButtonTool3.SharedPropsInternal.Tag = "<LS:296#>"
        Appearance10.Image = Global.IxleZa.Ucto.My.Resources.Resources.Delete
        ButtonTool4.SharedPropsInternal.AppearancesSmall.Appearance = Appearance10
        ButtonTool4.SharedPropsInternal.Caption = "Odstranit"
        ButtonTool4.SharedPropsInternal.Tag = "<LS:297#>"
        Appearance11.Image = Global.IxleZa.Ucto.My.Resources.Resources.Save_Move_Up
        ButtonTool5.SharedPropsInternal.AppearancesSmall.Appearance = Appearance11
        ButtonTool5.SharedPropsInternal.Caption = "Export"
        ButtonTool5.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlE
        ButtonTool5.SharedPropsInternal.Tag = "<LS:298#>"
        Appearance12.Image = Global.IxleZa.Ucto.My.Resources.Resources.Save_Move_Down
        ButtonTool6.SharedPropsInternal.AppearancesSmall.Appearance = Appearance12
        ButtonTool6.SharedPropsInternal.Caption = "Import"
        ButtonTool6.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlI
        ButtonTool6.SharedPropsInternal.Tag = "<LS:299#>"
        Appearance13.Image = Global.IxleZa.Ucto.My.Resources.Resources.Refresh_16
        ButtonTool7.SharedPropsInternal.AppearancesSmall.Appearance = Appearance13
        ButtonTool7.SharedPropsInternal.Caption = "Aktualizovat"
        ButtonTool7.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlR
        ButtonTool7.SharedPropsInternal.Tag = "<LS:300#>"
        Appearance14.Image = Global.IxleZa.Ucto.My.Resources.Resources.Delete
        ButtonTool11.SharedPropsInternal.AppearancesSmall.Appearance = Appearance14
        ButtonTool11.SharedPropsInternal.Caption = "Odstranit vše"
        LabelTool1.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        LabelTool1.SharedPropsInternal.Spring = True
        PopupMenuTool1.SharedPropsInternal.Caption = "PopupMenuTool1"
        PopupMenuTool1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool93, ButtonTool8, ButtonTool1, ButtonTool2})
        Appearance15.Image = Global.IxleZa.Ucto.My.Resources.Resources.Book_Dictionary
        ButtonTool13.SharedPropsInternal.AppearancesSmall.Appearance = Appearance15
        ButtonTool13.SharedPropsInternal.Caption = "Kód režimu plnění"
        Appearance16.Image = Global.IxleZa.Ucto.My.Resources.Resources.Tool
        ButtonTool14.SharedPropsInternal.AppearancesSmall.Appearance = Appearance16
        ButtonTool14.SharedPropsInternal.Caption = "§44 ZDPH"
        Appearance17.Image = Global.IxleZa.Ucto.My.Resources.Resources.Tool
        ButtonTool97.SharedPropsInternal.AppearancesSmall.Appearance = Appearance17
        ButtonTool97.SharedPropsInternal.Caption = "Uložit pořadí dokladů"
        Me.TMA4.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool9, ButtonTool3, ButtonTool4, ButtonTool5, ButtonTool6, ButtonTool7, ButtonTool11, LabelTool1, PopupMenuTool1, ButtonTool13, ButtonTool14, ButtonTool97})
        '
        'ctlA4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.IxlezaCaptionNV)
        Me.Name = "ctlA4"
        Me.Size = New System.Drawing.Size(713, 458)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.Panel1_Fill_Panel.ResumeLayout(False)
        CType(Me.GrdA4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TMA4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TMA4 As Ixleza.Controls.IToolbar
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel1_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Public WithEvents GrdA4 As Core.IxleZaGrid
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents IxlezaCaptionNV As Core.IxlezaCaptionSublist
    Friend WithEvents AxGridInfo4 As Core.AXGridInfo

End Class
