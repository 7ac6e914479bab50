Partial Class ctlPartner
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton1 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("find")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton2 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("clear")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton3 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("SPZ")
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton4 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Prev")
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim EditorButton5 As Infragistics.Win.UltraWinEditors.EditorButton = New Infragistics.Win.UltraWinEditors.EditorButton("Next")
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Tools")
        Dim ControlContainerTool1 As Infragistics.Win.UltraWinToolbars.ControlContainerTool = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("mn_hledat")
        Dim LabelTool1 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("SpringLabel")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Find")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Remove")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Karta")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Remove")
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ControlContainerTool2 As Infragistics.Win.UltraWinToolbars.ControlContainerTool = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("mn_hledat")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Find")
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Karta")
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Add")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SetCeny")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SetOdberatel")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SetDodavatel")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Minicross")
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SetEshopAccess")
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Vozidla")
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("BonusPoints")
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SendSMS")
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Stat_Obrat")
        Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("DodSlevy")
        Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Zavazky")
        Dim PopupMenuTool3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Print")
        Dim ButtonTool19 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Rezervace")
        Dim ButtonTool20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Realizace")
        Dim ButtonTool21 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Fakturace")
        Dim ButtonTool22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ZobrazitProdej")
        Dim ButtonTool23 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CenAkce_Odber")
        Dim PopupMenuTool4 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Tools")
        Dim ButtonTool24 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Stat_Obrat")
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool25 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Zavazky")
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool26 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CenAkce_Odber")
        Dim ButtonTool27 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CenAkce_Dodav")
        Dim ButtonTool28 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Edit")
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool29 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SetDodavatel")
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool30 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SetEshopAccess")
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool31 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SetOdberatel")
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim LabelTool2 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("Informace :")
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim LabelTool3 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("Nastavení :")
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool32 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Minicross")
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim LabelTool4 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("SpringLabel")
        Dim ButtonTool33 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("DodSlevy")
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool34 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("BonusPoints")
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool35 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SetCeny")
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool36 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ZobrazitProdej")
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool37 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Fakturace")
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool38 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Realizace")
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool5 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Tools")
        Dim ButtonTool39 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ExportCeniku")
        Dim ButtonTool40 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ExportCeniku")
        Dim ButtonTool41 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Rezervace")
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool42 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SendSMS")
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool6 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Print")
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool43 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PrintNefakturovane")
        Dim ButtonTool44 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PrintNefakturovane")
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ButtonTool45 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Vozidla")
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance50 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance54 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance55 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance57 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance58 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance59 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance62 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance64 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance65 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance67 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance68 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance69 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance70 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance72 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance73 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance74 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance75 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance76 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.TxtHledatFirmu = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.pn_NazevFirmy = New System.Windows.Forms.Panel()
        Me.TxtNazev = New Ixleza.Controls.ILabel()
        Me.btnKarta = New Ixleza.Controls.IStandardDropdownButton()
        Me.UltraToolbarsManager1 = New Ixleza.Controls.IToolbar()
        Me.capt_Nazev = New Ixleza.Controls.ILabel()
        Me.pn_Adresa = New System.Windows.Forms.Panel()
        Me.TxtAdresa = New Ixleza.Controls.ILabel()
        Me.capt_Adresa = New Ixleza.Controls.ILabel()
        Me.pn_Mesto = New System.Windows.Forms.Panel()
        Me.TxtMesto = New Ixleza.Controls.ILabel()
        Me.capt_PSC = New Ixleza.Controls.ILabel()
        Me.capt_Mesto = New Ixleza.Controls.ILabel()
        Me.TxtPSC = New Ixleza.Controls.ILabel()
        Me.pn_Ico_Dic = New System.Windows.Forms.Panel()
        Me.TxtDic = New Ixleza.Controls.ILabel()
        Me.capt_ICO = New Ixleza.Controls.ILabel()
        Me.capt_DIC = New Ixleza.Controls.ILabel()
        Me.TxtICO = New Ixleza.Controls.ILabel()
        Me.pn_Zkratka = New System.Windows.Forms.Panel()
        Me.LblZkratka = New Ixleza.Controls.ILabel()
        Me.capt_Zkratka = New Ixleza.Controls.ILabel()
        Me.pb_BankUcty = New System.Windows.Forms.Panel()
        Me.CboUcty = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.capt_BankUcet = New Ixleza.Controls.ILabel()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip()
        Me.pb_RegistrCisla = New System.Windows.Forms.Panel()
        Me.CboRegCisla = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label1 = New Ixleza.Controls.ILabel()
        Me.pn_Provozovna = New System.Windows.Forms.Panel()
        Me.CboProvozovna = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.LblCaptProvozovna = New Ixleza.Controls.ILabel()
        Me.pn_Doprava = New System.Windows.Forms.Panel()
        Me.CboDoprava = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label2 = New Ixleza.Controls.ILabel()
        Me.pn_FormaUhrady = New System.Windows.Forms.Panel()
        Me.LblFormaUhrady = New Ixleza.Controls.ILabel()
        Me.Label7 = New Ixleza.Controls.ILabel()
        Me.Label4 = New Ixleza.Controls.ILabel()
        Me.LblCenovaHladina = New Ixleza.Controls.ILabel()
        Me.pn_Mena = New System.Windows.Forms.Panel()
        Me.LblMena = New Ixleza.Controls.ILabel()
        Me.Label3 = New Ixleza.Controls.ILabel()
        Me.pn_Lokace = New System.Windows.Forms.Panel()
        Me.LblLokace = New Ixleza.Controls.ILabel()
        Me.Label5 = New Ixleza.Controls.ILabel()
        Me.pn_Stat = New System.Windows.Forms.Panel()
        Me.LblStat = New Ixleza.Controls.ILabel()
        Me.Label9 = New Ixleza.Controls.ILabel()
        Me.pnPrijemce = New System.Windows.Forms.Panel()
        Me.CboPrijemce = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
        Me.Label8 = New Ixleza.Controls.ILabel()
        Me.pnHledani = New System.Windows.Forms.Panel()
        Me.lblHledani = New Ixleza.Controls.ILabel()
        Me._AX_Zakaznik_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._AX_Zakaznik_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._AX_Zakaznik_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._AX_Zakaznik_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        CType(Me.TxtHledatFirmu, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pn_NazevFirmy.SuspendLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pn_Adresa.SuspendLayout()
        Me.pn_Mesto.SuspendLayout()
        Me.pn_Ico_Dic.SuspendLayout()
        Me.pn_Zkratka.SuspendLayout()
        Me.pb_BankUcty.SuspendLayout()
        CType(Me.CboUcty, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pb_RegistrCisla.SuspendLayout()
        CType(Me.CboRegCisla, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pn_Provozovna.SuspendLayout()
        CType(Me.CboProvozovna, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pn_Doprava.SuspendLayout()
        CType(Me.CboDoprava, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pn_FormaUhrady.SuspendLayout()
        Me.pn_Mena.SuspendLayout()
        Me.pn_Lokace.SuspendLayout()
        Me.pn_Stat.SuspendLayout()
        Me.pnPrijemce.SuspendLayout()
        CType(Me.CboPrijemce, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnHledani.SuspendLayout()
        Me.SuspendLayout()
        '
        'TxtHledatFirmu
        '
        Me.TxtHledatFirmu.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Appearance1.BorderColor = System.Drawing.Color.Silver
        Me.TxtHledatFirmu.Appearance = Appearance1
        Me.TxtHledatFirmu.AutoSize = False
        Me.TxtHledatFirmu.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Appearance2.FontData.Name = "Webdings"
        Appearance2.FontData.SizeInPoints = 12.0!
        Appearance2.ForeColor = System.Drawing.Color.SteelBlue
        Appearance2.Image = My.Resources.Resources.ok_blue_16_new2
        Appearance2.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance2.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance2.TextHAlignAsString = "Center"
        Appearance2.TextVAlignAsString = "Top"
        EditorButton1.Appearance = Appearance2
        EditorButton1.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        EditorButton1.Key = "find"
        EditorButton1.Text = ""
        EditorButton1.Width = 22
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Appearance3.FontData.Name = "Webdings"
        Appearance3.ForeColor = System.Drawing.Color.Gray
        Appearance3.Image = My.Resources.Resources.clear_search
        Appearance3.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance3.ImageVAlign = Infragistics.Win.VAlign.Middle
        Appearance3.TextHAlignAsString = "Center"
        Appearance3.TextVAlignAsString = "Top"
        EditorButton2.Appearance = Appearance3
        EditorButton2.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        EditorButton2.Key = "clear"
        EditorButton2.Text = ""
        EditorButton2.Width = 25
        Appearance4.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance4.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance4.TextHAlignAsString = "Center"
        Appearance4.TextVAlignAsString = "Middle"
        EditorButton3.Appearance = Appearance4
        EditorButton3.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        EditorButton3.Key = "SPZ"
        EditorButton3.Text = "SPZ"
        EditorButton3.Width = 40
        Appearance5.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance5.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance5.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance5.Image = My.Resources.Resources.navigate_left_16
        Appearance5.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance5.ImageVAlign = Infragistics.Win.VAlign.Middle
        EditorButton4.Appearance = Appearance5
        EditorButton4.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        EditorButton4.Key = "Prev"
        EditorButton4.Width = 20
        Appearance6.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance6.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance6.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance6.Image = My.Resources.Resources.navigate_right_16
        Appearance6.ImageHAlign = Infragistics.Win.HAlign.Center
        Appearance6.ImageVAlign = Infragistics.Win.VAlign.Middle
        EditorButton5.Appearance = Appearance6
        EditorButton5.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        EditorButton5.Key = "Next"
        EditorButton5.Width = 20
        Me.TxtHledatFirmu.ButtonsRight.Add(EditorButton1)
        Me.TxtHledatFirmu.ButtonsRight.Add(EditorButton2)
        Me.TxtHledatFirmu.ButtonsRight.Add(EditorButton3)
        Me.TxtHledatFirmu.ButtonsRight.Add(EditorButton4)
        Me.TxtHledatFirmu.ButtonsRight.Add(EditorButton5)
        Me.TxtHledatFirmu.ButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.TxtHledatFirmu.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtHledatFirmu.DropDownButtonAlignment = Infragistics.Win.ButtonAlignment.Left
        Me.TxtHledatFirmu.Location = New System.Drawing.Point(98, 1)
        Me.TxtHledatFirmu.Name = "TxtHledatFirmu"
        Me.TxtHledatFirmu.NullText = "Zadejte hledaný text..."
        Appearance7.ForeColor = System.Drawing.Color.DarkGray
        Appearance7.Image = My.Resources.Resources.serach_field_16c
        Me.TxtHledatFirmu.NullTextAppearance = Appearance7
        Me.TxtHledatFirmu.Size = New System.Drawing.Size(402, 23)
        Me.TxtHledatFirmu.TabIndex = 0
        Me.TxtHledatFirmu.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'pn_NazevFirmy
        '
        Me.pn_NazevFirmy.Controls.Add(Me.TxtNazev)
        Me.pn_NazevFirmy.Controls.Add(Me.btnKarta)
        Me.pn_NazevFirmy.Controls.Add(Me.capt_Nazev)
        Me.pn_NazevFirmy.Dock = System.Windows.Forms.DockStyle.Top
        Me.pn_NazevFirmy.Location = New System.Drawing.Point(0, 49)
        Me.pn_NazevFirmy.Name = "pn_NazevFirmy"
        Me.pn_NazevFirmy.Padding = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.pn_NazevFirmy.Size = New System.Drawing.Size(502, 22)
        Me.pn_NazevFirmy.TabIndex = 226
        '
        'TxtNazev
        '
        Appearance8.FontData.BoldAsString = "True"
        Appearance8.FontData.Name = "Tahoma"
        Appearance8.TextHAlignAsString = "Left"
        Appearance8.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance8.TextVAlignAsString = "Middle"
        Me.TxtNazev.Appearance = Appearance8
        Me.TxtNazev.AutoTranslate = False
        Me.TxtNazev.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtNazev.Location = New System.Drawing.Point(98, 1)
        Me.TxtNazev.Name = "TxtNazev"
        Me.TxtNazev.Size = New System.Drawing.Size(340, 20)
        Me.TxtNazev.TabIndex = 203
        '
        'btnKarta
        '
        Appearance9.Image = My.Resources.Resources.menu_ixleza_dark_16
        Me.btnKarta.Appearance = Appearance9
        Me.btnKarta.AutoSize = True
        Me.btnKarta.AutoTranslate = True
        Me.btnKarta.ButtonStyle = Infragistics.Win.UIElementButtonStyle.Borderless
        Me.btnKarta.Cursor = System.Windows.Forms.Cursors.Hand
        Me.btnKarta.Dock = System.Windows.Forms.DockStyle.Right
        Appearance10.FontData.UnderlineAsString = "True"
        Appearance10.ForeColor = System.Drawing.Color.RoyalBlue
        Me.btnKarta.HotTrackAppearance = Appearance10
        Me.btnKarta.Location = New System.Drawing.Point(438, 1)
        Me.btnKarta.Name = "btnKarta"
        Me.btnKarta.PopupItemKey = "Karta"
        Me.btnKarta.PopupItemProvider = Me.UltraToolbarsManager1
        Me.btnKarta.ShowFocusRect = False
        Me.btnKarta.ShowOutline = False
        Me.btnKarta.Size = New System.Drawing.Size(62, 20)
        Me.btnKarta.Style = Infragistics.Win.Misc.SplitButtonDisplayStyle.DropDownButtonOnly
        Me.btnKarta.TabIndex = 265
        Me.btnKarta.TabStop = False
        Me.btnKarta.Tag = ""
        Me.btnKarta.Text = "Karta"
        Me.btnKarta.UseAppStyling = False
        Me.btnKarta.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraToolbarsManager1
        '
        Appearance11.BackColor = System.Drawing.Color.White
        Appearance11.BackColor2 = System.Drawing.Color.White
        Me.UltraToolbarsManager1.Appearance = Appearance11
        Me.UltraToolbarsManager1.AutoTranslate = True
        Me.UltraToolbarsManager1.DesignerFlags = 1
        Me.UltraToolbarsManager1.DockWithinContainer = Me
        Me.UltraToolbarsManager1.MdiMergeable = False
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance12.ForeColor = System.Drawing.Color.Black
        Me.UltraToolbarsManager1.MenuSettings.Appearance = Appearance12
        Appearance13.ForeColor = System.Drawing.Color.Black
        Me.UltraToolbarsManager1.MenuSettings.ToolAppearance = Appearance13
        Me.UltraToolbarsManager1.RuntimeCustomizationOptions = Infragistics.Win.UltraWinToolbars.RuntimeCustomizationOptions.None
        Me.UltraToolbarsManager1.ShowFullMenusDelay = 500
        Me.UltraToolbarsManager1.ShowMenuShadows = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ShowQuickCustomizeButton = False
        Me.UltraToolbarsManager1.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2010
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        ControlContainerTool1.CanSetWidth = True
        ControlContainerTool1.InstanceProps.IsFirstInGroup = True
        ControlContainerTool1.InstanceProps.Width = 201
        PopupMenuTool1.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ControlContainerTool1, LabelTool1, ButtonTool1, ButtonTool2, PopupMenuTool1})
        UltraToolbar1.Text = "Tools"
        UltraToolbar1.Visible = False
        Me.UltraToolbarsManager1.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.UltraToolbarsManager1.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.UltraToolbarsManager1.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraToolbarsManager1.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.None
        Me.UltraToolbarsManager1.ToolbarSettings.PaddingBottom = 0
        Me.UltraToolbarsManager1.ToolbarSettings.PaddingLeft = 0
        Me.UltraToolbarsManager1.ToolbarSettings.PaddingRight = 0
        Me.UltraToolbarsManager1.ToolbarSettings.PaddingTop = 0
        Me.UltraToolbarsManager1.ToolbarSettings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance14.Image = My.Resources.Resources._New
        ButtonTool3.SharedPropsInternal.AppearancesSmall.Appearance = Appearance14
        ButtonTool3.SharedPropsInternal.Caption = "Nová karta partnera"
        ButtonTool3.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ButtonTool3.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.ShiftF5
        ButtonTool3.SharedPropsInternal.Tag = "<LS:893#>"
        Appearance15.Image = My.Resources.Resources.Delete
        ButtonTool4.SharedPropsInternal.AppearancesSmall.Appearance = Appearance15
        ButtonTool4.SharedPropsInternal.Caption = "Zrušit"
        ButtonTool4.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ButtonTool4.SharedPropsInternal.Tag = "<LS:894#>"
        ControlContainerTool2.CanSetWidth = True
        ControlContainerTool2.SharedPropsInternal.Spring = True
        ControlContainerTool2.SharedPropsInternal.Width = 201
        Appearance16.Image = My.Resources.Resources.Hledat
        ButtonTool5.SharedPropsInternal.AppearancesSmall.Appearance = Appearance16
        ButtonTool5.SharedPropsInternal.Caption = "Hledat"
        ButtonTool5.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ButtonTool5.SharedPropsInternal.Tag = "<LS:895#>"
        PopupMenuTool2.Settings.IsSideStripVisible = Infragistics.Win.DefaultableBoolean.[False]
        PopupMenuTool2.Settings.SideStripImagePadding = 0
        PopupMenuTool2.Settings.SideStripText = "Adresní karta"
        PopupMenuTool2.Settings.SideStripWidth = 18
        Appearance17.Image = My.Resources.Resources.Partner_16
        PopupMenuTool2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance17
        PopupMenuTool2.SharedPropsInternal.Caption = "Karta"
        PopupMenuTool2.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        PopupMenuTool2.SharedPropsInternal.Tag = "<LS:896#>"
        ButtonTool6.InstanceProps.IsFirstInGroup = True
        ButtonTool7.InstanceProps.IsFirstInGroup = True
        ButtonTool8.InstanceProps.IsFirstInGroup = True
        ButtonTool12.InstanceProps.IsFirstInGroup = True
        ButtonTool13.InstanceProps.IsFirstInGroup = True
        ButtonTool16.InstanceProps.IsFirstInGroup = True
        ButtonTool19.InstanceProps.IsFirstInGroup = True
        ButtonTool23.InstanceProps.IsFirstInGroup = True
        PopupMenuTool4.InstanceProps.IsFirstInGroup = True
        PopupMenuTool2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool6, ButtonTool7, ButtonTool8, ButtonTool9, ButtonTool10, ButtonTool11, ButtonTool12, ButtonTool13, ButtonTool14, ButtonTool15, ButtonTool16, ButtonTool17, ButtonTool18, PopupMenuTool3, ButtonTool19, ButtonTool20, ButtonTool21, ButtonTool22, ButtonTool23, PopupMenuTool4})
        Appearance18.Image = My.Resources.Resources.Reports_Pie_Chart
        ButtonTool24.SharedPropsInternal.AppearancesSmall.Appearance = Appearance18
        ButtonTool24.SharedPropsInternal.Caption = "Statistika vývoje obratu"
        ButtonTool24.SharedPropsInternal.Tag = "<LS:897#>"
        Appearance19.Image = My.Resources.Resources.Reports_Pie_Chart
        ButtonTool25.SharedPropsInternal.AppearancesSmall.Appearance = Appearance19
        ButtonTool25.SharedPropsInternal.Caption = "Závazky a pohledávky"
        ButtonTool25.SharedPropsInternal.Tag = "<LS:898#>"
        ButtonTool26.SharedPropsInternal.Caption = "Povolit/zakázat cenové akce u odběratele"
        ButtonTool26.SharedPropsInternal.Tag = "<LS:900#>"
        ButtonTool27.SharedPropsInternal.Caption = "Povolit/zakázat cenové akce u dodavatele"
        ButtonTool27.SharedPropsInternal.Tag = "<LS:901#>"
        Appearance20.FontData.BoldAsString = "True"
        Appearance20.Image = My.Resources.Resources.Edit
        ButtonTool28.SharedPropsInternal.AppearancesSmall.Appearance = Appearance20
        ButtonTool28.SharedPropsInternal.Caption = "Otevřít"
        ButtonTool28.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.F4
        ButtonTool28.SharedPropsInternal.Tag = "<LS:902#>"
        Appearance21.Image = My.Resources.Resources.Options_16
        ButtonTool29.SharedPropsInternal.AppearancesSmall.Appearance = Appearance21
        ButtonTool29.SharedPropsInternal.Caption = "Nastavení dodavatele"
        ButtonTool29.SharedPropsInternal.Tag = "<LS:903#>"
        Appearance22.Image = My.Resources.Resources.Internet_Settings
        ButtonTool30.SharedPropsInternal.AppearancesSmall.Appearance = Appearance22
        ButtonTool30.SharedPropsInternal.Caption = "Přístup přes internet"
        ButtonTool30.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlI
        ButtonTool30.SharedPropsInternal.Tag = "<LS:904#>"
        Appearance23.Image = My.Resources.Resources.Options_16
        ButtonTool31.SharedPropsInternal.AppearancesSmall.Appearance = Appearance23
        ButtonTool31.SharedPropsInternal.Caption = "Nastavení odběratele"
        ButtonTool31.SharedPropsInternal.Tag = "<LS:905#>"
        Appearance24.ForeColor = System.Drawing.Color.Gray
        LabelTool2.SharedPropsInternal.AppearancesSmall.Appearance = Appearance24
        LabelTool2.SharedPropsInternal.Caption = "Informace :"
        LabelTool2.SharedPropsInternal.Tag = "<LS:906#>"
        Appearance25.FontData.ItalicAsString = "False"
        Appearance25.ForeColor = System.Drawing.Color.Gray
        LabelTool3.SharedPropsInternal.AppearancesSmall.Appearance = Appearance25
        LabelTool3.SharedPropsInternal.Caption = "Nastavení :"
        LabelTool3.SharedPropsInternal.Tag = "<LS:907#>"
        Appearance26.Image = My.Resources.Resources.Options_16
        ButtonTool32.SharedPropsInternal.AppearancesSmall.Appearance = Appearance26
        ButtonTool32.SharedPropsInternal.Caption = "Převodník dodavatele (minicross)"
        ButtonTool32.SharedPropsInternal.Tag = "<LS:908#>"
        LabelTool4.SharedPropsInternal.MinWidth = 0
        LabelTool4.SharedPropsInternal.Spring = True
        Appearance27.Image = My.Resources.Resources.Reports_Pie_Chart
        ButtonTool33.SharedPropsInternal.AppearancesSmall.Appearance = Appearance27
        ButtonTool33.SharedPropsInternal.Caption = "Přehled dodatečných slev"
        ButtonTool33.SharedPropsInternal.Tag = "<LS:909#>"
        Appearance28.Image = My.Resources.Resources.Magnet
        ButtonTool34.SharedPropsInternal.AppearancesSmall.Appearance = Appearance28
        ButtonTool34.SharedPropsInternal.Caption = "Bonusové body"
        ButtonTool34.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlB
        Appearance29.Image = My.Resources.Resources.Options_16
        ButtonTool35.SharedPropsInternal.AppearancesSmall.Appearance = Appearance29
        ButtonTool35.SharedPropsInternal.Caption = "Nastavení cen"
        Appearance30.Image = My.Resources.Resources.Info_16
        ButtonTool36.SharedPropsInternal.AppearancesSmall.Appearance = Appearance30
        ButtonTool36.SharedPropsInternal.Caption = "Přehled koupeného zboží"
        ButtonTool36.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlP
        Appearance31.Image = My.Resources.Resources.Document_Move_Up
        ButtonTool37.SharedPropsInternal.AppearancesSmall.Appearance = Appearance31
        ButtonTool37.SharedPropsInternal.Caption = "Fakturace"
        Appearance32.Image = My.Resources.Resources.Document_Security_Check
        ButtonTool38.SharedPropsInternal.AppearancesSmall.Appearance = Appearance32
        ButtonTool38.SharedPropsInternal.Caption = "Nevyřízené objednávky"
        ButtonTool38.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.ShiftF10
        PopupMenuTool5.SharedPropsInternal.Caption = "Nástroje"
        PopupMenuTool5.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool39})
        ButtonTool40.SharedPropsInternal.Caption = "Export ceníku zákazníka"
        Appearance33.Image = My.Resources.Resources.top_select_16
        ButtonTool41.SharedPropsInternal.AppearancesSmall.Appearance = Appearance33
        ButtonTool41.SharedPropsInternal.Caption = "Rezervace"
        Appearance34.Image = My.Resources.Resources.sms_16
        ButtonTool42.SharedPropsInternal.AppearancesSmall.Appearance = Appearance34
        ButtonTool42.SharedPropsInternal.Caption = "Odeslat SMS"
        Appearance35.Image = My.Resources.Resources.printer_16
        PopupMenuTool6.SharedPropsInternal.AppearancesSmall.Appearance = Appearance35
        PopupMenuTool6.SharedPropsInternal.Caption = "Tisk sestav"
        PopupMenuTool6.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool43})
        Appearance36.Image = My.Resources.Resources.printer_16
        ButtonTool44.SharedPropsInternal.AppearancesSmall.Appearance = Appearance36
        ButtonTool44.SharedPropsInternal.Caption = "Přehled nefakturovaného zboží"
        Appearance37.Image = My.Resources.Resources.Car_Green_16
        ButtonTool45.SharedPropsInternal.AppearancesSmall.Appearance = Appearance37
        ButtonTool45.SharedPropsInternal.Caption = "Evidence vozidel"
        ButtonTool45.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftA
        Me.UltraToolbarsManager1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool3, ButtonTool4, ControlContainerTool2, ButtonTool5, PopupMenuTool2,
                                                                                   ButtonTool24, ButtonTool25, ButtonTool26, ButtonTool27,
                                                                                   ButtonTool28, ButtonTool29, ButtonTool30, ButtonTool31,
                                                                                   LabelTool2, LabelTool3, ButtonTool32, LabelTool4,
                                                                                   ButtonTool33, ButtonTool34, ButtonTool35, ButtonTool36,
                                                                                   ButtonTool37, ButtonTool38, PopupMenuTool5, ButtonTool40,
                                                                                   ButtonTool41, ButtonTool42, PopupMenuTool6, ButtonTool44,
                                                                                   ButtonTool45})
        '
        'capt_Nazev
        '
        Appearance38.ForeColor = System.Drawing.Color.Black
        Appearance38.TextHAlignAsString = "Right"
        Appearance38.TextTrimming = Infragistics.Win.TextTrimming.EllipsisWord
        Appearance38.TextVAlignAsString = "Middle"
        Me.capt_Nazev.Appearance = Appearance38
        Me.capt_Nazev.AutoTranslate = True
        Me.capt_Nazev.Cursor = System.Windows.Forms.Cursors.Default
        Me.capt_Nazev.Dock = System.Windows.Forms.DockStyle.Left
        Me.capt_Nazev.ForeColor = System.Drawing.Color.DimGray
        Me.capt_Nazev.Location = New System.Drawing.Point(2, 1)
        Me.capt_Nazev.Name = "capt_Nazev"
        Me.capt_Nazev.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.capt_Nazev.Size = New System.Drawing.Size(96, 20)
        Me.capt_Nazev.TabIndex = 81
        Me.capt_Nazev.Tag = "<LS:915#>"
        Me.capt_Nazev.Text = "Název :"
        Me.capt_Nazev.WrapText = False
        '
        'pn_Adresa
        '
        Me.pn_Adresa.Controls.Add(Me.TxtAdresa)
        Me.pn_Adresa.Controls.Add(Me.capt_Adresa)
        Me.pn_Adresa.Dock = System.Windows.Forms.DockStyle.Top
        Me.pn_Adresa.Location = New System.Drawing.Point(0, 93)
        Me.pn_Adresa.Name = "pn_Adresa"
        Me.pn_Adresa.Padding = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.pn_Adresa.Size = New System.Drawing.Size(502, 22)
        Me.pn_Adresa.TabIndex = 227
        '
        'TxtAdresa
        '
        Appearance39.TextHAlignAsString = "Left"
        Me.TxtAdresa.Appearance = Appearance39
        Me.TxtAdresa.AutoTranslate = False
        Me.TxtAdresa.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtAdresa.Location = New System.Drawing.Point(98, 1)
        Me.TxtAdresa.Name = "TxtAdresa"
        Me.TxtAdresa.Size = New System.Drawing.Size(402, 20)
        Me.TxtAdresa.TabIndex = 205
        '
        'capt_Adresa
        '
        Appearance40.ForeColor = System.Drawing.Color.Black
        Appearance40.TextHAlignAsString = "Right"
        Appearance40.TextTrimming = Infragistics.Win.TextTrimming.EllipsisWord
        Appearance40.TextVAlignAsString = "Middle"
        Me.capt_Adresa.Appearance = Appearance40
        Me.capt_Adresa.AutoTranslate = True
        Me.capt_Adresa.Cursor = System.Windows.Forms.Cursors.Default
        Me.capt_Adresa.Dock = System.Windows.Forms.DockStyle.Left
        Me.capt_Adresa.ForeColor = System.Drawing.Color.DimGray
        Me.capt_Adresa.Location = New System.Drawing.Point(2, 1)
        Me.capt_Adresa.Name = "capt_Adresa"
        Me.capt_Adresa.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.capt_Adresa.Size = New System.Drawing.Size(96, 20)
        Me.capt_Adresa.TabIndex = 80
        Me.capt_Adresa.Tag = "<LS:917#>"
        Me.capt_Adresa.Text = "Adresa :"
        Me.capt_Adresa.WrapText = False
        '
        'pn_Mesto
        '
        Me.pn_Mesto.Controls.Add(Me.TxtMesto)
        Me.pn_Mesto.Controls.Add(Me.capt_PSC)
        Me.pn_Mesto.Controls.Add(Me.capt_Mesto)
        Me.pn_Mesto.Controls.Add(Me.TxtPSC)
        Me.pn_Mesto.Dock = System.Windows.Forms.DockStyle.Top
        Me.pn_Mesto.Location = New System.Drawing.Point(0, 115)
        Me.pn_Mesto.Name = "pn_Mesto"
        Me.pn_Mesto.Padding = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.pn_Mesto.Size = New System.Drawing.Size(502, 22)
        Me.pn_Mesto.TabIndex = 228
        '
        'TxtMesto
        '
        Appearance41.TextHAlignAsString = "Left"
        Appearance41.TextVAlignAsString = "Middle"
        Me.TxtMesto.Appearance = Appearance41
        Me.TxtMesto.AutoTranslate = False
        Me.TxtMesto.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtMesto.Location = New System.Drawing.Point(98, 1)
        Me.TxtMesto.Name = "TxtMesto"
        Me.TxtMesto.Size = New System.Drawing.Size(284, 20)
        Me.TxtMesto.TabIndex = 204
        '
        'capt_PSC
        '
        Appearance42.TextHAlignAsString = "Right"
        Appearance42.TextVAlignAsString = "Middle"
        Me.capt_PSC.Appearance = Appearance42
        Me.capt_PSC.AutoTranslate = True
        Me.capt_PSC.BackColorInternal = System.Drawing.Color.Transparent
        Me.capt_PSC.Cursor = System.Windows.Forms.Cursors.Default
        Me.capt_PSC.Dock = System.Windows.Forms.DockStyle.Right
        Me.capt_PSC.ForeColor = System.Drawing.Color.Gray
        Me.capt_PSC.Location = New System.Drawing.Point(382, 1)
        Me.capt_PSC.Name = "capt_PSC"
        Me.capt_PSC.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.capt_PSC.Size = New System.Drawing.Size(42, 20)
        Me.capt_PSC.TabIndex = 79
        Me.capt_PSC.Tag = "<LS:920#>"
        Me.capt_PSC.Text = "PSČ :"
        '
        'capt_Mesto
        '
        Appearance43.ForeColor = System.Drawing.Color.Black
        Appearance43.TextHAlignAsString = "Right"
        Appearance43.TextTrimming = Infragistics.Win.TextTrimming.EllipsisWord
        Appearance43.TextVAlignAsString = "Middle"
        Me.capt_Mesto.Appearance = Appearance43
        Me.capt_Mesto.AutoTranslate = True
        Me.capt_Mesto.Cursor = System.Windows.Forms.Cursors.Default
        Me.capt_Mesto.Dock = System.Windows.Forms.DockStyle.Left
        Me.capt_Mesto.ForeColor = System.Drawing.Color.DimGray
        Me.capt_Mesto.Location = New System.Drawing.Point(2, 1)
        Me.capt_Mesto.Name = "capt_Mesto"
        Me.capt_Mesto.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.capt_Mesto.Size = New System.Drawing.Size(96, 20)
        Me.capt_Mesto.TabIndex = 78
        Me.capt_Mesto.Tag = "<LS:918#>"
        Me.capt_Mesto.Text = "Město :"
        Me.capt_Mesto.WrapText = False
        '
        'TxtPSC
        '
        Appearance44.TextHAlignAsString = "Left"
        Appearance44.TextVAlignAsString = "Middle"
        Me.TxtPSC.Appearance = Appearance44
        Me.TxtPSC.AutoTranslate = False
        Me.TxtPSC.Dock = System.Windows.Forms.DockStyle.Right
        Me.TxtPSC.Location = New System.Drawing.Point(424, 1)
        Me.TxtPSC.Name = "TxtPSC"
        Me.TxtPSC.Size = New System.Drawing.Size(76, 20)
        Me.TxtPSC.TabIndex = 206
        '
        'pn_Ico_Dic
        '
        Me.pn_Ico_Dic.Controls.Add(Me.TxtDic)
        Me.pn_Ico_Dic.Controls.Add(Me.capt_ICO)
        Me.pn_Ico_Dic.Controls.Add(Me.capt_DIC)
        Me.pn_Ico_Dic.Controls.Add(Me.TxtICO)
        Me.pn_Ico_Dic.Dock = System.Windows.Forms.DockStyle.Top
        Me.pn_Ico_Dic.Location = New System.Drawing.Point(0, 137)
        Me.pn_Ico_Dic.Name = "pn_Ico_Dic"
        Me.pn_Ico_Dic.Padding = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.pn_Ico_Dic.Size = New System.Drawing.Size(502, 22)
        Me.pn_Ico_Dic.TabIndex = 229
        '
        'TxtDic
        '
        Appearance45.TextHAlignAsString = "Left"
        Appearance45.TextVAlignAsString = "Middle"
        Me.TxtDic.Appearance = Appearance45
        Me.TxtDic.AutoTranslate = False
        Me.TxtDic.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtDic.Location = New System.Drawing.Point(98, 1)
        Me.TxtDic.Name = "TxtDic"
        Me.TxtDic.Size = New System.Drawing.Size(290, 20)
        Me.TxtDic.TabIndex = 207
        '
        'capt_ICO
        '
        Appearance46.TextHAlignAsString = "Right"
        Appearance46.TextVAlignAsString = "Middle"
        Me.capt_ICO.Appearance = Appearance46
        Me.capt_ICO.AutoTranslate = True
        Me.capt_ICO.BackColorInternal = System.Drawing.Color.Transparent
        Me.capt_ICO.Cursor = System.Windows.Forms.Cursors.Default
        Me.capt_ICO.Dock = System.Windows.Forms.DockStyle.Right
        Me.capt_ICO.ForeColor = System.Drawing.Color.Gray
        Me.capt_ICO.Location = New System.Drawing.Point(388, 1)
        Me.capt_ICO.Name = "capt_ICO"
        Me.capt_ICO.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.capt_ICO.Size = New System.Drawing.Size(36, 20)
        Me.capt_ICO.TabIndex = 83
        Me.capt_ICO.Tag = "<LS:922#>"
        Me.capt_ICO.Text = "IČO :"
        '
        'capt_DIC
        '
        Appearance47.ForeColor = System.Drawing.Color.Black
        Appearance47.TextHAlignAsString = "Right"
        Appearance47.TextTrimming = Infragistics.Win.TextTrimming.EllipsisWord
        Appearance47.TextVAlignAsString = "Middle"
        Me.capt_DIC.Appearance = Appearance47
        Me.capt_DIC.AutoTranslate = True
        Me.capt_DIC.Cursor = System.Windows.Forms.Cursors.Default
        Me.capt_DIC.Dock = System.Windows.Forms.DockStyle.Left
        Me.capt_DIC.ForeColor = System.Drawing.Color.DimGray
        Me.capt_DIC.Location = New System.Drawing.Point(2, 1)
        Me.capt_DIC.Name = "capt_DIC"
        Me.capt_DIC.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.capt_DIC.Size = New System.Drawing.Size(96, 20)
        Me.capt_DIC.TabIndex = 77
        Me.capt_DIC.Tag = "<LS:921#>"
        Me.capt_DIC.Text = "DIČ :"
        Me.capt_DIC.WrapText = False
        '
        'TxtICO
        '
        Appearance48.TextHAlignAsString = "Left"
        Appearance48.TextVAlignAsString = "Middle"
        Me.TxtICO.Appearance = Appearance48
        Me.TxtICO.AutoTranslate = False
        Me.TxtICO.Dock = System.Windows.Forms.DockStyle.Right
        Me.TxtICO.Location = New System.Drawing.Point(424, 1)
        Me.TxtICO.Name = "TxtICO"
        Me.TxtICO.Size = New System.Drawing.Size(76, 20)
        Me.TxtICO.TabIndex = 208
        '
        'pn_Zkratka
        '
        Me.pn_Zkratka.Controls.Add(Me.LblZkratka)
        Me.pn_Zkratka.Controls.Add(Me.capt_Zkratka)
        Me.pn_Zkratka.Dock = System.Windows.Forms.DockStyle.Top
        Me.pn_Zkratka.Location = New System.Drawing.Point(0, 27)
        Me.pn_Zkratka.Name = "pn_Zkratka"
        Me.pn_Zkratka.Padding = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.pn_Zkratka.Size = New System.Drawing.Size(502, 22)
        Me.pn_Zkratka.TabIndex = 232
        '
        'LblZkratka
        '
        Appearance49.FontData.BoldAsString = "True"
        Appearance49.FontData.Name = "Tahoma"
        Appearance49.TextHAlignAsString = "Left"
        Appearance49.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance49.TextVAlignAsString = "Middle"
        Me.LblZkratka.Appearance = Appearance49
        Me.LblZkratka.AutoTranslate = False
        Me.LblZkratka.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblZkratka.Location = New System.Drawing.Point(98, 1)
        Me.LblZkratka.Name = "LblZkratka"
        Me.LblZkratka.Size = New System.Drawing.Size(402, 20)
        Me.LblZkratka.TabIndex = 203
        '
        'capt_Zkratka
        '
        Appearance50.ForeColor = System.Drawing.Color.Black
        Appearance50.TextHAlignAsString = "Right"
        Appearance50.TextTrimming = Infragistics.Win.TextTrimming.EllipsisWord
        Appearance50.TextVAlignAsString = "Middle"
        Me.capt_Zkratka.Appearance = Appearance50
        Me.capt_Zkratka.AutoTranslate = True
        Me.capt_Zkratka.Cursor = System.Windows.Forms.Cursors.Default
        Me.capt_Zkratka.Dock = System.Windows.Forms.DockStyle.Left
        Me.capt_Zkratka.ForeColor = System.Drawing.Color.DimGray
        Me.capt_Zkratka.Location = New System.Drawing.Point(2, 1)
        Me.capt_Zkratka.Name = "capt_Zkratka"
        Me.capt_Zkratka.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.capt_Zkratka.Size = New System.Drawing.Size(96, 20)
        Me.capt_Zkratka.TabIndex = 81
        Me.capt_Zkratka.Tag = "<LS:914#>"
        Me.capt_Zkratka.Text = "Zkratka :"
        Me.capt_Zkratka.WrapText = False
        '
        'pb_BankUcty
        '
        Me.pb_BankUcty.Controls.Add(Me.CboUcty)
        Me.pb_BankUcty.Controls.Add(Me.capt_BankUcet)
        Me.pb_BankUcty.Dock = System.Windows.Forms.DockStyle.Top
        Me.pb_BankUcty.Location = New System.Drawing.Point(0, 269)
        Me.pb_BankUcty.Name = "pb_BankUcty"
        Me.pb_BankUcty.Padding = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.pb_BankUcty.Size = New System.Drawing.Size(502, 22)
        Me.pb_BankUcty.TabIndex = 233
        '
        'CboUcty
        '
        Appearance51.BackColor = System.Drawing.Color.White
        Appearance51.BackColorDisabled = System.Drawing.SystemColors.Control
        Appearance51.BackColorDisabled2 = System.Drawing.SystemColors.Control
        Appearance51.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance51.BorderColor = System.Drawing.Color.Silver
        Me.CboUcty.Appearance = Appearance51
        Me.CboUcty.BackColor = System.Drawing.Color.White
        Me.CboUcty.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Appearance52.BackColor = System.Drawing.Color.White
        Appearance52.ForeColor = System.Drawing.Color.RoyalBlue
        Me.CboUcty.ButtonAppearance = Appearance52
        Me.CboUcty.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.CboUcty.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CboUcty.DropDownButtonAlignment = Infragistics.Win.ButtonAlignment.Left
        Me.CboUcty.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboUcty.Location = New System.Drawing.Point(98, 1)
        Me.CboUcty.Name = "CboUcty"
        Me.CboUcty.Size = New System.Drawing.Size(402, 19)
        Me.CboUcty.TabIndex = 0
        Me.CboUcty.TabStop = False
        Me.CboUcty.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'capt_BankUcet
        '
        Appearance53.ForeColor = System.Drawing.Color.Black
        Appearance53.TextHAlignAsString = "Right"
        Appearance53.TextTrimming = Infragistics.Win.TextTrimming.EllipsisWord
        Appearance53.TextVAlignAsString = "Middle"
        Me.capt_BankUcet.Appearance = Appearance53
        Me.capt_BankUcet.AutoTranslate = True
        Me.capt_BankUcet.Cursor = System.Windows.Forms.Cursors.Default
        Me.capt_BankUcet.Dock = System.Windows.Forms.DockStyle.Left
        Me.capt_BankUcet.ForeColor = System.Drawing.Color.DimGray
        Me.capt_BankUcet.Location = New System.Drawing.Point(2, 1)
        Me.capt_BankUcet.Name = "capt_BankUcet"
        Me.capt_BankUcet.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.capt_BankUcet.Size = New System.Drawing.Size(96, 20)
        Me.capt_BankUcet.TabIndex = 81
        Me.capt_BankUcet.Tag = "<LS:929#>"
        Me.capt_BankUcet.Text = "Bankovní účet :"
        Me.capt_BankUcet.WrapText = False
        '
        'pb_RegistrCisla
        '
        Me.pb_RegistrCisla.Controls.Add(Me.CboRegCisla)
        Me.pb_RegistrCisla.Controls.Add(Me.Label1)
        Me.pb_RegistrCisla.Dock = System.Windows.Forms.DockStyle.Top
        Me.pb_RegistrCisla.Location = New System.Drawing.Point(0, 159)
        Me.pb_RegistrCisla.Name = "pb_RegistrCisla"
        Me.pb_RegistrCisla.Padding = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.pb_RegistrCisla.Size = New System.Drawing.Size(502, 22)
        Me.pb_RegistrCisla.TabIndex = 236
        Me.pb_RegistrCisla.Visible = False
        '
        'CboRegCisla
        '
        Me.CboRegCisla.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Appearance54.BackColor = System.Drawing.Color.White
        Appearance54.BackColorDisabled = System.Drawing.SystemColors.Control
        Appearance54.BackColorDisabled2 = System.Drawing.SystemColors.Control
        Appearance54.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance54.BorderColor = System.Drawing.Color.Silver
        Me.CboRegCisla.Appearance = Appearance54
        Me.CboRegCisla.BackColor = System.Drawing.Color.White
        Me.CboRegCisla.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Appearance55.BackColor = System.Drawing.Color.White
        Appearance55.ForeColor = System.Drawing.Color.RoyalBlue
        Me.CboRegCisla.ButtonAppearance = Appearance55
        Me.CboRegCisla.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.CboRegCisla.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CboRegCisla.DropDownButtonAlignment = Infragistics.Win.ButtonAlignment.Left
        Me.CboRegCisla.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboRegCisla.Location = New System.Drawing.Point(98, 1)
        Me.CboRegCisla.Name = "CboRegCisla"
        Me.CboRegCisla.Size = New System.Drawing.Size(402, 19)
        Me.CboRegCisla.TabIndex = 0
        Me.CboRegCisla.TabStop = False
        Me.CboRegCisla.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label1
        '
        Appearance56.ForeColor = System.Drawing.Color.Black
        Appearance56.TextHAlignAsString = "Right"
        Appearance56.TextTrimming = Infragistics.Win.TextTrimming.EllipsisWord
        Appearance56.TextVAlignAsString = "Middle"
        Me.Label1.Appearance = Appearance56
        Me.Label1.AutoTranslate = True
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(2, 1)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(96, 20)
        Me.Label1.TabIndex = 81
        Me.Label1.Tag = "<LS:923#>"
        Me.Label1.Text = "Registrační čísla :"
        Me.Label1.WrapText = False
        '
        'pn_Provozovna
        '
        Me.pn_Provozovna.Controls.Add(Me.CboProvozovna)
        Me.pn_Provozovna.Controls.Add(Me.LblCaptProvozovna)
        Me.pn_Provozovna.Dock = System.Windows.Forms.DockStyle.Top
        Me.pn_Provozovna.Location = New System.Drawing.Point(0, 71)
        Me.pn_Provozovna.Name = "pn_Provozovna"
        Me.pn_Provozovna.Padding = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.pn_Provozovna.Size = New System.Drawing.Size(502, 22)
        Me.pn_Provozovna.TabIndex = 237
        Me.pn_Provozovna.Visible = False
        '
        'CboProvozovna
        '
        Me.CboProvozovna.AlphaBlendMode = Infragistics.Win.AlphaBlendMode.Disabled
        Appearance57.BackColor = System.Drawing.Color.White
        Appearance57.BackColorDisabled = System.Drawing.SystemColors.Control
        Appearance57.BackColorDisabled2 = System.Drawing.SystemColors.Control
        Appearance57.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance57.BorderColor = System.Drawing.Color.Silver
        Me.CboProvozovna.Appearance = Appearance57
        Me.CboProvozovna.BackColor = System.Drawing.Color.White
        Me.CboProvozovna.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Appearance58.BackColor = System.Drawing.Color.White
        Appearance58.ForeColor = System.Drawing.Color.RoyalBlue
        Me.CboProvozovna.ButtonAppearance = Appearance58
        Me.CboProvozovna.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.CboProvozovna.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CboProvozovna.DropDownButtonAlignment = Infragistics.Win.ButtonAlignment.Left
        Me.CboProvozovna.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboProvozovna.Location = New System.Drawing.Point(98, 1)
        Me.CboProvozovna.Name = "CboProvozovna"
        Me.CboProvozovna.Size = New System.Drawing.Size(402, 19)
        Me.CboProvozovna.TabIndex = 0
        Me.CboProvozovna.TabStop = False
        Me.CboProvozovna.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'LblCaptProvozovna
        '
        Appearance59.ForeColor = System.Drawing.Color.Black
        Appearance59.TextHAlignAsString = "Right"
        Appearance59.TextTrimming = Infragistics.Win.TextTrimming.EllipsisWord
        Appearance59.TextVAlignAsString = "Middle"
        Me.LblCaptProvozovna.Appearance = Appearance59
        Me.LblCaptProvozovna.AutoTranslate = True
        Me.LblCaptProvozovna.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblCaptProvozovna.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblCaptProvozovna.ForeColor = System.Drawing.Color.DimGray
        Me.LblCaptProvozovna.Location = New System.Drawing.Point(2, 1)
        Me.LblCaptProvozovna.Name = "LblCaptProvozovna"
        Me.LblCaptProvozovna.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblCaptProvozovna.Size = New System.Drawing.Size(96, 20)
        Me.LblCaptProvozovna.TabIndex = 81
        Me.LblCaptProvozovna.Tag = "<LS:916#>"
        Me.LblCaptProvozovna.Text = "Provozovna :"
        Me.LblCaptProvozovna.WrapText = False
        '
        'pn_Doprava
        '
        Me.pn_Doprava.Controls.Add(Me.CboDoprava)
        Me.pn_Doprava.Controls.Add(Me.Label2)
        Me.pn_Doprava.Dock = System.Windows.Forms.DockStyle.Top
        Me.pn_Doprava.Location = New System.Drawing.Point(0, 291)
        Me.pn_Doprava.Name = "pn_Doprava"
        Me.pn_Doprava.Padding = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.pn_Doprava.Size = New System.Drawing.Size(502, 22)
        Me.pn_Doprava.TabIndex = 238
        Me.pn_Doprava.Visible = False
        '
        'CboDoprava
        '
        Appearance60.BackColor = System.Drawing.Color.White
        Appearance60.BackColorDisabled = System.Drawing.SystemColors.Control
        Appearance60.BackColorDisabled2 = System.Drawing.SystemColors.Control
        Appearance60.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance60.BorderColor = System.Drawing.Color.Silver
        Me.CboDoprava.Appearance = Appearance60
        Me.CboDoprava.BackColor = System.Drawing.Color.White
        Me.CboDoprava.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Appearance61.BackColor = System.Drawing.Color.White
        Appearance61.ForeColor = System.Drawing.Color.RoyalBlue
        Me.CboDoprava.ButtonAppearance = Appearance61
        Me.CboDoprava.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.CboDoprava.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CboDoprava.DropDownButtonAlignment = Infragistics.Win.ButtonAlignment.Left
        Me.CboDoprava.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboDoprava.Location = New System.Drawing.Point(98, 1)
        Me.CboDoprava.Name = "CboDoprava"
        Me.CboDoprava.Size = New System.Drawing.Size(402, 19)
        Me.CboDoprava.TabIndex = 0
        Me.CboDoprava.TabStop = False
        Me.CboDoprava.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label2
        '
        Appearance62.ForeColor = System.Drawing.Color.Black
        Appearance62.TextHAlignAsString = "Right"
        Appearance62.TextTrimming = Infragistics.Win.TextTrimming.EllipsisWord
        Appearance62.TextVAlignAsString = "Middle"
        Me.Label2.Appearance = Appearance62
        Me.Label2.AutoTranslate = True
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.Location = New System.Drawing.Point(2, 1)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(96, 20)
        Me.Label2.TabIndex = 81
        Me.Label2.Tag = "<LS:930#>"
        Me.Label2.Text = "Doprava :"
        Me.Label2.WrapText = False
        '
        'pn_FormaUhrady
        '
        Me.pn_FormaUhrady.Controls.Add(Me.LblFormaUhrady)
        Me.pn_FormaUhrady.Controls.Add(Me.Label7)
        Me.pn_FormaUhrady.Controls.Add(Me.Label4)
        Me.pn_FormaUhrady.Controls.Add(Me.LblCenovaHladina)
        Me.pn_FormaUhrady.Dock = System.Windows.Forms.DockStyle.Top
        Me.pn_FormaUhrady.Location = New System.Drawing.Point(0, 247)
        Me.pn_FormaUhrady.Name = "pn_FormaUhrady"
        Me.pn_FormaUhrady.Padding = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.pn_FormaUhrady.Size = New System.Drawing.Size(502, 22)
        Me.pn_FormaUhrady.TabIndex = 239
        Me.pn_FormaUhrady.Visible = False
        '
        'LblFormaUhrady
        '
        Appearance63.TextHAlignAsString = "Left"
        Appearance63.TextVAlignAsString = "Middle"
        Me.LblFormaUhrady.Appearance = Appearance63
        Me.LblFormaUhrady.AutoTranslate = False
        Me.LblFormaUhrady.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblFormaUhrady.ForeColor = System.Drawing.Color.Crimson
        Me.LblFormaUhrady.Location = New System.Drawing.Point(98, 1)
        Me.LblFormaUhrady.Name = "LblFormaUhrady"
        Me.LblFormaUhrady.Size = New System.Drawing.Size(200, 20)
        Me.LblFormaUhrady.TabIndex = 206
        Me.LblFormaUhrady.Text = "Převodním příkazem"
        '
        'Label7
        '
        Appearance64.TextHAlignAsString = "Right"
        Appearance64.TextVAlignAsString = "Middle"
        Me.Label7.Appearance = Appearance64
        Me.Label7.AutoTranslate = True
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label7.ForeColor = System.Drawing.Color.Gray
        Me.Label7.Location = New System.Drawing.Point(298, 1)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(90, 20)
        Me.Label7.TabIndex = 208
        Me.Label7.Tag = "<LS:928#>"
        Me.Label7.Text = "Cenová hladina :"
        '
        'Label4
        '
        Appearance65.ForeColor = System.Drawing.Color.Black
        Appearance65.TextHAlignAsString = "Right"
        Appearance65.TextTrimming = Infragistics.Win.TextTrimming.EllipsisWord
        Appearance65.TextVAlignAsString = "Middle"
        Me.Label4.Appearance = Appearance65
        Me.Label4.AutoTranslate = True
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.Location = New System.Drawing.Point(2, 1)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(96, 20)
        Me.Label4.TabIndex = 81
        Me.Label4.Tag = "<LS:927#>"
        Me.Label4.Text = "Forma úhrady :"
        Me.Label4.WrapText = False
        '
        'LblCenovaHladina
        '
        Appearance66.TextHAlignAsString = "Left"
        Appearance66.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Appearance66.TextVAlignAsString = "Middle"
        Me.LblCenovaHladina.Appearance = Appearance66
        Me.LblCenovaHladina.AutoTranslate = False
        Me.LblCenovaHladina.Dock = System.Windows.Forms.DockStyle.Right
        Me.LblCenovaHladina.ForeColor = System.Drawing.Color.Crimson
        Me.LblCenovaHladina.Location = New System.Drawing.Point(388, 1)
        Me.LblCenovaHladina.Name = "LblCenovaHladina"
        Me.LblCenovaHladina.Size = New System.Drawing.Size(112, 20)
        Me.LblCenovaHladina.TabIndex = 209
        Me.LblCenovaHladina.Text = "Pultová cena"
        '
        'pn_Mena
        '
        Me.pn_Mena.Controls.Add(Me.LblMena)
        Me.pn_Mena.Controls.Add(Me.Label3)
        Me.pn_Mena.Dock = System.Windows.Forms.DockStyle.Top
        Me.pn_Mena.Location = New System.Drawing.Point(0, 225)
        Me.pn_Mena.Name = "pn_Mena"
        Me.pn_Mena.Padding = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.pn_Mena.Size = New System.Drawing.Size(502, 22)
        Me.pn_Mena.TabIndex = 246
        Me.pn_Mena.Visible = False
        '
        'LblMena
        '
        Appearance67.TextHAlignAsString = "Left"
        Appearance67.TextVAlignAsString = "Middle"
        Me.LblMena.Appearance = Appearance67
        Me.LblMena.AutoTranslate = False
        Me.LblMena.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblMena.ForeColor = System.Drawing.Color.Black
        Me.LblMena.Location = New System.Drawing.Point(98, 1)
        Me.LblMena.Name = "LblMena"
        Me.LblMena.Size = New System.Drawing.Size(402, 20)
        Me.LblMena.TabIndex = 206
        Me.LblMena.Text = "---"
        '
        'Label3
        '
        Appearance68.ForeColor = System.Drawing.Color.Black
        Appearance68.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance68.TextHAlignAsString = "Right"
        Appearance68.TextTrimming = Infragistics.Win.TextTrimming.EllipsisWord
        Appearance68.TextVAlignAsString = "Middle"
        Me.Label3.Appearance = Appearance68
        Me.Label3.AutoTranslate = True
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.Location = New System.Drawing.Point(2, 1)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(96, 20)
        Me.Label3.TabIndex = 81
        Me.Label3.Tag = "<LS:926#>"
        Me.Label3.Text = "Obchodní měna :"
        Me.Label3.WrapText = False
        '
        'pn_Lokace
        '
        Me.pn_Lokace.Controls.Add(Me.LblLokace)
        Me.pn_Lokace.Controls.Add(Me.Label5)
        Me.pn_Lokace.Dock = System.Windows.Forms.DockStyle.Top
        Me.pn_Lokace.Location = New System.Drawing.Point(0, 203)
        Me.pn_Lokace.Name = "pn_Lokace"
        Me.pn_Lokace.Padding = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.pn_Lokace.Size = New System.Drawing.Size(502, 22)
        Me.pn_Lokace.TabIndex = 244
        Me.pn_Lokace.Visible = False
        '
        'LblLokace
        '
        Appearance69.ImageHAlign = Infragistics.Win.HAlign.Right
        Appearance69.TextHAlignAsString = "Left"
        Appearance69.TextVAlignAsString = "Middle"
        Me.LblLokace.Appearance = Appearance69
        Me.LblLokace.AutoTranslate = False
        Me.LblLokace.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblLokace.ForeColor = System.Drawing.Color.Black
        Me.LblLokace.Location = New System.Drawing.Point(98, 1)
        Me.LblLokace.Name = "LblLokace"
        Me.LblLokace.Size = New System.Drawing.Size(402, 20)
        Me.LblLokace.TabIndex = 206
        Me.LblLokace.Text = "---"
        '
        'Label5
        '
        Appearance70.ForeColor = System.Drawing.Color.Black
        Appearance70.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance70.TextHAlignAsString = "Right"
        Appearance70.TextTrimming = Infragistics.Win.TextTrimming.EllipsisWord
        Appearance70.TextVAlignAsString = "Middle"
        Me.Label5.Appearance = Appearance70
        Me.Label5.AutoTranslate = True
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.Location = New System.Drawing.Point(2, 1)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(96, 20)
        Me.Label5.TabIndex = 81
        Me.Label5.Tag = "<LS:925#>"
        Me.Label5.Text = "Lokace :"
        Me.Label5.WrapText = False
        '
        'pn_Stat
        '
        Me.pn_Stat.Controls.Add(Me.LblStat)
        Me.pn_Stat.Controls.Add(Me.Label9)
        Me.pn_Stat.Dock = System.Windows.Forms.DockStyle.Top
        Me.pn_Stat.Location = New System.Drawing.Point(0, 181)
        Me.pn_Stat.Name = "pn_Stat"
        Me.pn_Stat.Padding = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.pn_Stat.Size = New System.Drawing.Size(502, 22)
        Me.pn_Stat.TabIndex = 245
        Me.pn_Stat.Visible = False
        '
        'LblStat
        '
        Appearance71.TextHAlignAsString = "Left"
        Appearance71.TextVAlignAsString = "Middle"
        Me.LblStat.Appearance = Appearance71
        Me.LblStat.AutoTranslate = False
        Me.LblStat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LblStat.ForeColor = System.Drawing.Color.Black
        Me.LblStat.Location = New System.Drawing.Point(98, 1)
        Me.LblStat.Name = "LblStat"
        Me.LblStat.Size = New System.Drawing.Size(402, 20)
        Me.LblStat.TabIndex = 220
        Me.LblStat.Text = "---"
        '
        'Label9
        '
        Appearance72.ForeColor = System.Drawing.Color.Black
        Appearance72.ImageHAlign = Infragistics.Win.HAlign.Left
        Appearance72.TextHAlignAsString = "Right"
        Appearance72.TextTrimming = Infragistics.Win.TextTrimming.EllipsisWord
        Appearance72.TextVAlignAsString = "Middle"
        Me.Label9.Appearance = Appearance72
        Me.Label9.AutoTranslate = True
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label9.ForeColor = System.Drawing.Color.DimGray
        Me.Label9.Location = New System.Drawing.Point(2, 1)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(96, 20)
        Me.Label9.TabIndex = 81
        Me.Label9.Tag = "<LS:924#>"
        Me.Label9.Text = "Stát :"
        Me.Label9.WrapText = False
        '
        'pnPrijemce
        '
        Me.pnPrijemce.Controls.Add(Me.CboPrijemce)
        Me.pnPrijemce.Controls.Add(Me.Label8)
        Me.pnPrijemce.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnPrijemce.Location = New System.Drawing.Point(0, 313)
        Me.pnPrijemce.Name = "pnPrijemce"
        Me.pnPrijemce.Padding = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.pnPrijemce.Size = New System.Drawing.Size(502, 22)
        Me.pnPrijemce.TabIndex = 252
        Me.pnPrijemce.Visible = False
        '
        'CboPrijemce
        '
        Appearance73.BackColor = System.Drawing.Color.White
        Appearance73.BackColorDisabled = System.Drawing.SystemColors.Control
        Appearance73.BackColorDisabled2 = System.Drawing.SystemColors.Control
        Appearance73.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance73.BorderColor = System.Drawing.Color.Silver
        Me.CboPrijemce.Appearance = Appearance73
        Me.CboPrijemce.BackColor = System.Drawing.Color.White
        Me.CboPrijemce.BorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Appearance74.BackColor = System.Drawing.Color.White
        Appearance74.ForeColor = System.Drawing.Color.RoyalBlue
        Me.CboPrijemce.ButtonAppearance = Appearance74
        Me.CboPrijemce.ButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.CboPrijemce.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CboPrijemce.DropDownButtonAlignment = Infragistics.Win.ButtonAlignment.Left
        Me.CboPrijemce.DropDownStyle = Infragistics.Win.DropDownStyle.DropDownList
        Me.CboPrijemce.Location = New System.Drawing.Point(98, 1)
        Me.CboPrijemce.Name = "CboPrijemce"
        Me.CboPrijemce.Size = New System.Drawing.Size(402, 19)
        Me.CboPrijemce.TabIndex = 0
        Me.CboPrijemce.TabStop = False
        Me.CboPrijemce.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Label8
        '
        Appearance75.ForeColor = System.Drawing.Color.Black
        Appearance75.TextHAlignAsString = "Right"
        Appearance75.TextTrimming = Infragistics.Win.TextTrimming.EllipsisWord
        Appearance75.TextVAlignAsString = "Middle"
        Me.Label8.Appearance = Appearance75
        Me.Label8.AutoTranslate = True
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label8.ForeColor = System.Drawing.Color.DimGray
        Me.Label8.Location = New System.Drawing.Point(2, 1)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(96, 20)
        Me.Label8.TabIndex = 81
        Me.Label8.Tag = "<LS:931#>"
        Me.Label8.Text = "Příjemce :"
        Me.Label8.WrapText = False
        '
        'pnHledani
        '
        Me.pnHledani.Controls.Add(Me.TxtHledatFirmu)
        Me.pnHledani.Controls.Add(Me.lblHledani)
        Me.pnHledani.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnHledani.Location = New System.Drawing.Point(0, 2)
        Me.pnHledani.Name = "pnHledani"
        Me.pnHledani.Padding = New System.Windows.Forms.Padding(2, 1, 2, 1)
        Me.pnHledani.Size = New System.Drawing.Size(502, 25)
        Me.pnHledani.TabIndex = 262
        Me.pnHledani.Visible = False
        '
        'lblHledani
        '
        Appearance76.ForeColor = System.Drawing.Color.Black
        Appearance76.TextHAlignAsString = "Right"
        Appearance76.TextTrimming = Infragistics.Win.TextTrimming.EllipsisWord
        Appearance76.TextVAlignAsString = "Middle"
        Me.lblHledani.Appearance = Appearance76
        Me.lblHledani.AutoTranslate = True
        Me.lblHledani.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblHledani.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblHledani.ForeColor = System.Drawing.Color.DimGray
        Me.lblHledani.Location = New System.Drawing.Point(2, 1)
        Me.lblHledani.Name = "lblHledani"
        Me.lblHledani.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHledani.Size = New System.Drawing.Size(96, 23)
        Me.lblHledani.TabIndex = 269
        Me.lblHledani.Tag = "<LS:910#>"
        Me.lblHledani.Text = "Hledání :"
        Me.lblHledani.WrapText = False
        '
        '_AX_Zakaznik_Toolbars_Dock_Area_Left
        '
        Me._AX_Zakaznik_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._AX_Zakaznik_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(246, Byte), Integer))
        Me._AX_Zakaznik_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._AX_Zakaznik_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._AX_Zakaznik_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 2)
        Me._AX_Zakaznik_Toolbars_Dock_Area_Left.Name = "_AX_Zakaznik_Toolbars_Dock_Area_Left"
        Me._AX_Zakaznik_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 368)
        Me._AX_Zakaznik_Toolbars_Dock_Area_Left.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_AX_Zakaznik_Toolbars_Dock_Area_Right
        '
        Me._AX_Zakaznik_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._AX_Zakaznik_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(246, Byte), Integer))
        Me._AX_Zakaznik_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._AX_Zakaznik_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._AX_Zakaznik_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(502, 2)
        Me._AX_Zakaznik_Toolbars_Dock_Area_Right.Name = "_AX_Zakaznik_Toolbars_Dock_Area_Right"
        Me._AX_Zakaznik_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 368)
        Me._AX_Zakaznik_Toolbars_Dock_Area_Right.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_AX_Zakaznik_Toolbars_Dock_Area_Bottom
        '
        Me._AX_Zakaznik_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._AX_Zakaznik_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(246, Byte), Integer))
        Me._AX_Zakaznik_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._AX_Zakaznik_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._AX_Zakaznik_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 370)
        Me._AX_Zakaznik_Toolbars_Dock_Area_Bottom.Name = "_AX_Zakaznik_Toolbars_Dock_Area_Bottom"
        Me._AX_Zakaznik_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(502, 0)
        Me._AX_Zakaznik_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.UltraToolbarsManager1
        '
        '_AX_Zakaznik_Toolbars_Dock_Area_Top
        '
        Me._AX_Zakaznik_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._AX_Zakaznik_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(246, Byte), Integer))
        Me._AX_Zakaznik_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._AX_Zakaznik_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._AX_Zakaznik_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 2)
        Me._AX_Zakaznik_Toolbars_Dock_Area_Top.Name = "_AX_Zakaznik_Toolbars_Dock_Area_Top"
        Me._AX_Zakaznik_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(502, 0)
        Me._AX_Zakaznik_Toolbars_Dock_Area_Top.ToolbarsManager = Me.UltraToolbarsManager1
        '
        'ctlPartner
        '
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Controls.Add(Me.pnPrijemce)
        Me.Controls.Add(Me.pn_Doprava)
        Me.Controls.Add(Me.pb_BankUcty)
        Me.Controls.Add(Me.pn_FormaUhrady)
        Me.Controls.Add(Me.pn_Mena)
        Me.Controls.Add(Me.pn_Lokace)
        Me.Controls.Add(Me.pn_Stat)
        Me.Controls.Add(Me.pb_RegistrCisla)
        Me.Controls.Add(Me.pn_Ico_Dic)
        Me.Controls.Add(Me.pn_Mesto)
        Me.Controls.Add(Me.pn_Adresa)
        Me.Controls.Add(Me.pn_Provozovna)
        Me.Controls.Add(Me.pn_NazevFirmy)
        Me.Controls.Add(Me.pn_Zkratka)
        Me.Controls.Add(Me.pnHledani)
        Me.Controls.Add(Me._AX_Zakaznik_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._AX_Zakaznik_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._AX_Zakaznik_Toolbars_Dock_Area_Bottom)
        Me.Controls.Add(Me._AX_Zakaznik_Toolbars_Dock_Area_Top)
        Me.Name = "ctlPartner"
        Me.Padding = New System.Windows.Forms.Padding(0, 2, 0, 0)
        Me.Size = New System.Drawing.Size(502, 370)
        CType(Me.TxtHledatFirmu, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pn_NazevFirmy.ResumeLayout(False)
        Me.pn_NazevFirmy.PerformLayout()
        CType(Me.UltraToolbarsManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pn_Adresa.ResumeLayout(False)
        Me.pn_Mesto.ResumeLayout(False)
        Me.pn_Ico_Dic.ResumeLayout(False)
        Me.pn_Zkratka.ResumeLayout(False)
        Me.pb_BankUcty.ResumeLayout(False)
        Me.pb_BankUcty.PerformLayout()
        CType(Me.CboUcty, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pb_RegistrCisla.ResumeLayout(False)
        Me.pb_RegistrCisla.PerformLayout()
        CType(Me.CboRegCisla, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pn_Provozovna.ResumeLayout(False)
        Me.pn_Provozovna.PerformLayout()
        CType(Me.CboProvozovna, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pn_Doprava.ResumeLayout(False)
        Me.pn_Doprava.PerformLayout()
        CType(Me.CboDoprava, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pn_FormaUhrady.ResumeLayout(False)
        Me.pn_Mena.ResumeLayout(False)
        Me.pn_Lokace.ResumeLayout(False)
        Me.pn_Stat.ResumeLayout(False)
        Me.pnPrijemce.ResumeLayout(False)
        Me.pnPrijemce.PerformLayout()
        CType(Me.CboPrijemce, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnHledani.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
