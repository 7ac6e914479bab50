Namespace NETCore.Events.Enums
''' <summary>
''' Udalosti uvnitr jednoho klienta (UI.UIPrivate.AddEvent -> FormPrivateEventsHandler.PrivateEventHandled).
''' </summary>
Public Enum EventsPrivate
    EventRefreshUI = 1
    EventDocumentSave = 2
    MessageChange = 3
    MessageRead = 4
    RefreshComunicator = 5
    ShowEditContactList = 6
    ''' <summary>Zmena zalozky hlavniho okna (napr. jiny zakaznik v popredi).</summary>
    SystemEventsTabChanged = 7
    ''' <summary>Zmena nakupnich dokladu (zapocty ...).</summary>
    Refresh_Doklady_Nakupni = 8
    ''' <summary>Zmena vydejky (052 ctlVydejky nacte seznam znovu).</summary>
    DeliveryNote_Changed = 9
    ''' <summary>Zmena databaze (052 ctlDoklady nacte seznam znovu).</summary>
    DatabaseChanged = 10
    ''' <summary>Zmena dat (053 ctlObjednavky nacte seznam znovu).</summary>
    RefreshData = 13
    ''' <summary>Protokol behu automatu EDI (023 PCL.EDIAutomatedImport).</summary>
    EDIAutomaterProtocol = 11
    ''' <summary>Vyhlaseni aktualizace dat (seznam prijemek 009 nacte seznam znovu).</summary>
    VyhlaseniAktualizace = 12
    ''' <summary>Uzivatel prepnul sklad sezeni (seznam skladovych karet 008 nacte seznam znovu).</summary>
    Sklad_NastavenNovySklad = 100
    ''' <summary>Kosik vyprazdnen (020 oblibene nactou znovu).</summary>
    Basket_Deleted_Empty = 40
    ''' <summary>Zmena hlavni nabidky (020 MainFormMenu).</summary>
    Menu = 41
    ''' <summary>Pridana oblibena polozka (020 MainFormMenuV9).</summary>
    FavoritesAdded = 42
    ''' <summary>Zmena hlavni nabidky (020 ctlMenu).</summary>
    MainMenuChange = 43
    ''' <summary>Odhlaseni uzivatele (020 ctlFavoritesV9).</summary>
    LOGIN_LogOut = 44
    ''' <summary>Obnoveni modulu (020 dpFavorites).</summary>
    MngMod_Refresh = 45
    ''' <summary>Dialog zrusen (020 frmFavoritesManager).</summary>
    DialogCancel = 46
    ''' <summary>Zmena strediska, skladu nebo obou v hlavnim okne 020 (MainFormV9; MainForm je jmenuje changeStredisko, changeSklad).</summary>
    StrediskaSkladyChanged = 47
    StrediskaChanged = 48
    SkladyChanged = 49
    changeStredisko = StrediskaChanged
    changeSklad = SkladyChanged
    ''' <summary>Zmena oblibenych polozek uzivatele (MainFormV9; MainForm: ReloadOblibeneNabidky).</summary>
    UserFavoritesChanged = 140
    ReloadOblibeneNabidky = UserFavoritesChanged
    ''' <summary>Zmena opravneni (MainFormV9; MainForm: povoleni zmeny strediska).</summary>
    PermissionChanged = 141
    Users_PovolitZmenuStrediska_Changed = PermissionChanged
    ''' <summary>Rezim kontaktniho centra strediska zapnut, resp. zrusen (MainForm).</summary>
    Stredisko_SetCCMode = 142
    Stredisko_ResetCCMode = 143
    ''' <summary>Prislo potvrzeni povelu SMS (MainForm).</summary>
    Global_PrisloPotvrzeniPovelSmsouboru = 144
    ''' <summary>Prepnout komunikator na verejny chat, resp. na zpravy (MainForm).</summary>
    SwitchToPublicChat = 145
    SwitchToMessages = 146
    ''' <summary>Aktualizace seznamu (seznam prijatych dokladu 009), resp. seznamu dodacich listu (009).</summary>
    E001_Aktualizace_Seznamu = 90
    Refresh_Dodacilisty = 91
    ''' <summary>Do skladu pribyla nova pozice (008 seznam skupin se znovu nacte).</summary>
    EventOnNewWearhousePositionAdded = 102
    ''' <summary>Obecny zaznam do protokolu udalosti (008 stazeni dat dodavatele, frmDodavatelSelection).</summary>
    Obecna = 200
    ''' <summary>Zmena partnera, se kterym uzivatel pracuje (hlavicka katalogu 022 frmUniPartsCatalog).</summary>
    AktualizeHeader = 240
End Enum
End Namespace
