<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlHlavni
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
        Dim Tools_Toolbar As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Tools")
        Dim Add_ButtonTool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim Edit_ButtonTool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Delete_ButtonTool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Export_ButtonTool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim ExportToXml_ButtonTool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ExportToXml")
        Dim LabelTool1 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim Aktualizovat_ButtonTool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim Add_ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Edit_ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Delete_ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Export_ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Import_ButtonTool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Import")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Aktualizovat_ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DeleteAll_ButtonTool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("DeleteAll")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("PopupMenuTool1")
        Dim Add_ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim Edit_ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Delete_ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Aktualizovat_ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim LabelTool2 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim ExportToXml_ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ExportToXml")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlHlavni))
        Dim PagingInfo1 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo
        Me.TMHlavni = New Ixleza.Controls.IToolbar
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel1_Fill_Panel = New Infragistics.Win.Misc.UltraPanel
        Me.GrdHlavni = New Core.IxleZaGrid
        Me.AxGridInfo4 = New Core.AXGridInfo
        Me._Panel1_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel1_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel1_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._Panel1_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.IxlezaCaptionNV = New Core.IxlezaCaptionSublist
        CType(Me.TMHlavni, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel1_Fill_Panel.ClientArea.SuspendLayout()
        Me.Panel1_Fill_Panel.SuspendLayout()
        CType(Me.GrdHlavni, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TMHlavni
        '
        Me.TMHlavni.AutoTranslate = True
        Me.TMHlavni.DesignerFlags = 1
        Me.TMHlavni.DockWithinContainer = Me.Panel1
        Me.TMHlavni.ShowFullMenusDelay = 500
        Me.TMHlavni.ShowQuickCustomizeButton = False
        Tools_Toolbar.DockedColumn = 0
        Tools_Toolbar.DockedRow = 0
        LabelTool1.InstanceProps.Width = 25
        Tools_Toolbar.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Add_ButtonTool, Edit_ButtonTool, Delete_ButtonTool, Export_ButtonTool, ExportToXml_ButtonTool, LabelTool1, Aktualizovat_ButtonTool})
        Tools_Toolbar.Settings.PaddingLeft = 0
        Tools_Toolbar.Text = "Tools"
        Me.TMHlavni.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {Tools_Toolbar})
        Me.TMHlavni.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.TMHlavni.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.None
        Me.TMHlavni.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance17.Image = My.Resources.Resources._New
        Add_ButtonTool1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance17
        Add_ButtonTool1.SharedPropsInternal.Caption = "Nová"
        Add_ButtonTool1.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.Ins
        Add_ButtonTool1.SharedPropsInternal.Tag = "<LS:295#>"
        Appearance1.Image = My.Resources.Resources.Edit
        Edit_ButtonTool1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance1
        Edit_ButtonTool1.SharedPropsInternal.Caption = "Otevřít"
        Edit_ButtonTool1.SharedPropsInternal.Tag = "<LS:296#>"
        Appearance2.Image = My.Resources.Resources.Delete
        Delete_ButtonTool1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance2
        Delete_ButtonTool1.SharedPropsInternal.Caption = "Odstranit"
        Delete_ButtonTool1.SharedPropsInternal.Tag = "<LS:297#>"
        Appearance4.Image = My.Resources.Resources.Save_Move_Up
        Export_ButtonTool1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance4
        Export_ButtonTool1.SharedPropsInternal.Caption = "Export"
        Export_ButtonTool1.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlE
        Export_ButtonTool1.SharedPropsInternal.Tag = "<LS:298#>"
        Appearance5.Image = My.Resources.Resources.Save_Move_Down
        Import_ButtonTool.SharedPropsInternal.AppearancesSmall.Appearance = Appearance5
        Import_ButtonTool.SharedPropsInternal.Caption = "Import"
        Import_ButtonTool.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlI
        Import_ButtonTool.SharedPropsInternal.Tag = "<LS:299#>"
        Appearance6.Image = My.Resources.Resources.Refresh_16
        Aktualizovat_ButtonTool1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance6
        Aktualizovat_ButtonTool1.SharedPropsInternal.Caption = "Aktualizovat"
        Aktualizovat_ButtonTool1.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlR
        Aktualizovat_ButtonTool1.SharedPropsInternal.Tag = "<LS:300#>"
        Appearance7.Image = My.Resources.Resources.Delete
        DeleteAll_ButtonTool.SharedPropsInternal.AppearancesSmall.Appearance = Appearance7
        DeleteAll_ButtonTool.SharedPropsInternal.Caption = "Odstranit vše"
        PopupMenuTool1.SharedPropsInternal.Caption = "PopupMenuTool1"
        PopupMenuTool1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Add_ButtonTool2, Edit_ButtonTool2, Delete_ButtonTool2, Aktualizovat_ButtonTool2})
        Appearance3.Image = My.Resources.Resources.Export
        ExportToXml_ButtonTool1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance3
        ExportToXml_ButtonTool1.SharedPropsInternal.Caption = "Export do XML"
        Me.TMHlavni.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Add_ButtonTool1, Edit_ButtonTool1, Delete_ButtonTool1, Export_ButtonTool1, Import_ButtonTool, Aktualizovat_ButtonTool1, DeleteAll_ButtonTool, PopupMenuTool1, LabelTool2, ExportToXml_ButtonTool1})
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
        Me.Panel1_Fill_Panel.ClientArea.Controls.Add(Me.GrdHlavni)
        Me.Panel1_Fill_Panel.ClientArea.Controls.Add(Me.AxGridInfo4)
        Me.Panel1_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel1_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1_Fill_Panel.Location = New System.Drawing.Point(0, 27)
        Me.Panel1_Fill_Panel.Name = "Panel1_Fill_Panel"
        Me.Panel1_Fill_Panel.Size = New System.Drawing.Size(713, 401)
        Me.Panel1_Fill_Panel.TabIndex = 0
        '
        'GrdHlavni
        '
        Me.GrdHlavni.AddButtonText = "Nová položka"
        Me.GrdHlavni.ApprovingAutoCheck = False
        Me.GrdHlavni.ApprovingFieldDocument = ""
        Me.GrdHlavni.ApprovingFieldIndicator = ""
        Me.GrdHlavni.ApprovingVisibleFields = CType(resources.GetObject("GrdHlavni.ApprovingVisibleFields"), System.Collections.Generic.List(Of String))
        Me.GrdHlavni.AutoClipboard = True
        Me.GrdHlavni.AutoTranslate = True
        Me.GrdHlavni.CommandTimeout = 600000
        Me.TMHlavni.SetContextMenuUltra(Me.GrdHlavni, "PopupMenuTool1")
        Me.GrdHlavni.Cursor = System.Windows.Forms.Cursors.Default
        Me.GrdHlavni.DefaultClipboardColumn = ""
        Me.GrdHlavni.DefaultPageSize = 30000
        Me.GrdHlavni.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdHlavni.HoldSelection = True
        Me.GrdHlavni.iAdapter1 = Nothing
        Me.GrdHlavni.iAdapter2 = Nothing
        Me.GrdHlavni.iChildColumn = ""
        Me.GrdHlavni.iDataSet = Nothing
        Me.GrdHlavni.InfoPanelBackColor = System.Drawing.Color.WhiteSmoke
        Me.GrdHlavni.InfoPanelForeColor = System.Drawing.Color.Gray
        Me.GrdHlavni.iParentColumn = ""
        Me.GrdHlavni.iQryLevel1 = ""
        Me.GrdHlavni.iQryLevel2 = ""
        Me.GrdHlavni.IsSuspended = False
        Me.GrdHlavni.Location = New System.Drawing.Point(0, 0)
        Me.GrdHlavni.Name = "GrdHlavni"
        Me.GrdHlavni.NoItemsLabel = "Žádné položky ke zobrazení"
        PagingInfo1.ColumnForCount = "ID"
        PagingInfo1.ColumnSortOver = "Kod_Zbozi"
        PagingInfo1.CurrentPageIndex = 1
        PagingInfo1.PageSize = 30000
        PagingInfo1.Rows = 0
        Me.GrdHlavni.Pager = PagingInfo1
        Me.GrdHlavni.PagerEnabled = False
        Me.GrdHlavni.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.SimpleProgress
        Me.GrdHlavni.RowIndicatorCondition_Black = -1
        Me.GrdHlavni.RowIndicatorCondition_Blue = -1
        Me.GrdHlavni.RowIndicatorCondition_BlueDark = -1
        Me.GrdHlavni.RowIndicatorCondition_BlueLight = -1
        Me.GrdHlavni.RowIndicatorCondition_Gray = -1
        Me.GrdHlavni.RowIndicatorCondition_GrayDark = -1
        Me.GrdHlavni.RowIndicatorCondition_GrayLight = -1
        Me.GrdHlavni.RowIndicatorCondition_Green = -1
        Me.GrdHlavni.RowIndicatorCondition_GreenLight = -1
        Me.GrdHlavni.RowIndicatorCondition_Red = -1
        Me.GrdHlavni.RowIndicatorCondition_RedCrimson = -1
        Me.GrdHlavni.RowIndicatorCondition_RedDark = -1
        Me.GrdHlavni.RowIndicatorCondition_RedLight = -1
        Me.GrdHlavni.RowIndicatorCondition_White = -1
        Me.GrdHlavni.RowIndicatorCondition_Yelow = -1
        Me.GrdHlavni.RowIndicatorCondition_YelowDark = -1
        Me.GrdHlavni.RowIndicatorCondition_YelowLight = -1
        Me.GrdHlavni.RowIndicatorEnabled = False
        Me.GrdHlavni.RowIndicatorFieldData = ""
        Me.GrdHlavni.SetDataReadOnly = True
        Me.GrdHlavni.Size = New System.Drawing.Size(713, 379)
        Me.GrdHlavni.StyleSetName = "gridstyle1"
        Me.GrdHlavni.TabIndex = 291
        Me.GrdHlavni.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnCellChange
        Me.GrdHlavni.ViewAddButton = False
        '
        'AxGridInfo4
        '
        Me.AxGridInfo4.BackColor = System.Drawing.Color.White
        Me.AxGridInfo4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.AxGridInfo4.Grid = Me.GrdHlavni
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
        Me._Panel1_Toolbars_Dock_Area_Left.ToolbarsManager = Me.TMHlavni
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
        Me._Panel1_Toolbars_Dock_Area_Right.ToolbarsManager = Me.TMHlavni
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
        Me._Panel1_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.TMHlavni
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
        Me._Panel1_Toolbars_Dock_Area_Top.ToolbarsManager = Me.TMHlavni
        '
        'IxlezaCaptionNV
        '
        Me.IxlezaCaptionNV.AutoSearch = False
        Me.IxlezaCaptionNV.DefaultSearchMode = Core.Enums.MetodaHledani.StartWith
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
        'ctlHlavni
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.IxlezaCaptionNV)
        Me.Name = "ctlHlavni"
        Me.Size = New System.Drawing.Size(713, 458)
        CType(Me.TMHlavni, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.Panel1_Fill_Panel.ResumeLayout(False)
        CType(Me.GrdHlavni, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TMHlavni As Ixleza.Controls.IToolbar
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel1_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Public WithEvents GrdHlavni As Core.IxleZaGrid
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents IxlezaCaptionNV As Core.IxlezaCaptionSublist
    Friend WithEvents AxGridInfo4 As Core.AXGridInfo
End Class
