Partial Public Class MainForm
    Inherits Ixleza.Controls.IMDIForm
    Implements Core.NETCore.UserInterface.IMainForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim pmProgram As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Program")
        Dim btLock1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Lock")
        Dim btClose1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Close")
        Dim btRestart1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Restart")
        Dim btClose As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Close")
        Dim appearance108 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim btLock As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Lock")
        Dim appearance109 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim pmZalohovani As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Zálohování")
        Dim pmNastaveni As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Nastavení")
        Dim pmNapoveda As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Nápověda")
        Dim btProgramUpdater1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ProgramUpdater")
        Dim btVersionHistory1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("VersionHistory")
        Dim btWebpages1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("webpages")
        Dim btAbout1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("about")
        Dim btHelp As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("help")
        Dim btWebpages As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("webpages")
        Dim btAbout As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("about")
        Dim btProgramUpdater As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ProgramUpdater")
        Dim pmTools As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Tools")
        Dim pmImportyDat1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Importy dat")
        Dim pcBackupLocation As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("BackupLocation")
        Dim pmZobrazit As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Zobrazit")
        Dim pmVStyle1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("vStyle")
        Dim pmZalozky1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Záložky")
        Dim btTerminalOn1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TerminalOn")
        Dim btTerminalOff1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TerminalOFF")
        Dim pmOblibene As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("pmOblibene")
        Dim appearance110 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim mnGlobalMenu As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnGlobalMenu")
        Dim btOpen1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Open")
        Dim btOpenNew1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OpenNew")
        Dim btAddFavorites1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AddFavorites")
        Dim btExpand1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Expand")
        Dim btCollapse1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Collapse")
        Dim btExpand As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Expand")
        Dim btCollapse As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Collapse")
        Dim btAddFavorites As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AddFavorites")
        Dim appearance111 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim btOpen As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Open")
        Dim mnUzivatel As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnUzivatel")
        Dim btPokladna1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Pokladna")
        Dim btUhraditRozvoz1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Uhradit_Rozvoz")
        Dim btDochazka1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Docházka")
        Dim btDochazkaOld1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Docházka_Old")
        Dim btFMKontrola1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FMKontrola")
        Dim btFiskal1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Fiskal")
        Dim btPersonalSetting1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PersonalSetting")
        Dim btPasswordChange1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PasswordChange")
        Dim btLogOut1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("LogOut")
        Dim btLogOut As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("LogOut")
        Dim btPokladna As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Pokladna")
        Dim appearance112 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim btDochazka As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Docházka")
        Dim btPersonalSetting As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PersonalSetting")
        Dim appearance113 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim btPasswordChange As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PasswordChange")
        Dim appearance114 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim pmPersonalSettingMenu As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("PersonalSettingMenu")
        Dim appearance115 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim btPersonalSetting2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PersonalSetting")
        Dim btPasswordChange2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PasswordChange")
        Dim pmStredisko As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("pmStredisko")
        Dim pmSklad As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("pmSklad")
        Dim pmVStyle As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("vStyle")
        Dim btOpenNew As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OpenNew")
        Dim btDochazkaOld As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Docházka_Old")
        Dim pmImportTools As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("ImportTools")
        Dim pmImportyDat2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Importy dat")
        Dim btLockPeriod1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("LockPeriod")
        Dim btKurzovniListek1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("KurzovniListek")
        Dim btSyncCentral1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SyncCentral")
        Dim btProcessManager1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ProcessManager")
        Dim pmImportyDat As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Importy dat")
        Dim appearance116 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim btImportSkupiny1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ImportSkupiny")
        Dim btImportSkupinProduktu1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ImportSkupinProduktu")
        Dim btImportNahrad1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ImportNahrad")
        Dim btImportStrukturaSkladu1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ImportStrukturaSkladu")
        Dim btImportSkladMinMax1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ImportSklad_MinMax")
        Dim btImportVazanychKaret1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ImportVazanychKaret")
        Dim btToolsArchivace1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("tools_Archivace")
        Dim btImportPozice1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ImportPozice")
        Dim btImportIdentif1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Import_Identif")
        Dim btImportOprava1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ImportOprava")
        Dim btImportCrossOE1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ImportCross_OE")
        Dim btImportRozklady1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ImportRozklady")
        Dim btImportKontakty1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ImportKontakty")
        Dim btImportyPrehled1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Importy_Prehled")
        Dim btImportSkupinProduktu As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ImportSkupinProduktu")
        Dim btImportStrukturaSkladu As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ImportStrukturaSkladu")
        Dim btImportCrossOE As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ImportCross_OE")
        Dim btImportSkladMinMax As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ImportSklad_MinMax")
        Dim lblProduktySklad As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("Produkty  sklad")
        Dim appearance117 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim lblPrevodniky As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("Převodníky (Cross)")
        Dim appearance118 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim btImportyPrehled As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Importy_Prehled")
        Dim appearance119 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim btCloseCurrent As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CloseCurrent")
        Dim btCloseOther As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CloseOther")
        Dim btCloseAll As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CloseAll")
        Dim btHomePage As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("HomePage")
        Dim pmZalozky As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Záložky")
        Dim btCloseCurrent1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CloseCurrent")
        Dim btCloseOther1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CloseOther")
        Dim btCloseAll1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CloseAll")
        Dim btOpenInExternalWindows1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OpenInExternalWindows")
        Dim btHomePage1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("HomePage")
        Dim btOpenInExternalWindows As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OpenInExternalWindows")
        Dim btImportNahrad As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ImportNahrad")
        Dim btImportRozklady As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ImportRozklady")
        Dim btFiskal As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Fiskal")
        Dim btVersionHistory As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("VersionHistory")
        Dim btLockPeriod As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("LockPeriod")
        Dim appearance120 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim btImportOprava As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ImportOprava")
        Dim btImportVazanychKaret As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ImportVazanychKaret")
        Dim btToolsArchivace As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("tools_Archivace")
        Dim btImportSkupiny As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ImportSkupiny")
        Dim btProcessManager As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ProcessManager")
        Dim appearance121 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim btImportPozice As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ImportPozice")
        Dim btImportKontakty As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ImportKontakty")
        Dim btKurzovniListek As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("KurzovniListek")
        Dim appearance122 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim btUhraditRozvoz As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Uhradit_Rozvoz")
        Dim appearance123 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim btImportIdentif As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Import_Identif")
        Dim btTerminalOn As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TerminalOn")
        Dim btTerminalOff As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TerminalOFF")
        Dim btSyncCentral As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SyncCentral")
        Dim appearance124 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim pmPanes As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Panes")
        Dim sbPhoneLines1 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("dcpPhoneLines", "")
        Dim sbPhoneCalls1 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("dcpPhoneCalls", "")
        Dim sbUsers1 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("dcpUsers", "")
        Dim sbPartners1 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("dcpPartners", "")
        Dim sbMessages1 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("dcpMessages", "")
        Dim btResetPanes1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ResetPanes")
        Dim sbPhoneLines As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("dcpPhoneLines", "")
        Dim sbUsers As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("dcpUsers", "")
        Dim sbFavorites As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Favorites", "")
        Dim sbPhoneCalls As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("dcpPhoneCalls", "")
        Dim sbMessages As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("dcpMessages", "")
        Dim btResetPanes As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ResetPanes")
        Dim sbPartners As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("dcpPartners", "")
        Dim btRestart As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Restart")
        Dim btFMKontrola As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FMKontrola")
        '
        'pmProgram
        '
        pmProgram.SharedProps.Caption = "&Program"
        pmProgram.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        pmProgram.SharedProps.Tag = "<LS:80#>"
        btLock1.InstanceProps.IsFirstInGroup = True
        btClose1.InstanceProps.IsFirstInGroup = True
        pmProgram.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {btLock1, btClose1, btRestart1})
        '
        'btClose
        '
        appearance108.Image = Global.IxleZa._7.Client.My.Resources.Resources.SHUT_32
        btClose.SharedProps.AppearancesSmall.Appearance = appearance108
        btClose.SharedProps.Caption = "Ukončit program"
        btClose.SharedProps.DescriptionOnMenu = "Provede ukončení aktivní relace systému (v terminálovém režimu také odhlášení te" & _
            "rminálu)"
        btClose.SharedProps.Shortcut = System.Windows.Forms.Shortcut.AltF4
        btClose.SharedProps.Tag = "<LS:81#>"
        '
        'btLock
        '
        appearance109.Image = Global.IxleZa._7.Client.My.Resources.Resources.Secure1
        btLock.SharedProps.AppearancesSmall.Appearance = appearance109
        btLock.SharedProps.Caption = "Uzamknout"
        btLock.SharedProps.CustomizerDescription = "Skryje hlavní okno programu a zobrazí malé okno na liště u hodin."
        btLock.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlL
        btLock.SharedProps.Tag = "<LS:82#>"
        btLock.SharedProps.ToolTipText = "Skryje hlavní okno programu a zobrazí malé okno na liště u hodin."
        '
        'pmZalohovani
        '
        pmZalohovani.SharedProps.Caption = "Zálohování"
        pmZalohovani.SharedProps.Tag = "<LS:83#>"
        '
        'pmNastaveni
        '
        pmNastaveni.SharedProps.Caption = "Nastavení"
        pmNastaveni.SharedProps.Tag = "<LS:84#>"
        '
        'pmNapoveda
        '
        pmNapoveda.SharedProps.Caption = "&Nápověda"
        pmNapoveda.SharedProps.Tag = "<LS:85#>"
        btProgramUpdater1.InstanceProps.IsFirstInGroup = True
        btVersionHistory1.InstanceProps.IsFirstInGroup = True
        btWebpages1.InstanceProps.IsFirstInGroup = True
        pmNapoveda.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {btProgramUpdater1, btVersionHistory1, btWebpages1, btAbout1})
        '
        'btHelp
        '
        btHelp.SharedProps.Caption = "Nápověda k programu"
        btHelp.SharedProps.Tag = "<LS:86#>"
        '
        'btWebpages
        '
        btWebpages.SharedProps.Caption = "www stránky : ixleza.cz"
        btWebpages.SharedProps.Tag = "<LS:87#>"
        '
        'btAbout
        '
        btAbout.SharedProps.Caption = "O programu..."
        btAbout.SharedProps.Tag = "<LS:88#>"
        '
        'btProgramUpdater
        '
        btProgramUpdater.SharedProps.Caption = "Aktualizace programu"
        btProgramUpdater.SharedProps.Tag = "<LS:89#>"
        '
        'pmTools
        '
        pmTools.SharedProps.Caption = "&Nástroje"
        pmTools.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        pmTools.SharedProps.Tag = "<LS:90#>"
        pmTools.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {pmImportyDat1})
        '
        'pcBackupLocation
        '
        pcBackupLocation.ControlName = "CtlBackupDestination1"
        pcBackupLocation.DropDownArrowStyle = Infragistics.Win.UltraWinToolbars.DropDownArrowStyle.Segmented
        pcBackupLocation.SharedProps.Caption = "&Uložiště"
        pcBackupLocation.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        pcBackupLocation.SharedProps.Tag = "<LS:91#>"
        '
        'pmZobrazit
        '
        pmZobrazit.SharedProps.Caption = "Zobrazit"
        pmZobrazit.SharedProps.Tag = "<LS:92#>"
        pmZalozky1.InstanceProps.IsFirstInGroup = True
        btTerminalOn1.InstanceProps.IsFirstInGroup = True
        pmZobrazit.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {pmVStyle1, pmZalozky1, btTerminalOn1, btTerminalOff1})
        '
        'pmOblibene
        '
        pmOblibene.Settings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        appearance110.Image = Global.IxleZa._7.Client.My.Resources.Resources.Favorites
        pmOblibene.SharedProps.AppearancesSmall.Appearance = appearance110
        pmOblibene.SharedProps.Caption = "Oblíbené"
        pmOblibene.SharedProps.Category = "Favorites"
        pmOblibene.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        pmOblibene.SharedProps.Tag = "<LS:93#>"
        '
        'mnGlobalMenu
        '
        mnGlobalMenu.SharedProps.Caption = "mnGlobalMenu"
        mnGlobalMenu.SharedProps.Category = "GLobalMenu"
        btAddFavorites1.InstanceProps.IsFirstInGroup = True
        btExpand1.InstanceProps.IsFirstInGroup = True
        mnGlobalMenu.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {btOpen1, btOpenNew1, btAddFavorites1, btExpand1, btCollapse1})
        '
        'btExpand
        '
        btExpand.SharedProps.Caption = "Rozbalit"
        btExpand.SharedProps.Category = "GLobalMenu"
        btExpand.SharedProps.Tag = "<LS:94#>"
        '
        'btCollapse
        '
        btCollapse.SharedProps.Caption = "Sbalit"
        btCollapse.SharedProps.Category = "GLobalMenu"
        btCollapse.SharedProps.Tag = "<LS:95#>"
        '
        'btAddFavorites
        '
        appearance111.Image = Global.IxleZa._7.Client.My.Resources.Resources.Favorites
        btAddFavorites.SharedProps.AppearancesSmall.Appearance = appearance111
        btAddFavorites.SharedProps.Caption = "Přidat k oblíbeným"
        btAddFavorites.SharedProps.Category = "GLobalMenu"
        btAddFavorites.SharedProps.Tag = "<LS:96#>"
        '
        'btOpen
        '
        btOpen.SharedProps.Caption = "Otevřít"
        btOpen.SharedProps.Category = "GLobalMenu"
        btOpen.SharedProps.Tag = "<LS:97#>"
        '
        'mnUzivatel
        '
        mnUzivatel.SharedProps.Caption = "mnUzivatel"
        mnUzivatel.SharedProps.Category = "Uzivatel"
        btDochazka1.InstanceProps.IsFirstInGroup = True
        btFMKontrola1.InstanceProps.IsFirstInGroup = True
        btPersonalSetting1.InstanceProps.IsFirstInGroup = True
        btLogOut1.InstanceProps.IsFirstInGroup = True
        mnUzivatel.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {btPokladna1, btUhraditRozvoz1, btDochazka1, btDochazkaOld1, btFMKontrola1, btFiskal1, btPersonalSetting1, btPasswordChange1, btLogOut1})
        '
        'btLogOut
        '
        btLogOut.SharedProps.Caption = "Odhlásit uživatele"
        btLogOut.SharedProps.Category = "Uzivatel"
        btLogOut.SharedProps.Tag = "<LS:98#>"
        '
        'btPokladna
        '
        appearance112.Image = Global.IxleZa._7.Client.My.Resources.Resources.Certificate
        btPokladna.SharedProps.AppearancesSmall.Appearance = appearance112
        btPokladna.SharedProps.Caption = "Pokladna"
        btPokladna.SharedProps.Category = "Uzivatel"
        btPokladna.SharedProps.Tag = "<LS:99#>"
        '
        'btDochazka
        '
        btDochazka.SharedProps.Caption = "Docházka"
        btDochazka.SharedProps.Category = "Uzivatel"
        btDochazka.SharedProps.Tag = "<LS:100#>"
        '
        'btPersonalSetting
        '
        appearance113.Image = Global.IxleZa._7.Client.My.Resources.Resources.Options_16
        btPersonalSetting.SharedProps.AppearancesSmall.Appearance = appearance113
        btPersonalSetting.SharedProps.Caption = "Osobní nastavení"
        btPersonalSetting.SharedProps.Category = "Uzivatel"
        btPersonalSetting.SharedProps.Tag = "<LS:101#>"
        '
        'btPasswordChange
        '
        appearance114.Image = Global.IxleZa._7.Client.My.Resources.Resources.Secure1
        btPasswordChange.SharedProps.AppearancesSmall.Appearance = appearance114
        btPasswordChange.SharedProps.Caption = "Změna hesel"
        btPasswordChange.SharedProps.Category = "Uzivatel"
        btPasswordChange.SharedProps.Tag = "<LS:102#>"
        '
        'pmPersonalSettingMenu
        '
        appearance115.Image = Global.IxleZa._7.Client.My.Resources.Resources.Options_16
        pmPersonalSettingMenu.SharedProps.AppearancesSmall.Appearance = appearance115
        pmPersonalSettingMenu.SharedProps.Caption = "Nastavení"
        pmPersonalSettingMenu.SharedProps.Category = "Uzivatel"
        pmPersonalSettingMenu.SharedProps.Tag = "<LS:103#>"
        pmPersonalSettingMenu.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {btPersonalSetting2, btPasswordChange2})
        '
        'pmStredisko
        '
        pmStredisko.SharedProps.Caption = "Středisko :"
        pmStredisko.SharedProps.Category = "Středisko & sklad"
        pmStredisko.SharedProps.Tag = "<LS:104#>"
        '
        'pmSklad
        '
        pmSklad.SharedProps.Caption = "Sklad :"
        pmSklad.SharedProps.Category = "Středisko & sklad"
        pmSklad.SharedProps.Tag = "<LS:105#>"
        '
        'pmVStyle
        '
        pmVStyle.SharedProps.Caption = "Vizuální styl"
        pmVStyle.SharedProps.Category = "Vizuální styl"
        pmVStyle.SharedProps.Tag = "<LS:106#>"
        '
        'btOpenNew
        '
        btOpenNew.SharedProps.Caption = "Otevřít (v novém okně)"
        btOpenNew.SharedProps.Category = "GLobalMenu"
        btOpenNew.SharedProps.Tag = "<LS:107#>"
        '
        'btDochazkaOld
        '
        btDochazkaOld.SharedProps.Caption = "Docházka (původní)"
        btDochazkaOld.SharedProps.Category = "Uzivatel"
        btDochazkaOld.SharedProps.Tag = "<LS:108#>"
        '
        'pmImportTools
        '
        pmImportTools.SharedProps.Caption = "Nástroje"
        pmImportTools.SharedProps.Category = "Nástroje"
        pmImportTools.SharedProps.Tag = "<LS:109#>"
        btLockPeriod1.InstanceProps.IsFirstInGroup = True
        btSyncCentral1.InstanceProps.IsFirstInGroup = True
        btProcessManager1.InstanceProps.IsFirstInGroup = True
        pmImportTools.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {pmImportyDat2, btLockPeriod1, btKurzovniListek1, btSyncCentral1, btProcessManager1})
        '
        'pmImportyDat
        '
        appearance116.Image = Global.IxleZa._7.Client.My.Resources.Resources.Save_Move_Down
        pmImportyDat.SharedProps.AppearancesSmall.Appearance = appearance116
        pmImportyDat.SharedProps.Caption = "Importy dat"
        pmImportyDat.SharedProps.Category = "Nástroje"
        pmImportyDat.SharedProps.Tag = "<LS:110#>"
        btImportNahrad1.InstanceProps.IsFirstInGroup = True
        btImportOprava1.InstanceProps.IsFirstInGroup = True
        btImportCrossOE1.InstanceProps.IsFirstInGroup = True
        btImportRozklady1.InstanceProps.IsFirstInGroup = True
        btImportKontakty1.InstanceProps.IsFirstInGroup = True
        btImportyPrehled1.InstanceProps.IsFirstInGroup = True
        pmImportyDat.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {btImportSkupiny1, btImportSkupinProduktu1, btImportNahrad1, btImportStrukturaSkladu1, btImportSkladMinMax1, btImportVazanychKaret1, btToolsArchivace1, btImportPozice1, btImportIdentif1, btImportOprava1, btImportCrossOE1, btImportRozklady1, btImportKontakty1, btImportyPrehled1})
        '
        'btImportSkupinProduktu
        '
        btImportSkupinProduktu.SharedProps.Caption = "Aktualizace skupin produktů"
        btImportSkupinProduktu.SharedProps.Category = "Nástroje"
        btImportSkupinProduktu.SharedProps.Tag = "<LS:111#>"
        '
        'btImportStrukturaSkladu
        '
        btImportStrukturaSkladu.SharedProps.Caption = "Import struktury skladu"
        btImportStrukturaSkladu.SharedProps.Category = "Nástroje"
        btImportStrukturaSkladu.SharedProps.Tag = "<LS:112#>"
        '
        'btImportCrossOE
        '
        btImportCrossOE.SharedProps.Caption = "Import OE čísel (cross)"
        btImportCrossOE.SharedProps.Category = "Nástroje"
        btImportCrossOE.SharedProps.Tag = "<LS:113#>"
        '
        'btImportSkladMinMax
        '
        btImportSkladMinMax.SharedProps.Caption = "Import minim a maxim"
        btImportSkladMinMax.SharedProps.Category = "Nástroje"
        btImportSkladMinMax.SharedProps.Tag = "<LS:114#>"
        '
        'lblProduktySklad
        '
        appearance117.ForeColor = System.Drawing.Color.Silver
        lblProduktySklad.SharedProps.AppearancesSmall.Appearance = appearance117
        lblProduktySklad.SharedProps.Caption = "Produkty & sklad:"
        lblProduktySklad.SharedProps.Category = "Nástroje"
        lblProduktySklad.SharedProps.Tag = "<LS:115#>"
        '
        'lblPrevodniky
        '
        appearance118.ForeColor = System.Drawing.Color.Silver
        lblPrevodniky.SharedProps.AppearancesSmall.Appearance = appearance118
        lblPrevodniky.SharedProps.Caption = "Převodníky (Cross):"
        lblPrevodniky.SharedProps.Category = "Nástroje"
        lblPrevodniky.SharedProps.Tag = "<LS:116#>"
        '
        'btImportyPrehled
        '
        appearance119.Image = Global.IxleZa._7.Client.My.Resources.Resources.Save_Information
        btImportyPrehled.SharedProps.AppearancesSmall.Appearance = appearance119
        btImportyPrehled.SharedProps.Caption = "Přehled importů"
        btImportyPrehled.SharedProps.Category = "Nástroje"
        '
        'btCloseCurrent
        '
        btCloseCurrent.SharedProps.Caption = "Zavřít"
        btCloseCurrent.SharedProps.Category = "MDIFormsController"
        btCloseCurrent.SharedProps.Tag = "<LS:118#>"
        '
        'btCloseOther
        '
        btCloseOther.SharedProps.Caption = "Zavřít ostaní záložky"
        btCloseOther.SharedProps.Category = "MDIFormsController"
        btCloseOther.SharedProps.Tag = "<LS:119#>"
        '
        'btCloseAll
        '
        btCloseAll.SharedProps.Caption = "Zavřít všechny záložky"
        btCloseAll.SharedProps.Category = "MDIFormsController"
        btCloseAll.SharedProps.Tag = "<LS:120#>"
        '
        'btHomePage
        '
        btHomePage.SharedProps.Caption = "Úvodní stánka"
        btHomePage.SharedProps.Category = "MDIFormsController"
        btHomePage.SharedProps.Tag = "<LS:121#>"
        '
        'pmZalozky
        '
        pmZalozky.SharedProps.Caption = "Záložky"
        pmZalozky.SharedProps.Category = "MDIFormsController"
        pmZalozky.SharedProps.Tag = "<LS:122#>"
        btCloseOther1.InstanceProps.IsFirstInGroup = True
        btOpenInExternalWindows1.InstanceProps.IsFirstInGroup = True
        btHomePage1.InstanceProps.IsFirstInGroup = True
        pmZalozky.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {btCloseCurrent1, btCloseOther1, btCloseAll1, btOpenInExternalWindows1, btHomePage1})
        '
        'btOpenInExternalWindows
        '
        btOpenInExternalWindows.SharedProps.Caption = "Otevřít záložku v samostatném okně"
        btOpenInExternalWindows.SharedProps.Category = "MDIFormsController"
        btOpenInExternalWindows.SharedProps.Tag = "<LS:123#>"
        '
        'btImportNahrad
        '
        btImportNahrad.SharedProps.Caption = "Import náhrad (záměn)"
        btImportNahrad.SharedProps.Category = "Nástroje"
        btImportNahrad.SharedProps.Tag = "<LS:124#>"
        '
        'btImportRozklady
        '
        btImportRozklady.SharedProps.Caption = "Import rozkladů celků"
        btImportRozklady.SharedProps.Category = "Nástroje"
        btImportRozklady.SharedProps.Tag = "<LS:125#>"
        '
        'btFiskal
        '
        btFiskal.SharedProps.Caption = "Fiskální modul"
        btFiskal.SharedProps.Category = "Uzivatel"
        btFiskal.SharedProps.Tag = "<LS:126#>"
        '
        'btVersionHistory
        '
        btVersionHistory.SharedProps.Caption = "Historie verzí"
        btVersionHistory.SharedProps.Tag = "<LS:127#>"
        '
        'btLockPeriod
        '
        appearance120.Image = Global.IxleZa._7.Client.My.Resources.Resources.Calendar_1_Day_Secure
        btLockPeriod.SharedProps.AppearancesSmall.Appearance = appearance120
        btLockPeriod.SharedProps.Caption = "Uzamykání období"
        btLockPeriod.SharedProps.Category = "Nástroje"
        btLockPeriod.SharedProps.Tag = "<LS:128#>"
        '
        'btImportOprava
        '
        btImportOprava.SharedProps.Caption = "Oprava čísel skupin a značek"
        btImportOprava.SharedProps.Category = "Nástroje"
        btImportOprava.SharedProps.Tag = "<LS:129#>"
        '
        'btImportVazanychKaret
        '
        btImportVazanychKaret.SharedProps.Caption = "Import vázaných produktů"
        btImportVazanychKaret.SharedProps.Category = "Nástroje"
        btImportVazanychKaret.SharedProps.Tag = "<LS:130#>"
        '
        'btToolsArchivace
        '
        btToolsArchivace.SharedProps.Caption = "Archivace/aktivace karet skupin pomocí importu"
        btToolsArchivace.SharedProps.Category = "Nástroje"
        btToolsArchivace.SharedProps.Tag = "<LS:131#>"
        '
        'btImportSkupiny
        '
        btImportSkupiny.SharedProps.Caption = "Import skupin produktů"
        btImportSkupiny.SharedProps.Category = "Nástroje"
        btImportSkupiny.SharedProps.Tag = "<LS:132#>"
        '
        'btProcessManager
        '
        appearance121.Image = Global.IxleZa._7.Client.My.Resources.Resources.Computer_Settings
        btProcessManager.SharedProps.AppearancesSmall.Appearance = appearance121
        btProcessManager.SharedProps.Caption = "Správce procesů"
        btProcessManager.SharedProps.Category = "Nástroje"
        btProcessManager.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftP
        '
        'btImportPozice
        '
        btImportPozice.SharedProps.Caption = "Import skladových pozic"
        btImportPozice.SharedProps.Category = "Nástroje"
        '
        'btImportKontakty
        '
        btImportKontakty.SharedProps.Caption = "Import karet partnerů"
        btImportKontakty.SharedProps.Category = "Nástroje"
        '
        'btKurzovniListek
        '
        appearance122.Image = Global.IxleZa._7.Client.My.Resources.Resources.Reports_Column_Chart
        btKurzovniListek.SharedProps.AppearancesSmall.Appearance = appearance122
        btKurzovniListek.SharedProps.Caption = "Kurzovní lístek"
        btKurzovniListek.SharedProps.Category = "Nástroje"
        '
        'btUhraditRozvoz
        '
        appearance123.Image = Global.IxleZa._7.Client.My.Resources.Resources.Certificate_Security_Check
        btUhraditRozvoz.SharedProps.AppearancesSmall.Appearance = appearance123
        btUhraditRozvoz.SharedProps.Caption = "Uhradit paragony (rozvozová pokladna)"
        btUhraditRozvoz.SharedProps.Category = "Uzivatel"
        '
        'btImportIdentif
        '
        btImportIdentif.SharedProps.Caption = "Import identifikátoru"
        btImportIdentif.SharedProps.Category = "Nástroje"
        '
        'btTerminalOn
        '
        btTerminalOn.SharedProps.Caption = "Zapnout režim terminálu"
        '
        'btTerminalOff
        '
        btTerminalOff.SharedProps.Caption = "Vypnout režim terminálu"
        '
        'btSyncCentral
        '
        appearance124.Image = Global.IxleZa._7.Client.My.Resources.Resources.synchronize_16
        btSyncCentral.SharedProps.AppearancesSmall.Appearance = appearance124
        btSyncCentral.SharedProps.Caption = "Centrální synchronizace"
        btSyncCentral.SharedProps.Category = "Nástroje"
        '
        'pmPanes
        '
        pmPanes.SharedProps.Caption = "Panes"
        pmPanes.SharedProps.Category = "Panes"
        sbUsers1.InstanceProps.IsFirstInGroup = True
        sbMessages1.InstanceProps.IsFirstInGroup = True
        btResetPanes1.InstanceProps.IsFirstInGroup = True
        pmPanes.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {sbPhoneLines1, sbPhoneCalls1, sbUsers1, sbPartners1, sbMessages1, btResetPanes1})
        '
        'sbPhoneLines
        '
        sbPhoneLines.SharedProps.Caption = "Sledování linek"
        sbPhoneLines.SharedProps.Category = "Panes"
        '
        'sbUsers
        '
        sbUsers.SharedProps.Caption = "Přehled uživatelů"
        sbUsers.SharedProps.Category = "Panes"
        '
        'sbFavorites
        '
        sbFavorites.SharedProps.Caption = "Oblíbené položky"
        sbFavorites.SharedProps.Category = "Panes"
        '
        'sbPhoneCalls
        '
        sbPhoneCalls.SharedProps.Caption = "Hovory"
        sbPhoneCalls.SharedProps.Category = "Panes"
        '
        'sbMessages
        '
        sbMessages.SharedProps.Caption = "Zprávy"
        sbMessages.SharedProps.Category = "Panes"
        '
        'btResetPanes
        '
        btResetPanes.SharedProps.Caption = "Původní nastavení"
        btResetPanes.SharedProps.Category = "Panes"
        '
        'sbPartners
        '
        sbPartners.SharedProps.Caption = "Partneři online"
        sbPartners.SharedProps.Category = "Panes"
        '
        'btRestart
        '
        btRestart.SharedProps.Caption = "Restartovat program"
        btRestart.SharedProps.DescriptionOnMenu = "Provede ukončení aktivní relace systému a jeho opětovné spuštění."
        '
        'btFMKontrola
        '
        btFMKontrola.SharedProps.Caption = "Kontrola FM"
        btFMKontrola.SharedProps.Category = "Uzivatel"
        '
        'toolbarNavigation
        '
        Me.toolbarNavigation.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {pmProgram, _
                btClose, _
                btLock, _
                pmZalohovani, _
                pmNastaveni, _
                pmNapoveda, _
                btHelp, _
                btWebpages, _
                btAbout, _
                btProgramUpdater, _
                pmTools, _
                pcBackupLocation, _
                pmZobrazit, _
                pmOblibene, _
                mnGlobalMenu, _
                btExpand, _
                btCollapse, _
                btAddFavorites, _
                btOpen, _
                mnUzivatel, _
                btLogOut, _
                btPokladna, _
                btDochazka, _
                btPersonalSetting, _
                btPasswordChange, _
                pmPersonalSettingMenu, _
                pmStredisko, _
                pmSklad, _
                pmVStyle, _
                btOpenNew, _
                btDochazkaOld, _
                pmImportTools, _
                pmImportyDat, _
                btImportSkupinProduktu, _
                btImportStrukturaSkladu, _
                btImportCrossOE, _
                btImportSkladMinMax, _
                lblProduktySklad, _
                lblPrevodniky, _
                btImportyPrehled, _
                btCloseCurrent, _
                btCloseOther, _
                btCloseAll, _
                btHomePage, _
                pmZalozky, _
                btOpenInExternalWindows, _
                btImportNahrad, _
                btImportRozklady, _
                btFiskal, _
                btVersionHistory, _
                btLockPeriod, _
                btImportOprava, _
                btImportVazanychKaret, _
                btToolsArchivace, _
                btImportSkupiny, _
                btProcessManager, _
                btImportPozice, _
                btImportKontakty, _
                btKurzovniListek, _
                btUhraditRozvoz, _
                btImportIdentif, _
                btTerminalOn, _
                btTerminalOff, _
                btSyncCentral, _
                pmPanes, _
                sbPhoneLines, _
                sbUsers, _
                sbFavorites, _
                sbPhoneCalls, _
                sbMessages, _
                btResetPanes, _
                sbPartners, _
                btRestart, _
                btFMKontrola})
    End Sub

End Class
