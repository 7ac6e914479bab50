<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlUnpairedItems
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
        Dim UltraToolbar6 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Tools")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim LabelTool1 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Import")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("DeleteAll")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim LabelTool4 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim PagingInfo1 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlUnpairedItems))
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel1_Fill_Panel = New Infragistics.Win.Misc.UltraPanel
        Me.GrdNP = New Core.IxleZaGrid
        Me.AxGridInfo4 = New Core.AXGridInfo
        Me._Panel1_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel1_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel1_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel1_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.IxlezaCaptionNP = New Core.IxlezaCaptionSublist
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel1_Fill_Panel.ClientArea.SuspendLayout()
        Me.Panel1_Fill_Panel.SuspendLayout()
        CType(Me.GrdNP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.AutoTranslate = True
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me.Panel1
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.ShowQuickCustomizeButton = False
        UltraToolbar6.DockedColumn = 0
        UltraToolbar6.DockedRow = 0
        ButtonTool1.InstanceProps.IsFirstInGroup = True
        UltraToolbar6.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, LabelTool1, ButtonTool2})
        UltraToolbar6.Text = "Tools"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar6})
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.True
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.Standard
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance5.Image = Global.IxleZa.Sklad.My.Resources.Resources._New
        ButtonTool13.SharedPropsInternal.AppearancesSmall.Appearance = Appearance5
        ButtonTool13.SharedPropsInternal.Caption = "Nová"
        ButtonTool13.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.Ins
        ButtonTool13.SharedPropsInternal.Tag = "<LS:295#>"
        Appearance7.Image = Global.IxleZa.Sklad.My.Resources.Resources.Edit
        ButtonTool14.SharedPropsInternal.AppearancesSmall.Appearance = Appearance7
        ButtonTool14.SharedPropsInternal.Caption = "Upravit"
        ButtonTool14.SharedPropsInternal.Tag = "<LS:296#>"
        Appearance4.Image = Global.IxleZa.Sklad.My.Resources.Resources.Delete
        ButtonTool15.SharedPropsInternal.AppearancesSmall.Appearance = Appearance4
        ButtonTool15.SharedPropsInternal.Caption = "Odstranit"
        ButtonTool15.SharedPropsInternal.Tag = "<LS:297#>"
        Appearance1.Image = Global.IxleZa.Sklad.My.Resources.Resources.Save_Move_Up
        ButtonTool16.SharedPropsInternal.AppearancesSmall.Appearance = Appearance1
        ButtonTool16.SharedPropsInternal.Caption = "Export"
        ButtonTool16.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlE
        ButtonTool16.SharedPropsInternal.Tag = "<LS:298#>"
        Appearance2.Image = Global.IxleZa.Sklad.My.Resources.Resources.Save_Move_Down1
        ButtonTool17.SharedPropsInternal.AppearancesSmall.Appearance = Appearance2
        ButtonTool17.SharedPropsInternal.Caption = "Import"
        ButtonTool17.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlI
        ButtonTool17.SharedPropsInternal.Tag = "<LS:299#>"
        Appearance3.Image = Global.IxleZa.Sklad.My.Resources.Resources.refresh_16
        ButtonTool18.SharedPropsInternal.AppearancesSmall.Appearance = Appearance3
        ButtonTool18.SharedPropsInternal.Caption = "Aktualizovat"
        ButtonTool18.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlR
        ButtonTool18.SharedPropsInternal.Tag = "<LS:300#>"
        Appearance10.Image = Global.IxleZa.Sklad.My.Resources.Resources.Delete
        ButtonTool3.SharedPropsInternal.AppearancesSmall.Appearance = Appearance10
        ButtonTool3.SharedPropsInternal.Caption = "Odstranit vše"
        LabelTool4.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        LabelTool4.SharedPropsInternal.Spring = True
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool13, ButtonTool14, ButtonTool15, ButtonTool16, ButtonTool17, ButtonTool18, ButtonTool3, LabelTool4})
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
        Me.Panel1.Size = New System.Drawing.Size(861, 499)
        Me.Panel1.TabIndex = 293
        '
        'Panel1_Fill_Panel
        '
        '
        'Panel1_Fill_Panel.ClientArea
        '
        Me.Panel1_Fill_Panel.ClientArea.Controls.Add(Me.GrdNP)
        Me.Panel1_Fill_Panel.ClientArea.Controls.Add(Me.AxGridInfo4)
        Me.Panel1_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel1_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1_Fill_Panel.Location = New System.Drawing.Point(0, 25)
        Me.Panel1_Fill_Panel.Name = "Panel1_Fill_Panel"
        Me.Panel1_Fill_Panel.Size = New System.Drawing.Size(861, 474)
        Me.Panel1_Fill_Panel.TabIndex = 0
        '
        'GrdNP
        '
        Me.GrdNP.AddButtonText = "Nová položka"
        Me.GrdNP.ApprovingAutoCheck = False
        Me.GrdNP.ApprovingFieldDocument = ""
        Me.GrdNP.ApprovingFieldIndicator = ""
        Me.GrdNP.ApprovingVisibleFields = CType(resources.GetObject("GrdNP.ApprovingVisibleFields"), System.Collections.Generic.List(Of String))
        Me.GrdNP.AutoTranslate = True
        Me.GrdNP.CommandTimeout = 600000
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.GrdNP, "mn_PopUp")
        Me.GrdNP.Cursor = System.Windows.Forms.Cursors.Default
        Me.GrdNP.DefaultPageSize = 30000
        Me.GrdNP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdNP.HoldSelection = True
        Me.GrdNP.iAdapter1 = Nothing
        Me.GrdNP.iAdapter2 = Nothing
        Me.GrdNP.iChildColumn = ""
        Me.GrdNP.iDataSet = Nothing
        Me.GrdNP.iParentColumn = ""
        Me.GrdNP.iQryLevel1 = ""
        Me.GrdNP.iQryLevel2 = ""
        Me.GrdNP.IsSuspended = False
        Me.GrdNP.Location = New System.Drawing.Point(0, 0)
        Me.GrdNP.Name = "GrdNP"
        Me.GrdNP.NoItemsLabel = "Žádné položky ke zobrazení"
        PagingInfo1.ColumnForCount = "ID"
        PagingInfo1.ColumnSortOver = "Kod_Zbozi"
        PagingInfo1.CurrentPageIndex = 1
        PagingInfo1.PageSize = 30000
        PagingInfo1.Rows = 0
        Me.GrdNP.Pager = PagingInfo1
        Me.GrdNP.PagerEnabled = False
        Me.GrdNP.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.Bar
        Me.GrdNP.RowIndicatorCondition_Black = -1
        Me.GrdNP.RowIndicatorCondition_Blue = -1
        Me.GrdNP.RowIndicatorCondition_BlueDark = -1
        Me.GrdNP.RowIndicatorCondition_BlueLight = -1
        Me.GrdNP.RowIndicatorCondition_Gray = -1
        Me.GrdNP.RowIndicatorCondition_GrayDark = -1
        Me.GrdNP.RowIndicatorCondition_GrayLight = -1
        Me.GrdNP.RowIndicatorCondition_Green = -1
        Me.GrdNP.RowIndicatorCondition_GreenLight = -1
        Me.GrdNP.RowIndicatorCondition_Red = -1
        Me.GrdNP.RowIndicatorCondition_RedCrimson = -1
        Me.GrdNP.RowIndicatorCondition_RedDark = -1
        Me.GrdNP.RowIndicatorCondition_RedLight = -1
        Me.GrdNP.RowIndicatorCondition_White = -1
        Me.GrdNP.RowIndicatorCondition_Yelow = -1
        Me.GrdNP.RowIndicatorCondition_YelowDark = -1
        Me.GrdNP.RowIndicatorCondition_YelowLight = -1
        Me.GrdNP.RowIndicatorEnabled = False
        Me.GrdNP.RowIndicatorFieldData = ""
        Me.GrdNP.SetDataReadOnly = True
        Me.GrdNP.Size = New System.Drawing.Size(861, 452)
        Me.GrdNP.StyleSetName = "gridstyle1"
        Me.GrdNP.TabIndex = 291
        Me.GrdNP.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnCellChange
        Me.GrdNP.ViewAddButton = False
        '
        'AxGridInfo4
        '
        Me.AxGridInfo4.BackColor = System.Drawing.Color.White
        Me.AxGridInfo4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.AxGridInfo4.Grid = Me.GrdNP
        Me.AxGridInfo4.Location = New System.Drawing.Point(0, 452)
        Me.AxGridInfo4.Margin = New System.Windows.Forms.Padding(0)
        Me.AxGridInfo4.Name = "AxGridInfo4"
        Me.AxGridInfo4.Size = New System.Drawing.Size(861, 22)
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
        Me._Panel1_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 25)
        Me._Panel1_Toolbars_Dock_Area_Left.Name = "_Panel1_Toolbars_Dock_Area_Left"
        Me._Panel1_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 474)
        Me._Panel1_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Panel1_Toolbars_Dock_Area_Right
        '
        Me._Panel1_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._Panel1_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Panel1_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(861, 25)
        Me._Panel1_Toolbars_Dock_Area_Right.Name = "_Panel1_Toolbars_Dock_Area_Right"
        Me._Panel1_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 474)
        Me._Panel1_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Panel1_Toolbars_Dock_Area_Bottom
        '
        Me._Panel1_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._Panel1_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Panel1_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 499)
        Me._Panel1_Toolbars_Dock_Area_Bottom.Name = "_Panel1_Toolbars_Dock_Area_Bottom"
        Me._Panel1_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(861, 0)
        Me._Panel1_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Panel1_Toolbars_Dock_Area_Top
        '
        Me._Panel1_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._Panel1_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Panel1_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Panel1_Toolbars_Dock_Area_Top.Name = "_Panel1_Toolbars_Dock_Area_Top"
        Me._Panel1_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(861, 25)
        Me._Panel1_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'IxlezaCaptionNP
        '
        Me.IxlezaCaptionNP.AutoSearch = False
        Me.IxlezaCaptionNP.DefaultSearchMode = Core.Enums.MetodaHledani.Contains
        Me.IxlezaCaptionNP.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaCaptionNP.Location = New System.Drawing.Point(0, 0)
        Me.IxlezaCaptionNP.Name = "IxlezaCaptionNP"
        Me.IxlezaCaptionNP.NavigatedGrid = Nothing
        Me.IxlezaCaptionNP.SearchText = ""
        Me.IxlezaCaptionNP.Size = New System.Drawing.Size(861, 30)
        Me.IxlezaCaptionNP.TabIndex = 292
        Me.IxlezaCaptionNP.ViewGridLayout = True
        Me.IxlezaCaptionNP.ViewSearch = True
        Me.IxlezaCaptionNP.ViewSearchOptions = True
        '
        'ctlUnpairedItems
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.IxlezaCaptionNP)
        Me.Name = "ctlUnpairedItems"
        Me.Size = New System.Drawing.Size(861, 529)
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.Panel1_Fill_Panel.ResumeLayout(False)
        CType(Me.GrdNP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel1_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Public WithEvents GrdNP As Core.IxleZaGrid
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents IxlezaCaptionNP As Core.IxlezaCaptionSublist
    Friend WithEvents AxGridInfo4 As Core.AXGridInfo

End Class
