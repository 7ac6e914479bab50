<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlStatistiky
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
        Dim Tools As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Tools")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim LabelTool3 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Import")
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("DeleteAll")
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim LabelTool4 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlStatistiky))
        Me.IxlezaCaptionST = New Core.IxlezaCaptionSublist()
        Me.GrdST = New Core.IxleZaGrid()
        Me.TMNeidentVyrobci = New Ixleza.Controls.IToolbar()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.AxGridInfo4 = New Core.AXGridInfo()
        Me.Panel1_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
        Me._Panel1_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Panel1_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Panel1_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Panel1_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        CType(Me.GrdST, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TMNeidentVyrobci, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel1_Fill_Panel.ClientArea.SuspendLayout()
        Me.Panel1_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'IxlezaCaptionST
        '
        Me.IxlezaCaptionST.AutoSearch = False
        Me.IxlezaCaptionST.DefaultSearchMode = Core.Enums.MetodaHledani.Contains
        Me.IxlezaCaptionST.Dock = System.Windows.Forms.DockStyle.Top
        Me.IxlezaCaptionST.Location = New System.Drawing.Point(0, 0)
        Me.IxlezaCaptionST.Name = "IxlezaCaptionST"
        Me.IxlezaCaptionST.NavigatedGrid = Nothing
        Me.IxlezaCaptionST.SearchText = ""
        Me.IxlezaCaptionST.Size = New System.Drawing.Size(808, 30)
        Me.IxlezaCaptionST.TabIndex = 288
        Me.IxlezaCaptionST.ViewGridLayout = True
        Me.IxlezaCaptionST.ViewSearch = True
        Me.IxlezaCaptionST.ViewSearchOptions = True
        '
        'GrdST
        '
        Me.GrdST.AddButtonText = "Nová položka"
        Me.GrdST.ApprovingAutoCheck = False
        Me.GrdST.ApprovingFieldDocument = ""
        Me.GrdST.ApprovingFieldIndicator = ""
        Me.GrdST.ApprovingVisibleFields = CType(resources.GetObject("GrdST.ApprovingVisibleFields"), System.Collections.Generic.List(Of String))
        Me.GrdST.AutoTranslate = True
        Me.GrdST.CommandTimeout = 600000
        Me.GrdST.Cursor = System.Windows.Forms.Cursors.Default
        Me.GrdST.DefaultPageSize = 30000
        Me.GrdST.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrdST.HoldSelection = True
        Me.GrdST.iAdapter1 = Nothing
        Me.GrdST.iAdapter2 = Nothing
        Me.GrdST.iChildColumn = ""
        Me.GrdST.iDataSet = Nothing
        Me.GrdST.iParentColumn = ""
        Me.GrdST.iQryLevel1 = ""
        Me.GrdST.iQryLevel2 = ""
        Me.GrdST.IsSuspended = False
        Me.GrdST.Location = New System.Drawing.Point(0, 0)
        Me.GrdST.Name = "GrdST"
        Me.GrdST.NoItemsLabel = "Žádné položky ke zobrazení"
        PagingInfo1.ColumnForCount = "ID"
        PagingInfo1.ColumnSortOver = "Kod_Zbozi"
        PagingInfo1.CurrentPageIndex = 1
        PagingInfo1.PageSize = 30000
        PagingInfo1.Rows = 0
        Me.GrdST.Pager = PagingInfo1
        Me.GrdST.PagerEnabled = True
        Me.GrdST.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.Suspend
        Me.GrdST.RowIndicatorCondition_Black = -1
        Me.GrdST.RowIndicatorCondition_Blue = -1
        Me.GrdST.RowIndicatorCondition_BlueDark = -1
        Me.GrdST.RowIndicatorCondition_BlueLight = -1
        Me.GrdST.RowIndicatorCondition_Gray = -1
        Me.GrdST.RowIndicatorCondition_GrayDark = -1
        Me.GrdST.RowIndicatorCondition_GrayLight = -1
        Me.GrdST.RowIndicatorCondition_Green = -1
        Me.GrdST.RowIndicatorCondition_GreenLight = -1
        Me.GrdST.RowIndicatorCondition_Red = -1
        Me.GrdST.RowIndicatorCondition_RedCrimson = -1
        Me.GrdST.RowIndicatorCondition_RedDark = -1
        Me.GrdST.RowIndicatorCondition_RedLight = -1
        Me.GrdST.RowIndicatorCondition_White = -1
        Me.GrdST.RowIndicatorCondition_Yelow = -1
        Me.GrdST.RowIndicatorCondition_YelowDark = -1
        Me.GrdST.RowIndicatorCondition_YelowLight = -1
        Me.GrdST.RowIndicatorEnabled = False
        Me.GrdST.RowIndicatorFieldData = ""
        Me.GrdST.SetDataReadOnly = True
        Me.GrdST.Size = New System.Drawing.Size(808, 413)
        Me.GrdST.StyleSetName = "gridstyle1"
        Me.GrdST.TabIndex = 287
        Me.GrdST.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnRowChangeOrLostFocus
        Me.GrdST.ViewAddButton = False
        '
        'TMNeidentVyrobci
        '
        Me.TMNeidentVyrobci.AutoTranslate = True
        Me.TMNeidentVyrobci.DesignerFlags = 1
        Me.TMNeidentVyrobci.DockWithinContainer = Me.Panel1
        Me.TMNeidentVyrobci.ShowFullMenusDelay = 500
        Me.TMNeidentVyrobci.ShowQuickCustomizeButton = False
        Tools.DockedColumn = 0
        Tools.DockedRow = 0
        ButtonTool1.InstanceProps.IsFirstInGroup = True
        Tools.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, LabelTool3, ButtonTool2})
        Tools.Text = "Tools"
        Me.TMNeidentVyrobci.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {Tools})
        Me.TMNeidentVyrobci.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.TMNeidentVyrobci.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.None
        Me.TMNeidentVyrobci.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance13.Image = My.Resources.Resources._New
        ButtonTool4.SharedPropsInternal.AppearancesSmall.Appearance = Appearance13
        ButtonTool4.SharedPropsInternal.Caption = "Nová"
        ButtonTool4.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.Ins
        ButtonTool4.SharedPropsInternal.Tag = "<LS:295#>"
        Appearance14.Image = My.Resources.Resources.[Edit]
        ButtonTool5.SharedPropsInternal.AppearancesSmall.Appearance = Appearance14
        ButtonTool5.SharedPropsInternal.Caption = "Upravit"
        ButtonTool5.SharedPropsInternal.Tag = "<LS:296#>"
        Appearance15.Image = My.Resources.Resources.Delete
        ButtonTool6.SharedPropsInternal.AppearancesSmall.Appearance = Appearance15
        ButtonTool6.SharedPropsInternal.Caption = "Odstranit"
        ButtonTool6.SharedPropsInternal.Tag = "<LS:297#>"
        Appearance16.Image = My.Resources.Resources.Save_Move_Up
        ButtonTool7.SharedPropsInternal.AppearancesSmall.Appearance = Appearance16
        ButtonTool7.SharedPropsInternal.Caption = "Export"
        ButtonTool7.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlE
        ButtonTool7.SharedPropsInternal.Tag = "<LS:298#>"
        Appearance17.Image = My.Resources.Resources.Save_Move_Down1
        ButtonTool8.SharedPropsInternal.AppearancesSmall.Appearance = Appearance17
        ButtonTool8.SharedPropsInternal.Caption = "Import"
        ButtonTool8.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlI
        ButtonTool8.SharedPropsInternal.Tag = "<LS:299#>"
        Appearance18.Image = My.Resources.Resources.refresh_16
        ButtonTool9.SharedPropsInternal.AppearancesSmall.Appearance = Appearance18
        ButtonTool9.SharedPropsInternal.Caption = "Aktualizovat"
        ButtonTool9.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlR
        ButtonTool9.SharedPropsInternal.Tag = "<LS:300#>"
        Appearance19.Image = My.Resources.Resources.Delete
        ButtonTool10.SharedPropsInternal.AppearancesSmall.Appearance = Appearance19
        ButtonTool10.SharedPropsInternal.Caption = "Odstranit vše"
        LabelTool4.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        LabelTool4.SharedPropsInternal.Spring = True
        Me.TMNeidentVyrobci.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool4, ButtonTool5, ButtonTool6, ButtonTool7, ButtonTool8, ButtonTool9, ButtonTool10, LabelTool4})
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
        Me.Panel1.Size = New System.Drawing.Size(808, 460)
        Me.Panel1.TabIndex = 298
        '
        'AxGridInfo4
        '
        Me.AxGridInfo4.BackColor = System.Drawing.Color.White
        Me.AxGridInfo4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.AxGridInfo4.Grid = Me.GrdST
        Me.AxGridInfo4.Location = New System.Drawing.Point(0, 413)
        Me.AxGridInfo4.Margin = New System.Windows.Forms.Padding(0)
        Me.AxGridInfo4.Name = "AxGridInfo4"
        Me.AxGridInfo4.Size = New System.Drawing.Size(808, 22)
        Me.AxGridInfo4.TabIndex = 290
        Me.AxGridInfo4.ViewHidden = True
        Me.AxGridInfo4.ViewSelected = False
        Me.AxGridInfo4.ViewTimer = False
        Me.AxGridInfo4.ViewTotal = True
        Me.AxGridInfo4.ViewVisible = True
        '
        'Panel1_Fill_Panel
        '
        '
        'Panel1_Fill_Panel.ClientArea
        '
        Me.Panel1_Fill_Panel.ClientArea.Controls.Add(Me.GrdST)
        Me.Panel1_Fill_Panel.ClientArea.Controls.Add(Me.AxGridInfo4)
        Me.Panel1_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel1_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1_Fill_Panel.Location = New System.Drawing.Point(0, 25)
        Me.Panel1_Fill_Panel.Name = "Panel1_Fill_Panel"
        Me.Panel1_Fill_Panel.Size = New System.Drawing.Size(808, 435)
        Me.Panel1_Fill_Panel.TabIndex = 0
        '
        '_Panel1_Toolbars_Dock_Area_Left
        '
        Me._Panel1_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._Panel1_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Panel1_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 25)
        Me._Panel1_Toolbars_Dock_Area_Left.Name = "_Panel1_Toolbars_Dock_Area_Left"
        Me._Panel1_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 435)
        Me._Panel1_Toolbars_Dock_Area_Left.ToolbarsManager = Me.TMNeidentVyrobci
        '
        '_Panel1_Toolbars_Dock_Area_Right
        '
        Me._Panel1_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._Panel1_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Panel1_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(808, 25)
        Me._Panel1_Toolbars_Dock_Area_Right.Name = "_Panel1_Toolbars_Dock_Area_Right"
        Me._Panel1_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 435)
        Me._Panel1_Toolbars_Dock_Area_Right.ToolbarsManager = Me.TMNeidentVyrobci
        '
        '_Panel1_Toolbars_Dock_Area_Top
        '
        Me._Panel1_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._Panel1_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Panel1_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Panel1_Toolbars_Dock_Area_Top.Name = "_Panel1_Toolbars_Dock_Area_Top"
        Me._Panel1_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(808, 25)
        Me._Panel1_Toolbars_Dock_Area_Top.ToolbarsManager = Me.TMNeidentVyrobci
        '
        '_Panel1_Toolbars_Dock_Area_Bottom
        '
        Me._Panel1_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._Panel1_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Panel1_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 460)
        Me._Panel1_Toolbars_Dock_Area_Bottom.Name = "_Panel1_Toolbars_Dock_Area_Bottom"
        Me._Panel1_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(808, 0)
        Me._Panel1_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.TMNeidentVyrobci
        '
        'ctlStatistiky
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.IxlezaCaptionST)
        Me.Name = "ctlStatistiky"
        Me.Size = New System.Drawing.Size(808, 490)
        CType(Me.GrdST, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TMNeidentVyrobci, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.Panel1_Fill_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents IxlezaCaptionST As Core.IxlezaCaptionSublist
    Public WithEvents GrdST As Core.IxleZaGrid
    Friend WithEvents TMNeidentVyrobci As Ixleza.Controls.IToolbar
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel1_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents AxGridInfo4 As Core.AXGridInfo
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea

End Class
