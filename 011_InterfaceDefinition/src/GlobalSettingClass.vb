''' <summary>
''' Holds the shop-wide catalogue configuration as one serializable object. Most settings are
''' private fields with starting defaults, exposed through Property blocks or get/set method pairs
''' that pass values through unchanged. A few members add behaviour: several string getters trim on
''' read, the stock view for visitors who are not logged in is coerced into a fixed set of values on
''' write, and two XML settings are parsed from text on write and filtered with an XPath query on
''' read. Fields marked NonSerialized are dropped by formatter-based serialization, so a
''' deserialized copy holds the type's default for them, not the initializer shown. The nested
''' LanguagesSetting class groups per-language flags with their paired TecDoc codes; the instance
''' created here enables CZ alone.
''' </summary>
<Serializable()> _
Public Class GlobalSettingClass
    ''' <summary>
    ''' Result codes stored in LoadingReponse. The values are explicit and non-contiguous (-1, 1, 4,
    ''' 9), so stored or compared integers stay stable if members are reordered. An integer cast
    ''' outside these four gives an unnamed value.
    ''' </summary>
    Enum GlobalSettingLoadResponse As Integer
        _NA = -1
        OK = 1
        BarDatabeseVerzion = 4
        ErrorInLoading = 9
    End Enum
    ''' <summary>
    ''' Starts at _NA (-1), which tells a freshly built instance apart from one whose load outcome
    ''' has been recorded. Only the LoadingReponse setter changes it in this class.
    ''' </summary>
    Dim iLoadingReponse As GlobalSettingLoadResponse = GlobalSettingLoadResponse._NA
    ''' <summary>
    ''' Free text that goes with LoadingReponse; it is empty until a caller sets it.
    ''' </summary>
    Dim iLoadingReponseText As String = ""
    ''' <summary>
    ''' Stored as given. The GLOBAL_EshopName getter trims on read, so surrounding spaces kept here
    ''' never reach callers.
    ''' </summary>
    Dim iGLOBAL_EshopName As String = ""
    ''' <summary>
    ''' Both IDs start at -1 and pass through their properties unchanged, with no range check.
    ''' </summary>
    Dim iGlobal_IDProvozovna As Integer = -1
    Dim iGlobal_IDStredisko As Integer = -1
    ''' <summary>
    ''' Visibility flags exposed through the GLOBAL_View* properties; all five start False.
    ''' </summary>
    Dim iGlobal_ViewDiscount As Boolean = False
    Dim iGlobal_ViewInvoices As Boolean = False
    Dim iGlobal_ViewMechanicItemDetails As Boolean = False
    Dim iGlobal_ViewOrders As Boolean = False
    Dim iGlobal_ViewSellInfo As Boolean = False
    Dim iGLOBAL_AdresaSidla As RALMETECPartners.Adresa
    Dim iGLOBAL_AdresaProvozovny As RALMETECPartners.Adresa
    ''' <summary>
    ''' Backs getUseDeliveryTimes/setUseDeliveryTimes. It starts True and has no NonSerialized mark,
    ''' so it is carried through serialization with the object.
    ''' </summary>
    Dim UseDeliveryTimes As Boolean = True


    ''' <summary>
    ''' Backs AdresaSidla. It is created with New, so the property returns an object on a fresh
    ''' instance instead of Nothing.
    ''' </summary>
    Dim iAdresaSidla As New RALMETECPartners.Adresa
    Dim iStockView As StockViewSetting = New StockViewSetting(False)
    ''' <summary>
    ''' Auto-properties with initializers: these defaults apply to each new instance and, as
    ''' ordinary fields, are carried through serialization.
    ''' </summary>
    Public Property StockControlType As Enums.StockControlTypes = Enums.StockControlTypes.StocksControl
    Public Property StockViewType As Enums.StockViewTypes = Enums.StockViewTypes.SymbolImages
    ''' <summary>
    ''' Keyed by integer, with entries kept in ascending key order. Add with a key already present
    ''' throws, whereas assigning through the indexer replaces the entry.
    ''' </summary>
    Public Property CenterOperatingTimes As New SortedDictionary(Of Integer, OperatingTime)

    ''' <summary>
    ''' TecDoc connection settings. Their string properties trim the stored text on read.
    ''' </summary>
    Dim iUseTecDoc As Boolean = False
    ''' <summary>
    ''' The integer initializer -1 is converted to the string "-1", so TecDocProvider reads "-1"
    ''' until something else is assigned.
    ''' </summary>
    Dim iTecDocProvider As String = -1
    Dim iTecDocLang As String = ""
    Dim iTecDocCountry As String = ""
    Dim iTecDocCountryGroup As String = ""

    ''' <summary>
    ''' Outgoing mail settings; the port starts at 0 and SSL at False. The login, password and
    ''' sender getters trim on read, while SMTPServer returns its text as stored.
    ''' </summary>
    Dim iSMTPServer As String = ""
    Dim iSMTPServerPort As Integer = 0
    Dim iSMTPServerLogin As String = ""
    Dim iSMTPServerPass As String = ""
    Dim iSMTPUseSSL As Boolean = False
    Dim iSMTPServerMailFrom As String = ""




    ''' <summary>
    ''' Login page options: of the three buttons, only the registration button starts enabled, and
    ''' the page shown after login starts as WelcomePage.
    ''' </summary>
    Dim iLoginPageShowRegistrationButton As Boolean = True
    Dim iLoginPageShowLostPwdButton As Boolean = False
    Dim iLoginPageShowFreeLoginButton As Boolean = False
    Dim iPageAfterLogin As Enums.WebKatalogShowAfterLogin = Enums.WebKatalogShowAfterLogin.WelcomePage


    ''' <summary>
    ''' Backs DenniSleva. It is created with New, so a fresh instance exposes an object rather than
    ''' Nothing.
    ''' </summary>
    Dim iDenniSleva As New RALMETECSetting.DenniSleva

    ''' <summary>
    ''' Search throttling settings. The per-day count starts at 30 and is stored without validation,
    ''' so zero or negative values pass through the property unchanged.
    ''' </summary>
    Dim iSearchRequestLimited As Boolean = False
    Dim iSearchRequestLimitPermanentBlock As Boolean = False
    Dim iSearchRequestLimitPerDay As Integer = 30

    ''' <summary>
    ''' Info section switches, each False by default and each exposed through a matching
    ''' InfoSection_* property with no extra logic.
    ''' </summary>
    Dim iInfoSection_BonusSystem As Boolean = False
    Dim iInfoSection_Orders_AllowExport_XML As Boolean = False
    Dim iInfoSection_Orders_AllowExport_PDF As Boolean = False
    Dim iInfoSection_Invoices_AllowExport_XML As Boolean = False
    Dim iInfoSection_Invoices_AllowExport_PDF As Boolean = False
    Dim iInfoSection_Invoices_AllowExport_GALLENEX As Boolean = False
    ''' <summary>
    ''' Stored raw. ImagesPath trims on read, so a value stored as " img/ " is returned as "img/".
    ''' </summary>
    Dim iImagesPath As String = ""

    Dim iProviderEmailSend As Boolean = False

    Dim iProviderEmail As String = ""
    Dim iProviderErrorEmail As String = ""
    ''' <summary>
    ''' Arguments map in constructor order: default language CZ, default TecDoc language cs, user
    ''' change disabled, then one flag/TecDoc-code pair per language. Traced through, CZ is enabled
    ''' with cs. PL, EN, DE, NL, HU, RU, LV and LT are disabled with their own codes. EE is disabled
    ''' with et, and SK is disabled with cs.
    ''' </summary>
    Dim iLocalizationSetting As New LanguagesSetting(Enums.Languages.CZ, Enums.TecDocLanguages.cs, False, True, Enums.TecDocLanguages.cs, False, Enums.TecDocLanguages.pl, False, Enums.TecDocLanguages.en, False, Enums.TecDocLanguages.de, False, Enums.TecDocLanguages.cs, False, Enums.TecDocLanguages.nl, False, Enums.TecDocLanguages.hu, False, Enums.TecDocLanguages.ru, False, Enums.TecDocLanguages.et, False, Enums.TecDocLanguages.lv, False, Enums.TecDocLanguages.lt)

    ''' <summary>
    ''' There is no initializer, so it starts False.
    ''' </summary>
    Dim iAllowStockChangeBeforeOrder As Boolean
    ''' <summary>
    ''' Starts at -1 and is returned as stored by DefaultTransportID.
    ''' </summary>
    Dim iDefaultTransportID As Integer = -1
    Dim iDefaultViewAllManu As Boolean = False
    ''' <summary>
    ''' Search defaults for the catalogue: mode ALL and text position StartsWith until changed.
    ''' </summary>
    Dim iDefaultSearchType As Enums.SearchModeNumbers = Enums.SearchModeNumbers.ALL
    Dim iDefaultSearchTextPosition As Enums.SearchModeTextPosition = Enums.SearchModeTextPosition.StartsWith
    Dim iCustomTextOnOrder As String = ""

    ''' <summary>
    ''' Backs ShowStockToNotLoggedUsers, whose setter replaces unsupported values with SymbolImages
    ''' before storing them.
    ''' </summary>
    Dim iShowStockToNotLoggedUsers As Enums.StockViewTypes = Enums.StockViewTypes.SymbolImages

    Dim iAllowBuyToNotLoggedUsers As Boolean = True

    ''' <summary>
    ''' Returned unchanged by TecDocDefaultLanguages; it starts as "CZ".
    ''' </summary>
    Dim iTecDocDefaultLanguages As String = "CZ"
    Dim iExpandMarks As Boolean = False
    Dim iShowOrderPwd As Boolean = True
    ''' <summary>
    ''' These back the OrderConfirmTradingTerms property and the
    ''' getEnforceOrderConfirmTradingTerms/setEnforceOrderConfirmTradingTerms pair; both start
    ''' False.
    ''' </summary>
    Dim _OrderConfirmTradingTerms = False
    Dim _EnforceOrderConfirmTradingTerms = False
    ''' <summary>
    ''' Holds the root element of the last text parsed by setXmlFeedProperties. It is Nothing before
    ''' any call and after a failed parse.
    ''' </summary>
    Dim _XmlFeedProperties As Xml.XmlNode
    Dim _UseToleranceDaysLimitWhenInDebt As Boolean = False
    ''' <summary>
    ''' Both start True and are exposed through OrderDeliveryAddressEnabled and
    ''' OrderNotAvailableItems.
    ''' </summary>
    Dim _OrderDeliveryAddressEnabled = True
    Dim _OrderNotAvailableItems = True
    Dim _ApsiViceDodavatelu = False
    ''' <summary>
    ''' Partner ID kept alongside ApsiViceDodavatelu; it is -1 until assigned.
    ''' </summary>
    Dim _ApsiViceDodavateluPartner = -1
    ''' <summary>
    ''' Catalogue description texts, one per product group. Each starts as String.Empty and is
    ''' returned untrimmed.
    ''' </summary>
    Dim _CatalogDescriptionTecDoc As String = String.Empty
    Dim _CatalogDescriptionAci As String = String.Empty
    Dim _CatalogDescriptionElectro As String = String.Empty
    Dim _CatalogDescriptionCarBody As String = String.Empty
    Dim _CatalogDescriptionDirect As String = String.Empty
    Dim _CatalogDescriptionUni As String = String.Empty
    Dim _CatalogDescriptionService As String = String.Empty
    Dim _HideOrderNote As Boolean = False
    Dim _DisableDeliveryNoteAsPayment As Boolean = False
    Dim _GoogleRemarketingScript As String = String.Empty
    ''' <summary>
    ''' Marked NonSerialized, so a deserialized copy holds Nothing here, not String.Empty.
    ''' getGoogleConversionScript can therefore return Nothing after a serialization round trip.
    ''' </summary>
    <NonSerialized()> Dim _GoogleConversionScript As String = String.Empty
    Dim _HideFavouriteStarButton As Boolean = False
    Dim _FacebookPixelScript As String = String.Empty
    Dim _isCountryRequired As Boolean = False
    Dim _isBasketSumWithVAT As Boolean = False
    Dim _IsDeliveryNotesInvoiceStatusRequired As Boolean = False
    Dim _HideWithVATOnOrderPDF As Boolean = False
    Dim _DefaultSelectedTabProductDetail As Enums.DetailMainSelectedTabID = Enums.DetailMainSelectedTabID.Description
    ''' <summary>
    ''' This field and the ones down to AllowSubUserManagement are NonSerialized. After
    ''' deserialization they hold False, Nothing or the enum's zero value rather than these
    ''' initializers, so a caller that needs them has to set them again after loading.
    ''' </summary>
    <NonSerialized()> Dim _DefaultSelectedTabProductGrid As Enums.DetailMainSelectedTabID = Enums.DetailMainSelectedTabID._Undefinded
    <NonSerialized()> Dim HideRegisterConfirmLinkInEmail As Boolean = False
    <NonSerialized()> Dim SuggestedItemBeforeAddingToCart As Boolean = False
    <NonSerialized()> Dim LockedInvoicesOnly As Boolean = False
    <NonSerialized()> Dim ParseDeliveryInfoInNote As Boolean = False
    ''' <summary>
    ''' Root element of the parsed after-registration message XML, filled by
    ''' setCustomAfterRegistrationEmail and queried by getCustomAfterRegistrationEmail.
    ''' </summary>
    <NonSerialized()> Dim CustomAfterRegistrationEmail As Xml.XmlNode = Nothing
    <NonSerialized()> Dim AllowSubUserManagement As Boolean = False


    ''' <summary>
    ''' Each instance gets its own pair of lists from these initializers, so instances do not share
    ''' delivery-time data.
    ''' </summary>
    Public Property DeliveryTimes2Supplier As RALMETEC.DeliveryTimesList = New RALMETEC.DeliveryTimesList
    Public Property DeliveryTimes2Branch As RALMETEC.DeliveryTimesList = New RALMETEC.DeliveryTimesList
    ''' <summary>
    ''' Basket and order display switches; all six start True and are serialized.
    ''' </summary>
    Public Property Basket_ShowAddItem As Boolean = True
    Public Property Basket_ShowImportItems As Boolean = True
    Public Property Order_ShowOrderType As Boolean = True
    Public Property Order_ShowNotOnStock As Boolean = True
    Public Property Order_ShowStock As Boolean = True
    Public Property Order_ShowDelivery As Boolean = True

    ''' <summary>
    ''' NonSerialized like the block above, and reachable only through the
    ''' GetPausedItems/SetPausedItems pair.
    ''' </summary>
    <NonSerialized()> Dim _PausedItems As Boolean = False

    Public Function GetPausedItems() As Boolean
        Return _PausedItems
    End Function

    Public Sub SetPausedItems(ByVal value As Boolean)
        _PausedItems = value
    End Sub

    ''' <summary>
    ''' TecDoc display switches, both off by default.
    ''' </summary>
    Public Property ShowTecDocMarks As Boolean = False
    Public Property ShowTecDocParams As Boolean = False

    Public Property ShopUrl As String = String.Empty

    ''' <summary>
    ''' Accessor pair for _EnforceOrderConfirmTradingTerms. Unlike the related
    ''' OrderConfirmTradingTerms, this flag has no Property wrapper.
    ''' </summary>
    Public Function getEnforceOrderConfirmTradingTerms() As Boolean
        Return _EnforceOrderConfirmTradingTerms
    End Function

    Public Sub setEnforceOrderConfirmTradingTerms(ByVal value As Boolean)
        _EnforceOrderConfirmTradingTerms = value
    End Sub

    ''' <summary>
    ''' SortedList keeps entries in ascending key order. Add with an existing key throws, so updates
    ''' to a known ID go through the indexer.
    ''' </summary>
    Public Property Distributor2ReturnDays As New SortedList(Of Integer, Integer) 'distributorID, days

    Public Property SplitOrderItems As Boolean = False
    ''' <summary>
    ''' Created per instance by the initializer, so each settings object starts with its own empty
    ''' container.
    ''' </summary>
    Public Property PrevodyDaniPartneru As New PrevodyDaniPartneru
    Public Property Slogan As String = ""
    ''' <summary>
    ''' Serialized tab choice for the product detail view, starting at Description.
    ''' </summary>
    Public Sub setDefaultSelectedTabProductDetail(ByVal i As Enums.DetailMainSelectedTabID)
        _DefaultSelectedTabProductDetail = i
    End Sub
    Public Function getDefaultSelectedTabProductDetail() As Enums.DetailMainSelectedTabID
        Return _DefaultSelectedTabProductDetail
    End Function
    ''' <summary>
    ''' The grid tab lives in a NonSerialized field, so unlike the detail tab it does not survive
    ''' serialization.
    ''' </summary>
    Public Sub setDefaultSelectedTabProductGrid(ByVal i As Enums.DetailMainSelectedTabID)
        _DefaultSelectedTabProductGrid = i
    End Sub
    Public Function getDefaultSelectedTabProductGrid() As Enums.DetailMainSelectedTabID
        Return _DefaultSelectedTabProductGrid
    End Function
    ''' <summary>
    ''' Serialized flags exposed as get/set pairs; both of these start False.
    ''' </summary>
    Public Function getHideOrderNote() As Boolean
        Return _HideOrderNote
    End Function
    Public Sub setHideOrderNote(ByVal value As Boolean)
        _HideOrderNote = value
    End Sub
    Public Function getDisableDeliveryNoteAsPayment() As Boolean
        Return _DisableDeliveryNoteAsPayment
    End Function
    Public Sub setDisableDeliveryNoteAsPayment(ByVal value As Boolean)
        _DisableDeliveryNoteAsPayment = value
    End Sub
    ''' <summary>
    ''' Script text is stored and returned verbatim, with no trimming or validation here.
    ''' </summary>
    Public Function getGoogleRemarketingScript() As String
        Return _GoogleRemarketingScript
    End Function
    Public Sub setGoogleRemarketingScript(ByVal value As String)
        _GoogleRemarketingScript = value
    End Sub
    ''' <summary>
    ''' Reads a NonSerialized field, so after deserialization this returns Nothing until set again.
    ''' </summary>
    Public Function getGoogleConversionScript() As String
        Return _GoogleConversionScript
    End Function
    Public Sub setGoogleConversionScript(ByVal value As String)
        _GoogleConversionScript = value
    End Sub
    ''' <summary>
    ''' With a feed type, returns the first property element whose type attribute equals that enum
    ''' member's name. Without one, it returns the whole stored root element. If the lookup throws,
    ''' it also returns the stored root, which is Nothing when no XML has been loaded.
    ''' </summary>
    Public Function getXmlFeedProperties(Optional ByVal XmlFeedType As Enums.XmlFeedType = Nothing) As Xml.XmlNode
        Try
            ' Comparing an enum with Nothing compares it with zero. The default argument, and any
            ' member whose value is 0, takes the Else branch and gets the whole element.
            If XmlFeedType <> Nothing Then
                ' The path is absolute, so it matches only when the stored XML's root element is
                ' named properties. ToString yields the member name: a member named X produces
                ' [@type='X'].
                Dim xnl As Xml.XmlNodeList = _XmlFeedProperties.SelectNodes("/properties/property[@type='" + XmlFeedType.ToString + "']")
                ' The XmlNodeList indexer returns Nothing for an index past the end, so an
                ' unmatched type yields Nothing rather than an exception.
                Dim xn As Xml.XmlNode = xnl(0)
                Return xn
            Else
                Return _XmlFeedProperties
            End If
        Catch ex As Exception
            ' Reached when _XmlFeedProperties is Nothing, because SelectNodes on it throws, or
            ' when the query fails. The caller then gets the unfiltered value, possibly Nothing.
            Return _XmlFeedProperties
        End Try

    End Function
    ''' <summary>
    ''' Replaces the stored XML with the root element of a freshly parsed document.
    ''' </summary>
    Public Sub setXmlFeedProperties(ByVal value As String)
        Try
            Dim xmlDocument As New Xml.XmlDocument()
            ' Clearing the resolver stops the parser from fetching external DTDs or entities
            ' referenced by the text.
            xmlDocument.XmlResolver = Nothing
            ' LoadXml throws on text that is not well-formed XML, and the Catch below turns that
            ' into a cleared setting.
            xmlDocument.LoadXml(value)
            ' Only the root element is kept. It still belongs to its XmlDocument, which stays
            ' reachable through this reference.
            _XmlFeedProperties = xmlDocument.DocumentElement
        Catch ex As Exception
            ' A failed parse discards the previous value instead of keeping it.
            _XmlFeedProperties = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Getter for the in-debt tolerance flag, which starts False and is serialized.
    ''' </summary>
    Public Function getUseToleranceDaysLimitWhenInDebt() As Boolean
        Return _UseToleranceDaysLimitWhenInDebt
    End Function

    Public Function setUseToleranceDaysLimitWhenInDebt(ByVal value As Boolean)
        _UseToleranceDaysLimitWhenInDebt = value
    End Function

    ''' <summary>
    ''' These four accessor pairs front NonSerialized fields, so their values last only for the
    ''' in-memory object.
    ''' </summary>
    Public Function getHideRegisterConfirmLinkInEmail() As Boolean
        Return HideRegisterConfirmLinkInEmail
    End Function

    Public Function setHideRegisterConfirmLinkInEmail(ByVal value As Boolean)
        HideRegisterConfirmLinkInEmail = value
    End Function

    Public Function getSuggestedItemBeforeAddingToCart() As Boolean
        Return SuggestedItemBeforeAddingToCart
    End Function

    Public Function setSuggestedItemBeforeAddingToCart(ByVal value As Boolean)
        SuggestedItemBeforeAddingToCart = value
    End Function

    Public Function getLockedInvoicesOnly() As Boolean
        Return LockedInvoicesOnly
    End Function

    Public Function setLockedInvoicesOnly(ByVal value As Boolean)
        LockedInvoicesOnly = value
    End Function

    Public Function getParseDeliveryInfoInNote() As Boolean
        Return ParseDeliveryInfoInNote
    End Function

    Public Function setParseDeliveryInfoInNote(ByVal value As Boolean)
        ParseDeliveryInfoInNote = value
    End Function


    ''' <summary>
    ''' Same lookup pattern as getXmlFeedProperties, but it filters message elements by their lang
    ''' attribute.
    ''' </summary>
    Public Function getCustomAfterRegistrationEmail(Optional ByVal LanguageCode As String = "") As Xml.XmlNode
        Try
            ' Visual Basic treats a Nothing string as equal to String.Empty here, so passing
            ' Nothing also returns the whole element.
            If LanguageCode <> String.Empty Then
                ' The code goes into the XPath literal as given: "de" selects
                ' /messages/message[@lang='de']. The path is absolute, so the stored root must be
                ' named messages.
                Dim xnl As Xml.XmlNodeList = CustomAfterRegistrationEmail.SelectNodes("/messages/message[@lang='" & LanguageCode & "']")
                ' Returns the first match, or Nothing when no message carries that language.
                Dim xn As Xml.XmlNode = xnl(0)
                Return xn
            Else
                Return CustomAfterRegistrationEmail
            End If
        Catch ex As Exception
            ' Also reached when no XML is stored, in which case it returns Nothing.
            Return CustomAfterRegistrationEmail
        End Try

    End Function

    ''' <summary>
    ''' Parses the text as XML and keeps its root element, using the same resolver setting as
    ''' setXmlFeedProperties.
    ''' </summary>
    Public Function setCustomAfterRegistrationEmail(ByVal value As String)
        Try
            Dim xmlDocument As New Xml.XmlDocument()
            xmlDocument.XmlResolver = Nothing
            xmlDocument.LoadXml(value)
            CustomAfterRegistrationEmail = xmlDocument.DocumentElement
        Catch ex As Exception
            ' A failed parse leaves Nothing, so later lookups return Nothing until a valid
            ' document is set.
            CustomAfterRegistrationEmail = Nothing
        End Try
    End Function
    Public Function getFacebookPixelScript() As String
        Return _FacebookPixelScript
    End Function
    Public Sub setFacebookPixelScript(ByVal value As String)
        _FacebookPixelScript = value
    End Sub
    ''' <summary>
    ''' Serialized flags exposed as get/set pairs rather than properties; all five start False.
    ''' </summary>
    Public Function getIsCountryRequired() As Boolean
        Return _isCountryRequired
    End Function
    Public Sub setIsCountryRequired(ByVal value As Boolean)
        _isCountryRequired = value
    End Sub
    Public Function getIsBasketSumWithVAT() As Boolean
        Return _isBasketSumWithVAT
    End Function
    Public Sub setIsBasketSumWithVAT(ByVal value As Boolean)
        _isBasketSumWithVAT = value
    End Sub

    Public Function getIsDeliveryNotesInvoiceStatusRequired() As Boolean
        Return _IsDeliveryNotesInvoiceStatusRequired
    End Function
    Public Sub setIsDeliveryNotesInvoiceStatusRequired(ByVal value As Boolean)
        _IsDeliveryNotesInvoiceStatusRequired = value
    End Sub
    Public Function getHideWithVATOnOrderPDF() As Boolean
        Return _HideWithVATOnOrderPDF
    End Function
    Public Sub setHideWithVATOnOrderPDF(ByVal value As Boolean)
        _HideWithVATOnOrderPDF = value
    End Sub
    Public Function getHideFavouriteStarButton() As Boolean
        Return _HideFavouriteStarButton
    End Function
    Public Sub setHideFavouriteStarButton(ByVal value As Boolean)
        _HideFavouriteStarButton = value
    End Sub

    ''' <summary>
    ''' Reads the field declared near the top, which starts True.
    ''' </summary>
    Public Function getUseDeliveryTimes() As Boolean
        Return UseDeliveryTimes
    End Function
    Public Sub setUseDeliveryTimes(ByVal value As Boolean)
        UseDeliveryTimes = value
    End Sub

    ''' <summary>
    ''' Fronts a NonSerialized field, so it reverts to False after deserialization.
    ''' </summary>
    Public Function GetAllowSubUserManagement() As Boolean
        Return AllowSubUserManagement
    End Function

    Public Sub SetAllowSubUserManagement(ByVal value As Boolean)
        AllowSubUserManagement = value
    End Sub
    
    ''' <summary>
    ''' There is no access modifier, so the property is Public. See the field for the initial _NA
    ''' state.
    ''' </summary>
    Property LoadingReponse As GlobalSettingLoadResponse
        Get
            Return iLoadingReponse
        End Get
        Set(value As GlobalSettingLoadResponse)
            iLoadingReponse = value
        End Set
    End Property

    Property LoadingReponseText As String
        Get
            Return iLoadingReponseText
        End Get
        Set(value As String)
            iLoadingReponseText = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the stored name trimmed, so " Shop " reads as "Shop". The setter keeps the raw text,
    ''' and because Trim runs on the field, a value must have been stored for this to succeed.
    ''' </summary>
    Public Property GLOBAL_EshopName As String
        Get
            Return iGLOBAL_EshopName.Trim
        End Get
        Set(value As String)
            iGLOBAL_EshopName = value
        End Set
    End Property

    ''' <summary>
    ''' Returned unchanged; the value is -1 until assigned.
    ''' </summary>
    Public Property GLOBAL_IDProvozovna As Integer
        Get
            Return iGlobal_IDProvozovna
        End Get
        Set(value As Integer)
            iGlobal_IDProvozovna = value
        End Set
    End Property
    Public Property GLOBAL_IDStredisko As Integer
        Get
            Return iGlobal_IDStredisko
        End Get
        Set(value As Integer)
            iGlobal_IDStredisko = value
        End Set
    End Property


    ''' <summary>
    ''' These view flags are plain pass-throughs with no side effects.
    ''' </summary>
    Public Property GLOBAL_ViewDiscount As Boolean
        Get
            Return iGlobal_ViewDiscount
        End Get
        Set(value As Boolean)
            iGlobal_ViewDiscount = value
        End Set
    End Property

    Public Property GLOBAL_ViewInvoices As Boolean
        Get
            Return iGlobal_ViewInvoices
        End Get
        Set(value As Boolean)
            iGlobal_ViewInvoices = value
        End Set
    End Property

    Public Property GLOBAL_ViewMechanicItemDetails As Boolean
        Get
            Return iGlobal_ViewMechanicItemDetails
        End Get
        Set(value As Boolean)
            iGlobal_ViewMechanicItemDetails = value
        End Set
    End Property
    Public Property GLOBAL_ViewOrders As Boolean
        Get
            Return iGlobal_ViewOrders
        End Get
        Set(value As Boolean)
            iGlobal_ViewOrders = value
        End Set
    End Property

    Public Property GLOBAL_ViewSellInfo As Boolean
        Get
            Return iGlobal_ViewSellInfo
        End Get
        Set(value As Boolean)
            iGlobal_ViewSellInfo = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the stored StockViewSetting instance; the setter accepts any value, including
    ''' Nothing.
    ''' </summary>
    Public Property StockView As StockViewSetting
        Get
            Return iStockView
        End Get
        Set(value As StockViewSetting)
            iStockView = value
        End Set
    End Property


    Public Property InfoSection_BonusSystem As Boolean
        Get
            Return iInfoSection_BonusSystem
        End Get
        Set(value As Boolean)
            iInfoSection_BonusSystem = value
        End Set
    End Property

    Public Property InfoSection_Orders_AllowExport_XML As Boolean
        Get
            Return iInfoSection_Orders_AllowExport_XML
        End Get
        Set(value As Boolean)
            iInfoSection_Orders_AllowExport_XML = value
        End Set
    End Property

    Public Property InfoSection_Orders_AllowExport_PDF As Boolean
        Get
            Return iInfoSection_Orders_AllowExport_PDF
        End Get
        Set(value As Boolean)
            iInfoSection_Orders_AllowExport_PDF = value
        End Set
    End Property

    Public Property InfoSection_Invoices_AllowExport_XML As Boolean
        Get
            Return iInfoSection_Invoices_AllowExport_XML
        End Get
        Set(value As Boolean)
            iInfoSection_Invoices_AllowExport_XML = value
        End Set
    End Property

    Public Property InfoSection_Invoices_AllowExport_PDF As Boolean
        Get
            Return iInfoSection_Invoices_AllowExport_PDF
        End Get
        Set(value As Boolean)
            iInfoSection_Invoices_AllowExport_PDF = value
        End Set
    End Property
    Public Property InfoSection_Invoices_AllowExport_GALLENEX As Boolean
        Get
            Return iInfoSection_Invoices_AllowExport_GALLENEX
        End Get
        Set(value As Boolean)
            iInfoSection_Invoices_AllowExport_GALLENEX = value
        End Set
    End Property

    ''' <summary>
    ''' Unlike the login, password and sender, the host name is not trimmed on read.
    ''' </summary>
    Public Property SMTPServer As String
        Get
            Return iSMTPServer
        End Get
        Set(value As String)
            iSMTPServer = value
        End Set
    End Property

    ''' <summary>
    ''' Trimmed on read, so a login stored as "user " is returned as "user".
    ''' </summary>
    Public Property SMTPServerLogin As String
        Get
            Return iSMTPServerLogin.Trim
        End Get
        Set(value As String)
            iSMTPServerLogin = value
        End Set
    End Property
    Public Property SMTPServerMailFrom As String
        Get
            Return iSMTPServerMailFrom.Trim
        End Get
        Set(value As String)
            iSMTPServerMailFrom = value
        End Set
    End Property
    ''' <summary>
    ''' Trimmed on read, so leading or trailing spaces that belong to the password are not returned.
    ''' </summary>
    Public Property SMTPServerPass As String
        Get
            Return iSMTPServerPass.Trim
        End Get
        Set(value As String)
            iSMTPServerPass = value
        End Set
    End Property

    ''' <summary>
    ''' There is no range check: any integer, including 0 and negatives, is stored and returned.
    ''' </summary>
    Public Property SMTPServerPort As Integer
        Get
            Return iSMTPServerPort
        End Get
        Set(value As Integer)
            iSMTPServerPort = value
        End Set
    End Property

    Public Property SMTPUseSSL As Boolean
        Get
            Return iSMTPUseSSL
        End Get
        Set(value As Boolean)
            iSMTPUseSSL = value
        End Set
    End Property

    ''' <summary>
    ''' The four TecDoc string getters trim on read, which requires that a non-Nothing value is
    ''' stored.
    ''' </summary>
    Public Property TecDocCountry As String
        Get
            Return iTecDocCountry.Trim
        End Get
        Set(value As String)
            iTecDocCountry = value
        End Set
    End Property

    Public Property TecDocCountryGroup As String
        Get
            Return iTecDocCountryGroup.Trim
        End Get
        Set(value As String)
            iTecDocCountryGroup = value
        End Set
    End Property

    Public Property TecDocLang As String
        Get
            Return iTecDocLang.Trim
        End Get
        Set(value As String)
            iTecDocLang = value
        End Set
    End Property

    ''' <summary>
    ''' With the field's initializer, this reads "-1" until something else is set.
    ''' </summary>
    Public Property TecDocProvider As String
        Get
            Return iTecDocProvider.Trim
        End Get
        Set(value As String)
            iTecDocProvider = value
        End Set
    End Property

    Public Property UseTecDoc As Boolean
        Get
            Return iUseTecDoc
        End Get
        Set(value As Boolean)
            iUseTecDoc = value
        End Set
    End Property
    Public Property PageAfterLogin As Enums.WebKatalogShowAfterLogin
        Get
            Return iPageAfterLogin
        End Get
        Set(value As Enums.WebKatalogShowAfterLogin)
            iPageAfterLogin = value
        End Set
    End Property


    Public Property LoginPageShowRegistrationButton As Boolean
        Get
            Return iLoginPageShowRegistrationButton
        End Get
        Set(value As Boolean)
            iLoginPageShowRegistrationButton = value
        End Set
    End Property

    Public Property LoginPageShowLostPwdButton As Boolean
        Get
            Return iLoginPageShowLostPwdButton
        End Get
        Set(value As Boolean)
            iLoginPageShowLostPwdButton = value
        End Set
    End Property

    Public Property LoginPageShowFreeLoginButton As Boolean
        Get
            Return iLoginPageShowFreeLoginButton
        End Get
        Set(value As Boolean)
            iLoginPageShowFreeLoginButton = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the stored object itself; the setter accepts Nothing without checks.
    ''' </summary>
    Public Property DenniSleva As RALMETECSetting.DenniSleva
        Get
            Return iDenniSleva
        End Get
        Set(value As RALMETECSetting.DenniSleva)
            iDenniSleva = value
        End Set
    End Property

    Public Property SearchRequestLimited As Boolean
        Get
            Return iSearchRequestLimited
        End Get
        Set(value As Boolean)
            iSearchRequestLimited = value
        End Set
    End Property

    Public Property SearchRequestLimitPermanentBlock As Boolean
        Get
            Return iSearchRequestLimitPermanentBlock
        End Get
        Set(value As Boolean)
            iSearchRequestLimitPermanentBlock = value
        End Set
    End Property

    ''' <summary>
    ''' Pass-through for the per-day count described at its field.
    ''' </summary>
    Public Property SearchRequestLimitPerDay As Integer
        Get
            Return iSearchRequestLimitPerDay
        End Get
        Set(value As Integer)
            iSearchRequestLimitPerDay = value
        End Set
    End Property

    ''' <summary>
    ''' Backed by iAdresaSidla, not by the GLOBAL_ address fields declared near the top.
    ''' </summary>
    Public Property AdresaSidla As RALMETECPartners.Adresa
        Get
            Return iAdresaSidla
        End Get
        Set(value As RALMETECPartners.Adresa)
            iAdresaSidla = value
        End Set
    End Property

    Public Property ImagesPath As String
        Get
            Return iImagesPath.Trim
        End Get
        Set(value As String)
            iImagesPath = value
        End Set
    End Property

    Public Property ProviderEmailSend As Boolean
        Get
            Return iProviderEmailSend
        End Get
        Set(value As Boolean)
            iProviderEmailSend = value
        End Set
    End Property
    ''' <summary>
    ''' Auto-properties without initializers: the three strings start as Nothing, unlike the
    ''' String.Empty defaults elsewhere, and the flag starts False.
    ''' </summary>
    Public Property ClaimFormEmail As String
    Public Property ReturnFormEmail As String
    Public Property EmailError As String
    Property ProviderEmailSendByBranch As Boolean = False

    ''' <summary>
    ''' Trimmed on read, whereas ProviderErrorEmail returns its text as stored, so surrounding
    ''' spaces survive only in the error address.
    ''' </summary>
    Public Property ProviderEmail As String
        Get
            Return iProviderEmail.Trim
        End Get
        Set(value As String)
            iProviderEmail = value
        End Set
    End Property

    ''' <summary>
    ''' Nastaveni povolenych jazyku v systemu
    ''' </summary>
    ''' <returns></returns>
    Public Property LocalizationSetting As LanguagesSetting
        Get
            ' Returns the live nested instance, so changes made through it alter these settings
            ' without calling the setter.
            Return iLocalizationSetting
        End Get
        Set(value As LanguagesSetting)
            iLocalizationSetting = value
        End Set
    End Property

    ''' <summary>
    ''' Returned as stored, without trimming.
    ''' </summary>
    Public Property ProviderErrorEmail As String
        Get
            Return iProviderErrorEmail
        End Get
        Set(value As String)
            iProviderErrorEmail = value
        End Set
    End Property

    ''' <summary>
    ''' Per-language switches: each language has a Boolean enabling it and a paired TecDoc code,
    ''' plus a default language, a default TecDoc language and a user-change flag. The first eleven
    ''' languages are plain fields filled by the long constructor. AR to TR go through private
    ''' properties over underscore fields, and UA is reached only through get/set methods; neither
    ''' constructor touches these.
    ''' </summary>
    <Serializable()> _
    Public Class LanguagesSetting
        ''' <summary>
        ''' Defaults kept by the parameterless constructor: CZ for both defaults, every language
        ''' disabled, and the first eleven TecDoc codes as listed.
        ''' </summary>
        Private iLocalizationDefaultLanguage As Enums.Languages = Enums.Languages.CZ
        Private iLocalizationDefaultTecDocLanguage As Enums.Languages = Enums.Languages.CZ
        Private iCZ As Boolean = False
        Private iCZ_TD As Enums.TecDocLanguages = Enums.TecDocLanguages.cs
        Private iPL As Boolean = False
        Private iPL_TD As Enums.TecDocLanguages = Enums.TecDocLanguages.pl
        Private iEN As Boolean = False
        Private iEN_TD As Enums.TecDocLanguages = Enums.TecDocLanguages.en
        Private iDE As Boolean = False
        Private iDE_TD As Enums.TecDocLanguages = Enums.TecDocLanguages.de
        Private iSK As Boolean = False
        ''' <summary>
        ''' SK is paired with cs by default, not with a code of its own.
        ''' </summary>
        Private iSK_TD As Enums.TecDocLanguages = Enums.TecDocLanguages.cs
        Private iNL As Boolean = False
        Private iNL_TD As Enums.TecDocLanguages = Enums.TecDocLanguages.nl
        Private iHU As Boolean = False
        Private iHU_TD As Enums.TecDocLanguages = Enums.TecDocLanguages.hu
        Private iRU As Boolean = False
        Private iRU_TD As Enums.TecDocLanguages = Enums.TecDocLanguages.ru
        Private iEE As Boolean = False
        Private iEE_TD As Enums.TecDocLanguages = Enums.TecDocLanguages.et
        Private iLV As Boolean = False
        Private iLV_TD As Enums.TecDocLanguages = Enums.TecDocLanguages.lv
        Private iLT As Boolean = False
        Private iLT_TD As Enums.TecDocLanguages = Enums.TecDocLanguages.lt
        Private iUserCanChange As Boolean = False
        ''' <summary>
        ''' No initializers, so these start False and with the zero value of TecDocLanguages; no
        ''' constructor assigns them.
        ''' </summary>
        Private _iAR As Boolean
        Private _iAR_TD As Enums.TecDocLanguages
        Private _iFR As Boolean
        Private _iFR_TD As Enums.TecDocLanguages
        Private _iIT As Boolean
        Private _iIT_TD As Enums.TecDocLanguages
        Private _iPT As Boolean
        Private _iPT_TD As Enums.TecDocLanguages
        Private _iRO As Boolean
        Private _iRO_TD As Enums.TecDocLanguages
        Private _iES As Boolean
        Private _iES_TD As Enums.TecDocLanguages
        Private _iTR As Boolean
        Private _iTR_TD As Enums.TecDocLanguages


        ''' <summary>
        ''' Leaves every field at the defaults listed above.
        ''' </summary>
        Public Sub New()

        End Sub

        ''' <summary>
        ''' Assigns 25 values by position: default language, default TecDoc language and user-change
        ''' flag, then a flag and TecDoc code for CZ, PL, EN, DE, SK, NL, HU, RU, EE, LV and LT.
        ''' Swapping two Boolean or two TecDoc arguments still compiles, so call sites must keep
        ''' this order. AR to TR and UA keep their defaults.
        ''' </summary>
        Public Sub New(ByVal lang As Enums.Languages, ByVal tdlang As Enums.TecDocLanguages, ByVal canChange As Boolean, ByVal CZ As Boolean, ByVal CZ_TD As Enums.TecDocLanguages, ByVal PL As Boolean, ByVal PL_TD As Enums.TecDocLanguages, ByVal EN As Boolean, ByVal EN_TD As Enums.TecDocLanguages, ByVal DE As Boolean, ByVal DE_TD As Enums.TecDocLanguages, ByVal SK As Boolean, ByVal SK_TD As Enums.TecDocLanguages, ByVal NL As Boolean, ByVal NL_TD As Enums.TecDocLanguages, ByVal HU As Boolean, ByVal HU_TD As Enums.TecDocLanguages, ByVal RU As Boolean, ByVal RU_TD As Enums.TecDocLanguages, ByVal EE As Boolean, ByVal EE_TD As Enums.TecDocLanguages, ByVal LV As Boolean, ByVal LV_TD As Enums.TecDocLanguages, ByVal LT As Boolean, ByVal LT_TD As Enums.TecDocLanguages)
            iLocalizationDefaultLanguage = lang
            iLocalizationDefaultTecDocLanguage = tdlang
            iUserCanChange = canChange
            iCZ = CZ
            iCZ_TD = CZ_TD
            iPL = PL
            iPL_TD = PL_TD
            iEN = EN
            iEN_TD = EN_TD
            iDE = DE
            iDE_TD = DE_TD
            iSK = SK
            iSK_TD = SK_TD
            iNL = NL
            iNL_TD = NL_TD
            iHU = HU
            iHU_TD = HU_TD
            iRU = RU
            iRU_TD = RU_TD
            iEE = EE
            iEE_TD = EE_TD
            iLV = LV
            iLV_TD = LV_TD
            iLT = LT
            iLT_TD = LT_TD
        End Sub

        Public Property DefaultLanguage As Enums.Languages
            Get
                Return iLocalizationDefaultLanguage
            End Get
            Set(value As Enums.Languages)
                iLocalizationDefaultLanguage = value
            End Set
        End Property
        Public Property DefaultTecDocLanguage As Enums.TecDocLanguages
            Get
                Return iLocalizationDefaultTecDocLanguage
            End Get
            Set(value As Enums.TecDocLanguages)
                iLocalizationDefaultTecDocLanguage = value
            End Set
        End Property


        Public Property UserCanChange As Boolean
            Get
                Return iUserCanChange
            End Get
            Set(value As Boolean)
                iUserCanChange = value
            End Set
        End Property

        ''' <summary>
        ''' Povolit panske prostredi
        ''' </summary>
        ''' <returns></returns>
        Public Property CZ As Boolean
            Get
                ' The language properties are pass-throughs. Enabling a language does not check or
                ' change its TecDoc code or the defaults.
                Return iCZ
            End Get
            Set(value As Boolean)
                iCZ = value
            End Set
        End Property

        ''' <summary>
        ''' Defaultni jazyk pro TecDoc
        ''' </summary>
        ''' <returns></returns>
        Public Property CZ_TD As Enums.TecDocLanguages
            Get
                Return iCZ_TD
            End Get
            Set(value As Enums.TecDocLanguages)
                iCZ_TD = value
            End Set
        End Property

        ''' <summary>
        ''' Povolit polske prostredi
        ''' </summary>
        ''' <returns></returns>
        Public Property PL As Boolean
            Get
                Return iPL
            End Get
            Set(value As Boolean)
                iPL = value
            End Set
        End Property

        ''' <summary>
        ''' Defaultni jazyk pro TecDoc
        ''' </summary>
        ''' <returns></returns>
        Public Property PL_TD As Enums.TecDocLanguages
            Get
                Return iPL_TD
            End Get
            Set(value As Enums.TecDocLanguages)
                iPL_TD = value
            End Set
        End Property

        ''' <summary>
        ''' Povolit anglick prostredi
        ''' </summary>
        ''' <returns></returns>
        Public Property EN As Boolean
            Get
                Return iEN
            End Get
            Set(value As Boolean)
                iEN = value
            End Set
        End Property

        ''' <summary>
        ''' Defaultni jazyk pro TecDoc
        ''' </summary>
        ''' <returns></returns>
        Public Property EN_TD As Enums.TecDocLanguages
            Get
                Return iEN_TD
            End Get
            Set(value As Enums.TecDocLanguages)
                iEN_TD = value
            End Set
        End Property

        Public Property DE As Boolean
            Get
                Return iDE
            End Get
            Set(value As Boolean)
                iDE = value
            End Set
        End Property

        ''' <summary>
        ''' Defaultni jazyk pro TecDoc
        ''' </summary>
        ''' <returns></returns>
        Public Property DE_TD As Enums.TecDocLanguages
            Get
                Return iDE_TD
            End Get
            Set(value As Enums.TecDocLanguages)
                iDE_TD = value
            End Set
        End Property

        Public Property SK As Boolean
            Get
                Return iSK
            End Get
            Set(value As Boolean)
                iSK = value
            End Set
        End Property

        ''' <summary>
        ''' Defaultni jazyk pro TecDoc
        ''' </summary>
        ''' <returns></returns>
        Public Property SK_TD As Enums.TecDocLanguages
            Get
                Return iSK_TD
            End Get
            Set(value As Enums.TecDocLanguages)
                iSK_TD = value
            End Set
        End Property

        Public Property NL As Boolean
            Get
                Return iNL
            End Get
            Set(value As Boolean)
                iNL = value
            End Set
        End Property

        ''' <summary>
        ''' Defaultni jazyk pro TecDoc
        ''' </summary>
        ''' <returns></returns>
        Public Property NL_TD As Enums.TecDocLanguages
            Get
                Return iNL_TD
            End Get
            Set(value As Enums.TecDocLanguages)
                iNL_TD = value
            End Set
        End Property
        Public Property HU As Boolean
            Get
                Return iHU
            End Get
            Set(value As Boolean)
                iHU = value
            End Set
        End Property

        ''' <summary>
        ''' Defaultni jazyk pro TecDoc
        ''' </summary>
        ''' <returns></returns>
        Public Property HU_TD As Enums.TecDocLanguages
            Get
                Return iHU_TD
            End Get
            Set(value As Enums.TecDocLanguages)
                iHU_TD = value
            End Set
        End Property
        Public Property RU As Boolean
            Get
                Return iRU
            End Get
            Set(value As Boolean)
                iRU = value
            End Set
        End Property

        ''' <summary>
        ''' Defaultni jazyk pro TecDoc
        ''' </summary>
        ''' <returns></returns>
        Public Property RU_TD As Enums.TecDocLanguages
            Get
                Return iRU_TD
            End Get
            Set(value As Enums.TecDocLanguages)
                iRU_TD = value
            End Set
        End Property

        ''' <summary>
        ''' Exposed as ET but stored in iEE, which the constructor fills from its EE argument.
        ''' </summary>
        Public Property ET As Boolean
            Get
                Return iEE
            End Get
            Set(value As Boolean)
                iEE = value
            End Set
        End Property

        ''' <summary>
        ''' Defaultni jazyk pro TecDoc
        ''' </summary>
        ''' <returns></returns>
        Public Property ET_TD As Enums.TecDocLanguages
            Get
                Return iEE_TD
            End Get
            Set(value As Enums.TecDocLanguages)
                iEE_TD = value
            End Set
        End Property

        Public Property LV As Boolean
            Get
                Return iLV
            End Get
            Set(value As Boolean)
                iLV = value
            End Set
        End Property


        ''' <summary>
        ''' Defaultni jazyk pro TecDoc
        ''' </summary>
        ''' <returns></returns>
        Public Property LV_TD As Enums.TecDocLanguages
            Get
                Return iLV_TD
            End Get
            Set(value As Enums.TecDocLanguages)
                iLV_TD = value
            End Set
        End Property

        Public Property LT As Boolean
            Get
                Return iLT
            End Get
            Set(value As Boolean)
                iLT = value
            End Set
        End Property


        ''' <summary>
        ''' Defaultni jazyk pro TecDoc
        ''' </summary>
        ''' <returns></returns>
        Public Property LT_TD As Enums.TecDocLanguages
            Get
                Return iLT_TD
            End Get
            Set(value As Enums.TecDocLanguages)
                iLT_TD = value
            End Set
        End Property
        ''' <summary>
        ''' AR through TR read and write private properties that wrap the underscore fields and add
        ''' no logic of their own.
        ''' </summary>
        Public Property AR As Boolean
            Get
                Return iAR
            End Get
            Set(value As Boolean)
                iAR = value
            End Set
        End Property

        ''' <summary>
        ''' Defaultni jazyk pro TecDoc
        ''' </summary>
        ''' <returns></returns>
        Public Property AR_TD As Enums.TecDocLanguages
            Get
                Return iAR_TD
            End Get
            Set(value As Enums.TecDocLanguages)
                iAR_TD = value
            End Set
        End Property
        ''' <summary>
        ''' Private wrapper over _iAR, so the public AR members reach the field through one extra
        ''' property.
        ''' </summary>
        Private Property iAR As Boolean
            Get
                Return _iAR
            End Get
            Set(value As Boolean)
                _iAR = value
            End Set
        End Property
        Private Property iAR_TD As Enums.TecDocLanguages
            Get
                Return _iAR_TD
            End Get
            Set(value As Enums.TecDocLanguages)
                _iAR_TD = value
            End Set
        End Property
        Public Property FR As Boolean
            Get
                Return iFR
            End Get
            Set(value As Boolean)
                iFR = value
            End Set
        End Property

        ''' <summary>
        ''' Defaultni jazyk pro TecDoc
        ''' </summary>
        ''' <returns></returns>
        Public Property FR_TD As Enums.TecDocLanguages
            Get
                Return iFR_TD
            End Get
            Set(value As Enums.TecDocLanguages)
                iFR_TD = value
            End Set
        End Property
        Private Property iFR As Boolean
            Get
                Return _iFR
            End Get
            Set(value As Boolean)
                _iFR = value
            End Set
        End Property
        Private Property iFR_TD As Enums.TecDocLanguages
            Get
                Return _iFR_TD
            End Get
            Set(value As Enums.TecDocLanguages)
                _iFR_TD = value
            End Set
        End Property
        Public Property IT As Boolean
            Get
                Return iIT
            End Get
            Set(value As Boolean)
                iIT = value
            End Set
        End Property

        ''' <summary>
        ''' Defaultni jazyk pro TecDoc
        ''' </summary>
        ''' <returns></returns>
        Public Property IT_TD As Enums.TecDocLanguages
            Get
                Return iIT_TD
            End Get
            Set(value As Enums.TecDocLanguages)
                iIT_TD = value
            End Set
        End Property
        Private Property iIT As Boolean
            Get
                Return _iIT
            End Get
            Set(value As Boolean)
                _iIT = value
            End Set
        End Property
        Private Property iIT_TD As Enums.TecDocLanguages
            Get
                Return _iIT_TD
            End Get
            Set(value As Enums.TecDocLanguages)
                _iIT_TD = value
            End Set
        End Property
        Public Property PT As Boolean
            Get
                Return iPT
            End Get
            Set(value As Boolean)
                iPT = value
            End Set
        End Property

        ''' <summary>
        ''' Defaultni jazyk pro TecDoc
        ''' </summary>
        ''' <returns></returns>
        Public Property PT_TD As Enums.TecDocLanguages
            Get
                Return iPT_TD
            End Get
            Set(value As Enums.TecDocLanguages)
                iPT_TD = value
            End Set
        End Property
        Private Property iPT As Boolean
            Get
                Return _iPT
            End Get
            Set(value As Boolean)
                _iPT = value
            End Set
        End Property
        Private Property iPT_TD As Enums.TecDocLanguages
            Get
                Return _iPT_TD
            End Get
            Set(value As Enums.TecDocLanguages)
                _iPT_TD = value
            End Set
        End Property
        Public Property RO As Boolean
            Get
                Return iRO
            End Get
            Set(value As Boolean)
                iRO = value
            End Set
        End Property

        ''' <summary>
        ''' Defaultni jazyk pro TecDoc
        ''' </summary>
        ''' <returns></returns>
        Public Property RO_TD As Enums.TecDocLanguages
            Get
                Return iRO_TD
            End Get
            Set(value As Enums.TecDocLanguages)
                iRO_TD = value
            End Set
        End Property
        Private Property iRO As Boolean
            Get
                Return _iRO
            End Get
            Set(value As Boolean)
                _iRO = value
            End Set
        End Property
        Private Property iRO_TD As Enums.TecDocLanguages
            Get
                Return _iRO_TD
            End Get
            Set(value As Enums.TecDocLanguages)
                _iRO_TD = value
            End Set
        End Property
        Public Property ES As Boolean
            Get
                Return iES
            End Get
            Set(value As Boolean)
                iES = value
            End Set
        End Property

        ''' <summary>
        ''' Defaultni jazyk pro TecDoc
        ''' </summary>
        ''' <returns></returns>
        Public Property ES_TD As Enums.TecDocLanguages
            Get
                Return iES_TD
            End Get
            Set(value As Enums.TecDocLanguages)
                iES_TD = value
            End Set
        End Property
        Private Property iES As Boolean
            Get
                Return _iES
            End Get
            Set(value As Boolean)
                _iES = value
            End Set
        End Property
        Private Property iES_TD As Enums.TecDocLanguages
            Get
                Return _iES_TD
            End Get
            Set(value As Enums.TecDocLanguages)
                _iES_TD = value
            End Set
        End Property
        Public Property TR As Boolean
            Get
                Return iTR
            End Get
            Set(value As Boolean)
                iTR = value
            End Set
        End Property

        ''' <summary>
        ''' Defaultni jazyk pro TecDoc
        ''' </summary>
        ''' <returns></returns>
        Public Property TR_TD As Enums.TecDocLanguages
            Get
                Return iTR_TD
            End Get
            Set(value As Enums.TecDocLanguages)
                iTR_TD = value
            End Set
        End Property
        Private Property iTR As Boolean
            Get
                Return _iTR
            End Get
            Set(value As Boolean)
                _iTR = value
            End Set
        End Property
        Private Property iTR_TD As Enums.TecDocLanguages
            Get
                Return _iTR_TD
            End Get
            Set(value As Enums.TecDocLanguages)
                _iTR_TD = value
            End Set
        End Property
        ''' <summary>
        ''' UA has no Property: getUA/setUA and getUA_TD/setUA_TD are plain field accessors, and
        ''' neither constructor sets these fields.
        ''' </summary>
        Private iUA As Boolean
        Private iUA_TD As Enums.TecDocLanguages
        Public Function getUA() As Boolean
            Return iUA
        End Function

        Public Sub setUA(value As Boolean)
            iUA = value
        End Sub

        Public Function getUA_TD() As Enums.TecDocLanguages
            Return iUA_TD
        End Function

        Public Sub setUA_TD(UA_TD As Enums.TecDocLanguages)
            Me.iUA_TD = UA_TD
        End Sub
    End Class


    ''' <summary>
    ''' Ma se alokovat zbozi podle zakazniku pri objednaci
    ''' </summary>
    ''' <returns></returns>
    Public Property AllowStockChangeBeforeOrder As Boolean
        Get
            ' Plain pass-through; the field has no initializer and starts False.
            Return iAllowStockChangeBeforeOrder
        End Get
        Set(value As Boolean)
            iAllowStockChangeBeforeOrder = value
        End Set
    End Property

    ''' <summary>
    ''' Defaultni doprava pro objednavky
    ''' </summary>
    ''' <returns></returns>
    Public Property DefaultTransportID As Integer
        Get
            ' The value is -1 until assigned, and there is no check that the ID exists.
            Return iDefaultTransportID
        End Get
        Set(value As Integer)
            iDefaultTransportID = value
        End Set
    End Property

    ''' <summary>
    ''' VEB KATALOG: Promenna pro pohled. Je li defaultni nastaveni "Vyhledat ve vsech vyrobcich".
    ''' </summary>
    ''' <returns></returns>
    Public Property DefaultViewAllManu As Boolean
        Get
            Return iDefaultViewAllManu
        End Get
        Set(value As Boolean)
            iDefaultViewAllManu = value
        End Set
    End Property

    ''' <summary>
    ''' VEB KATALOG: Nastaveni defaultniho typu vyhledavani.
    ''' </summary>
    ''' <returns></returns>
    Public Property DefaultSearchType As Enums.SearchModeNumbers
        Get
            Return iDefaultSearchType
        End Get
        Set(value As Enums.SearchModeNumbers)
            iDefaultSearchType = value
        End Set
    End Property

    ''' <summary>
    ''' VEB KATALOG: Nastaveni defaultni pozice zadavaneho textu.
    ''' </summary>
    ''' <returns></returns>
    Public Property DefaultSearchTextPosition As Enums.SearchModeTextPosition
        Get
            Return iDefaultSearchTextPosition
        End Get
        Set(value As Enums.SearchModeTextPosition)
            iDefaultSearchTextPosition = value
        End Set
    End Property

    ''' <summary>
    ''' Retezec pro nastaveni vlastniho textu na jednotliv achunky na katalogu.
    ''' </summary>
    ''' <returns></returns>
    Public Property CustomTextOnOrder As String
        Get
            Return iCustomTextOnOrder
        End Get
        Set(value As String)
            iCustomTextOnOrder = value
        End Set
    End Property

    ''' <summary>
    ''' Jaky typ motazeni mnozstvi se ma pouzit
    ''' </summary>
    ''' <returns></returns>
    Public Property ShowStockToNotLoggedUsers As Enums.StockViewTypes
        Get
            Return iShowStockToNotLoggedUsers
        End Get
        Set(value As Enums.StockViewTypes)
            ' SymbolImages, NumerTo5, NumberTo10 and ViewAll are accepted. Any other member, or an
            ' integer cast to the enum, is replaced by SymbolImages, so setting an unsupported
            ' value quietly stores SymbolImages. And evaluates all four comparisons, which has no
            ' effect on the result here.
            If value <> Enums.StockViewTypes.SymbolImages And value <> Enums.StockViewTypes.NumerTo5 And value <> Enums.StockViewTypes.NumberTo10 And value <> Enums.StockViewTypes.ViewAll Then
                value = Enums.StockViewTypes.SymbolImages
            End If

            ' Stores either the original value or its coerced replacement.
            iShowStockToNotLoggedUsers = value
        End Set
    End Property

    ''' <summary>
    ''' Moznost kupovat i v nepřihlaseny uzivatel
    ''' </summary>
    ''' <returns></returns>
    Public Property AllowBuyToNotLoggedUsers As Boolean
        Get
            Return iAllowBuyToNotLoggedUsers
        End Get
        Set(value As Boolean)
            iAllowBuyToNotLoggedUsers = value
        End Set
    End Property

    ''' <summary>
    ''' Jednotlive jazyky, ktere se posylaji na TecDoc databazi, v zavislosti na zvoleni zakaznka
    ''' </summary>
    ''' <returns></returns>
    Public Property TecDocDefaultLanguages As String
        Get
            ' Returned unchanged, with no trimming or validation of the language list.
            Return iTecDocDefaultLanguages
        End Get
        Set(value As String)
            iTecDocDefaultLanguages = value
        End Set
    End Property
    ''' <summary>
    ''' Default hodnota pro roztazeni panelu oznake vozidla
    ''' </summary>
    ''' <returns></returns>
    Public Property ExpandMarks As Boolean
        Get
            Return iExpandMarks
        End Get
        Set(value As Boolean)
            iExpandMarks = value
        End Set
    End Property
    ''' <summary>
    ''' Hodnota pro to, ze se pri objednavani komponenty, budou zobrazovat vsude hesla, nebo ne.
    ''' </summary>
    ''' <returns></returns>
    Public Property ShowOrderPwd As Boolean
        Get
            Return iShowOrderPwd
        End Get
        Set(value As Boolean)
            iShowOrderPwd = value
        End Set
    End Property
    ''' <summary>
    ''' Hodnota pro to, jestli chceme, aby se po zakazniku potvrdilo, ze ho seznámei s obchodnimu podminkami, pred odeslanim objednávky.
    ''' </summary>
    ''' <returns></returns>
    Public Property OrderConfirmTradingTerms As Boolean
        Get
            ' Starts False and is separate from the enforce flag read by
            ' getEnforceOrderConfirmTradingTerms.
            Return _OrderConfirmTradingTerms
        End Get
        Set(value As Boolean)
            _OrderConfirmTradingTerms = value
        End Set
    End Property
    ''' <summary>
    ''' Priznak, jestli pri objednani, muze zakaznik zadat libovolnou dodaci adresu.
    ''' </summary>
    Public Property OrderDeliveryAddressEnabled As Boolean
        Get
            Return _OrderDeliveryAddressEnabled
        End Get
        Set(value As Boolean)
            _OrderDeliveryAddressEnabled = value
        End Set
    End Property
    Public Property OrderNotAvailableItems As Boolean
        Get
            Return _OrderNotAvailableItems
        End Get
        Set(value As Boolean)
            _OrderNotAvailableItems = value
        End Set
    End Property
    ''' <summary>
    ''' Priznak, jestli se maji rozdelovat objednane itemy, podle dodavatelu, pri tisku nabidky.
    ''' </summary>
    Public Property ApsiViceDodavatelu As Boolean
        Get
            Return _ApsiViceDodavatelu
        End Get
        Set(value As Boolean)
            _ApsiViceDodavatelu = value
        End Set
    End Property

    Public Property ApsiViceDodavateluPartner As Integer
        Get
            ' Starts at -1 and is not checked against ApsiViceDodavatelu.
            Return _ApsiViceDodavateluPartner
        End Get
        Set(value As Integer)
            _ApsiViceDodavateluPartner = value
        End Set
    End Property

    ''' <summary>
    ''' Property pro description v katalogu pro typ produktu TecDoc.
    ''' </summary>
    ''' <returns></returns>
    Public Property CatalogDescriptionTecDoc As String
        Get
            ' The seven catalogue description properties return their text exactly as stored,
            ' starting from String.Empty.
            Return _CatalogDescriptionTecDoc
        End Get
        Set(value As String)
            _CatalogDescriptionTecDoc = value
        End Set
    End Property

    ''' <summary>
    ''' Property pro description v katalogu pro typ produktu ACI.
    ''' </summary>
    ''' <returns></returns>
    Public Property CatalogDescriptionAci As String
        Get
            Return _CatalogDescriptionAci
        End Get
        Set(value As String)
            _CatalogDescriptionAci = value
        End Set
    End Property

    ''' <summary>
    ''' Property pro description v katalogu pro typ produktu Electro.
    ''' </summary>
    ''' <returns></returns>
    Public Property CatalogDescriptionElectro As String
        Get
            Return _CatalogDescriptionElectro
        End Get
        Set(value As String)
            _CatalogDescriptionElectro = value
        End Set
    End Property

    ''' <summary>
    ''' Property pro description v katalogu pro typ produktu CarBody.
    ''' </summary>
    ''' <returns></returns>
    Public Property CatalogDescriptionCarBody As String
        Get
            Return _CatalogDescriptionCarBody
        End Get
        Set(value As String)
            _CatalogDescriptionCarBody = value
        End Set
    End Property

    ''' <summary>
    ''' Property pro description v katalogu pro typ produktu Direct.
    ''' </summary>
    ''' <returns></returns>
    Public Property CatalogDescriptionDirect As String
        Get
            Return _CatalogDescriptionDirect
        End Get
        Set(value As String)
            _CatalogDescriptionDirect = value
        End Set
    End Property

    ''' <summary>
    ''' Property pro description v katalogu pro typ produktu Uni.
    ''' </summary>
    ''' <returns></returns>
    Public Property CatalogDescriptionUni As String
        Get
            Return _CatalogDescriptionUni
        End Get
        Set(value As String)
            _CatalogDescriptionUni = value
        End Set
    End Property

    ''' <summary>
    ''' Property pro description v katalogu pro typ produktu Servis.
    ''' </summary>
    ''' <returns></returns>
    Public Property CatalogDescriptionService As String
        Get
            Return _CatalogDescriptionService
        End Get
        Set(value As String)
            _CatalogDescriptionService = value
        End Set
    End Property

    ''' <summary>
    ''' Příznak, jestli je možné na zpětných listech hromadným odkupem odkupovat složky
    ''' </summary>
    ''' <returns></returns>
    Public Property ZpetneListy_BlokovatOdkup As Boolean = False
    'Logo Additional
    Public Property LogoAdditional1 As String = String.Empty
    ''' <summary>
    ''' Logo settings come in triples of image, tooltip and link, all starting as String.Empty.
    ''' </summary>
    Public Property LogoAdditional1Tooltip As String = String.Empty
    Public Property LogoAdditional1Link As String = String.Empty
    Public Property LogoAdditional2 As String = String.Empty
    Public Property LogoAdditional2Tooltip As String = String.Empty
    Public Property LogoAdditional2Link As String = String.Empty
    ''' <summary>
    ''' Sklik script pro knonverzi
    ''' </summary>
    ''' <returns></returns>
    Public Property SklikConversionCodeBeforeOrderv2 As String = String.Empty
    ''' <summary>
    ''' OLD Sklik script pro knonverzi
    ''' </summary>
    ''' <returns></returns>
    Public Property SklikConversionCodeBeforeOrder As String = String.Empty
    ''' <summary>
    ''' Sklik script pro retargetvacni kod
    ''' </summary>
    ''' <returns></returns>
    Public Property SklikRetargetingID As String = String.Empty
    ''' <summary>
    ''' Zbozi.cz script pro knonverzi
    ''' </summary>
    ''' <returns></returns>
    Public Property ZboziConversionCode As String = String.Empty


    ''' <summary>
    ''' Script texts kept verbatim; this class does not inspect or trim them.
    ''' </summary>
    Public Property GoogleTagManagerScript As String = String.Empty

    Public Property GoogleAnalyticsScript As String = String.Empty

    ''' <summary>
    ''' Backs ShowMOCInSmallCart; it is serialized and starts False.
    ''' </summary>
    Dim _ShowMOCInSmallCart As Boolean = False
    Public Property ShowMOCInSmallCart As Boolean
        Get
            Return _ShowMOCInSmallCart
        End Get
        Set(value As Boolean)
            _ShowMOCInSmallCart = value
        End Set
    End Property

End Class
