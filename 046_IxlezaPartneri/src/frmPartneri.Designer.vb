Partial Class frmPartneri
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents IFormMainBar1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents ctlPartneri_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1_Fill_Panel As Infragistics.Win.Misc.UltraPanel
    Public WithEvents Grd As Core.IxleZaGrid
    Friend WithEvents IToolbar1 As Ixleza.Controls.IToolbar
    Friend WithEvents AxGridInfo1 As Core.AXGridInfo
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _Panel1_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents Synaptic_Kontakty_Slozky1 As Synaptic_Kontakty_Slozky
    Friend WithEvents CtlVzhled1 As Core.ctlVzhled
    Friend WithEvents IFormSplitter1 As Ixleza.Controls.IFormSplitter
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPartneri))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PagingInfo1 As Core.IxleZaGrid.PagingInfo = New Core.IxleZaGrid.PagingInfo
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("UltraToolbar1")
        Dim ControlContainerTool1 As Infragistics.Win.UltraWinToolbars.ControlContainerTool = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("ctlVzhled")
        Dim PopupMenuTool6 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("pmnTools")
        Dim GroupSetting2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("GroupSetting2")
        Dim Informace As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Informace")
        Dim Add1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim Edit As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Delete7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim SendMail As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SendMail")
        Dim Export As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Refresh As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Refresh")
        Dim Delete8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PopupMenuTool5 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("pmnTools")
        Dim Edit2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Add2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim Delete4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delete")
        Dim Merge As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Merge")
        Dim GroupSetting As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("GroupSetting2")
        Dim Informace2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Informace")
        Dim ViewCustomDiscountList As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ViewCustomDiscountList")
        Dim Export2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim EmailsRefresh As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("EmailsRefresh")
        Dim Refresh2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Refresh")
        Dim Add As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Edit1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Merge2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Merge")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Refresh1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Refresh")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Export1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Export")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim SetVlastnik As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SetVlastnik")
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim SetPriceArea As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SetPriceArea")
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim GroupSetting1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("GroupSetting2")
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim SetVlastnik1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SetVlastnik")
        Dim SetPriceArea1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SetPriceArea")
        Dim SetPriceList As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SetPriceList")
        Dim CenAkce_Odber As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CenAkce_Odber")
        Dim SetOrdersGroup As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SetOrdersGroup")
        Dim CopyPriceSetting As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CopyPriceSetting")
        Dim SetBonusProgram As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SetBonusProgram")
        Dim SetPevnyKurz As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SetPevnyKurz")
        Dim CRMLocate As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CRMLocate")
        Dim SetPriceList1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SetPriceList")
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ObratVyvoj As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ObratVyvoj")
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ZavazkyPohledavky As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ZavazkyPohledavky")
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DodatecneSlevy As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("DodatecneSlevy")
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Informace1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Informace")
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ObratVyvoj1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ObratVyvoj")
        Dim DodatecneSlevy1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("DodatecneSlevy")
        Dim ZavazkyPohledavky1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ZavazkyPohledavky")
        Dim SetOrdersGroup1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SetOrdersGroup")
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EmailsRefresh1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("EmailsRefresh")
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim SendMail1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SendMail")
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim CopyPriceSetting1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CopyPriceSetting")
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim SetBonusProgram1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SetBonusProgram")
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim SetPevnyKurz1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SetPevnyKurz")
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ViewCustomDiscountList1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ViewCustomDiscountList")
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim CRMLocate1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CRMLocate")
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim CenAkce_Odber1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CenAkce_Odber")
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ctlVzhled As Infragistics.Win.UltraWinToolbars.ControlContainerTool = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("ctlVzhled")
        Me.IFormMainBar1 = New Ixleza.Controls.IFormMainBar()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ctlPartneri_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel1_Fill_Panel = New Infragistics.Win.Misc.UltraPanel()
        Me.CtlVzhled1 = New Core.ctlVzhled()
        Me.Grd = New Core.IxleZaGrid()
        Me.AxGridInfo1 = New Core.AXGridInfo()
        Me._Panel1_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.IToolbar1 = New Ixleza.Controls.IToolbar()
        Me._Panel1_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Panel1_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._Panel1_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.Synaptic_Kontakty_Slozky1 = New Synaptic_Kontakty_Slozky()
        Me.IFormSplitter1 = New Ixleza.Controls.IFormSplitter()
        Me.Panel1.SuspendLayout()
        Me.ctlPartneri_Fill_Panel.ClientArea.SuspendLayout()
        Me.ctlPartneri_Fill_Panel.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1_Fill_Panel.ClientArea.SuspendLayout()
        Me.Panel1_Fill_Panel.SuspendLayout()
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.IToolbar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'IFormMainBar1
        '
        Me.IFormMainBar1.AutoTranslate = True
        Me.IFormMainBar1.BackgroundImage = CType(resources.GetObject("IFormMainBar1.BackgroundImage"), System.Drawing.Image)
        Me.IFormMainBar1.DateFrom = New Date(2016, 3, 26, 15, 44, 32, 536)
        Me.IFormMainBar1.DateTo = New Date(2016, 3, 26, 15, 44, 32, 536)
        Me.IFormMainBar1.DefaultSearchOptions = Ixleza.Controls.SearchOptions.NumericStringRegExp
        Me.IFormMainBar1.Description = ""
        Me.IFormMainBar1.Dock = System.Windows.Forms.DockStyle.Top
        Me.IFormMainBar1.FilterDateFrom = True
        Me.IFormMainBar1.FilterDateTo = True
        Me.IFormMainBar1.Image = Nothing
        Me.IFormMainBar1.ImageSize = New System.Drawing.Size(32, 32)
        Me.IFormMainBar1.Location = New System.Drawing.Point(0, 0)
        Me.IFormMainBar1.MainToolbar = Nothing
        Me.IFormMainBar1.Name = "IFormMainBar1"
        Me.IFormMainBar1.Padding = New System.Windows.Forms.Padding(10, 10, 0, 10)
        Me.IFormMainBar1.SearchText = ""
        Me.IFormMainBar1.Size = New System.Drawing.Size(1087, 35)
        Me.IFormMainBar1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.DontChange
        Me.IFormMainBar1.TabIndex = 1
        Me.IFormMainBar1.Text = "Adresář partnerů"
        Me.IFormMainBar1.ViewDateSelector = False
        Me.IFormMainBar1.ViewDateSelectorTo = False
        Me.IFormMainBar1.ViewGridLayoutButton = False
        Me.IFormMainBar1.ViewSearchField = True
        Me.IFormMainBar1.ViewShowButton = True
        Me.IFormMainBar1.ViewToolBox = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.ctlPartneri_Fill_Panel)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 35)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1087, 473)
        Me.Panel1.TabIndex = 2
        '
        'ctlPartneri_Fill_Panel
        '
        '
        'ctlPartneri_Fill_Panel.ClientArea
        '
        Me.ctlPartneri_Fill_Panel.ClientArea.Controls.Add(Me.Panel2)
        Me.ctlPartneri_Fill_Panel.ClientArea.Controls.Add(Me.IFormSplitter1)
        Me.ctlPartneri_Fill_Panel.ClientArea.Controls.Add(Me.Synaptic_Kontakty_Slozky1)
        Me.ctlPartneri_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.ctlPartneri_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ctlPartneri_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.ctlPartneri_Fill_Panel.Name = "ctlPartneri_Fill_Panel"
        Me.ctlPartneri_Fill_Panel.Size = New System.Drawing.Size(1087, 473)
        Me.ctlPartneri_Fill_Panel.TabIndex = 1
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Panel1_Fill_Panel)
        Me.Panel2.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Left)
        Me.Panel2.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Right)
        Me.Panel2.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Bottom)
        Me.Panel2.Controls.Add(Me._Panel1_Toolbars_Dock_Area_Top)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(280, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(807, 473)
        Me.Panel2.TabIndex = 0
        '
        'Panel1_Fill_Panel
        '
        '
        'Panel1_Fill_Panel.ClientArea
        '
        Me.Panel1_Fill_Panel.ClientArea.Controls.Add(Me.CtlVzhled1)
        Me.Panel1_Fill_Panel.ClientArea.Controls.Add(Me.Grd)
        Me.Panel1_Fill_Panel.ClientArea.Controls.Add(Me.AxGridInfo1)
        Me.Panel1_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Panel1_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1_Fill_Panel.Location = New System.Drawing.Point(0, 27)
        Me.Panel1_Fill_Panel.Name = "Panel1_Fill_Panel"
        Me.Panel1_Fill_Panel.Size = New System.Drawing.Size(807, 446)
        Me.Panel1_Fill_Panel.TabIndex = 0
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
        Me.CtlVzhled1.Location = New System.Drawing.Point(152, 57)
        Me.CtlVzhled1.Name = "CtlVzhled1"
        Me.CtlVzhled1.Size = New System.Drawing.Size(75, 22)
        Me.CtlVzhled1.TabIndex = 410
        '
        'Grd
        '
        Me.Grd.AddButtonText = "Nová položka"
        Me.Grd.ApprovingAutoCheck = False
        Me.Grd.ApprovingFieldDocument = ""
        Me.Grd.ApprovingFieldIndicator = ""
        Me.Grd.ApprovingVisibleFields = CType(resources.GetObject("Grd.ApprovingVisibleFields"), System.Collections.Generic.List(Of String))
        Me.Grd.AutoClipboard = True
        Me.Grd.AutoTranslate = True
        Me.Grd.CommandTimeout = 600000
        Me.IToolbar1.SetContextMenuUltra(Me.Grd, "pmnTools")
        Me.Grd.Cursor = System.Windows.Forms.Cursors.Default
        Me.Grd.DefaultClipboardColumn = ""
        Me.Grd.DefaultPageSize = 30000
        Me.Grd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grd.HoldSelection = True
        Me.Grd.iAdapter1 = Nothing
        Me.Grd.iAdapter2 = Nothing
        Me.Grd.iChildColumn = ""
        Me.Grd.iDataSet = Nothing
        Me.Grd.InfoPanelBackColor = System.Drawing.Color.WhiteSmoke
        Me.Grd.InfoPanelForeColor = System.Drawing.Color.DimGray
        Me.Grd.iParentColumn = ""
        Me.Grd.iQryFind = ""
        Me.Grd.iQryLevel1 = ""
        Me.Grd.iQryLevel2 = ""
        Me.Grd.IsSuspended = False
        Me.Grd.Location = New System.Drawing.Point(0, 0)
        Me.Grd.Name = "Grd"
        Me.Grd.NoItemsLabel = "Žádné položky ke zobrazení"
        PagingInfo1.ColumnForCount = "ID"
        PagingInfo1.ColumnSortOver = "Kod_Zbozi"
        PagingInfo1.CurrentPageIndex = 1
        PagingInfo1.PageSize = 30000
        PagingInfo1.Rows = 0
        Me.Grd.Pager = PagingInfo1
        Me.Grd.PagerEnabled = False
        Me.Grd.ProgressIndicator = Core.IxleZaGrid.ProgressIndicatorType.None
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
        Me.Grd.Size = New System.Drawing.Size(807, 424)
        Me.Grd.StyleSetName = "gridstyle1"
        Me.Grd.TabIndex = 276
        Me.Grd.UpdateMode = Infragistics.Win.UltraWinGrid.UpdateMode.OnRowChangeOrLostFocus
        Me.Grd.ViewAddButton = False
        '
        'AxGridInfo1
        '
        Me.AxGridInfo1.BackColor = System.Drawing.Color.White
        Me.AxGridInfo1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.AxGridInfo1.ForeColor = System.Drawing.Color.Black
        Me.AxGridInfo1.Grid = Me.Grd
        Me.AxGridInfo1.Location = New System.Drawing.Point(0, 424)
        Me.AxGridInfo1.Margin = New System.Windows.Forms.Padding(0)
        Me.AxGridInfo1.Name = "AxGridInfo1"
        Me.AxGridInfo1.Size = New System.Drawing.Size(807, 22)
        Me.AxGridInfo1.TabIndex = 409
        Me.AxGridInfo1.ViewHidden = True
        Me.AxGridInfo1.ViewSelected = False
        Me.AxGridInfo1.ViewTimer = False
        Me.AxGridInfo1.ViewTotal = True
        Me.AxGridInfo1.ViewVisible = True
        '
        '_Panel1_Toolbars_Dock_Area_Left
        '
        Me._Panel1_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._Panel1_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._Panel1_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 27)
        Me._Panel1_Toolbars_Dock_Area_Left.Name = "_Panel1_Toolbars_Dock_Area_Left"
        Me._Panel1_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 446)
        Me._Panel1_Toolbars_Dock_Area_Left.ToolbarsManager = Me.IToolbar1
        '
        'IToolbar1
        '
        Me.IToolbar1.AutoTranslate = True
        Me.IToolbar1.DesignerFlags = 1
        Me.IToolbar1.DockWithinContainer = Me.Panel2
        Me.IToolbar1.LockToolbars = True
        Me.IToolbar1.MdiMergeable = False
        Me.IToolbar1.RuntimeCustomizationOptions = Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.None
        Me.IToolbar1.ShowFullMenusDelay = 500
        Me.IToolbar1.ShowMenuShadows = Infragistics.Win.DefaultableBoolean.[True]
        Me.IToolbar1.ShowQuickCustomizeButton = False
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        ControlContainerTool1.ControlName = "CtlVzhled1"
        ControlContainerTool1.InstanceProps.IsFirstInGroup = True
        PopupMenuTool6.InstanceProps.IsFirstInGroup = True
        Add1.InstanceProps.IsFirstInGroup = True
        Delete7.InstanceProps.IsFirstInGroup = True
        SendMail.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ControlContainerTool1, PopupMenuTool6, GroupSetting2, Informace, Add1, Edit, Delete7, SendMail, Export, Refresh})
        UltraToolbar1.Text = "UltraToolbar1"
        Me.IToolbar1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.IToolbar1.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.IToolbar1.ToolbarSettings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        Me.IToolbar1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.IToolbar1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.Edges
        Me.IToolbar1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance2.Image = resources.GetObject("Appearance2.Image")
        Delete8.SharedPropsInternal.AppearancesSmall.Appearance = Appearance2
        Delete8.SharedPropsInternal.Caption = "Odstranit"
        Delete8.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        Delete8.SharedPropsInternal.Tag = "<LS:973#>"
        PopupMenuTool5.SharedPropsInternal.Caption = "Možnosti"
        PopupMenuTool5.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        Add2.InstanceProps.IsFirstInGroup = True
        Merge.InstanceProps.IsFirstInGroup = True
        GroupSetting.InstanceProps.IsFirstInGroup = True
        Export2.InstanceProps.IsFirstInGroup = True
        EmailsRefresh.InstanceProps.IsFirstInGroup = True
        Refresh2.InstanceProps.IsFirstInGroup = True
        PopupMenuTool5.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Edit2, Add2, Delete4, Merge, GroupSetting, Informace2, ViewCustomDiscountList, Export2, EmailsRefresh, Refresh2})
        Appearance3.Image = resources.GetObject("Appearance3.Image")
        Add.SharedPropsInternal.AppearancesSmall.Appearance = Appearance3
        Add.SharedPropsInternal.Caption = "Nová"
        Add.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        Add.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.Ins
        Add.SharedPropsInternal.Tag = "<LS:974#>"
        Appearance4.FontData.BoldAsString = "True"
        Appearance4.Image = resources.GetObject("Appearance4.Image")
        Edit1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance4
        Edit1.SharedPropsInternal.Caption = "Otevřít"
        Edit1.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Edit1.SharedPropsInternal.Tag = "<LS:975#>"
        Appearance5.Image = resources.GetObject("Appearance5.Image")
        Merge2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance5
        Merge2.SharedPropsInternal.Caption = "Sloučit označenou kartu s jinou kartou"
        Merge2.SharedPropsInternal.Tag = "<LS:976#>"
        Appearance6.Image = resources.GetObject("Appearance6.Image")
        Refresh1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance6
        Refresh1.SharedPropsInternal.Caption = "Aktualizovat"
        Refresh1.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlR
        Refresh1.SharedPropsInternal.Tag = "<LS:977#>"
        Appearance7.Image = resources.GetObject("Appearance7.Image")
        Export1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance7
        Export1.SharedPropsInternal.Caption = "Export"
        Export1.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Export1.SharedPropsInternal.Tag = "<LS:978#>"
        Appearance8.Image = resources.GetObject("Appearance8.Image")
        SetVlastnik.SharedPropsInternal.AppearancesSmall.Appearance = Appearance8
        SetVlastnik.SharedPropsInternal.Caption = "Nastavit vlastníka karty (obchodníka)"
        SetVlastnik.SharedPropsInternal.Tag = "<LS:979#>"
        Appearance9.Image = resources.GetObject("Appearance9.Image")
        SetPriceArea.SharedPropsInternal.AppearancesSmall.Appearance = Appearance9
        SetPriceArea.SharedPropsInternal.Caption = "Nastavit regionální ceník"
        SetPriceArea.SharedPropsInternal.Tag = "<LS:980#>"
        Appearance10.Image = resources.GetObject("Appearance10.Image")
        GroupSetting1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance10
        GroupSetting1.SharedPropsInternal.Caption = "Nástroje"
        GroupSetting1.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyInMenus
        GroupSetting1.SharedPropsInternal.Tag = "<LS:981#>"
        SetPriceArea1.InstanceProps.IsFirstInGroup = True
        SetOrdersGroup.InstanceProps.IsFirstInGroup = True
        CopyPriceSetting.InstanceProps.IsFirstInGroup = True
        SetBonusProgram.InstanceProps.IsFirstInGroup = True
        CRMLocate.InstanceProps.IsFirstInGroup = True
        GroupSetting1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {SetVlastnik1, SetPriceArea1, SetPriceList, CenAkce_Odber, SetOrdersGroup, CopyPriceSetting, SetBonusProgram, SetPevnyKurz, CRMLocate})
        Appearance11.Image = resources.GetObject("Appearance11.Image")
        SetPriceList1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance11
        SetPriceList1.SharedPropsInternal.Caption = "Nastavit cenovou hladinu"
        SetPriceList1.SharedPropsInternal.Tag = "<LS:982#>"
        Appearance12.Image = resources.GetObject("Appearance12.Image")
        ObratVyvoj.SharedPropsInternal.AppearancesSmall.Appearance = Appearance12
        ObratVyvoj.SharedPropsInternal.Caption = "Vývoj obratu "
        ObratVyvoj.SharedPropsInternal.Tag = "<LS:983#>"
        Appearance13.Image = resources.GetObject("Appearance13.Image")
        ZavazkyPohledavky.SharedPropsInternal.AppearancesSmall.Appearance = Appearance13
        ZavazkyPohledavky.SharedPropsInternal.Caption = "Závazky a pohledávky"
        ZavazkyPohledavky.SharedPropsInternal.Tag = "<LS:984#>"
        Appearance14.Image = resources.GetObject("Appearance14.Image")
        DodatecneSlevy.SharedPropsInternal.AppearancesSmall.Appearance = Appearance14
        DodatecneSlevy.SharedPropsInternal.Caption = "Přehled dodatečných slev"
        DodatecneSlevy.SharedPropsInternal.Tag = "<LS:985#>"
        Appearance15.Image = resources.GetObject("Appearance15.Image")
        Informace1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance15
        Informace1.SharedPropsInternal.Caption = "Informace"
        Informace1.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyInMenus
        Informace1.SharedPropsInternal.Tag = "<LS:986#>"
        Informace1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ObratVyvoj1, DodatecneSlevy1, ZavazkyPohledavky1})
        Appearance16.Image = resources.GetObject("Appearance16.Image")
        SetOrdersGroup1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance16
        SetOrdersGroup1.SharedPropsInternal.Caption = "Nastavit skupinu pro objednávky"
        SetOrdersGroup1.SharedPropsInternal.Tag = "<LS:987#>"
        Appearance17.Image = resources.GetObject("Appearance17.Image")
        EmailsRefresh1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance17
        EmailsRefresh1.SharedPropsInternal.Caption = "Aktualizovat seznam emailových adres "
        EmailsRefresh1.SharedPropsInternal.Tag = "<LS:3094#>"
        Appearance18.Image = resources.GetObject("Appearance18.Image")
        SendMail1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance18
        SendMail1.SharedPropsInternal.Caption = "Odeslat email"
        SendMail1.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        SendMail1.SharedPropsInternal.Tag = "<LS:3103#>"
        Appearance19.Image = resources.GetObject("Appearance19.Image")
        CopyPriceSetting1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance19
        CopyPriceSetting1.SharedPropsInternal.Caption = "Kopírovat nastavení cen od jiného partnera"
        Appearance20.Image = resources.GetObject("Appearance20.Image")
        SetBonusProgram1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance20
        SetBonusProgram1.SharedPropsInternal.Caption = "Nastavit bonusový program"
        Appearance21.Image = resources.GetObject("Appearance21.Image")
        SetPevnyKurz1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance21
        SetPevnyKurz1.SharedPropsInternal.Caption = "Nastavit pevný kurz"
        Appearance22.Image = My.Resources.Resources.Info_16__2_
        ViewCustomDiscountList1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance22
        ViewCustomDiscountList1.SharedPropsInternal.Caption = "Přehled dodatečných slev"
        Appearance23.Image = My.Resources.Resources.Ciselnik_16
        CRMLocate1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance23
        CRMLocate1.SharedPropsInternal.Caption = "CRM zařazení"
        Appearance24.Image = My.Resources.Resources.Ciselnik_16
        CenAkce_Odber1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance24
        CenAkce_Odber1.SharedPropsInternal.Caption = "Povolit/zakázat cenové akce u odběratele"
        ctlVzhled.ControlName = "CtlVzhled1"
        Me.IToolbar1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Delete8, PopupMenuTool5, Add, Edit1, Merge2, Refresh1, Export1, SetVlastnik, SetPriceArea, GroupSetting1, SetPriceList1, ObratVyvoj, ZavazkyPohledavky, DodatecneSlevy, Informace1, SetOrdersGroup1, EmailsRefresh1, SendMail1, CopyPriceSetting1, SetBonusProgram1, SetPevnyKurz1, ViewCustomDiscountList1, CRMLocate1, CenAkce_Odber1, ctlVzhled})
        '
        '_Panel1_Toolbars_Dock_Area_Right
        '
        Me._Panel1_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._Panel1_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._Panel1_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(807, 27)
        Me._Panel1_Toolbars_Dock_Area_Right.Name = "_Panel1_Toolbars_Dock_Area_Right"
        Me._Panel1_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 446)
        Me._Panel1_Toolbars_Dock_Area_Right.ToolbarsManager = Me.IToolbar1
        '
        '_Panel1_Toolbars_Dock_Area_Bottom
        '
        Me._Panel1_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._Panel1_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._Panel1_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 473)
        Me._Panel1_Toolbars_Dock_Area_Bottom.Name = "_Panel1_Toolbars_Dock_Area_Bottom"
        Me._Panel1_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(807, 0)
        Me._Panel1_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.IToolbar1
        '
        '_Panel1_Toolbars_Dock_Area_Top
        '
        Me._Panel1_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._Panel1_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._Panel1_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._Panel1_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._Panel1_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._Panel1_Toolbars_Dock_Area_Top.Name = "_Panel1_Toolbars_Dock_Area_Top"
        Me._Panel1_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(807, 27)
        Me._Panel1_Toolbars_Dock_Area_Top.ToolbarsManager = Me.IToolbar1
        '
        'Synaptic_Kontakty_Slozky1
        '
        Me.Synaptic_Kontakty_Slozky1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Synaptic_Kontakty_Slozky1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Synaptic_Kontakty_Slozky1.Location = New System.Drawing.Point(0, 0)
        Me.Synaptic_Kontakty_Slozky1.Name = "Synaptic_Kontakty_Slozky1"
        Me.Synaptic_Kontakty_Slozky1.SelectedFolder = -1
        Me.Synaptic_Kontakty_Slozky1.Size = New System.Drawing.Size(274, 473)
        Me.Synaptic_Kontakty_Slozky1.TabIndex = 409
        Me.Synaptic_Kontakty_Slozky1.View = Synaptic_Kontakty_Slozky.ViewMode.HideCheckboxes
        Me.Synaptic_Kontakty_Slozky1.ViewArchivedNodes = True
        Me.Synaptic_Kontakty_Slozky1.ViewCount = True
        Me.Synaptic_Kontakty_Slozky1.ViewTools = True
        '
        'IFormSplitter1
        '
        Me.IFormSplitter1.BackColor = System.Drawing.Color.FromArgb(CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer), CType(CType(235, Byte), Integer))
        Me.IFormSplitter1.Location = New System.Drawing.Point(274, 0)
        Me.IFormSplitter1.Name = "IFormSplitter1"
        Me.IFormSplitter1.RestoreExtent = 0
        Me.IFormSplitter1.Size = New System.Drawing.Size(6, 473)
        Me.IFormSplitter1.TabIndex = 412
        Me.IFormSplitter1.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'frmPartneri
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(1087, 508)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.IFormMainBar1)
        Me.Name = "frmPartneri"
        Me.Text = "Adresář partnerů"
        Me.Panel1.ResumeLayout(False)
        Me.ctlPartneri_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.ctlPartneri_Fill_Panel.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel1_Fill_Panel.ClientArea.ResumeLayout(False)
        Me.Panel1_Fill_Panel.ResumeLayout(False)
        CType(Me.Grd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.IToolbar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
