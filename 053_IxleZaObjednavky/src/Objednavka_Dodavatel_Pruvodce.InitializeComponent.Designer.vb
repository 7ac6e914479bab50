Partial Class Objednavka_Dodavatel_Pruvodce
    Inherits Ixleza.Controls.IForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraListViewGroup3 As Infragistics.Win.UltraWinListView.UltraListViewGroup = New Infragistics.Win.UltraWinListView.UltraListViewGroup
        Dim UltraListViewGroup4 As Infragistics.Win.UltraWinListView.UltraListViewGroup = New Infragistics.Win.UltraWinListView.UltraListViewGroup
        Dim UltraListViewSubItemColumn1 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("Nazev")
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraListViewSubItemColumn2 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("SubItemColumn 0")
        Dim UltraListViewSubItemColumn3 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("SubItemColumn 1")
        Dim UltraListViewSubItemColumn4 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("SubItemColumn 2")
        Dim UltraListViewSubItemColumn5 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("SubItemColumn 3")
        Dim UltraListViewSubItemColumn6 As Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn = New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn("SubItemColumn 4")
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab16 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab17 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab18 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab11 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab12 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab19 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab20 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.AX_Zakaznik1 = New Ixleza.Partneri.ctlPartner
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label5 = New Ixleza.Controls.ILabel
        Me.nm_Kurz = New Ixleza.Controls.INumericEditor
        Me.lblSlevaProc = New Ixleza.Controls.ILabel
        Me.CboMena = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.chkSamostatneObjednavky = New Ixleza.Controls.IStandardCheckBox
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.Label1 = New Ixleza.Controls.ILabel
        Me.OptPrazdna = New Ixleza.Controls.IStandardOption
        Me.OptPruvodce = New Ixleza.Controls.IStandardOption
        Me.Label2 = New Ixleza.Controls.ILabel
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.lstSklady = New Ixleza.Controls.IListView
        Me.UltraLabel4 = New Ixleza.Controls.ILabel
        Me.UltraLabel3 = New Ixleza.Controls.ILabel
        Me.ChkObjSkladu = New Ixleza.Controls.IStandardCheckBox
        Me.ChkSloucit = New Ixleza.Controls.IStandardCheckBox
        Me.OptDoplnitDo_Maxima = New Ixleza.Controls.IStandardOption
        Me.OptMaxPodMinim = New Ixleza.Controls.IStandardOption
        Me.OptDoplnitDo_Minima = New Ixleza.Controls.IStandardOption
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.cboStrediskoObjednavek = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.chkVsechnaStrediska = New Ixleza.Controls.IStandardCheckBox
        Me.UltraLabel5 = New Ixleza.Controls.ILabel
        Me.Label4 = New Ixleza.Controls.ILabel
        Me.Label3 = New Ixleza.Controls.ILabel
        Me.ChkObjOdberatelu = New Ixleza.Controls.IStandardCheckBox
        Me.OptObjOdber_Vsechny = New Ixleza.Controls.IStandardOption
        Me.OptObjOdber_Neobjednane = New Ixleza.Controls.IStandardOption
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.lstDoklady = New System.Windows.Forms.ListView
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.chkRozdilovaObjednavkaDoklady = New Ixleza.Controls.IStandardCheckBox
        Me.InfoLabel1 = New Core.InfoLabel
        Me.UltraLabel9 = New Ixleza.Controls.ILabel
        Me.UltraTabPageControl9 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.lstObjednavkyOdecet = New Ixleza.Controls.IListView
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.chkZobrazitVsechnyStrediska = New Ixleza.Controls.IStandardCheckBox
        Me.chkRozdilovaObjednavka = New Ixleza.Controls.IStandardCheckBox
        Me.UltraLabel6 = New Ixleza.Controls.ILabel
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.lblImportInfo_1 = New Ixleza.Controls.ILabel
        Me.UltraProgressBar1 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar
        Me.lblImportInfo_2 = New Ixleza.Controls.ILabel
        Me.UltraProgressBar2 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar
        Me.lblImportInfo_3 = New Ixleza.Controls.ILabel
        Me.UltraProgressBar3 = New Infragistics.Win.UltraWinProgressBar.UltraProgressBar
        Me.UltraLabel8 = New Ixleza.Controls.ILabel
        Me.UltraTabControl1 = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.BtnCancel = New Ixleza.Controls.IStandardButton
        Me.BtnNext = New Ixleza.Controls.IStandardButton
        Me.BtnPrev = New Ixleza.Controls.IStandardButton
        Me.Objednavka_Dodavatel_Pruvodce_Fill_Panel = New System.Windows.Forms.Panel
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.chkOtevritObjednavky = New Ixleza.Controls.IStandardCheckBox
        Me.UltraLabel7 = New Ixleza.Controls.ILabel
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar
        Me.UltraTabPageControl1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.nm_Kurz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CboMena, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl6.SuspendLayout()
        CType(Me.chkSamostatneObjednavky, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.lstSklady, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkObjSkladu, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkSloucit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl4.SuspendLayout()
        CType(Me.cboStrediskoObjednavek, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkVsechnaStrediska, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkObjOdberatelu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.chkRozdilovaObjednavkaDoklady, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl9.SuspendLayout()
        CType(Me.lstObjednavkyOdecet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.chkZobrazitVsechnyStrediska, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkRozdilovaObjednavka, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        Me.Objednavka_Dodavatel_Pruvodce_Fill_Panel.SuspendLayout()
        Me.Panel6.SuspendLayout()
        CType(Me.chkOtevritObjednavky, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.AX_Zakaznik1)
        Me.UltraTabPageControl1.Controls.Add(Me.UltraLabel1)
        Me.UltraTabPageControl1.Controls.Add(Me.Panel1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(890, 388)
        '
        'AX_Zakaznik1
        '
        Me.AX_Zakaznik1.BackColor = System.Drawing.Color.Transparent
        Me.AX_Zakaznik1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AX_Zakaznik1.HledanyText = ""
        Me.AX_Zakaznik1.HoldSearchHistory = False
        Me.AX_Zakaznik1.IDKontakt = -1
        Me.AX_Zakaznik1.Location = New System.Drawing.Point(0, 20)
        Me.AX_Zakaznik1.Name = "AX_Zakaznik1"
        Me.AX_Zakaznik1.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.AX_Zakaznik1.Popisek_NazevFirmy = "Název :"
        Me.AX_Zakaznik1.Size = New System.Drawing.Size(890, 328)
        Me.AX_Zakaznik1.TabIndex = 0
        Me.AX_Zakaznik1.ToolsVisible = True
        Me.AX_Zakaznik1.ViewAddButton = True
        Me.AX_Zakaznik1.ViewAdresa = True
        Me.AX_Zakaznik1.ViewBankUcty = False
        Me.AX_Zakaznik1.ViewClearButton = True
        Me.AX_Zakaznik1.ViewDopravy = False
        Me.AX_Zakaznik1.ViewFormyUhrady = False
        Me.AX_Zakaznik1.ViewHledani = True
        Me.AX_Zakaznik1.ViewIcoDic = True
        Me.AX_Zakaznik1.ViewLokace = True
        Me.AX_Zakaznik1.ViewMena = False
        Me.AX_Zakaznik1.ViewMesto = True
        Me.AX_Zakaznik1.ViewNazev = True
        Me.AX_Zakaznik1.ViewPrijemce = False
        Me.AX_Zakaznik1.ViewProvozovny = False
        Me.AX_Zakaznik1.ViewStat = True
        Me.AX_Zakaznik1.ViewVystrahy = True
        Me.AX_Zakaznik1.ViewZkratka = True
        '
        'UltraLabel1
        '
        Appearance24.FontData.BoldAsString = "True"
        Appearance24.FontData.Name = "Tahoma"
        Appearance24.TextHAlignAsString = "Left"
        Appearance24.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = Appearance24
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel1.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel1.Size = New System.Drawing.Size(890, 20)
        Me.UltraLabel1.TabIndex = 309
        Me.UltraLabel1.Tag = "<LS:85#>"
        Me.UltraLabel1.Text = "Výběr dodavatele :"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.nm_Kurz)
        Me.Panel1.Controls.Add(Me.lblSlevaProc)
        Me.Panel1.Controls.Add(Me.CboMena)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 348)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(890, 40)
        Me.Panel1.TabIndex = 1
        '
        'Label5
        '
        Appearance2.TextHAlignAsString = "Right"
        Appearance2.TextVAlignAsString = "Middle"
        Me.Label5.Appearance = Appearance2
        Me.Label5.AutoTranslate = True
        Me.Label5.Location = New System.Drawing.Point(6, 10)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(207, 20)
        Me.Label5.TabIndex = 309
        Me.Label5.Tag = "<LS:61#>"
        Me.Label5.Text = "Měna nákupního ceníku dodavatele :"
        '
        'nm_Kurz
        '
        Me.nm_Kurz.AcceptNegative = False
        Appearance3.BorderColor = System.Drawing.Color.Silver
        Me.nm_Kurz.Appearance = Appearance3
        Me.nm_Kurz.AutoSize = False
        Me.nm_Kurz.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Kurz.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.nm_Kurz.FormatString = "##0.0000"
        Me.nm_Kurz.IsCurrencyEditor = False
        Me.nm_Kurz.Location = New System.Drawing.Point(403, 10)
        Me.nm_Kurz.MaskInput = "nnnn.nnnn"
        Me.nm_Kurz.Name = "nm_Kurz"
        Me.nm_Kurz.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Kurz.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Kurz.Size = New System.Drawing.Size(74, 20)
        Me.nm_Kurz.TabIndex = 307
        '
        'lblSlevaProc
        '
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Middle"
        Me.lblSlevaProc.Appearance = Appearance1
        Me.lblSlevaProc.AutoTranslate = True
        Me.lblSlevaProc.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblSlevaProc.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSlevaProc.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSlevaProc.Location = New System.Drawing.Point(301, 10)
        Me.lblSlevaProc.Name = "lblSlevaProc"
        Me.lblSlevaProc.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSlevaProc.Size = New System.Drawing.Size(100, 20)
        Me.lblSlevaProc.TabIndex = 308
        Me.lblSlevaProc.Tag = "<LS:62#>"
        Me.lblSlevaProc.Text = "Přepočítací kurz :"
        '
        'CboMena
        '
        Appearance12.BorderColor = System.Drawing.Color.Silver
        Me.CboMena.Appearance = Appearance12
        Me.CboMena.AutoSize = False
        Me.CboMena.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.CboMena.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.CboMena.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboMena.Location = New System.Drawing.Point(219, 10)
        Me.CboMena.Name = "CboMena"
        Me.CboMena.Size = New System.Drawing.Size(74, 20)
        Me.CboMena.TabIndex = 306
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Controls.Add(Me.chkSamostatneObjednavky)
        Me.UltraTabPageControl6.Controls.Add(Me.UltraLabel2)
        Me.UltraTabPageControl6.Controls.Add(Me.Label1)
        Me.UltraTabPageControl6.Controls.Add(Me.OptPrazdna)
        Me.UltraTabPageControl6.Controls.Add(Me.OptPruvodce)
        Me.UltraTabPageControl6.Controls.Add(Me.Label2)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(890, 395)
        '
        'chkSamostatneObjednavky
        '
        Appearance11.FontData.BoldAsString = "True"
        Appearance11.FontData.Name = "Tahoma"
        Me.chkSamostatneObjednavky.Appearance = Appearance11
        Me.chkSamostatneObjednavky.AutoTranslate = True
        Me.chkSamostatneObjednavky.Location = New System.Drawing.Point(36, 229)
        Me.chkSamostatneObjednavky.Name = "chkSamostatneObjednavky"
        Me.chkSamostatneObjednavky.Size = New System.Drawing.Size(660, 18)
        Me.chkSamostatneObjednavky.TabIndex = 314
        Me.chkSamostatneObjednavky.Tag = "<LS:60#>"
        Me.chkSamostatneObjednavky.Text = "Vytvořit samostatnou objednávku na sklad a pro každou skupinu zákazníků"
        '
        'UltraLabel2
        '
        Appearance9.FontData.BoldAsString = "True"
        Appearance9.FontData.Name = "Tahoma"
        Appearance9.TextHAlignAsString = "Left"
        Appearance9.TextVAlignAsString = "Middle"
        Me.UltraLabel2.Appearance = Appearance9
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel2.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel2.Size = New System.Drawing.Size(890, 20)
        Me.UltraLabel2.TabIndex = 310
        Me.UltraLabel2.Tag = "<LS:84#>"
        Me.UltraLabel2.Text = "Způsob vytvoření objednávky :"
        '
        'Label1
        '
        Appearance10.ImageVAlign = Infragistics.Win.VAlign.Top
        Me.Label1.Appearance = Appearance10
        Me.Label1.AutoTranslate = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label1.Location = New System.Drawing.Point(36, 58)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(422, 88)
        Me.Label1.TabIndex = 10
        Me.Label1.Tag = "<LS:57#>"
        Me.Label1.Text = "Vytvoří prázdou objednávku u dodavatele, kde bude potřeba objednávané položky ruč" & _
            "ně vložit."
        '
        'OptPrazdna
        '
        Me.OptPrazdna.AutoTranslate = True
        Me.OptPrazdna.Checked = True
        Me.OptPrazdna.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.OptPrazdna.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.OptPrazdna.Location = New System.Drawing.Point(20, 38)
        Me.OptPrazdna.Name = "OptPrazdna"
        Me.OptPrazdna.Size = New System.Drawing.Size(438, 18)
        Me.OptPrazdna.TabIndex = 8
        Me.OptPrazdna.TabStop = True
        Me.OptPrazdna.Tag = "<LS:56#>"
        Me.OptPrazdna.Text = "Vytvořit prázdnou objednávku"
        '
        'OptPruvodce
        '
        Me.OptPruvodce.AutoTranslate = True
        Me.OptPruvodce.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.OptPruvodce.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.OptPruvodce.Location = New System.Drawing.Point(20, 150)
        Me.OptPruvodce.Name = "OptPruvodce"
        Me.OptPruvodce.Size = New System.Drawing.Size(438, 20)
        Me.OptPruvodce.TabIndex = 9
        Me.OptPruvodce.Tag = "<LS:58#>"
        Me.OptPruvodce.Text = "Vytvořit objednávku pomocí průvodce"
        '
        'Label2
        '
        Appearance8.ImageVAlign = Infragistics.Win.VAlign.Top
        Me.Label2.Appearance = Appearance8
        Me.Label2.AutoTranslate = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label2.Location = New System.Drawing.Point(36, 174)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(422, 88)
        Me.Label2.TabIndex = 11
        Me.Label2.Tag = "<LS:59#>"
        Me.Label2.Text = "Vytvoření objednávky u dodavatele pomocí průvodce umožní do objednávky automaticky" & _
            "  zahrnout nedostatky skladových zásob dle nastavených minim a maxim, nevyřízen" & _
            "é objednávky odběratelů atd."
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.lstSklady)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel4)
        Me.UltraTabPageControl2.Controls.Add(Me.UltraLabel3)
        Me.UltraTabPageControl2.Controls.Add(Me.ChkObjSkladu)
        Me.UltraTabPageControl2.Controls.Add(Me.ChkSloucit)
        Me.UltraTabPageControl2.Controls.Add(Me.OptDoplnitDo_Maxima)
        Me.UltraTabPageControl2.Controls.Add(Me.OptMaxPodMinim)
        Me.UltraTabPageControl2.Controls.Add(Me.OptDoplnitDo_Minima)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(890, 395)
        '
        'lstSklady
        '
        Appearance13.BorderColor = System.Drawing.Color.Silver
        Me.lstSklady.Appearance = Appearance13
        Me.lstSklady.AutoTranslate = True
        Me.lstSklady.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.lstSklady.Location = New System.Drawing.Point(412, 41)
        Me.lstSklady.MainColumn.Text = "Číslo"
        Me.lstSklady.MainColumn.Width = 50
        Me.lstSklady.Name = "lstSklady"
        Me.lstSklady.Size = New System.Drawing.Size(447, 315)
        UltraListViewSubItemColumn1.Key = "Nazev"
        UltraListViewSubItemColumn1.Text = "Název skladu"
        UltraListViewSubItemColumn1.Width = 250
        Me.lstSklady.SubItemColumns.AddRange(New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn() {UltraListViewSubItemColumn1})
        Me.lstSklady.TabIndex = 313
        Me.lstSklady.Text = "lstSklady"
        Me.lstSklady.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.lstSklady.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Details
        Me.lstSklady.ViewSettingsDetails.AutoFitColumns = Infragistics.Win.UltraWinListView.AutoFitColumns.ResizeAllColumns
        Me.lstSklady.ViewSettingsDetails.CheckBoxStyle = Infragistics.Win.UltraWinListView.CheckBoxStyle.CheckBox
        Me.lstSklady.ViewSettingsDetails.ColumnHeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.None
        '
        'UltraLabel4
        '
        Appearance14.ForeColor = System.Drawing.Color.Gray
        Appearance14.ImageVAlign = Infragistics.Win.VAlign.Top
        Me.UltraLabel4.Appearance = Appearance14
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel4.Location = New System.Drawing.Point(54, 145)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(277, 61)
        Me.UltraLabel4.TabIndex = 311
        Me.UltraLabel4.Tag = "<LS:68#>"
        Me.UltraLabel4.Text = "V případě nedostatku skladové zásoby zohlední, zda není dostatečné množství na ka" & _
            "rtách jiných dodavatelů ve skupině."
        '
        'UltraLabel3
        '
        Appearance15.FontData.BoldAsString = "True"
        Appearance15.FontData.Name = "Tahoma"
        Appearance15.TextHAlignAsString = "Left"
        Appearance15.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance15
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel3.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel3.Size = New System.Drawing.Size(890, 20)
        Me.UltraLabel3.TabIndex = 310
        Me.UltraLabel3.Tag = "<LS:86#>"
        Me.UltraLabel3.Text = "Zohlednění skladových zásob :"
        '
        'ChkObjSkladu
        '
        Me.ChkObjSkladu.AutoTranslate = True
        Me.ChkObjSkladu.Checked = True
        Me.ChkObjSkladu.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkObjSkladu.Location = New System.Drawing.Point(21, 41)
        Me.ChkObjSkladu.Name = "ChkObjSkladu"
        Me.ChkObjSkladu.Size = New System.Drawing.Size(304, 18)
        Me.ChkObjSkladu.TabIndex = 26
        Me.ChkObjSkladu.Tag = "<LS:63#>"
        Me.ChkObjSkladu.Text = "Zahrnout nedostatky skladových zásob ve skladě :"
        '
        'ChkSloucit
        '
        Me.ChkSloucit.AutoTranslate = True
        Me.ChkSloucit.Location = New System.Drawing.Point(37, 121)
        Me.ChkSloucit.Name = "ChkSloucit"
        Me.ChkSloucit.Size = New System.Drawing.Size(428, 18)
        Me.ChkSloucit.TabIndex = 25
        Me.ChkSloucit.Tag = "<LS:67#>"
        Me.ChkSloucit.Text = "Sloučit množství shodných karet různých dodavatelů"
        '
        'OptDoplnitDo_Maxima
        '
        Me.OptDoplnitDo_Maxima.AutoTranslate = True
        Me.OptDoplnitDo_Maxima.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.OptDoplnitDo_Maxima.Location = New System.Drawing.Point(37, 79)
        Me.OptDoplnitDo_Maxima.Name = "OptDoplnitDo_Maxima"
        Me.OptDoplnitDo_Maxima.Size = New System.Drawing.Size(428, 18)
        Me.OptDoplnitDo_Maxima.TabIndex = 11
        Me.OptDoplnitDo_Maxima.Tag = "<LS:65#>"
        Me.OptDoplnitDo_Maxima.Text = "Doplnit do maxima"
        '
        'OptMaxPodMinim
        '
        Me.OptMaxPodMinim.AutoTranslate = True
        Me.OptMaxPodMinim.Checked = True
        Me.OptMaxPodMinim.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.OptMaxPodMinim.Location = New System.Drawing.Point(37, 97)
        Me.OptMaxPodMinim.Name = "OptMaxPodMinim"
        Me.OptMaxPodMinim.Size = New System.Drawing.Size(428, 18)
        Me.OptMaxPodMinim.TabIndex = 12
        Me.OptMaxPodMinim.TabStop = True
        Me.OptMaxPodMinim.Tag = "<LS:66#>"
        Me.OptMaxPodMinim.Text = "Doplnit do maxima jen je-li pod minimem"
        '
        'OptDoplnitDo_Minima
        '
        Me.OptDoplnitDo_Minima.AutoTranslate = True
        Me.OptDoplnitDo_Minima.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.OptDoplnitDo_Minima.Location = New System.Drawing.Point(37, 61)
        Me.OptDoplnitDo_Minima.Name = "OptDoplnitDo_Minima"
        Me.OptDoplnitDo_Minima.Size = New System.Drawing.Size(428, 18)
        Me.OptDoplnitDo_Minima.TabIndex = 10
        Me.OptDoplnitDo_Minima.Tag = "<LS:64#>"
        Me.OptDoplnitDo_Minima.Text = "Doplnit do minima"
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.cboStrediskoObjednavek)
        Me.UltraTabPageControl4.Controls.Add(Me.chkVsechnaStrediska)
        Me.UltraTabPageControl4.Controls.Add(Me.UltraLabel5)
        Me.UltraTabPageControl4.Controls.Add(Me.Label4)
        Me.UltraTabPageControl4.Controls.Add(Me.Label3)
        Me.UltraTabPageControl4.Controls.Add(Me.ChkObjOdberatelu)
        Me.UltraTabPageControl4.Controls.Add(Me.OptObjOdber_Vsechny)
        Me.UltraTabPageControl4.Controls.Add(Me.OptObjOdber_Neobjednane)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(890, 395)
        '
        'cboStrediskoObjednavek
        '
        Appearance36.BorderColor = System.Drawing.Color.Silver
        Me.cboStrediskoObjednavek.Appearance = Appearance36
        Me.cboStrediskoObjednavek.AutoSize = False
        Me.cboStrediskoObjednavek.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.cboStrediskoObjednavek.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.cboStrediskoObjednavek.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.cboStrediskoObjednavek.Location = New System.Drawing.Point(352, 239)
        Me.cboStrediskoObjednavek.Name = "cboStrediskoObjednavek"
        Me.cboStrediskoObjednavek.Size = New System.Drawing.Size(346, 20)
        Me.cboStrediskoObjednavek.TabIndex = 313
        '
        'chkVsechnaStrediska
        '
        Appearance21.FontData.BoldAsString = "True"
        Appearance21.FontData.Name = "Tahoma"
        Me.chkVsechnaStrediska.Appearance = Appearance21
        Me.chkVsechnaStrediska.AutoTranslate = True
        Me.chkVsechnaStrediska.Location = New System.Drawing.Point(61, 239)
        Me.chkVsechnaStrediska.Name = "chkVsechnaStrediska"
        Me.chkVsechnaStrediska.Size = New System.Drawing.Size(285, 18)
        Me.chkVsechnaStrediska.TabIndex = 312
        Me.chkVsechnaStrediska.Tag = "<LS:74#>"
        Me.chkVsechnaStrediska.Text = "Zahrnout objednávky všech středisek"
        '
        'UltraLabel5
        '
        Appearance20.FontData.BoldAsString = "True"
        Appearance20.FontData.Name = "Tahoma"
        Appearance20.TextHAlignAsString = "Left"
        Appearance20.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance20
        Me.UltraLabel5.AutoTranslate = True
        Me.UltraLabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel5.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel5.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel5.Size = New System.Drawing.Size(890, 20)
        Me.UltraLabel5.TabIndex = 311
        Me.UltraLabel5.Tag = "<LS:87#>"
        Me.UltraLabel5.Text = "Zohlednění objednávek odběratelů :"
        '
        'Label4
        '
        Appearance22.ForeColor = System.Drawing.Color.Gray
        Me.Label4.Appearance = Appearance22
        Me.Label4.AutoTranslate = True
        Me.Label4.Location = New System.Drawing.Point(61, 175)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(334, 58)
        Me.Label4.TabIndex = 17
        Me.Label4.Tag = "<LS:73#>"
        Me.Label4.Text = "Do objednávky u dodavatele budou zahrnuty všechny nevyřízené položky objednávek o" & _
            "dběratelů, včetně těch, které již u dodavatele byly objednány."
        '
        'Label3
        '
        Appearance23.ForeColor = System.Drawing.Color.Gray
        Me.Label3.Appearance = Appearance23
        Me.Label3.AutoTranslate = True
        Me.Label3.Location = New System.Drawing.Point(61, 93)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(334, 52)
        Me.Label3.TabIndex = 16
        Me.Label3.Tag = "<LS:71#>"
        Me.Label3.Text = "Do objednávky u dodavatele budou zahrnuty jen ty položky z objednávek odběratelů," & _
            " které ještě u dodavatele objednány nebyly."
        '
        'ChkObjOdberatelu
        '
        Appearance4.FontData.BoldAsString = "True"
        Appearance4.FontData.Name = "Tahoma"
        Me.ChkObjOdberatelu.Appearance = Appearance4
        Me.ChkObjOdberatelu.AutoTranslate = True
        Me.ChkObjOdberatelu.Checked = True
        Me.ChkObjOdberatelu.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ChkObjOdberatelu.Location = New System.Drawing.Point(14, 36)
        Me.ChkObjOdberatelu.Name = "ChkObjOdberatelu"
        Me.ChkObjOdberatelu.Size = New System.Drawing.Size(446, 18)
        Me.ChkObjOdberatelu.TabIndex = 13
        Me.ChkObjOdberatelu.Tag = "<LS:69#>"
        Me.ChkObjOdberatelu.Text = "Zahrnout nevyřízené objednávky odběratelů"
        '
        'OptObjOdber_Vsechny
        '
        Me.OptObjOdber_Vsechny.AutoTranslate = True
        Me.OptObjOdber_Vsechny.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.OptObjOdber_Vsechny.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.OptObjOdber_Vsechny.Location = New System.Drawing.Point(47, 151)
        Me.OptObjOdber_Vsechny.Name = "OptObjOdber_Vsechny"
        Me.OptObjOdber_Vsechny.Size = New System.Drawing.Size(432, 18)
        Me.OptObjOdber_Vsechny.TabIndex = 15
        Me.OptObjOdber_Vsechny.Tag = "<LS:72#>"
        Me.OptObjOdber_Vsechny.Text = "Zahrnout všechny nevyřízené objednávky"
        '
        'OptObjOdber_Neobjednane
        '
        Me.OptObjOdber_Neobjednane.AutoTranslate = True
        Me.OptObjOdber_Neobjednane.Checked = True
        Me.OptObjOdber_Neobjednane.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.OptObjOdber_Neobjednane.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.OptObjOdber_Neobjednane.Location = New System.Drawing.Point(47, 69)
        Me.OptObjOdber_Neobjednane.Name = "OptObjOdber_Neobjednane"
        Me.OptObjOdber_Neobjednane.Size = New System.Drawing.Size(432, 18)
        Me.OptObjOdber_Neobjednane.TabIndex = 14
        Me.OptObjOdber_Neobjednane.TabStop = True
        Me.OptObjOdber_Neobjednane.Tag = "<LS:70#>"
        Me.OptObjOdber_Neobjednane.Text = "Zahrnout jen neobjednané položky"
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.lstDoklady)
        Me.UltraTabPageControl5.Controls.Add(Me.Panel4)
        Me.UltraTabPageControl5.Controls.Add(Me.InfoLabel1)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraLabel9)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(890, 395)
        '
        'lstDoklady
        '
        Me.lstDoklady.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lstDoklady.CheckBoxes = True
        Me.lstDoklady.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader6, Me.ColumnHeader11, Me.ColumnHeader5, Me.ColumnHeader10, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9})
        Me.lstDoklady.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstDoklady.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lstDoklady.Location = New System.Drawing.Point(0, 91)
        Me.lstDoklady.MultiSelect = False
        Me.lstDoklady.Name = "lstDoklady"
        Me.lstDoklady.Size = New System.Drawing.Size(890, 304)
        Me.lstDoklady.TabIndex = 316
        Me.lstDoklady.UseCompatibleStateImageBehavior = False
        Me.lstDoklady.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Druh dokladu"
        Me.ColumnHeader6.Width = 80
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "Číslo dokladu"
        Me.ColumnHeader11.Width = 80
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Interní číslo"
        Me.ColumnHeader5.Width = 80
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "Dodavatel"
        Me.ColumnHeader10.Width = 150
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Datum vystavení"
        Me.ColumnHeader7.Width = 110
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Datum zavedení"
        Me.ColumnHeader8.Width = 110
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Počet položek"
        Me.ColumnHeader9.Width = 80
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.chkRozdilovaObjednavkaDoklady)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 42)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(890, 49)
        Me.Panel4.TabIndex = 317
        '
        'chkRozdilovaObjednavkaDoklady
        '
        Appearance39.FontData.BoldAsString = "True"
        Appearance39.FontData.Name = "Tahoma"
        Me.chkRozdilovaObjednavkaDoklady.Appearance = Appearance39
        Me.chkRozdilovaObjednavkaDoklady.AutoTranslate = True
        Me.chkRozdilovaObjednavkaDoklady.Location = New System.Drawing.Point(14, 16)
        Me.chkRozdilovaObjednavkaDoklady.Name = "chkRozdilovaObjednavkaDoklady"
        Me.chkRozdilovaObjednavkaDoklady.Size = New System.Drawing.Size(446, 18)
        Me.chkRozdilovaObjednavkaDoklady.TabIndex = 14
        Me.chkRozdilovaObjednavkaDoklady.Tag = "<LS:75#>"
        Me.chkRozdilovaObjednavkaDoklady.Text = "Odečíst nenaskladněné faktury a/nebo dodací listy"
        '
        'InfoLabel1
        '
        Me.InfoLabel1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.InfoLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.InfoLabel1.InfoKey = ""
        Me.InfoLabel1.InfoType = Core.InfoLabel.InfoLabelType.[Error]
        Me.InfoLabel1.Location = New System.Drawing.Point(0, 20)
        Me.InfoLabel1.Name = "InfoLabel1"
        Me.InfoLabel1.Size = New System.Drawing.Size(890, 22)
        Me.InfoLabel1.TabIndex = 318
        Me.InfoLabel1.UnlockButton = False
        Me.InfoLabel1.Visible = False
        '
        'UltraLabel9
        '
        Appearance37.FontData.BoldAsString = "True"
        Appearance37.FontData.Name = "Tahoma"
        Appearance37.TextHAlignAsString = "Left"
        Appearance37.TextVAlignAsString = "Middle"
        Me.UltraLabel9.Appearance = Appearance37
        Me.UltraLabel9.AutoTranslate = True
        Me.UltraLabel9.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel9.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel9.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel9.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel9.Size = New System.Drawing.Size(890, 20)
        Me.UltraLabel9.TabIndex = 315
        Me.UltraLabel9.Tag = "<LS:88#>"
        Me.UltraLabel9.Text = "Zohlednění nenaskladněných faktur a dodacích listů :"
        '
        'UltraTabPageControl9
        '
        Me.UltraTabPageControl9.Controls.Add(Me.lstObjednavkyOdecet)
        Me.UltraTabPageControl9.Controls.Add(Me.Panel2)
        Me.UltraTabPageControl9.Controls.Add(Me.UltraLabel6)
        Me.UltraTabPageControl9.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl9.Name = "UltraTabPageControl9"
        Me.UltraTabPageControl9.Size = New System.Drawing.Size(890, 395)
        '
        'lstObjednavkyOdecet
        '
        Me.lstObjednavkyOdecet.AutoTranslate = True
        Me.lstObjednavkyOdecet.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.lstObjednavkyOdecet.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstObjednavkyOdecet.GroupHeaderMargins.Bottom = 10
        Me.lstObjednavkyOdecet.GroupHeaderMargins.Left = 10
        Me.lstObjednavkyOdecet.GroupHeaderMargins.Right = 10
        Me.lstObjednavkyOdecet.GroupHeaderMargins.Top = 10
        UltraListViewGroup3.Key = "1H"
        UltraListViewGroup3.Text = "Dnešní objednávky"
        UltraListViewGroup4.Key = "OLD"
        UltraListViewGroup4.Text = "Starší objednávky"
        Me.lstObjednavkyOdecet.Groups.AddRange(New Infragistics.Win.UltraWinListView.UltraListViewGroup() {UltraListViewGroup3, UltraListViewGroup4})
        Me.lstObjednavkyOdecet.ItemSettings.DefaultImage = My.Resources.Resources.Document
        Me.lstObjednavkyOdecet.ItemSettings.SelectionType = Infragistics.Win.UltraWinListView.SelectionType.Extended
        Me.lstObjednavkyOdecet.Location = New System.Drawing.Point(0, 88)
        Me.lstObjednavkyOdecet.MainColumn.DataType = GetType(Integer)
        Me.lstObjednavkyOdecet.MainColumn.ShowSortIndicators = Infragistics.Win.DefaultableBoolean.[True]
        Me.lstObjednavkyOdecet.MainColumn.Text = "Číslo objednávky"
        Me.lstObjednavkyOdecet.MainColumn.VisiblePositionInDetailsView = 0
        Me.lstObjednavkyOdecet.Name = "lstObjednavkyOdecet"
        Me.lstObjednavkyOdecet.Size = New System.Drawing.Size(890, 307)
        UltraListViewSubItemColumn2.DataType = GetType(String)
        UltraListViewSubItemColumn2.Key = "SubItemColumn 0"
        UltraListViewSubItemColumn2.Text = "ID"
        UltraListViewSubItemColumn2.VisibleInDetailsView = Infragistics.Win.DefaultableBoolean.[False]
        UltraListViewSubItemColumn2.VisiblePositionInDetailsView = 5
        UltraListViewSubItemColumn3.DataType = GetType(String)
        UltraListViewSubItemColumn3.Key = "SubItemColumn 1"
        UltraListViewSubItemColumn3.Text = "Datum zavedení"
        UltraListViewSubItemColumn3.VisiblePositionInDetailsView = 1
        UltraListViewSubItemColumn4.DataType = GetType(String)
        UltraListViewSubItemColumn4.Key = "SubItemColumn 2"
        UltraListViewSubItemColumn4.Text = "Datum odeslání"
        UltraListViewSubItemColumn4.VisiblePositionInDetailsView = 2
        UltraListViewSubItemColumn5.DataType = GetType(String)
        UltraListViewSubItemColumn5.Key = "SubItemColumn 3"
        UltraListViewSubItemColumn5.Text = "Počet položek"
        UltraListViewSubItemColumn5.VisiblePositionInDetailsView = 3
        UltraListViewSubItemColumn6.DataType = GetType(String)
        UltraListViewSubItemColumn6.Key = "SubItemColumn 4"
        UltraListViewSubItemColumn6.Text = "Skupina"
        UltraListViewSubItemColumn6.VisiblePositionInDetailsView = 4
        Me.lstObjednavkyOdecet.SubItemColumns.AddRange(New Infragistics.Win.UltraWinListView.UltraListViewSubItemColumn() {UltraListViewSubItemColumn2, UltraListViewSubItemColumn3, UltraListViewSubItemColumn4, UltraListViewSubItemColumn5, UltraListViewSubItemColumn6})
        Me.lstObjednavkyOdecet.TabIndex = 315
        Me.lstObjednavkyOdecet.Text = "UltraListView1"
        Me.lstObjednavkyOdecet.View = Infragistics.Win.UltraWinListView.UltraListViewStyle.Details
        Me.lstObjednavkyOdecet.ViewSettingsDetails.AllowColumnMoving = False
        Me.lstObjednavkyOdecet.ViewSettingsDetails.AutoFitColumns = Infragistics.Win.UltraWinListView.AutoFitColumns.ResizeAllColumns
        Me.lstObjednavkyOdecet.ViewSettingsDetails.CheckBoxStyle = Infragistics.Win.UltraWinListView.CheckBoxStyle.CheckBox
        Me.lstObjednavkyOdecet.ViewSettingsDetails.ColumnAutoSizeMode = Infragistics.Win.UltraWinListView.ColumnAutoSizeMode.HeaderAndCellTextAndRemainingColumnWidth
        Me.lstObjednavkyOdecet.ViewSettingsDetails.ColumnHeaderStyle = Infragistics.Win.HeaderStyle.System
        Me.lstObjednavkyOdecet.ViewSettingsDetails.FullRowSelect = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.chkZobrazitVsechnyStrediska)
        Me.Panel2.Controls.Add(Me.chkRozdilovaObjednavka)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 20)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(890, 68)
        Me.Panel2.TabIndex = 314
        '
        'chkZobrazitVsechnyStrediska
        '
        Appearance30.FontData.BoldAsString = "False"
        Appearance30.FontData.Name = "Tahoma"
        Me.chkZobrazitVsechnyStrediska.Appearance = Appearance30
        Me.chkZobrazitVsechnyStrediska.AutoTranslate = True
        Me.chkZobrazitVsechnyStrediska.Location = New System.Drawing.Point(34, 40)
        Me.chkZobrazitVsechnyStrediska.Name = "chkZobrazitVsechnyStrediska"
        Me.chkZobrazitVsechnyStrediska.Size = New System.Drawing.Size(446, 18)
        Me.chkZobrazitVsechnyStrediska.TabIndex = 15
        Me.chkZobrazitVsechnyStrediska.Tag = ""
        Me.chkZobrazitVsechnyStrediska.Text = "Zobrazit objednávky všech středisek"
        '
        'chkRozdilovaObjednavka
        '
        Appearance29.FontData.BoldAsString = "True"
        Appearance29.FontData.Name = "Tahoma"
        Me.chkRozdilovaObjednavka.Appearance = Appearance29
        Me.chkRozdilovaObjednavka.AutoTranslate = True
        Me.chkRozdilovaObjednavka.Location = New System.Drawing.Point(14, 16)
        Me.chkRozdilovaObjednavka.Name = "chkRozdilovaObjednavka"
        Me.chkRozdilovaObjednavka.Size = New System.Drawing.Size(446, 18)
        Me.chkRozdilovaObjednavka.TabIndex = 14
        Me.chkRozdilovaObjednavka.Tag = "<LS:76#>"
        Me.chkRozdilovaObjednavka.Text = "Odečíst jiné objednávky u toho dodavatele (rozdílová objednávka)"
        '
        'UltraLabel6
        '
        Appearance31.FontData.BoldAsString = "True"
        Appearance31.FontData.Name = "Tahoma"
        Appearance31.TextHAlignAsString = "Left"
        Appearance31.TextVAlignAsString = "Middle"
        Me.UltraLabel6.Appearance = Appearance31
        Me.UltraLabel6.AutoTranslate = True
        Me.UltraLabel6.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel6.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel6.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel6.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel6.Size = New System.Drawing.Size(890, 20)
        Me.UltraLabel6.TabIndex = 312
        Me.UltraLabel6.Tag = "<LS:89#>"
        Me.UltraLabel6.Text = "Zohlednění nevyřízených objednávek u tohoto dodavatele :"
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.Panel3)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraLabel8)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(890, 395)
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.Controls.Add(Me.lblImportInfo_1)
        Me.Panel3.Controls.Add(Me.UltraProgressBar1)
        Me.Panel3.Controls.Add(Me.lblImportInfo_2)
        Me.Panel3.Controls.Add(Me.UltraProgressBar2)
        Me.Panel3.Controls.Add(Me.lblImportInfo_3)
        Me.Panel3.Controls.Add(Me.UltraProgressBar3)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(0, 20)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(30)
        Me.Panel3.Size = New System.Drawing.Size(890, 375)
        Me.Panel3.TabIndex = 351
        '
        'lblImportInfo_1
        '
        Appearance6.FontData.BoldAsString = "True"
        Appearance6.FontData.Name = "Tahoma"
        Appearance6.FontData.SizeInPoints = 8.25!
        Appearance6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance6.ImageVAlign = Infragistics.Win.VAlign.Bottom
        Appearance6.TextHAlignAsString = "Left"
        Appearance6.TextVAlignAsString = "Bottom"
        Me.lblImportInfo_1.Appearance = Appearance6
        Me.lblImportInfo_1.AutoTranslate = True
        Me.lblImportInfo_1.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblImportInfo_1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblImportInfo_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblImportInfo_1.ForeColor = System.Drawing.Color.Gray
        Me.lblImportInfo_1.Location = New System.Drawing.Point(30, 168)
        Me.lblImportInfo_1.Name = "lblImportInfo_1"
        Me.lblImportInfo_1.Size = New System.Drawing.Size(830, 39)
        Me.lblImportInfo_1.TabIndex = 346
        Me.lblImportInfo_1.Tag = "<LS:77#>"
        Me.lblImportInfo_1.Text = "Číslo skupiny :"
        '
        'UltraProgressBar1
        '
        Appearance7.BackColor = System.Drawing.Color.Transparent
        Appearance7.BorderColor = System.Drawing.Color.Gray
        Me.UltraProgressBar1.Appearance = Appearance7
        Me.UltraProgressBar1.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.UltraProgressBar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Appearance5.BackColor = System.Drawing.Color.MidnightBlue
        Appearance5.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraProgressBar1.FillAppearance = Appearance5
        Me.UltraProgressBar1.Location = New System.Drawing.Point(30, 207)
        Me.UltraProgressBar1.Name = "UltraProgressBar1"
        Me.UltraProgressBar1.Size = New System.Drawing.Size(830, 20)
        Me.UltraProgressBar1.TabIndex = 345
        Me.UltraProgressBar1.Text = "[Formatted]"
        Me.UltraProgressBar1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraProgressBar1.Value = 70
        '
        'lblImportInfo_2
        '
        Appearance25.FontData.BoldAsString = "True"
        Appearance25.FontData.Name = "Tahoma"
        Appearance25.FontData.SizeInPoints = 8.25!
        Appearance25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance25.ImageVAlign = Infragistics.Win.VAlign.Bottom
        Appearance25.TextHAlignAsString = "Left"
        Appearance25.TextVAlignAsString = "Bottom"
        Me.lblImportInfo_2.Appearance = Appearance25
        Me.lblImportInfo_2.AutoTranslate = True
        Me.lblImportInfo_2.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblImportInfo_2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblImportInfo_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblImportInfo_2.ForeColor = System.Drawing.Color.Gray
        Me.lblImportInfo_2.Location = New System.Drawing.Point(30, 227)
        Me.lblImportInfo_2.Name = "lblImportInfo_2"
        Me.lblImportInfo_2.Size = New System.Drawing.Size(830, 39)
        Me.lblImportInfo_2.TabIndex = 348
        Me.lblImportInfo_2.Tag = "<LS:78#>"
        Me.lblImportInfo_2.Text = "Číslo skupiny :"
        '
        'UltraProgressBar2
        '
        Appearance26.BackColor = System.Drawing.Color.Transparent
        Appearance26.BorderColor = System.Drawing.Color.Gray
        Me.UltraProgressBar2.Appearance = Appearance26
        Me.UltraProgressBar2.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.UltraProgressBar2.Dock = System.Windows.Forms.DockStyle.Bottom
        Appearance32.BackColor = System.Drawing.Color.MidnightBlue
        Appearance32.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance32.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraProgressBar2.FillAppearance = Appearance32
        Me.UltraProgressBar2.Location = New System.Drawing.Point(30, 266)
        Me.UltraProgressBar2.Name = "UltraProgressBar2"
        Me.UltraProgressBar2.Size = New System.Drawing.Size(830, 20)
        Me.UltraProgressBar2.TabIndex = 347
        Me.UltraProgressBar2.Text = "[Formatted]"
        Me.UltraProgressBar2.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraProgressBar2.Value = 70
        '
        'lblImportInfo_3
        '
        Appearance27.FontData.BoldAsString = "True"
        Appearance27.FontData.Name = "Tahoma"
        Appearance27.FontData.SizeInPoints = 8.25!
        Appearance27.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance27.ImageVAlign = Infragistics.Win.VAlign.Bottom
        Appearance27.TextHAlignAsString = "Left"
        Appearance27.TextVAlignAsString = "Bottom"
        Me.lblImportInfo_3.Appearance = Appearance27
        Me.lblImportInfo_3.AutoTranslate = True
        Me.lblImportInfo_3.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblImportInfo_3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblImportInfo_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.lblImportInfo_3.ForeColor = System.Drawing.Color.Gray
        Me.lblImportInfo_3.Location = New System.Drawing.Point(30, 286)
        Me.lblImportInfo_3.Name = "lblImportInfo_3"
        Me.lblImportInfo_3.Size = New System.Drawing.Size(830, 39)
        Me.lblImportInfo_3.TabIndex = 350
        Me.lblImportInfo_3.Tag = "<LS:79#>"
        Me.lblImportInfo_3.Text = "Číslo skupiny :"
        '
        'UltraProgressBar3
        '
        Appearance28.BackColor = System.Drawing.Color.Transparent
        Appearance28.BorderColor = System.Drawing.Color.Gray
        Me.UltraProgressBar3.Appearance = Appearance28
        Me.UltraProgressBar3.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.UltraProgressBar3.Dock = System.Windows.Forms.DockStyle.Bottom
        Appearance16.BackColor = System.Drawing.Color.MidnightBlue
        Appearance16.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.UltraProgressBar3.FillAppearance = Appearance16
        Me.UltraProgressBar3.Location = New System.Drawing.Point(30, 325)
        Me.UltraProgressBar3.Name = "UltraProgressBar3"
        Me.UltraProgressBar3.Size = New System.Drawing.Size(830, 20)
        Me.UltraProgressBar3.TabIndex = 349
        Me.UltraProgressBar3.Text = "[Formatted]"
        Me.UltraProgressBar3.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraProgressBar3.Value = 70
        '
        'UltraLabel8
        '
        Appearance18.BackColor = System.Drawing.Color.White
        Appearance18.FontData.BoldAsString = "True"
        Appearance18.FontData.Name = "Tahoma"
        Appearance18.TextHAlignAsString = "Left"
        Appearance18.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance18
        Me.UltraLabel8.AutoTranslate = True
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Cursor = System.Windows.Forms.Cursors.Default
        Me.UltraLabel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.UltraLabel8.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.UltraLabel8.Size = New System.Drawing.Size(890, 20)
        Me.UltraLabel8.TabIndex = 313
        Me.UltraLabel8.Tag = "<LS:90#>"
        Me.UltraLabel8.Text = "Vytváření objednávky..."
        '
        'UltraTabControl1
        '
        Me.UltraTabControl1.AutoTranslate = True
        Appearance40.BackColor = System.Drawing.Color.WhiteSmoke
        Me.UltraTabControl1.ClientAreaAppearance = Appearance40
        Me.UltraTabControl1.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl1)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl2)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl4)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl6)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl9)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl3)
        Me.UltraTabControl1.Controls.Add(Me.UltraTabPageControl5)
        Me.UltraTabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraTabControl1.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabControl1.Name = "UltraTabControl1"
        Me.UltraTabControl1.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.UltraTabControl1.Size = New System.Drawing.Size(890, 388)
        Me.UltraTabControl1.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio2005
        Me.UltraTabControl1.TabIndex = 29
        UltraTab16.Key = "DOD"
        UltraTab16.TabPage = Me.UltraTabPageControl1
        UltraTab16.Text = "Volba dodavatele"
        UltraTab17.Key = "TO"
        UltraTab17.TabPage = Me.UltraTabPageControl6
        UltraTab17.Text = "Typ objednávky"
        UltraTab18.Key = "NZ"
        UltraTab18.TabPage = Me.UltraTabPageControl2
        UltraTab18.Text = "Nedostatky skladů"
        UltraTab11.Key = "OO"
        UltraTab11.TabPage = Me.UltraTabPageControl4
        UltraTab11.Text = "Objednávky odběratelů"
        UltraTab12.Key = "ROD"
        UltraTab12.TabPage = Me.UltraTabPageControl5
        UltraTab12.Text = "Rozílová (doklady)"
        UltraTab19.Key = "RO"
        UltraTab19.TabPage = Me.UltraTabPageControl9
        UltraTab19.Text = "tab1"
        UltraTab20.Key = "VO"
        UltraTab20.TabPage = Me.UltraTabPageControl3
        UltraTab20.Text = "tab2"
        Me.UltraTabControl1.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab16, UltraTab17, UltraTab18, UltraTab11, UltraTab12, UltraTab19, UltraTab20})
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(890, 388)
        '
        'BtnCancel
        '
        Me.BtnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnCancel.AutoTranslate = True
        Me.BtnCancel.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.BtnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnCancel.Location = New System.Drawing.Point(808, 10)
        Me.BtnCancel.Name = "BtnCancel"
        Me.BtnCancel.ShowOutline = False
        Me.BtnCancel.Size = New System.Drawing.Size(72, 25)
        Me.BtnCancel.TabIndex = 274
        Me.BtnCancel.Tag = "<LS:83#>"
        Me.BtnCancel.Text = "Zavřít"
        '
        'BtnNext
        '
        Me.BtnNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance38.Image = My.Resources.Resources.GoRight_16
        Me.BtnNext.Appearance = Appearance38
        Me.BtnNext.AutoTranslate = True
        Me.BtnNext.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.BtnNext.Location = New System.Drawing.Point(730, 10)
        Me.BtnNext.Name = "BtnNext"
        Me.BtnNext.ShowOutline = False
        Me.BtnNext.Size = New System.Drawing.Size(72, 25)
        Me.BtnNext.TabIndex = 273
        Me.BtnNext.Tag = "<LS:82#>"
        Me.BtnNext.Text = "Další"
        '
        'BtnPrev
        '
        Me.BtnPrev.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance17.Image = My.Resources.Resources.GoLeft_16
        Me.BtnPrev.Appearance = Appearance17
        Me.BtnPrev.AutoTranslate = True
        Me.BtnPrev.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.BtnPrev.Location = New System.Drawing.Point(652, 10)
        Me.BtnPrev.Name = "BtnPrev"
        Me.BtnPrev.ShowOutline = False
        Me.BtnPrev.Size = New System.Drawing.Size(72, 25)
        Me.BtnPrev.TabIndex = 275
        Me.BtnPrev.Tag = "<LS:81#>"
        Me.BtnPrev.Text = "Zpět"
        '
        'Objednavka_Dodavatel_Pruvodce_Fill_Panel
        '
        Me.Objednavka_Dodavatel_Pruvodce_Fill_Panel.BackColor = System.Drawing.SystemColors.Control
        Me.Objednavka_Dodavatel_Pruvodce_Fill_Panel.Controls.Add(Me.UltraTabControl1)
        Me.Objednavka_Dodavatel_Pruvodce_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Objednavka_Dodavatel_Pruvodce_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Objednavka_Dodavatel_Pruvodce_Fill_Panel.Location = New System.Drawing.Point(0, 42)
        Me.Objednavka_Dodavatel_Pruvodce_Fill_Panel.Name = "Objednavka_Dodavatel_Pruvodce_Fill_Panel"
        Me.Objednavka_Dodavatel_Pruvodce_Fill_Panel.Size = New System.Drawing.Size(890, 388)
        Me.Objednavka_Dodavatel_Pruvodce_Fill_Panel.TabIndex = 0
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.chkOtevritObjednavky)
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnPrev)
        Me.Panel6.Controls.Add(Me.BtnCancel)
        Me.Panel6.Controls.Add(Me.BtnNext)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 430)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(890, 44)
        Me.Panel6.TabIndex = 432
        '
        'chkOtevritObjednavky
        '
        Appearance19.FontData.BoldAsString = "False"
        Appearance19.FontData.Name = "Tahoma"
        Me.chkOtevritObjednavky.Appearance = Appearance19
        Me.chkOtevritObjednavky.AutoTranslate = True
        Me.chkOtevritObjednavky.Checked = True
        Me.chkOtevritObjednavky.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkOtevritObjednavky.Location = New System.Drawing.Point(15, 14)
        Me.chkOtevritObjednavky.Name = "chkOtevritObjednavky"
        Me.chkOtevritObjednavky.Size = New System.Drawing.Size(386, 18)
        Me.chkOtevritObjednavky.TabIndex = 315
        Me.chkOtevritObjednavky.Tag = "<LS:80#>"
        Me.chkOtevritObjednavky.Text = "Po dokončení otevřít nové objednávky"
        '
        'UltraLabel7
        '
        Appearance41.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance41.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance41.BackGradientStyle = Infragistics.Win.GradientStyle.HorizontalSolid
        Me.UltraLabel7.Appearance = Appearance41
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(890, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ICaptionEditForm1.Text = "OBJEDÁVKA K DODAVATELI"
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Image = My.Resources.Resources.Document_24
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(890, 42)
        Me.ICaptionEditForm1.TabIndex = 435
        '
        'Objednavka_Dodavatel_Pruvodce
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnCancel
        Me.ClientSize = New System.Drawing.Size(890, 474)
        Me.Controls.Add(Me.Objednavka_Dodavatel_Pruvodce_Fill_Panel)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.ICaptionEditForm1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Objednavka_Dodavatel_Pruvodce"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = ""
        Me.Text = "Průvodce objednávkou u dodavatele"
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.nm_Kurz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CboMena, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl6.ResumeLayout(False)
        CType(Me.chkSamostatneObjednavky, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        CType(Me.lstSklady, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkObjSkladu, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkSloucit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl4.ResumeLayout(False)
        CType(Me.cboStrediskoObjednavek, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVsechnaStrediska, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkObjOdberatelu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl5.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        CType(Me.chkRozdilovaObjednavkaDoklady, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl9.ResumeLayout(False)
        CType(Me.lstObjednavkyOdecet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        CType(Me.chkZobrazitVsechnyStrediska, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkRozdilovaObjednavka, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabControl1.ResumeLayout(False)
        Me.Objednavka_Dodavatel_Pruvodce_Fill_Panel.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        CType(Me.chkOtevritObjednavky, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
