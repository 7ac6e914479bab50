<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmFakturace_Automaticka
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmFakturace_Automaticka))
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ExplorerBarGroup1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarItem1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarItem3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarItem4 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim ExplorerBarGroup2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarItem5 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarItem6 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ExplorerBarGroup3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarItem7 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem8 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarItem9 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem10 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarItem11 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim UltraExplorerBarItem12 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PagingInfo1 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo
        Dim ColumnAllCh As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Zakaznik")
        Dim UltraListViewSubItemColumn2 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Vydejka")
        Me.Grd = New Core.IxleZaGrid
        Me.LstValidate = New Ixleza.Controls.IListView
        Me.AxFindBar1 = New Core.AXFindBar
        Me.AxGridInfo1 = New Core.AXGridInfo
        Me.UltraExplorerBar1 = New Ixleza.Controls.IExplorerBar
        Me.TxtProtokol = New Ixleza.Controls.ITextEditor
        Me.BtnStart = New Ixleza.Controls.IStandardButton
        Me.BtnRefresh = New Ixleza.Controls.IStandardButton
        Me.ChkAlonze = New Ixleza.Controls.IStandardCheckBox
        Me.LblInfoCelkove = New Ixleza.Controls.ILabel
        Me.FrmFakturace_Automaticka_Fill_Panel = New System.Windows.Forms.Panel
        Me.UltraPanel2 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraSplitter4 = New Infragistics.Win.Misc.UltraSplitter
        Me.UltraPanel3 = New Infragistics.Win.Misc.UltraPanel
        Me.UltraSplitter3 = New Infragistics.Win.Misc.UltraSplitter
        Me.Kontakty_Vystrahy1 = New Ixleza.Partneri.ctlVystraha
        Me.spProtocol = New Infragistics.Win.Misc.UltraSplitter
        Me.UltraSplitter2 = New Infragistics.Win.Misc.UltraSplitter
        Me.UltraSplitter1 = New Infragistics.Win.Misc.UltraSplitter
        Me.UltraPanel1 = New Infragistics.Win.Misc.UltraPanel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.chkZvolitTiskarnu = New Ixleza.Controls.IStandardCheckBox
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.cboTiskarna = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.CboDruhDokladu = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.InboxControlStyler1 = New Infragistics.Win.AppStyling.Runtime.InboxControlStyler(Me.components)
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LstValidate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraExplorerBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtProtokol, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkAlonze, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FrmFakturace_Automaticka_Fill_Panel.SuspendLayout()
        Me.UltraPanel2.ClientArea.SuspendLayout()
        Me.UltraPanel2.SuspendLayout()
        Me.UltraPanel3.ClientArea.SuspendLayout()
        Me.UltraPanel3.SuspendLayout()
        Me.UltraPanel1.ClientArea.SuspendLayout()
        Me.UltraPanel1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.chkZvolitTiskarnu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTiskarna, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboDruhDokladu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.Grd.Location = New System.Drawing.Point(0, 26)
        Me.Grd.Name = "Grd"
        Me.Grd.NoItemsLabel = "Žádné položky ke zobrazení"
        PagingInfo1.ColumnForCount = "ID"
        PagingInfo1.ColumnSortOver = "Kod_Zbozi"
        PagingInfo1.CurrentPageIndex = 1
        PagingInfo1.PageSize = 10000
        PagingInfo1.Rows = 0
        Me.Grd.Pager = PagingInfo1
        Me.Grd.PagerEnabled = False
        Me.Grd.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.Choice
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
        Me.Grd.Size = New System.Drawing.Size(733, 313)
        Me.Grd.StyleSetName = "gridstyle1"
        Me.Grd.TabIndex = 241
        Me.Grd.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnCellChangeOrLostFocus
        Me.Grd.ViewAddButton = False
        '
        'LstValidate
        '
        Me.LstValidate.AutoTranslate = True
        Me.LstValidate.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.LstValidate.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LstValidate.Location = New System.Drawing.Point(0, 0)
        Me.LstValidate.MainColumn.VisiblePositionInDetailsView = 2
        Me.LstValidate.MainColumn.Width = 500
        Me.LstValidate.Name = "LstValidate"
        Me.LstValidate.Size = New System.Drawing.Size(391, 164)
        ColumnAllCh.Key = "Zakaznik"
        ColumnAllCh.Text = "Zákazník"
        ColumnAllCh.VisiblePositionInDetailsView = 0
        ColumnAllCh.Width = 150
        UltraListViewSubItemColumn2.Key = "Vydejka"
        UltraListViewSubItemColumn2.Text = "Výdejka"
        UltraListViewSubItemColumn2.VisiblePositionInDetailsView = 1
        Me.LstValidate.SubItemColumns.AddRange(New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn() {ColumnAllCh, UltraListViewSubItemColumn2})
        Me.LstValidate.TabIndex = 352
        Me.LstValidate.Text = "UltraListView1"
        Me.LstValidate.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Details
        Me.LstValidate.ViewSettingsDetails.ColumnHeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.LstValidate.ViewSettingsDetails.ColumnHeaderStyle = Infragistics.Win.HeaderStyle.WindowsVista
        '
        'AxFindBar1
        '
        Me.AxFindBar1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.AxFindBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.AxFindBar1.DockControl = Nothing
        Me.AxFindBar1.FilterDate = False
        Me.AxFindBar1.FilterDateCheckVisible = False
        Me.AxFindBar1.FilterDateFrom = New Date(2003, 10, 11, 0, 0, 0, 0)
        Me.AxFindBar1.FilterDateTo = New Date(2003, 10, 11, 0, 0, 0, 0)
        Me.AxFindBar1.FilterDateVisible = False
        Me.AxFindBar1.FilterValue = False
        Me.AxFindBar1.FilterValueFrom = 0
        Me.AxFindBar1.FilterValueTo = 0
        Me.AxFindBar1.FilterValueVisible = False
        Me.AxFindBar1.FindButtonCaption = "Aktualizovat"
        Me.AxFindBar1.FindButtonVisible = True
        Me.AxFindBar1.FindedText = ""
        Me.AxFindBar1.FindVisible = False
        Me.AxFindBar1.Grid = Nothing
        Me.AxFindBar1.GridDesignerVisible = True
        Me.AxFindBar1.GUID = "123456789-456456445-ASDASDFSWEVDSDF-sDFRW"
        Me.AxFindBar1.HiddenColumns = ""
        Me.AxFindBar1.Location = New System.Drawing.Point(0, 0)
        Me.AxFindBar1.Name = "AxFindBar1"
        Me.AxFindBar1.Size = New System.Drawing.Size(733, 26)
        Me.AxFindBar1.SwitchDateButtonVisible = False
        Me.AxFindBar1.TabIndex = 350
        Me.AxFindBar1.TOPValue = Core.AXFindBar.TopSelectEnum.enm5000
        Me.AxFindBar1.UCTCtvrtleti = 1
        Me.AxFindBar1.UCTCtvrtletiChecked = False
        Me.AxFindBar1.UCTCtvrtletiCheckVisible = False
        Me.AxFindBar1.UCTCtvrtletiVisible = False
        Me.AxFindBar1.UCTDatum = New Date(2003, 10, 11, 0, 0, 0, 0)
        Me.AxFindBar1.UCTDatumVisible = False
        Me.AxFindBar1.UCTMesic = 3
        Me.AxFindBar1.UCTMesicChecked = False
        Me.AxFindBar1.UCTMesicCheckVisible = False
        Me.AxFindBar1.UCTMesicVisible = False
        Me.AxFindBar1.UCTRok = 2008
        Me.AxFindBar1.UCTRokChecked = False
        Me.AxFindBar1.UCTRokCheckVisible = False
        Me.AxFindBar1.UCTRokVisible = False
        Me.AxFindBar1.ViewTOPSelect = False
        '
        'AxGridInfo1
        '
        Me.AxGridInfo1.BackColor = System.Drawing.Color.White
        Me.AxGridInfo1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.AxGridInfo1.Grid = Me.Grd
        Me.AxGridInfo1.Location = New System.Drawing.Point(0, 339)
        Me.AxGridInfo1.Margin = New System.Windows.Forms.Padding(0)
        Me.AxGridInfo1.Name = "AxGridInfo1"
        Me.AxGridInfo1.Size = New System.Drawing.Size(733, 22)
        Me.AxGridInfo1.TabIndex = 258
        Me.AxGridInfo1.ViewHidden = True
        Me.AxGridInfo1.ViewSelected = False
        Me.AxGridInfo1.ViewTimer = False
        Me.AxGridInfo1.ViewTotal = True
        Me.AxGridInfo1.ViewVisible = True
        '
        'UltraExplorerBar1
        '
        Me.UltraExplorerBar1.AcceptsFocus = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraExplorerBar1.AutoTranslate = True
        Me.UltraExplorerBar1.Dock = System.Windows.Forms.DockStyle.Fill
        UltraExplorerBarItem1.Key = "OpenPartner"
        Appearance21.Image = Global.IxleZa.Vydej.My.Resources.Resources.Partner_16
        UltraExplorerBarItem1.Settings.AppearancesSmall.Appearance = Appearance21
        UltraExplorerBarItem1.Tag = "<LS:975#>"
        UltraExplorerBarItem1.Text = "Otevřít kartu partnera"
        UltraExplorerBarItem2.Key = "OpenVydejka"
        Appearance1.Image = Global.IxleZa.Vydej.My.Resources.Resources.Zastupce
        UltraExplorerBarItem2.Settings.AppearancesSmall.Appearance = Appearance1
        UltraExplorerBarItem2.Tag = "<LS:976#>"
        UltraExplorerBarItem2.Text = "Otevřít výdejku"
        UltraExplorerBarItem3.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Separator
        UltraExplorerBarItem3.Text = "New Item"
        UltraExplorerBarItem4.Key = "Expand"
        UltraExplorerBarItem4.Tag = "<LS:977#>"
        UltraExplorerBarItem4.Text = "Rozbalit vše"
        UltraExplorerBarItem5.Key = "Colapse"
        UltraExplorerBarItem5.Tag = "<LS:978#>"
        UltraExplorerBarItem5.Text = "Sbalit vše"
        ExplorerBarGroup1.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem1, UltraExplorerBarItem2, UltraExplorerBarItem3, UltraExplorerBarItem4, UltraExplorerBarItem5})
        ExplorerBarGroup1.Key = "GEDIT"
        ExplorerBarGroup1.Tag = "<LS:972#>"
        ExplorerBarGroup1.Text = "Možnosti"
        UltraExplorerBarItem6.Key = "SlectInfoLabel"
        UltraExplorerBarItem6.Settings.Indent = -22
        UltraExplorerBarItem6.Tag = "<LS:979#>"
        UltraExplorerBarItem6.Text = "Označení odběratelé :"
        UltraExplorerBarItem7.Key = "SelectInfo"
        UltraExplorerBarItem7.Settings.Indent = -22
        UltraExplorerBarItem7.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Label
        UltraExplorerBarItem7.Text = "New Item"
        ExplorerBarGroup2.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem6, UltraExplorerBarItem7})
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Appearance2.BackColor2 = System.Drawing.Color.Transparent
        Appearance2.BorderColor = System.Drawing.Color.Transparent
        ExplorerBarGroup2.ItemSettings.AppearancesSmall.Appearance = Appearance2
        ExplorerBarGroup2.ItemSettings.MaxLines = 5
        ExplorerBarGroup2.ItemSettings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Label
        ExplorerBarGroup2.Key = "GINFO"
        ExplorerBarGroup2.Tag = "<LS:973#>"
        ExplorerBarGroup2.Text = "Informace"
        Appearance3.Image = Global.IxleZa.Vydej.My.Resources.Resources.Arrow_Red_Down_16
        UltraExplorerBarItem8.Settings.AppearancesSmall.Appearance = Appearance3
        UltraExplorerBarItem8.Settings.MaxLines = 3
        UltraExplorerBarItem8.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Label
        UltraExplorerBarItem8.Tag = "<LS:980#>"
        UltraExplorerBarItem8.Text = "Odběratel má nevyřízené expediční příkazy"
        UltraExplorerBarItem9.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Separator
        UltraExplorerBarItem9.Text = "New Item"
        Appearance4.Image = Global.IxleZa.Vydej.My.Resources.Resources.Info_16
        UltraExplorerBarItem10.Settings.AppearancesSmall.Appearance = Appearance4
        UltraExplorerBarItem10.Settings.MaxLines = 3
        UltraExplorerBarItem10.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Label
        UltraExplorerBarItem10.Tag = "<LS:981#>"
        UltraExplorerBarItem10.Text = "Některé výdejky obsahují poznámku"
        UltraExplorerBarItem11.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Separator
        UltraExplorerBarItem11.Text = "New Item"
        Appearance5.Image = Global.IxleZa.Vydej.My.Resources.Resources.OKBlue_16
        UltraExplorerBarItem12.Settings.AppearancesSmall.Appearance = Appearance5
        UltraExplorerBarItem12.Settings.MaxLines = 3
        UltraExplorerBarItem12.Settings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Label
        UltraExplorerBarItem12.Tag = "<LS:982#>"
        UltraExplorerBarItem12.Text = "Připraveno k fakturaci"
        ExplorerBarGroup3.Items.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarItem() {UltraExplorerBarItem8, UltraExplorerBarItem9, UltraExplorerBarItem10, UltraExplorerBarItem11, UltraExplorerBarItem12})
        Appearance6.BackColor = System.Drawing.Color.Transparent
        Appearance6.BackColor2 = System.Drawing.Color.Transparent
        Appearance6.BorderColor = System.Drawing.Color.Transparent
        ExplorerBarGroup3.ItemSettings.AppearancesSmall.Appearance = Appearance6
        ExplorerBarGroup3.ItemSettings.MaxLines = 3
        ExplorerBarGroup3.ItemSettings.Style = Infragistics.Win.UltraWinExplorerBar.ItemStyle.Label
        ExplorerBarGroup3.Tag = "<LS:974#>"
        ExplorerBarGroup3.Text = "Legenda"
        Me.UltraExplorerBar1.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {ExplorerBarGroup1, ExplorerBarGroup2, ExplorerBarGroup3})
        Me.UltraExplorerBar1.ItemSettings.UseDefaultImage = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraExplorerBar1.Location = New System.Drawing.Point(0, 0)
        Me.UltraExplorerBar1.Name = "UltraExplorerBar1"
        Me.UltraExplorerBar1.Size = New System.Drawing.Size(275, 410)
        Me.UltraExplorerBar1.TabIndex = 349
        Me.UltraExplorerBar1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraExplorerBar1.ViewStyle = Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarViewStyle.XPExplorerBar
        '
        'TxtProtokol
        '
        Me.TxtProtokol.AlwaysInEditMode = True
        Appearance7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TxtProtokol.Appearance = Appearance7
        Me.TxtProtokol.AutoTranslate = True
        Me.TxtProtokol.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TxtProtokol.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.TxtProtokol.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TxtProtokol.Location = New System.Drawing.Point(0, 541)
        Me.TxtProtokol.Multiline = True
        Me.TxtProtokol.Name = "TxtProtokol"
        Me.TxtProtokol.ReadOnly = True
        Me.TxtProtokol.Scrollbars = System.Windows.Forms.ScrollBars.Both
        Me.TxtProtokol.Size = New System.Drawing.Size(733, 0)
        Me.TxtProtokol.TabIndex = 1
        '
        'BtnStart
        '
        Me.BtnStart.AutoTranslate = True
        Me.BtnStart.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.BtnStart.Location = New System.Drawing.Point(140, 8)
        Me.BtnStart.Name = "BtnStart"
        Me.BtnStart.ShowOutline = False
        Me.BtnStart.Size = New System.Drawing.Size(126, 50)
        Me.BtnStart.TabIndex = 384
        Me.BtnStart.Tag = "<LS:23#>"
        Me.BtnStart.Text = "Spustit fakturaci"
        Me.BtnStart.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'BtnRefresh
        '
        Appearance8.Image = Global.IxleZa.Vydej.My.Resources.Resources.Refresh_16
        Me.BtnRefresh.Appearance = Appearance8
        Me.BtnRefresh.AutoTranslate = True
        Me.BtnRefresh.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.BtnRefresh.Location = New System.Drawing.Point(8, 8)
        Me.BtnRefresh.Name = "BtnRefresh"
        Me.BtnRefresh.ShowOutline = False
        Me.BtnRefresh.Size = New System.Drawing.Size(126, 50)
        Me.BtnRefresh.TabIndex = 385
        Me.BtnRefresh.Tag = "<LS:22#>"
        Me.BtnRefresh.Text = "Aktualizovat"
        Me.BtnRefresh.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ChkAlonze
        '
        Me.ChkAlonze.AutoTranslate = True
        Me.ChkAlonze.Checked = True
        Me.ChkAlonze.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkAlonze.Location = New System.Drawing.Point(8, 107)
        Me.ChkAlonze.Name = "ChkAlonze"
        Me.ChkAlonze.Size = New System.Drawing.Size(258, 25)
        Me.ChkAlonze.TabIndex = 389
        Me.ChkAlonze.Tag = "<LS:21#>"
        Me.ChkAlonze.Text = "Tisknout faktury s alonží (jsou-li podporovány)"
        '
        'LblInfoCelkove
        '
        Me.LblInfoCelkove.AutoTranslate = True
        Me.LblInfoCelkove.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LblInfoCelkove.Location = New System.Drawing.Point(0, 549)
        Me.LblInfoCelkove.Name = "LblInfoCelkove"
        Me.LblInfoCelkove.Size = New System.Drawing.Size(733, 41)
        Me.LblInfoCelkove.TabIndex = 388
        '
        'FrmFakturace_Automaticka_Fill_Panel
        '
        Me.FrmFakturace_Automaticka_Fill_Panel.Controls.Add(Me.UltraPanel2)
        Me.FrmFakturace_Automaticka_Fill_Panel.Controls.Add(Me.UltraSplitter1)
        Me.FrmFakturace_Automaticka_Fill_Panel.Controls.Add(Me.UltraPanel1)
        Me.FrmFakturace_Automaticka_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.FrmFakturace_Automaticka_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FrmFakturace_Automaticka_Fill_Panel.Location = New System.Drawing.Point(0, 42)
        Me.FrmFakturace_Automaticka_Fill_Panel.Name = "FrmFakturace_Automaticka_Fill_Panel"
        Me.FrmFakturace_Automaticka_Fill_Panel.Size = New System.Drawing.Size(1016, 590)
        Me.InboxControlStyler1.SetStyleSettings(Me.FrmFakturace_Automaticka_Fill_Panel, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.FrmFakturace_Automaticka_Fill_Panel.TabIndex = 0
        '
        'UltraPanel2
        '
        '
        'UltraPanel2.ClientArea
        '
        Me.UltraPanel2.ClientArea.Controls.Add(Me.Grd)
        Me.UltraPanel2.ClientArea.Controls.Add(Me.AxGridInfo1)
        Me.UltraPanel2.ClientArea.Controls.Add(Me.UltraSplitter4)
        Me.UltraPanel2.ClientArea.Controls.Add(Me.UltraPanel3)
        Me.UltraPanel2.ClientArea.Controls.Add(Me.spProtocol)
        Me.UltraPanel2.ClientArea.Controls.Add(Me.TxtProtokol)
        Me.UltraPanel2.ClientArea.Controls.Add(Me.UltraSplitter2)
        Me.UltraPanel2.ClientArea.Controls.Add(Me.LblInfoCelkove)
        Me.UltraPanel2.ClientArea.Controls.Add(Me.AxFindBar1)
        Me.UltraPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraPanel2.Location = New System.Drawing.Point(0, 0)
        Me.UltraPanel2.Name = "UltraPanel2"
        Me.UltraPanel2.Size = New System.Drawing.Size(733, 590)
        Me.UltraPanel2.TabIndex = 392
        '
        'UltraSplitter4
        '
        Me.UltraSplitter4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.UltraSplitter4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraSplitter4.Location = New System.Drawing.Point(0, 361)
        Me.UltraSplitter4.Name = "UltraSplitter4"
        Me.UltraSplitter4.RestoreExtent = 41
        Me.UltraSplitter4.Size = New System.Drawing.Size(733, 8)
        Me.UltraSplitter4.TabIndex = 391
        '
        'UltraPanel3
        '
        '
        'UltraPanel3.ClientArea
        '
        Me.UltraPanel3.ClientArea.Controls.Add(Me.LstValidate)
        Me.UltraPanel3.ClientArea.Controls.Add(Me.UltraSplitter3)
        Me.UltraPanel3.ClientArea.Controls.Add(Me.Kontakty_Vystrahy1)
        Me.UltraPanel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraPanel3.Location = New System.Drawing.Point(0, 369)
        Me.UltraPanel3.Name = "UltraPanel3"
        Me.UltraPanel3.Size = New System.Drawing.Size(733, 164)
        Me.UltraPanel3.TabIndex = 392
        '
        'UltraSplitter3
        '
        Me.UltraSplitter3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.UltraSplitter3.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraSplitter3.Location = New System.Drawing.Point(391, 0)
        Me.UltraSplitter3.Name = "UltraSplitter3"
        Me.UltraSplitter3.RestoreExtent = 275
        Me.UltraSplitter3.Size = New System.Drawing.Size(8, 164)
        Me.UltraSplitter3.TabIndex = 392
        '
        'Kontakty_Vystrahy1
        '
        Me.Kontakty_Vystrahy1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Kontakty_Vystrahy1.Location = New System.Drawing.Point(399, 0)
        Me.Kontakty_Vystrahy1.Name = "Kontakty_Vystrahy1"
        Me.Kontakty_Vystrahy1.Size = New System.Drawing.Size(334, 164)
        Me.Kontakty_Vystrahy1.TabIndex = 353
        '
        'spProtocol
        '
        Me.spProtocol.BackColor = System.Drawing.Color.WhiteSmoke
        Me.spProtocol.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.spProtocol.Location = New System.Drawing.Point(0, 533)
        Me.spProtocol.Name = "spProtocol"
        Me.spProtocol.RestoreExtent = 114
        Me.spProtocol.Size = New System.Drawing.Size(733, 8)
        Me.spProtocol.TabIndex = 390
        '
        'UltraSplitter2
        '
        Me.UltraSplitter2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.UltraSplitter2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UltraSplitter2.Location = New System.Drawing.Point(0, 541)
        Me.UltraSplitter2.Name = "UltraSplitter2"
        Me.UltraSplitter2.RestoreExtent = 41
        Me.UltraSplitter2.Size = New System.Drawing.Size(733, 8)
        Me.UltraSplitter2.TabIndex = 389
        '
        'UltraSplitter1
        '
        Me.UltraSplitter1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.UltraSplitter1.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraSplitter1.Location = New System.Drawing.Point(733, 0)
        Me.UltraSplitter1.Name = "UltraSplitter1"
        Me.UltraSplitter1.RestoreExtent = 275
        Me.UltraSplitter1.Size = New System.Drawing.Size(8, 590)
        Me.UltraSplitter1.TabIndex = 391
        '
        'UltraPanel1
        '
        '
        'UltraPanel1.ClientArea
        '
        Me.UltraPanel1.ClientArea.Controls.Add(Me.UltraExplorerBar1)
        Me.UltraPanel1.ClientArea.Controls.Add(Me.Panel1)
        Me.UltraPanel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.UltraPanel1.Location = New System.Drawing.Point(741, 0)
        Me.UltraPanel1.Name = "UltraPanel1"
        Me.UltraPanel1.Size = New System.Drawing.Size(275, 590)
        Me.UltraPanel1.TabIndex = 390
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.chkZvolitTiskarnu)
        Me.Panel1.Controls.Add(Me.UltraLabel1)
        Me.Panel1.Controls.Add(Me.ChkAlonze)
        Me.Panel1.Controls.Add(Me.cboTiskarna)
        Me.Panel1.Controls.Add(Me.CboDruhDokladu)
        Me.Panel1.Controls.Add(Me.BtnRefresh)
        Me.Panel1.Controls.Add(Me.BtnStart)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 410)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(275, 180)
        Me.InboxControlStyler1.SetStyleSettings(Me.Panel1, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Panel1.TabIndex = 389
        '
        'chkZvolitTiskarnu
        '
        Appearance9.TextHAlignAsString = "Left"
        Me.chkZvolitTiskarnu.Appearance = Appearance9
        Me.chkZvolitTiskarnu.AutoTranslate = True
        Me.chkZvolitTiskarnu.Location = New System.Drawing.Point(8, 132)
        Me.chkZvolitTiskarnu.Name = "chkZvolitTiskarnu"
        Me.chkZvolitTiskarnu.Size = New System.Drawing.Size(258, 19)
        Me.chkZvolitTiskarnu.TabIndex = 394
        Me.chkZvolitTiskarnu.Tag = "<LS:20#>"
        Me.chkZvolitTiskarnu.Text = "Zvolit tiskárnu :"
        '
        'UltraLabel1
        '
        Appearance11.TextHAlignAsString = "Left"
        Appearance11.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance11
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.Location = New System.Drawing.Point(8, 64)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(258, 19)
        Me.UltraLabel1.TabIndex = 392
        Me.UltraLabel1.Tag = "<LS:19#>"
        Me.UltraLabel1.Text = "Druh daňového dokladu :"
        '
        'cboTiskarna
        '
        Appearance10.BorderColor = System.Drawing.Color.Silver
        Me.cboTiskarna.Appearance = Appearance10
        Me.cboTiskarna.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboTiskarna.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.cboTiskarna.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboTiskarna.Location = New System.Drawing.Point(8, 151)
        Me.cboTiskarna.Name = "cboTiskarna"
        Me.cboTiskarna.Size = New System.Drawing.Size(258, 19)
        Me.cboTiskarna.TabIndex = 391
        '
        'CboDruhDokladu
        '
        Appearance12.BorderColor = System.Drawing.Color.Silver
        Me.CboDruhDokladu.Appearance = Appearance12
        Me.CboDruhDokladu.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboDruhDokladu.ButtonStyle = Infragistics.Win.UIElementButtonStyle.VisualStudio2005Button
        Me.CboDruhDokladu.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.CboDruhDokladu.Location = New System.Drawing.Point(8, 86)
        Me.CboDruhDokladu.Name = "CboDruhDokladu"
        Me.CboDruhDokladu.Size = New System.Drawing.Size(258, 19)
        Me.CboDruhDokladu.TabIndex = 390
        '
        'InboxControlStyler1
        '
        Me.InboxControlStyler1.ApplyAppStyling = Infragistics.Win.AppStyling.Runtime.ApplyAppStyling.OptIn
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.Text = "Fakturace"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Image = Global.IxleZa.Vydej.My.Resources.Resources.Document
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(1016, 42)
        Me.ICaptionEditForm1.TabIndex = 391
        '
        'FrmFakturace_Automaticka
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1016, 632)
        Me.Controls.Add(Me.FrmFakturace_Automaticka_Fill_Panel)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.Name = "FrmFakturace_Automaticka"
        Me.InboxControlStyler1.SetStyleSettings(Me, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Tag = "<LS:18#>"
        Me.Text = "Fakturace"
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LstValidate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraExplorerBar1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtProtokol, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkAlonze, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FrmFakturace_Automaticka_Fill_Panel.ResumeLayout(False)
        Me.UltraPanel2.ClientArea.ResumeLayout(False)
        Me.UltraPanel2.ClientArea.PerformLayout()
        Me.UltraPanel2.ResumeLayout(False)
        Me.UltraPanel3.ClientArea.ResumeLayout(False)
        Me.UltraPanel3.ResumeLayout(False)
        Me.UltraPanel1.ClientArea.ResumeLayout(False)
        Me.UltraPanel1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.chkZvolitTiskarnu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTiskarna, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboDruhDokladu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents Grd As Core.IxleZaGrid
    Friend WithEvents BtnStart As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnRefresh As Ixleza.Controls.IStandardButton
    Friend WithEvents AxGridInfo1 As Core.AXGridInfo
    Friend WithEvents LblInfoCelkove As Ixleza.Controls.ILabel
    Friend WithEvents UltraExplorerBar1 As Ixleza.Controls.IExplorerBar
    Friend WithEvents TxtProtokol As Ixleza.Controls.ITextEditor
    Friend WithEvents ChkAlonze As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents FrmFakturace_Automaticka_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents AxFindBar1 As Core.AXFindBar
    Friend WithEvents LstValidate As Ixleza.Controls.IListView
    Friend WithEvents CboDruhDokladu As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cboTiskarna As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents chkZvolitTiskarnu As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents InboxControlStyler1 As Infragistics.Win.AppStyling.Runtime.InboxControlStyler
    Friend WithEvents UltraSplitter1 As Infragistics.Win.Misc.UltraSplitter
    Friend WithEvents UltraPanel1 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents UltraPanel2 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents UltraSplitter4 As Infragistics.Win.Misc.UltraSplitter
    Friend WithEvents spProtocol As Infragistics.Win.Misc.UltraSplitter
    Friend WithEvents UltraSplitter2 As Infragistics.Win.Misc.UltraSplitter
    Friend WithEvents UltraPanel3 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents UltraSplitter3 As Infragistics.Win.Misc.UltraSplitter
    Friend WithEvents Kontakty_Vystrahy1 As Ixleza.Partneri.ctlVystraha
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar

End Class
