<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlA1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlA1))
        Dim PagingInfo1 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Tools")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("setPKK")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Preradit")
        Dim LabelTool1 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Import")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("DeleteAll")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("PopupMenuTool1")
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("setPKK")
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Preradit")
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("setPKK")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim LabelTool2 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Preradit")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel1_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
        Me.GrdA1 = New Core.IxleZaGrid()
        Me.AxGridInfo4 = New Core.AXGridInfo()
        Me._Panel1_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.TMA1 = New Ixleza.Controls.IToolbar()
        Me._Panel1_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Panel1_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Panel1_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.IxlezaCaptionNV = New Core.IxlezaCaptionSublist()
        Me.Panel1.SuspendLayout()
        Me.Panel1_Fill_Panel.ClientArea.SuspendLayout()
        Me.Panel1_Fill_Panel.SuspendLayout()
        CType(Me.GrdA1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TMA1, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.Panel1_Fill_Panel.ClientArea.Controls.Add(Me.GrdA1)
        Me.Panel1_Fill_Panel.ClientArea.Controls.Add(Me.AxGridInfo4)
        Me.Panel1_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel1_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1_Fill_Panel.Location = New System.Drawing.Point(0, 27)
        Me.Panel1_Fill_Panel.Name = "Panel1_Fill_Panel"
        Me.Panel1_Fill_Panel.Size = New System.Drawing.Size(713, 401)
        Me.Panel1_Fill_Panel.TabIndex = 0
        '
        'GrdA1
        '
        Me.GrdA1.AddButtonText = "Nová položka"
        Me.GrdA1.ApprovingAutoCheck = False
        Me.GrdA1.ApprovingFieldDocument = ""
        Me.GrdA1.ApprovingFieldIndicator = ""
        Me.GrdA1.ApprovingVisibleFields = CType(resources.GetObject("GrdA1.ApprovingVisibleFields"), System.Collections.Generic.List(Of String))
        Me.GrdA1.AutoClipboard = True
        Me.GrdA1.AutoTranslate = True
        Me.GrdA1.CommandTimeout = 600000
        Me.TMA1.SetContextMenuUltra(Me.GrdA1, "PopupMenuTool1")
        Me.GrdA1.Cursor = System.Windows.Forms.Cursors.Default
        Me.GrdA1.DefaultClipboardColumn = ""
        Me.GrdA1.DefaultPageSize = 30000
        Me.GrdA1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdA1.HoldSelection = True
        Me.GrdA1.iAdapter1 = Nothing
        Me.GrdA1.iAdapter2 = Nothing
        Me.GrdA1.iChildColumn = ""
        Me.GrdA1.iDataSet = Nothing
        Me.GrdA1.InfoPanelBackColor = System.Drawing.Color.WhiteSmoke
        Me.GrdA1.InfoPanelForeColor = System.Drawing.Color.Gray
        Me.GrdA1.iParentColumn = ""
        Me.GrdA1.iQryLevel1 = ""
        Me.GrdA1.iQryLevel2 = ""
        Me.GrdA1.IsSuspended = False
        Me.GrdA1.Location = New System.Drawing.Point(0, 0)
        Me.GrdA1.Name = "GrdA1"
        Me.GrdA1.NoItemsLabel = "Žádné položky ke zobrazení"
        PagingInfo1.ColumnForCount = "ID"
        PagingInfo1.ColumnSortOver = "Kod_Zbozi"
        PagingInfo1.CurrentPageIndex = 1
        PagingInfo1.PageSize = 30000
        PagingInfo1.Rows = 0
        Me.GrdA1.Pager = PagingInfo1
        Me.GrdA1.PagerEnabled = False
        Me.GrdA1.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.Standart
        Me.GrdA1.RowIndicatorCondition_Black = -1
        Me.GrdA1.RowIndicatorCondition_Blue = -1
        Me.GrdA1.RowIndicatorCondition_BlueDark = -1
        Me.GrdA1.RowIndicatorCondition_BlueLight = -1
        Me.GrdA1.RowIndicatorCondition_Gray = -1
        Me.GrdA1.RowIndicatorCondition_GrayDark = -1
        Me.GrdA1.RowIndicatorCondition_GrayLight = -1
        Me.GrdA1.RowIndicatorCondition_Green = -1
        Me.GrdA1.RowIndicatorCondition_GreenLight = -1
        Me.GrdA1.RowIndicatorCondition_Red = -1
        Me.GrdA1.RowIndicatorCondition_RedCrimson = -1
        Me.GrdA1.RowIndicatorCondition_RedDark = -1
        Me.GrdA1.RowIndicatorCondition_RedLight = -1
        Me.GrdA1.RowIndicatorCondition_White = -1
        Me.GrdA1.RowIndicatorCondition_Yelow = -1
        Me.GrdA1.RowIndicatorCondition_YelowDark = -1
        Me.GrdA1.RowIndicatorCondition_YelowLight = -1
        Me.GrdA1.RowIndicatorEnabled = False
        Me.GrdA1.RowIndicatorFieldData = ""
        Me.GrdA1.SetDataReadOnly = True
        Me.GrdA1.Size = New System.Drawing.Size(713, 379)
        Me.GrdA1.StyleSetName = "gridstyle1"
        Me.GrdA1.TabIndex = 291
        Me.GrdA1.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnCellChangeOrLostFocus
        Me.GrdA1.ViewAddButton = False
        '
        'AxGridInfo4
        '
        Me.AxGridInfo4.BackColor = System.Drawing.Color.White
        Me.AxGridInfo4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.AxGridInfo4.Grid = Me.GrdA1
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
        Me._Panel1_Toolbars_Dock_Area_Left.ToolbarsManager = Me.TMA1
        '
        'TMA1
        '
        Me.TMA1.AutoTranslate = True
        Me.TMA1.DesignerFlags = 1
        Me.TMA1.DockWithinContainer = Me.Panel1
        Me.TMA1.ShowFullMenusDelay = 500
        Me.TMA1.ShowQuickCustomizeButton = False
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        LabelTool1.InstanceProps.Width = 25
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4, LabelTool1, ButtonTool5})
        UltraToolbar1.Settings.PaddingLeft = 0
        UltraToolbar1.Text = "Tools"
        Me.TMA1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.TMA1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.TMA1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.MultiBar
        Me.TMA1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance1.Image = My.Resources.Resources._New
        ButtonTool6.SharedPropsInternal.AppearancesSmall.Appearance = Appearance1
        ButtonTool6.SharedPropsInternal.Caption = "Nová"
        ButtonTool6.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.Ins
        ButtonTool6.SharedPropsInternal.Tag = "<LS:295#>"
        Appearance2.Image = My.Resources.Resources.Edit
        ButtonTool7.SharedPropsInternal.AppearancesSmall.Appearance = Appearance2
        ButtonTool7.SharedPropsInternal.Caption = "Otevřít"
        ButtonTool7.SharedPropsInternal.Tag = "<LS:296#>"
        Appearance3.Image = My.Resources.Resources.Delete
        ButtonTool8.SharedPropsInternal.AppearancesSmall.Appearance = Appearance3
        ButtonTool8.SharedPropsInternal.Caption = "Odstranit"
        ButtonTool8.SharedPropsInternal.Tag = "<LS:297#>"
        Appearance4.Image = My.Resources.Resources.Save_Move_Up
        ButtonTool9.SharedPropsInternal.AppearancesSmall.Appearance = Appearance4
        ButtonTool9.SharedPropsInternal.Caption = "Export"
        ButtonTool9.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlE
        ButtonTool9.SharedPropsInternal.Tag = "<LS:298#>"
        Appearance5.Image = My.Resources.Resources.Save_Move_Down
        ButtonTool10.SharedPropsInternal.AppearancesSmall.Appearance = Appearance5
        ButtonTool10.SharedPropsInternal.Caption = "Import"
        ButtonTool10.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlI
        ButtonTool10.SharedPropsInternal.Tag = "<LS:299#>"
        Appearance6.Image = My.Resources.Resources.Refresh_16
        ButtonTool11.SharedPropsInternal.AppearancesSmall.Appearance = Appearance6
        ButtonTool11.SharedPropsInternal.Caption = "Aktualizovat"
        ButtonTool11.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlR
        ButtonTool11.SharedPropsInternal.Tag = "<LS:300#>"
        Appearance7.Image = My.Resources.Resources.Delete
        ButtonTool12.SharedPropsInternal.AppearancesSmall.Appearance = Appearance7
        ButtonTool12.SharedPropsInternal.Caption = "Odstranit vše"
        PopupMenuTool1.SharedPropsInternal.Caption = "PopupMenuTool1"
        PopupMenuTool1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool13, ButtonTool14, ButtonTool15, ButtonTool16})
        Appearance8.Image = My.Resources.Resources.Book_Dictionary
        ButtonTool17.SharedPropsInternal.AppearancesSmall.Appearance = Appearance8
        ButtonTool17.SharedPropsInternal.Caption = "Kód předmětu plnění"
        Appearance9.Image = My.Resources.Resources.Options_16
        ButtonTool18.SharedPropsInternal.AppearancesSmall.Appearance = Appearance9
        ButtonTool18.SharedPropsInternal.Caption = "Přeřadit"
        Me.TMA1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool6, ButtonTool7, ButtonTool8, ButtonTool9, ButtonTool10, ButtonTool11, ButtonTool12, PopupMenuTool1, ButtonTool17, LabelTool2, ButtonTool18})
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
        Me._Panel1_Toolbars_Dock_Area_Right.ToolbarsManager = Me.TMA1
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
        Me._Panel1_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.TMA1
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
        Me._Panel1_Toolbars_Dock_Area_Top.ToolbarsManager = Me.TMA1
        '
        'IxlezaCaptionNV
        '
        Me.IxlezaCaptionNV.AutoSearch = False
        Me.IxlezaCaptionNV.DefaultSearchMode = Core.Enums.MetodaHledani.Standardizovane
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
        'ctlA1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.IxlezaCaptionNV)
        Me.Name = "ctlA1"
        Me.Size = New System.Drawing.Size(713, 458)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.Panel1_Fill_Panel.ResumeLayout(False)
        CType(Me.GrdA1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TMA1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TMA1 As Ixleza.Controls.IToolbar
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel1_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Public WithEvents GrdA1 As Core.IxleZaGrid
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents IxlezaCaptionNV As Core.IxlezaCaptionSublist
    Friend WithEvents AxGridInfo4 As Core.AXGridInfo

End Class
