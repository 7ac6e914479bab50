<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlB3Prehled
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
        Dim Edit_4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Export_0 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim LabelTool1 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim Aktualizovat_4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim Add_4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Edit_0 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Delete_0 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Export_1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Import_0 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Import")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Aktualizovat_0 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DeleteAll_3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("DeleteAll")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim LabelTool1_1 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim PagingInfo2 As Global.Core.IxleZaGrid.PagingInfo = New Global.Core.IxleZaGrid.PagingInfo
        Me.TMB3Prehled = New Ixleza.Controls.IToolbar
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel1_Fill_Panel = New Infragistics.Win.Misc.UltraPanel
        Me._Panel1_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel1_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel1_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel1_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.GrdB3Prehled = New Global.Core.IxleZaGrid
        Me.AxGridInfo4 = New Global.Core.AXGridInfo
        Me.IxlezaCaptionNV = New Global.Core.IxlezaCaptionSublist
        CType(Me.TMB3Prehled, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel1_Fill_Panel.ClientArea.SuspendLayout()
        Me.Panel1_Fill_Panel.SuspendLayout()
        CType(Me.GrdB3Prehled, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TMB3Prehled
        '
        Me.TMB3Prehled.AutoTranslate = True
        Me.TMB3Prehled.DesignerFlags = 1
        Me.TMB3Prehled.DockWithinContainer = Me.Panel1
        Me.TMB3Prehled.ShowFullMenusDelay = 500
        Me.TMB3Prehled.ShowQuickCustomizeButton = False
        Edit_4.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Edit_4, Export_0, LabelTool1, Aktualizovat_4})
        UltraToolbar1.Text = "Tools"
        Me.TMB3Prehled.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.TMB3Prehled.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.TMB3Prehled.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.None
        Me.TMB3Prehled.ToolbarSettings.ToolDisplayStyle = CType(4, Infragistics.Win.UltraWinToolbars.ToolDisplayStyle)
        Appearance2.Image = Global.IxleZa.Ucto.My.Resources.Resources._New
        Add_4.SharedPropsInternal.AppearancesSmall.Appearance = Appearance2
        Add_4.SharedPropsInternal.Caption = "Nová"
        Add_4.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.Ins
        Add_4.SharedPropsInternal.Tag = "<LS:295#>"
        Appearance3.Image = Global.IxleZa.Ucto.My.Resources.Resources.Edit
        Edit_0.SharedPropsInternal.AppearancesSmall.Appearance = Appearance3
        Edit_0.SharedPropsInternal.Caption = "Otevřít"
        Edit_0.SharedPropsInternal.Tag = "<LS:296#>"
        Appearance4.Image = Global.IxleZa.Ucto.My.Resources.Resources.Delete
        Delete_0.SharedPropsInternal.AppearancesSmall.Appearance = Appearance4
        Delete_0.SharedPropsInternal.Caption = "Odstranit"
        Delete_0.SharedPropsInternal.Tag = "<LS:297#>"
        Appearance6.Image = Global.IxleZa.Ucto.My.Resources.Resources.Save_Move_Up
        Export_1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance6
        Export_1.SharedPropsInternal.Caption = "Export"
        Export_1.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlE
        Export_1.SharedPropsInternal.Tag = "<LS:298#>"
        Appearance7.Image = Global.IxleZa.Ucto.My.Resources.Resources.Save_Move_Down
        Import_0.SharedPropsInternal.AppearancesSmall.Appearance = Appearance7
        Import_0.SharedPropsInternal.Caption = "Import"
        Import_0.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlI
        Import_0.SharedPropsInternal.Tag = "<LS:299#>"
        Appearance8.Image = Global.IxleZa.Ucto.My.Resources.Resources.Refresh_16
        Aktualizovat_0.SharedPropsInternal.AppearancesSmall.Appearance = Appearance8
        Aktualizovat_0.SharedPropsInternal.Caption = "Aktualizovat"
        Aktualizovat_0.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlR
        Aktualizovat_0.SharedPropsInternal.Tag = "<LS:300#>"
        Appearance1.Image = Global.IxleZa.Ucto.My.Resources.Resources.Delete
        DeleteAll_3.SharedPropsInternal.AppearancesSmall.Appearance = Appearance1
        DeleteAll_3.SharedPropsInternal.Caption = "Odstranit vše"
        LabelTool1_1.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        LabelTool1_1.SharedPropsInternal.Spring = True
        Me.TMB3Prehled.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Add_4, Edit_0, Delete_0, Export_1, Import_0, Aktualizovat_0, DeleteAll_3, LabelTool1_1})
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
        Me.Panel1_Fill_Panel.ClientArea.Controls.Add(Me.GrdB3Prehled)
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
        Me._Panel1_Toolbars_Dock_Area_Left.ToolbarsManager = Me.TMB3Prehled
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
        Me._Panel1_Toolbars_Dock_Area_Right.ToolbarsManager = Me.TMB3Prehled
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
        Me._Panel1_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.TMB3Prehled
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
        Me._Panel1_Toolbars_Dock_Area_Top.ToolbarsManager = Me.TMB3Prehled
        '
        'GrdB3Prehled
        '
        Me.GrdB3Prehled.AddButtonText = "Nová položka"
        Me.GrdB3Prehled.ApprovingAutoCheck = False
        Me.GrdB3Prehled.ApprovingFieldDocument = ""
        Me.GrdB3Prehled.ApprovingFieldIndicator = ""
        Me.GrdB3Prehled.ApprovingVisibleFields = Nothing
        Me.GrdB3Prehled.AutoClipboard = True
        Me.GrdB3Prehled.AutoTranslate = True
        Me.GrdB3Prehled.CommandTimeout = 600000
        Me.TMB3Prehled.SetContextMenuUltra(Me.GrdB3Prehled, "mn_PopUp")
        Me.GrdB3Prehled.Cursor = System.Windows.Forms.Cursors.Default
        Me.GrdB3Prehled.DefaultClipboardColumn = ""
        Me.GrdB3Prehled.DefaultPageSize = 30000
        Me.GrdB3Prehled.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdB3Prehled.HoldSelection = True
        Me.GrdB3Prehled.iAdapter1 = Nothing
        Me.GrdB3Prehled.iAdapter2 = Nothing
        Me.GrdB3Prehled.iChildColumn = ""
        Me.GrdB3Prehled.iDataSet = Nothing
        Me.GrdB3Prehled.InfoPanelBackColor = System.Drawing.Color.WhiteSmoke
        Me.GrdB3Prehled.InfoPanelForeColor = System.Drawing.Color.Gray
        Me.GrdB3Prehled.iParentColumn = ""
        Me.GrdB3Prehled.iQryLevel1 = ""
        Me.GrdB3Prehled.iQryLevel2 = ""
        Me.GrdB3Prehled.IsSuspended = False
        Me.GrdB3Prehled.Location = New System.Drawing.Point(0, 0)
        Me.GrdB3Prehled.Name = "GrdB3Prehled"
        Me.GrdB3Prehled.NoItemsLabel = "Žádné položky ke zobrazení"
        PagingInfo2.ColumnForCount = "ID"
        PagingInfo2.ColumnSortOver = "Kod_Zbozi"
        PagingInfo2.CurrentPageIndex = 1
        PagingInfo2.PageSize = 30000
        PagingInfo2.Rows = 0
        Me.GrdB3Prehled.Pager = PagingInfo2
        Me.GrdB3Prehled.PagerEnabled = False
        Me.GrdB3Prehled.ProgressIndicator = Global.Core.IxleZaGrid.ProgressIndicatorType.Font
        Me.GrdB3Prehled.RowIndicatorCondition_Black = -1
        Me.GrdB3Prehled.RowIndicatorCondition_Blue = -1
        Me.GrdB3Prehled.RowIndicatorCondition_BlueDark = -1
        Me.GrdB3Prehled.RowIndicatorCondition_BlueLight = -1
        Me.GrdB3Prehled.RowIndicatorCondition_Gray = -1
        Me.GrdB3Prehled.RowIndicatorCondition_GrayDark = -1
        Me.GrdB3Prehled.RowIndicatorCondition_GrayLight = -1
        Me.GrdB3Prehled.RowIndicatorCondition_Green = -1
        Me.GrdB3Prehled.RowIndicatorCondition_GreenLight = -1
        Me.GrdB3Prehled.RowIndicatorCondition_Red = -1
        Me.GrdB3Prehled.RowIndicatorCondition_RedCrimson = -1
        Me.GrdB3Prehled.RowIndicatorCondition_RedDark = -1
        Me.GrdB3Prehled.RowIndicatorCondition_RedLight = -1
        Me.GrdB3Prehled.RowIndicatorCondition_White = -1
        Me.GrdB3Prehled.RowIndicatorCondition_Yelow = -1
        Me.GrdB3Prehled.RowIndicatorCondition_YelowDark = -1
        Me.GrdB3Prehled.RowIndicatorCondition_YelowLight = -1
        Me.GrdB3Prehled.RowIndicatorEnabled = False
        Me.GrdB3Prehled.RowIndicatorFieldData = ""
        Me.GrdB3Prehled.SetDataReadOnly = True
        Me.GrdB3Prehled.Size = New System.Drawing.Size(713, 379)
        Me.GrdB3Prehled.StyleSetName = "gridstyle1"
        Me.GrdB3Prehled.TabIndex = 291
        Me.GrdB3Prehled.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnCellChange
        Me.GrdB3Prehled.ViewAddButton = False
        '
        'AxGridInfo4
        '
        Me.AxGridInfo4.BackColor = System.Drawing.Color.White
        Me.AxGridInfo4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.AxGridInfo4.Grid = Me.GrdB3Prehled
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
        Me.IxlezaCaptionNV.DefaultSearchMode = Global.Core.Enums.MetodaHledani.Obsahuje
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
        'ctlB3Prehled
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.IxlezaCaptionNV)
        Me.Name = "ctlB3Prehled"
        Me.Size = New System.Drawing.Size(713, 458)
        CType(Me.TMB3Prehled, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.Panel1_Fill_Panel.ResumeLayout(False)
        CType(Me.GrdB3Prehled, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TMB3Prehled As Ixleza.Controls.IToolbar
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel1_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Public WithEvents GrdB3Prehled As Global.Core.IxleZaGrid
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents IxlezaCaptionNV As Global.Core.IxlezaCaptionSublist
    Friend WithEvents AxGridInfo4 As Global.Core.AXGridInfo
End Class
