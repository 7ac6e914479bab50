<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ctlSkladKartyInventarizace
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ctlSkladKartyInventarizace))
        Dim PagingInfo1 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo()
        Dim DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolbar2 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar2")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.ctlSkladKartyInventarizace_Fill_Panel = New System.Windows.Forms.Panel()
        Me.IxleZaGrid1 = New Core.IxleZaGrid()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.chkCheckList = New Ixleza.Controls.IStandardCheckBox()
        Me.dtDo = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.btnRefresh = New Ixleza.Controls.IStandardButton()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.cboSklad = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.dtDatum = New Infragistics.Win.UltraWinEditors.UltraDateTimeEditor()
        Me.AxGridInfo1 = New Core.AXGridInfo()
        Me._ctlSkladKartyInventarizace_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me._ctlSkladKartyInventarizace_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._ctlSkladKartyInventarizace_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._ctlSkladKartyInventarizace_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.ctlSkladKartyInventarizace_Fill_Panel.SuspendLayout()
        CType(Me.IxleZaGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.chkCheckList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dtDatum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ctlSkladKartyInventarizace_Fill_Panel
        '
        Me.ctlSkladKartyInventarizace_Fill_Panel.Controls.Add(Me.IxleZaGrid1)
        Me.ctlSkladKartyInventarizace_Fill_Panel.Controls.Add(Me.Panel1)
        Me.ctlSkladKartyInventarizace_Fill_Panel.Controls.Add(Me.cboSklad)
        Me.ctlSkladKartyInventarizace_Fill_Panel.Controls.Add(Me.dtDatum)
        Me.ctlSkladKartyInventarizace_Fill_Panel.Controls.Add(Me.AxGridInfo1)
        Me.ctlSkladKartyInventarizace_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.ctlSkladKartyInventarizace_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ctlSkladKartyInventarizace_Fill_Panel.Location = New System.Drawing.Point(0, 25)
        Me.ctlSkladKartyInventarizace_Fill_Panel.Name = "ctlSkladKartyInventarizace_Fill_Panel"
        Me.ctlSkladKartyInventarizace_Fill_Panel.Size = New System.Drawing.Size(838, 576)
        Me.ctlSkladKartyInventarizace_Fill_Panel.TabIndex = 0
        '
        'IxleZaGrid1
        '
        Me.IxleZaGrid1.AddButtonText = "Nová položka"
        Me.IxleZaGrid1.ApprovingAutoCheck = False
        Me.IxleZaGrid1.ApprovingFieldDocument = ""
        Me.IxleZaGrid1.ApprovingFieldIndicator = ""
        Me.IxleZaGrid1.ApprovingVisibleFields = CType(resources.GetObject("IxleZaGrid1.ApprovingVisibleFields"), System.Collections.Generic.List(Of String))
        Me.IxleZaGrid1.AutoTranslate = True
        Me.IxleZaGrid1.CommandTimeout = 600000
        Me.IxleZaGrid1.DefaultPageSize = 10000
        Me.IxleZaGrid1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.IxleZaGrid1.HoldSelection = True
        Me.IxleZaGrid1.iAdapter1 = Nothing
        Me.IxleZaGrid1.iAdapter2 = Nothing
        Me.IxleZaGrid1.iChildColumn = ""
        Me.IxleZaGrid1.iDataSet = Nothing
        Me.IxleZaGrid1.iParentColumn = ""
        Me.IxleZaGrid1.iQryLevel1 = ""
        Me.IxleZaGrid1.iQryLevel2 = ""
        Me.IxleZaGrid1.IsSuspended = False
        Me.IxleZaGrid1.Location = New System.Drawing.Point(0, 45)
        Me.IxleZaGrid1.Name = "IxleZaGrid1"
        Me.IxleZaGrid1.NoItemsLabel = "Žádné položky ke zobrazení"
        PagingInfo1.ColumnForCount = "ID"
        PagingInfo1.ColumnSortOver = "Kod_Zbozi"
        PagingInfo1.CurrentPageIndex = 1
        PagingInfo1.PageSize = 10000
        PagingInfo1.Rows = 0
        Me.IxleZaGrid1.Pager = PagingInfo1
        Me.IxleZaGrid1.PagerEnabled = False
        Me.IxleZaGrid1.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.NoProgress
        Me.IxleZaGrid1.RowIndicatorCondition_Black = -1
        Me.IxleZaGrid1.RowIndicatorCondition_Blue = -1
        Me.IxleZaGrid1.RowIndicatorCondition_BlueDark = -1
        Me.IxleZaGrid1.RowIndicatorCondition_BlueLight = -1
        Me.IxleZaGrid1.RowIndicatorCondition_Gray = -1
        Me.IxleZaGrid1.RowIndicatorCondition_GrayDark = -1
        Me.IxleZaGrid1.RowIndicatorCondition_GrayLight = -1
        Me.IxleZaGrid1.RowIndicatorCondition_Green = -1
        Me.IxleZaGrid1.RowIndicatorCondition_GreenLight = -1
        Me.IxleZaGrid1.RowIndicatorCondition_Red = -1
        Me.IxleZaGrid1.RowIndicatorCondition_RedCrimson = -1
        Me.IxleZaGrid1.RowIndicatorCondition_RedDark = -1
        Me.IxleZaGrid1.RowIndicatorCondition_RedLight = -1
        Me.IxleZaGrid1.RowIndicatorCondition_White = -1
        Me.IxleZaGrid1.RowIndicatorCondition_Yelow = -1
        Me.IxleZaGrid1.RowIndicatorCondition_YelowDark = -1
        Me.IxleZaGrid1.RowIndicatorCondition_YelowLight = -1
        Me.IxleZaGrid1.RowIndicatorEnabled = False
        Me.IxleZaGrid1.RowIndicatorFieldData = ""
        Me.IxleZaGrid1.SetDataReadOnly = True
        Me.IxleZaGrid1.Size = New System.Drawing.Size(838, 509)
        Me.IxleZaGrid1.StyleSetName = "gridstyle1"
        Me.IxleZaGrid1.TabIndex = 0
        Me.IxleZaGrid1.ViewAddButton = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.chkCheckList)
        Me.Panel1.Controls.Add(Me.dtDo)
        Me.Panel1.Controls.Add(Me.btnRefresh)
        Me.Panel1.Controls.Add(Me.UltraLabel1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(838, 45)
        Me.Panel1.TabIndex = 4
        '
        'chkCheckList
        '
        Me.chkCheckList.AutoTranslate = True
        Me.chkCheckList.Location = New System.Drawing.Point(293, 10)
        Me.chkCheckList.Name = "chkCheckList"
        Me.chkCheckList.Size = New System.Drawing.Size(247, 25)
        Me.chkCheckList.TabIndex = 5
        Me.chkCheckList.Text = "Zobrazit kontrolní seznam"
        '
        'dtDo
        '
        Me.dtDo.AutoSize = False
        Me.dtDo.DateButtons.Add(DateButton1)
        Me.dtDo.Location = New System.Drawing.Point(97, 10)
        Me.dtDo.Name = "dtDo"
        Me.dtDo.NonAutoSizeHeight = 0
        Me.dtDo.Size = New System.Drawing.Size(109, 25)
        Me.dtDo.TabIndex = 4
        Me.dtDo.Value = New Date(2011, 2, 13, 0, 0, 0, 0)
        '
        'btnRefresh
        '
        Me.btnRefresh.AutoTranslate = True
        Me.btnRefresh.Location = New System.Drawing.Point(212, 10)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(75, 25)
        Me.btnRefresh.TabIndex = 3
        Me.btnRefresh.Text = "Aktualizovat"
        '
        'UltraLabel1
        '
        Appearance1.FontData.Name = "Calibri"
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance1
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.Location = New System.Drawing.Point(12, 11)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(79, 21)
        Me.UltraLabel1.TabIndex = 2
        Me.UltraLabel1.Text = "Datum:"
        '
        'cboSklad
        '
        Me.cboSklad.Location = New System.Drawing.Point(483, 313)
        Me.cboSklad.Name = "cboSklad"
        Me.cboSklad.Size = New System.Drawing.Size(265, 21)
        Me.cboSklad.TabIndex = 2
        '
        'dtDatum
        '
        Me.dtDatum.DateTime = New Date(2011, 2, 9, 0, 0, 0, 0)
        Me.dtDatum.Location = New System.Drawing.Point(483, 349)
        Me.dtDatum.Name = "dtDatum"
        Me.dtDatum.Size = New System.Drawing.Size(89, 21)
        Me.dtDatum.TabIndex = 1
        Me.dtDatum.Value = New Date(2011, 2, 9, 0, 0, 0, 0)
        '
        'AxGridInfo1
        '
        Me.AxGridInfo1.BackColor = System.Drawing.Color.White
        Me.AxGridInfo1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.AxGridInfo1.Grid = Me.IxleZaGrid1
        Me.AxGridInfo1.Location = New System.Drawing.Point(0, 554)
        Me.AxGridInfo1.Margin = New System.Windows.Forms.Padding(0)
        Me.AxGridInfo1.Name = "AxGridInfo1"
        Me.AxGridInfo1.Size = New System.Drawing.Size(838, 22)
        Me.AxGridInfo1.TabIndex = 5
        Me.AxGridInfo1.ViewHidden = True
        Me.AxGridInfo1.ViewSelected = False
        Me.AxGridInfo1.ViewTimer = False
        Me.AxGridInfo1.ViewTotal = True
        Me.AxGridInfo1.ViewVisible = True
        '
        '_ctlSkladKartyInventarizace_Toolbars_Dock_Area_Left
        '
        Me._ctlSkladKartyInventarizace_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ctlSkladKartyInventarizace_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._ctlSkladKartyInventarizace_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._ctlSkladKartyInventarizace_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ctlSkladKartyInventarizace_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 25)
        Me._ctlSkladKartyInventarizace_Toolbars_Dock_Area_Left.Name = "_ctlSkladKartyInventarizace_Toolbars_Dock_Area_Left"
        Me._ctlSkladKartyInventarizace_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 576)
        Me._ctlSkladKartyInventarizace_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.AutoTranslate = True
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        UltraToolbar2.DockedColumn = 0
        UltraToolbar2.DockedRow = 0
        UltraToolbar2.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool4, ButtonTool5})
        UltraToolbar2.Text = "UltraToolbar2"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar2})
        Me.UltraToolbarsManager1.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowDockBottom = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowDockLeft = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowDockRight = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowDockTop = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowFloating = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ToolbarSettings.AllowHiding = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.Office2000
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance2.Image = Global.IxleZa.Statistiky.My.Resources.Resources.Printer_16
        ButtonTool1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance2
        ButtonTool1.SharedPropsInternal.Caption = "Tisk"
        Appearance3.Image = Global.IxleZa.Statistiky.My.Resources.Resources.Save_Move_Up
        ButtonTool2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance3
        ButtonTool2.SharedPropsInternal.Caption = "Export"
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2})
        '
        '_ctlSkladKartyInventarizace_Toolbars_Dock_Area_Right
        '
        Me._ctlSkladKartyInventarizace_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ctlSkladKartyInventarizace_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._ctlSkladKartyInventarizace_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._ctlSkladKartyInventarizace_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ctlSkladKartyInventarizace_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(838, 25)
        Me._ctlSkladKartyInventarizace_Toolbars_Dock_Area_Right.Name = "_ctlSkladKartyInventarizace_Toolbars_Dock_Area_Right"
        Me._ctlSkladKartyInventarizace_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 576)
        Me._ctlSkladKartyInventarizace_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_ctlSkladKartyInventarizace_Toolbars_Dock_Area_Top
        '
        Me._ctlSkladKartyInventarizace_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ctlSkladKartyInventarizace_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._ctlSkladKartyInventarizace_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._ctlSkladKartyInventarizace_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ctlSkladKartyInventarizace_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._ctlSkladKartyInventarizace_Toolbars_Dock_Area_Top.Name = "_ctlSkladKartyInventarizace_Toolbars_Dock_Area_Top"
        Me._ctlSkladKartyInventarizace_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(838, 25)
        Me._ctlSkladKartyInventarizace_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_ctlSkladKartyInventarizace_Toolbars_Dock_Area_Bottom
        '
        Me._ctlSkladKartyInventarizace_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._ctlSkladKartyInventarizace_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._ctlSkladKartyInventarizace_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._ctlSkladKartyInventarizace_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._ctlSkladKartyInventarizace_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 601)
        Me._ctlSkladKartyInventarizace_Toolbars_Dock_Area_Bottom.Name = "_ctlSkladKartyInventarizace_Toolbars_Dock_Area_Bottom"
        Me._ctlSkladKartyInventarizace_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(838, 0)
        Me._ctlSkladKartyInventarizace_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'ctlSkladKartyInventarizace
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.ctlSkladKartyInventarizace_Fill_Panel)
        Me.Controls.Add(Me._ctlSkladKartyInventarizace_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._ctlSkladKartyInventarizace_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._ctlSkladKartyInventarizace_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._ctlSkladKartyInventarizace_Toolbars_Dock_Area_Top)
        Me.Name = "ctlSkladKartyInventarizace"
        Me.Size = New System.Drawing.Size(838, 601)
        Me.ctlSkladKartyInventarizace_Fill_Panel.ResumeLayout(False)
        Me.ctlSkladKartyInventarizace_Fill_Panel.PerformLayout()
        CType(Me.IxleZaGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.chkCheckList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboSklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dtDatum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents IxleZaGrid1 As Core.IxleZaGrid
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents ctlSkladKartyInventarizace_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _ctlSkladKartyInventarizace_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ctlSkladKartyInventarizace_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ctlSkladKartyInventarizace_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _ctlSkladKartyInventarizace_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents cboSklad As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents dtDatum As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents dtDo As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents btnRefresh As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents chkCheckList As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents AxGridInfo1 As Core.AXGridInfo

End Class
