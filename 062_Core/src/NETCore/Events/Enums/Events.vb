Namespace NETCore.Events.Enums
''' <summary>
''' Udalosti mezi klienty (_Sysevents.ID_Event). Cisla prihlaseni, odhlaseni a zprav jsou ta, ktera
''' zapisuje InterfaceDefinition.Enums.Events (USER_Connect, NETCOM_New...Message).
''' </summary>
Public Enum Events
    ''' <summary>Prihlaseni uzivatele (USER_Connect).</summary>
    UserLogin = 1
    SignIn = UserLogin
    ''' <summary>Odhlaseni uzivatele (USER_Disconnect).</summary>
    SignOut = 2
    ''' <summary>Zmena stavu uzivatele (USER_StateChange).</summary>
    UserDetailChanged = 3
    ''' <summary>Pridani nebo zmena smernice.</summary>
    ATACH_DOC_SMERNICE = 41
    ''' <summary>Zprava uzivateli (NETCOM_NewPublicMessage).</summary>
    PublicMessage = 101
    ''' <summary>Nova soukroma zprava (NETCOM_NewPrivateMessage).</summary>
    NewMessage = 102
    ''' <summary>Systemova zprava (NETCOM_NewSystemMessage).</summary>
    AdminMessage = 103
    ''' <summary>Odeslana zprava komunikatoru.</summary>
    MessageSend = 104
    ''' <summary>Prijata zprava komunikatoru (NewMessage).</summary>
    MessageRecived = NewMessage
    EventMessageReceive = NewMessage
    ''' <summary>Prijata systemova zprava (AdminMessage).</summary>
    SystemMessageRecived = AdminMessage
    EventUserNMessageRead_DoRefreshUI = 105
    ''' <summary>Prihlaseni partnera pres internetove rozhrani (ESHOP_CustomerLogIn).</summary>
    PublicUserLogin = 1005
    EventGoOnline_DoRefreshUI = -98
    ''' <summary>Licence partneru (GLOBAL_Tasks s LIC_IDPartner) pridana, zmenena, odebrana.</summary>
    Licence_Add = 4601
    Licence_pridana = 4601
    Licence_Edit = 4602
    Licence_zmena = 4602
    Licence_Delete = 4603
    Licence_odebrana = 4603
    ''' <summary>Naplanovana uloha (GLOBAL_Tasks) pridana, zmenena, odebrana.</summary>
    TaskAdd = 4611
    TaskEdit = 4612
    TaskDelete = 4613
    ''' <summary>Pruvodce objednavkami u dodavatelu zalozil objednavky skupin odberatelu (053).</summary>
    Vizualizace_Pruvodce = 5301
    ''' <summary>Vydejka zalozena z pripravy expedice (008).</summary>
    SkladVydejkaAdd = 801
    ''' <summary>Objednavka odberatele zmenena (seznam pripravy expedice se nacte znovu, 008).</summary>
    Objednavka_Aktualizace = 802
    ''' <summary>Prihlaseni, odhlaseni a zmena stavu uzivatele, jak je jmenuje 020 (panel uzivatelu).</summary>
    Uzivatel_Prihlasen = UserLogin
    Uzivatel_Odhlasen = SignOut
    Uzivatel_Upresnen = UserDetailChanged
    ''' <summary>Spojeni s databazi ukonceno, resp. obnoveno (020 panel partneru nacte seznam znovu).</summary>
    SystemEvent_ConnectionShutDown = 42
    SystemEvent_ConnectionHeartBeat = 43
    ''' <summary>Spojeni ztraceno, resp. obnoveno, jak je jmenuje hlavni okno 020 (MainForm, MainFormV9).</summary>
    SystemOffLine = SystemEvent_ConnectionShutDown
    ConnectionLost = SystemEvent_ConnectionShutDown
    SystemOnline = SystemEvent_ConnectionHeartBeat
    ConnectionRestored = SystemEvent_ConnectionHeartBeat
    ''' <summary>Zpravy komunikatoru, jak je jmenuje MainFormV9.</summary>
    MessagesNew = NewMessage
    MessageNew = NewMessage
    MessageRead = EventUserNMessageRead_DoRefreshUI
    ''' <summary>Prijata objednavka z e-shopu (hlavni okno 020 ukaze dialog objednavky).</summary>
    EshopOrderReceived = 40
    Eshop_Order_Received = EshopOrderReceived
    ''' <summary>Prijata objednavka pres EDI.</summary>
    EdiOrderReceive = 44
    ''' <summary>Vzdaleny povel klientovi; kontrola detailu objednavek odberatelu (MainFormV9).</summary>
    REMOTE_CommandReceive = 45
    REMOTE_CheckUpdateObjednavkyDetailOdberatele = 46
    ''' <summary>Zmena cenovych akci skladu (uvodni stranka 020 obnovi panel akci).</summary>
    SKLADM_Akce_RefreshPanelu = 47
    ''' <summary>Otevren pracovni den (MainFormV9).</summary>
    WorkingDayOpened = 48
    ''' <summary>Telefonni ustredna (020 panely linek a hovoru): zmena viditelnych linek, nactene nastaveni,
    ''' zmenene licence linek, zacatek obsluhy, zmena nastaveni telefonu, ukazat posledni hovory.</summary>
    PhonePBXChangeSeting = 305
    PhoneCurrentSettingLoaded = 306
    PhoneLicencesIsChanged = 307
    phoneStartHandling = 308
    phonePhoneSettingsChanged = 309
    NETCOM_PHONELOG_ShowLastsCalls = 310
    ''' <summary>Objednavka odberatele pridana k rychle expedici; polozky e-shopu k prevzeti zmeneny, prevzaty (053).</summary>
    CustomerOrderAddingToQuickRelease = 130
    evTransitionItemsEshopChange = 131
    evTransitionItemsEshopAccept = 132
    ''' <summary>Nakup (053 pozadavky na objednani, ctlOrderRequests): nove polozky objednavek dodavatelum,
    ''' prijate polozky objednavek dodavatelum, automaticky vytvorene objednavky dodavatelum.</summary>
    NewSupplierOrderItems = 210
    SupplierOrderItemsReceived = 211
    NewPurchasingAuto = 212
    ''' <summary>Realizace objednavek (053 FrmVydejObjednavekInfo): prikaz k expedici vytvoren, vytisten.</summary>
    ExpedicniPrikaz_Vytvoren = 220
    ExpedicniPrikaz_Tisk_Provedeno = 221
    ''' <summary>Cenova akce ulozena (022 frmAkce).</summary>
    userACTION_OK_Akce_Produkty = 250
    ''' <summary>Uzavreni kosiku (016 BasketFinisher): objednavka s polozkami k vydeji, kosik predan k expedici.</summary>
    NE_TV_UD2 = 290
    WH_BASKET_EXPEDICE = 291
End Enum
End Namespace
