' Declares the client-side WCF service contract for a remote service covering partner login,
' promotions, car catalogue browsing and favourites, order validation and insertion, and invoice
' and delivery note export. A proxy or ChannelFactory built on this interface turns each call into
' one SOAP request whose Action header must equal the string in its OperationContract attribute,
' so the server can route it. Most operations take a service login pair, a partner login pair, or
' both, as plain parameters on every call; the interface itself keeps no session state. Option
' Strict and Explicit forbid implicit narrowing and undeclared variables in this file.
Option Strict On
Option Explicit On


Namespace Web2WS
    
    ''' <summary>
    ''' ConfigurationName is the contract name that a client endpoint entry in the application
    ''' config must name; changing it detaches this interface from that entry. The GeneratedCode
    ''' attribute marks the interface as produced by System.ServiceModel tooling.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="Web2WS.IWeb2WS")>  _
    Public Interface IWeb2WS
        
        ''' <summary>
        ''' Takes no credentials. Each Action is the namespace, the interface name and the operation
        ''' name, and ReplyAction adds Response; both must match the service exactly or the server
        ''' rejects the message.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IWeb2WS/ServiceVersion", ReplyAction:="http://tempuri.org/IWeb2WS/ServiceVersionResponse")>  _
        Function ServiceVersion() As InterfaceDefinition.ClassesWS.wsResponseServiceVersion
        
        ''' <summary>
        ''' Credentials arrive as wsLogin plus WebServicePassword; ActiveOnly is sent to the service
        ''' as a plain Boolean flag.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IWeb2WS/PromotionsList", ReplyAction:="http://tempuri.org/IWeb2WS/PromotionsListResponse")>  _
        Function PromotionsList(ByVal wsLogin As String, ByVal WebServicePassword As String, ByVal ActiveOnly As Boolean) As InterfaceDefinition.ClassesWS.wsResponsePromotionsList
        
        ''' <summary>
        ''' Parameter names become the XML element names of the request body, so renaming
        ''' PromotionID or the login parameters changes the message the server receives.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IWeb2WS/PromotionsDetail", ReplyAction:="http://tempuri.org/IWeb2WS/PromotionsDetailResponse")>  _
        Function PromotionsDetail(ByVal wsLogin As String, ByVal WebServicePassword As String, ByVal PromotionID As Integer) As InterfaceDefinition.ClassesWS.wsResponsePromotionDetail
        
        ''' <summary>
        ''' Returns a plain List(Of String) rather than one of the ws response classes the other
        ''' calls use.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IWeb2WS/AvailableLanguages", ReplyAction:="http://tempuri.org/IWeb2WS/AvailableLanguagesResponse")>  _
        Function AvailableLanguages() As System.Collections.Generic.List(Of String)
        
        ''' <summary>
        ''' One of several parameterless Boolean queries that follow; each is a separate round trip,
        ''' so a caller needing all of them pays one request apiece.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IWeb2WS/CmsEnabled", ReplyAction:="http://tempuri.org/IWeb2WS/CmsEnabledResponse")>  _
        Function CmsEnabled() As Boolean
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IWeb2WS/GeneiEnabled", ReplyAction:="http://tempuri.org/IWeb2WS/GeneiEnabledResponse")>  _
        Function GeneiEnabled() As Boolean
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IWeb2WS/DealEnabled", ReplyAction:="http://tempuri.org/IWeb2WS/DealEnabledResponse")>  _
        Function DealEnabled() As Boolean
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IWeb2WS/StandaloneEnabled", ReplyAction:="http://tempuri.org/IWeb2WS/StandaloneEnabledResponse")>  _
        Function StandaloneEnabled() As Boolean
        
        ''' <summary>
        ''' Returns a String whose format the contract does not constrain.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IWeb2WS/StandaloneRabateCol", ReplyAction:="http://tempuri.org/IWeb2WS/StandaloneRabateColResponse")>  _
        Function StandaloneRabateCol() As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IWeb2WS/LoginPrefix", ReplyAction:="http://tempuri.org/IWeb2WS/LoginPrefixResponse")>  _
        Function LoginPrefix() As String
        
        ''' <summary>
        ''' Returns a bare Integer with no wrapper class around it.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IWeb2WS/GetEshopID", ReplyAction:="http://tempuri.org/IWeb2WS/GetEshopIDResponse")>  _
        Function GetEshopID() As Integer
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IWeb2WS/ObvitecEnabled", ReplyAction:="http://tempuri.org/IWeb2WS/ObvitecEnabledResponse")>  _
        Function ObvitecEnabled() As Boolean
        
        ''' <summary>
        ''' WCF serializes enum values by member name, so the IxlezaWATImportUNIType members must
        ''' match on both sides or deserialization fails.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IWeb2WS/IxlezaWATImportUNI", ReplyAction:="http://tempuri.org/IWeb2WS/IxlezaWATImportUNIResponse")>  _
        Function IxlezaWATImportUNI() As InterfaceDefinition.Enums.IxlezaWATImportUNIType
        
        ''' <summary>
        ''' Takes only the partner's own login and password, without the service-level pair many
        ''' later operations require.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IWeb2WS/PartnerLogin", ReplyAction:="http://tempuri.org/IWeb2WS/PartnerLoginResponse")>  _
        Function PartnerLogin(ByVal login As String, ByVal password As String) As InterfaceDefinition.ClassesWS.wsPartnerLoginResponse
        
        ''' <summary>
        ''' The parameter PartnerLogin shares its name with the operation above; VB allows this, and
        ''' inside the signature it is just a String.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IWeb2WS/PartnerInfo", ReplyAction:="http://tempuri.org/IWeb2WS/PartnerInfoResponse")>  _
        Function PartnerInfo(ByVal PartnerLogin As String, ByVal PartnerPassword As String) As InterfaceDefinition.ClassesWS.wsPartnerInfoResponse
        
        ''' <summary>
        ''' All four arguments are Strings, so order is not checked by the compiler: the service
        ''' login and password come first, the partner's pair second.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IWeb2WS/CheckPartnerLogin", ReplyAction:="http://tempuri.org/IWeb2WS/CheckPartnerLoginResponse")>  _
        Function CheckPartnerLogin(ByVal wsLogin As String, ByVal wsPassword As String, ByVal login As String, ByVal password As String) As InterfaceDefinition.ClassesWS.wsReponseStatus
        
        ''' <summary>
        ''' Takes a Long nodeID and no credentials, unlike the favourites and list calls that
        ''' follow.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IWeb2WS/TecDocTree", ReplyAction:="http://tempuri.org/IWeb2WS/TecDocTreeResponse")>  _
        Function TecDocTree(ByVal nodeID As Long) As InterfaceDefinition.ClassesWS.wsResponseTecDocTree
        
        ''' <summary>
        ''' Identified by carType and manufacturerID, after both credential pairs.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IWeb2WS/TecDocFavoritesAdd", ReplyAction:="http://tempuri.org/IWeb2WS/TecDocFavoritesAddResponse")>  _
        Function TecDocFavoritesAdd(ByVal wsLogin As String, ByVal wsPassword As String, ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal carType As Integer, ByVal manufacturerID As Integer) As InterfaceDefinition.ClassesWS.wsResponseTecDocFavorites
        
        ''' <summary>
        ''' Same parameters and response type as the add operation above.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IWeb2WS/TecDocFavoritesRemove", ReplyAction:="http://tempuri.org/IWeb2WS/TecDocFavoritesRemoveResponse")>  _
        Function TecDocFavoritesRemove(ByVal wsLogin As String, ByVal wsPassword As String, ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal carType As Integer, ByVal manufacturerID As Integer) As InterfaceDefinition.ClassesWS.wsResponseTecDocFavorites
        
        ''' <summary>
        ''' Takes no manufacturerID, only carType, yet returns the same response type as add and
        ''' remove.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IWeb2WS/TecDocFavoritesReset", ReplyAction:="http://tempuri.org/IWeb2WS/TecDocFavoritesResetResponse")>  _
        Function TecDocFavoritesReset(ByVal wsLogin As String, ByVal wsPassword As String, ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal carType As Integer) As InterfaceDefinition.ClassesWS.wsResponseTecDocFavorites
        
        ''' <summary>
        ''' favoritesOnly is sent as a plain Boolean alongside carType.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IWeb2WS/TecDocManufacturersList", ReplyAction:="http://tempuri.org/IWeb2WS/TecDocManufacturersListResponse")>  _
        Function TecDocManufacturersList(ByVal wsLogin As String, ByVal wsPassword As String, ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal carType As Integer, ByVal favoritesOnly As Boolean) As InterfaceDefinition.ClassesWS.wsResponseTecDocManufacturersList
        
        ''' <summary>
        ''' textNow is a String sent with the numeric IDs.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IWeb2WS/TecDocModelsList", ReplyAction:="http://tempuri.org/IWeb2WS/TecDocModelsListResponse")>  _
        Function TecDocModelsList(ByVal wsLogin As String, ByVal wsPassword As String, ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal carType As Integer, ByVal manufacturerID As Integer, ByVal textNow As String) As InterfaceDefinition.ClassesWS.wsResponseTecDocModelsList
        
        ''' <summary>
        ''' Same parameters as the operation above; only the response type differs.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IWeb2WS/TecDocModelsList2", ReplyAction:="http://tempuri.org/IWeb2WS/TecDocModelsList2Response")>  _
        Function TecDocModelsList2(ByVal wsLogin As String, ByVal wsPassword As String, ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal carType As Integer, ByVal manufacturerID As Integer, ByVal textNow As String) As InterfaceDefinition.ClassesWS.wsResponseTecDocModelsList2
        
        ''' <summary>
        ''' Adds modelID to the manufacturer and car type selection.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IWeb2WS/TecDocEnginesList", ReplyAction:="http://tempuri.org/IWeb2WS/TecDocEnginesListResponse")>  _
        Function TecDocEnginesList(ByVal wsLogin As String, ByVal wsPassword As String, ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal carType As Integer, ByVal manufacturerID As Integer, ByVal modelID As Integer, ByVal textNow As String) As InterfaceDefinition.ClassesWS.wsResponseTecDocEnginesList
        
        ''' <summary>
        ''' Same parameters as the operation above, with its own response type.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IWeb2WS/TecDocEnginesList2", ReplyAction:="http://tempuri.org/IWeb2WS/TecDocEnginesList2Response")>  _
        Function TecDocEnginesList2(ByVal wsLogin As String, ByVal wsPassword As String, ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal carType As Integer, ByVal manufacturerID As Integer, ByVal modelID As Integer, ByVal textNow As String) As InterfaceDefinition.ClassesWS.wsResponseTecDocEnginesList2
        
        ''' <summary>
        ''' From here the vehicle is identified by a single carEngineID instead of manufacturer,
        ''' model and engine together.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IWeb2WS/TecDocGroupButtons", ReplyAction:="http://tempuri.org/IWeb2WS/TecDocGroupButtonsResponse")>  _
        Function TecDocGroupButtons(ByVal wsLogin As String, ByVal wsPassword As String, ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal carEngineID As Integer) As InterfaceDefinition.ClassesWS.wsResponseTecDocButtons
        
        ''' <summary>
        ''' shortcutID and groupID follow carEngineID; all three are Integers, so swapped arguments
        ''' still compile.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IWeb2WS/TecDocGroups", ReplyAction:="http://tempuri.org/IWeb2WS/TecDocGroupsResponse")>  _
        Function TecDocGroups(ByVal wsLogin As String, ByVal wsPassword As String, ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal carEngineID As Integer, ByVal shortcutID As Integer, ByVal groupID As Integer) As InterfaceDefinition.ClassesWS.wsResponseTecDocGroups
        
        ''' <summary>
        ''' Same parameters as the operation above, returning a grouped response type.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IWeb2WS/TecDocGroupsGrouped", ReplyAction:="http://tempuri.org/IWeb2WS/TecDocGroupsGroupedResponse")>  _
        Function TecDocGroupsGrouped(ByVal wsLogin As String, ByVal wsPassword As String, ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal carEngineID As Integer, ByVal shortcutID As Integer, ByVal groupID As Integer) As InterfaceDefinition.ClassesWS.wsResponseTecDocGroupsGrouped
        
        ''' <summary>
        ''' Takes groupID but no shortcutID.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IWeb2WS/TecDocArticleSelectorList", ReplyAction:="http://tempuri.org/IWeb2WS/TecDocArticleSelectorListResponse")>  _
        Function TecDocArticleSelectorList(ByVal wsLogin As String, ByVal wsPassword As String, ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal carEngineID As Integer, ByVal groupID As Integer) As InterfaceDefinition.ClassesWS.wsResponseTecDocArticleSelectorList
        
        ''' <summary>
        ''' Same parameters as the operation above, returning a grouped response type.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IWeb2WS/TecDocArticleSelectorListGrouped", ReplyAction:="http://tempuri.org/IWeb2WS/TecDocArticleSelectorListGroupedResponse")>  _
        Function TecDocArticleSelectorListGrouped(ByVal wsLogin As String, ByVal wsPassword As String, ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal carEngineID As Integer, ByVal groupID As Integer) As InterfaceDefinition.ClassesWS.wsResponseTecDocArticleSelectorListGrouped
        
        ''' <summary>
        ''' Several group IDs go in one call as a List(Of Integer), serialized as an XML array of
        ''' ints.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IWeb2WS/TecDocFavoriteBrandsList", ReplyAction:="http://tempuri.org/IWeb2WS/TecDocFavoriteBrandsListResponse")>  _
        Function TecDocFavoriteBrandsList(ByVal wsLogin As String, ByVal wsPassword As String, ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal groupIDs As System.Collections.Generic.List(Of Integer)) As InterfaceDefinition.ClassesWS.wsResponseTecDocFavoriteBrandsList
        
        ''' <summary>
        ''' Brand favourites have separate add and remove response types, unlike the car favourites
        ''' operations above, which share one.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IWeb2WS/TecDocFavoriteBrandAdd", ReplyAction:="http://tempuri.org/IWeb2WS/TecDocFavoriteBrandAddResponse")>  _
        Function TecDocFavoriteBrandAdd(ByVal wsLogin As String, ByVal wsPassword As String, ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal groupID As Integer, ByVal brandID As Integer) As InterfaceDefinition.ClassesWS.wsResponseTecDocFavoriteBrandAdd
        
        ''' <summary>
        ''' Same parameters as the brand add operation.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IWeb2WS/TecDocFavoriteBrandRemove", ReplyAction:="http://tempuri.org/IWeb2WS/TecDocFavoriteBrandRemoveResponse")>  _
        Function TecDocFavoriteBrandRemove(ByVal wsLogin As String, ByVal wsPassword As String, ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal groupID As Integer, ByVal brandID As Integer) As InterfaceDefinition.ClassesWS.wsResponseTecDocFavoriteBrandRemove
        
        ''' <summary>
        ''' Sends a whole article-list object in the request, so its data contract must serialize
        ''' the same way on both sides.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IWeb2WS/TecDocArticleListToTecDocResult", ReplyAction:="http://tempuri.org/IWeb2WS/TecDocArticleListToTecDocResultResponse")>  _
        Function TecDocArticleListToTecDocResult(ByVal wsLogin As String, ByVal wsPassword As String, ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal manufacturerID As Integer, ByVal modelID As Integer, ByVal carEngineID As Integer, ByVal artList As InterfaceDefinition.RALMETEC.TecDocArticleSelectorListNewGrouped) As InterfaceDefinition.ClassesWS.wsResponseTecDocResult
        
        ''' <summary>
        ''' tedResult is a complex object; a large one makes a large request, which can exceed the
        ''' binding's maximum message size.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IWeb2WS/TecDocResultToWebCatalogResult", ReplyAction:="http://tempuri.org/IWeb2WS/TecDocResultToWebCatalogResultResponse")>  _
        Function TecDocResultToWebCatalogResult(ByVal wsLogin As String, ByVal wsPassword As String, ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal tedResult As InterfaceDefinition.RALMETEC.TecDocResult) As InterfaceDefinition.ClassesWS.wsResponseWebCatalogResult
        
        ''' <summary>
        ''' manuID, modelID, engineID and groupID are all Integers in a row, so swapped positional
        ''' arguments compile silently; groupsPath and showSelected travel as a String and a
        ''' Boolean.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IWeb2WS/GetItems", ReplyAction:="http://tempuri.org/IWeb2WS/GetItemsResponse")>  _
        Function GetItems(ByVal wsLogin As String, ByVal wsPassword As String, ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal manuID As Integer, ByVal modelID As Integer, ByVal engineID As Integer, ByVal groupID As Integer, ByVal groupsPath As String, ByVal showSelected As Boolean) As InterfaceDefinition.ClassesWS.wsResponseWebCatalogResultIncShowOtherMarks
        
        ''' <summary>
        ''' articleid and articlelinkid are Long while the other IDs are Integer; skupinaID comes
        ''' before the vehicle IDs.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IWeb2WS/TecDocThumbnail", ReplyAction:="http://tempuri.org/IWeb2WS/TecDocThumbnailResponse")>  _
        Function TecDocThumbnail(ByVal wsLogin As String, ByVal wsPassword As String, ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal skupinaID As Integer, ByVal manuID As Integer, ByVal modelID As Integer, ByVal engineID As Integer, ByVal articleid As Long, ByVal articlelinkid As Long) As InterfaceDefinition.ClassesWS.wsResponseImage
        
        ''' <summary>
        ''' Same parameters as the thumbnail operation except skupinaID.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IWeb2WS/TecDocTechParams", ReplyAction:="http://tempuri.org/IWeb2WS/TecDocTechParamsResponse")>  _
        Function TecDocTechParams(ByVal wsLogin As String, ByVal wsPassword As String, ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal manuID As Integer, ByVal modelID As Integer, ByVal engineID As Integer, ByVal articleid As Long, ByVal articlelinkid As Long) As InterfaceDefinition.ClassesWS.wsResponseTecDocParams
        
        ''' <summary>
        ''' Date values travel as xs:dateTime; a Local or Utc Kind adds an offset or Z to the text,
        ''' while Unspecified sends none, so the range the server sees depends on how the dates were
        ''' built.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IWeb2WS/ExportInvoices", ReplyAction:="http://tempuri.org/IWeb2WS/ExportInvoicesResponse")>  _
        Function ExportInvoices(ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal dateFrom As Date, ByVal dateTo As Date) As InterfaceDefinition.ClassesWS.wsExportInvoicesResponse
        
        ''' <summary>
        ''' Same parameter shape as the invoice export above: partner credentials and a date range.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IWeb2WS/ExportDeliveryNotes", ReplyAction:="http://tempuri.org/IWeb2WS/ExportDeliveryNotesResponse")>  _
        Function ExportDeliveryNotes(ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal dateFrom As Date, ByVal dateTo As Date) As InterfaceDefinition.ClassesWS.wsExportDeliveryNotesResponse
        
        ''' <summary>
        ''' Returns a Dictionary keyed by Long, which crosses the wire as a list of key and value
        ''' pairs.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IWeb2WS/TecDocLanguages", ReplyAction:="http://tempuri.org/IWeb2WS/TecDocLanguagesResponse")>  _
        Function TecDocLanguages(ByVal lang As String) As System.Collections.Generic.Dictionary(Of Long, InterfaceDefinition.TD.LanguagesRecord)
        
        ''' <summary>
        ''' Takes no parameters and returns a Dictionary keyed by String.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IWeb2WS/TecDocBrands", ReplyAction:="http://tempuri.org/IWeb2WS/TecDocBrandsResponse")>  _
        Function TecDocBrands() As System.Collections.Generic.Dictionary(Of String, InterfaceDefinition.TD.BrandsRecord)
        
        ''' <summary>
        ''' SearchSimilar and SearchRemoveSpace are two adjacent Booleans, so their order matters
        ''' and is not checked by the compiler.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IWeb2WS/ValidateItems", ReplyAction:="http://tempuri.org/IWeb2WS/ValidateItemsResponse")>  _
        Function ValidateItems(ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal ItemsToValidate As InterfaceDefinition.WSExchange.WSExchangeOrders.OrderItemsValidation, ByVal SearchSimilar As Boolean, ByVal SearchRemoveSpace As Boolean) As InterfaceDefinition.ClassesWS.wsExchangeOrderItemsValidation
        
        ''' <summary>
        ''' Adds CustomerID as the first parameter and uses the Validation2 request and response
        ''' types.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IWeb2WS/ValidateItems2", ReplyAction:="http://tempuri.org/IWeb2WS/ValidateItems2Response")>  _
        Function ValidateItems2(ByVal CustomerID As Integer, ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal ItemsToValidate As InterfaceDefinition.WSExchange.WSExchangeOrders.OrderItemsValidation2, ByVal SearchSimilar As Boolean, ByVal SearchRemoveSpace As Boolean) As InterfaceDefinition.ClassesWS.wsExchangeOrderItemsValidation2
        
        ''' <summary>
        ''' Takes only the partner credentials.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IWeb2WS/GetOrderTypes", ReplyAction:="http://tempuri.org/IWeb2WS/GetOrderTypesResponse")>  _
        Function GetOrderTypes(ByVal partnerLogin As String, ByVal partnerPassword As String) As InterfaceDefinition.ClassesWS.wsResponseOrderTypes
        
        ''' <summary>
        ''' CustomerMessage is a String sent with the order request and the two search flags.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IWeb2WS/InsertOrder", ReplyAction:="http://tempuri.org/IWeb2WS/InsertOrderResponse")>  _
        Function InsertOrder(ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal CustomerMessage As String, ByVal ItemsToOrder As InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest, ByVal SearchSimilar As Boolean, ByVal SearchRemoveSpace As Boolean) As InterfaceDefinition.ClassesWS.wsExchangeOrderRequestResponse
        
        ''' <summary>
        ''' Adds an OrderType enum, serialized by member name, before the items.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IWeb2WS/InsertOrder2", ReplyAction:="http://tempuri.org/IWeb2WS/InsertOrder2Response")>  _
        Function InsertOrder2(ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal CustomerMessage As String, ByVal OrderType As InterfaceDefinition.Enums.DruhObjednavky, ByVal ItemsToOrder As InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest, ByVal SearchSimilar As Boolean, ByVal SearchRemoveSpace As Boolean) As InterfaceDefinition.ClassesWS.wsExchangeOrderRequestResponse
        
        ''' <summary>
        ''' Same parameters as InsertOrder2; only the response type differs.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IWeb2WS/InsertOrder3", ReplyAction:="http://tempuri.org/IWeb2WS/InsertOrder3Response")>  _
        Function InsertOrder3(ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal CustomerMessage As String, ByVal OrderType As InterfaceDefinition.Enums.DruhObjednavky, ByVal ItemsToOrder As InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest, ByVal SearchSimilar As Boolean, ByVal SearchRemoveSpace As Boolean) As InterfaceDefinition.ClassesWS.wsExchangeOrderRequestResponse3
        
        ''' <summary>
        ''' Same as InsertOrder3 with IDTransport added as the last parameter.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IWeb2WS/InsertOrder4", ReplyAction:="http://tempuri.org/IWeb2WS/InsertOrder4Response")>  _
        Function InsertOrder4(ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal CustomerMessage As String, ByVal OrderType As InterfaceDefinition.Enums.DruhObjednavky, ByVal ItemsToOrder As InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest, ByVal SearchSimilar As Boolean, ByVal SearchRemoveSpace As Boolean, ByVal IDTransport As Integer) As InterfaceDefinition.ClassesWS.wsExchangeOrderRequestResponse3
        
        ''' <summary>
        ''' IDOrder, IDSklad and IDStredisko are three adjacent Integers, so swapped arguments
        ''' compile silently.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IWeb2WS/OrderToDeliveryNote", ReplyAction:="http://tempuri.org/IWeb2WS/OrderToDeliveryNoteResponse")>  _
        Function OrderToDeliveryNote(ByVal PartnerLogin As String, ByVal PartnerPassword As String, ByVal IDOrder As Integer, ByVal IDSklad As Integer, ByVal IDStredisko As Integer) As InterfaceDefinition.ClassesWS.wsExchangeOrderToDeliveryNoteRequestResponse
        
        ''' <summary>
        ''' Takes many order IDs in one call as a List(Of Integer) and returns a single response.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/IWeb2WS/OrdersToDeliveryNotes", ReplyAction:="http://tempuri.org/IWeb2WS/OrdersToDeliveryNotesResponse")>  _
        Function OrdersToDeliveryNotes(ByVal PartnerLogin As String, ByVal PartnerPassword As String, ByVal OrderIDs As System.Collections.Generic.List(Of Integer)) As InterfaceDefinition.ClassesWS.wsExchangeOrdersToDeliveryNotesRequestResponse
        
    End Interface
    
End Namespace
