Partial Class Add_PrijmovyDoklad
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Tab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Tab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Add_PrijmovyDoklad))
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Tab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Tab13 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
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
        Dim EditorButton3 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraTabPageControl11 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.AX_Zakaznik1 = New Ixleza.Partneri.ctlPartner()
        Me.UltraTabPageControl12 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.CtlUzivatel1 = New Core.NETCore.Users.GUI.ctlUzivatel()
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Synaptic_Doklady_Uhrady1 = New Core.Synaptic_Doklady_Uhrady()
        Me.UltraTabPageControl13 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Files_Attached1 = New Core.FilesView()
        Me.nm_Castka = New Ixleza.Controls.INumericEditor()
        Me.utb_Vazba = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.OptVazbaAdrKarta = New Ixleza.Controls.IStandardOption()
        Me.OptVazbaZamKarta = New Ixleza.Controls.IStandardOption()
        Me.BtnOK = New Ixleza.Controls.IStandardButton()
        Me.BtnStorno = New Ixleza.Controls.IStandardButton()
        Me.BtnOKNew = New Ixleza.Controls.IStandardButton()
        Me.BtnOKKopie = New Ixleza.Controls.IStandardButton()
        Me.btnTisk = New Ixleza.Controls.IStandardButton()
        Me.Add_PrijmovyDoklad_Fill_Panel = New System.Windows.Forms.Panel()
        Me.tbPhones_Customer = New Ixleza.Controls.ITabControl()
        Me.UltraTabSharedControlsPage4 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabSharedControlsPage5 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.UltraGroupBox3 = New Ixleza.Controls.IGroupBox()
        Me.UltraLabel1 = New Ixleza.Controls.ILabel()
        Me.DT_Zavedeni = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo()
        Me.LblCislo = New Ixleza.Controls.ILabel()
        Me.LblUzivatel = New Ixleza.Controls.ILabel()
        Me.UltraLabel4 = New Ixleza.Controls.ILabel()
        Me.UltraLabel5 = New Ixleza.Controls.ILabel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.UltraGroupBox1 = New Ixleza.Controls.IGroupBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.UltraGroupBox4 = New Ixleza.Controls.IGroupBox()
        Me.UltraLabel6 = New Ixleza.Controls.ILabel()
        Me.lblMenaZakladni = New Ixleza.Controls.ILabel()
        Me.nmCastkaZakladni = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.lblMena = New Ixleza.Controls.ILabel()
        Me.nmKurz = New Infragistics.Win.UltraWinEditors.UltraNumericEditor()
        Me.LblCastkaSlovy = New Ixleza.Controls.ILabel()
        Me.UltraLabel3 = New Ixleza.Controls.ILabel()
        Me.Cbo_Ucel = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.UltraLabel2 = New Ixleza.Controls.ILabel()
        Me.TxtPoznamka = New Ixleza.Controls.ITextEditor()
        Me.UltraLabel9 = New Ixleza.Controls.ILabel()
        Me.UltraLabel7 = New Ixleza.Controls.ILabel()
        Me.UltraLabel8 = New Ixleza.Controls.ILabel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.UltraLabel14 = New Ixleza.Controls.ILabel()
        Me.AxCaption1 = New Core.AXCaption()
        Me.InfoLabel1 = New Core.InfoLabel()
        Me.InboxControlStyler1 = New Infragistics.Win.AppStyling.Runtime.InboxControlStyler(Me.components)
        Me.UltraTabPageControl11.SuspendLayout()
        Me.UltraTabPageControl12.SuspendLayout()
        Me.UltraTabPageControl5.SuspendLayout()
        Me.UltraTabPageControl13.SuspendLayout()
        CType(Me.nm_Castka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utb_Vazba, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.utb_Vazba.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Add_PrijmovyDoklad_Fill_Panel.SuspendLayout()
        CType(Me.tbPhones_Customer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbPhones_Customer.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        CType(Me.DT_Zavedeni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox4.SuspendLayout()
        CType(Me.nmCastkaZakladni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmKurz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Cbo_Ucel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl11
        '
        Me.UltraTabPageControl11.Controls.Add(Me.AX_Zakaznik1)
        Me.UltraTabPageControl11.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl11.Name = "UltraTabPageControl11"
        Me.UltraTabPageControl11.Size = New System.Drawing.Size(434, 110)
        '
        'AX_Zakaznik1
        '
        Me.AX_Zakaznik1.BackColor = System.Drawing.SystemColors.Control
        Me.AX_Zakaznik1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AX_Zakaznik1.HledanyText = ""
        Me.AX_Zakaznik1.HoldSearchHistory = False
        Me.AX_Zakaznik1.IDKontakt = -1
        Me.AX_Zakaznik1.Location = New System.Drawing.Point(0, 0)
        Me.AX_Zakaznik1.Name = "AX_Zakaznik1"
        Me.AX_Zakaznik1.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.AX_Zakaznik1.Popisek_NazevFirmy = "Název :"
        Me.AX_Zakaznik1.Size = New System.Drawing.Size(434, 110)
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
        Me.AX_Zakaznik1.ViewLokace = False
        Me.AX_Zakaznik1.ViewMena = False
        Me.AX_Zakaznik1.ViewMesto = True
        Me.AX_Zakaznik1.ViewNazev = True
        Me.AX_Zakaznik1.ViewPrijemce = False
        Me.AX_Zakaznik1.ViewProvozovny = False
        Me.AX_Zakaznik1.ViewStat = False
        Me.AX_Zakaznik1.ViewVystrahy = False
        Me.AX_Zakaznik1.ViewZkratka = False
        '
        'UltraTabPageControl12
        '
        Me.UltraTabPageControl12.Controls.Add(Me.CtlUzivatel1)
        Me.UltraTabPageControl12.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl12.Name = "UltraTabPageControl12"
        Me.UltraTabPageControl12.Size = New System.Drawing.Size(434, 110)
        '
        'CtlUzivatel1
        '
        Me.CtlUzivatel1.Caption = "Přijato od :"
        Me.CtlUzivatel1.IDOsoba = -1
        Me.CtlUzivatel1.isReadOnly = False
        Me.CtlUzivatel1.Location = New System.Drawing.Point(7, 14)
        Me.CtlUzivatel1.Name = "CtlUzivatel1"
        Me.CtlUzivatel1.Size = New System.Drawing.Size(392, 22)
        Me.CtlUzivatel1.TabIndex = 325
        Me.CtlUzivatel1.ViewArchived = False
        Me.CtlUzivatel1.ViewClearButton = True
        Me.CtlUzivatel1.ViewEditButton = False
        Me.CtlUzivatel1.ViewGetButton = True
        Me.CtlUzivatel1.ViewJensPokladnou = False
        Me.CtlUzivatel1.ViewType = Core.NETCore.Users.Enums.UserTypes.Employee
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.Synaptic_Doklady_Uhrady1)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(1, 34)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(862, 181)
        '
        'Synaptic_Doklady_Uhrady1
        '
        Me.Synaptic_Doklady_Uhrady1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Synaptic_Doklady_Uhrady1.Location = New System.Drawing.Point(0, 0)
        Me.Synaptic_Doklady_Uhrady1.Name = "Synaptic_Doklady_Uhrady1"
        Me.Synaptic_Doklady_Uhrady1.Size = New System.Drawing.Size(862, 181)
        Me.Synaptic_Doklady_Uhrady1.TabIndex = 355
        '
        'UltraTabPageControl13
        '
        Me.UltraTabPageControl13.Controls.Add(Me.Files_Attached1)
        Me.UltraTabPageControl13.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl13.Name = "UltraTabPageControl13"
        Me.UltraTabPageControl13.Size = New System.Drawing.Size(862, 181)
        '
        'Files_Attached1
        '
        Me.Files_Attached1.AllowDrop = True
        Me.Files_Attached1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Files_Attached1.IDDokument = -1
        Me.Files_Attached1.IDTypDokumentu = CType(-1, Core.IO.Files.Enums.AttachDocType)
        Me.Files_Attached1.Location = New System.Drawing.Point(0, 0)
        Me.Files_Attached1.Name = "Files_Attached1"
        Me.Files_Attached1.Size = New System.Drawing.Size(862, 181)
        Me.Files_Attached1.TabIndex = 0
        '
        'nm_Castka
        '
        Me.nm_Castka.AcceptNegative = False
        Appearance1.BorderColor = System.Drawing.Color.Silver
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.FontData.Name = "Tahoma"
        Appearance1.FontData.SizeInPoints = 14.0!
        Me.nm_Castka.Appearance = Appearance1
        Me.nm_Castka.AutoRound = False
        Me.nm_Castka.AutoSize = False
        Me.nm_Castka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Castka.FormatString = "## ### ##0.00"
        Me.nm_Castka.IsCurrencyEditor = False
        Me.nm_Castka.Location = New System.Drawing.Point(112, 7)
        Me.nm_Castka.MaskInput = "-nnnnnnnn.nn"
        Me.nm_Castka.Name = "nm_Castka"
        Me.nm_Castka.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Castka.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Castka.Size = New System.Drawing.Size(125, 39)
        Me.nm_Castka.TabIndex = 285
        '
        'utb_Vazba
        '
        Me.utb_Vazba.AutoTranslate = True
        Appearance2.BackColor = System.Drawing.SystemColors.Control
        Me.utb_Vazba.ClientAreaAppearance = Appearance2
        Me.utb_Vazba.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.utb_Vazba.Controls.Add(Me.UltraTabPageControl11)
        Me.utb_Vazba.Controls.Add(Me.UltraTabPageControl12)
        Me.utb_Vazba.Dock = System.Windows.Forms.DockStyle.Fill
        Me.utb_Vazba.Location = New System.Drawing.Point(3, 38)
        Me.utb_Vazba.Name = "utb_Vazba"
        Me.utb_Vazba.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.utb_Vazba.Size = New System.Drawing.Size(434, 110)
        Me.utb_Vazba.Style = CType(8, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Me.utb_Vazba.TabIndex = 1
        Tab1.Key = "ADR"
        Tab1.TabPage = Me.UltraTabPageControl11
        Tab1.Text = "tab1"
        Tab2.Key = "ZAM"
        Tab2.TabPage = Me.UltraTabPageControl12
        Tab2.Text = "tab2"
        Me.utb_Vazba.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {Tab1, Tab2})
        Me.utb_Vazba.UseAppStyling = False
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(434, 110)
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.OptVazbaAdrKarta)
        Me.Panel1.Controls.Add(Me.OptVazbaZamKarta)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(3, 6)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(434, 32)
        Me.Panel1.TabIndex = 1
        '
        'OptVazbaAdrKarta
        '
        Me.OptVazbaAdrKarta.AutoTranslate = True
        Me.OptVazbaAdrKarta.BackColor = System.Drawing.Color.Transparent
        Me.OptVazbaAdrKarta.ForeColor = System.Drawing.Color.Black
        Me.OptVazbaAdrKarta.Location = New System.Drawing.Point(4, 6)
        Me.OptVazbaAdrKarta.Name = "OptVazbaAdrKarta"
        Me.OptVazbaAdrKarta.Size = New System.Drawing.Size(190, 22)
        Me.InboxControlStyler1.SetStyleSettings(Me.OptVazbaAdrKarta, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.OptVazbaAdrKarta.TabIndex = 321
        Me.OptVazbaAdrKarta.Tag = "<LS:38#>"
        Me.OptVazbaAdrKarta.Text = "Vazba na kartu partnera"
        Me.OptVazbaAdrKarta.UseVisualStyleBackColor = False
        '
        'OptVazbaZamKarta
        '
        Me.OptVazbaZamKarta.AutoTranslate = True
        Me.OptVazbaZamKarta.BackColor = System.Drawing.Color.Transparent
        Me.OptVazbaZamKarta.ForeColor = System.Drawing.Color.Black
        Me.OptVazbaZamKarta.Location = New System.Drawing.Point(198, 6)
        Me.OptVazbaZamKarta.Name = "OptVazbaZamKarta"
        Me.OptVazbaZamKarta.Size = New System.Drawing.Size(200, 22)
        Me.InboxControlStyler1.SetStyleSettings(Me.OptVazbaZamKarta, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.OptVazbaZamKarta.TabIndex = 322
        Me.OptVazbaZamKarta.Tag = "<LS:39#>"
        Me.OptVazbaZamKarta.Text = "Vazba na kartu zaměstnance"
        Me.OptVazbaZamKarta.UseVisualStyleBackColor = False
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOK.Location = New System.Drawing.Point(714, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 373
        Me.BtnOK.Tag = "<LS:50#>"
        Me.BtnOK.Text = "Uložit"
        Me.BtnOK.UseMnemonic = False
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnStorno.Location = New System.Drawing.Point(792, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 374
        Me.BtnStorno.Tag = "<LS:51#>"
        Me.BtnStorno.Text = "Zavřít"
        Me.BtnStorno.UseMnemonic = False
        '
        'BtnOKNew
        '
        Me.BtnOKNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOKNew.AutoTranslate = True
        Me.BtnOKNew.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnOKNew.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOKNew.Location = New System.Drawing.Point(622, 10)
        Me.BtnOKNew.Name = "BtnOKNew"
        Me.BtnOKNew.ShowOutline = False
        Me.BtnOKNew.Size = New System.Drawing.Size(86, 25)
        Me.BtnOKNew.TabIndex = 372
        Me.BtnOKNew.Tag = "<LS:49#>"
        Me.BtnOKNew.Text = "Uložit & nový"
        Me.BtnOKNew.UseMnemonic = False
        '
        'BtnOKKopie
        '
        Me.BtnOKKopie.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOKKopie.AutoTranslate = True
        Me.BtnOKKopie.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.BtnOKKopie.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOKKopie.Location = New System.Drawing.Point(325, 10)
        Me.BtnOKKopie.Name = "BtnOKKopie"
        Me.BtnOKKopie.ShowOutline = False
        Me.BtnOKKopie.Size = New System.Drawing.Size(88, 25)
        Me.BtnOKKopie.TabIndex = 371
        Me.BtnOKKopie.Tag = "<LS:48#>"
        Me.BtnOKKopie.Text = "Uložit & kopie"
        Me.BtnOKKopie.UseMnemonic = False
        Me.BtnOKKopie.Visible = False
        '
        'btnTisk
        '
        Me.btnTisk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance3.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        Appearance3.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.btnTisk.Appearance = Appearance3
        Me.btnTisk.AutoTranslate = True
        Me.btnTisk.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.btnTisk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnTisk.Location = New System.Drawing.Point(544, 10)
        Me.btnTisk.Name = "btnTisk"
        Me.btnTisk.ShowOutline = False
        Me.btnTisk.Size = New System.Drawing.Size(72, 25)
        Me.btnTisk.TabIndex = 366
        Me.btnTisk.Tag = "<LS:47#>"
        Me.btnTisk.Text = "Tisk"
        '
        'Add_PrijmovyDoklad_Fill_Panel
        '
        Me.Add_PrijmovyDoklad_Fill_Panel.BackColor = System.Drawing.SystemColors.Control
        Me.Add_PrijmovyDoklad_Fill_Panel.Controls.Add(Me.tbPhones_Customer)
        Me.Add_PrijmovyDoklad_Fill_Panel.Controls.Add(Me.Panel2)
        Me.Add_PrijmovyDoklad_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Add_PrijmovyDoklad_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Add_PrijmovyDoklad_Fill_Panel.Location = New System.Drawing.Point(0, 82)
        Me.Add_PrijmovyDoklad_Fill_Panel.Name = "Add_PrijmovyDoklad_Fill_Panel"
        Me.Add_PrijmovyDoklad_Fill_Panel.Padding = New System.Windows.Forms.Padding(5)
        Me.Add_PrijmovyDoklad_Fill_Panel.Size = New System.Drawing.Size(874, 486)
        Me.InboxControlStyler1.SetStyleSettings(Me.Add_PrijmovyDoklad_Fill_Panel, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Add_PrijmovyDoklad_Fill_Panel.TabIndex = 0
        '
        'tbPhones_Customer
        '
        Me.tbPhones_Customer.AccessibleName = ""
        Appearance4.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance4.BackColor2 = System.Drawing.Color.White
        Appearance4.BackGradientStyle = CType(27, Infragistics.Win.GradientStyle)
        Appearance4.BorderColor = System.Drawing.Color.DarkGray
        Appearance4.FontData.BoldAsString = "True"
        Appearance4.FontData.Name = "Tahoma"
        Me.tbPhones_Customer.ActiveTabAppearance = Appearance4
        Appearance5.BackColor = System.Drawing.SystemColors.Control
        Appearance5.BorderColor = System.Drawing.Color.Silver
        Me.tbPhones_Customer.Appearance = Appearance5
        Me.tbPhones_Customer.AutoTranslate = True
        Appearance6.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance6.BackGradientStyle = CType(1, Infragistics.Win.GradientStyle)
        Appearance6.BorderColor = System.Drawing.Color.DarkGray
        Me.tbPhones_Customer.ClientAreaAppearance = Appearance6
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabSharedControlsPage4)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabSharedControlsPage5)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl5)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl13)
        Me.tbPhones_Customer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbPhones_Customer.ImageSize = New System.Drawing.Size(24, 24)
        Me.tbPhones_Customer.Location = New System.Drawing.Point(5, 265)
        Me.tbPhones_Customer.Name = "tbPhones_Customer"
        Me.tbPhones_Customer.SharedControlsPage = Me.UltraTabSharedControlsPage4
        Me.tbPhones_Customer.Size = New System.Drawing.Size(864, 216)
        Me.tbPhones_Customer.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbPhones_Customer.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbPhones_Customer.Style = CType(12, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Appearance7.BackColor = System.Drawing.SystemColors.Control
        Me.tbPhones_Customer.TabHeaderAreaAppearance = Appearance7
        Me.tbPhones_Customer.TabIndex = 420
        Me.tbPhones_Customer.TabPadding = New System.Drawing.Size(2, 4)
        Tab5.Key = "HomePage"
        Tab5.TabPage = Me.UltraTabPageControl5
        Tab5.Text = "Spárování k dokladům"
        Appearance8.Image = Global.IxleZa.Pokladna.My.Resources.Resources.attachment_24
        Tab13.Appearance = Appearance8
        Tab13.Key = "Manager"
        Tab13.TabPage = Me.UltraTabPageControl13
        Tab13.Text = "Dokumenty (přílohy)"
        Me.tbPhones_Customer.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {Tab5, Tab13})
        Me.tbPhones_Customer.UseAppStyling = False
        Me.tbPhones_Customer.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbPhones_Customer.ViewStyle = CType(2, Infragistics.Win.UltraWinTabControl.ViewStyle)
        '
        'UltraTabSharedControlsPage4
        '
        Me.UltraTabSharedControlsPage4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage4.Name = "UltraTabSharedControlsPage4"
        Me.UltraTabSharedControlsPage4.Size = New System.Drawing.Size(862, 181)
        '
        'UltraTabSharedControlsPage5
        '
        Me.UltraTabSharedControlsPage5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage5.Name = "UltraTabSharedControlsPage5"
        Me.UltraTabSharedControlsPage5.Size = New System.Drawing.Size(701, 285)
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.UltraGroupBox3)
        Me.Panel2.Controls.Add(Me.Panel5)
        Me.Panel2.Controls.Add(Me.UltraGroupBox1)
        Me.Panel2.Controls.Add(Me.Panel4)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(5, 5)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(864, 260)
        Me.InboxControlStyler1.SetStyleSettings(Me.Panel2, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Panel2.TabIndex = 371
        '
        'UltraGroupBox3
        '
        Appearance9.BackGradientStyle = CType(1, Infragistics.Win.GradientStyle)
        Me.UltraGroupBox3.Appearance = Appearance9
        Me.UltraGroupBox3.AutoTranslate = True
        Appearance10.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance10.BackColor2 = System.Drawing.Color.WhiteSmoke
        Me.UltraGroupBox3.ContentAreaAppearance = Appearance10
        Me.UltraGroupBox3.ContentPadding.Top = 3
        Me.UltraGroupBox3.Controls.Add(Me.UltraLabel1)
        Me.UltraGroupBox3.Controls.Add(Me.DT_Zavedeni)
        Me.UltraGroupBox3.Controls.Add(Me.LblCislo)
        Me.UltraGroupBox3.Controls.Add(Me.LblUzivatel)
        Me.UltraGroupBox3.Controls.Add(Me.UltraLabel4)
        Me.UltraGroupBox3.Controls.Add(Me.UltraLabel5)
        Me.UltraGroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox3.Location = New System.Drawing.Point(445, 0)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(419, 151)
        Me.UltraGroupBox3.TabIndex = 421
        '
        'UltraLabel1
        '
        Appearance11.TextHAlignAsString = "Right"
        Me.UltraLabel1.Appearance = Appearance11
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Location = New System.Drawing.Point(6, 11)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(255, 20)
        Me.UltraLabel1.TabIndex = 280
        Me.UltraLabel1.Tag = "<LS:40#>"
        Me.UltraLabel1.Text = "Naše (interní) číslo výdajového dokladu :"
        '
        'DT_Zavedeni
        '
        Appearance12.BorderColor = System.Drawing.Color.Silver
        Me.DT_Zavedeni.Appearance = Appearance12
        Me.DT_Zavedeni.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DT_Zavedeni.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.DT_Zavedeni.Location = New System.Drawing.Point(265, 31)
        Me.DT_Zavedeni.Name = "DT_Zavedeni"
        Me.DT_Zavedeni.NonAutoSizeHeight = 23
        Me.DT_Zavedeni.Size = New System.Drawing.Size(86, 21)
        Me.DT_Zavedeni.TabIndex = 300
        Me.DT_Zavedeni.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.DT_Zavedeni.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'LblCislo
        '
        Appearance13.ForeColor = System.Drawing.Color.Black
        Appearance13.TextHAlignAsString = "Left"
        Me.LblCislo.Appearance = Appearance13
        Me.LblCislo.AutoTranslate = False
        Me.LblCislo.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblCislo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblCislo.ForeColor = System.Drawing.Color.Crimson
        Me.LblCislo.Location = New System.Drawing.Point(267, 11)
        Me.LblCislo.Name = "LblCislo"
        Me.LblCislo.Size = New System.Drawing.Size(139, 20)
        Me.LblCislo.TabIndex = 0
        Me.LblCislo.Text = "000"
        '
        'LblUzivatel
        '
        Appearance14.ForeColor = System.Drawing.Color.Black
        Me.LblUzivatel.Appearance = Appearance14
        Me.LblUzivatel.AutoTranslate = False
        Me.LblUzivatel.BackColorInternal = System.Drawing.Color.Transparent
        Me.LblUzivatel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.LblUzivatel.Location = New System.Drawing.Point(267, 56)
        Me.LblUzivatel.Name = "LblUzivatel"
        Me.LblUzivatel.Size = New System.Drawing.Size(139, 16)
        Me.LblUzivatel.TabIndex = 287
        Me.LblUzivatel.Text = "---"
        '
        'UltraLabel4
        '
        Appearance15.TextHAlignAsString = "Right"
        Me.UltraLabel4.Appearance = Appearance15
        Me.UltraLabel4.AutoTranslate = True
        Me.UltraLabel4.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel4.Location = New System.Drawing.Point(6, 56)
        Me.UltraLabel4.Name = "UltraLabel4"
        Me.UltraLabel4.Size = New System.Drawing.Size(255, 16)
        Me.UltraLabel4.TabIndex = 288
        Me.UltraLabel4.Tag = "<LS:42#>"
        Me.UltraLabel4.Text = "Výdaj z pokladny zavedl :"
        '
        'UltraLabel5
        '
        Appearance16.TextHAlignAsString = "Right"
        Me.UltraLabel5.Appearance = Appearance16
        Me.UltraLabel5.AutoTranslate = True
        Me.UltraLabel5.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel5.Location = New System.Drawing.Point(6, 34)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(255, 18)
        Me.UltraLabel5.TabIndex = 281
        Me.UltraLabel5.Tag = "<LS:41#>"
        Me.UltraLabel5.Text = "Datum zavedení výdajového dokladu :"
        '
        'Panel5
        '
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel5.Location = New System.Drawing.Point(440, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(5, 151)
        Me.InboxControlStyler1.SetStyleSettings(Me.Panel5, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Panel5.TabIndex = 422
        '
        'UltraGroupBox1
        '
        Appearance17.BackGradientStyle = CType(1, Infragistics.Win.GradientStyle)
        Me.UltraGroupBox1.Appearance = Appearance17
        Me.UltraGroupBox1.AutoTranslate = True
        Appearance18.BackColor = System.Drawing.SystemColors.Control
        Appearance18.BackColor2 = System.Drawing.Color.WhiteSmoke
        Me.UltraGroupBox1.ContentAreaAppearance = Appearance18
        Me.UltraGroupBox1.ContentPadding.Top = 3
        Me.UltraGroupBox1.Controls.Add(Me.utb_Vazba)
        Me.UltraGroupBox1.Controls.Add(Me.Panel1)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.UltraGroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(440, 151)
        Me.UltraGroupBox1.TabIndex = 419
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.UltraGroupBox4)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel4.Location = New System.Drawing.Point(0, 151)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.Panel4.Size = New System.Drawing.Size(864, 109)
        Me.InboxControlStyler1.SetStyleSettings(Me.Panel4, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Panel4.TabIndex = 420
        '
        'UltraGroupBox4
        '
        Me.UltraGroupBox4.AutoTranslate = True
        Appearance19.BackColor = System.Drawing.SystemColors.Control
        Me.UltraGroupBox4.ContentAreaAppearance = Appearance19
        Me.UltraGroupBox4.Controls.Add(Me.UltraLabel6)
        Me.UltraGroupBox4.Controls.Add(Me.lblMenaZakladni)
        Me.UltraGroupBox4.Controls.Add(Me.nm_Castka)
        Me.UltraGroupBox4.Controls.Add(Me.nmCastkaZakladni)
        Me.UltraGroupBox4.Controls.Add(Me.lblMena)
        Me.UltraGroupBox4.Controls.Add(Me.nmKurz)
        Me.UltraGroupBox4.Controls.Add(Me.LblCastkaSlovy)
        Me.UltraGroupBox4.Controls.Add(Me.UltraLabel3)
        Me.UltraGroupBox4.Controls.Add(Me.Cbo_Ucel)
        Me.UltraGroupBox4.Controls.Add(Me.UltraLabel2)
        Me.UltraGroupBox4.Controls.Add(Me.TxtPoznamka)
        Me.UltraGroupBox4.Controls.Add(Me.UltraLabel9)
        Me.UltraGroupBox4.Controls.Add(Me.UltraLabel7)
        Me.UltraGroupBox4.Controls.Add(Me.UltraLabel8)
        Me.UltraGroupBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox4.Location = New System.Drawing.Point(0, 5)
        Me.UltraGroupBox4.Name = "UltraGroupBox4"
        Me.UltraGroupBox4.Size = New System.Drawing.Size(864, 99)
        Me.UltraGroupBox4.TabIndex = 363
        '
        'UltraLabel6
        '
        Appearance20.TextHAlignAsString = "Right"
        Appearance20.TextVAlignAsString = "Middle"
        Me.UltraLabel6.Appearance = Appearance20
        Me.UltraLabel6.AutoTranslate = True
        Me.UltraLabel6.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel6.Location = New System.Drawing.Point(22, 6)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(86, 37)
        Me.UltraLabel6.TabIndex = 282
        Me.UltraLabel6.Tag = "<LS:43#>"
        Me.UltraLabel6.Text = "Přijato :"
        '
        'lblMenaZakladni
        '
        Appearance21.TextHAlignAsString = "Left"
        Appearance21.TextVAlignAsString = "Middle"
        Me.lblMenaZakladni.Appearance = Appearance21
        Me.lblMenaZakladni.AutoTranslate = False
        Me.lblMenaZakladni.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMenaZakladni.Location = New System.Drawing.Point(243, 71)
        Me.lblMenaZakladni.Name = "lblMenaZakladni"
        Me.lblMenaZakladni.Size = New System.Drawing.Size(36, 22)
        Me.lblMenaZakladni.TabIndex = 362
        Me.lblMenaZakladni.Tag = ""
        Me.lblMenaZakladni.Text = "---"
        '
        'nmCastkaZakladni
        '
        Me.nmCastkaZakladni.FormatString = "# ### ##0.00"
        Me.nmCastkaZakladni.Location = New System.Drawing.Point(112, 71)
        Me.nmCastkaZakladni.MaskInput = "nnnnnnn.nn"
        Me.nmCastkaZakladni.Name = "nmCastkaZakladni"
        Me.nmCastkaZakladni.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Decimal]
        Me.nmCastkaZakladni.ReadOnly = True
        Me.nmCastkaZakladni.Size = New System.Drawing.Size(125, 21)
        Me.nmCastkaZakladni.TabIndex = 361
        '
        'lblMena
        '
        Appearance22.FontData.BoldAsString = "True"
        Appearance22.FontData.Name = "Tahoma"
        Appearance22.TextHAlignAsString = "Left"
        Appearance22.TextVAlignAsString = "Middle"
        Me.lblMena.Appearance = Appearance22
        Me.lblMena.AutoTranslate = False
        Me.lblMena.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena.Location = New System.Drawing.Point(243, 7)
        Me.lblMena.Name = "lblMena"
        Me.lblMena.Size = New System.Drawing.Size(36, 39)
        Me.lblMena.TabIndex = 306
        Me.lblMena.Text = "---"
        '
        'nmKurz
        '
        Me.nmKurz.FormatString = "#0.0000"
        Me.nmKurz.Location = New System.Drawing.Point(112, 48)
        Me.nmKurz.MaskInput = "nnn.nnnn"
        Me.nmKurz.Name = "nmKurz"
        Me.nmKurz.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Decimal]
        Me.nmKurz.Size = New System.Drawing.Size(125, 21)
        Me.nmKurz.TabIndex = 360
        '
        'LblCastkaSlovy
        '
        Me.LblCastkaSlovy.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance23.BorderColor = System.Drawing.Color.Silver
        Me.LblCastkaSlovy.Appearance = Appearance23
        Me.LblCastkaSlovy.AutoTranslate = True
        Me.LblCastkaSlovy.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Solid
        Me.LblCastkaSlovy.Location = New System.Drawing.Point(393, 9)
        Me.LblCastkaSlovy.Name = "LblCastkaSlovy"
        Me.LblCastkaSlovy.Size = New System.Drawing.Size(458, 20)
        Me.LblCastkaSlovy.TabIndex = 304
        '
        'UltraLabel3
        '
        Appearance24.TextHAlignAsString = "Right"
        Me.UltraLabel3.Appearance = Appearance24
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Location = New System.Drawing.Point(22, 71)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(86, 20)
        Me.UltraLabel3.TabIndex = 359
        Me.UltraLabel3.Tag = "<LS:275#>"
        Me.UltraLabel3.Text = "Přijato :"
        '
        'Cbo_Ucel
        '
        Me.Cbo_Ucel.AlphaBlendMode = CType(0, Infragistics.Win.AlphaBlendMode)
        Me.Cbo_Ucel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance25.BorderColor = System.Drawing.Color.Silver
        Me.Cbo_Ucel.Appearance = Appearance25
        Me.Cbo_Ucel.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        EditorButton3.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        EditorButton3.Key = "Get"
        EditorButton3.Text = "..."
        Me.Cbo_Ucel.ButtonsRight.Add(EditorButton3)
        Me.Cbo_Ucel.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.Cbo_Ucel.Location = New System.Drawing.Point(393, 31)
        Me.Cbo_Ucel.MaxDropDownItems = 15
        Me.Cbo_Ucel.Name = "Cbo_Ucel"
        Me.Cbo_Ucel.Size = New System.Drawing.Size(458, 19)
        Me.Cbo_Ucel.TabIndex = 303
        '
        'UltraLabel2
        '
        Appearance26.TextHAlignAsString = "Right"
        Me.UltraLabel2.Appearance = Appearance26
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Location = New System.Drawing.Point(11, 48)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(97, 20)
        Me.UltraLabel2.TabIndex = 358
        Me.UltraLabel2.Tag = "<LS:276#>"
        Me.UltraLabel2.Text = "Směnný kurz :"
        '
        'TxtPoznamka
        '
        Me.TxtPoznamka.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance27.BorderColor = System.Drawing.Color.Silver
        Me.TxtPoznamka.Appearance = Appearance27
        Me.TxtPoznamka.AutoTranslate = True
        Me.TxtPoznamka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtPoznamka.Location = New System.Drawing.Point(393, 52)
        Me.TxtPoznamka.Name = "TxtPoznamka"
        Me.TxtPoznamka.Size = New System.Drawing.Size(458, 19)
        Me.TxtPoznamka.TabIndex = 291
        Me.TxtPoznamka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraLabel9
        '
        Appearance28.TextHAlignAsString = "Right"
        Me.UltraLabel9.Appearance = Appearance28
        Me.UltraLabel9.AutoTranslate = True
        Me.UltraLabel9.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel9.Location = New System.Drawing.Point(318, 35)
        Me.UltraLabel9.Name = "UltraLabel9"
        Me.UltraLabel9.Size = New System.Drawing.Size(69, 20)
        Me.UltraLabel9.TabIndex = 302
        Me.UltraLabel9.Tag = "<LS:46#>"
        Me.UltraLabel9.Text = "Účel :"
        '
        'UltraLabel7
        '
        Appearance29.TextHAlignAsString = "Right"
        Me.UltraLabel7.Appearance = Appearance29
        Me.UltraLabel7.AutoTranslate = True
        Me.UltraLabel7.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel7.Location = New System.Drawing.Point(283, 9)
        Me.UltraLabel7.Name = "UltraLabel7"
        Me.UltraLabel7.Size = New System.Drawing.Size(104, 20)
        Me.UltraLabel7.TabIndex = 301
        Me.UltraLabel7.Tag = "<LS:45#>"
        Me.UltraLabel7.Text = "Částka slovy :"
        '
        'UltraLabel8
        '
        Appearance30.TextHAlignAsString = "Right"
        Me.UltraLabel8.Appearance = Appearance30
        Me.UltraLabel8.AutoTranslate = True
        Me.UltraLabel8.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel8.Location = New System.Drawing.Point(318, 55)
        Me.UltraLabel8.Name = "UltraLabel8"
        Me.UltraLabel8.Size = New System.Drawing.Size(69, 20)
        Me.UltraLabel8.TabIndex = 357
        Me.UltraLabel8.Tag = "<LS:44#>"
        Me.UltraLabel8.Text = "Poznámka :"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Controls.Add(Me.UltraLabel14)
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Controls.Add(Me.BtnOKNew)
        Me.Panel6.Controls.Add(Me.btnTisk)
        Me.Panel6.Controls.Add(Me.BtnOKKopie)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 568)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(874, 44)
        Me.InboxControlStyler1.SetStyleSettings(Me.Panel6, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Panel6.TabIndex = 435
        '
        'UltraLabel14
        '
        Appearance31.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance31.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance31.BackGradientStyle = CType(6, Infragistics.Win.GradientStyle)
        Me.UltraLabel14.Appearance = Appearance31
        Me.UltraLabel14.AutoTranslate = True
        Me.UltraLabel14.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraLabel14.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraLabel14.Location = New System.Drawing.Point(0, 0)
        Me.UltraLabel14.Name = "UltraLabel14"
        Me.UltraLabel14.Size = New System.Drawing.Size(874, 1)
        Me.UltraLabel14.TabIndex = 8
        Me.UltraLabel14.UseFlatMode = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraLabel14.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'AxCaption1
        '
        Me.AxCaption1.BackColor = System.Drawing.Color.White
        Me.AxCaption1.Caption = "Pokladní doklad (příjmový)"
        Me.AxCaption1.Description = "Hotovostní úhrada."
        Me.AxCaption1.Dock = System.Windows.Forms.DockStyle.Top
        Me.AxCaption1.Image = Global.IxleZa.Pokladna.My.Resources.Resources.Certificate_Add
        Me.AxCaption1.Location = New System.Drawing.Point(0, 22)
        Me.AxCaption1.Name = "AxCaption1"
        Me.AxCaption1.Size = New System.Drawing.Size(874, 60)
        Me.AxCaption1.TabIndex = 433
        '
        'InfoLabel1
        '
        Me.InfoLabel1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.InfoLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.InfoLabel1.InfoKey = ""
        Me.InfoLabel1.InfoType = Core.InfoLabel.InfoLabelType.Info
        Me.InfoLabel1.Location = New System.Drawing.Point(0, 0)
        Me.InfoLabel1.Name = "InfoLabel1"
        Me.InfoLabel1.Size = New System.Drawing.Size(874, 22)
        Me.InfoLabel1.TabIndex = 376
        Me.InfoLabel1.UnlockButton = False
        Me.InfoLabel1.Visible = False
        '
        'Add_PrijmovyDoklad
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(874, 612)
        Me.Controls.Add(Me.Add_PrijmovyDoklad_Fill_Panel)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.AxCaption1)
        Me.Controls.Add(Me.InfoLabel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimumSize = New System.Drawing.Size(880, 640)
        Me.Name = "Add_PrijmovyDoklad"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.InboxControlStyler1.SetStyleSettings(Me, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Tag = "<LS:37#>"
        Me.Text = "Příjmový pokladní doklad"
        Me.UltraTabPageControl11.ResumeLayout(False)
        Me.UltraTabPageControl12.ResumeLayout(False)
        Me.UltraTabPageControl5.ResumeLayout(False)
        Me.UltraTabPageControl13.ResumeLayout(False)
        CType(Me.nm_Castka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utb_Vazba, System.ComponentModel.ISupportInitialize).EndInit()
        Me.utb_Vazba.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Add_PrijmovyDoklad_Fill_Panel.ResumeLayout(False)
        CType(Me.tbPhones_Customer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbPhones_Customer.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        Me.UltraGroupBox3.PerformLayout()
        CType(Me.DT_Zavedeni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox4.ResumeLayout(False)
        Me.UltraGroupBox4.PerformLayout()
        CType(Me.nmCastkaZakladni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmKurz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Cbo_Ucel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Add_PrijmovyDoklad_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents CtlUzivatel1 As Core.NETCore.Users.GUI.ctlUzivatel
    Friend WithEvents InfoLabel1 As Core.InfoLabel
    Friend WithEvents AxCaption1 As Core.AXCaption
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel14 As Ixleza.Controls.ILabel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents UltraGroupBox3 As Ixleza.Controls.IGroupBox
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents UltraGroupBox1 As Ixleza.Controls.IGroupBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel6 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel8 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel9 As Ixleza.Controls.ILabel
    Friend WithEvents TxtPoznamka As Ixleza.Controls.ITextEditor
    Friend WithEvents Cbo_Ucel As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents LblCastkaSlovy As Ixleza.Controls.ILabel
    Friend WithEvents lblMena As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents lblMenaZakladni As Ixleza.Controls.ILabel
    Friend WithEvents nmCastkaZakladni As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents nmKurz As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraGroupBox4 As Ixleza.Controls.IGroupBox
    Friend WithEvents InboxControlStyler1 As Infragistics.Win.AppStyling.Runtime.InboxControlStyler
    Friend WithEvents tbPhones_Customer As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage4 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabSharedControlsPage5 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl13 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOKNew As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOKKopie As Ixleza.Controls.IStandardButton
    Friend WithEvents nm_Castka As Ixleza.Controls.INumericEditor
    Friend WithEvents Synaptic_Doklady_Uhrady1 As Core.Synaptic_Doklady_Uhrady
    Friend WithEvents LblUzivatel As Ixleza.Controls.ILabel
    Friend WithEvents LblCislo As Ixleza.Controls.ILabel
    Friend WithEvents Files_Attached1 As Core.FilesView
    Friend WithEvents utb_Vazba As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl11 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents AX_Zakaznik1 As Ixleza.Partneri.ctlPartner
    Friend WithEvents UltraTabPageControl12 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents OptVazbaAdrKarta As Ixleza.Controls.IStandardOption
    Friend WithEvents OptVazbaZamKarta As Ixleza.Controls.IStandardOption
    Friend WithEvents btnTisk As Ixleza.Controls.IStandardButton
    Friend WithEvents DT_Zavedeni As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
End Class
