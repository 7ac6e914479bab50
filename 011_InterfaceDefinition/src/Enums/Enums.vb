' Shared enums for catalogue, e-shop, order, event and setting choices, passed as plain integers.
' Several enums give one value two names. Some make 0 a real member and others leave it unnamed,
' so what a new, unset field reads as depends on the enum.
Imports Microsoft.VisualBasic

Namespace Enums

    ''' <summary>
    ''' Levels run 1 to 4 from Manufacturer down to Item; None is -1 and 0 has no name.
    ''' </summary>
    Public Enum SelectorLevel
        None = -1
        Manufacturer = 1
        Model = 2
        Engine = 3
        Item = 4
    End Enum

    ''' <summary>
    ''' Negative codes are system states. Positive codes are grouped by prefix: USER from 1, NETCOM
    ''' from 101, NETPRINT from 201 and NETPHONE from 301. ESHOP starts at 1001, SHARED at 77001,
    ''' STOCK at 90001 and INTERFACE at 100001.
    ''' </summary>
    Public Enum Events
        _SYSTEMOFFLINE = -99
        _SYSTEMONLINE = -98
        _errraised = -9
        UnknownEvent_ = -1
        USER_Connect = 1
        USER_Disconnect = 2
        USER_StateChange = 3
        NETCOM_NewPublicMessage = 101
        NETCOM_NewPrivateMessage = 102
        NETCOM_NewSystemMessage = 103
        NETPRINT_DocumnetSpooled = 201
        NETPRINT_DocumnetPrinted = 202
        NETPRINT_PrintServiceBeginRestarting = 203
        ''' <summary>
        ''' This shares 203 with NETPRINT_PrintServiceBeginRestarting, so a receiver cannot tell the
        ''' start of a restart from its end by value. Only the failed end has its own code, 204.
        ''' </summary>
        NETPRINT_PrintServiceEndRestarting = NETPRINT_PrintServiceBeginRestarting
        NETPRINT_PrintServiceEndRestartingError = 204
        NETPRINT_AttmeptToRestartPrintServices = 205
        NETPRINT_DocumnetBeginPrint = 206
        NETPRINT_DocumnetEndPrint = 207
        NETPHONE_LineChangeState = 301
        NETPHONE_LineChangeUser = 302
        NETPHONE_NewMisedCall = 303
        NETPHONE_NewCallCompleted = 304
        ESHOP_NewOrderCreated = 1001
        ESHOP_CustomerLogIn = 1005
        ESHOP_CustomerLogOut = 1006
        SHARED_TaskAdded = 77001
        SHARED_TaskChanged = 77002
        SHARED_TaskDeleted = 77003
        SHARED_GlobalSettingsChanged = 77777
        SHARED_TradingTermsChanged = 77778
        OREDERS_NewCreated = 80001
        OREDERS_NewItemsToExpedition = 80002
        OREDERS_UserGetOrderToExpedition = 8003
        STOCK_NewReleaseCreated = 90001
        STOCK_NewReceiptCreated = 90002
        INTERFACE_MemoEdited = 100001
        INTERFACE_MemoDeleted = 100002
        ' Monitor
        PBXExtensionRequest = 2000
        UDRefresh = 80004
        Portals2XF1SPageNotifyLicence = 80005
    End Enum

    Public Enum EshopMode As Integer
        Running = 1
        Off = 2
        Maintenance = 3
    End Enum

    Public Enum AudaconProduct
        ServisniData = 1
        PracovniCasy = 2
        BodyGraphics = 3
    End Enum



    Public Enum TypSlevy
        _Nenastaveno = -1
        _Standardni = 0
        _PomerMOCMarze = 1
    End Enum

    Public Enum TypObjednavky
        _NA = -1
        Odberatele = 1
        uDodavatele = 2
    End Enum

    ''' <summary>
    ''' Bez is 0, so an unset payment field reads as Bez. Hotove below carries the same value 4 as
    ''' Hotovost.
    ''' </summary>
    Public Enum ObjednavkaPlatba
        Faktura = 1
        Paragon = 2
        Karta = 3
        Hotovost = 4
        DL = 5
        Bez = 0
        OnLine_Uhrada = 6
        ''' <summary>Platba v hotovosti (016 BasketFinisher).</summary>
        Hotove = Hotovost
    End Enum

    ''' <summary>
    ''' Bezna is 0, so an unset order kind reads as Bezna, and PrijemZbozi, Standard and NeroSet are
    ''' that same value. _NA (-1) and Neznámá (-2) are separate markers. Values are not in member
    ''' order and reach 500.
    ''' </summary>
    Public Enum DruhObjednavky
        _NA = -1
        Bezna = 0
        Skladova = 1
        SkladovaVyrobce = 6
        Intradenni = 2
        Osobni = 5
        Vyroba = 500
        Predzasilkova = 3
        Prislib = 4
        IntradayPodrizena = 7
        Reservation = 8
        Neznámá = -2
        BezneObjednani = 9
        OsobniOdber = 10
        Stazena = 11
        Sklad_CRATE = 12
        Programovani = 130
        ''' <summary>Bezna objednavka pro prijem zbozi (053 frmAutomateOrders, automaticke objednavky dodavatelum).</summary>
        PrijemZbozi = Bezna
        ''' <summary>Bezna objednavka, jak ji jmenuje uzavreni kosiku (016 BasketFinisher, frmFinishBasket: vychozi druh, nenastaveno).</summary>
        Standard = Bezna
        NeroSet = Bezna
    End Enum

    ''' <summary>
    ''' EDI dodavatelu, ktere se prihlasuji po strediscich (023 frmOdeslatObjednavky). Hodnoty lezi mimo
    ''' typy sluzeb 1 az 7 (EDIOnline.EdiWSTypes), se kterymi se porovnavaji.
    ''' </summary>
    Public Enum DodavatelEdiType
        MetelkaEDI = 20
        AutobonWs1 = 21
        AutoSourceWS = 22
        FTWebsystem = 23
        TecDocWsV2 = 24
    End Enum

    Public Enum PuvodObjednavky
        Eshop = 1
        EDI = 2
        EshopMaloobchod = 3
        EshopExterni = 4
    End Enum

    Public Enum VehicleType
        Car = 1
        Truck = 2
    End Enum

    Public Enum FuelType
        Other = -1
        Petrol = 1
        Diesel = 2
    End Enum

#Region "Core enums"
    ''' <summary>
    ''' No values are given, so Eshop is 0 and Service is 1; an unset LoginType reads as Eshop.
    ''' </summary>
    Public Enum LoginType
        Eshop
        Service
    End Enum

    Public Enum PriceType
        CachePrice = 1
        CustomerPrice = 2
    End Enum

    Public Enum PriceViewTypes
        ViewEndPrice = 1
        ViewCustomerPrice = 9 'Zobraz po sleve
        ViewFictivePrice = 999 'fiktivní
        View_End_Customer = 15 'Zobraz jen zákaznickou cenu
        HidePrices = 3
    End Enum
#End Region

    Public Enum PriorizedInformationSources
        _NA = -1
        SystemIfExistElseTecDoc = 1
        TecDocAllways = 2
    End Enum

    ''' <summary>
    ''' NA is -1 and no member is 0, so an unset value has no name.
    ''' </summary>
    Public Enum CatalogSearchLocation
        CodeOrTdCode = 1
        Name = 2
        CodeOnly = 99
        FullText = 100
        ID = 999
        IDOrigin = 9999
        OE = 99999
        EAN = 100000
        NA = -1
        CustomProductNumber = 3
    End Enum

    Public Enum Catalog2ViewModes
        _NA = -1
        viewPriorizedProducts = 1
        viewFullProductList = 2
    End Enum


    ''' <summary>
    ''' DefaultSetting is 0, which is also what an unset field holds.
    ''' </summary>
    Public Enum OrderNotAvailableItems
        DefaultSetting = 0
        OrderItems = 1
        DoNotOrderItems = 2
    End Enum

    ''' <summary>
    ''' These are numbered 0 to 18 in the same order as TecDocLanguages, so a value converts by
    ''' cast: CZ (0) becomes cs and UA (18) becomes ua. _NA (-1) has no match there and casts to an
    ''' unnamed -1.
    ''' </summary>
    Public Enum Languages
        CZ = 0
        PL = 1
        SK = 2
        EN = 3
        NL = 4
        DE = 5
        HU = 6
        RU = 7
        ET = 8
        LV = 9
        LT = 10
        AR = 11
        FR = 12
        IT = 13
        PT = 14
        RO = 15
        ES = 16
        TR = 17
        UA = 18
        _NA = -1
    End Enum


    Public Enum TecDocLanguages
        cs = 0
        pl = 1
        sk = 2
        en = 3
        nl = 4
        de = 5
        hu = 6
        ru = 7
        et = 8
        lv = 9
        lt = 10
        ar = 11
        fr = 12
        it = 13
        pt = 14
        ro = 15
        es = 16
        tr = 17
        ua = 18
    End Enum

    Public Enum SearchBoxTypes
        None = 0
        Both = 1
        TecDocOnly = 2
        SystemOnly = 3
        BothSeparated = 4
        BothSeparatedSystemFirst = 5
    End Enum

    Public Enum DeliveryNoteInvoiceStatus As Integer
        Err = -1
        None = 1
        Part = 2
        All = 3
    End Enum

    Public Enum SearchModeNumbers
        ALL = 0
        TecDoc = 1
        System = 2
    End Enum

    ''' <summary>
    ''' StartsWith is 0 and Equals is 3 here, but RALMETEC.SearchType has Equals at 0 and StartsWith
    ''' at 1. The two enums cannot be cast into each other.
    ''' </summary>
    Public Enum SearchModeTextPosition
        StartsWith = 0
        Contains = 1
        EndsWith = 2
        Equals = 3
        NA = -1
    End Enum

    Public Enum IxlezaWATImportUNIType As Integer
        CatalogNumberAndBrandName = 0
        _ITEMID = 1
        _NR_MOTONET = 2
    End Enum

    Public Enum EshopMobile
        NotMobile = 0
        Detect = 1
        OnlyMobile = 2
    End Enum


    Public Enum DetailMainSelectedTabID
        _Undefinded = -1
        Description = 0
        Replacements = 1
        Suppliers = 2
        PartsTD = 3
        Application = 4
        OE = 5
        PartsSys = 6
    End Enum

    Public Enum EshopCreditBoxMode
        NotSet = -1 '//fallback -> use global setting
        CreditOnly = 1 '//pouze obsah kreditu
        OverdueOnly = 2 '//pouze overdue
    End Enum

    Public Enum DocumentTypes
        _NA = 0
        Invoice = 1
        CreditNote = 2
        Receipt = 3
    End Enum

    Public Enum ExpedicniMoment
        Ihned = 1
        Kompletni = 2
    End Enum

    Public Enum SelbenixInvoiceRowColor
        Gainsboro = 0
        BlueViolet = 1
        Red = 2
        DarkOrange = 3
    End Enum

    Public Enum StockFilterDefaultSetting
        Forget_DefNotChecked = -1
        Forget_DefChecked = 1
        RememberCurrentSetting = 2
    End Enum

    ''' <summary>
    ''' SymbolImages is 0, so an unset field reads as SymbolImages, not UseGlobalSetting (-1).
    ''' </summary>
    Public Enum StockViewTypes
        UseGlobalSetting = -1
        SymbolImages = 0
        NumerTo5 = 5
        NumberTo10 = 10
        NumberTo100 = 100
        ViewAll = 1000
    End Enum

    ''' <summary>
    ''' No values are given, so Everybody is 0, Registered is 1 and NotRegistered is 2.
    ''' ModuleAvailability and RALMETECNews.NewsItemUserType number similar groups differently.
    ''' </summary>
    Public Enum CustomLinkType
        Everybody
        Registered
        NotRegistered
    End Enum

    ''' <summary>
    ''' No values are given, so A to E are 0 to 4.
    ''' </summary>
    Public Enum PellaNexStatus
        A
        B
        C
        D
        E
    End Enum

    ''' <summary>
    ''' MainMenu is 1 and the next four count on, SubmenuTop at 2 to SubmenuBottom at 5. TopMenu to
    ''' BottomMenu repeat those values, so 2 to 5 each have two names.
    ''' </summary>
    Public Enum CmsMenuCategory
        MainMenu = 1
        SubmenuTop
        SubmenuLeft
        SubmenuRight
        SubmenuBottom
        ' Names that 024's menu editor uses for the same menus.
        TopMenu = SubmenuTop
        LeftMenu = SubmenuLeft
        RightMenu = SubmenuRight
        BottomMenu = SubmenuBottom
    End Enum

    ''' <summary>
    ''' Only HomePage (1) and FreeArticle (99) are fixed. AboutUs to Career count on from 2 to 11,
    ''' so inserting a member among them changes the stored numbers of all later ones. About_Us,
    ''' Informations and User_Defined equal 2, 5 and 99.
    ''' </summary>
    Public Enum CmsPageCategory
        HomePage = 1
        AboutUs
        Contacts
        News
        Infos
        Products
        Partners
        Services
        Support
        Downloads
        Career
        FreeArticle = 99
        ' Names that 024's page editor uses for the same categories.
        About_Us = AboutUs
        Informations = Infos
        User_Defined = FreeArticle
    End Enum

    ''' <summary>
    ''' Nobody to RegisteredOnly are 0 to 2 and Everybody is 99, so an unset value reads as Nobody.
    ''' </summary>
    Public Enum ModuleAvailability
        Nobody
        NotRegisteredOnly
        RegisteredOnly
        Everybody = 99
    End Enum

    Public Enum TDConstGroupTreeSelection
        Classic
        Interactive
        Shortcuts
    End Enum

    Public Enum WebKatalogStartPage
        Login = -1
        WelcomePage = 1
    End Enum

    ''' <summary>
    ''' Value 8 is unused, and CatalogCarBody (11) is listed before 9 and 10.
    ''' </summary>
    Public Enum WebKatalogShowAfterLogin
        WelcomePage = 1
        CatalogTecDoc = 2
        CatalogACI = 3
        CatalogAllstar = 4
        CatalogService = 5
        CatalogDirect = 6
        CatalogUni = 7
        CatalogCarBody = 11
        CatalogMechanika = 9
        CatalogElektro = 10
    End Enum

    ''' <summary>
    ''' Minimum and _P1 are both 1, and Maximum is 10 with no _P10. _NA is 0, the value of an unset
    ''' field.
    ''' </summary>
    Public Enum ProductSelectionPriority
        _NA = 0
        Minimum = 1
        _P1 = 1
        _P2 = 2
        _P3 = 3
        _P4 = 4
        _P5 = 5
        _P6 = 6
        _P7 = 7
        _P8 = 8
        _P9 = 9
        Maximum = 10
    End Enum

    Public Enum LogoType
        None
        White
        Black
    End Enum

    Public Enum ActionItemsWebPosition
        Center = 0
        LeftColumn = 1
        RighColumn = 2
    End Enum

    Public Enum BannerItemsWebPosition
        Center = 0
        LeftColumn = 1
        RighColumn = 2
    End Enum

    ''' <summary>
    ''' _Global is 0, so an unset choice reads as _Global rather than Allow or Deny.
    ''' </summary>
    Public Enum AllowDenyEnum
        _Global = 0
        Allow = 1
        Deny = 2
    End Enum

    Public Enum MarketTypes
        B2B = 0
        B2C = 1
    End Enum

    Public Enum ShopCatalogueType
        NotSet = -1
        Mechanical = 1
        Electro = 2
    End Enum

    Public Enum CombineResultsOptions
        PrimaryTecDocItems = 1
        PrimarySystemItems = 2
    End Enum

    Public Enum PartnerCountryCodes
        POLAND = 172
    End Enum

    Public Enum LaximoDefaultViewMode
        Groups = 1
        Images = 2
    End Enum

    Public Enum StockControlTypes
        Undefined = 0
        StocksControl = 1
        DeliveryTimeControl = 2
        TwoStates = 3
    End Enum
#Region "Electro DB"

    ''' <summary>
    ''' OE sits at 99, apart from Group (1) and Product (2).
    ''' </summary>
    Public Enum ElectroItemType
        Group = 1
        Product = 2
        OE = 99
    End Enum

    Public Enum ElectroType
        Alternator = 1
        Starter = 2
        Kompresor = 3
    End Enum
#End Region

    Public Enum ItemViewTypes
        SimpleList = 1
        DetailList = 2
        Tiles = 3
        Carousel = 4
        ElectroProfi = 90
        ElectroHobby = 91
    End Enum

    ''' <summary>
    ''' _NA is 0, the default, while Err is -1, so an unset result does not read as an error.
    ''' </summary>
    Public Enum NewsletterRegistration
        _NA = 0
        Err = -1
        Added = 1
        Replaced = 2
        Removed = 3
    End Enum

    Public Enum PagerType
        Basic = 0
        TextViolet = 1
    End Enum

    Public Enum PageType
        Other = 0
        HomePage = 1
        LoginPage = 2
        CatalogPage = 3
    End Enum

    Public Enum RegisteredClientType
        BussinessPerson = 1
        PrivatePerson = 2
    End Enum

    ''' <summary>
    ''' Both named values are negative; no other number has a name here.
    ''' </summary>
    Public Enum ShipToAdress
        SameAsInvoice = -2
        Different = -1
    End Enum

    ''' <summary>
    ''' Values are 0, 6 and 10, listed out of order; other numbers have no name.
    ''' </summary>
    Public Enum TransportType
        NoTransportType = 0
        Zasilkovna = 10
        OsobniOdber = 6
    End Enum


    Public Enum XmlFeedType
        Zbozi = 1
        Heureka = 2
        NajNakupSK = 3


        'virtual modes
        HeurekaFromConfig = -1
    End Enum


End Namespace
