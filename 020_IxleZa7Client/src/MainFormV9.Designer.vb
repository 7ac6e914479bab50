Partial Class MainFormV9
    Inherits Ixleza.Controls.IMDIForm


    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be Modified using the Windows Form Designer.  
    'Do not Modify using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MainFormV9))
        Dim dcpPhoneLines_Form_Unpinned As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("dcpPhoneLines", "")
        Dim dcpPhoneCalls_Form_Unpinned As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("dcpPhoneCalls", "")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool100 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Program")
        Dim PopupMenuTool101 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("ImportTools")
        Dim PopupMenuTool102 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Zobrazit")
        Dim PopupMenuTool103 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("HelpTools")
        Dim PopupMenuTool104 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("pmOblibene")
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Program")
        Dim LCPopupMenuTool1_Commands_Button1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Lock")
        Dim LCPopupMenuTool1_Commands_Button2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Close")
        Dim LCPopupMenuTool1_Commands_Button3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Restart")
        Dim LCPopupMenuTool2_Commands_Button1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Close")
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim LCPopupMenuTool3_Commands_Button1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Lock")
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PopupMenuTool4 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Zálohování")
        Dim PopupMenuTool5 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Setings")
        Dim PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("HelpTools")
        Dim LCPopupMenuTool8_Commands_Button1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ProgramUpdater")
        Dim LCPopupMenuTool8_Commands_Button2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("VersionHistory")
        Dim LCPopupMenuTool7_Commands_Button1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("webpages")
        Dim LCPopupMenuTool8_Commands_Button3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("about")
        Dim FC_HelpCommands As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("help")
        Dim LCPopupMenuTool8_Commands_Button4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("webpages")
        Dim LCPopupMenuTool8_Commands_Button6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("about")
        Dim LCPopupMenuTool8_Commands_Button5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ProgramUpdater")
        Dim PopupMenuTool3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Tools")
        Dim PopupMenuTool102_Tools_PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Importy dat")
        Dim ControlContainerTool1 As Infragistics.Win.UltraWinToolbars.PopupControlContainerTool = New Infragistics.Win.UltraWinToolbars.PopupControlContainerTool("BackupLocation")
        Dim PopupMenuTool109_Tools_PopupMenuTool3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Zobrazit")
        Dim mnPObr As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("vStyle")
        Dim mnPangels As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Záložky")
        Dim mnPOblibene As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("pmOblibene")
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim mnGlobalMenu As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnGlobalMenu")
        Dim LCGlobalMenu_Commands_Button1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Open")
        Dim LCGlobalMenu_Commands_Button2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OpenNew")
        Dim LCGlobalMenu_Commands_Button3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AddFavorites")
        Dim LCGlobalMenu_Commands_Button4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Expand")
        Dim LCGlobalMenu_Commands_Button5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Collapse")
        Dim LCGlobalMenu_Commands_Button7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Expand")
        Dim LCGlobalMenu_Commands_Button8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Collapse")
        Dim LCGlobalMenu_Commands_Button9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("AddFavorites")
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim LCGlobalMenu_Commands_Button10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Open")
        Dim PopupMenuTool18_Commands_PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("mnUzivatel")
        Dim LCUzivatel_Commands_Button1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Pokladna")
        Dim LCUzivatel_Commands_Button7b As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Uhradit_Rozvoz")
        Dim LCUzivatel_Commands_Button2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Docházka")
        Dim LCUzivatel_Commands_Button23 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Docházka_Old")
        Dim LCUzivatel_Commands_Button26 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FMKontrola")
        Dim LCUzivatel_Commands_Button20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Fiskal")
        Dim LCUzivatel_Commands_Button9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PersonalSetting")
        Dim LCUzivatel_Commands_Button8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PasswordChange")
        Dim LCUzivatel_Commands_Button3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("LogOut")
        Dim LCBrowse_Uzivatel_Commands_Button3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("LogOut")
        Dim LCBrowse_Uzivatel_Commands_Button4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Pokladna")
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim LCBrowse_Uzivatel_Commands_Button5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Docházka")
        Dim LCBrowse_Uzivatel_Commands_Button8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PersonalSetting")
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim LCBrowse_Uzivatel_Commands_Button9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PasswordChange")
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim LC_Uzivatel_Settings As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("PersonalSettingMenu")
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim LC_Uzivatel_Settings_Button1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PersonalSetting")
        Dim LC_Uzivatel_Settings_Button2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("PasswordChange")
        Dim LCHeader_Commands_PopupMenuTool1_Commands_PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("pmStredisko")
        Dim LCHeader_Commands_PopupMenuTool1_Commands_PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("pmSklad")
        Dim LCHeader_Commands_PopupMenuTool1_Commands_PopupMenuTool3 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("vStyle")
        Dim LCGlobalMenu_Commands_VSTYLE_Otevrit As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OpenNew")
        Dim LC_Uzivatel_Commands_LCUzivatel_Commands_Button16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Docházka_Old")
        Dim Menu_ImportTools As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("ImportTools")
        Dim PopupMenuTool102_Tools_PopupMenuTool1_Commands_PopupMenuTool2 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Importy dat")
        Dim LCTools_Commands_LockPeriod As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("LockPeriod")
        Dim LCTools_Commands_Kurzov_listek As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("KurzovniListek")
        Dim LCTools_Commands_SYNC_CENTRAL As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SyncCentral")
        Dim LCTools_Commands_ProcessManager As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ProcessManager")
        Dim PopupMenuTool102_Tools_PopupMenuTool1_Commands_PopupMenuTool2a As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Importy dat")
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim LCUTools_Commands_PopupMenuTool1_Commands_PopupMenuTool2_Commands_Button3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ImportSkupiny")
        Dim LCUTools_Commands_PopupMenuTool1_Commands_PopupMenuTool2_Commands_Button1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ImportSkupinProduktu")
        Dim LCUTools_Commands_PopupMenuTool1_Commands_PopupMenuTool2_Commands_Button16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ImportNahrad")
        Dim LCUTools_Commands_PopupMenuTool1_Commands_PopupMenuTool2_Commands_Button2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ImportStrukturaSkladu")
        Dim LCUTools_Commands_PopupMenuTool1_Commands_PopupMenuTool2_Commands_Button22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ImportSklad_MinMax")
        Dim LCUTools_Commands_PopupMenuTool1_Commands_PopupMenuTool2_Commands_Button8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ImportVazanychKaret")
        Dim LCUTools_Commands_PopupMenuTool1_Commands_PopupMenuTool2_Commands_Button10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("tools_Archivace")
        Dim LCUTools_Commands_PopupMenuTool1_Commands_PopupMenuTool2_Commands_Button14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ImportPozice")
        Dim LCUTools_Commands_PopupMenuTool1_Commands_PopupMenuTool2_Commands_Button29 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Import_Identif")
        Dim LCUTools_Commands_PopupMenuTool1_Commands_PopupMenuTool2_Commands_Button9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ImportOprava")
        Dim LCUTools_Commands_PopupMenuTool1_Commands_PopupMenuTool2_Commands_Button4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ImportCross_OE")
        Dim LCUTools_Commands_PopupMenuTool1_Commands_PopupMenuTool2_Commands_Button11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ImportRozklady")
        Dim LCUTools_Commands_PopupMenuTool1_Commands_PopupMenuTool2_Commands_Button28 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ImportKontakty")
        Dim LCUTools_Commands_PopupMenuTool1_Commands_PopupMenuTool2_Commands_Button24 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Importy_Prehled")
        Dim LCUTools_Commands_PopupMenuTool1_Commands_Button1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ImportSkupinProduktu")
        Dim LCUTools_Commands_PopupMenuTool1_Commands_Button2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ImportStrukturaSkladu")
        Dim LCUTools_Commands_PopupMenuTool1_Commands_Button4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ImportCross_OE")
        Dim LCUTools_Commands_PopupMenuTool1_Commands_Button22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ImportSklad_MinMax")
        Dim LCUTools_Commands_Button42 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("Produkty  sklad")
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim LCUTools_Commands_Button45 As Infragistics.Win.UltraWinToolbars.LabelTool = New Infragistics.Win.UltraWinToolbars.LabelTool("Převodníky (Cross)")
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim LCHelp_Commands_Pruvodce_Button1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Importy_Prehled")
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim MdiButtonTool1_Commands_Button1_CloseCommand1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CloseCurrent")
        Dim MdiButtonTool1_Commands_Button2_CloseCommand1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CloseOther")
        Dim MdiButtonTool1_Commands_Button3_CloseCommand1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CloseAll")
        Dim MdiButtonTool1_Commands_Button4_HomeCommand As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("HomePage")
        Dim MdiTabs As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Záložky")
        Dim MdiTabs_Commands_Button1_CloseCommand1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CloseCurrent")
        Dim MdiTabs_Commands_Button3_CloseCommand1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CloseOther")
        Dim MdiTabs_Commands_Button11_CloseCommand1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("CloseAll")
        Dim MdiTabs_Commands_Button14_OpenWindowCommand2_1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OpenInExternalWindows")
        Dim MdiTabs_Commands_Button15_HomeCommand As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("HomePage")
        Dim MdiButtonTool1_Commands_Button14_OpenWindowCommand2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OpenInExternalWindows")
        Dim LCTools_Commands_PopupMenuTool2_Commands_ImportNahrad As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ImportNahrad")
        Dim LCTools_Commands_PopupMenuTool2_Commands_Button58 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ImportRozklady")
        Dim LCTools_Commands_PopupMenuTool2_Commands_Button20_Copy_use As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Fiskal")
        Dim LCTools_Commands_PopupMenuTool2_Commands_Button65 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("VersionHistory")
        Dim LCTools_Commands_PopupMenuTool2_Commands_Button66 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("LockPeriod")
        Dim Appearance3_Copy As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim LCTools_Commands_PopupMenuTool2_Commands_Button67 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ImportOprava")
        Dim LCTools_Commands_PopupMenuTool2_Commands_Button68 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ImportVazanychKaret")
        Dim LCTools_Commands_PopupMenuTool2_Commands_Button69 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("tools_Archivace")
        Dim LCTools_Commands_PopupMenuTool2_Commands_Button70 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ImportSkupiny")
        Dim LCTools_Commands_PopupMenuTool2_Commands_Button71 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ProcessManager")
        Dim Appearance2_Copy As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim LCTools_Commands_PopupMenuTool2_Commands_Button40_Copy As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ImportPozice")
        Dim LCTools_Commands_PopupMenuTool2_Commands_Button26_Copy As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ImportKontakty")
        Dim LCTools_Commands_PopupMenuTool2_Commands_Button19_Copy As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("KurzovniListek")
        Dim Appearance4_Copy As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim LCUzivatel_Commands_Button7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Uhradit_Rozvoz")
        Dim Appearance3_Copy1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim LCTools_Commands_PopupMenuTool2_Commands_Button73 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Import_Identif")
        Dim LCTools_Commands_PopupMenuTool2_Commands_Button19_Copy1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("SyncCentral")
        Dim Appearance5_Copy As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Menu_DocksMenu As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Panes")
        Dim dcpPhoneCalls_Form_Unpinned1 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("dcpPhoneCalls", "")
        Dim dcpUsers_Form_Unpinned As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("dcpUsers", "")
        Dim dcpPartners_Form_Unpinned As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("dcpPartners", "")
        Dim dcpMessages_Form_Unpinned As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("dcpMessages", "")
        Dim mnReset As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ResetPanes")
        Dim dcpPhoneLines_Form_Unpinned1 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("dcpPhoneLines", "")
        Dim dcpUsers_Form_Unpinned1 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("dcpUsers", "")
        Dim dcpFavorites_Form_Unpinned As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("Favorites", "")
        Dim dcpMessages_Form_Unpinned1 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("dcpMessages", "")
        Dim mnReset1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ResetPanes")
        Dim dcpPartners_Form_Unpinned1 As Infragistics.Win.UltraWinToolbars.StateButtonTool = New Infragistics.Win.UltraWinToolbars.StateButtonTool("dcpPartners", "")
        Dim LCTools_Commands_Restart As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Restart")
        Dim FMKontrola As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("FMKontrola")
        Me.UltraTabbedMdiManager1 = New Infragistics.Win.UltraWinTabbedMdi.UltraTabbedMdiManager(Me.components)
        Me.ImdiTabsControler1 = New Ixleza.Controls.IMDITabsControler()
        Me.ImdiTabsSubControler1 = New Ixleza.Controls.IMDITabsSubControler()
        Me.ImdiSplitterVertical1 = New Ixleza.Controls.IMDISplitterVertical()
        Me.ImdiFormCaption1 = New Ixleza.Controls.IMDIFormCaption()
        Me.pnMenu = New System.Windows.Forms.Panel()
        Me._pnMenu_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._pnMenu_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._pnMenu_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._pnMenu_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.ImdiFormMainPanel1 = New Ixleza.Controls.IMDIFormMainPanel()
        Me.ImdiFormStatusBar1 = New Ixleza.Controls.IMDIFormStatusBar()
        Me.ImdiResourceProgress1 = New Ixleza.Controls.IMDIResourceProgress()
        Me.ImdiDockControls1 = New Ixleza.Controls.IMDIDockControls(Me.components)
        Me._MainFormV9UnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._MainFormV9UnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._MainFormV9UnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._MainFormV9UnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._MainFormV9AutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl()
        Me.ImdiFormBorder1 = New Ixleza.Controls.IMDIFormBorder()
        Me.ImdiFormBorder2 = New Ixleza.Controls.IMDIFormBorder()
        Me.MainFormMenuV91 = New IxleZa._7.Client.MainFormMenuV9()
        Me.toolbarNavigation = New Ixleza.Controls.IMDIToolbar()
        CType(Me.UltraTabbedMdiManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ImdiTabsControler1.SuspendLayout()
        Me.pnMenu.SuspendLayout()
        Me.ImdiFormStatusBar1.SuspendLayout()
        CType(Me.ImdiDockControls1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.toolbarNavigation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabbedMdiManager1
        '
        Me.UltraTabbedMdiManager1.BorderStyle = Infragistics.Win.UltraWinTabbedMdi.MdiClientBorderStyle.None
        Me.UltraTabbedMdiManager1.MdiParent = Me
        Me.UltraTabbedMdiManager1.TabGroupSettings.TabStyle = Infragistics.Win.UltraWinTabs.TabStyle.Office2007Ribbon
        '
        'ImdiTabsControler1
        '
        Me.ImdiTabsControler1.AutoScroll = True
        Me.ImdiTabsControler1.BackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(63, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.ImdiTabsControler1.Controls.Add(Me.MainFormMenuV91)
        Me.ImdiTabsControler1.Dock = System.Windows.Forms.DockStyle.Left
        Me.ImdiTabsControler1.Location = New System.Drawing.Point(8, 115)
        Me.ImdiTabsControler1.MaxSizePercent = 50
        Me.ImdiTabsControler1.MaxTabs = 10
        Me.ImdiTabsControler1.MDIController = Me.UltraTabbedMdiManager1
        Me.ImdiTabsControler1.Name = "ImdiTabsControler1"
        Me.ImdiTabsControler1.Padding = New System.Windows.Forms.Padding(5, 0, 0, 0)
        Me.ImdiTabsControler1.Size = New System.Drawing.Size(249, 454)
        Me.ImdiTabsControler1.TabIndex = 469
        '
        'ImdiTabsSubControler1
        '
        Me.ImdiTabsSubControler1.BackgroundImage = CType(resources.GetObject("ImdiTabsSubControler1.BackgroundImage"), System.Drawing.Image)
        Me.ImdiTabsSubControler1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ImdiTabsSubControler1.Location = New System.Drawing.Point(267, 115)
        Me.ImdiTabsSubControler1.Name = "ImdiTabsSubControler1"
        Me.ImdiTabsSubControler1.Padding = New System.Windows.Forms.Padding(0, 10, 0, 0)
        Me.ImdiTabsSubControler1.Size = New System.Drawing.Size(815, 13)
        Me.ImdiTabsSubControler1.TabIndex = 470
        Me.ImdiTabsSubControler1.TabsControler = Me.ImdiTabsControler1
        '
        'ImdiSplitterVertical1
        '
        Appearance3.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(65, Byte), Integer), CType(CType(32, Byte), Integer))
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.ImageBackground = CType(resources.GetObject("Appearance3.ImageBackground"), System.Drawing.Image)
        Me.ImdiSplitterVertical1.Appearance = Appearance3
        Me.ImdiSplitterVertical1.BackColor = System.Drawing.Color.FromArgb(CType(CType(227, Byte), Integer), CType(CType(65, Byte), Integer), CType(CType(32, Byte), Integer))
        Me.ImdiSplitterVertical1.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.ImdiSplitterVertical1.CollapseUIType = Infragistics.Win.Misc.CollapseUIType.None
        Me.ImdiSplitterVertical1.CornerType = Ixleza.Controls.IMDISplitterVertical.CornerTypes.Top
        Me.ImdiSplitterVertical1.Location = New System.Drawing.Point(257, 115)
        Me.ImdiSplitterVertical1.Name = "ImdiSplitterVertical1"
        Me.ImdiSplitterVertical1.RestoreExtent = 0
        Me.ImdiSplitterVertical1.Size = New System.Drawing.Size(10, 454)
        Me.ImdiSplitterVertical1.TabIndex = 471
        Me.ImdiSplitterVertical1.UseAppStyling = False
        Me.ImdiSplitterVertical1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'ImdiFormCaption1
        '
        Me.ImdiFormCaption1.BackgroundImage = CType(resources.GetObject("ImdiFormCaption1.BackgroundImage"), System.Drawing.Image)
        Me.ImdiFormCaption1.Caption = ""
        Me.ImdiFormCaption1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ImdiFormCaption1.Location = New System.Drawing.Point(0, 0)
        Me.ImdiFormCaption1.MenuBranchText = "Středisko"
        Me.ImdiFormCaption1.MenuUserText = "Uživatel"
        Me.ImdiFormCaption1.MenuWarehouseText = "Sklad"
        Me.ImdiFormCaption1.Name = "ImdiFormCaption1"
        Me.ImdiFormCaption1.Padding = New System.Windows.Forms.Padding(120, 0, 0, 0)
        Me.ImdiFormCaption1.Size = New System.Drawing.Size(1090, 32)
        Me.ImdiFormCaption1.TabIndex = 473
        '
        'pnMenu
        '
        Me.pnMenu.BackColor = System.Drawing.Color.Lime
        Me.pnMenu.Controls.Add(Me._pnMenu_Toolbars_Dock_Area_Left)
        Me.pnMenu.Controls.Add(Me._pnMenu_Toolbars_Dock_Area_Right)
        Me.pnMenu.Controls.Add(Me._pnMenu_Toolbars_Dock_Area_Bottom)
        Me.pnMenu.Controls.Add(Me._pnMenu_Toolbars_Dock_Area_Top)
        Me.pnMenu.Location = New System.Drawing.Point(362, 143)
        Me.pnMenu.Name = "pnMenu"
        Me.pnMenu.Size = New System.Drawing.Size(13, 13)
        Me.pnMenu.TabIndex = 487
        Me.pnMenu.Visible = False
        '
        '_pnMenu_Toolbars_Dock_Area_Left
        '
        Me._pnMenu_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnMenu_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._pnMenu_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._pnMenu_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnMenu_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 0)
        Me._pnMenu_Toolbars_Dock_Area_Left.Name = "_pnMenu_Toolbars_Dock_Area_Left"
        Me._pnMenu_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 13)
        Me._pnMenu_Toolbars_Dock_Area_Left.ToolbarsManager = Me.toolbarNavigation
        Me._pnMenu_Toolbars_Dock_Area_Left.UseAppStyling = False
        '
        '_pnMenu_Toolbars_Dock_Area_Right
        '
        Me._pnMenu_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnMenu_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._pnMenu_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._pnMenu_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnMenu_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(13, 0)
        Me._pnMenu_Toolbars_Dock_Area_Right.Name = "_pnMenu_Toolbars_Dock_Area_Right"
        Me._pnMenu_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 13)
        Me._pnMenu_Toolbars_Dock_Area_Right.ToolbarsManager = Me.toolbarNavigation
        Me._pnMenu_Toolbars_Dock_Area_Right.UseAppStyling = False
        '
        '_pnMenu_Toolbars_Dock_Area_Bottom
        '
        Me._pnMenu_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnMenu_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._pnMenu_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._pnMenu_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnMenu_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 13)
        Me._pnMenu_Toolbars_Dock_Area_Bottom.Name = "_pnMenu_Toolbars_Dock_Area_Bottom"
        Me._pnMenu_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(13, 0)
        Me._pnMenu_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.toolbarNavigation
        Me._pnMenu_Toolbars_Dock_Area_Bottom.UseAppStyling = False
        '
        '_pnMenu_Toolbars_Dock_Area_Top
        '
        Me._pnMenu_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._pnMenu_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(223, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._pnMenu_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._pnMenu_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._pnMenu_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._pnMenu_Toolbars_Dock_Area_Top.Name = "_pnMenu_Toolbars_Dock_Area_Top"
        Me._pnMenu_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(13, 0)
        Me._pnMenu_Toolbars_Dock_Area_Top.ToolbarsManager = Me.toolbarNavigation
        Me._pnMenu_Toolbars_Dock_Area_Top.UseAppStyling = False
        '
        'ImdiFormMainPanel1
        '
        Me.ImdiFormMainPanel1.AutoTranslate = True
        Me.ImdiFormMainPanel1.BackgroundImage = CType(resources.GetObject("ImdiFormMainPanel1.BackgroundImage"), System.Drawing.Image)
        Me.ImdiFormMainPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ImdiFormMainPanel1.Location = New System.Drawing.Point(0, 32)
        Me.ImdiFormMainPanel1.MainToolbar = Me.toolbarNavigation
        Me.ImdiFormMainPanel1.MenuFavorites = "Oblíbené"
        Me.ImdiFormMainPanel1.MenuFavoritesDefault = "Oblíbené"
        Me.ImdiFormMainPanel1.MenuFavoritesKey = "pmOblibene"
        Me.ImdiFormMainPanel1.MenuHelp = "Nápověda"
        Me.ImdiFormMainPanel1.MenuHelpDefault = "Nápověda"
        Me.ImdiFormMainPanel1.MenuHelpKey = "HelpTools"
        Me.ImdiFormMainPanel1.MenuPanels = "Panely"
        Me.ImdiFormMainPanel1.MenuPanelsDefault = "Panely"
        Me.ImdiFormMainPanel1.MenuPanelsKey = "Panes"
        Me.ImdiFormMainPanel1.MenuProgram = "Program"
        Me.ImdiFormMainPanel1.MenuProgramDefault = "Program"
        Me.ImdiFormMainPanel1.MenuProgramKey = "Program"
        Me.ImdiFormMainPanel1.MenuTools = "Nástroje"
        Me.ImdiFormMainPanel1.MenuToolsDefault = "Nástroje"
        Me.ImdiFormMainPanel1.MenuToolsKey = "ImportTools"
        Me.ImdiFormMainPanel1.MenuView = "Zobrazit"
        Me.ImdiFormMainPanel1.MenuViewDefault = "Zobrazit"
        Me.ImdiFormMainPanel1.MenuViewKey = "Záložky"
        Me.ImdiFormMainPanel1.Name = "ImdiFormMainPanel1"
        Me.ImdiFormMainPanel1.RGMenuHeight = 35
        Me.ImdiFormMainPanel1.RGMenuOffset = 50
        Me.ImdiFormMainPanel1.RGMenuSpacing = 25
        Me.ImdiFormMainPanel1.SelectedCalendar = Ixleza.Controls.ButtonSelectionStates.Normal
        Me.ImdiFormMainPanel1.SelectedDashboard = Ixleza.Controls.ButtonSelectionStates.Normal
        Me.ImdiFormMainPanel1.SelectedHome = Ixleza.Controls.ButtonSelectionStates.Normal
        Me.ImdiFormMainPanel1.SelectedMessages = Ixleza.Controls.ButtonSelectionStates.Normal
        Me.ImdiFormMainPanel1.SelectedScheduler = Ixleza.Controls.ButtonSelectionStates.Normal
        Me.ImdiFormMainPanel1.SelectedSellmanager = Ixleza.Controls.ButtonSelectionStates.Normal
        Me.ImdiFormMainPanel1.Size = New System.Drawing.Size(1090, 83)
        Me.ImdiFormMainPanel1.TabIndex = 475
        Me.ImdiFormMainPanel1.Text = "ImdiFormMainPanel1"
        '
        'ImdiFormStatusBar1
        '
        Me.ImdiFormStatusBar1.BackgroundImage = CType(resources.GetObject("ImdiFormStatusBar1.BackgroundImage"), System.Drawing.Image)
        Me.ImdiFormStatusBar1.Controls.Add(Me.ImdiResourceProgress1)
        Me.ImdiFormStatusBar1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ImdiFormStatusBar1.Location = New System.Drawing.Point(0, 569)
        Me.ImdiFormStatusBar1.Name = "ImdiFormStatusBar1"
        Me.ImdiFormStatusBar1.Padding = New System.Windows.Forms.Padding(0, 0, 25, 0)
        Me.ImdiFormStatusBar1.Size = New System.Drawing.Size(1090, 32)
        Me.ImdiFormStatusBar1.TabIndex = 477
        '
        'ImdiResourceProgress1
        '
        Me.ImdiResourceProgress1.BackColor = System.Drawing.Color.Transparent
        Me.ImdiResourceProgress1.Dock = System.Windows.Forms.DockStyle.Right
        Me.ImdiResourceProgress1.Location = New System.Drawing.Point(940, 0)
        Me.ImdiResourceProgress1.Name = "ImdiResourceProgress1"
        Me.ImdiResourceProgress1.Size = New System.Drawing.Size(125, 32)
        Me.ImdiResourceProgress1.TabIndex = 0
        Me.ImdiResourceProgress1.Text = "ImdiResourceProgress1"
        Me.ImdiResourceProgress1.Value1 = 0
        Me.ImdiResourceProgress1.Value2 = 0
        '
        'ImdiDockControls1
        '
        Me.ImdiDockControls1.CompressUnpinnedTabs = False
        Me.ImdiDockControls1.HostControl = Me
        '
        '_MainFormV9UnpinnedTabAreaLeft
        '
        Me._MainFormV9UnpinnedTabAreaLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me._MainFormV9UnpinnedTabAreaLeft.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._MainFormV9UnpinnedTabAreaLeft.Location = New System.Drawing.Point(8, 115)
        Me._MainFormV9UnpinnedTabAreaLeft.Name = "_MainFormV9UnpinnedTabAreaLeft"
        Me._MainFormV9UnpinnedTabAreaLeft.Owner = Me.ImdiDockControls1
        Me._MainFormV9UnpinnedTabAreaLeft.Size = New System.Drawing.Size(0, 454)
        Me._MainFormV9UnpinnedTabAreaLeft.TabIndex = 489
        '
        '_MainFormV9UnpinnedTabAreaRight
        '
        Me._MainFormV9UnpinnedTabAreaRight.Dock = System.Windows.Forms.DockStyle.Right
        Me._MainFormV9UnpinnedTabAreaRight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._MainFormV9UnpinnedTabAreaRight.Location = New System.Drawing.Point(1082, 115)
        Me._MainFormV9UnpinnedTabAreaRight.Name = "_MainFormV9UnpinnedTabAreaRight"
        Me._MainFormV9UnpinnedTabAreaRight.Owner = Me.ImdiDockControls1
        Me._MainFormV9UnpinnedTabAreaRight.Size = New System.Drawing.Size(0, 454)
        Me._MainFormV9UnpinnedTabAreaRight.TabIndex = 490
        '
        '_MainFormV9UnpinnedTabAreaTop
        '
        Me._MainFormV9UnpinnedTabAreaTop.Dock = System.Windows.Forms.DockStyle.Top
        Me._MainFormV9UnpinnedTabAreaTop.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._MainFormV9UnpinnedTabAreaTop.Location = New System.Drawing.Point(8, 115)
        Me._MainFormV9UnpinnedTabAreaTop.Name = "_MainFormV9UnpinnedTabAreaTop"
        Me._MainFormV9UnpinnedTabAreaTop.Owner = Me.ImdiDockControls1
        Me._MainFormV9UnpinnedTabAreaTop.Size = New System.Drawing.Size(1074, 0)
        Me._MainFormV9UnpinnedTabAreaTop.TabIndex = 491
        '
        '_MainFormV9UnpinnedTabAreaBottom
        '
        Me._MainFormV9UnpinnedTabAreaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._MainFormV9UnpinnedTabAreaBottom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._MainFormV9UnpinnedTabAreaBottom.Location = New System.Drawing.Point(8, 569)
        Me._MainFormV9UnpinnedTabAreaBottom.Name = "_MainFormV9UnpinnedTabAreaBottom"
        Me._MainFormV9UnpinnedTabAreaBottom.Owner = Me.ImdiDockControls1
        Me._MainFormV9UnpinnedTabAreaBottom.Size = New System.Drawing.Size(1074, 0)
        Me._MainFormV9UnpinnedTabAreaBottom.TabIndex = 492
        '
        '_MainFormV9AutoHideControl
        '
        Me._MainFormV9AutoHideControl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(238, Byte))
        Me._MainFormV9AutoHideControl.Location = New System.Drawing.Point(0, 0)
        Me._MainFormV9AutoHideControl.Name = "_MainFormV9AutoHideControl"
        Me._MainFormV9AutoHideControl.Owner = Me.ImdiDockControls1
        Me._MainFormV9AutoHideControl.Size = New System.Drawing.Size(0, 0)
        Me._MainFormV9AutoHideControl.TabIndex = 493
        '
        'ImdiFormBorder1
        '
        Me.ImdiFormBorder1.BackgroundImage = CType(resources.GetObject("ImdiFormBorder1.BackgroundImage"), System.Drawing.Image)
        Me.ImdiFormBorder1.Dock = System.Windows.Forms.DockStyle.Left
        Me.ImdiFormBorder1.Location = New System.Drawing.Point(0, 115)
        Me.ImdiFormBorder1.Name = "ImdiFormBorder1"
        Me.ImdiFormBorder1.Size = New System.Drawing.Size(8, 454)
        Me.ImdiFormBorder1.TabIndex = 499
        Me.ImdiFormBorder1.Text = "ImdiFormBorder1"
        '
        'ImdiFormBorder2
        '
        Me.ImdiFormBorder2.BackgroundImage = CType(resources.GetObject("ImdiFormBorder2.BackgroundImage"), System.Drawing.Image)
        Me.ImdiFormBorder2.Dock = System.Windows.Forms.DockStyle.Right
        Me.ImdiFormBorder2.Location = New System.Drawing.Point(1082, 115)
        Me.ImdiFormBorder2.Name = "ImdiFormBorder2"
        Me.ImdiFormBorder2.Size = New System.Drawing.Size(8, 454)
        Me.ImdiFormBorder2.TabIndex = 500
        Me.ImdiFormBorder2.Text = "ImdiFormBorder2"
        '
        'MainFormMenuV91
        '
        Me.MainFormMenuV91.BackColor = System.Drawing.Color.FromArgb(CType(CType(46, Byte), Integer), CType(CType(63, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.MainFormMenuV91.BackgroundImage = CType(resources.GetObject("MainFormMenuV91.BackgroundImage"), System.Drawing.Image)
        Me.MainFormMenuV91.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainFormMenuV91.Location = New System.Drawing.Point(5, 0)
        Me.MainFormMenuV91.Name = "MainFormMenuV91"
        Me.MainFormMenuV91.Padding = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.MainFormMenuV91.Size = New System.Drawing.Size(244, 454)
        Me.MainFormMenuV91.TabIndex = 2
        '
        'toolbarNavigation
        '
        Me.toolbarNavigation.AutoTranslate = True
        Me.toolbarNavigation.DesignerFlags = 1
        Me.toolbarNavigation.DockWithinContainer = Me.pnMenu
        Me.toolbarNavigation.MdiMergeable = False
        Me.toolbarNavigation.MenuSettings.PopupStyle = Infragistics.Win.UltraWinToolbars.PopupStyle.Menu
        Appearance12.ForeColor = System.Drawing.Color.Black
        Me.toolbarNavigation.NavigationToolbar.MenuSettings.Appearance = Appearance12
        PopupMenuTool104.InstanceProps.IsFirstInGroup = True
        Me.toolbarNavigation.NavigationToolbar.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool100, PopupMenuTool101, PopupMenuTool102, PopupMenuTool103, PopupMenuTool104})
        Appearance17.BackColor = System.Drawing.Color.Transparent
        Appearance17.BackColor2 = System.Drawing.Color.Transparent
        Me.toolbarNavigation.NavigationToolbar.Settings.Appearance = Appearance17
        Me.toolbarNavigation.NavigationToolbar.Settings.BackButtonAppearance = Appearance1
        Me.toolbarNavigation.NavigationToolbar.Settings.BackButtonHotTrackedAppearance = Appearance2
        Me.toolbarNavigation.NavigationToolbar.Settings.BackButtonPressedAppearance = Appearance4
        Appearance5.BackColor = System.Drawing.Color.Transparent
        Appearance5.BackColor2 = System.Drawing.Color.Transparent
        Me.toolbarNavigation.NavigationToolbar.Settings.ButtonAreaAppearance = Appearance5
        Me.toolbarNavigation.NavigationToolbar.Settings.ForwardButtonAppearance = Appearance6
        Me.toolbarNavigation.NavigationToolbar.Settings.ForwardButtonHotTrackedAppearance = Appearance7
        Me.toolbarNavigation.NavigationToolbar.Settings.ForwardButtonPressedAppearance = Appearance8
        Me.toolbarNavigation.NavigationToolbar.Settings.PaddingBottom = 0
        Me.toolbarNavigation.NavigationToolbar.Settings.PaddingLeft = 0
        Me.toolbarNavigation.NavigationToolbar.Settings.PaddingRight = 0
        Me.toolbarNavigation.NavigationToolbar.Settings.PaddingTop = 0
        Me.toolbarNavigation.NavigationToolbar.Settings.RecentHistoryButtonAppearance = Appearance9
        Me.toolbarNavigation.NavigationToolbar.Settings.RecentHistoryButtonHotTrackedAppearance = Appearance10
        Me.toolbarNavigation.NavigationToolbar.Settings.RecentHistoryButtonPressedAppearance = Appearance11
        Appearance24.ForeColor = System.Drawing.Color.White
        Me.toolbarNavigation.NavigationToolbar.Settings.ToolAppearance = Appearance24
        Me.toolbarNavigation.NavigationToolbar.Settings.ToolSpacing = -5
        Me.toolbarNavigation.NavigationToolbar.Settings.UseLargeImages = Infragistics.Win.DefaultableBoolean.[False]
        Me.toolbarNavigation.ShowFullMenusDelay = 500
        Me.toolbarNavigation.ShowMenuShadows = Infragistics.Win.DefaultableBoolean.[True]
        Me.toolbarNavigation.ShowQuickCustomizeButton = False
        Me.toolbarNavigation.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2010
        Me.toolbarNavigation.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.None
        Me.toolbarNavigation.ToolbarSettings.ToolSpacing = 0
        PopupMenuTool1.SharedPropsInternal.Caption = "&Program"
        PopupMenuTool1.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        PopupMenuTool1.SharedPropsInternal.Tag = "<LS:80#>"
        LCPopupMenuTool1_Commands_Button1.InstanceProps.IsFirstInGroup = True
        LCPopupMenuTool1_Commands_Button2.InstanceProps.IsFirstInGroup = True
        PopupMenuTool1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {LCPopupMenuTool1_Commands_Button1, LCPopupMenuTool1_Commands_Button2, LCPopupMenuTool1_Commands_Button3})
        Appearance23.Image = My.Resources.Resources.SHUT_32
        LCPopupMenuTool2_Commands_Button1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance23
        LCPopupMenuTool2_Commands_Button1.SharedPropsInternal.Caption = "Ukončit program"
        LCPopupMenuTool2_Commands_Button1.SharedPropsInternal.DescriptionOnMenu = "Provede ukončení aktivní relace systému (v terminálovém režimu také odhlášení te" & _
    "rminálu)"
        LCPopupMenuTool2_Commands_Button1.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.AltF4
        LCPopupMenuTool2_Commands_Button1.SharedPropsInternal.Tag = "<LS:81#>"
        Appearance15.Image = My.Resources.Resources.Secure1
        LCPopupMenuTool3_Commands_Button1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance15
        LCPopupMenuTool3_Commands_Button1.SharedPropsInternal.Caption = "Uzamknout"
        LCPopupMenuTool3_Commands_Button1.SharedPropsInternal.CustomizerDescription = "Skryje hlavní okno programu a zobrazí malé okno na liště u hodin."
        LCPopupMenuTool3_Commands_Button1.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlL
        LCPopupMenuTool3_Commands_Button1.SharedPropsInternal.Tag = "<LS:82#>"
        LCPopupMenuTool3_Commands_Button1.SharedPropsInternal.ToolTipText = "Skryje hlavní okno programu a zobrazí malé okno na liště u hodin."
        PopupMenuTool4.SharedPropsInternal.Caption = "Zálohování"
        PopupMenuTool4.SharedPropsInternal.Tag = "<LS:83#>"
        PopupMenuTool5.SharedPropsInternal.Caption = "Nastavení"
        PopupMenuTool5.SharedPropsInternal.Tag = "<LS:84#>"
        PopupMenuTool2.SharedPropsInternal.Caption = "&Nápověda"
        PopupMenuTool2.SharedPropsInternal.Tag = "<LS:85#>"
        LCPopupMenuTool8_Commands_Button1.InstanceProps.IsFirstInGroup = True
        LCPopupMenuTool8_Commands_Button2.InstanceProps.IsFirstInGroup = True
        LCPopupMenuTool7_Commands_Button1.InstanceProps.IsFirstInGroup = True
        PopupMenuTool2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {LCPopupMenuTool8_Commands_Button1, LCPopupMenuTool8_Commands_Button2, LCPopupMenuTool7_Commands_Button1, LCPopupMenuTool8_Commands_Button3})
        FC_HelpCommands.SharedPropsInternal.Caption = "Nápověda k programu"
        FC_HelpCommands.SharedPropsInternal.Tag = "<LS:86#>"
        LCPopupMenuTool8_Commands_Button4.SharedPropsInternal.Caption = "www stránky : ixleza.cz"
        LCPopupMenuTool8_Commands_Button4.SharedPropsInternal.Tag = "<LS:87#>"
        LCPopupMenuTool8_Commands_Button6.SharedPropsInternal.Caption = "O programu..."
        LCPopupMenuTool8_Commands_Button6.SharedPropsInternal.Tag = "<LS:88#>"
        LCPopupMenuTool8_Commands_Button5.SharedPropsInternal.Caption = "Aktualizace programu"
        LCPopupMenuTool8_Commands_Button5.SharedPropsInternal.Tag = "<LS:89#>"
        PopupMenuTool3.SharedPropsInternal.Caption = "&Nástroje"
        PopupMenuTool3.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        PopupMenuTool3.SharedPropsInternal.Tag = "<LS:90#>"
        PopupMenuTool3.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool102_Tools_PopupMenuTool1})
        ControlContainerTool1.ControlName = "CtlBackupDestination1"
        ControlContainerTool1.DropDownArrowStyle = Infragistics.Win.UltraWinToolbars.DropDownArrowStyle.Segmented
        ControlContainerTool1.SharedPropsInternal.Caption = "&Uložiště"
        ControlContainerTool1.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        ControlContainerTool1.SharedPropsInternal.Tag = "<LS:91#>"
        PopupMenuTool109_Tools_PopupMenuTool3.SharedPropsInternal.Caption = "Zobrazit"
        PopupMenuTool109_Tools_PopupMenuTool3.SharedPropsInternal.Tag = "<LS:92#>"
        mnPangels.InstanceProps.IsFirstInGroup = True
        PopupMenuTool109_Tools_PopupMenuTool3.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {mnPObr, mnPangels})
        mnPOblibene.Settings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Appearance25.Image = My.Resources.Resources.Favorites
        mnPOblibene.SharedPropsInternal.AppearancesSmall.Appearance = Appearance25
        mnPOblibene.SharedPropsInternal.Caption = "Oblíbené"
        mnPOblibene.SharedPropsInternal.Category = "Favorites"
        mnPOblibene.SharedPropsInternal.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        mnPOblibene.SharedPropsInternal.Tag = "<LS:93#>"
        mnGlobalMenu.SharedPropsInternal.Caption = "mnGlobalMenu"
        mnGlobalMenu.SharedPropsInternal.Category = "GLobalMenu"
        LCGlobalMenu_Commands_Button3.InstanceProps.IsFirstInGroup = True
        LCGlobalMenu_Commands_Button4.InstanceProps.IsFirstInGroup = True
        mnGlobalMenu.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {LCGlobalMenu_Commands_Button1, LCGlobalMenu_Commands_Button2, LCGlobalMenu_Commands_Button3, LCGlobalMenu_Commands_Button4, LCGlobalMenu_Commands_Button5})
        LCGlobalMenu_Commands_Button7.SharedPropsInternal.Caption = "Rozbalit"
        LCGlobalMenu_Commands_Button7.SharedPropsInternal.Category = "GLobalMenu"
        LCGlobalMenu_Commands_Button7.SharedPropsInternal.Tag = "<LS:94#>"
        LCGlobalMenu_Commands_Button8.SharedPropsInternal.Caption = "Sbalit"
        LCGlobalMenu_Commands_Button8.SharedPropsInternal.Category = "GLobalMenu"
        LCGlobalMenu_Commands_Button8.SharedPropsInternal.Tag = "<LS:95#>"
        Appearance13.Image = My.Resources.Resources.Favorites
        LCGlobalMenu_Commands_Button9.SharedPropsInternal.AppearancesSmall.Appearance = Appearance13
        LCGlobalMenu_Commands_Button9.SharedPropsInternal.Caption = "Přidat k oblíbeným"
        LCGlobalMenu_Commands_Button9.SharedPropsInternal.Category = "GLobalMenu"
        LCGlobalMenu_Commands_Button9.SharedPropsInternal.Tag = "<LS:96#>"
        LCGlobalMenu_Commands_Button10.SharedPropsInternal.Caption = "Otevřít"
        LCGlobalMenu_Commands_Button10.SharedPropsInternal.Category = "GLobalMenu"
        LCGlobalMenu_Commands_Button10.SharedPropsInternal.Tag = "<LS:97#>"
        PopupMenuTool18_Commands_PopupMenuTool2.SharedPropsInternal.Caption = "mnUzivatel"
        PopupMenuTool18_Commands_PopupMenuTool2.SharedPropsInternal.Category = "Uzivatel"
        LCUzivatel_Commands_Button2.InstanceProps.IsFirstInGroup = True
        LCUzivatel_Commands_Button26.InstanceProps.IsFirstInGroup = True
        LCUzivatel_Commands_Button9.InstanceProps.IsFirstInGroup = True
        LCUzivatel_Commands_Button3.InstanceProps.IsFirstInGroup = True
        PopupMenuTool18_Commands_PopupMenuTool2.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {LCUzivatel_Commands_Button1, LCUzivatel_Commands_Button7b, LCUzivatel_Commands_Button2, LCUzivatel_Commands_Button23, LCUzivatel_Commands_Button26, LCUzivatel_Commands_Button20, LCUzivatel_Commands_Button9, LCUzivatel_Commands_Button8, LCUzivatel_Commands_Button3})
        LCBrowse_Uzivatel_Commands_Button3.SharedPropsInternal.Caption = "Odhlásit uživatele"
        LCBrowse_Uzivatel_Commands_Button3.SharedPropsInternal.Category = "Uzivatel"
        LCBrowse_Uzivatel_Commands_Button3.SharedPropsInternal.Tag = "<LS:98#>"
        Appearance14.Image = My.Resources.Resources.Certificate
        LCBrowse_Uzivatel_Commands_Button4.SharedPropsInternal.AppearancesSmall.Appearance = Appearance14
        LCBrowse_Uzivatel_Commands_Button4.SharedPropsInternal.Caption = "Pokladna"
        LCBrowse_Uzivatel_Commands_Button4.SharedPropsInternal.Category = "Uzivatel"
        LCBrowse_Uzivatel_Commands_Button4.SharedPropsInternal.Tag = "<LS:99#>"
        LCBrowse_Uzivatel_Commands_Button5.SharedPropsInternal.Caption = "Docházka"
        LCBrowse_Uzivatel_Commands_Button5.SharedPropsInternal.Category = "Uzivatel"
        LCBrowse_Uzivatel_Commands_Button5.SharedPropsInternal.Tag = "<LS:100#>"
        Appearance18.Image = My.Resources.Resources.Options_16
        LCBrowse_Uzivatel_Commands_Button8.SharedPropsInternal.AppearancesSmall.Appearance = Appearance18
        LCBrowse_Uzivatel_Commands_Button8.SharedPropsInternal.Caption = "Osobní nastavení"
        LCBrowse_Uzivatel_Commands_Button8.SharedPropsInternal.Category = "Uzivatel"
        LCBrowse_Uzivatel_Commands_Button8.SharedPropsInternal.Tag = "<LS:101#>"
        Appearance19.Image = My.Resources.Resources.Secure1
        LCBrowse_Uzivatel_Commands_Button9.SharedPropsInternal.AppearancesSmall.Appearance = Appearance19
        LCBrowse_Uzivatel_Commands_Button9.SharedPropsInternal.Caption = "Změna hesel"
        LCBrowse_Uzivatel_Commands_Button9.SharedPropsInternal.Category = "Uzivatel"
        LCBrowse_Uzivatel_Commands_Button9.SharedPropsInternal.Tag = "<LS:102#>"
        Appearance26.Image = My.Resources.Resources.Options_16
        LC_Uzivatel_Settings.SharedPropsInternal.AppearancesSmall.Appearance = Appearance26
        LC_Uzivatel_Settings.SharedPropsInternal.Caption = "Nastavení"
        LC_Uzivatel_Settings.SharedPropsInternal.Category = "Uzivatel"
        LC_Uzivatel_Settings.SharedPropsInternal.Tag = "<LS:103#>"
        LC_Uzivatel_Settings.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {LC_Uzivatel_Settings_Button1, LC_Uzivatel_Settings_Button2})
        LCHeader_Commands_PopupMenuTool1_Commands_PopupMenuTool1.SharedPropsInternal.Caption = "Středisko :"
        LCHeader_Commands_PopupMenuTool1_Commands_PopupMenuTool1.SharedPropsInternal.Category = "Středisko & sklad"
        LCHeader_Commands_PopupMenuTool1_Commands_PopupMenuTool1.SharedPropsInternal.Tag = "<LS:104#>"
        LCHeader_Commands_PopupMenuTool1_Commands_PopupMenuTool2.SharedPropsInternal.Caption = "Sklad :"
        LCHeader_Commands_PopupMenuTool1_Commands_PopupMenuTool2.SharedPropsInternal.Category = "Středisko & sklad"
        LCHeader_Commands_PopupMenuTool1_Commands_PopupMenuTool2.SharedPropsInternal.Tag = "<LS:105#>"
        LCHeader_Commands_PopupMenuTool1_Commands_PopupMenuTool3.SharedPropsInternal.Caption = "Vizuální styl"
        LCHeader_Commands_PopupMenuTool1_Commands_PopupMenuTool3.SharedPropsInternal.Category = "Vizuální styl"
        LCHeader_Commands_PopupMenuTool1_Commands_PopupMenuTool3.SharedPropsInternal.Tag = "<LS:106#>"
        LCGlobalMenu_Commands_VSTYLE_Otevrit.SharedPropsInternal.Caption = "Otevřít (v novém okně)"
        LCGlobalMenu_Commands_VSTYLE_Otevrit.SharedPropsInternal.Category = "GLobalMenu"
        LCGlobalMenu_Commands_VSTYLE_Otevrit.SharedPropsInternal.Tag = "<LS:107#>"
        LC_Uzivatel_Commands_LCUzivatel_Commands_Button16.SharedPropsInternal.Caption = "Docházka (původní)"
        LC_Uzivatel_Commands_LCUzivatel_Commands_Button16.SharedPropsInternal.Category = "Uzivatel"
        LC_Uzivatel_Commands_LCUzivatel_Commands_Button16.SharedPropsInternal.Tag = "<LS:108#>"
        Menu_ImportTools.SharedPropsInternal.Caption = "Nástroje"
        Menu_ImportTools.SharedPropsInternal.Category = "Nástroje"
        Menu_ImportTools.SharedPropsInternal.Tag = "<LS:109#>"
        LCTools_Commands_LockPeriod.InstanceProps.IsFirstInGroup = True
        LCTools_Commands_SYNC_CENTRAL.InstanceProps.IsFirstInGroup = True
        LCTools_Commands_ProcessManager.InstanceProps.IsFirstInGroup = True
        Menu_ImportTools.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool102_Tools_PopupMenuTool1_Commands_PopupMenuTool2, LCTools_Commands_LockPeriod, LCTools_Commands_Kurzov_listek, LCTools_Commands_SYNC_CENTRAL, LCTools_Commands_ProcessManager})
        Appearance16.Image = My.Resources.Resources.Save_Move_Down
        PopupMenuTool102_Tools_PopupMenuTool1_Commands_PopupMenuTool2a.SharedPropsInternal.AppearancesSmall.Appearance = Appearance16
        PopupMenuTool102_Tools_PopupMenuTool1_Commands_PopupMenuTool2a.SharedPropsInternal.Caption = "Importy dat"
        PopupMenuTool102_Tools_PopupMenuTool1_Commands_PopupMenuTool2a.SharedPropsInternal.Category = "Nástroje"
        PopupMenuTool102_Tools_PopupMenuTool1_Commands_PopupMenuTool2a.SharedPropsInternal.Tag = "<LS:110#>"
        LCUTools_Commands_PopupMenuTool1_Commands_PopupMenuTool2_Commands_Button16.InstanceProps.IsFirstInGroup = True
        LCUTools_Commands_PopupMenuTool1_Commands_PopupMenuTool2_Commands_Button9.InstanceProps.IsFirstInGroup = True
        LCUTools_Commands_PopupMenuTool1_Commands_PopupMenuTool2_Commands_Button4.InstanceProps.IsFirstInGroup = True
        LCUTools_Commands_PopupMenuTool1_Commands_PopupMenuTool2_Commands_Button11.InstanceProps.IsFirstInGroup = True
        LCUTools_Commands_PopupMenuTool1_Commands_PopupMenuTool2_Commands_Button28.InstanceProps.IsFirstInGroup = True
        LCUTools_Commands_PopupMenuTool1_Commands_PopupMenuTool2_Commands_Button24.InstanceProps.IsFirstInGroup = True
        PopupMenuTool102_Tools_PopupMenuTool1_Commands_PopupMenuTool2a.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {LCUTools_Commands_PopupMenuTool1_Commands_PopupMenuTool2_Commands_Button3, LCUTools_Commands_PopupMenuTool1_Commands_PopupMenuTool2_Commands_Button1, LCUTools_Commands_PopupMenuTool1_Commands_PopupMenuTool2_Commands_Button16, LCUTools_Commands_PopupMenuTool1_Commands_PopupMenuTool2_Commands_Button2, LCUTools_Commands_PopupMenuTool1_Commands_PopupMenuTool2_Commands_Button22, LCUTools_Commands_PopupMenuTool1_Commands_PopupMenuTool2_Commands_Button8, LCUTools_Commands_PopupMenuTool1_Commands_PopupMenuTool2_Commands_Button10, LCUTools_Commands_PopupMenuTool1_Commands_PopupMenuTool2_Commands_Button14, LCUTools_Commands_PopupMenuTool1_Commands_PopupMenuTool2_Commands_Button29, LCUTools_Commands_PopupMenuTool1_Commands_PopupMenuTool2_Commands_Button9, LCUTools_Commands_PopupMenuTool1_Commands_PopupMenuTool2_Commands_Button4, LCUTools_Commands_PopupMenuTool1_Commands_PopupMenuTool2_Commands_Button11, LCUTools_Commands_PopupMenuTool1_Commands_PopupMenuTool2_Commands_Button28, LCUTools_Commands_PopupMenuTool1_Commands_PopupMenuTool2_Commands_Button24})
        LCUTools_Commands_PopupMenuTool1_Commands_Button1.SharedPropsInternal.Caption = "Aktualizace skupin produktů"
        LCUTools_Commands_PopupMenuTool1_Commands_Button1.SharedPropsInternal.Category = "Nástroje"
        LCUTools_Commands_PopupMenuTool1_Commands_Button1.SharedPropsInternal.Tag = "<LS:111#>"
        LCUTools_Commands_PopupMenuTool1_Commands_Button2.SharedPropsInternal.Caption = "Import struktury skladu"
        LCUTools_Commands_PopupMenuTool1_Commands_Button2.SharedPropsInternal.Category = "Nástroje"
        LCUTools_Commands_PopupMenuTool1_Commands_Button2.SharedPropsInternal.Tag = "<LS:112#>"
        LCUTools_Commands_PopupMenuTool1_Commands_Button4.SharedPropsInternal.Caption = "Import OE čísel (cross)"
        LCUTools_Commands_PopupMenuTool1_Commands_Button4.SharedPropsInternal.Category = "Nástroje"
        LCUTools_Commands_PopupMenuTool1_Commands_Button4.SharedPropsInternal.Tag = "<LS:113#>"
        LCUTools_Commands_PopupMenuTool1_Commands_Button22.SharedPropsInternal.Caption = "Import minim a maxim"
        LCUTools_Commands_PopupMenuTool1_Commands_Button22.SharedPropsInternal.Category = "Nástroje"
        LCUTools_Commands_PopupMenuTool1_Commands_Button22.SharedPropsInternal.Tag = "<LS:114#>"
        Appearance20.ForeColor = System.Drawing.Color.Silver
        LCUTools_Commands_Button42.SharedPropsInternal.AppearancesSmall.Appearance = Appearance20
        LCUTools_Commands_Button42.SharedPropsInternal.Caption = "Produkty & sklad:"
        LCUTools_Commands_Button42.SharedPropsInternal.Category = "Nástroje"
        LCUTools_Commands_Button42.SharedPropsInternal.Tag = "<LS:115#>"
        Appearance21.ForeColor = System.Drawing.Color.Silver
        LCUTools_Commands_Button45.SharedPropsInternal.AppearancesSmall.Appearance = Appearance21
        LCUTools_Commands_Button45.SharedPropsInternal.Caption = "Převodníky (Cross):"
        LCUTools_Commands_Button45.SharedPropsInternal.Category = "Nástroje"
        LCUTools_Commands_Button45.SharedPropsInternal.Tag = "<LS:116#>"
        Appearance22.Image = My.Resources.Resources.Save_Information
        LCHelp_Commands_Pruvodce_Button1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance22
        LCHelp_Commands_Pruvodce_Button1.SharedPropsInternal.Caption = "Přehled importů"
        LCHelp_Commands_Pruvodce_Button1.SharedPropsInternal.Category = "Nástroje"
        MdiButtonTool1_Commands_Button1_CloseCommand1.SharedPropsInternal.Caption = "Zavřít"
        MdiButtonTool1_Commands_Button1_CloseCommand1.SharedPropsInternal.Category = "MDIFormsController"
        MdiButtonTool1_Commands_Button1_CloseCommand1.SharedPropsInternal.Tag = "<LS:118#>"
        MdiButtonTool1_Commands_Button2_CloseCommand1.SharedPropsInternal.Caption = "Zavřít ostaní záložky"
        MdiButtonTool1_Commands_Button2_CloseCommand1.SharedPropsInternal.Category = "MDIFormsController"
        MdiButtonTool1_Commands_Button2_CloseCommand1.SharedPropsInternal.Tag = "<LS:119#>"
        MdiButtonTool1_Commands_Button3_CloseCommand1.SharedPropsInternal.Caption = "Zavřít všechny záložky"
        MdiButtonTool1_Commands_Button3_CloseCommand1.SharedPropsInternal.Category = "MDIFormsController"
        MdiButtonTool1_Commands_Button3_CloseCommand1.SharedPropsInternal.Tag = "<LS:120#>"
        MdiButtonTool1_Commands_Button4_HomeCommand.SharedPropsInternal.Caption = "Úvodní stánka"
        MdiButtonTool1_Commands_Button4_HomeCommand.SharedPropsInternal.Category = "MDIFormsController"
        MdiButtonTool1_Commands_Button4_HomeCommand.SharedPropsInternal.Tag = "<LS:121#>"
        MdiTabs.SharedPropsInternal.Caption = "Záložky"
        MdiTabs.SharedPropsInternal.Category = "MDIFormsController"
        MdiTabs.SharedPropsInternal.Tag = "<LS:122#>"
        MdiTabs_Commands_Button3_CloseCommand1.InstanceProps.IsFirstInGroup = True
        MdiTabs_Commands_Button14_OpenWindowCommand2_1.InstanceProps.IsFirstInGroup = True
        MdiTabs_Commands_Button15_HomeCommand.InstanceProps.IsFirstInGroup = True
        MdiTabs.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {MdiTabs_Commands_Button1_CloseCommand1, MdiTabs_Commands_Button3_CloseCommand1, MdiTabs_Commands_Button11_CloseCommand1, MdiTabs_Commands_Button14_OpenWindowCommand2_1, MdiTabs_Commands_Button15_HomeCommand})
        MdiButtonTool1_Commands_Button14_OpenWindowCommand2.SharedPropsInternal.Caption = "Otevřít záložku v samostatném okně"
        MdiButtonTool1_Commands_Button14_OpenWindowCommand2.SharedPropsInternal.Category = "MDIFormsController"
        MdiButtonTool1_Commands_Button14_OpenWindowCommand2.SharedPropsInternal.Tag = "<LS:123#>"
        LCTools_Commands_PopupMenuTool2_Commands_ImportNahrad.SharedPropsInternal.Caption = "Import náhrad (záměn)"
        LCTools_Commands_PopupMenuTool2_Commands_ImportNahrad.SharedPropsInternal.Category = "Nástroje"
        LCTools_Commands_PopupMenuTool2_Commands_ImportNahrad.SharedPropsInternal.Tag = "<LS:124#>"
        LCTools_Commands_PopupMenuTool2_Commands_Button58.SharedPropsInternal.Caption = "Import rozkladů celků"
        LCTools_Commands_PopupMenuTool2_Commands_Button58.SharedPropsInternal.Category = "Nástroje"
        LCTools_Commands_PopupMenuTool2_Commands_Button58.SharedPropsInternal.Tag = "<LS:125#>"
        LCTools_Commands_PopupMenuTool2_Commands_Button20_Copy_use.SharedPropsInternal.Caption = "Fiskální modul"
        LCTools_Commands_PopupMenuTool2_Commands_Button20_Copy_use.SharedPropsInternal.Category = "Uzivatel"
        LCTools_Commands_PopupMenuTool2_Commands_Button20_Copy_use.SharedPropsInternal.Tag = "<LS:126#>"
        LCTools_Commands_PopupMenuTool2_Commands_Button65.SharedPropsInternal.Caption = "Historie verzí"
        LCTools_Commands_PopupMenuTool2_Commands_Button65.SharedPropsInternal.Tag = "<LS:127#>"
        Appearance3_Copy.Image = My.Resources.Resources.Calendar_1_Day_Secure
        LCTools_Commands_PopupMenuTool2_Commands_Button66.SharedPropsInternal.AppearancesSmall.Appearance = Appearance3_Copy
        LCTools_Commands_PopupMenuTool2_Commands_Button66.SharedPropsInternal.Caption = "Uzamykání období"
        LCTools_Commands_PopupMenuTool2_Commands_Button66.SharedPropsInternal.Category = "Nástroje"
        LCTools_Commands_PopupMenuTool2_Commands_Button66.SharedPropsInternal.Tag = "<LS:128#>"
        LCTools_Commands_PopupMenuTool2_Commands_Button67.SharedPropsInternal.Caption = "Oprava čísel skupin a značek"
        LCTools_Commands_PopupMenuTool2_Commands_Button67.SharedPropsInternal.Category = "Nástroje"
        LCTools_Commands_PopupMenuTool2_Commands_Button67.SharedPropsInternal.Tag = "<LS:129#>"
        LCTools_Commands_PopupMenuTool2_Commands_Button68.SharedPropsInternal.Caption = "Import vázaných produktů"
        LCTools_Commands_PopupMenuTool2_Commands_Button68.SharedPropsInternal.Category = "Nástroje"
        LCTools_Commands_PopupMenuTool2_Commands_Button68.SharedPropsInternal.Tag = "<LS:130#>"
        LCTools_Commands_PopupMenuTool2_Commands_Button69.SharedPropsInternal.Caption = "Archivace/aktivace karet skupin pomocí importu"
        LCTools_Commands_PopupMenuTool2_Commands_Button69.SharedPropsInternal.Category = "Nástroje"
        LCTools_Commands_PopupMenuTool2_Commands_Button69.SharedPropsInternal.Tag = "<LS:131#>"
        LCTools_Commands_PopupMenuTool2_Commands_Button70.SharedPropsInternal.Caption = "Import skupin produktů"
        LCTools_Commands_PopupMenuTool2_Commands_Button70.SharedPropsInternal.Category = "Nástroje"
        LCTools_Commands_PopupMenuTool2_Commands_Button70.SharedPropsInternal.Tag = "<LS:132#>"
        Appearance2_Copy.Image = My.Resources.Resources.Computer_Settings
        LCTools_Commands_PopupMenuTool2_Commands_Button71.SharedPropsInternal.AppearancesSmall.Appearance = Appearance2_Copy
        LCTools_Commands_PopupMenuTool2_Commands_Button71.SharedPropsInternal.Caption = "Správce procesů"
        LCTools_Commands_PopupMenuTool2_Commands_Button71.SharedPropsInternal.Category = "Nástroje"
        LCTools_Commands_PopupMenuTool2_Commands_Button71.SharedPropsInternal.Shortcut = System.Windows.Forms.Shortcut.CtrlShiftP
        LCTools_Commands_PopupMenuTool2_Commands_Button40_Copy.SharedPropsInternal.Caption = "Import skladových pozic"
        LCTools_Commands_PopupMenuTool2_Commands_Button40_Copy.SharedPropsInternal.Category = "Nástroje"
        LCTools_Commands_PopupMenuTool2_Commands_Button26_Copy.SharedPropsInternal.Caption = "Import karet partnerů"
        LCTools_Commands_PopupMenuTool2_Commands_Button26_Copy.SharedPropsInternal.Category = "Nástroje"
        Appearance4_Copy.Image = My.Resources.Resources.Reports_Column_Chart
        LCTools_Commands_PopupMenuTool2_Commands_Button19_Copy.SharedPropsInternal.AppearancesSmall.Appearance = Appearance4_Copy
        LCTools_Commands_PopupMenuTool2_Commands_Button19_Copy.SharedPropsInternal.Caption = "Kurzovní lístek"
        LCTools_Commands_PopupMenuTool2_Commands_Button19_Copy.SharedPropsInternal.Category = "Nástroje"
        Appearance3_Copy1.Image = My.Resources.Resources.Certificate_Security_Check
        LCUzivatel_Commands_Button7.SharedPropsInternal.AppearancesSmall.Appearance = Appearance3_Copy1
        LCUzivatel_Commands_Button7.SharedPropsInternal.Caption = "Uhradit paragony (rozvozová pokladna)"
        LCUzivatel_Commands_Button7.SharedPropsInternal.Category = "Uzivatel"
        LCTools_Commands_PopupMenuTool2_Commands_Button73.SharedPropsInternal.Caption = "Import identifikátoru"
        LCTools_Commands_PopupMenuTool2_Commands_Button73.SharedPropsInternal.Category = "Nástroje"
        Appearance5_Copy.Image = My.Resources.Resources.synchronize_16
        LCTools_Commands_PopupMenuTool2_Commands_Button19_Copy1.SharedPropsInternal.AppearancesSmall.Appearance = Appearance5_Copy
        LCTools_Commands_PopupMenuTool2_Commands_Button19_Copy1.SharedPropsInternal.Caption = "Centrální synchronizace"
        LCTools_Commands_PopupMenuTool2_Commands_Button19_Copy1.SharedPropsInternal.Category = "Nástroje"
        Menu_DocksMenu.SharedPropsInternal.Caption = "Panes"
        Menu_DocksMenu.SharedPropsInternal.Category = "Panes"
        dcpUsers_Form_Unpinned.InstanceProps.IsFirstInGroup = True
        dcpMessages_Form_Unpinned.InstanceProps.IsFirstInGroup = True
        mnReset.InstanceProps.IsFirstInGroup = True
        Menu_DocksMenu.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {dcpPhoneLines_Form_Unpinned, dcpPhoneCalls_Form_Unpinned, dcpUsers_Form_Unpinned, dcpPartners_Form_Unpinned, dcpMessages_Form_Unpinned, mnReset})
        dcpPhoneLines_Form_Unpinned1.SharedPropsInternal.Caption = "Sledování linek"
        dcpPhoneLines_Form_Unpinned1.SharedPropsInternal.Category = "Panes"
        dcpUsers_Form_Unpinned1.SharedPropsInternal.Caption = "Přehled uživatelů"
        dcpUsers_Form_Unpinned1.SharedPropsInternal.Category = "Panes"
        dcpFavorites_Form_Unpinned.SharedPropsInternal.Caption = "Oblíbené položky"
        dcpFavorites_Form_Unpinned.SharedPropsInternal.Category = "Panes"
        dcpPhoneCalls_Form_Unpinned1.SharedPropsInternal.Caption = "Hovory"
        dcpPhoneCalls_Form_Unpinned1.SharedPropsInternal.Category = "Panes"
        dcpMessages_Form_Unpinned1.SharedPropsInternal.Caption = "Zprávy"
        dcpMessages_Form_Unpinned1.SharedPropsInternal.Category = "Panes"
        mnReset1.SharedPropsInternal.Caption = "Původní nastavení"
        mnReset1.SharedPropsInternal.Category = "Panes"
        dcpPartners_Form_Unpinned1.SharedPropsInternal.Caption = "Partneři online"
        dcpPartners_Form_Unpinned1.SharedPropsInternal.Category = "Panes"
        LCTools_Commands_Restart.SharedPropsInternal.Caption = "Restartovat program"
        LCTools_Commands_Restart.SharedPropsInternal.DescriptionOnMenu = "Provede ukončení aktivní relace systému a jeho opětovné spuštění."
        FMKontrola.SharedPropsInternal.Caption = "Kontrola FM"
        FMKontrola.SharedPropsInternal.Category = "Uzivatel"
        Me.toolbarNavigation.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool1, LCPopupMenuTool2_Commands_Button1, LCPopupMenuTool3_Commands_Button1, PopupMenuTool4, PopupMenuTool5, PopupMenuTool2, FC_HelpCommands, LCPopupMenuTool8_Commands_Button4, LCPopupMenuTool8_Commands_Button6, LCPopupMenuTool8_Commands_Button5, PopupMenuTool3, ControlContainerTool1, PopupMenuTool109_Tools_PopupMenuTool3, mnPOblibene, mnGlobalMenu, LCGlobalMenu_Commands_Button7, LCGlobalMenu_Commands_Button8, LCGlobalMenu_Commands_Button9, LCGlobalMenu_Commands_Button10, PopupMenuTool18_Commands_PopupMenuTool2, LCBrowse_Uzivatel_Commands_Button3, LCBrowse_Uzivatel_Commands_Button4, LCBrowse_Uzivatel_Commands_Button5, LCBrowse_Uzivatel_Commands_Button8, LCBrowse_Uzivatel_Commands_Button9, LC_Uzivatel_Settings, LCHeader_Commands_PopupMenuTool1_Commands_PopupMenuTool1, LCHeader_Commands_PopupMenuTool1_Commands_PopupMenuTool2, LCHeader_Commands_PopupMenuTool1_Commands_PopupMenuTool3, LCGlobalMenu_Commands_VSTYLE_Otevrit, LC_Uzivatel_Commands_LCUzivatel_Commands_Button16, Menu_ImportTools, PopupMenuTool102_Tools_PopupMenuTool1_Commands_PopupMenuTool2a, LCUTools_Commands_PopupMenuTool1_Commands_Button1, LCUTools_Commands_PopupMenuTool1_Commands_Button2, LCUTools_Commands_PopupMenuTool1_Commands_Button4, LCUTools_Commands_PopupMenuTool1_Commands_Button22, LCUTools_Commands_Button42, LCUTools_Commands_Button45, LCHelp_Commands_Pruvodce_Button1, MdiButtonTool1_Commands_Button1_CloseCommand1, MdiButtonTool1_Commands_Button2_CloseCommand1, MdiButtonTool1_Commands_Button3_CloseCommand1, MdiButtonTool1_Commands_Button4_HomeCommand, MdiTabs, MdiButtonTool1_Commands_Button14_OpenWindowCommand2, LCTools_Commands_PopupMenuTool2_Commands_ImportNahrad, LCTools_Commands_PopupMenuTool2_Commands_Button58, LCTools_Commands_PopupMenuTool2_Commands_Button20_Copy_use, LCTools_Commands_PopupMenuTool2_Commands_Button65, LCTools_Commands_PopupMenuTool2_Commands_Button66, LCTools_Commands_PopupMenuTool2_Commands_Button67, LCTools_Commands_PopupMenuTool2_Commands_Button68, LCTools_Commands_PopupMenuTool2_Commands_Button69, LCTools_Commands_PopupMenuTool2_Commands_Button70, LCTools_Commands_PopupMenuTool2_Commands_Button71, LCTools_Commands_PopupMenuTool2_Commands_Button40_Copy, LCTools_Commands_PopupMenuTool2_Commands_Button26_Copy, LCTools_Commands_PopupMenuTool2_Commands_Button19_Copy, LCUzivatel_Commands_Button7, LCTools_Commands_PopupMenuTool2_Commands_Button73, LCTools_Commands_PopupMenuTool2_Commands_Button19_Copy1, Menu_DocksMenu, dcpPhoneLines_Form_Unpinned1, dcpUsers_Form_Unpinned1, dcpFavorites_Form_Unpinned, dcpPhoneCalls_Form_Unpinned1, dcpMessages_Form_Unpinned1, mnReset1, dcpPartners_Form_Unpinned1, LCTools_Commands_Restart, FMKontrola})
        Me.toolbarNavigation.UseAppStyling = False
        Me.toolbarNavigation.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'MainFormV9
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1090, 601)
        Me.Controls.Add(Me._MainFormV9AutoHideControl)
        Me.Controls.Add(Me.ImdiTabsSubControler1)
        Me.Controls.Add(Me.pnMenu)
        Me.Controls.Add(Me.ImdiSplitterVertical1)
        Me.Controls.Add(Me.ImdiTabsControler1)
        Me.Controls.Add(Me._MainFormV9UnpinnedTabAreaBottom)
        Me.Controls.Add(Me._MainFormV9UnpinnedTabAreaTop)
        Me.Controls.Add(Me._MainFormV9UnpinnedTabAreaRight)
        Me.Controls.Add(Me._MainFormV9UnpinnedTabAreaLeft)
        Me.Controls.Add(Me.ImdiFormBorder2)
        Me.Controls.Add(Me.ImdiFormBorder1)
        Me.Controls.Add(Me.ImdiFormMainPanel1)
        Me.Controls.Add(Me.ImdiFormCaption1)
        Me.Controls.Add(Me.ImdiFormStatusBar1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Name = "MainFormV9"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "MainFormV9"
        CType(Me.UltraTabbedMdiManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ImdiTabsControler1.ResumeLayout(False)
        Me.pnMenu.ResumeLayout(False)
        Me.ImdiFormStatusBar1.ResumeLayout(False)
        CType(Me.ImdiDockControls1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.toolbarNavigation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
