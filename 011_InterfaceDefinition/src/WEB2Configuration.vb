' Holds one shop's whole configuration as a plain settings object, where each property's
' initializer supplies its default so a bare New yields a complete default setup. GetConfiguration
' builds that default first and replaces it with the loader's result only when the given file
' exists. GetDefaultConfiguration skips the file entirely. A few read-only or custom properties
' derive their value at read time instead of storing it: two display titles that fall back to
' fixed text, CmsEnabled overridden by the version settings, the TecDoc language list built from
' country flags, and one flag read from the application's appSettings rather than from this
' object.
Imports System.Configuration

Public Class WEB2Configuration

    ''' <summary>
    ''' Initializers run on every New, so both GetDefaultConfiguration and the missing-file branch
    ''' of GetConfiguration start from exactly these values.
    ''' </summary>
    Property ConnectorType As ConnectorTypes = ConnectorTypes.IxleZa
    Property MarketType As Enums.MarketTypes = Enums.MarketTypes.B2B
    Property ShopAsCatalog As Boolean = False

    ''' <summary>
    ''' Builds a fresh instance on every read with nothing cached, so a caller that changes the
    ''' returned object does not affect what later callers get.
    ''' </summary>
    Public Shared ReadOnly Property GetDefaultConfiguration As WEB2Configuration
        Get
            Return New WEB2Configuration
        End Get
    End Property

    ''' <summary>
    ''' A parameterised read-only property, so it is used as GetConfiguration(path). Each read
    ''' checks the disk again. A Nothing, empty or nonexistent path makes File.Exists return False,
    ''' and the caller silently gets defaults rather than an error.
    ''' </summary>
    Shared ReadOnly Property GetConfiguration(ConfigFile As String) As WEB2Configuration
        Get
            ' The default instance is created before the check so that the fallback is ready
            ' whichever branch runs.
            Dim conf As New WEB2Configuration
            If IO.File.Exists(ConfigFile) Then
                ' The loader's return value replaces the defaults wholesale; nothing from the
                ' default instance is merged into it.
                conf = WEB2ConfigurationLoader.Load(ConfigFile)
            End If
            Return conf
        End Get
    End Property


    Property EShopType As EshopTypes = EshopTypes.PartsWithTecDoc

#Region "RODITELE"

    '================= ACI ==================
    Property CatalogACIAvailability As Enums.ModuleAvailability = Enums.ModuleAvailability.Nobody
    Property CatalogACILogin As String = String.Empty
    Property CatalogACIPassword As String = String.Empty
    ''' <summary>
    ''' Like most integer IDs in this class it defaults to -1 rather than 0;
    ''' RegistrationContactGroupID and DefaultIDStockGroup are the exceptions.
    ''' </summary>
    Property CatalogACISupplierID As Integer = -1
    Property CatalogACIHideReplacements As Boolean = False

    '============= DIRECT SEARCH ===========
    Property CatalogDirectSearchAvailability As Enums.ModuleAvailability = Enums.ModuleAvailability.Everybody
    Property CatalogDirectSearch_Nazev3 As Boolean = False

    '================= ALREREX ==================
    Property CatalogAlrerexAvailability As Enums.ModuleAvailability = Enums.ModuleAvailability.Nobody
    Property CatalogAlrerexSupplierID As Integer = -1

    '================= TEC DOC ==================
    Property CatalogTecDocAvailability As Enums.ModuleAvailability = Enums.ModuleAvailability.Everybody
    Property DefaultTecDocVehicleType As Enums.VehicleType = Enums.VehicleType.Car
    Property CatalogTecDocSkipArticleSelector As Boolean = False
    Property CatalogTecDoc_Nazev3 As Boolean = False
    Property CatalogTecDoc_OfflineConstGroups As Boolean = True
    Property CatalogTecDoc_ClassicConstGroups As Boolean = True
    Property CatalogTecDoc_ShortcutsConstGroups As Boolean = False
    Property CatalogTecDoc_ClassicWithShortcuts As Boolean = False
    Property CatalogTecDoc_UseAci As Boolean = False
    Property CatalogTecDoc_UseAci_ShortcutReplacement As String = String.Empty
    Property CatalogTecDoc_UseAci_NodesReplacement As String = String.Empty
    Property CatalogTecDoc_AllowTecDocKBA As Boolean = False

    '================= LAXIMO ==================
    Property LaximoAvailability As Enums.ModuleAvailability = Enums.ModuleAvailability.Nobody
    Property LaximoCertificateFileName As String = String.Empty
    Property LaximoCertificatePassword As String = String.Empty

    '================= UNIFY ==================
    Property CatalogUniversalAvailability As Enums.ModuleAvailability = Enums.ModuleAvailability.Everybody
    Property CatalogUniversalMaxNodeItems As Integer = -1
    Property CatalogUniversalShortcutShowItemsDirect As Boolean = True
    Property CatalogUniversalLoadDataPerPage As Boolean = False

    '================= TROST STOCK ==================
    Property TrostStockEnabled As Boolean = False
    Property TrostStockPartnerID As Integer = -1

    '================= HART STOCK ==================
    Property HartStockEnabled As Boolean = False
    Property HartID As Integer = -1
    Property HartWebServiceLogin As String = String.Empty
    Property HartWebServicePassword As String = String.Empty

    ''' <summary>
    ''' Read from the application's appSettings on every access, never from a loaded configuration
    ''' file, so it cannot be set per instance. AndAlso short-circuits, so a missing key gives False
    ''' without calling CBool. A present key goes through CBool: "True" gives True, "0" gives False,
    ''' and text that is neither Boolean nor numeric throws InvalidCastException.
    ''' </summary>
    ReadOnly Property AudaconNewVersionTecRMI As Boolean
        Get
            Return ConfigurationManager.AppSettings("AudaconNewVersionTecRMI") IsNot Nothing AndAlso CBool(ConfigurationManager.AppSettings("AudaconNewVersionTecRMI"))
        End Get
    End Property

    Property HartStockTitle As String
        Get
            ' An unset, empty or Nothing stored value reads back as "HART", so assigning ""
            ' restores the default label instead of blanking it. IIf evaluates both branches and
            ' returns Object, which is converted back to String on return.
            Return IIf(String.IsNullOrEmpty(_HartStockTitle), "HART", _HartStockTitle)
        End Get
        Set(value As String)
            _HartStockTitle = value
        End Set
    End Property
    ''' <summary>
    ''' Starts empty, so until a title is assigned the getter returns the "HART" fallback.
    ''' </summary>
    Private _HartStockTitle As String = String.Empty

    Property DistributionStocksTitle As String
        Get
            ' Same fallback rule as HartStockTitle: an empty or Nothing stored title reads back as
            ' "DS".
            Return IIf(String.IsNullOrEmpty(_DistributionStocksTitle), "DS", _DistributionStocksTitle)
        End Get
        Set(value As String)
            _DistributionStocksTitle = value
        End Set
    End Property
    ''' <summary>
    ''' The initial value equals the getter's fallback, so the property reads "DS" whether or not it
    ''' was ever assigned.
    ''' </summary>
    Private _DistributionStocksTitle = "DS"

    '================= TOOLS ==================
    Property ToolsCatalogueEnabled As Boolean = False

    '================= ALLSTAR ==================
    Property CatalogAllstarSource As Boolean = False
    Property CatalogAllstarAvailability As Enums.ModuleAvailability = Enums.ModuleAvailability.Nobody
    Property CatalogAllstarLogin As String = String.Empty
    Property CatalogAllstarPassword As String = String.Empty
    Property CatalogAllstarBrandID As Integer = 10002
    Property CatalogAllstarBrands As String = String.Empty

#End Region

    Property DatabaseConnectionString As String = String.Empty
    Property DatabaseConnectionString2 As String = String.Empty
    Property DatabaseDistributedConnectionString As String = String.Empty
    Property DatabaseConnectionStringService As String = String.Empty

    Property UseDistribution As Boolean = False
    Property DistributionLevel As DistributionLevelEnum = DistributionLevelEnum._NA
    ''' <summary>
    ''' Members are numbered explicitly and 0 is not among them. The property default is therefore
    ''' _NA (-1), and any stored number must be one of -1, 1 or 2 to map to a named member.
    ''' </summary>
    Enum DistributionLevelEnum
        _NA = -1
        LEVEL1 = 1 'main eshop
        LEVEL2 = 2 'child eshop
    End Enum

    ''' <summary>
    ''' Values are fixed numbers with a gap (0, 1, 9), so a persisted numeric value must match these
    ''' exactly; reordering the members would not change their meaning, but renumbering would.
    ''' </summary>
    Public Enum EshopTypes
        _NA = -1
        PartsWithTecDoc = 0
        PartsWithOutTecDoc = 1
        Other = 9
    End Enum

    Property DistributedPartnerID As Integer = -1
    Property EshopID As Integer = -1
    Property EshopMainBranchID As Integer = -1
    Property EshopCustomName As String = String.Empty
    Property EshopMode As Enums.EshopMode = Enums.EshopMode.Running
    Property EshopMobile As Enums.EshopMobile = Enums.EshopMobile.NotMobile
    ''' <summary>
    ''' Works together with CmsEnabled: a value of 8 forces CMS on regardless of the stored CMS
    ''' flag.
    ''' </summary>
    Property EshopVersion As Integer = 7
    Property EshopVersionsAllow As Boolean = False
    Property SupervisorPwd As String = "<SUPERVISOR_PASSWORD>"
    Property PreferredMark As String = String.Empty
    Property SeoReadyVersion As Boolean = False
    Property EnableChildContacts As Boolean = False
    Property LoginPrefix As String = String.Empty
    Property EshopDeliveryTimeAddVIN As Boolean = False
    Property EshopFooterLinkTitle As String = "eshop-vendor.example"
    Property EshopFooterLinkValue As String = "http://www.eshop-vendor.example"
    Property EshopFooterTDLinkValue As String = "http://www.eshop-vendor.example/tecdoc"
    Property SearchBoxType As Enums.SearchBoxTypes = Enums.SearchBoxTypes.Both
    Property FullTextSearch As Boolean = False
    Property AllOrderTypes As Boolean = False
    Property MustSelectOrderType As Boolean = False
    Property OrderTypeDefaultOrdinary As Boolean = False
    Property SuppressDatabaseOrders As Boolean = False
    Property FinishOrderButtonTextCode As String = String.Empty
    Property DifferentDeliveryAddressEnabled As Boolean = True
    Property ZboziKonverzeKod As String = String.Empty
    Property EshopTopListCode As String = String.Empty
    Property EshopTopListPosition As TopListPosition = TopListPosition.Bottom
    ''' <summary>
    ''' Left is 0 and would be the enum's implicit default, so the property above has to name Bottom
    ''' explicitly to default to it.
    ''' </summary>
    Public Enum TopListPosition
        Left = 0
        Bottom = 1
    End Enum

    Property IxlezaZpetneListy As Boolean = False
    Property IxlezaZpetneListyZobrazitDodavatele As Boolean = False
    Property PouzitiMarze As Boolean = False
    Property NepouzivatCenaCizi As Boolean = False
    Property ZobrazeniKoduProduktu As Boolean = False
    Property VystrahaNeuhrazenychFaktur As Boolean = False
    Property Kredity As Boolean = False
    Property ExportKosiku As Boolean = False
    Property ObjednavkaZpusobPlatby As Boolean = False
    Property ObjednavkaVzdyVybiratDopravu As Boolean = False
    Property ModulZavolameVam As Boolean = True

    '//!!! - ixleza po migraci stary Eshop presunuto z Gridview
    Property IxlezaDokladyVynechatNulove As Boolean = False
    Property IxlezaTerminVyrizeni As Boolean = True
    Property IxlezaCreditBoxMode As Enums.EshopCreditBoxMode = Enums.EshopCreditBoxMode.NotSet
    Property NezobrazovatMOC As Boolean = False
    Property ShowTecDocCarTypeSelector As Boolean = True
    Property ShowTecDocVehicleDetails As Boolean = True
    Property BasketOnLeftSide As Boolean = False
    Property ShortcutsOnTop As Boolean = False
    Property TwoStatesDeliveryTimes As Boolean = False
    Property ShowOnStockOnlySwitch As Boolean = True
    Property ShowNotOnStockOrderSwitch As Boolean = True
    Property MultiplePrices As Boolean = False
    Property SpecialApsiRrpPartnerID As Integer = -1
    Property IgnoreAPSiTransportPrice As Boolean = False
    Property ShowReturnFormAPSi As Boolean = False
    Property ShowClaimFormAPSi As Boolean = False
    Property ApsiStocksManyOn As Boolean = False
    Property SendDistRegistrationToEmail As String = ""
    ''' <summary>
    ''' Defaults to 1, unlike the -1 used for most IDs, so a default configuration already points at
    ''' a concrete stock group.
    ''' </summary>
    Property DefaultIDStockGroup As Integer = 1
    Property DefaultParta As Integer = -1
    ' nejde registrovat two state price - pokud je volba 2 state price, musi si zakaznik ukazat "sein Margin" nebo "den den Preis" a mkpz se neda vybrat
    Property PrirazeniMenyPoRegistraci As Boolean = False
    Property ShowRegistrationMargin As Boolean = False
    Property FavoredAsPrioritized As Boolean = False
    Property MultiBaskets As Boolean = False
    Property DefaultGridSortMode As RALMETEC.WebCatalogResult.WebCatalogItemSortMode = RALMETEC.WebCatalogResult.WebCatalogItemSortMode.Vychozi
    Property ShowItemsCountPreview As Boolean = True
    Property ShowOnlyOnStockStocks As Boolean = False
    Property ShowChildMOC As Boolean = False
    Property ShowStockTooltip As Boolean = True
    Property ShowTotalDSInDeliveryTimes As Boolean = False
    Property ShowOnlyOnStockDefault As Boolean = False
    Property ShowMarkInItemDescriptionOrderPDF As Boolean = True
    Property ShowInfoList As Boolean = True

    Property ShowCompanyInfoInOrderPDF As Boolean = False
    Property ShowDeliveryAddressSelect As Boolean = False
    Property ShowCopyCodeButton As Boolean = False
    Property ShowSystemSearchReplacementsDirect As Boolean = False
    Property EnableZasilkovnaDelivery As Boolean = False
    Property ShowDiscountDiffInPrice As Boolean = False
    Property ShowAdditionalPaymentInGridPrice As Boolean = True
    Property ShowSystemItemsAfterSelectSpecificGroup As Boolean = True
    Property ShowModuleNotFoundContact As Boolean = True
    Property UseSystemNamesDefault As Boolean = False

    Property HideUniPartsAndService As Enums.Languages = Enums.Languages._NA
    Property ShowButtonHidePrices As Boolean = False
    Property ShowInfoMessageAboutePriceInGridAndDetail As Boolean = False
    Property ShowOnlyThisBrands As String = String.Empty
    Property ProtechnicTree As Boolean = False
    Property LogoClickURL As String = String.Empty
    Property ShowNameExportToCSV As Boolean = False
    Property LogoByLang As Boolean = False
    Property HeadCode As String = ""
    Property BodyCode As String = ""
    Property ConversionCode As String = ""
    ''' <summary>
    ''' Based on: E-shopCode.PrimaryKey
    ''' </summary>
    Property MetaDescription As String = ""
    ''' <summary>
    ''' Based on: E-shopCode.PrimaryKey
    ''' </summary>
    Property MetaKeywords As String = ""

    'GP Webpay
    Property EnableGPWebpay As Boolean = False
    Property GPMerchantNumber As Integer = -1
    Property GPRequestURL As String = ""

    ''' <summary>
    ''' Together with InformationSourcePriorityBrands these two default to SystemIfExistElseTecDoc,
    ''' while InformationSourcePriorityNames below defaults to TecDocAllways.
    ''' </summary>
    Property InformationSourcePriorityNumbers As Enums.PriorizedInformationSources = Enums.PriorizedInformationSources.SystemIfExistElseTecDoc
    ''' <summary>
    ''' pouzivaji general se nedá překrýt odjinud, avšak pro distribuční kanály výjimka
    ''' </summary> 
    Property InformationSourcePriorityBrands As Enums.PriorizedInformationSources = Enums.PriorizedInformationSources.SystemIfExistElseTecDoc
    Property InformationSourcePriorityNames As Enums.PriorizedInformationSources = Enums.PriorizedInformationSources.TecDocAllways

    'Tecdoc vyuziti
    Property TecDocAvailability As Enums.ModuleAvailability = Enums.ModuleAvailability.Everybody
    Property TecDocProvider As Integer = -1
    Property TecDocLang As String = String.Empty

    ''' <summary>
    ''' Built anew on every read from six country flags, checked in the fixed order CZ, SK, PL, GB,
    ''' FR, DE, so adding to the returned list changes nothing stored here. For example, with only
    ''' TecDocCountrySK and TecDocCountryDE set, the result is {"SK", "DE"}. With no flag set, the
    ''' result is an empty list, never Nothing.
    ''' </summary>
    ReadOnly Property TecDocLanguages As List(Of String)
        Get
            Dim langs As New List(Of String)
            If TecDocCountryCZ Then
                langs.Add("CZ")
            End If
            If TecDocCountrySK Then
                langs.Add("SK")
            End If
            If TecDocCountryPL Then
                langs.Add("PL")
            End If
            If TecDocCountryGB Then
                langs.Add("GB")
            End If
            If TecDocCountryFR Then
                langs.Add("FR")
            End If
            If TecDocCountryDE Then
                langs.Add("DE")
            End If
            Return langs
        End Get
    End Property

    ''' <summary>
    ''' A separate stored string; it is not derived from, nor kept in step with, the per-country
    ''' flags below.
    ''' </summary>
    Property TecDocCountry As String = String.Empty
    Property TecDocCountryCZ As Boolean = False
    Property TecDocCountrySK As Boolean = False
    Property TecDocCountryPL As Boolean = False
    Property TecDocCountryGB As Boolean = False
    Property TecDocCountryFR As Boolean = False
    Property TecDocCountryDE As Boolean = False
    ''' <summary>
    ''' Not among the flags that TecDocLanguages reads, so setting it adds nothing to that list.
    ''' </summary>
    Property TecDocCountryNL As Boolean = False

    Property TecDocCountryGroup As String = String.Empty
    ''' <summary>
    ''' child eshopy vlastni databazi na runtime vyuzivaji misto TecDocCountry TecDocCountryGroup, ktera vraci TecDocCountry, jenze toto generuje vSEtky odkazy, 
    ''' ktere jsou pro TecDocCountryGroup vadne, protoze musi obsahovat jazyk
    ''' pokud je TRUE, vygeneruje se na service vrStvE jinak se pro child eshopy pouziju stejne odkazy jak pro main
    ''' </summary>
    ''' <remarks>default false
    '''</remarks>

    Property TecDocURL As String = String.Empty
    Property CountryGroupFlag As Boolean = False
    ''' <summary>
    ''' The initializer runs per instance, so each configuration gets its own LanguagesSetting
    ''' object rather than one shared between instances.
    ''' </summary>
    Property LanguageSetting As GlobalSettingClass.LanguagesSetting = New GlobalSettingClass.LanguagesSetting(Enums.Languages.CZ, Enums.TecDocLanguages.cs, False, False, Enums.TecDocLanguages.cs, False, Enums.TecDocLanguages.pl, False, Enums.TecDocLanguages.en, False, Enums.TecDocLanguages.de, False, Enums.TecDocLanguages.cs, False, Enums.TecDocLanguages.nl, False, Enums.TecDocLanguages.hu, False, Enums.TecDocLanguages.ru, False, Enums.TecDocLanguages.et, False, Enums.TecDocLanguages.lv, False, Enums.TecDocLanguages.lt)
    Property RegistrationContactGroupID As Integer = 0
    Property RegistrationDefaultDiscount As Integer = 0
    Property GoogleAnalyticsID As String = String.Empty
    Property GoogleAnalyticsDomain As String = String.Empty
    Property GoogleAnalyticsFullScript As String = String.Empty
    Property EshopTecDocGroup As String = String.Empty
    Property WSTecDocGroup As String = String.Empty
    Property WSTecDocGroupChildNodes As String = String.Empty

    '================= CAT Car Body  ==================
    Property CatalogCarBodyAvailability As Enums.ModuleAvailability = Enums.ModuleAvailability.Nobody
    Property CatalogCarBodyDisplayImages As Boolean = False

    '================= Audacon  ==================
    Property CatalogAuDaConAvailability As Enums.ModuleAvailability = Enums.ModuleAvailability.Nobody
    Property CatalogAuDaConManufacturer As Integer = 37
    Property CatalogAuDaConModel As Integer = 2034
    Property CatalogAuDaConEngine As Integer = 10486


    Property SendExceptionToEmail As Boolean = False

    Property CmsEnabled As Boolean
        Get
            ' This override is checked before the stored flag, so with EshopVersion 8 or
            ' EshopVersionsAllow set, the getter returns True even after CmsEnabled = False was
            ' assigned. For example, assign False with version 8 and it reads True; change the
            ' version to 7 with versions-allow off and the same stored False reads back.
            If EshopVersion = 8 Or EshopVersionsAllow Then
                Return True
            End If
            Return _CmsEnabled
        End Get
        Set(value As Boolean)
            ' The setter always stores its value, so the assigned flag takes effect once neither
            ' version condition holds.
            _CmsEnabled = value
        End Set
    End Property
    ''' <summary>
    ''' Holds the assigned value only; it is read solely when the version override in the getter
    ''' does not apply.
    ''' </summary>
    Private _CmsEnabled As Boolean = False

    Property GeneiEnabled As Boolean = False
    Property DealEnabled As Boolean = False
    Property StandaloneEnabled As Boolean = False
    Property MyServiceEnabled As Boolean = False

    Property IxlezaWATImportUNI As Enums.IxlezaWATImportUNIType = Enums.IxlezaWATImportUNIType.CatalogNumberAndBrandName
    Property StandaloneRabateCol As String = String.Empty

    Property WebDisplayIxlezaLogo As Enums.LogoType = Enums.LogoType.White
    Property WebDisplayTecDocLogo As Enums.LogoType = Enums.LogoType.White
    Property WebDisplayCopyright As Boolean = True
    Property WebDisplayCompanyInfo As Boolean = True
    Property WebDisplayRegistrationICDPH As Boolean = False
    Property WebPasswordChangeEnabled As Boolean = True

    ''' <summary>
    ''' Off by default, with the login and password below both empty, so a default configuration
    ''' carries no credentials for this service.
    ''' </summary>
    Property WebServiceEnabled As Boolean = False
    Property WebServiceLogin As String = String.Empty
    Property WebServicePassword As String = String.Empty
    Property XmlFeedHeurekaGuid As String = String.Empty
    Property XmlFeedHeurekaInterval As Double = 4
    Property XmlFeedHeurekaDaily As Boolean = False
    ''' <summary>
    ''' No initializer, so as a structure it starts at TimeSpan.Zero unless the loaded configuration
    ''' sets it.
    ''' </summary>
    Property XmlFeedHeurekaDailyTimeStart As TimeSpan
    ''' <summary>
    ''' Defaults to 50000 per file, while the total below defaults to -1, the same default used for
    ''' unset integer IDs here.
    ''' </summary>
    Property XmlFeedAmountOfProductsPerFile As Integer = 50000
    Property XmlFeedTotalAmountOfProducts As Integer = -1
    Property HeurekaOverenoEnabled As Boolean = False
    Property HeurekaOverenoID As String = String.Empty
    Property HeurekaOverenoURL As String = String.Empty
    Property HeurekaOverenoResultCodeID As String = String.Empty
    Property NakupujBezpecneEnabled As Boolean = False

    Property NotOnStockItemNotAdded As Boolean = False
    Property SecuredBrowserMode As Boolean = False
    ''' <summary>
    ''' Defaults to -1, like the other partner and branch IDs in this class.
    ''' </summary>
    Property DefaultRegistrationChildParent As Integer = -1
    Property ViewTypePricesForChild As Boolean = False
    Property CustomChildEshop As Boolean = False
    Property WaitForNextOrder As Boolean = False

    Property ShowAdrInHeader As Boolean = False
    Property ShowStockControl As Boolean = False
    Property FakturyShowDatumSplatnosti As Boolean = False
    Property ShowOrderConfirmTradingTerms As Boolean = True
    Property ShowBrandFiltrByDates As Boolean = True
    Property HidePDFDownloadInvoice As Boolean = False
    Property AutoConfirmRegistration As Boolean = False
    Property EshopHideBonusSystemInHome As Boolean = False
    Property CustomOrderID As Boolean = False

    ''' <summary>
    ''' Defaults to String.Empty rather than Nothing, as do all string IDs and credentials in this
    ''' class, so a default instance can be tested with String.IsNullOrEmpty without a separate null
    ''' check.
    ''' </summary>
    Property ZopimID As String = String.Empty

    Property WebServiceAndroidEnabled As Boolean = False

    ''' <summary>
    ''' Off by default, like nearly every feature switch declared in this last block.
    ''' </summary>
    Property TecDocCacheImages As Boolean = False

End Class
