<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HlavniUcetniKniha
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(HlavniUcetniKniha))
        Dim PagingInfo1 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Tools")
        Dim ControlContainerTool1 As Infragistics.Win.UltraWinToolbars.ControlContainerTool = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("Vzhled")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mn_popUp")
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Sestavy")
        Dim PopupMenuTool3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mn_Nastroje")
        Dim PopupMenuTool4 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Otevřít")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Collapse")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Expand")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Tisk")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Inventarizace")
        Dim LabelTool1 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim PopupMenuTool5 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mn_popUp")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("DeniUctOper")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("denikSumy")
        Dim PopupMenuTool6 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Sestavy")
        Dim PopupMenuTool7 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mn_Nastroje")
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Tisk")
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim PopupMenuTool8 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mn_Nastroje")
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PrevodZustatku")
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ReplaceAccounts")
        Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("GenerovatDenik_Obdobi")
        Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Predkontace_Ucetnich_Pohybu")
        Dim ButtonTool19 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Aktualizovat")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool9 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Otevřít")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim ButtonTool21 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("DeniUctOper")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool23 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Tisk")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool24 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("denikSumy")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool25 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Inventarizace")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool26 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Tools_Differ_DPH_UCTO")
        Dim ButtonTool27 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PrevodZustatku")
        Dim LabelTool2 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("LabelTool1")
        Dim ControlContainerTool2 As Infragistics.Win.UltraWinToolbars.ControlContainerTool = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("Vzhled")
        Dim ButtonTool28 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Expand")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool29 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Collapse")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool30 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ReplaceAccounts")
        Dim PopupMenuTool10 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Sestavy")
        Dim ButtonTool31 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Inventarizace")
        Dim ButtonTool32 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Tools_Differ_DPH_UCTO")
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel2_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
        Me.CtlVzhled1 = New Core.ctlVzhled()
        Me.Grd = New Core.IxleZaGrid()
        Me.AxGridInfo1 = New Core.AXGridInfo()
        Me._Panel2_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me._Panel2_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Panel2_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Panel2_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.LblSoucetDL = New Ixleza.Controls.ILabel()
        Me.LBlSoucetMD = New Ixleza.Controls.ILabel()
        Me.Label3 = New Ixleza.Controls.ILabel()
        Me.Label2 = New Ixleza.Controls.ILabel()
        Me.pnTools = New System.Windows.Forms.Panel()
        Me.btnNacist = New Ixleza.Controls.NButton(Me.components)
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.cboMesicDo = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ILabel4 = New Ixleza.Controls.ILabel()
        Me.cboMesicOd = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ILabel3 = New Ixleza.Controls.ILabel()
        Me.cboMesic = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ILabel2 = New Ixleza.Controls.ILabel()
        Me.cboRok = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.ILabel1 = New Ixleza.Controls.ILabel()
        Me.cboStredisko = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel2.SuspendLayout()
        Me.Panel2_Fill_Panel.ClientArea.SuspendLayout()
        Me.Panel2_Fill_Panel.SuspendLayout()
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.pnTools.SuspendLayout()
        CType(Me.cboMesicDo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboMesicOd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboMesic, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboRok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboStredisko, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel2_Fill_Panel)
        Me.Panel2.Controls.Add(Me._Panel2_Toolbars_Dock_Area_Left)
        Me.Panel2.Controls.Add(Me._Panel2_Toolbars_Dock_Area_Right)
        Me.Panel2.Controls.Add(Me._Panel2_Toolbars_Dock_Area_Bottom)
        Me.Panel2.Controls.Add(Me._Panel2_Toolbars_Dock_Area_Top)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 39)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(828, 403)
        Me.Panel2.TabIndex = 232
        '
        'Panel2_Fill_Panel
        '
        '
        'Panel2_Fill_Panel.ClientArea
        '
        Me.Panel2_Fill_Panel.ClientArea.Controls.Add(Me.CtlVzhled1)
        Me.Panel2_Fill_Panel.ClientArea.Controls.Add(Me.Grd)
        Me.Panel2_Fill_Panel.ClientArea.Controls.Add(Me.AxGridInfo1)
        Me.Panel2_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel2_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2_Fill_Panel.Location = New System.Drawing.Point(0, 25)
        Me.Panel2_Fill_Panel.Name = "Panel2_Fill_Panel"
        Me.Panel2_Fill_Panel.Size = New System.Drawing.Size(828, 378)
        Me.Panel2_Fill_Panel.TabIndex = 0
        '
        'CtlVzhled1
        '
        Appearance1.BackColor = System.Drawing.Color.Transparent
        Appearance1.BackColor2 = System.Drawing.Color.Transparent
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance1.BorderColor = System.Drawing.Color.Transparent
        Appearance1.Cursor = System.Windows.Forms.Cursors.Hand
        Appearance1.FontData.SizeInPoints = 8.0!
        Appearance1.Image = resources.GetObject("Appearance1.Image")
        Appearance1.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance1.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance1.TextHAlignAsString = "Center"
        Appearance1.TextVAlignAsString = "Middle"
        Me.CtlVzhled1.Appearance = Appearance1
        Me.CtlVzhled1.BackColor = System.Drawing.Color.Transparent
        Me.CtlVzhled1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.CtlVzhled1.Grid = Nothing
        Me.CtlVzhled1.GUID = "123456789-456456445-ASDASDFSWEVDSDF-sDFRW"
        Me.CtlVzhled1.HiddenColumns = ""
        Me.CtlVzhled1.Location = New System.Drawing.Point(42, 33)
        Me.CtlVzhled1.Name = "CtlVzhled1"
        Me.CtlVzhled1.Size = New System.Drawing.Size(75, 22)
        Me.CtlVzhled1.TabIndex = 224
        '
        'Grd
        '
        Me.Grd.AddButtonText = "Nová položka"
        Me.Grd.ApprovingAutoCheck = False
        Me.Grd.ApprovingFieldDocument = ""
        Me.Grd.ApprovingFieldIndicator = ""
        Me.Grd.ApprovingVisibleFields = CType(resources.GetObject("Grd.ApprovingVisibleFields"), System.Collections.Generic.List(Of String))
        Me.Grd.AutoTranslate = True
        Me.Grd.CommandTimeout = 600000
        Me.UltraToolbarsManager1.SetContextMenuUltra(Me.Grd, "mn_popUp")
        Me.Grd.Cursor = System.Windows.Forms.Cursors.Default
        Me.Grd.DefaultPageSize = 10000
        Me.Grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grd.HoldSelection = True
        Me.Grd.iAdapter1 = Nothing
        Me.Grd.iAdapter2 = Nothing
        Me.Grd.iChildColumn = ""
        Me.Grd.iDataSet = Nothing
        Me.Grd.iParentColumn = ""
        Me.Grd.iQryLevel1 = ""
        Me.Grd.iQryLevel2 = ""
        Me.Grd.IsSuspended = False
        Me.Grd.Location = New System.Drawing.Point(0, 0)
        Me.Grd.Name = "Grd"
        Me.Grd.NoItemsLabel = "Žádné položky ke zobrazení"
        PagingInfo1.ColumnForCount = "ID"
        PagingInfo1.ColumnSortOver = "Kod_Zbozi"
        PagingInfo1.CurrentPageIndex = 1
        PagingInfo1.PageSize = 10000
        PagingInfo1.Rows = 0
        Me.Grd.Pager = PagingInfo1
        Me.Grd.PagerEnabled = False
        Me.Grd.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.Standard
        Me.Grd.RowIndicatorCondition_Black = -1
        Me.Grd.RowIndicatorCondition_Blue = -1
        Me.Grd.RowIndicatorCondition_BlueDark = -1
        Me.Grd.RowIndicatorCondition_BlueLight = -1
        Me.Grd.RowIndicatorCondition_Gray = -1
        Me.Grd.RowIndicatorCondition_GrayDark = -1
        Me.Grd.RowIndicatorCondition_GrayLight = -1
        Me.Grd.RowIndicatorCondition_Green = -1
        Me.Grd.RowIndicatorCondition_GreenLight = -1
        Me.Grd.RowIndicatorCondition_Red = -1
        Me.Grd.RowIndicatorCondition_RedCrimson = -1
        Me.Grd.RowIndicatorCondition_RedDark = -1
        Me.Grd.RowIndicatorCondition_RedLight = -1
        Me.Grd.RowIndicatorCondition_White = -1
        Me.Grd.RowIndicatorCondition_Yelow = -1
        Me.Grd.RowIndicatorCondition_YelowDark = -1
        Me.Grd.RowIndicatorCondition_YelowLight = -1
        Me.Grd.RowIndicatorEnabled = False
        Me.Grd.RowIndicatorFieldData = ""
        Me.Grd.SetDataReadOnly = True
        Me.Grd.Size = New System.Drawing.Size(828, 356)
        Me.Grd.StyleSetName = "gridstyle1"
        Me.Grd.TabIndex = 223
        Me.Grd.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnRowChangeOrLostFocus
        Me.Grd.ViewAddButton = False
        '
        'AxGridInfo1
        '
        Me.AxGridInfo1.BackColor = System.Drawing.Color.White
        Me.AxGridInfo1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.AxGridInfo1.Grid = Nothing
        Me.AxGridInfo1.Location = New System.Drawing.Point(0, 356)
        Me.AxGridInfo1.Margin = New System.Windows.Forms.Padding(0)
        Me.AxGridInfo1.Name = "AxGridInfo1"
        Me.AxGridInfo1.Size = New System.Drawing.Size(828, 22)
        Me.AxGridInfo1.TabIndex = 222
        Me.AxGridInfo1.ViewHidden = True
        Me.AxGridInfo1.ViewSelected = False
        Me.AxGridInfo1.ViewTimer = False
        Me.AxGridInfo1.ViewTotal = True
        Me.AxGridInfo1.ViewVisible = True
        '
        '_Panel2_Toolbars_Dock_Area_Left
        '
        Me._Panel2_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel2_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._Panel2_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Panel2_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel2_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 25)
        Me._Panel2_Toolbars_Dock_Area_Left.Name = "_Panel2_Toolbars_Dock_Area_Left"
        Me._Panel2_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 378)
        Me._Panel2_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'UltraToolbarsManager1
        '
        Me.UltraToolbarsManager1.AutoTranslate = True
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me.Panel2
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.ShowQuickCustomizeButton = False
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        ControlContainerTool1.ControlName = "CtlVzhled1"
        ControlContainerTool1.InstanceProps.IsFirstInGroup = True
        PopupMenuTool1.InstanceProps.IsFirstInGroup = True
        PopupMenuTool4.InstanceProps.IsFirstInGroup = True
        ButtonTool1.InstanceProps.IsFirstInGroup = True
        ButtonTool3.InstanceProps.IsFirstInGroup = True
        ButtonTool5.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ControlContainerTool1, PopupMenuTool1, PopupMenuTool2, PopupMenuTool3, PopupMenuTool4, ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4, ButtonTool5, LabelTool1, ButtonTool6})
        UltraToolbar1.Text = "Tools"
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.None
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ButtonTool7.SharedPropsInternal.Caption = "Přidat"
        ButtonTool8.SharedPropsInternal.Caption = "Upravit"
        ButtonTool9.SharedPropsInternal.Caption = "Odstranit"
        PopupMenuTool5.SharedPropsInternal.Caption = "Možnosti"
        PopupMenuTool5.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.DefaultForToolType
        ButtonTool10.InstanceProps.IsFirstInGroup = True
        PopupMenuTool6.InstanceProps.IsFirstInGroup = True
        ButtonTool12.InstanceProps.IsFirstInGroup = True
        ButtonTool14.InstanceProps.IsFirstInGroup = True
        PopupMenuTool5.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool10, ButtonTool11, PopupMenuTool6, PopupMenuTool7, ButtonTool12, ButtonTool13, ButtonTool14})
        PopupMenuTool8.SharedPropsInternal.Caption = "Nástroje"
        PopupMenuTool8.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.DefaultForToolType
        PopupMenuTool8.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool15, ButtonTool16})
        ButtonTool17.SharedPropsInternal.Caption = "Generovat deník za vybrané účetní období"
        ButtonTool18.SharedPropsInternal.Caption = "Předkontace účetních pohybů za zvolené období"
        Appearance2.Image = My.Resources.Refresh_16
        ButtonTool19.SharedPropsInternal.AppearancesSmall.Appearance = Appearance2
        ButtonTool19.SharedPropsInternal.Caption = "Aktualizovat"
        ButtonTool19.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlR
        Appearance3.Image = My.Resources.Edit
        PopupMenuTool9.SharedPropsInternal.AppearancesSmall.Appearance = Appearance3
        PopupMenuTool9.SharedPropsInternal.Caption = "Otevřít"
        PopupMenuTool9.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool20})
        Appearance4.Image = My.Resources.Zastupce
        ButtonTool21.SharedPropsInternal.AppearancesSmall.Appearance = Appearance4
        ButtonTool21.SharedPropsInternal.Caption = "Účetní deník - podrobný"
        Appearance5.Image = My.Resources.Save_Move_Up
        ButtonTool22.SharedPropsInternal.AppearancesSmall.Appearance = Appearance5
        ButtonTool22.SharedPropsInternal.Caption = "Export"
        Appearance6.Image = My.Resources.Printer_16
        ButtonTool23.SharedPropsInternal.AppearancesSmall.Appearance = Appearance6
        ButtonTool23.SharedPropsInternal.Caption = "Tisk"
        Appearance7.Image = My.Resources.Zastupce
        ButtonTool24.SharedPropsInternal.AppearancesSmall.Appearance = Appearance7
        ButtonTool24.SharedPropsInternal.Caption = "Účetní deník - sumární"
        Appearance8.Image = My.Resources.Book_Dictionary_Information
        ButtonTool25.SharedPropsInternal.AppearancesSmall.Appearance = Appearance8
        ButtonTool25.SharedPropsInternal.Caption = "Inventarizace účtu"
        ButtonTool26.SharedPropsInternal.Caption = "Přehled dokladů s rodílnou částkou v deníku DPH a v účetnictví"
        ButtonTool27.SharedPropsInternal.Caption = "Převod zůstatků"
        LabelTool2.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        LabelTool2.SharedPropsInternal.Spring = True
        ControlContainerTool2.ControlName = "CtlVzhled1"
        Appearance9.Image = My.Resources.webExpand_16
        ButtonTool28.SharedPropsInternal.AppearancesSmall.Appearance = Appearance9
        ButtonTool28.SharedPropsInternal.Caption = "Rozbalit"
        Appearance10.Image = My.Resources.webCollapse_16
        ButtonTool29.SharedPropsInternal.AppearancesSmall.Appearance = Appearance10
        ButtonTool29.SharedPropsInternal.Caption = "Sbalit"
        ButtonTool30.SharedPropsInternal.Caption = "Záměna účtů"
        ButtonTool30.SharedPropsInternal.Category = "Tools"
        PopupMenuTool10.SharedPropsInternal.Caption = "Sestavy"
        PopupMenuTool10.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.DefaultForToolType
        ButtonTool32.InstanceProps.IsFirstInGroup = True
        PopupMenuTool10.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool31, ButtonTool32})
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool7, ButtonTool8, ButtonTool9, PopupMenuTool5, PopupMenuTool8, ButtonTool17, ButtonTool18, ButtonTool19, PopupMenuTool9, ButtonTool21, ButtonTool22, ButtonTool23, ButtonTool24, ButtonTool25, ButtonTool26, ButtonTool27, LabelTool2, ControlContainerTool2, ButtonTool28, ButtonTool29, ButtonTool30, PopupMenuTool10})
        '
        '_Panel2_Toolbars_Dock_Area_Right
        '
        Me._Panel2_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel2_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._Panel2_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Panel2_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel2_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(828, 25)
        Me._Panel2_Toolbars_Dock_Area_Right.Name = "_Panel2_Toolbars_Dock_Area_Right"
        Me._Panel2_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 378)
        Me._Panel2_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Panel2_Toolbars_Dock_Area_Bottom
        '
        Me._Panel2_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel2_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._Panel2_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Panel2_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel2_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 403)
        Me._Panel2_Toolbars_Dock_Area_Bottom.Name = "_Panel2_Toolbars_Dock_Area_Bottom"
        Me._Panel2_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(828, 0)
        Me._Panel2_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_Panel2_Toolbars_Dock_Area_Top
        '
        Me._Panel2_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel2_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._Panel2_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Panel2_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel2_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Panel2_Toolbars_Dock_Area_Top.Name = "_Panel2_Toolbars_Dock_Area_Top"
        Me._Panel2_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(828, 25)
        Me._Panel2_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.LblSoucetDL)
        Me.Panel1.Controls.Add(Me.LBlSoucetMD)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 442)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(828, 44)
        Me.Panel1.TabIndex = 227
        '
        'LblSoucetDL
        '
        Appearance11.FontData.BoldAsString = "True"
        Appearance11.FontData.Name = "Tahoma"
        Appearance11.TextHAlignAsString = "Right"
        Appearance11.TextVAlignAsString = "Middle"
        Me.LblSoucetDL.Appearance = Appearance11
        Me.LblSoucetDL.AutoTranslate = True
        Me.LblSoucetDL.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblSoucetDL.Font = New System.Drawing.Font("Arial", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblSoucetDL.Location = New System.Drawing.Point(572, 0)
        Me.LblSoucetDL.Name = "LblSoucetDL"
        Me.LblSoucetDL.Size = New System.Drawing.Size(128, 44)
        Me.LblSoucetDL.TabIndex = 4
        Me.LblSoucetDL.Text = "0,00"
        '
        'LBlSoucetMD
        '
        Appearance12.FontData.BoldAsString = "True"
        Appearance12.FontData.Name = "Tahoma"
        Appearance12.TextHAlignAsString = "Right"
        Appearance12.TextVAlignAsString = "Middle"
        Me.LBlSoucetMD.Appearance = Appearance12
        Me.LBlSoucetMD.AutoTranslate = True
        Me.LBlSoucetMD.Dock = System.Windows.Forms.DockStyle.Right
        Me.LBlSoucetMD.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LBlSoucetMD.Location = New System.Drawing.Point(700, 0)
        Me.LBlSoucetMD.Name = "LBlSoucetMD"
        Me.LBlSoucetMD.Size = New System.Drawing.Size(128, 44)
        Me.LBlSoucetMD.TabIndex = 3
        Me.LBlSoucetMD.Text = "0,00"
        '
        'Label3
        '
        Me.Label3.AutoTranslate = True
        Me.Label3.Location = New System.Drawing.Point(264, 4)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(128, 18)
        Me.Label3.TabIndex = 2
        Me.Label3.Tag = "<LS:384#>"
        Me.Label3.Text = "DL :"
        '
        'Label2
        '
        Me.Label2.AutoTranslate = True
        Me.Label2.Location = New System.Drawing.Point(134, 4)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(128, 18)
        Me.Label2.TabIndex = 1
        Me.Label2.Tag = "<LS:383#>"
        Me.Label2.Text = "MD :"
        '
        'pnTools
        '
        Me.pnTools.BackColor = System.Drawing.Color.FromArgb(235, 235, 235)
        Me.pnTools.Controls.Add(Me.btnNacist)
        Me.pnTools.Controls.Add(Me.Panel3)
        Me.pnTools.Controls.Add(Me.cboMesicDo)
        Me.pnTools.Controls.Add(Me.ILabel4)
        Me.pnTools.Controls.Add(Me.cboMesicOd)
        Me.pnTools.Controls.Add(Me.ILabel3)
        Me.pnTools.Controls.Add(Me.cboMesic)
        Me.pnTools.Controls.Add(Me.ILabel2)
        Me.pnTools.Controls.Add(Me.cboRok)
        Me.pnTools.Controls.Add(Me.ILabel1)
        Me.pnTools.Controls.Add(Me.cboStredisko)
        Me.pnTools.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnTools.Location = New System.Drawing.Point(0, 0)
        Me.pnTools.Name = "pnTools"
        Me.pnTools.Padding = New System.Windows.Forms.Padding(5)
        Me.pnTools.Size = New System.Drawing.Size(828, 38)
        Me.pnTools.TabIndex = 224
        '
        'btnNacist
        '
        Appearance13.BackColor = System.Drawing.Color.LightGray
        Appearance13.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance13.BackColorAlpha = Infragistics.Win.Alpha.Transparent
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop20Bright
        Appearance13.BorderColor = System.Drawing.Color.DarkGray
        Appearance13.FontData.BoldAsString = "False"
        Appearance13.TextHAlignAsString = "Center"
        Appearance13.TextVAlignAsString = "Middle"
        Me.btnNacist.Appearance = Appearance13
        Me.btnNacist.AutoTranslate = True
        Me.btnNacist.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.None
        Me.btnNacist.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.btnNacist.Checked = False
        Me.btnNacist.Dock = System.Windows.Forms.DockStyle.Left
        Appearance14.BackColor = System.Drawing.Color.CornflowerBlue
        Appearance14.BackColor2 = System.Drawing.Color.RoyalBlue
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance14.BorderColor = System.Drawing.Color.FromArgb(0, 100, 180)
        Appearance14.ForeColor = System.Drawing.Color.White
        Me.btnNacist.HotTrackAppearance = Appearance14
        Me.btnNacist.InnerBorderPadding = New System.Drawing.Size(2, 2)
        Me.btnNacist.Location = New System.Drawing.Point(809, 5)
        Me.btnNacist.Name = "btnNacist"
        Me.btnNacist.Size = New System.Drawing.Size(90, 28)
        Me.btnNacist.TabIndex = 7
        Me.btnNacist.Text = "Zobrazit"
        Me.btnNacist.UseAppStyling = False
        Me.btnNacist.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        Me.btnNacist.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel3.Location = New System.Drawing.Point(799, 5)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(10, 28)
        Me.Panel3.TabIndex = 8
        '
        'cboMesicDo
        '
        Appearance15.BorderColor = System.Drawing.Color.Silver
        Appearance15.FontData.SizeInPoints = 12.0!
        Appearance15.TextHAlignAsString = "Center"
        Me.cboMesicDo.Appearance = Appearance15
        Me.cboMesicDo.AutoSize = False
        Me.cboMesicDo.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance16.BackColor = System.Drawing.Color.Gainsboro
        Appearance16.ForeColor = System.Drawing.Color.Black
        Me.cboMesicDo.ButtonAppearance = Appearance16
        Me.cboMesicDo.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cboMesicDo.Dock = System.Windows.Forms.DockStyle.Left
        Me.cboMesicDo.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboMesicDo.Location = New System.Drawing.Point(737, 5)
        Me.cboMesicDo.MaxDropDownItems = 12
        Me.cboMesicDo.Name = "cboMesicDo"
        Me.cboMesicDo.Size = New System.Drawing.Size(62, 28)
        Me.cboMesicDo.TabIndex = 3
        Me.cboMesicDo.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ILabel4
        '
        Appearance17.FontData.SizeInPoints = 10.0!
        Appearance17.TextHAlignAsString = "Right"
        Appearance17.TextVAlignAsString = "Middle"
        Me.ILabel4.Appearance = Appearance17
        Me.ILabel4.AutoSize = True
        Me.ILabel4.AutoTranslate = True
        Me.ILabel4.Dock = System.Windows.Forms.DockStyle.Left
        Me.ILabel4.Location = New System.Drawing.Point(703, 5)
        Me.ILabel4.Name = "ILabel4"
        Me.ILabel4.Padding = New System.Drawing.Size(5, 0)
        Me.ILabel4.Size = New System.Drawing.Size(34, 28)
        Me.ILabel4.TabIndex = 7
        Me.ILabel4.Text = "do:"
        '
        'cboMesicOd
        '
        Appearance18.BorderColor = System.Drawing.Color.Silver
        Appearance18.FontData.SizeInPoints = 12.0!
        Appearance18.TextHAlignAsString = "Center"
        Me.cboMesicOd.Appearance = Appearance18
        Me.cboMesicOd.AutoSize = False
        Me.cboMesicOd.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance19.BackColor = System.Drawing.Color.Gainsboro
        Appearance19.ForeColor = System.Drawing.Color.Black
        Me.cboMesicOd.ButtonAppearance = Appearance19
        Me.cboMesicOd.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cboMesicOd.Dock = System.Windows.Forms.DockStyle.Left
        Me.cboMesicOd.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboMesicOd.Location = New System.Drawing.Point(641, 5)
        Me.cboMesicOd.MaxDropDownItems = 12
        Me.cboMesicOd.Name = "cboMesicOd"
        Me.cboMesicOd.Size = New System.Drawing.Size(62, 28)
        Me.cboMesicOd.TabIndex = 2
        Me.cboMesicOd.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ILabel3
        '
        Appearance20.FontData.SizeInPoints = 10.0!
        Appearance20.TextHAlignAsString = "Right"
        Appearance20.TextVAlignAsString = "Middle"
        Me.ILabel3.Appearance = Appearance20
        Me.ILabel3.AutoSize = True
        Me.ILabel3.AutoTranslate = True
        Me.ILabel3.Dock = System.Windows.Forms.DockStyle.Left
        Me.ILabel3.Location = New System.Drawing.Point(533, 5)
        Me.ILabel3.Name = "ILabel3"
        Me.ILabel3.Padding = New System.Drawing.Size(5, 0)
        Me.ILabel3.Size = New System.Drawing.Size(108, 28)
        Me.ILabel3.TabIndex = 6
        Me.ILabel3.Text = "Roční obrat od:"
        '
        'cboMesic
        '
        Appearance21.BorderColor = System.Drawing.Color.Silver
        Appearance21.FontData.SizeInPoints = 12.0!
        Appearance21.TextHAlignAsString = "Center"
        Me.cboMesic.Appearance = Appearance21
        Me.cboMesic.AutoSize = False
        Me.cboMesic.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance22.BackColor = System.Drawing.Color.Gainsboro
        Appearance22.ForeColor = System.Drawing.Color.Black
        Me.cboMesic.ButtonAppearance = Appearance22
        Me.cboMesic.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cboMesic.Dock = System.Windows.Forms.DockStyle.Left
        Me.cboMesic.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboMesic.Location = New System.Drawing.Point(471, 5)
        Me.cboMesic.MaxDropDownItems = 12
        Me.cboMesic.Name = "cboMesic"
        Me.cboMesic.Size = New System.Drawing.Size(62, 28)
        Me.cboMesic.TabIndex = 1
        Me.cboMesic.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ILabel2
        '
        Appearance23.FontData.SizeInPoints = 10.0!
        Appearance23.TextHAlignAsString = "Right"
        Appearance23.TextVAlignAsString = "Middle"
        Me.ILabel2.Appearance = Appearance23
        Me.ILabel2.AutoSize = True
        Me.ILabel2.AutoTranslate = True
        Me.ILabel2.Dock = System.Windows.Forms.DockStyle.Left
        Me.ILabel2.Location = New System.Drawing.Point(352, 5)
        Me.ILabel2.Name = "ILabel2"
        Me.ILabel2.Padding = New System.Drawing.Size(5, 0)
        Me.ILabel2.Size = New System.Drawing.Size(119, 28)
        Me.ILabel2.TabIndex = 5
        Me.ILabel2.Text = "Měsíční obrat za:"
        '
        'cboRok
        '
        Appearance24.BorderColor = System.Drawing.Color.Silver
        Appearance24.FontData.SizeInPoints = 12.0!
        Appearance24.TextHAlignAsString = "Center"
        Me.cboRok.Appearance = Appearance24
        Me.cboRok.AutoSize = False
        Me.cboRok.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance25.BackColor = System.Drawing.Color.Gainsboro
        Appearance25.ForeColor = System.Drawing.Color.Black
        Me.cboRok.ButtonAppearance = Appearance25
        Me.cboRok.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cboRok.Dock = System.Windows.Forms.DockStyle.Left
        Me.cboRok.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboRok.Location = New System.Drawing.Point(260, 5)
        Me.cboRok.MaxDropDownItems = 12
        Me.cboRok.Name = "cboRok"
        Me.cboRok.Size = New System.Drawing.Size(92, 28)
        Me.cboRok.TabIndex = 0
        Me.cboRok.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ILabel1
        '
        Appearance26.FontData.SizeInPoints = 10.0!
        Appearance26.TextHAlignAsString = "Right"
        Appearance26.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance26
        Me.ILabel1.AutoSize = True
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.ILabel1.Location = New System.Drawing.Point(168, 5)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Padding = New System.Drawing.Size(5, 0)
        Me.ILabel1.Size = New System.Drawing.Size(92, 28)
        Me.ILabel1.TabIndex = 4
        Me.ILabel1.Text = "Obrobí (rok):"
        '
        'cboStredisko
        '
        Appearance27.BorderColor = System.Drawing.Color.Silver
        Appearance27.FontData.SizeInPoints = 12.0!
        Appearance27.TextHAlignAsString = "Center"
        Me.cboStredisko.Appearance = Appearance27
        Me.cboStredisko.AutoSize = False
        Me.cboStredisko.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance28.BackColor = System.Drawing.Color.Gainsboro
        Appearance28.ForeColor = System.Drawing.Color.Black
        Me.cboStredisko.ButtonAppearance = Appearance28
        Me.cboStredisko.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.cboStredisko.Dock = System.Windows.Forms.DockStyle.Left
        Me.cboStredisko.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboStredisko.Location = New System.Drawing.Point(5, 5)
        Me.cboStredisko.MaxDropDownItems = 12
        Me.cboStredisko.Name = "cboStredisko"
        Me.cboStredisko.Size = New System.Drawing.Size(163, 28)
        Me.cboStredisko.TabIndex = 9
        Me.cboStredisko.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Silver
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 38)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(828, 1)
        Me.Panel4.TabIndex = 233
        '
        'HlavniUcetniKniha
        '
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pnTools)
        Me.Name = "HlavniUcetniKniha"
        Me.Size = New System.Drawing.Size(828, 486)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.Panel2_Fill_Panel.ResumeLayout(False)
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.pnTools.ResumeLayout(False)
        Me.pnTools.PerformLayout()
        CType(Me.cboMesicDo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboMesicOd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboMesic, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboRok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboStredisko, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents AxGridInfo1 As Core.AXGridInfo
    Friend WithEvents UltraToolbarsManager1 As Ixleza.Controls.IToolbar
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents LBlSoucetMD As Ixleza.Controls.ILabel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel2_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents _Panel2_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel2_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel2_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel2_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Public WithEvents Grd As Core.IxleZaGrid
    Friend WithEvents CtlVzhled1 As Core.ctlVzhled
    Friend WithEvents pnTools As System.Windows.Forms.Panel
    Friend WithEvents cboRok As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cboMesic As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cboMesicOd As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cboMesicDo As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel2 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel3 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel4 As Ixleza.Controls.ILabel
    Friend WithEvents btnNacist As Ixleza.Controls.NButton
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents cboStredisko As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents LblSoucetDL As Ixleza.Controls.ILabel
End Class
