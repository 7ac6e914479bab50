' Holds one serializable object of per-user settings: partner and provider ids, display choices,
' search limits, currency and exchange-rate objects, per-product AuDaCon lists and assorted
' feature switches. Almost every member passes straight through to a backing field. The only
' behaviour lies in the starting values, in the null fallback of USER_TecDocLanguages, and in
' which fields take part in serialization. Four fields are marked NonSerialized and reached
' through get/set method pairs. They hold values only for the live instance and must be set again
' on a deserialized copy.
Imports InterfaceDefinition.RALMETEC.ZpetneListy

''' <summary>
''' Formatters that honour Serializable copy every field except those marked NonSerialized. Any
''' non-null value stored in a field, such as ProviderProvozovna, the currency objects,
''' DeliveryTimes2CustomerList or StockViewSettingUser, must be of a serializable type for that copy
''' to succeed.
''' </summary>
<Serializable()> _
Public Class UserSettingClass
''' <summary>
''' Ids start at -1 rather than 0, so code can tell an id that was never assigned from one set to 0
''' or above.
''' </summary>
Private _IDPartner As Integer = -1
Public Property IDPartner() As Integer
    Get
        Return _IDPartner
    End Get
    Set(ByVal value As Integer)
        _IDPartner = value
    End Set
End Property


Private _IDProvozovna As Integer = -1
Public Property IDProvozovna() As Integer
    Get
        Return _IDProvozovna
    End Get
    Set(ByVal value As Integer)
        _IDProvozovna = value
    End Set
End Property

Private _ProviderIDProvozovna As Integer = -1
Public Property ProviderIDProvozovna() As Integer
    Get
        Return _ProviderIDProvozovna
    End Get
    Set(ByVal value As Integer)
        _ProviderIDProvozovna = value
    End Set
End Property
''' <summary>
''' Starts as Nothing, so readers must handle the unassigned case before using its members.
''' </summary>
Private _ProviderProvozovna As ProviderProvozovna = Nothing
Public Property ProviderProvozovna() As ProviderProvozovna
    Get
        Return _ProviderProvozovna
    End Get
    Set(ByVal value As ProviderProvozovna)
        _ProviderProvozovna = value
    End Set
End Property


''' <summary>
''' Long rather than Integer, but with the same -1 starting value as the Integer ids.
''' </summary>
Private _IDService As Long = -1
Public Property IDService() As Long
    Get
        Return _IDService
    End Get
    Set(ByVal value As Long)
        _IDService = value
    End Set
End Property
Public Property IDServiceUser As Long = -1
''' <summary>
''' Has no initializer, so Roles is Nothing until a list is assigned. Check for Nothing before
''' calling Contains or iterating.
''' </summary>
Public Property Roles As List(Of String)
''' <summary>
''' The provider ids follow the -1 convention. ProviderNazevStrediska starts as an empty string
''' rather than Nothing.
''' </summary>
Public Property ProviderIDSklad As Integer = -1
Public Property ProviderIDStredisko As Integer = -1
Public Property ProviderNazevStrediska As String = ""
''' <summary>
''' Each view switch starts False until a setter turns it on.
''' </summary>
Private iUSER_ViewDiscount As Boolean = False
Private iUSER_ViewInvoices As Boolean = False
Private iUSER_ViewOrders As Boolean = False
Private iUSER_ViewSellInfo As Boolean = False
Private iUSER_ViewMechanicItemDetails As Boolean = False
Private iUSER_ViewTypeStock As Enums.StockViewTypes = Enums.StockViewTypes.SymbolImages
Private iUSER_ViewTypePrices As Enums.PriceViewTypes = Enums.PriceViewTypes.ViewEndPrice
''' <summary>
''' The page size starts at 25. The setter accepts any Integer, including 0 or negative values.
''' </summary>
Private iUSER_ViewPageSize As Integer = 25
''' <summary>
''' No initializers: iUSER_ViewTecDocOther starts False and iUSER_TecDocLanguages starts Nothing.
''' The USER_TecDocLanguages getter turns that Nothing into "".
''' </summary>
Private iUSER_ViewTecDocOther As Boolean
Private iUSER_TecDocLanguages As String
Private iUSER_ExpandMarks As Boolean = False
Private iUSER_ViewItemType As Enums.ItemViewTypes = Enums.ItemViewTypes.DetailList
''' <summary>
''' No initializer, so StockControlType starts at the enum's zero value.
''' </summary>
Public Property StockControlType As Enums.StockControlTypes
Private iUSER_ViewSubstitutionsType As Enums.ItemViewTypes = Enums.ItemViewTypes.DetailList
Private iInfoSection_BonusSystem As Boolean = False
Private iLockDayDiscount As Boolean = False
Private iViewGroupNumberOnElectro As Boolean = False
Private iDefViewAllManu As Boolean = True ' puvodne False ale omezuje search
''' <summary>
''' Login, password, name and address strings start as empty strings, so length or equality checks
''' need no null test unless a caller assigns Nothing.
''' </summary>
Private iLogin As String = ""
Private iPassword As String = ""
Private iPassword2 As String = ""
Private iNazevSidlo As String = ""
Private iZaraditJako As String = ""
Private iNazevProvozovna As String = ""
Private iAdresaSidlo As String = ""
Private iAdresaProvozovna As String = ""
''' <summary>
''' The currency and exchange-rate objects start as Nothing until assigned.
''' </summary>
Private iDefaultCurrency As RALMETECCurrency.CurrencyInfo
Private iPaymentCurrency As RALMETECCurrency.CurrencyInfo
Private iExchangeRate As RALMETECCurrency.ExchnageRate
Private iSearchRequestLimited As Boolean = False
Private iSearchRequestLimitPermanentBlock As Boolean = False
''' <summary>
''' The daily limit starts at 30, and its setter applies no bounds.
''' </summary>
Private iSearchRequestLimitPerDay As Integer = 30
Private iLocalizationLanguage As Enums.Languages = Enums.Languages.CZ
Private iSupervisorMode As Boolean = False
Private iAuDaConLicenceNumber As String = ""
Private iAuDaConLicenceHash As String = ""
Private iAuDaConLicenced As Boolean = False
Private iAuDaConCatalogManufacturer As Integer = 37
Private iAuDaConCatalogModel As Integer = 2034
Private iAuDaConCatalogEngine As Integer = 10486
Private iOrderConfirmTradingTerms As Boolean = True
Public Property OrderNotAllowed As Boolean = False
Private iApsiViceDodavatelu As Boolean = False
Private iApsiViceDodavateluSelectedPartner As Integer = -1
''' <summary>
''' These nullable Booleans start as Nothing, a third state besides True and False. Readers must use
''' HasValue or GetValueOrDefault instead of treating them as plain Booleans.
''' </summary>
Public Property ShowTecDocParams As Boolean? = Nothing
Public Property ShowTecDocMarks As Boolean? = Nothing
Public Property Basket_ShowAddItem As Boolean? = Nothing
Public Property Basket_ShowImportItems As Boolean? = Nothing
Public Property Order_ShowOrderType As Boolean? = Nothing
Public Property Order_ShowNotOnStock As Boolean? = Nothing
Public Property Order_ShowStock As Boolean? = Nothing
Public Property Order_ShowDelivery As Boolean? = Nothing
''' <summary>
''' IDDoprava and BannerCategory start at -1 and Additional_Margin at 0.
''' </summary>
Public Property IDDoprava As Integer = -1
''' <summary>
''' Each instance builds its own DeliveryTimes2CustomerList, so two settings objects share a list
''' only if a caller assigns the same one.
''' </summary>
Public Property DeliveryTimes2Customer As New RALMETEC.DeliveryTimes2CustomerList
Public Property BannerCategory As Integer = -1
Public Property Additional_Margin As Double = 0
''' <summary>
''' Starts True and is reached only through getSwitchMarginPrice and setSwitchMarginPrice.
''' </summary>
Private SwitchMarginPrice As Boolean = True
Private iWebRegistration As Boolean = False
''' <summary>
''' Excluded from serialization. A formatter that bypasses constructors does not run this
''' initializer on a deserialized copy. PellanexSklady then comes back as Nothing instead of a
''' three-element array (indexes 0 to 2) and must be set again.
''' </summary>
<NonSerialized()> _
Private PellanexSklady() As Integer = New Integer(2) {}
''' <summary>
''' Also excluded from serialization, so it reads 0 on a deserialized copy until setAPPLBLockLevel
''' is called.
''' </summary>
<NonSerialized()> _
Private APPLBLockLevel As Integer = 0
''' <summary>
''' Excluded from serialization, so a deserialized copy reports False until setRememberLogin is
''' called.
''' </summary>
<NonSerialized()> _
Private _RememberLogin As Boolean = False
''' <summary>
''' Not serialized and has no initializer, so it is Nothing both on a new instance and on a
''' deserialized copy.
''' </summary>
<NonSerialized()> _
Private _CountryInfo As RALMETECCurrency.CountryInfo

''' <summary>
''' These values use method pairs rather than properties, so serializers that walk public
''' properties, such as XmlSerializer, skip them as well.
''' </summary>
Public Function getCountryInfo() As RALMETECCurrency.CountryInfo
    Return _CountryInfo
End Function

Public Sub setCountryInfo(value As RALMETECCurrency.CountryInfo)
    _CountryInfo = value
End Sub

Public Function getRememberLogin() As Boolean
    Return _RememberLogin
End Function
Public Sub setRememberLogin(value As Boolean)
    _RememberLogin = value
End Sub
Public Function getAPPLBLockLevel() As Integer
    Return APPLBLockLevel
End Function
Public Sub setAPPLBLockLevel(ByVal value As Integer)
    APPLBLockLevel = value
End Sub
''' <summary>
''' Returns the stored array itself, not a copy, so writing to its elements changes this object's
''' state.
''' </summary>
Public Function getPellanexSklady() As Integer()
    Return PellanexSklady
End Function
Public Sub setPellanexSklady(ByVal value As Integer())
    PellanexSklady = value
End Sub
Public Function getSwitchMarginPrice() As Boolean
    Return SwitchMarginPrice
End Function
Public Sub setSwitchMarginPrice(ByVal value As Boolean)
    SwitchMarginPrice = value
End Sub

Public Function GetWebRegistration() As Boolean
    Return iWebRegistration
End Function
Public Sub SetWebRegistration(ByVal value As Boolean)
    iWebRegistration = value
End Sub
''' <summary>
''' Each of these properties reads and writes only its matching backing field, with no checks or
''' side effects.
''' </summary>
Public Property USER_ViewDiscount() As Boolean
    Get
        Return iUSER_ViewDiscount
    End Get
    Set(ByVal value As Boolean)
        iUSER_ViewDiscount = value
    End Set
End Property
Public Property USER_ViewInvoices() As Boolean
    Get
        Return iUSER_ViewInvoices
    End Get
    Set(ByVal value As Boolean)
        iUSER_ViewInvoices = value
    End Set
End Property
Public Property USER_ViewMechanicItemDetails() As Boolean
    Get
        Return iUSER_ViewMechanicItemDetails
    End Get
    Set(ByVal value As Boolean)
        iUSER_ViewMechanicItemDetails = value
    End Set
End Property
Public Property USER_ViewOrders() As Boolean
    Get
        Return iUSER_ViewOrders
    End Get
    Set(ByVal value As Boolean)
        iUSER_ViewOrders = value
    End Set
End Property
Public Property USER_ViewSellInfo() As Boolean
    Get
        Return iUSER_ViewSellInfo
    End Get
    Set(ByVal value As Boolean)
        iUSER_ViewSellInfo = value
    End Set
End Property
Public Property InfoSection_BonusSystem() As Boolean
    Get
        Return iInfoSection_BonusSystem
    End Get
    Set(ByVal value As Boolean)
        iInfoSection_BonusSystem = value
    End Set
End Property
Public Property USER_ViewTypeStock() As Enums.StockViewTypes
    Get
        Return iUSER_ViewTypeStock
    End Get
    Set(ByVal value As Enums.StockViewTypes)
        iUSER_ViewTypeStock = value
    End Set
End Property
Public Property USER_ViewTypePrices() As Enums.PriceViewTypes
    Get
        Return iUSER_ViewTypePrices
    End Get
    Set(ByVal value As Enums.PriceViewTypes)
        iUSER_ViewTypePrices = value
    End Set
End Property
Public Property USER_ViewTecDocOther() As Boolean
    Get
        Return iUSER_ViewTecDocOther
    End Get
    Set(ByVal value As Boolean)
        iUSER_ViewTecDocOther = value
    End Set
End Property

''' <summary>
''' IIf evaluates both branches and returns Object, which is converted back to String. When the
''' field is Nothing the getter yields "", so readers never see Nothing here, although the setter
''' still stores Nothing as given.
''' </summary>
Public Property USER_TecDocLanguages() As String
    Get
        Return IIf(iUSER_TecDocLanguages Is Nothing, "", iUSER_TecDocLanguages)
    End Get
    Set(ByVal value As String)
        iUSER_TecDocLanguages = value
    End Set
End Property
Public Property USER_ExpandMarks() As Boolean
    Get
        Return iUSER_ExpandMarks
    End Get
    Set(ByVal value As Boolean)
        iUSER_ExpandMarks = value
    End Set
End Property

Public Property USER_ViewPageSize() As Integer
    Get
        Return iUSER_ViewPageSize
    End Get
    Set(ByVal value As Integer)
        iUSER_ViewPageSize = value
    End Set
End Property
Public Property USER_ViewItemType() As Enums.ItemViewTypes
    Get
        Return iUSER_ViewItemType
    End Get
    Set(ByVal value As Enums.ItemViewTypes)
        iUSER_ViewItemType = value
    End Set
End Property
''' <summary>
''' The electro item view starts as ElectroProfi, independent of USER_ViewItemType, which starts as
''' DetailList.
''' </summary>
Private _USER_ViewItemTypeElectro As Enums.ItemViewTypes = Enums.ItemViewTypes.ElectroProfi
Public Property USER_ViewItemTypeElectro() As Enums.ItemViewTypes
    Get
        Return _USER_ViewItemTypeElectro
    End Get
    Set(ByVal value As Enums.ItemViewTypes)
        _USER_ViewItemTypeElectro = value
    End Set
End Property
Public Property USER_ViewSubstitutionsType() As Enums.ItemViewTypes
    Get
        Return iUSER_ViewSubstitutionsType
    End Get
    Set(ByVal value As Enums.ItemViewTypes)
        iUSER_ViewSubstitutionsType = value
    End Set
End Property
Public Property Login() As String
    Get
        Return iLogin
    End Get
    Set(ByVal value As String)
        iLogin = value
    End Set
End Property
Public Property Password() As String
    Get
        Return iPassword
    End Get
    Set(ByVal value As String)
        iPassword = value
    End Set
End Property
Public Property Password2() As String
    Get
        Return iPassword2
    End Get
    Set(ByVal value As String)
        iPassword2 = value
    End Set
End Property
Public Property NazevSidlo() As String
    Get
        Return iNazevSidlo
    End Get
    Set(ByVal value As String)
        iNazevSidlo = value
    End Set
End Property
Public Property ZaraditJako() As String
    Get
        Return iZaraditJako
    End Get
    Set(ByVal value As String)
        iZaraditJako = value
    End Set
End Property
Public Property NazevProvozovna() As String
    Get
        Return iNazevProvozovna
    End Get
    Set(ByVal value As String)
        iNazevProvozovna = value
    End Set
End Property
Public Property AdresaSidlo() As String
    Get
        Return iAdresaSidlo
    End Get
    Set(ByVal value As String)
        iAdresaSidlo = value
    End Set
End Property
Public Property AdresaProvozovna() As String
    Get
        Return iAdresaProvozovna
    End Get
    Set(ByVal value As String)
        iAdresaProvozovna = value
    End Set
End Property
Public Property CurrencyDefault() As RALMETECCurrency.CurrencyInfo
    Get
        Return iDefaultCurrency
    End Get
    Set(ByVal value As RALMETECCurrency.CurrencyInfo)
        iDefaultCurrency = value
    End Set
End Property
Public Property CurrencyOfPayment() As RALMETECCurrency.CurrencyInfo
    Get
        Return iPaymentCurrency
    End Get
    Set(ByVal value As RALMETECCurrency.CurrencyInfo)
        iPaymentCurrency = value
    End Set
End Property
Public Property ExchangeRate() As RALMETECCurrency.ExchnageRate
    Get
        Return iExchangeRate
    End Get
    Set(ByVal value As RALMETECCurrency.ExchnageRate)
        iExchangeRate = value
    End Set
End Property

Public Property DefViewAllManu() As Boolean
    Get
        Return iDefViewAllManu
    End Get
    Set(ByVal value As Boolean)
        iDefViewAllManu = value
    End Set
End Property
Public Property SearchRequestLimited() As Boolean
    Get
        Return iSearchRequestLimited
    End Get
    Set(ByVal value As Boolean)
        iSearchRequestLimited = value
    End Set
End Property
Public Property LockDayDiscount() As Boolean
    Get
        Return iLockDayDiscount
    End Get
    Set(ByVal value As Boolean)
        iLockDayDiscount = value
    End Set
End Property
Public Property SearchRequestLimitPermanentBlock() As Boolean
    Get
        Return iSearchRequestLimitPermanentBlock
    End Get
    Set(ByVal value As Boolean)
        iSearchRequestLimitPermanentBlock = value
    End Set
End Property
Public Property SearchRequestLimitPerDay() As Integer
    Get
        Return iSearchRequestLimitPerDay
    End Get
    Set(ByVal value As Integer)
        iSearchRequestLimitPerDay = value
    End Set
End Property
Public Property LocalizationLanguage() As Enums.Languages
    Get
        Return iLocalizationLanguage
    End Get
    Set(ByVal value As Enums.Languages)
        iLocalizationLanguage = value
    End Set
End Property

Public Property ViewGroupNumberOnElectro() As Boolean
    Get
        Return iViewGroupNumberOnElectro
    End Get
    Set(ByVal value As Boolean)
        iViewGroupNumberOnElectro = value
    End Set
End Property

Public Property SupervisorMode() As Boolean
    Get
        Return iSupervisorMode
    End Get
    Set(ByVal value As Boolean)
        iSupervisorMode = value
    End Set
End Property


''' <summary>
''' Each SortedList keyed by Enums.AudaconProduct holds at most one value per product, kept in enum
''' order. Add with an existing key throws, while the indexer overwrites. Getters return the live
''' list, so callers change this object's state directly, and a setter may replace the list with
''' Nothing.
''' </summary>
Private _AuDaConUrl As New SortedList(Of Enums.AudaconProduct, String)
Public Property AuDaConUrl() As SortedList(Of Enums.AudaconProduct, String)
    Get
        Return _AuDaConUrl
    End Get
    Set(ByVal value As SortedList(Of Enums.AudaconProduct, String))
        _AuDaConUrl = value
    End Set
End Property

Private _AuDaConTecRMIUrl As New SortedList(Of Enums.AudaconProduct, String)
Public Property AuDaConTecRMIUrl() As SortedList(Of Enums.AudaconProduct, String)
    Get
        Return _AuDaConTecRMIUrl
    End Get
    Set(ByVal value As SortedList(Of Enums.AudaconProduct, String))
        _AuDaConTecRMIUrl = value
    End Set
End Property


Private _AuDaConLicenceNumber As New SortedList(Of Enums.AudaconProduct, String)
Public Property AuDaConLicenceNumber() As SortedList(Of Enums.AudaconProduct, String)
    Get
        Return _AuDaConLicenceNumber
    End Get
    Set(ByVal value As SortedList(Of Enums.AudaconProduct, String))
        _AuDaConLicenceNumber = value
    End Set
End Property

Private _AuDaConLicenceHash As New SortedList(Of Enums.AudaconProduct, String)
Public Property AuDaConLicenceHash() As SortedList(Of Enums.AudaconProduct, String)
    Get
        Return _AuDaConLicenceHash
    End Get
    Set(ByVal value As SortedList(Of Enums.AudaconProduct, String))
        _AuDaConLicenceHash = value
    End Set
End Property


Private _AuDaConLicenced As New SortedList(Of Enums.AudaconProduct, Boolean)
Public Property AuDaConLicenced() As SortedList(Of Enums.AudaconProduct, Boolean)
    Get
        Return _AuDaConLicenced
    End Get
    Set(ByVal value As SortedList(Of Enums.AudaconProduct, Boolean))
        _AuDaConLicenced = value
    End Set
End Property

Private _AuDaConLanguage As New SortedList(Of Enums.AudaconProduct, String)
Public Property AuDaConLanguage() As SortedList(Of Enums.AudaconProduct, String)
    Get
        Return _AuDaConLanguage
    End Get
    Set(ByVal value As SortedList(Of Enums.AudaconProduct, String))
        _AuDaConLanguage = value
    End Set
End Property

''' <summary>
''' A single string shared by all products, unlike the keyed lists around it. It starts as "cz".
''' </summary>
Private _AuDaConCountry As String = "cz"
Public Property AuDaConCountry() As String
    Get
        Return _AuDaConCountry
    End Get
    Set(ByVal value As String)
        _AuDaConCountry = value
    End Set
End Property

Private _AuDaConCompanyName As New SortedList(Of Enums.AudaconProduct, String)
Public Property AuDaConCompanyName() As SortedList(Of Enums.AudaconProduct, String)
    Get
        Return _AuDaConCompanyName
    End Get
    Set(ByVal value As SortedList(Of Enums.AudaconProduct, String))
        _AuDaConCompanyName = value
    End Set
End Property


Private _AuDaConUserName As New SortedList(Of Enums.AudaconProduct, String)
Public Property AuDaConUserName() As SortedList(Of Enums.AudaconProduct, String)
    Get
        Return _AuDaConUserName
    End Get
    Set(ByVal value As SortedList(Of Enums.AudaconProduct, String))
        _AuDaConUserName = value
    End Set
End Property

Private _AuDaConPassword As New SortedList(Of Enums.AudaconProduct, String)
Public Property AuDaConPassword() As SortedList(Of Enums.AudaconProduct, String)
    Get
        Return _AuDaConPassword
    End Get
    Set(ByVal value As SortedList(Of Enums.AudaconProduct, String))
        _AuDaConPassword = value
    End Set
End Property

''' <summary>
''' The catalog selections start at 0, and their setters accept any Integer.
''' </summary>
Private _AuDaConCatalogManufacturer As Integer = 0
Public Property AuDaConCatalogManufacturer() As Integer
    Get
        Return _AuDaConCatalogManufacturer
    End Get
    Set(ByVal value As Integer)
        _AuDaConCatalogManufacturer = value
    End Set
End Property


Private _AuDaConCatalogModel As Integer = 0
Public Property AuDaConCatalogModel() As Integer
    Get
        Return _AuDaConCatalogModel
    End Get
    Set(ByVal value As Integer)
        _AuDaConCatalogModel = value
    End Set
End Property

Private _AuDaConCatalogEngine As Integer = 0
Public Property AuDaConCatalogEngine() As Integer
    Get
        Return _AuDaConCatalogEngine
    End Get
    Set(ByVal value As Integer)
        _AuDaConCatalogEngine = value
    End Set
End Property

''' <summary>
''' Backed by iOrderConfirmTradingTerms, which starts True.
''' </summary>
Public Property OrderConfirmTradinTerms() As Boolean
    Get
        Return iOrderConfirmTradingTerms
    End Get
    Set(ByVal value As Boolean)
        iOrderConfirmTradingTerms = value
    End Set
End Property
Public Property ApsiViceDodavatelu() As Boolean
    Get
        Return iApsiViceDodavatelu
    End Get
    Set(ByVal value As Boolean)
        iApsiViceDodavatelu = value
    End Set
End Property

''' <summary>
''' Starts at -1, like the other ids.
''' </summary>
Public Property ApsiViceDodavateluSelectedPartner() As Integer
    Get
        Return iApsiViceDodavateluSelectedPartner
    End Get
    Set(ByVal value As Integer)
        iApsiViceDodavateluSelectedPartner = value
    End Set
End Property


''' <summary>
''' Rights start as None until a value is assigned.
''' </summary>
Private _ZpetneListyRights As RALMETEC.ZpetneListy.Enums.Rights = RALMETEC.ZpetneListy.Enums.Rights.None
Public Property ZpetneListyRights() As RALMETEC.ZpetneListy.Enums.Rights
    Get
        Return _ZpetneListyRights
    End Get
    Set(ByVal value As RALMETEC.ZpetneListy.Enums.Rights)
        _ZpetneListyRights = value
    End Set
End Property

Private _StromUniDilu As Integer = 0
Public Property StromUniDilu() As Integer
    Get
        Return _StromUniDilu
    End Get
    Set(ByVal value As Integer)
        _StromUniDilu = value
    End Set
End Property

''' <summary>
''' Each instance creates its own StockViewSettingUser, so StockSetting is never Nothing unless a
''' caller assigns Nothing.
''' </summary>
Private _StockSetting As StockViewSettingUser = New StockViewSettingUser
Public Property StockSetting() As StockViewSettingUser
    Get
        Return _StockSetting
    End Get
    Set(ByVal value As StockViewSettingUser)
        _StockSetting = value
    End Set
End Property

Private _ShowDPH As Boolean = True ' Pro indonesii schováváme DPH
Public Property ShowDPH() As Boolean
    Get
        Return _ShowDPH
    End Get
    Set(ByVal value As Boolean)
        _ShowDPH = value
    End Set
End Property
End Class
