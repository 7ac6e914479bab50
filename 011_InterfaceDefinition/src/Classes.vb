' Gives each database setting a fixed numeric code in SettingsCodes, and gives the setting keys
' that are serialized for translations their own smaller enum, SettingsCodesLang. Every member has
' an explicit value, so the number identifies a setting, not the member's name or position.
' Renaming a member keeps its key. Changing a value points the member at a different setting.
Imports System
Imports System.ServiceModel

''' <summary>
''' Declared As Long because several codes exceed the Integer range. For example,
''' VATCalculationForeign = 6009090001 is above Int32.MaxValue (2147483647), so with an Integer base
''' type those constants would not compile. Members are not listed in numeric order and the values
''' have wide gaps. Choose a new code by checking the existing values, not by taking the number
''' after the last line.
''' </summary>
Public Enum SettingsCodes As Long
    'toto je enum, kde je dostupny vycet vsech kodu nastaveni v ramci DB
    BaseMaturityWireTransfer = 5
    CurrencyDefault = 8
    SaveDebtsToInvoice = 28
    SaveBonusPointsToInvoice = 29
    Eshop_ObchodniPodminky = 777
    Eshop_DodaciPodminky = 778
    Eshop_ReklamacniRad = 779
    DisableAccountPrint_Paragon = 910
    DisableAccountPrint_Faktura = 911
    DisableAccountPrint_Dobropis = 912
    DisableAccountPrint_Proforma = 913
    Statistics_Special_ProdejePL = 70001
    MarginVerifyPercent = 100272
    CorrectionPaymentConfimationType = 100771
    Eshop_ZpetneListy_Rights = 200400
    Eshop_Basket_ShowAddItem = 500001
    Eshop_Basket_ShowImportItems = 500002
    Eshop_Order_ShowOrderType = 500101
    Eshop_Order_ShowNotOnStock = 500102
    Eshop_Order_ShowStock = 500103
    Eshop_Order_ShowDelivery = 500104
    Eshop_Display_BoxCallback = 500201
    ''' <summary>
    ''' This run of consecutive values starts at 20000001. Each number is assigned by hand, so a
    ''' member inserted here needs its own explicit value that no other member already uses.
    ''' </summary>
    Eshop_CatalogItemNumberViewMode = 20000001
    Eshop_CatalogItemSupplierViewMode = 20000002
    Eshop_CatalogItemSupplierAlternateTextShort = 20000003
    Eshop_CatalogItemSupplierAlternateTextLong = 20000004
    Eshop_DefaultProvozovnaID = 20000006
    Eshop_DefaultBranchID = 20000007
    Eshop_DefaultStockID = 20000008
    Eshop_VisualStyle = 20000009
    Eshop_NumberOfItemsDetail = 20000010
    Eshop_Stocks_ShowStock1Status = 20000011
    Eshop_Stocks_ShowStock2Status = 20000012
    Eshop_Stocks_ShowStock3Status = 20000013
    Eshop_Stocks_IDStock1 = 20000014
    Eshop_Stocks_IDStock2 = 20000015
    Eshop_Stocks_IDStock3 = 20000016
    Eshop_UseTecDoc = 20000017
    Eshop_PageAfterLogin = 20000018
    Eshop_SMTP_Server = 20000019
    Eshop_SMTP_ServerPort = 20000020
    Eshop_SMTP_UseSMTPSSL = 20000021
    Eshop_SMTP_ServerLogin = 20000022
    Eshop_SMTP_ServerPass = 20000023
    Eshop_SMTP_ServerMailFrom = 20000024
    Eshop_EmailSubject = 20000025
    Eshop_EmailText = 20000026
    Eshop_Name = 20000027
    Eshop_AllowFreeLogin = 20000028
    Eshop_ShowRegistrationLink = 20000029
    Eshop_AllowRestorePassword = 20000030
    Eshop_ShowGroupNumbersInElectroCatalog = 20000031
    ''' <summary>
    ''' Eshop_Url jumps to 20000101, leaving room between it and the 200000xx block above.
    ''' Declaration order still has no effect on any value.
    ''' </summary>
    Eshop_Url = 20000101
    VATSource = 51129081
    Warehouse_LocationSystem = 70000001
    Warehouse_MinMaxPriority = 70000002
    Warehouse_PositionPattern = 70000003
    Warehouse_LocationLevel = 70010101
    PenaltyInvoicePercent = 80000001
    UpdateCustomerPriceOnDelivery = 109909129
    RequireRightForPriceChange = 109909131
    Eshop_ViewDiscount = 200000290
    Eshop_ViewOrders = 700100025
    Eshop_ViewInvoices = 700100026
    Eshop_ViewSellInfo = 700100027
    Eshop_ViewMechanicalItemsDetail = 700100028
    Eshop_UseIPBlacklist = 700100031
    Eshop_AccountLock_Use = 700100032
    Eshop_AccountLock_PermanentLock = 700100033
    Eshop_AccountLock_NumberOfSearches = 700100034
    Eshop_ProviderEmailSend = 700100035
    Eshop_ProviderEmail = 700100036
    Eshop_ProviderEmailSendByBranch = 700100037
    Eshop_ProviderErrorEmail = 700100038
    Eshop_ViewBonusInfo = 700100050
    Eshop_DefaultSearchType = 700100070
    Eshop_DefaultSearchTypeAll = 700100071
    Eshop_ShowTecDocMarks = 700100075
    Eshop_ShowTecDocParams = 700100076
    Eshop_Stocks_ViewType = 700100077
    Eshop_Stocks_ControlType = 700100078
    Eshop_Stocks_ViewDistrubutionStocks = 700100079
    Eshop_Delivery_Default = 700100100
    Eshop_InfoMessageAboutPriceInGridAndDetail = 700100200
    FrmNovecislo_User_OpenNewCard = 910012808
    FrmKarta_Oem_User_LastUsedName = 910012809
    Order_SplitItems = 920000001
    Order_SplitItemsGcpOnly = 920000002
    Basket_UseSellOff = 920000100
    ZpetneListy_PotlacitOdkup = 920000200
    LogoAdditional1 = 920000300
    LogoAdditional1Tooltip = 920000301
    LogoAdditional1Link = 920000302
    LogoAdditional2 = 920000310
    LogoAdditional2Tooltip = 920000311
    LogoAdditional2Link = 920000312
    ''' <summary>
    ''' These three registration defaults, 700100101 to 700100103, continue numerically from
    ''' Eshop_Delivery_Default = 700100100. They are declared after the 920000xxx codes, which shows
    ''' that position in the list does not affect the values.
    ''' </summary>
    Eshop_CustomerRegistration_DefaultBranch = 700100101
    Eshop_CustomerRegistration_DefaultWarehouse = 700100102
    Eshop_CustomerRegistration_DefaultPriceLevel = 700100103
    Eshop_Registration_DefaultGridItemList = 700500100
    SklikConversionCodeBeforeOrder = 921000100
    SklikRetargetingID = 921000101
    ZboziConversionCode = 921000102
    SklikConversionCodeBeforeOrderv2 = 921000103
    ShowMOCInSmallCart = 610000000
    HideOrderNote = 610000001
    DisableDeliveryNoteAsPayment = 610000002
    GoogleTagManagerScript = 610000010
    GoogleRemarketingScript = 610000020
    GoogleAnalyticsScript = 610000025
    GoogleConversionScript = 610000026
    EnforceOrderConfirmTradingTerms = 610000030
    XmlFeedProperties = 610000040
    IgnoreToleranceDaysLimitWhenInDebt = 610000100
    isCountryRequired = 610000105
    isDeliveryNotesInvoiceStatusRequired = 610000106
    HideRegisterConfirmLinkInEmail = 610000110
    CustomAfterRegistrationEmail = 610000115
    SuggestedItemBeforeAddingToCart = 610000120
    LockedInvoicesOnly = 610000130
    ParseDeliveryInfoInNote = 610000140
    ''' <summary>
    ''' From here the values have ten or more digits and fit only because the enum is Long.
    ''' Converting one of these members with CInt would raise an OverflowException, since Visual
    ''' Basic checks integer overflow by default.
    ''' </summary>
    VATCalculationForeign = 6009090001
    AutomaticAccountingEnabled = 6009090005
    DocumentsCountryModel = 6009090015
    CountryModel = 6009090025
    MicrosoftBINGClientID = 6009090031
    MicrosoftBINGClientSecret = 6009090032
    DefaultLanguage = 6009090120
    ''' <summary>
    ''' At eleven digits, 60090900050 is the largest value in the enum, yet it is still far below
    ''' the Long limit of about 9.22 × 10^18.
    ''' </summary>
    VariableSymbolSingleMode = 60090900050
End Enum

''' <summary>
''' Integer is enough here because the largest key, 920000104, is below 2147483647. The five values
''' run consecutively from 920000100 to 920000104.
''' </summary>
Public Enum SettingsCodesLang As Integer
    'klice do tabulky nastaveni, ktere se serializuji pri prekladech
    Order_OrderType_Normal = 920000100
    Order_OrderType_Stock = 920000101
    Order_OrderType_StockProducer = 920000102
    Order_OrderType_Personal = 920000103
    Order_OrderType_Intra = 920000104
End Enum
