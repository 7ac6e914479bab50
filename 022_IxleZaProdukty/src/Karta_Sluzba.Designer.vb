Partial Class Karta_Sluzba
    Inherits Ixleza.Controls.IForm

    Friend WithEvents Karta_Sluzba_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents InfoLabel1 As Core.InfoLabel
    Friend WithEvents Karta_Skupiny_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents FilesView1 As Core.FilesView
    Friend WithEvents UltraTabPageControl9 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl11 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl8 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraLabel8 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel10 As Ixleza.Controls.ILabel
    Friend WithEvents Label16 As Ixleza.Controls.ILabel
    Friend WithEvents TxtKodZbozi As Ixleza.Controls.ITextEditor
    Friend WithEvents cboSazbaDPH As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label22 As Ixleza.Controls.ILabel
    Friend WithEvents cboMJednotka As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents chkIndivPredkontace As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents Ucet_Zaklad As Core.NETCore.Accounting.GUI.AX_Predkontace
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents tbPhones_Customer As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabSharedControlsPage4 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl10 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents AX_Obrazky1 As Core.ImageViewProducts
    Friend WithEvents UltraTabPageControl13 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents nmTimeUnits As Ixleza.Controls.INumericEditor
    Friend WithEvents txtNazevProTisk As Core.ITextBoxTranslatable
    Friend WithEvents TxtNazev2 As Core.ITextBoxTranslatable
    Private components As System.ComponentModel.IContainer
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents AX_Zakaznik1 As Ixleza.Partneri.ctlPartner
    Friend WithEvents TxtPopis As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Synaptic_Sluzby_Ceny1 As Synaptic_Sluzby_Ceny

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton3 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Test")
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Karta_Sluzba))
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Synaptic_Sluzby_Ceny1 = New Synaptic_Sluzby_Ceny()
        Me.UltraTabPageControl10 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.AX_Obrazky1 = New Core.ImageViewProducts()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.ILabel1 = New Ixleza.Controls.ILabel()
        Me.nmTimeUnits = New Ixleza.Controls.INumericEditor()
        Me.cboSazbaDPH = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label22 = New Ixleza.Controls.ILabel()
        Me.UltraLabel4 = New Ixleza.Controls.ILabel()
        Me.cboMJednotka = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraTabPageControl13 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.FilesView1 = New Core.FilesView()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.AX_Zakaznik1 = New Ixleza.Partneri.ctlPartner()
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.Karta_Sluzba_Fill_Panel = New System.Windows.Forms.Panel()
        Me.Karta_Skupiny_Fill_Panel = New System.Windows.Forms.Panel()
        Me.tbPhones_Customer = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabSharedControlsPage4 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.txtNazevProTisk = New Core.ITextBoxTranslatable()
        Me.TxtNazev2 = New Core.ITextBoxTranslatable()
        Me.UltraLabel8 = New Ixleza.Controls.ILabel()
        Me.UltraLabel5 = New Ixleza.Controls.ILabel()
        Me.TxtKodZbozi = New Ixleza.Controls.ITextEditor()
        Me.TxtPopis = New Ixleza.Controls.ITextEditor()
        Me.UltraLabel10 = New Ixleza.Controls.ILabel()
        Me.Label16 = New Ixleza.Controls.ILabel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.chkIndivPredkontace = New Ixleza.Controls.IStandardCheckBox()
        Me.Ucet_Zaklad = New Core.NETCore.Accounting.GUI.AX_Predkontace()
        Me.UltraLabel7 = New Ixleza.Controls.ILabel()
        Me.InfoLabel1 = New Core.InfoLabel()
        Me.ICaptionEditForm1 = New Ixleza.Controls.IFormMainBar()
        Me.UltraTabPageControl9 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl11 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.UltraTabPageControl10.SuspendLayout()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.nmTimeUnits, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboSazbaDPH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboMJednotka, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl13.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.Karta_Sluzba_Fill_Panel.SuspendLayout()
        Me.Karta_Skupiny_Fill_Panel.SuspendLayout()
        CType(Me.tbPhones_Customer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbPhones_Customer.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.txtNazevProTisk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtNazev2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtKodZbozi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPopis, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        CType(Me.chkIndivPredkontace, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.Synaptic_Sluzby_Ceny1)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 34)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(660, 329)
        '
        'Synaptic_Sluzby_Ceny1
        '
        Me.Synaptic_Sluzby_Ceny1.BackColor = System.Drawing.Color.White
        Me.Synaptic_Sluzby_Ceny1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Synaptic_Sluzby_Ceny1.Location = New System.Drawing.Point(0, 0)
        Me.Synaptic_Sluzby_Ceny1.Name = "Synaptic_Sluzby_Ceny1"
        Me.Synaptic_Sluzby_Ceny1.Size = New System.Drawing.Size(660, 329)
        Me.Synaptic_Sluzby_Ceny1.TabIndex = 0
        '
        'UltraTabPageControl10
        '
        Me.UltraTabPageControl10.Controls.Add(Me.AX_Obrazky1)
        Me.UltraTabPageControl10.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl10.Name = "UltraTabPageControl10"
        Me.UltraTabPageControl10.Size = New System.Drawing.Size(660, 329)
        '
        'AX_Obrazky1
        '
        Me.AX_Obrazky1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.AX_Obrazky1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AX_Obrazky1.Location = New System.Drawing.Point(0, 0)
        Me.AX_Obrazky1.Name = "AX_Obrazky1"
        Me.AX_Obrazky1.Size = New System.Drawing.Size(660, 329)
        Me.AX_Obrazky1.TabIndex = 1
        Me.AX_Obrazky1.Tag = 0
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.ILabel1)
        Me.UltraTabPageControl3.Controls.Add(Me.nmTimeUnits)
        Me.UltraTabPageControl3.Controls.Add(Me.cboSazbaDPH)
        Me.UltraTabPageControl3.Controls.Add(Me.Label22)
        Me.UltraTabPageControl3.Controls.Add(Me.UltraLabel4)
        Me.UltraTabPageControl3.Controls.Add(Me.cboMJednotka)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(660, 329)
        '
        'ILabel1
        '
        Appearance1.FontData.ItalicAsString = "False"
        Appearance1.ForeColor = System.Drawing.Color.Black
        Appearance1.TextHAlignAsString = "Right"
        Appearance1.TextVAlignAsString = "Middle"
        Me.ILabel1.Appearance = Appearance1
        Me.ILabel1.AutoTranslate = True
        Me.ILabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.ILabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.ILabel1.ForeColor = System.Drawing.Color.Gray
        Me.ILabel1.Location = New System.Drawing.Point(9, 57)
        Me.ILabel1.Name = "ILabel1"
        Me.ILabel1.Size = New System.Drawing.Size(104, 21)
        Me.ILabel1.TabIndex = 262
        Me.ILabel1.Tag = ""
        Me.ILabel1.Text = "Časové jednotky:"
        '
        'nmTimeUnits
        '
        Me.nmTimeUnits.AcceptNegative = False
        Me.nmTimeUnits.AutoRound = False
        Me.nmTimeUnits.AutoTranslate = True
        Me.nmTimeUnits.FormatString = "#0.00"
        Me.nmTimeUnits.IsCurrencyEditor = False
        Me.nmTimeUnits.Location = New System.Drawing.Point(119, 57)
        Me.nmTimeUnits.MaskInput = "nnnnn.nn"
        Me.nmTimeUnits.MaxValue = 99999.0R
        Me.nmTimeUnits.MinValue = 0.0R
        Me.nmTimeUnits.Name = "nmTimeUnits"
        Me.nmTimeUnits.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nmTimeUnits.Size = New System.Drawing.Size(80, 21)
        Me.nmTimeUnits.TabIndex = 261
        '
        'cboSazbaDPH
        '
        Me.cboSazbaDPH.AccessibleDescription = "Editors_Admin"
        Me.cboSazbaDPH.AccessibleName = "Editors_Admin"
        Appearance2.BorderColor = System.Drawing.Color.Silver
        Me.cboSazbaDPH.Appearance = Appearance2
        Me.cboSazbaDPH.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance3.Image = My.Resources.Options_16
        Appearance3.ImageHAlign = Infragistics.Win.HAlign.Center
        EditorButton1.Appearance = Appearance3
        EditorButton1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        EditorButton1.Key = "Get"
        EditorButton1.Width = 20
        Me.cboSazbaDPH.ButtonsRight.Add(EditorButton1)
        Me.cboSazbaDPH.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.cboSazbaDPH.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.cboSazbaDPH.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboSazbaDPH.Location = New System.Drawing.Point(119, 10)
        Me.cboSazbaDPH.Name = "cboSazbaDPH"
        Me.cboSazbaDPH.Size = New System.Drawing.Size(157, 19)
        Me.cboSazbaDPH.TabIndex = 258
        Me.cboSazbaDPH.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label22
        '
        Appearance4.FontData.ItalicAsString = "False"
        Appearance4.ForeColor = System.Drawing.Color.Black
        Appearance4.TextHAlignAsString = "Right"
        Appearance4.TextVAlignAsString = "Middle"
        Me.Label22.Appearance = Appearance4
        Me.Label22.AutoTranslate = True
        Me.Label22.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Gray
        Me.Label22.Location = New System.Drawing.Point(9, 32)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(104, 19)
        Me.Label22.TabIndex = 146
        Me.Label22.Tag = "<LS:548#>"
        Me.Label22.Text = "Základní MJ :"
        '
        'UltraLabel4
        '
        Appearance5.FontData.ItalicAsString = "False"
        Appearance5.ForeColor = System.Drawing.Color.Black
        Appearance5.TextHAlignAsString = "Right"
        Appearance5.TextVAlignAsString = "Middle"
        Me.UltraLabel4.Appearance = Appearance5
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel4.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel4.Location = New System.Drawing.Point(9, 10)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(104, 19)
        Me.UltraLabel4.TabIndex = 260
        Me.UltraLabel4.Tag = "<LS:547#>"
        Me.UltraLabel4.Text = "Sazba DPH :"
        '
        'cboMJednotka
        '
        Me.cboMJednotka.AccessibleDescription = "Editors_Admin"
        Me.cboMJednotka.AccessibleName = "Editors_Admin"
        Appearance6.BorderColor = System.Drawing.Color.Silver
        Me.cboMJednotka.Appearance = Appearance6
        Me.cboMJednotka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        EditorButton2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        EditorButton2.Key = "Get"
        EditorButton2.Text = "..."
        EditorButton2.Width = 20
        Me.cboMJednotka.ButtonsRight.Add(EditorButton2)
        Me.cboMJednotka.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.cboMJednotka.DropDownStyle = Infragistics.Win.DropDownStyle.DropDown
        Me.cboMJednotka.Location = New System.Drawing.Point(119, 32)
        Me.cboMJednotka.Name = "cboMJednotka"
        Me.cboMJednotka.Size = New System.Drawing.Size(157, 19)
        Me.cboMJednotka.TabIndex = 232
        Me.cboMJednotka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl13
        '
        Me.UltraTabPageControl13.Controls.Add(Me.FilesView1)
        Me.UltraTabPageControl13.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl13.Name = "UltraTabPageControl13"
        Me.UltraTabPageControl13.Size = New System.Drawing.Size(660, 329)
        '
        'FilesView1
        '
        Me.FilesView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FilesView1.IDDokument = -1
        Me.FilesView1.IDTypDokumentu = Core.IO.Files.Enums.AttachDocType.None
        Me.FilesView1.Location = New System.Drawing.Point(0, 0)
        Me.FilesView1.Name = "FilesView1"
        Me.FilesView1.Size = New System.Drawing.Size(660, 329)
        Me.FilesView1.TabIndex = 4
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.AX_Zakaznik1)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(660, 329)
        '
        'AX_Zakaznik1
        '
        Me.AX_Zakaznik1.BackColor = System.Drawing.Color.Transparent
        Me.AX_Zakaznik1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AX_Zakaznik1.HledanyText = ""
        Me.AX_Zakaznik1.HoldSearchHistory = False
        Me.AX_Zakaznik1.IDKontakt = -1
        Me.AX_Zakaznik1.Location = New System.Drawing.Point(0, 0)
        Me.AX_Zakaznik1.Name = "AX_Zakaznik1"
        Me.AX_Zakaznik1.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.AX_Zakaznik1.Popisek_NazevFirmy = "Název :"
        Me.AX_Zakaznik1.Size = New System.Drawing.Size(660, 329)
        Me.AX_Zakaznik1.TabIndex = 237
        Me.AX_Zakaznik1.ToolsVisible = True
        Me.AX_Zakaznik1.ViewAddButton = True
        Me.AX_Zakaznik1.ViewAdresa = False
        Me.AX_Zakaznik1.ViewBankUcty = False
        Me.AX_Zakaznik1.ViewClearButton = True
        Me.AX_Zakaznik1.ViewDopravy = False
        Me.AX_Zakaznik1.ViewFormyUhrady = False
        Me.AX_Zakaznik1.ViewHledani = True
        Me.AX_Zakaznik1.ViewIcoDic = True
        Me.AX_Zakaznik1.ViewLokace = False
        Me.AX_Zakaznik1.ViewMena = True
        Me.AX_Zakaznik1.ViewMesto = True
        Me.AX_Zakaznik1.ViewNazev = True
        Me.AX_Zakaznik1.ViewPrijemce = False
        Me.AX_Zakaznik1.ViewProvozovny = False
        Me.AX_Zakaznik1.ViewStat = True
        Me.AX_Zakaznik1.ViewVystrahy = False
        Me.AX_Zakaznik1.ViewZkratka = False
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(721, 202)
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.Location = New System.Drawing.Point(591, 9)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 1
        Me.BtnStorno.Tag = "<LS:551#>"
        Me.BtnStorno.Text = "Storno"
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance7.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.BtnOK.Appearance = Appearance7
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        Me.BtnOK.Location = New System.Drawing.Point(513, 9)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 0
        Me.BtnOK.Tag = "<LS:550#>"
        Me.BtnOK.Text = "Uložit"
        '
        'Karta_Sluzba_Fill_Panel
        '
        Me.Karta_Sluzba_Fill_Panel.Controls.Add(Me.Karta_Skupiny_Fill_Panel)
        Me.Karta_Sluzba_Fill_Panel.Controls.Add(Me.Panel6)
        Me.Karta_Sluzba_Fill_Panel.Controls.Add(Me.InfoLabel1)
        Me.Karta_Sluzba_Fill_Panel.Controls.Add(Me.ICaptionEditForm1)
        Me.Karta_Sluzba_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Karta_Sluzba_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Karta_Sluzba_Fill_Panel.Location = New System.Drawing.Point(0, 0)
        Me.Karta_Sluzba_Fill_Panel.Name = "Karta_Sluzba_Fill_Panel"
        Me.Karta_Sluzba_Fill_Panel.Size = New System.Drawing.Size(672, 576)
        Me.Karta_Sluzba_Fill_Panel.TabIndex = 0
        '
        'Karta_Skupiny_Fill_Panel
        '
        Me.Karta_Skupiny_Fill_Panel.BackColor = System.Drawing.SystemColors.Control
        Me.Karta_Skupiny_Fill_Panel.Controls.Add(Me.tbPhones_Customer)
        Me.Karta_Skupiny_Fill_Panel.Controls.Add(Me.Panel1)
        Me.Karta_Skupiny_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Karta_Skupiny_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Karta_Skupiny_Fill_Panel.Location = New System.Drawing.Point(0, 57)
        Me.Karta_Skupiny_Fill_Panel.Name = "Karta_Skupiny_Fill_Panel"
        Me.Karta_Skupiny_Fill_Panel.Padding = New System.Windows.Forms.Padding(5)
        Me.Karta_Skupiny_Fill_Panel.Size = New System.Drawing.Size(672, 475)
        Me.Karta_Skupiny_Fill_Panel.TabIndex = 430
        '
        'tbPhones_Customer
        '
        Me.tbPhones_Customer.AccessibleName = ""
        Appearance8.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance8.BackColor2 = System.Drawing.Color.White
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.HorizontalWithGlassLeft50
        Appearance8.BorderColor = System.Drawing.Color.DarkGray
        Appearance8.FontData.BoldAsString = "True"
        Appearance8.FontData.Name = "Tahoma"
        Me.tbPhones_Customer.ActiveTabAppearance = Appearance8
        Appearance9.BackColor = System.Drawing.SystemColors.Control
        Appearance9.BorderColor = System.Drawing.Color.Silver
        Me.tbPhones_Customer.Appearance = Appearance9
        Me.tbPhones_Customer.AutoTranslate = True
        Appearance10.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance10.BorderColor = System.Drawing.Color.DarkGray
        Me.tbPhones_Customer.ClientAreaAppearance = Appearance10
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabSharedControlsPage4)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl1)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl3)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl10)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl13)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl2)
        Me.tbPhones_Customer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbPhones_Customer.Location = New System.Drawing.Point(5, 106)
        Me.tbPhones_Customer.Name = "tbPhones_Customer"
        Me.tbPhones_Customer.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.tbPhones_Customer.Size = New System.Drawing.Size(662, 364)
        Me.tbPhones_Customer.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbPhones_Customer.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbPhones_Customer.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Office2007Ribbon
        Appearance11.BackColor = System.Drawing.SystemColors.Control
        Me.tbPhones_Customer.TabHeaderAreaAppearance = Appearance11
        Me.tbPhones_Customer.TabIndex = 0
        Me.tbPhones_Customer.TabPadding = New System.Drawing.Size(2, 8)
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Prodejní ceny"
        UltraTab2.TabPage = Me.UltraTabPageControl10
        UltraTab2.Text = "Obrázky"
        UltraTab3.TabPage = Me.UltraTabPageControl3
        UltraTab3.Text = "Nastavení"
        UltraTab4.TabPage = Me.UltraTabPageControl13
        UltraTab4.Text = "Dokumenty"
        UltraTab5.TabPage = Me.UltraTabPageControl2
        UltraTab5.Text = "Dodavatel"
        Me.tbPhones_Customer.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4, UltraTab5})
        Me.tbPhones_Customer.UseAppStyling = False
        Me.tbPhones_Customer.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbPhones_Customer.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(660, 329)
        '
        'UltraTabSharedControlsPage4
        '
        Me.UltraTabSharedControlsPage4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage4.Name = "UltraTabSharedControlsPage4"
        Me.UltraTabSharedControlsPage4.Size = New System.Drawing.Size(701, 285)
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.txtNazevProTisk)
        Me.Panel1.Controls.Add(Me.TxtNazev2)
        Me.Panel1.Controls.Add(Me.UltraLabel8)
        Me.Panel1.Controls.Add(Me.UltraLabel5)
        Me.Panel1.Controls.Add(Me.TxtKodZbozi)
        Me.Panel1.Controls.Add(Me.TxtPopis)
        Me.Panel1.Controls.Add(Me.UltraLabel10)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(5, 5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(662, 101)
        Me.Panel1.TabIndex = 342
        '
        'txtNazevProTisk
        '
        Me.txtNazevProTisk.AutoTranslate = True
        Me.txtNazevProTisk.Location = New System.Drawing.Point(172, 51)
        Me.txtNazevProTisk.MaxLength = 80
        Me.txtNazevProTisk.Name = "txtNazevProTisk"
        Me.txtNazevProTisk.Size = New System.Drawing.Size(475, 21)
        Me.txtNazevProTisk.TabIndex = 340
        '
        'TxtNazev2
        '
        Me.TxtNazev2.AutoTranslate = True
        Me.TxtNazev2.Location = New System.Drawing.Point(172, 28)
        Me.TxtNazev2.MaxLength = 150
        Me.TxtNazev2.Name = "TxtNazev2"
        Me.TxtNazev2.Size = New System.Drawing.Size(475, 21)
        Me.TxtNazev2.TabIndex = 339
        '
        'UltraLabel8
        '
        Appearance12.ForeColor = System.Drawing.Color.Black
        Appearance12.TextHAlignAsString = "Right"
        Appearance12.TextVAlignAsString = "Middle"
        Me.UltraLabel8.Appearance = Appearance12
        Me.UltraLabel8.AutoTranslate = True
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel8.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel8.Location = New System.Drawing.Point(3, 5)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(163, 19)
        Me.UltraLabel8.TabIndex = 338
        Me.UltraLabel8.Tag = ""
        Me.UltraLabel8.Text = "Číslo karty:"
        '
        'UltraLabel5
        '
        Appearance13.ForeColor = System.Drawing.Color.Black
        Appearance13.TextHAlignAsString = "Right"
        Appearance13.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance13
        Me.UltraLabel5.AutoTranslate = True
        Me.UltraLabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel5.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel5.Location = New System.Drawing.Point(51, 73)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(115, 19)
        Me.UltraLabel5.TabIndex = 336
        Me.UltraLabel5.Tag = "<LS:546#>"
        Me.UltraLabel5.Text = "Poznámka :"
        '
        'TxtKodZbozi
        '
        Me.TxtKodZbozi.AccessibleDescription = "Editors"
        Me.TxtKodZbozi.AccessibleName = "Editors"
        Appearance14.BackColor = System.Drawing.Color.White
        Appearance14.BackColor2 = System.Drawing.Color.White
        Appearance14.FontData.Name = "Tahoma"
        Me.TxtKodZbozi.Appearance = Appearance14
        Me.TxtKodZbozi.AutoSize = False
        Me.TxtKodZbozi.AutoTranslate = True
        Me.TxtKodZbozi.BackColor = System.Drawing.Color.White
        Me.TxtKodZbozi.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance15.Image = My.Resources.Symbol_White_Information
        Appearance15.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance15.TextHAlignAsString = "Center"
        Appearance15.TextVAlignAsString = "Middle"
        EditorButton3.Appearance = Appearance15
        EditorButton3.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2010Button
        EditorButton3.Key = "Test"
        EditorButton3.Text = ""
        EditorButton3.Width = 20
        Me.TxtKodZbozi.ButtonsRight.Add(EditorButton3)
        Me.TxtKodZbozi.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtKodZbozi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.TxtKodZbozi.Location = New System.Drawing.Point(172, 6)
        Me.TxtKodZbozi.MaxLength = 40
        Me.TxtKodZbozi.Name = "TxtKodZbozi"
        Me.TxtKodZbozi.Size = New System.Drawing.Size(281, 20)
        Me.TxtKodZbozi.TabIndex = 0
        Me.TxtKodZbozi.Text = "00000000000000000000"
        Me.TxtKodZbozi.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'TxtPopis
        '
        Me.TxtPopis.AccessibleDescription = "Editors"
        Me.TxtPopis.AccessibleName = "Editors"
        Appearance16.BackColor = System.Drawing.Color.White
        Appearance16.BackColor2 = System.Drawing.Color.White
        Me.TxtPopis.Appearance = Appearance16
        Me.TxtPopis.AutoTranslate = True
        Me.TxtPopis.BackColor = System.Drawing.Color.White
        Me.TxtPopis.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtPopis.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.TxtPopis.Location = New System.Drawing.Point(172, 74)
        Me.TxtPopis.MaximumSize = New System.Drawing.Size(822, 0)
        Me.TxtPopis.MaxLength = 250
        Me.TxtPopis.Name = "TxtPopis"
        Me.TxtPopis.Size = New System.Drawing.Size(475, 19)
        Me.TxtPopis.TabIndex = 3
        Me.TxtPopis.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel10
        '
        Appearance17.ForeColor = System.Drawing.Color.Black
        Appearance17.TextHAlignAsString = "Right"
        Appearance17.TextVAlignAsString = "Middle"
        Me.UltraLabel10.Appearance = Appearance17
        Me.UltraLabel10.AutoTranslate = True
        Me.UltraLabel10.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.UltraLabel10.ForeColor = System.Drawing.Color.Gray
        Me.UltraLabel10.Location = New System.Drawing.Point(51, 53)
        Me.UltraLabel10.Name = "UltraLabel10"
        Me.UltraLabel10.Size = New System.Drawing.Size(115, 19)
        Me.UltraLabel10.TabIndex = 230
        Me.UltraLabel10.Tag = "<LS:545#>"
        Me.UltraLabel10.Text = "Název (pro tisk) :"
        '
        'Label16
        '
        Appearance18.ForeColor = System.Drawing.Color.Black
        Appearance18.TextHAlignAsString = "Right"
        Appearance18.TextVAlignAsString = "Middle"
        Me.Label16.Appearance = Appearance18
        Me.Label16.AutoTranslate = True
        Me.Label16.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Gray
        Me.Label16.Location = New System.Drawing.Point(51, 30)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(115, 19)
        Me.Label16.TabIndex = 162
        Me.Label16.Tag = "<LS:544#>"
        Me.Label16.Text = "Název :"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.chkIndivPredkontace)
        Me.Panel6.Controls.Add(Me.Ucet_Zaklad)
        Me.Panel6.Controls.Add(Me.UltraLabel7)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 532)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(672, 44)
        Me.Panel6.TabIndex = 0
        '
        'chkIndivPredkontace
        '
        Me.chkIndivPredkontace.AutoTranslate = True
        Me.chkIndivPredkontace.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkIndivPredkontace.Location = New System.Drawing.Point(15, 12)
        Me.chkIndivPredkontace.Name = "chkIndivPredkontace"
        Me.chkIndivPredkontace.Size = New System.Drawing.Size(126, 22)
        Me.chkIndivPredkontace.TabIndex = 340
        Me.chkIndivPredkontace.Tag = "<LS:549#>"
        Me.chkIndivPredkontace.Text = "Vlastní předkontace"
        '
        'Ucet_Zaklad
        '
        Me.Ucet_Zaklad.BackColor = System.Drawing.SystemColors.Control
        Me.Ucet_Zaklad.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.Ucet_Zaklad.isReadOnly = False
        Me.Ucet_Zaklad.Location = New System.Drawing.Point(147, 12)
        Me.Ucet_Zaklad.Mode = Core.NETCore.Accounting.GUI.AX_Predkontace.ViewMode.Compact
        Me.Ucet_Zaklad.Name = "Ucet_Zaklad"
        Me.Ucet_Zaklad.Size = New System.Drawing.Size(137, 22)
        Me.Ucet_Zaklad.TabIndex = 339
        '
        'UltraLabel7
        '
        Appearance19.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance19.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel7.Appearance = Appearance19
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel7.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(672, 1)
        Me.UltraLabel7.TabIndex = 8
        Me.UltraLabel7.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel7.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'InfoLabel1
        '
        Me.InfoLabel1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.InfoLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.InfoLabel1.InfoKey = ""
        Me.InfoLabel1.InfoType = Core.InfoLabel.InfoLabelType.Info
        Me.InfoLabel1.Location = New System.Drawing.Point(0, 35)
        Me.InfoLabel1.Name = "InfoLabel1"
        Me.InfoLabel1.Size = New System.Drawing.Size(672, 22)
        Me.InfoLabel1.TabIndex = 429
        Me.InfoLabel1.UnlockButton = False
        Me.InfoLabel1.Visible = False
        '
        'ICaptionEditForm1
        '
        Me.ICaptionEditForm1.AutoTranslate = True
        Me.ICaptionEditForm1.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
        Me.ICaptionEditForm1.BackgroundImage = CType(resources.GetObject("ICaptionEditForm1.BackgroundImage"), System.Drawing.Image)
        Me.ICaptionEditForm1.DateFrom = New Date(2016, 5, 2, 16, 25, 15, 558)
        Me.ICaptionEditForm1.DateTo = New Date(2016, 5, 2, 16, 25, 15, 558)
        Me.ICaptionEditForm1.DefaultSearchOptions = Ixleza.Controls.SearchOptions.None
        Me.ICaptionEditForm1.Description = ""
        Me.ICaptionEditForm1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ICaptionEditForm1.FilterDateFrom = True
        Me.ICaptionEditForm1.FilterDateTo = True
        Me.ICaptionEditForm1.Image = My.Resources.Zaznam_24
        Me.ICaptionEditForm1.ImageSize = New System.Drawing.Size(32, 32)
        Me.ICaptionEditForm1.Location = New System.Drawing.Point(0, 0)
        Me.ICaptionEditForm1.MainToolbar = Nothing
        Me.ICaptionEditForm1.Name = "ICaptionEditForm1"
        Me.ICaptionEditForm1.Padding = New System.Windows.Forms.Padding(10, 10, 0, 10)
        Me.ICaptionEditForm1.SearchText = ""
        Me.ICaptionEditForm1.Size = New System.Drawing.Size(672, 35)
        Me.ICaptionEditForm1.StartDateRange = Ixleza.Controls.IFormMainBar.StartDateRanges.Today
        Me.ICaptionEditForm1.TabIndex = 433
        Me.ICaptionEditForm1.Text = "Karta služby - nezbožová karta"
        Me.ICaptionEditForm1.ViewDateSelector = False
        Me.ICaptionEditForm1.ViewDateSelectorTo = False
        Me.ICaptionEditForm1.ViewGridLayoutButton = False
        Me.ICaptionEditForm1.ViewSearchField = False
        Me.ICaptionEditForm1.ViewShowButton = False
        Me.ICaptionEditForm1.ViewToolBox = False
        '
        'UltraTabPageControl9
        '
        Me.UltraTabPageControl9.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl9.Name = "UltraTabPageControl9"
        Me.UltraTabPageControl9.Size = New System.Drawing.Size(961, 355)
        '
        'UltraTabPageControl11
        '
        Me.UltraTabPageControl11.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl11.Name = "UltraTabPageControl11"
        Me.UltraTabPageControl11.Size = New System.Drawing.Size(961, 355)
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(961, 355)
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(961, 355)
        '
        'Karta_Sluzba
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(672, 576)
        Me.Controls.Add(Me.Karta_Sluzba_Fill_Panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Karta_Sluzba"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Tag = "<LS:542#>"
        Me.Text = "Karta služby"
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl10.ResumeLayout(False)
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.UltraTabPageControl3.PerformLayout()
        CType(Me.nmTimeUnits, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboSazbaDPH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboMJednotka, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl13.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.Karta_Sluzba_Fill_Panel.ResumeLayout(False)
        Me.Karta_Skupiny_Fill_Panel.ResumeLayout(False)
        CType(Me.tbPhones_Customer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbPhones_Customer.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.txtNazevProTisk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtNazev2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtKodZbozi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPopis, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        CType(Me.chkIndivPredkontace, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
