Imports System.ComponentModel

Partial Class Add_VydajovyDoklad
    Inherits Ixleza.Controls.IForm

    Friend WithEvents Add_VydajovyDoklad_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents CtlUzivatel1 As Core.NETCore.Users.GUI.ctlUzivatel
    Friend WithEvents lblMena As Ixleza.Controls.ILabel
    Friend WithEvents AxCaption1 As Core.AXCaption
    Friend WithEvents InfoLabel1 As Core.InfoLabel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel14 As Ixleza.Controls.ILabel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl7 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl9 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraGroupBox3 As Ixleza.Controls.IGroupBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents lblMenaZakladni As Ixleza.Controls.ILabel
    Friend WithEvents nmCastkaZakladni As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents nmKurz As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel

    Friend WithEvents UltraGroupBox4 As Ixleza.Controls.IGroupBox
    Friend WithEvents InboxControlStyler1 As Infragistics.Win.AppStyling.Runtime.InboxControlStyler
    Friend WithEvents tbPhones_Customer As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage4 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabSharedControlsPage5 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl

    Friend WithEvents UltraTabPageControl13 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl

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

    Friend WithEvents AX_Zakaznik1 As Ixleza.Partneri.ctlPartner
    Friend WithEvents TxtDokladDodavatel As Ixleza.Controls.ITextEditor
    Friend WithEvents nm_Castka As Ixleza.Controls.INumericEditor
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents Label10 As Ixleza.Controls.ILabel
    Friend WithEvents LblUzivatel As Ixleza.Controls.ILabel
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents Label9 As Ixleza.Controls.ILabel
    Friend WithEvents Label7 As Ixleza.Controls.ILabel
    Friend WithEvents LblCislo As Ixleza.Controls.ILabel
    Friend WithEvents btnTisk As Ixleza.Controls.IStandardButton
    Friend WithEvents ChkPrijmDoklad As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents TxtPrijmDoklad As Ixleza.Controls.ITextEditor
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents Label8 As Ixleza.Controls.ILabel
    Friend WithEvents DT_VystaveniPDoklad As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents OptVazbaZamKarta As Ixleza.Controls.IStandardOption
    Friend WithEvents OptVazbaAdrKarta As Ixleza.Controls.IStandardOption
    Friend WithEvents Synaptic_Doklady_Uhrady1 As Core.Synaptic_Doklady_Uhrady
    Friend WithEvents TbPoznamka As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage3 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents TxtPoznamka As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl11 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl12 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents utb_Vazba As Ixleza.Controls.ITabControl
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Files_Attached1 As Core.FilesView
    Friend WithEvents Label4 As Ixleza.Controls.ILabel
    Friend WithEvents Label5 As Ixleza.Controls.ILabel
    Friend WithEvents Cbo_Ucel As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents LblCastkaSlovy As Ixleza.Controls.ILabel
    Friend WithEvents BtnOKNew As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOKKopie As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents DT_Zavedeni As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab12 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab13 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Get")
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Add_VydajovyDoklad))
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.UltraTabPageControl11 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.AX_Zakaznik1 = New Ixleza.Partneri.ctlPartner
        Me.UltraTabPageControl12 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.CtlUzivatel1 = New Core.NETCore.Users.GUI.ctlUzivatel
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.utb_Vazba = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.OptVazbaAdrKarta = New Ixleza.Controls.IStandardOption
        Me.OptVazbaZamKarta = New Ixleza.Controls.IStandardOption
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Synaptic_Doklady_Uhrady1 = New Core.Synaptic_Doklady_Uhrady
        Me.UltraTabPageControl13 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Files_Attached1 = New Core.FilesView
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.TxtPoznamka = New Ixleza.Controls.ITextEditor
        Me.DT_Zavedeni = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.Label1 = New Ixleza.Controls.ILabel
        Me.LblUzivatel = New Ixleza.Controls.ILabel
        Me.Label2 = New Ixleza.Controls.ILabel
        Me.Label9 = New Ixleza.Controls.ILabel
        Me.Label7 = New Ixleza.Controls.ILabel
        Me.LblCislo = New Ixleza.Controls.ILabel
        Me.TxtDokladDodavatel = New Ixleza.Controls.ITextEditor
        Me.Label8 = New Ixleza.Controls.ILabel
        Me.DT_VystaveniPDoklad = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
        Me.Label3 = New Ixleza.Controls.ILabel
        Me.TxtPrijmDoklad = New Ixleza.Controls.ITextEditor
        Me.ChkPrijmDoklad = New Ixleza.Controls.IStandardCheckBox
        Me.lblMena = New Ixleza.Controls.ILabel
        Me.LblCastkaSlovy = New Ixleza.Controls.ILabel
        Me.Cbo_Ucel = New Infragistics.Win.UltraWinEditors.UltraComboEditor
        Me.Label5 = New Ixleza.Controls.ILabel
        Me.Label4 = New Ixleza.Controls.ILabel
        Me.nm_Castka = New Ixleza.Controls.INumericEditor
        Me.Label10 = New Ixleza.Controls.ILabel
        Me.btnTisk = New Ixleza.Controls.IStandardButton
        Me.TbPoznamka = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage3 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.BtnOKNew = New Ixleza.Controls.IStandardButton
        Me.BtnOKKopie = New Ixleza.Controls.IStandardButton
        Me.BtnOK = New Ixleza.Controls.IStandardButton
        Me.BtnStorno = New Ixleza.Controls.IStandardButton
        Me.Add_VydajovyDoklad_Fill_Panel = New System.Windows.Forms.Panel
        Me.tbPhones_Customer = New Ixleza.Controls.ITabControl
        Me.UltraTabSharedControlsPage4 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraTabSharedControlsPage5 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.UltraGroupBox3 = New Ixleza.Controls.IGroupBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.UltraGroupBox4 = New Ixleza.Controls.IGroupBox
        Me.lblMenaZakladni = New Ixleza.Controls.ILabel
        Me.nmCastkaZakladni = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.nmKurz = New Infragistics.Win.UltraWinEditors.UltraNumericEditor
        Me.UltraLabel3 = New Ixleza.Controls.ILabel
        Me.UltraLabel1 = New Ixleza.Controls.ILabel
        Me.UltraLabel2 = New Ixleza.Controls.ILabel
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.UltraLabel14 = New Ixleza.Controls.ILabel
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageControl9 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.InboxControlStyler1 = New Infragistics.Win.AppStyling.Runtime.InboxControlStyler(Me.components)
        Me.AxCaption1 = New Core.AXCaption
        Me.InfoLabel1 = New Core.InfoLabel
        Me.UltraTabPageControl11.SuspendLayout()
        Me.UltraTabPageControl12.SuspendLayout()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.utb_Vazba, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.utb_Vazba.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.UltraTabPageControl5.SuspendLayout()
        Me.UltraTabPageControl13.SuspendLayout()
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_Zavedeni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtDokladDodavatel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DT_VystaveniPDoklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TxtPrijmDoklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ChkPrijmDoklad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Cbo_Ucel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nm_Castka, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TbPoznamka, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TbPoznamka.SuspendLayout()
        Me.Add_VydajovyDoklad_Fill_Panel.SuspendLayout()
        CType(Me.tbPhones_Customer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbPhones_Customer.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox4.SuspendLayout()
        CType(Me.nmCastkaZakladni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nmKurz, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl11
        '
        Me.UltraTabPageControl11.Controls.Add(Me.AX_Zakaznik1)
        Me.UltraTabPageControl11.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl11.Name = "UltraTabPageControl11"
        Me.UltraTabPageControl11.Size = New System.Drawing.Size(434, 113)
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
        Me.AX_Zakaznik1.Size = New System.Drawing.Size(434, 113)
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
        Me.UltraTabPageControl12.Size = New System.Drawing.Size(434, 113)
        '
        'CtlUzivatel1
        '
        Me.CtlUzivatel1.Caption = "Vydáno komu :"
        Me.CtlUzivatel1.IDOsoba = -1
        Me.CtlUzivatel1.isReadOnly = False
        Me.CtlUzivatel1.Location = New System.Drawing.Point(14, 8)
        Me.CtlUzivatel1.Name = "CtlUzivatel1"
        Me.CtlUzivatel1.Size = New System.Drawing.Size(384, 22)
        Me.CtlUzivatel1.TabIndex = 325
        Me.CtlUzivatel1.ViewArchived = False
        Me.CtlUzivatel1.ViewClearButton = True
        Me.CtlUzivatel1.ViewEditButton = False
        Me.CtlUzivatel1.ViewGetButton = True
        Me.CtlUzivatel1.ViewJensPokladnou = False
        Me.CtlUzivatel1.ViewType = Core.NETCore.Users.Enums.UserTypes.Uzivatel
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.utb_Vazba)
        Me.UltraTabPageControl3.Controls.Add(Me.Panel1)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(0, 0)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(434, 145)
        '
        'utb_Vazba
        '
        Me.utb_Vazba.AutoTranslate = True
        Appearance8.BackColor = System.Drawing.SystemColors.Control
        Me.utb_Vazba.ClientAreaAppearance = Appearance8
        Me.utb_Vazba.Controls.Add(Me.UltraTabSharedControlsPage2)
        Me.utb_Vazba.Controls.Add(Me.UltraTabPageControl11)
        Me.utb_Vazba.Controls.Add(Me.UltraTabPageControl12)
        Me.utb_Vazba.Dock = System.Windows.Forms.DockStyle.Fill
        Me.utb_Vazba.Location = New System.Drawing.Point(0, 32)
        Me.utb_Vazba.Name = "utb_Vazba"
        Me.utb_Vazba.SharedControlsPage = Me.UltraTabSharedControlsPage2
        Me.utb_Vazba.Size = New System.Drawing.Size(434, 113)
        Me.utb_Vazba.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Wizard
        Me.utb_Vazba.TabIndex = 1
        UltraTab12.TabPage = Me.UltraTabPageControl11
        UltraTab12.Text = "tab1"
        UltraTab13.TabPage = Me.UltraTabPageControl12
        UltraTab13.Text = "tab2"
        Me.utb_Vazba.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab12, UltraTab13})
        Me.utb_Vazba.UseAppStyling = False
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(434, 113)
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.Controls.Add(Me.OptVazbaAdrKarta)
        Me.Panel1.Controls.Add(Me.OptVazbaZamKarta)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(434, 32)
        Me.InboxControlStyler1.SetStyleSettings(Me.Panel1, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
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
        Me.OptVazbaAdrKarta.Tag = "<LS:66#>"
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
        Me.OptVazbaZamKarta.Size = New System.Drawing.Size(198, 22)
        Me.InboxControlStyler1.SetStyleSettings(Me.OptVazbaZamKarta, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.OptVazbaZamKarta.TabIndex = 322
        Me.OptVazbaZamKarta.Tag = "<LS:67#>"
        Me.OptVazbaZamKarta.Text = "Vazba na kartu zaměstnance"
        Me.OptVazbaZamKarta.UseVisualStyleBackColor = False
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.Synaptic_Doklady_Uhrady1)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(1, 34)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(862, 191)
        '
        'Synaptic_Doklady_Uhrady1
        '
        Me.Synaptic_Doklady_Uhrady1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Synaptic_Doklady_Uhrady1.Location = New System.Drawing.Point(0, 0)
        Me.Synaptic_Doklady_Uhrady1.Name = "Synaptic_Doklady_Uhrady1"
        Me.Synaptic_Doklady_Uhrady1.Size = New System.Drawing.Size(862, 191)
        Me.Synaptic_Doklady_Uhrady1.TabIndex = 355
        '
        'UltraTabPageControl13
        '
        Me.UltraTabPageControl13.Controls.Add(Me.Files_Attached1)
        Me.UltraTabPageControl13.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl13.Name = "UltraTabPageControl13"
        Me.UltraTabPageControl13.Size = New System.Drawing.Size(862, 191)
        '
        'Files_Attached1
        '
        Me.Files_Attached1.AllowDrop = True
        Me.Files_Attached1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Files_Attached1.IDDokument = -1
        Me.Files_Attached1.IDTypDokumentu = CType(-1, Core.IO.Files.Enums.AttachDocType)
        Me.Files_Attached1.Location = New System.Drawing.Point(0, 0)
        Me.Files_Attached1.Name = "Files_Attached1"
        Me.Files_Attached1.Size = New System.Drawing.Size(862, 191)
        Me.Files_Attached1.TabIndex = 0
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(398, 171)
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(398, 171)
        '
        'TxtPoznamka
        '
        Me.TxtPoznamka.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance15.BorderColor = System.Drawing.Color.Silver
        Me.TxtPoznamka.Appearance = Appearance15
        Me.TxtPoznamka.AutoTranslate = True
        Me.TxtPoznamka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtPoznamka.Location = New System.Drawing.Point(401, 47)
        Me.TxtPoznamka.Name = "TxtPoznamka"
        Me.TxtPoznamka.Size = New System.Drawing.Size(443, 19)
        Me.TxtPoznamka.TabIndex = 291
        Me.TxtPoznamka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'DT_Zavedeni
        '
        Appearance18.BorderColor = System.Drawing.Color.Silver
        Me.DT_Zavedeni.Appearance = Appearance18
        Me.DT_Zavedeni.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DT_Zavedeni.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.DT_Zavedeni.Location = New System.Drawing.Point(265, 31)
        Me.DT_Zavedeni.Name = "DT_Zavedeni"
        Me.DT_Zavedeni.NonAutoSizeHeight = 23
        Me.DT_Zavedeni.Size = New System.Drawing.Size(86, 21)
        Me.DT_Zavedeni.TabIndex = 300
        Me.DT_Zavedeni.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.DT_Zavedeni.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'Label1
        '
        Appearance17.TextHAlignAsString = "Right"
        Me.Label1.Appearance = Appearance17
        Me.Label1.AutoTranslate = True
        Me.Label1.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(35, 79)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(226, 20)
        Me.Label1.TabIndex = 291
        Me.Label1.Tag = "<LS:71#>"
        Me.Label1.Text = "Číslo daňového dokladu  dodavatele :"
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
        'Label2
        '
        Appearance21.TextHAlignAsString = "Right"
        Me.Label2.Appearance = Appearance21
        Me.Label2.AutoTranslate = True
        Me.Label2.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(6, 11)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(255, 20)
        Me.Label2.TabIndex = 280
        Me.Label2.Tag = "<LS:68#>"
        Me.Label2.Text = "Naše (interní) číslo výdajového dokladu :"
        '
        'Label9
        '
        Appearance41.TextHAlignAsString = "Right"
        Me.Label9.Appearance = Appearance41
        Me.Label9.AutoTranslate = True
        Me.Label9.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(35, 34)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(226, 18)
        Me.Label9.TabIndex = 281
        Me.Label9.Tag = "<LS:69#>"
        Me.Label9.Text = "Datum zavedení výdajového dokladu :"
        '
        'Label7
        '
        Appearance42.TextHAlignAsString = "Right"
        Me.Label7.Appearance = Appearance42
        Me.Label7.AutoTranslate = True
        Me.Label7.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(35, 56)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(226, 16)
        Me.Label7.TabIndex = 288
        Me.Label7.Tag = "<LS:70#>"
        Me.Label7.Text = "Výdaj z pokladny zavedl :"
        '
        'LblCislo
        '
        Appearance40.ForeColor = System.Drawing.Color.Black
        Appearance40.TextHAlignAsString = "Left"
        Me.LblCislo.Appearance = Appearance40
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
        'TxtDokladDodavatel
        '
        Appearance1.BorderColor = System.Drawing.Color.Silver
        Me.TxtDokladDodavatel.Appearance = Appearance1
        Me.TxtDokladDodavatel.AutoTranslate = True
        Me.TxtDokladDodavatel.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtDokladDodavatel.Location = New System.Drawing.Point(267, 78)
        Me.TxtDokladDodavatel.Name = "TxtDokladDodavatel"
        Me.TxtDokladDodavatel.Size = New System.Drawing.Size(131, 19)
        Me.TxtDokladDodavatel.TabIndex = 292
        '
        'Label8
        '
        Appearance3.TextHAlignAsString = "Right"
        Me.Label8.Appearance = Appearance3
        Me.Label8.AutoTranslate = True
        Me.Label8.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(207, 100)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(54, 20)
        Me.Label8.TabIndex = 298
        Me.Label8.Tag = "<LS:73#>"
        Me.Label8.Text = "číslo :"
        '
        'DT_VystaveniPDoklad
        '
        Appearance2.BorderColor = System.Drawing.Color.Silver
        Me.DT_VystaveniPDoklad.Appearance = Appearance2
        Me.DT_VystaveniPDoklad.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.DT_VystaveniPDoklad.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.DT_VystaveniPDoklad.Location = New System.Drawing.Point(267, 121)
        Me.DT_VystaveniPDoklad.Name = "DT_VystaveniPDoklad"
        Me.DT_VystaveniPDoklad.NonAutoSizeHeight = 23
        Me.DT_VystaveniPDoklad.Size = New System.Drawing.Size(86, 21)
        Me.DT_VystaveniPDoklad.TabIndex = 297
        Me.DT_VystaveniPDoklad.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.DT_VystaveniPDoklad.Value = New Date(2003, 10, 14, 0, 0, 0, 0)
        '
        'Label3
        '
        Appearance4.TextHAlignAsString = "Right"
        Me.Label3.Appearance = Appearance4
        Me.Label3.AutoTranslate = True
        Me.Label3.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(207, 122)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(54, 20)
        Me.Label3.TabIndex = 296
        Me.Label3.Tag = "<LS:74#>"
        Me.Label3.Text = "ze dne :"
        '
        'TxtPrijmDoklad
        '
        Appearance5.BorderColor = System.Drawing.Color.Silver
        Me.TxtPrijmDoklad.Appearance = Appearance5
        Me.TxtPrijmDoklad.AutoTranslate = True
        Me.TxtPrijmDoklad.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.TxtPrijmDoklad.Location = New System.Drawing.Point(267, 99)
        Me.TxtPrijmDoklad.Name = "TxtPrijmDoklad"
        Me.TxtPrijmDoklad.Size = New System.Drawing.Size(131, 19)
        Me.TxtPrijmDoklad.TabIndex = 295
        '
        'ChkPrijmDoklad
        '
        Appearance6.TextHAlignAsString = "Right"
        Me.ChkPrijmDoklad.Appearance = Appearance6
        Me.ChkPrijmDoklad.AutoTranslate = True
        Me.ChkPrijmDoklad.BackColor = System.Drawing.Color.Transparent
        Me.ChkPrijmDoklad.BackColorInternal = System.Drawing.Color.Transparent
        Me.ChkPrijmDoklad.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ChkPrijmDoklad.Location = New System.Drawing.Point(6, 100)
        Me.ChkPrijmDoklad.Name = "ChkPrijmDoklad"
        Me.ChkPrijmDoklad.Size = New System.Drawing.Size(199, 42)
        Me.ChkPrijmDoklad.TabIndex = 294
        Me.ChkPrijmDoklad.Tag = "<LS:72#>"
        Me.ChkPrijmDoklad.Text = "Příjmový doklad dodavatele :"
        '
        'lblMena
        '
        Appearance7.FontData.BoldAsString = "True"
        Appearance7.FontData.Name = "Tahoma"
        Appearance7.TextHAlignAsString = "Left"
        Appearance7.TextVAlignAsString = "Middle"
        Me.lblMena.Appearance = Appearance7
        Me.lblMena.AutoTranslate = False
        Me.lblMena.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMena.Location = New System.Drawing.Point(249, 4)
        Me.lblMena.Name = "lblMena"
        Me.lblMena.Size = New System.Drawing.Size(36, 39)
        Me.lblMena.TabIndex = 306
        Me.lblMena.Text = "---"
        '
        'LblCastkaSlovy
        '
        Me.LblCastkaSlovy.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance9.BorderColor = System.Drawing.Color.Silver
        Me.LblCastkaSlovy.Appearance = Appearance9
        Me.LblCastkaSlovy.AutoTranslate = True
        Me.LblCastkaSlovy.BorderStyleOuter = Infragistics.Win.UIElementBorderStyle.Solid
        Me.LblCastkaSlovy.Location = New System.Drawing.Point(401, 4)
        Me.LblCastkaSlovy.Name = "LblCastkaSlovy"
        Me.LblCastkaSlovy.Size = New System.Drawing.Size(443, 20)
        Me.LblCastkaSlovy.TabIndex = 304
        '
        'Cbo_Ucel
        '
        Me.Cbo_Ucel.AlphaBlendMode = CType(0, Infragistics.Win.AlphaBlendMode)
        Me.Cbo_Ucel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance10.BorderColor = System.Drawing.Color.Silver
        Me.Cbo_Ucel.Appearance = Appearance10
        Me.Cbo_Ucel.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        EditorButton1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        EditorButton1.Key = "Get"
        EditorButton1.Text = "..."
        Me.Cbo_Ucel.ButtonsRight.Add(EditorButton1)
        Me.Cbo_Ucel.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.Cbo_Ucel.Location = New System.Drawing.Point(401, 26)
        Me.Cbo_Ucel.MaxDropDownItems = 15
        Me.Cbo_Ucel.Name = "Cbo_Ucel"
        Me.Cbo_Ucel.Size = New System.Drawing.Size(443, 19)
        Me.Cbo_Ucel.TabIndex = 303
        '
        'Label5
        '
        Appearance19.TextHAlignAsString = "Right"
        Me.Label5.Appearance = Appearance19
        Me.Label5.AutoTranslate = True
        Me.Label5.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(326, 26)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(69, 20)
        Me.Label5.TabIndex = 302
        Me.Label5.Tag = "<LS:78#>"
        Me.Label5.Text = "Účel :"
        '
        'Label4
        '
        Appearance12.TextHAlignAsString = "Right"
        Me.Label4.Appearance = Appearance12
        Me.Label4.AutoTranslate = True
        Me.Label4.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(291, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(104, 20)
        Me.Label4.TabIndex = 301
        Me.Label4.Tag = "<LS:77#>"
        Me.Label4.Text = "Částka slovy :"
        '
        'nm_Castka
        '
        Me.nm_Castka.AcceptNegative = False
        Appearance16.BorderColor = System.Drawing.Color.Silver
        Me.nm_Castka.Appearance = Appearance16
        Me.nm_Castka.AutoRound = False
        Me.nm_Castka.AutoSize = False
        Me.nm_Castka.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.nm_Castka.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me.nm_Castka.FormatString = "## ### ##0.00"
        Me.nm_Castka.IsCurrencyEditor = False
        Me.nm_Castka.Location = New System.Drawing.Point(104, 4)
        Me.nm_Castka.MaskInput = "-nnnnnnnn.nn"
        Me.nm_Castka.Name = "nm_Castka"
        Me.nm_Castka.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Double]
        Me.nm_Castka.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.nm_Castka.Size = New System.Drawing.Size(139, 39)
        Me.nm_Castka.TabIndex = 285
        '
        'Label10
        '
        Appearance24.TextHAlignAsString = "Right"
        Appearance24.TextVAlignAsString = "Middle"
        Me.Label10.Appearance = Appearance24
        Me.Label10.AutoTranslate = True
        Me.Label10.BackColorInternal = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(29, 4)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(69, 37)
        Me.Label10.TabIndex = 282
        Me.Label10.Tag = "<LS:75#>"
        Me.Label10.Text = "Vydáno :"
        '
        'btnTisk
        '
        Me.btnTisk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance23.Image = CType(resources.GetObject("Appearance23.Image"), Object)
        Appearance23.ImageHAlign = Infragistics.Win.HAlign.Left
        Me.btnTisk.Appearance = Appearance23
        Me.btnTisk.AutoTranslate = True
        Me.btnTisk.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.btnTisk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnTisk.Location = New System.Drawing.Point(545, 10)
        Me.btnTisk.Name = "btnTisk"
        Me.btnTisk.ShowOutline = False
        Me.btnTisk.Size = New System.Drawing.Size(72, 25)
        Me.btnTisk.TabIndex = 305
        Me.btnTisk.Tag = "<LS:79#>"
        Me.btnTisk.Text = "Tisk"
        '
        'TbPoznamka
        '
        Me.TbPoznamka.AutoTranslate = True
        Me.TbPoznamka.Controls.Add(Me.UltraTabSharedControlsPage3)
        Me.TbPoznamka.Controls.Add(Me.UltraTabPageControl3)
        Me.TbPoznamka.Dock = System.Windows.Forms.DockStyle.Left
        Me.TbPoznamka.Location = New System.Drawing.Point(0, 0)
        Me.TbPoznamka.Name = "TbPoznamka"
        Me.TbPoznamka.SharedControlsPage = Me.UltraTabSharedControlsPage3
        Me.TbPoznamka.Size = New System.Drawing.Size(434, 145)
        Me.TbPoznamka.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Wizard
        Me.TbPoznamka.TabIndex = 356
        UltraTab3.Key = "POZ"
        UltraTab3.TabPage = Me.UltraTabPageControl3
        UltraTab3.Text = "Vydáno komu"
        Me.TbPoznamka.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab3})
        Me.TbPoznamka.UseAppStyling = False
        Me.TbPoznamka.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.TbPoznamka.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'UltraTabSharedControlsPage3
        '
        Me.UltraTabSharedControlsPage3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage3.Name = "UltraTabSharedControlsPage3"
        Me.UltraTabSharedControlsPage3.Size = New System.Drawing.Size(434, 145)
        '
        'BtnOKNew
        '
        Me.BtnOKNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOKNew.AutoTranslate = True
        Me.BtnOKNew.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.BtnOKNew.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOKNew.Location = New System.Drawing.Point(623, 10)
        Me.BtnOKNew.Name = "BtnOKNew"
        Me.BtnOKNew.ShowOutline = False
        Me.BtnOKNew.Size = New System.Drawing.Size(86, 25)
        Me.BtnOKNew.TabIndex = 363
        Me.BtnOKNew.Tag = "<LS:81#>"
        Me.BtnOKNew.Text = "Uložit & nový"
        Me.BtnOKNew.UseMnemonic = False
        '
        'BtnOKKopie
        '
        Me.BtnOKKopie.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOKKopie.AutoTranslate = True
        Me.BtnOKKopie.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.BtnOKKopie.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOKKopie.Location = New System.Drawing.Point(343, 10)
        Me.BtnOKKopie.Name = "BtnOKKopie"
        Me.BtnOKKopie.ShowOutline = False
        Me.BtnOKKopie.Size = New System.Drawing.Size(96, 25)
        Me.BtnOKKopie.TabIndex = 362
        Me.BtnOKKopie.Tag = "<LS:80#>"
        Me.BtnOKKopie.Text = "Uložit & kopie"
        Me.BtnOKKopie.UseMnemonic = False
        Me.BtnOKKopie.Visible = False
        '
        'BtnOK
        '
        Me.BtnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnOK.AutoTranslate = True
        Me.BtnOK.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.BtnOK.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnOK.Location = New System.Drawing.Point(715, 10)
        Me.BtnOK.Name = "BtnOK"
        Me.BtnOK.ShowOutline = False
        Me.BtnOK.Size = New System.Drawing.Size(72, 25)
        Me.BtnOK.TabIndex = 364
        Me.BtnOK.Tag = "<LS:82#>"
        Me.BtnOK.Text = "Uložit"
        Me.BtnOK.UseMnemonic = False
        '
        'BtnStorno
        '
        Me.BtnStorno.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnStorno.AutoTranslate = True
        Me.BtnStorno.ButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsVista
        Me.BtnStorno.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnStorno.ImageSize = New System.Drawing.Size(12, 12)
        Me.BtnStorno.Location = New System.Drawing.Point(793, 10)
        Me.BtnStorno.Name = "BtnStorno"
        Me.BtnStorno.ShowOutline = False
        Me.BtnStorno.Size = New System.Drawing.Size(72, 25)
        Me.BtnStorno.TabIndex = 365
        Me.BtnStorno.Tag = "<LS:64#>"
        Me.BtnStorno.Text = "Zavřít"
        Me.BtnStorno.UseMnemonic = False
        '
        'Add_VydajovyDoklad_Fill_Panel
        '
        Me.Add_VydajovyDoklad_Fill_Panel.BackColor = System.Drawing.SystemColors.Control
        Me.Add_VydajovyDoklad_Fill_Panel.Controls.Add(Me.tbPhones_Customer)
        Me.Add_VydajovyDoklad_Fill_Panel.Controls.Add(Me.Panel2)
        Me.Add_VydajovyDoklad_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.Add_VydajovyDoklad_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Add_VydajovyDoklad_Fill_Panel.Location = New System.Drawing.Point(0, 82)
        Me.Add_VydajovyDoklad_Fill_Panel.Name = "Add_VydajovyDoklad_Fill_Panel"
        Me.Add_VydajovyDoklad_Fill_Panel.Padding = New System.Windows.Forms.Padding(5)
        Me.Add_VydajovyDoklad_Fill_Panel.Size = New System.Drawing.Size(874, 486)
        Me.InboxControlStyler1.SetStyleSettings(Me.Add_VydajovyDoklad_Fill_Panel, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Add_VydajovyDoklad_Fill_Panel.TabIndex = 0
        '
        'tbPhones_Customer
        '
        Me.tbPhones_Customer.AccessibleName = ""
        Appearance26.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance26.BackColor2 = System.Drawing.Color.White
        Appearance26.BackGradientStyle = CType(27, Infragistics.Win.GradientStyle)
        Appearance26.BorderColor = System.Drawing.Color.DarkGray
        Appearance26.FontData.BoldAsString = "True"
        Appearance26.FontData.Name = "Tahoma"
        Me.tbPhones_Customer.ActiveTabAppearance = Appearance26
        Appearance27.BackColor = System.Drawing.SystemColors.Control
        Appearance27.BorderColor = System.Drawing.Color.Silver
        Me.tbPhones_Customer.Appearance = Appearance27
        Me.tbPhones_Customer.AutoTranslate = True
        Appearance28.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance28.BorderColor = System.Drawing.Color.DarkGray
        Me.tbPhones_Customer.ClientAreaAppearance = Appearance28
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabSharedControlsPage4)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabSharedControlsPage5)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl5)
        Me.tbPhones_Customer.Controls.Add(Me.UltraTabPageControl13)
        Me.tbPhones_Customer.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbPhones_Customer.ImageSize = New System.Drawing.Size(24, 24)
        Me.tbPhones_Customer.Location = New System.Drawing.Point(5, 255)
        Me.tbPhones_Customer.Name = "tbPhones_Customer"
        Me.tbPhones_Customer.SharedControlsPage = Me.UltraTabSharedControlsPage4
        Me.tbPhones_Customer.Size = New System.Drawing.Size(864, 226)
        Me.tbPhones_Customer.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbPhones_Customer.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.tbPhones_Customer.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.OnStockExchange
        Appearance29.BackColor = System.Drawing.SystemColors.Control
        Me.tbPhones_Customer.TabHeaderAreaAppearance = Appearance29
        Me.tbPhones_Customer.TabIndex = 419
        Me.tbPhones_Customer.TabPadding = New System.Drawing.Size(2, 4)
        UltraTab4.Key = "HomePage"
        UltraTab4.TabPage = Me.UltraTabPageControl5
        UltraTab4.Text = "Spárování k dokladům"
        Appearance39.Image = My.Resources.Resources.attachment_24
        UltraTab5.Appearance = Appearance39
        UltraTab5.Key = "Manager"
        UltraTab5.TabPage = Me.UltraTabPageControl13
        UltraTab5.Text = "Dokumenty (přílohy)"
        Me.tbPhones_Customer.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab4, UltraTab5})
        Me.tbPhones_Customer.UseAppStyling = False
        Me.tbPhones_Customer.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.tbPhones_Customer.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2003
        '
        'UltraTabSharedControlsPage4
        '
        Me.UltraTabSharedControlsPage4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage4.Name = "UltraTabSharedControlsPage4"
        Me.UltraTabSharedControlsPage4.Size = New System.Drawing.Size(862, 191)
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
        Me.Panel2.Controls.Add(Me.TbPoznamka)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(5, 5)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(864, 250)
        Me.InboxControlStyler1.SetStyleSettings(Me.Panel2, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Panel2.TabIndex = 362
        '
        'UltraGroupBox3
        '
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.UltraGroupBox3.Appearance = Appearance25
        Me.UltraGroupBox3.AutoTranslate = True
        Appearance30.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance30.BackColor2 = System.Drawing.Color.WhiteSmoke
        Me.UltraGroupBox3.ContentAreaAppearance = Appearance30
        Me.UltraGroupBox3.ContentPadding.Top = 3
        Me.UltraGroupBox3.Controls.Add(Me.Label2)
        Me.UltraGroupBox3.Controls.Add(Me.Label8)
        Me.UltraGroupBox3.Controls.Add(Me.TxtDokladDodavatel)
        Me.UltraGroupBox3.Controls.Add(Me.DT_Zavedeni)
        Me.UltraGroupBox3.Controls.Add(Me.DT_VystaveniPDoklad)
        Me.UltraGroupBox3.Controls.Add(Me.Label1)
        Me.UltraGroupBox3.Controls.Add(Me.LblCislo)
        Me.UltraGroupBox3.Controls.Add(Me.Label3)
        Me.UltraGroupBox3.Controls.Add(Me.LblUzivatel)
        Me.UltraGroupBox3.Controls.Add(Me.Label7)
        Me.UltraGroupBox3.Controls.Add(Me.TxtPrijmDoklad)
        Me.UltraGroupBox3.Controls.Add(Me.ChkPrijmDoklad)
        Me.UltraGroupBox3.Controls.Add(Me.Label9)
        Me.UltraGroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox3.Location = New System.Drawing.Point(434, 0)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(430, 145)
        Me.UltraGroupBox3.TabIndex = 421
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.UltraGroupBox4)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel3.Location = New System.Drawing.Point(0, 145)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.Panel3.Size = New System.Drawing.Size(864, 105)
        Me.InboxControlStyler1.SetStyleSettings(Me.Panel3, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Panel3.TabIndex = 420
        '
        'UltraGroupBox4
        '
        Me.UltraGroupBox4.AutoTranslate = True
        Appearance31.BackColor = System.Drawing.SystemColors.Control
        Me.UltraGroupBox4.ContentAreaAppearance = Appearance31
        Me.UltraGroupBox4.Controls.Add(Me.lblMenaZakladni)
        Me.UltraGroupBox4.Controls.Add(Me.Label10)
        Me.UltraGroupBox4.Controls.Add(Me.nmCastkaZakladni)
        Me.UltraGroupBox4.Controls.Add(Me.lblMena)
        Me.UltraGroupBox4.Controls.Add(Me.nmKurz)
        Me.UltraGroupBox4.Controls.Add(Me.LblCastkaSlovy)
        Me.UltraGroupBox4.Controls.Add(Me.UltraLabel3)
        Me.UltraGroupBox4.Controls.Add(Me.Cbo_Ucel)
        Me.UltraGroupBox4.Controls.Add(Me.UltraLabel1)
        Me.UltraGroupBox4.Controls.Add(Me.nm_Castka)
        Me.UltraGroupBox4.Controls.Add(Me.TxtPoznamka)
        Me.UltraGroupBox4.Controls.Add(Me.Label4)
        Me.UltraGroupBox4.Controls.Add(Me.Label5)
        Me.UltraGroupBox4.Controls.Add(Me.UltraLabel2)
        Me.UltraGroupBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraGroupBox4.Location = New System.Drawing.Point(0, 5)
        Me.UltraGroupBox4.Name = "UltraGroupBox4"
        Me.UltraGroupBox4.Size = New System.Drawing.Size(864, 95)
        Me.UltraGroupBox4.TabIndex = 363
        '
        'lblMenaZakladni
        '
        Appearance11.TextHAlignAsString = "Left"
        Appearance11.TextVAlignAsString = "Middle"
        Me.lblMenaZakladni.Appearance = Appearance11
        Me.lblMenaZakladni.AutoTranslate = False
        Me.lblMenaZakladni.BackColorInternal = System.Drawing.Color.Transparent
        Me.lblMenaZakladni.Location = New System.Drawing.Point(249, 68)
        Me.lblMenaZakladni.Name = "lblMenaZakladni"
        Me.lblMenaZakladni.Size = New System.Drawing.Size(36, 22)
        Me.lblMenaZakladni.TabIndex = 367
        Me.lblMenaZakladni.Tag = ""
        Me.lblMenaZakladni.Text = "---"
        '
        'nmCastkaZakladni
        '
        Me.nmCastkaZakladni.FormatString = "# ### ##0.00"
        Me.nmCastkaZakladni.Location = New System.Drawing.Point(104, 68)
        Me.nmCastkaZakladni.MaskInput = "nnnnnnn.nn"
        Me.nmCastkaZakladni.Name = "nmCastkaZakladni"
        Me.nmCastkaZakladni.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Decimal]
        Me.nmCastkaZakladni.ReadOnly = True
        Me.nmCastkaZakladni.Size = New System.Drawing.Size(139, 21)
        Me.nmCastkaZakladni.TabIndex = 366
        '
        'nmKurz
        '
        Me.nmKurz.FormatString = "#0.0000"
        Me.nmKurz.Location = New System.Drawing.Point(104, 45)
        Me.nmKurz.MaskInput = "nnn.nnnn"
        Me.nmKurz.Name = "nmKurz"
        Me.nmKurz.NumericType = Infragistics.Win.UltraWinEditors.NumericType.[Decimal]
        Me.nmKurz.Size = New System.Drawing.Size(139, 21)
        Me.nmKurz.TabIndex = 365
        '
        'UltraLabel3
        '
        Appearance43.TextHAlignAsString = "Right"
        Me.UltraLabel3.Appearance = Appearance43
        Me.UltraLabel3.AutoTranslate = True
        Me.UltraLabel3.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel3.Location = New System.Drawing.Point(15, 70)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(86, 20)
        Me.UltraLabel3.TabIndex = 364
        Me.UltraLabel3.Tag = "<LS:275#>"
        Me.UltraLabel3.Text = "Přijato :"
        '
        'UltraLabel1
        '
        Appearance44.TextHAlignAsString = "Right"
        Me.UltraLabel1.Appearance = Appearance44
        Me.UltraLabel1.AutoTranslate = True
        Me.UltraLabel1.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel1.Location = New System.Drawing.Point(4, 48)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(97, 20)
        Me.UltraLabel1.TabIndex = 363
        Me.UltraLabel1.Tag = "<LS:276#>"
        Me.UltraLabel1.Text = "Směnný kurz :"
        '
        'UltraLabel2
        '
        Appearance22.TextHAlignAsString = "Right"
        Me.UltraLabel2.Appearance = Appearance22
        Me.UltraLabel2.AutoTranslate = True
        Me.UltraLabel2.BackColorInternal = System.Drawing.Color.Transparent
        Me.UltraLabel2.Location = New System.Drawing.Point(313, 47)
        Me.UltraLabel2.Name = "UltraLabel2"
        Me.UltraLabel2.Size = New System.Drawing.Size(82, 20)
        Me.UltraLabel2.TabIndex = 357
        Me.UltraLabel2.Tag = "<LS:76#>"
        Me.UltraLabel2.Text = "Poznámka :"
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel6.Controls.Add(Me.BtnStorno)
        Me.Panel6.Controls.Add(Me.BtnOK)
        Me.Panel6.Controls.Add(Me.UltraLabel14)
        Me.Panel6.Controls.Add(Me.BtnOKNew)
        Me.Panel6.Controls.Add(Me.btnTisk)
        Me.Panel6.Controls.Add(Me.BtnOKKopie)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 568)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(874, 44)
        Me.InboxControlStyler1.SetStyleSettings(Me.Panel6, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Panel6.TabIndex = 434
        '
        'UltraLabel14
        '
        Appearance45.BackColor = System.Drawing.Color.DeepSkyBlue
        Appearance45.BackColor2 = System.Drawing.Color.SteelBlue
        Appearance45.BackGradientStyle = Infragistics.Win.GradientStyle.Elliptical
        Me.UltraLabel14.Appearance = Appearance45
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
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(492, 222)
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(492, 222)
        '
        'UltraTabPageControl9
        '
        Me.UltraTabPageControl9.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl9.Name = "UltraTabPageControl9"
        Me.UltraTabPageControl9.Size = New System.Drawing.Size(492, 222)
        '
        'AxCaption1
        '
        Me.AxCaption1.BackColor = System.Drawing.Color.White
        Me.AxCaption1.Caption = "Pokladní doklad (výdajový)"
        Me.AxCaption1.Description = "Hotovostní úhrada."
        Me.AxCaption1.Dock = System.Windows.Forms.DockStyle.Top
        Me.AxCaption1.Image = My.Resources.Resources.Certificate_Restrict
        Me.AxCaption1.Location = New System.Drawing.Point(0, 22)
        Me.AxCaption1.Name = "AxCaption1"
        Me.AxCaption1.Size = New System.Drawing.Size(874, 60)
        Me.AxCaption1.TabIndex = 432
        '
        'InfoLabel1
        '
        Me.InfoLabel1.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.InfoLabel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.InfoLabel1.InfoKey = ""
        Me.InfoLabel1.InfoType = Core.InfoLabel.InfoLabelType.Warning
        Me.InfoLabel1.Location = New System.Drawing.Point(0, 0)
        Me.InfoLabel1.Name = "InfoLabel1"
        Me.InfoLabel1.Size = New System.Drawing.Size(874, 22)
        Me.InfoLabel1.TabIndex = 433
        Me.InfoLabel1.UnlockButton = False
        Me.InfoLabel1.Visible = False
        '
        'Add_VydajovyDoklad
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.BtnStorno
        Me.ClientSize = New System.Drawing.Size(874, 612)
        Me.Controls.Add(Me.Add_VydajovyDoklad_Fill_Panel)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.AxCaption1)
        Me.Controls.Add(Me.InfoLabel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimumSize = New System.Drawing.Size(880, 640)
        Me.Name = "Add_VydajovyDoklad"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.InboxControlStyler1.SetStyleSettings(Me, New Infragistics.Win.AppStyling.Runtime.InboxControlStyleSettings(Infragistics.Win.DefaultableBoolean.[Default]))
        Me.Tag = "<LS:65#>"
        Me.Text = "Výdajový pokladní doklad"
        Me.UltraTabPageControl11.ResumeLayout(False)
        Me.UltraTabPageControl12.ResumeLayout(False)
        Me.UltraTabPageControl3.ResumeLayout(False)
        CType(Me.utb_Vazba, System.ComponentModel.ISupportInitialize).EndInit()
        Me.utb_Vazba.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.UltraTabPageControl5.ResumeLayout(False)
        Me.UltraTabPageControl13.ResumeLayout(False)
        CType(Me.TxtPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_Zavedeni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtDokladDodavatel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DT_VystaveniPDoklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TxtPrijmDoklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ChkPrijmDoklad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Cbo_Ucel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nm_Castka, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TbPoznamka, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TbPoznamka.ResumeLayout(False)
        Me.Add_VydajovyDoklad_Fill_Panel.ResumeLayout(False)
        CType(Me.tbPhones_Customer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbPhones_Customer.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        Me.UltraGroupBox3.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox4.ResumeLayout(False)
        Me.UltraGroupBox4.PerformLayout()
        CType(Me.nmCastkaZakladni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nmKurz, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        CType(Me.InboxControlStyler1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
