' A client-side proxy that exposes every operation of the IWeb2WS service contract as an ordinary
' method call. Each method passes its arguments, in the same order, to the ClientBase channel and
' returns whatever that channel returns. The proxy adds no validation, caching, retry or exception
' handling, so service faults and transport errors reach the caller unchanged. All methods on one
' instance share a single channel, which the base class opens on the first call. That shared
' channel is the only state the methods have in common, and it fixes the instance's lifecycle:
' construct, call any number of operations, then Close or Abort.
Imports InterfaceDefinition
Imports System.Xml.Serialization
Imports System.Web.Services
Namespace Web2WS
''' <summary>
''' DebuggerStepThrough makes the debugger step over these one-line bodies, so stepping into a call
''' from the caller lands on the caller's next line and not inside the proxy.
''' </summary>
<System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")> _
Public Class Web2WSClient
    Inherits System.ServiceModel.ClientBase(Of IxleZa.EDI.Web2WS.IWeb2WS)
    Implements IxleZa.EDI.Web2WS.IWeb2WS

    ''' <summary>
    ''' Uses the only endpoint in the application configuration whose contract matches IWeb2WS, and
    ''' throws InvalidOperationException when the configuration has none or has more than one.
    ''' </summary>
    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Selects the client endpoint element by its name attribute, which is needed when the
    ''' configuration lists several endpoints for this contract.
    ''' </summary>
    Public Sub New(ByVal endpointConfigurationName As String)
        MyBase.New(endpointConfigurationName)
    End Sub

    ''' <summary>
    ''' Keeps the binding and behaviors of the named endpoint but replaces its address with this
    ''' string, which the base class turns into an EndpointAddress, so a malformed URI fails here
    ''' instead of at the first call.
    ''' </summary>
    Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
        MyBase.New(endpointConfigurationName, remoteAddress)
    End Sub

    ''' <summary>
    ''' Same as the string overload, but an EndpointAddress can also carry identity and headers that
    ''' a plain URI string cannot.
    ''' </summary>
    Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
        MyBase.New(endpointConfigurationName, remoteAddress)
    End Sub

    ''' <summary>
    ''' Needs no configuration file, because both binding and address come from code; settings such
    ''' as message size limits must then be set on the binding object.
    ''' </summary>
    Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
        MyBase.New(binding, remoteAddress)
    End Sub

    ''' <summary>
    ''' Takes no credentials. Any call on a fresh instance opens the channel, so an unreachable
    ''' address first shows up here as an EndpointNotFoundException or another
    ''' CommunicationException.
    ''' </summary>
    Public Function ServiceVersion() As InterfaceDefinition.ClassesWS.wsResponseServiceVersion Implements IxleZa.EDI.Web2WS.IWeb2WS.ServiceVersion
        Return MyBase.Channel.ServiceVersion
    End Function

    ''' <summary>
    ''' The first two strings are the web-service credentials; ActiveOnly is passed through as
    ''' given, and the service alone decides what it filters.
    ''' </summary>
    Public Function PromotionsList(ByVal wsLogin As String, ByVal WebServicePassword As String, ByVal ActiveOnly As Boolean) As InterfaceDefinition.ClassesWS.wsResponsePromotionsList Implements IxleZa.EDI.Web2WS.IWeb2WS.PromotionsList
        Return MyBase.Channel.PromotionsList(wsLogin, WebServicePassword, ActiveOnly)
    End Function

    ''' <summary>
    ''' Same credential pair as PromotionsList plus the numeric PromotionID, so an ID taken from the
    ''' list response can be passed straight in.
    ''' </summary>
    Public Function PromotionsDetail(ByVal wsLogin As String, ByVal WebServicePassword As String, ByVal PromotionID As Integer) As InterfaceDefinition.ClassesWS.wsResponsePromotionDetail Implements IxleZa.EDI.Web2WS.IWeb2WS.PromotionsDetail
        Return MyBase.Channel.PromotionsDetail(wsLogin, WebServicePassword, PromotionID)
    End Function

    ''' <summary>
    ''' This method and the ones down to IxlezaWATImportUNI take no arguments and no credentials,
    ''' and each one is a separate round trip; a caller that needs several of these values makes
    ''' several calls on the same channel.
    ''' </summary>
    Public Function AvailableLanguages() As System.Collections.Generic.List(Of String) Implements IxleZa.EDI.Web2WS.IWeb2WS.AvailableLanguages
        Return MyBase.Channel.AvailableLanguages
    End Function

    Public Function CmsEnabled() As Boolean Implements IxleZa.EDI.Web2WS.IWeb2WS.CmsEnabled
        Return MyBase.Channel.CmsEnabled
    End Function

    Public Function GeneiEnabled() As Boolean Implements IxleZa.EDI.Web2WS.IWeb2WS.GeneiEnabled
        Return MyBase.Channel.GeneiEnabled
    End Function

    Public Function DealEnabled() As Boolean Implements IxleZa.EDI.Web2WS.IWeb2WS.DealEnabled
        Return MyBase.Channel.DealEnabled
    End Function

    Public Function StandaloneEnabled() As Boolean Implements IxleZa.EDI.Web2WS.IWeb2WS.StandaloneEnabled
        Return MyBase.Channel.StandaloneEnabled
    End Function

    ''' <summary>
    ''' Returns the string exactly as the service sends it; the proxy neither trims it nor checks it
    ''' for Nothing.
    ''' </summary>
    Public Function StandaloneRabateCol() As String Implements IxleZa.EDI.Web2WS.IWeb2WS.StandaloneRabateCol
        Return MyBase.Channel.StandaloneRabateCol
    End Function

    Public Function LoginPrefix() As String Implements IxleZa.EDI.Web2WS.IWeb2WS.LoginPrefix
        Return MyBase.Channel.LoginPrefix
    End Function

    Public Function GetEshopID() As Integer Implements IxleZa.EDI.Web2WS.IWeb2WS.GetEshopID
        Return MyBase.Channel.GetEshopID
    End Function

    Public Function ObvitecEnabled() As Boolean Implements IxleZa.EDI.Web2WS.IWeb2WS.ObvitecEnabled
        Return MyBase.Channel.ObvitecEnabled
    End Function

    ''' <summary>
    ''' The returned enum value is only as meaningful as the IxlezaWATImportUNIType definition
    ''' shared by both sides; a value the client's enum lacks fails during deserialization.
    ''' </summary>
    Public Function IxlezaWATImportUNI() As InterfaceDefinition.Enums.IxlezaWATImportUNIType Implements IxleZa.EDI.Web2WS.IWeb2WS.IxlezaWATImportUNI
        Return MyBase.Channel.IxlezaWATImportUNI
    End Function

    ''' <summary>
    ''' Takes the partner pair only, unlike CheckPartnerLogin below, which needs the web-service
    ''' pair as well.
    ''' </summary>
    Public Function PartnerLogin(ByVal login As String, ByVal password As String) As InterfaceDefinition.ClassesWS.wsPartnerLoginResponse Implements IxleZa.EDI.Web2WS.IWeb2WS.PartnerLogin
        Return MyBase.Channel.PartnerLogin(login, password)
    End Function

    Public Function PartnerInfo(ByVal PartnerLogin As String, ByVal PartnerPassword As String) As InterfaceDefinition.ClassesWS.wsPartnerInfoResponse Implements IxleZa.EDI.Web2WS.IWeb2WS.PartnerInfo
        Return MyBase.Channel.PartnerInfo(PartnerLogin, PartnerPassword)
    End Function

    ''' <summary>
    ''' The web-service pair comes before the partner pair. All four parameters are strings, so
    ''' swapping the pairs still compiles and only fails at the service.
    ''' </summary>
    Public Function CheckPartnerLogin(ByVal wsLogin As String, ByVal wsPassword As String, ByVal login As String, ByVal password As String) As InterfaceDefinition.ClassesWS.wsReponseStatus Implements IxleZa.EDI.Web2WS.IWeb2WS.CheckPartnerLogin
        Return MyBase.Channel.CheckPartnerLogin(wsLogin, wsPassword, login, password)
    End Function

    ''' <summary>
    ''' Takes a Long nodeID and no credentials, unlike the other TecDoc operations, which all carry
    ''' both credential pairs.
    ''' </summary>
    Public Function TecDocTree(ByVal nodeID As Long) As InterfaceDefinition.ClassesWS.wsResponseTecDocTree Implements IxleZa.EDI.Web2WS.IWeb2WS.TecDocTree
        Return MyBase.Channel.TecDocTree(nodeID)
    End Function

    ''' <summary>
    ''' Add and Remove share one signature, carType followed by manufacturerID, and the same
    ''' wsResponseTecDocFavorites response type.
    ''' </summary>
    Public Function TecDocFavoritesAdd(ByVal wsLogin As String, ByVal wsPassword As String, ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal carType As Integer, ByVal manufacturerID As Integer) As InterfaceDefinition.ClassesWS.wsResponseTecDocFavorites Implements IxleZa.EDI.Web2WS.IWeb2WS.TecDocFavoritesAdd
        Return MyBase.Channel.TecDocFavoritesAdd(wsLogin, wsPassword, partnerLogin, partnerPassword, carType, manufacturerID)
    End Function

    Public Function TecDocFavoritesRemove(ByVal wsLogin As String, ByVal wsPassword As String, ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal carType As Integer, ByVal manufacturerID As Integer) As InterfaceDefinition.ClassesWS.wsResponseTecDocFavorites Implements IxleZa.EDI.Web2WS.IWeb2WS.TecDocFavoritesRemove
        Return MyBase.Channel.TecDocFavoritesRemove(wsLogin, wsPassword, partnerLogin, partnerPassword, carType, manufacturerID)
    End Function

    ''' <summary>
    ''' Reset drops manufacturerID and is scoped by carType alone.
    ''' </summary>
    Public Function TecDocFavoritesReset(ByVal wsLogin As String, ByVal wsPassword As String, ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal carType As Integer) As InterfaceDefinition.ClassesWS.wsResponseTecDocFavorites Implements IxleZa.EDI.Web2WS.IWeb2WS.TecDocFavoritesReset
        Return MyBase.Channel.TecDocFavoritesReset(wsLogin, wsPassword, partnerLogin, partnerPassword, carType)
    End Function

    ''' <summary>
    ''' favoritesOnly is passed unchanged; the favorites it refers to are the ones kept by the Add,
    ''' Remove and Reset calls above.
    ''' </summary>
    Public Function TecDocManufacturersList(ByVal wsLogin As String, ByVal wsPassword As String, ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal carType As Integer, ByVal favoritesOnly As Boolean) As InterfaceDefinition.ClassesWS.wsResponseTecDocManufacturersList Implements IxleZa.EDI.Web2WS.IWeb2WS.TecDocManufacturersList
        Return MyBase.Channel.TecDocManufacturersList(wsLogin, wsPassword, partnerLogin, partnerPassword, carType, favoritesOnly)
    End Function

    ''' <summary>
    ''' ModelsList and ModelsList2 take identical arguments and differ only in response type, so the
    ''' method chosen fixes the shape of the result.
    ''' </summary>
    Public Function TecDocModelsList(ByVal wsLogin As String, ByVal wsPassword As String, ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal carType As Integer, ByVal manufacturerID As Integer, ByVal textNow As String) As InterfaceDefinition.ClassesWS.wsResponseTecDocModelsList Implements IxleZa.EDI.Web2WS.IWeb2WS.TecDocModelsList
        Return MyBase.Channel.TecDocModelsList(wsLogin, wsPassword, partnerLogin, partnerPassword, carType, manufacturerID, textNow)
    End Function

    Public Function TecDocModelsList2(ByVal wsLogin As String, ByVal wsPassword As String, ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal carType As Integer, ByVal manufacturerID As Integer, ByVal textNow As String) As InterfaceDefinition.ClassesWS.wsResponseTecDocModelsList2 Implements IxleZa.EDI.Web2WS.IWeb2WS.TecDocModelsList2
        Return MyBase.Channel.TecDocModelsList2(wsLogin, wsPassword, partnerLogin, partnerPassword, carType, manufacturerID, textNow)
    End Function

    ''' <summary>
    ''' Same as the models calls with modelID inserted before textNow; the three Integer IDs are
    ''' positional, so a transposed pair still compiles.
    ''' </summary>
    Public Function TecDocEnginesList(ByVal wsLogin As String, ByVal wsPassword As String, ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal carType As Integer, ByVal manufacturerID As Integer, ByVal modelID As Integer, ByVal textNow As String) As InterfaceDefinition.ClassesWS.wsResponseTecDocEnginesList Implements IxleZa.EDI.Web2WS.IWeb2WS.TecDocEnginesList
        Return MyBase.Channel.TecDocEnginesList(wsLogin, wsPassword, partnerLogin, partnerPassword, carType, manufacturerID, modelID, textNow)
    End Function

    Public Function TecDocEnginesList2(ByVal wsLogin As String, ByVal wsPassword As String, ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal carType As Integer, ByVal manufacturerID As Integer, ByVal modelID As Integer, ByVal textNow As String) As InterfaceDefinition.ClassesWS.wsResponseTecDocEnginesList2 Implements IxleZa.EDI.Web2WS.IWeb2WS.TecDocEnginesList2
        Return MyBase.Channel.TecDocEnginesList2(wsLogin, wsPassword, partnerLogin, partnerPassword, carType, manufacturerID, modelID, textNow)
    End Function

    ''' <summary>
    ''' Keyed only by carEngineID, one of the engine IDs that the engine list calls return.
    ''' </summary>
    Public Function TecDocGroupButtons(ByVal wsLogin As String, ByVal wsPassword As String, ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal carEngineID As Integer) As InterfaceDefinition.ClassesWS.wsResponseTecDocButtons Implements IxleZa.EDI.Web2WS.IWeb2WS.TecDocGroupButtons
        Return MyBase.Channel.TecDocGroupButtons(wsLogin, wsPassword, partnerLogin, partnerPassword, carEngineID)
    End Function

    ''' <summary>
    ''' shortcutID and groupID are both Integer and adjacent, so their order is checked only by
    ''' position, here and in TecDocGroupsGrouped.
    ''' </summary>
    Public Function TecDocGroups(ByVal wsLogin As String, ByVal wsPassword As String, ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal carEngineID As Integer, ByVal shortcutID As Integer, ByVal groupID As Integer) As InterfaceDefinition.ClassesWS.wsResponseTecDocGroups Implements IxleZa.EDI.Web2WS.IWeb2WS.TecDocGroups
        Return MyBase.Channel.TecDocGroups(wsLogin, wsPassword, partnerLogin, partnerPassword, carEngineID, shortcutID, groupID)
    End Function

    Public Function TecDocGroupsGrouped(ByVal wsLogin As String, ByVal wsPassword As String, ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal carEngineID As Integer, ByVal shortcutID As Integer, ByVal groupID As Integer) As InterfaceDefinition.ClassesWS.wsResponseTecDocGroupsGrouped Implements IxleZa.EDI.Web2WS.IWeb2WS.TecDocGroupsGrouped
        Return MyBase.Channel.TecDocGroupsGrouped(wsLogin, wsPassword, partnerLogin, partnerPassword, carEngineID, shortcutID, groupID)
    End Function

    ''' <summary>
    ''' Its response type is not the one TecDocArticleListToTecDocResult accepts; use the Grouped
    ''' variant below when the result is fed into that method.
    ''' </summary>
    Public Function TecDocArticleSelectorList(ByVal wsLogin As String, ByVal wsPassword As String, ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal carEngineID As Integer, ByVal groupID As Integer) As InterfaceDefinition.ClassesWS.wsResponseTecDocArticleSelectorList Implements IxleZa.EDI.Web2WS.IWeb2WS.TecDocArticleSelectorList
        Return MyBase.Channel.TecDocArticleSelectorList(wsLogin, wsPassword, partnerLogin, partnerPassword, carEngineID, groupID)
    End Function

    Public Function TecDocArticleSelectorListGrouped(ByVal wsLogin As String, ByVal wsPassword As String, ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal carEngineID As Integer, ByVal groupID As Integer) As InterfaceDefinition.ClassesWS.wsResponseTecDocArticleSelectorListGrouped Implements IxleZa.EDI.Web2WS.IWeb2WS.TecDocArticleSelectorListGrouped
        Return MyBase.Channel.TecDocArticleSelectorListGrouped(wsLogin, wsPassword, partnerLogin, partnerPassword, carEngineID, groupID)
    End Function

    ''' <summary>
    ''' The whole groupIDs list travels inside the request message, in the caller's order.
    ''' </summary>
    Public Function TecDocFavoriteBrandsList(ByVal wsLogin As String, ByVal wsPassword As String, ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal groupIDs As System.Collections.Generic.List(Of Integer)) As InterfaceDefinition.ClassesWS.wsResponseTecDocFavoriteBrandsList Implements IxleZa.EDI.Web2WS.IWeb2WS.TecDocFavoriteBrandsList
        Return MyBase.Channel.TecDocFavoriteBrandsList(wsLogin, wsPassword, partnerLogin, partnerPassword, groupIDs)
    End Function

    ''' <summary>
    ''' groupID comes before brandID in both Add and Remove; the two share a signature, but each has
    ''' its own response type.
    ''' </summary>
    Public Function TecDocFavoriteBrandAdd(ByVal wsLogin As String, ByVal wsPassword As String, ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal groupID As Integer, ByVal brandID As Integer) As InterfaceDefinition.ClassesWS.wsResponseTecDocFavoriteBrandAdd Implements IxleZa.EDI.Web2WS.IWeb2WS.TecDocFavoriteBrandAdd
        Return MyBase.Channel.TecDocFavoriteBrandAdd(wsLogin, wsPassword, partnerLogin, partnerPassword, groupID, brandID)
    End Function

    Public Function TecDocFavoriteBrandRemove(ByVal wsLogin As String, ByVal wsPassword As String, ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal groupID As Integer, ByVal brandID As Integer) As InterfaceDefinition.ClassesWS.wsResponseTecDocFavoriteBrandRemove Implements IxleZa.EDI.Web2WS.IWeb2WS.TecDocFavoriteBrandRemove
        Return MyBase.Channel.TecDocFavoriteBrandRemove(wsLogin, wsPassword, partnerLogin, partnerPassword, groupID, brandID)
    End Function

    ''' <summary>
    ''' artList must be the Grouped selector type from RALMETEC. The non-grouped selector list response
    ''' type returned by TecDocArticleSelectorList is a different type.
    ''' </summary>
    Public Function TecDocArticleListToTecDocResult(ByVal wsLogin As String, ByVal wsPassword As String, ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal manufacturerID As Integer, ByVal modelID As Integer, ByVal carEngineID As Integer, ByVal artList As InterfaceDefinition.RALMETEC.TecDocArticleSelectorListNewGrouped) As InterfaceDefinition.ClassesWS.wsResponseTecDocResult Implements IxleZa.EDI.Web2WS.IWeb2WS.TecDocArticleListToTecDocResult
        ' artList is serialized in full into the request, so its size counts against the binding's
        ' message size limits on both sides.
        Return MyBase.Channel.TecDocArticleListToTecDocResult(wsLogin, wsPassword, partnerLogin, partnerPassword, manufacturerID, modelID, carEngineID, artList)
    End Function

    ''' <summary>
    ''' Takes a RALMETEC.TecDocResult, while TecDocArticleListToTecDocResult returns the separate
    ''' type wsResponseTecDocResult, so that response cannot be passed here as it stands.
    ''' </summary>
    Public Function TecDocResultToWebCatalogResult(ByVal wsLogin As String, ByVal wsPassword As String, ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal tedResult As InterfaceDefinition.RALMETEC.TecDocResult) As InterfaceDefinition.ClassesWS.wsResponseWebCatalogResult Implements IxleZa.EDI.Web2WS.IWeb2WS.TecDocResultToWebCatalogResult
        Return MyBase.Channel.TecDocResultToWebCatalogResult(wsLogin, wsPassword, partnerLogin, partnerPassword, tedResult)
    End Function

    ''' <summary>
    ''' Four Integer IDs (manufacturer, model, engine, group) come before groupsPath and
    ''' showSelected, and all of them reach the service as given.
    ''' </summary>
    Public Function GetItems(ByVal wsLogin As String, ByVal wsPassword As String, ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal manuID As Integer, ByVal modelID As Integer, ByVal engineID As Integer, ByVal groupID As Integer, ByVal groupsPath As String, ByVal showSelected As Boolean) As InterfaceDefinition.ClassesWS.wsResponseWebCatalogResultIncShowOtherMarks Implements IxleZa.EDI.Web2WS.IWeb2WS.GetItems
        Return MyBase.Channel.GetItems(wsLogin, wsPassword, partnerLogin, partnerPassword, manuID, modelID, engineID, groupID, groupsPath, showSelected)
    End Function

    ''' <summary>
    ''' skupinaID comes first, ahead of the manufacturer, model and engine IDs; the two trailing
    ''' Long IDs, articleid and articlelinkid, are easy to transpose.
    ''' </summary>
    Public Function TecDocThumbnail(ByVal wsLogin As String, ByVal wsPassword As String, ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal skupinaID As Integer, ByVal manuID As Integer, ByVal modelID As Integer, ByVal engineID As Integer, ByVal articleid As Long, ByVal articlelinkid As Long) As InterfaceDefinition.ClassesWS.wsResponseImage Implements IxleZa.EDI.Web2WS.IWeb2WS.TecDocThumbnail
        Return MyBase.Channel.TecDocThumbnail(wsLogin, wsPassword, partnerLogin, partnerPassword, skupinaID, manuID, modelID, engineID, articleid, articlelinkid)
    End Function

    ''' <summary>
    ''' Same article identification as TecDocThumbnail minus skupinaID, so arguments copied from a
    ''' thumbnail call must drop the first ID.
    ''' </summary>
    Public Function TecDocTechParams(ByVal wsLogin As String, ByVal wsPassword As String, ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal manuID As Integer, ByVal modelID As Integer, ByVal engineID As Integer, ByVal articleid As Long, ByVal articlelinkid As Long) As InterfaceDefinition.ClassesWS.wsResponseTecDocParams Implements IxleZa.EDI.Web2WS.IWeb2WS.TecDocTechParams
        Return MyBase.Channel.TecDocTechParams(wsLogin, wsPassword, partnerLogin, partnerPassword, manuID, modelID, engineID, articleid, articlelinkid)
    End Function

    ''' <summary>
    ''' The data contract serializer writes each Date with its Kind: Utc gets a Z suffix, Local gets
    ''' an offset and Unspecified gets neither. The same wall-clock value can therefore mean
    ''' different instants to the service depending on how the caller created it.
    ''' </summary>
    Public Function ExportInvoices(ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal dateFrom As Date, ByVal dateTo As Date) As InterfaceDefinition.ClassesWS.wsExportInvoicesResponse Implements IxleZa.EDI.Web2WS.IWeb2WS.ExportInvoices
        Return MyBase.Channel.ExportInvoices(partnerLogin, partnerPassword, dateFrom, dateTo)
    End Function

    ''' <summary>
    ''' Takes the same partner credentials and date range as ExportInvoices, so the Kind note above
    ''' applies here too.
    ''' </summary>
    Public Function ExportDeliveryNotes(ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal dateFrom As Date, ByVal dateTo As Date) As InterfaceDefinition.ClassesWS.wsExportDeliveryNotesResponse Implements IxleZa.EDI.Web2WS.IWeb2WS.ExportDeliveryNotes
        Return MyBase.Channel.ExportDeliveryNotes(partnerLogin, partnerPassword, dateFrom, dateTo)
    End Function

    ''' <summary>
    ''' The dictionary is rebuilt on the client from the reply, so changes to it stay local and
    ''' never reach the service.
    ''' </summary>
    Public Function TecDocLanguages(ByVal lang As String) As System.Collections.Generic.Dictionary(Of Long, InterfaceDefinition.TD.LanguagesRecord) Implements IxleZa.EDI.Web2WS.IWeb2WS.TecDocLanguages
        Return MyBase.Channel.TecDocLanguages(lang)
    End Function

    ''' <summary>
    ''' After deserialization the dictionary uses the default string comparer, so lookups by brand
    ''' key are case-sensitive whatever comparer the service used.
    ''' </summary>
    Public Function TecDocBrands() As System.Collections.Generic.Dictionary(Of String, InterfaceDefinition.TD.BrandsRecord) Implements IxleZa.EDI.Web2WS.IWeb2WS.TecDocBrands
        Return MyBase.Channel.TecDocBrands
    End Function

    ''' <summary>
    ''' The SearchSimilar and SearchRemoveSpace flags are passed through unchanged; ValidateItems2
    ''' adds a leading CustomerID and uses the OrderItemsValidation2 request and response types.
    ''' </summary>
    Public Function ValidateItems(ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal ItemsToValidate As InterfaceDefinition.WSExchange.WSExchangeOrders.OrderItemsValidation, ByVal SearchSimilar As Boolean, ByVal SearchRemoveSpace As Boolean) As InterfaceDefinition.ClassesWS.wsExchangeOrderItemsValidation Implements IxleZa.EDI.Web2WS.IWeb2WS.ValidateItems
        Return MyBase.Channel.ValidateItems(partnerLogin, partnerPassword, ItemsToValidate, SearchSimilar, SearchRemoveSpace)
    End Function

    Public Function ValidateItems2(ByVal CustomerID As Integer, ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal ItemsToValidate As InterfaceDefinition.WSExchange.WSExchangeOrders.OrderItemsValidation2, ByVal SearchSimilar As Boolean, ByVal SearchRemoveSpace As Boolean) As InterfaceDefinition.ClassesWS.wsExchangeOrderItemsValidation2 Implements IxleZa.EDI.Web2WS.IWeb2WS.ValidateItems2
        Return MyBase.Channel.ValidateItems2(CustomerID, partnerLogin, partnerPassword, ItemsToValidate, SearchSimilar, SearchRemoveSpace)
    End Function

    ''' <summary>
    ''' Takes only the partner pair; the DruhObjednavky argument of InsertOrder2 onward is a
    ''' separate enum, and the proxy does not link the two.
    ''' </summary>
    Public Function GetOrderTypes(ByVal partnerLogin As String, ByVal partnerPassword As String) As InterfaceDefinition.ClassesWS.wsResponseOrderTypes Implements IxleZa.EDI.Web2WS.IWeb2WS.GetOrderTypes
        Return MyBase.Channel.GetOrderTypes(partnerLogin, partnerPassword)
    End Function

    ''' <summary>
    ''' The insert variants grow step by step: InsertOrder2 adds OrderType before ItemsToOrder,
    ''' InsertOrder3 keeps those arguments and returns the Response3 type, and InsertOrder4 appends
    ''' IDTransport. The proxy never retries, so a timeout after sending does not tell the caller
    ''' whether the order was stored.
    ''' </summary>
    Public Function InsertOrder(ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal CustomerMessage As String, ByVal ItemsToOrder As InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest, ByVal SearchSimilar As Boolean, ByVal SearchRemoveSpace As Boolean) As InterfaceDefinition.ClassesWS.wsExchangeOrderRequestResponse Implements IxleZa.EDI.Web2WS.IWeb2WS.InsertOrder
        Return MyBase.Channel.InsertOrder(partnerLogin, partnerPassword, CustomerMessage, ItemsToOrder, SearchSimilar, SearchRemoveSpace)
    End Function

    Public Function InsertOrder2(ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal CustomerMessage As String, ByVal OrderType As InterfaceDefinition.Enums.DruhObjednavky, ByVal ItemsToOrder As InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest, ByVal SearchSimilar As Boolean, ByVal SearchRemoveSpace As Boolean) As InterfaceDefinition.ClassesWS.wsExchangeOrderRequestResponse Implements IxleZa.EDI.Web2WS.IWeb2WS.InsertOrder2
        Return MyBase.Channel.InsertOrder2(partnerLogin, partnerPassword, CustomerMessage, OrderType, ItemsToOrder, SearchSimilar, SearchRemoveSpace)
    End Function

    Public Function InsertOrder3(ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal CustomerMessage As String, ByVal OrderType As InterfaceDefinition.Enums.DruhObjednavky, ByVal ItemsToOrder As InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest, ByVal SearchSimilar As Boolean, ByVal SearchRemoveSpace As Boolean) As InterfaceDefinition.ClassesWS.wsExchangeOrderRequestResponse3 Implements IxleZa.EDI.Web2WS.IWeb2WS.InsertOrder3
        Return MyBase.Channel.InsertOrder3(partnerLogin, partnerPassword, CustomerMessage, OrderType, ItemsToOrder, SearchSimilar, SearchRemoveSpace)
    End Function

    Public Function InsertOrder4(ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal CustomerMessage As String, ByVal OrderType As InterfaceDefinition.Enums.DruhObjednavky, ByVal ItemsToOrder As InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest, ByVal SearchSimilar As Boolean, ByVal SearchRemoveSpace As Boolean, ByVal IDTransport As Integer) As InterfaceDefinition.ClassesWS.wsExchangeOrderRequestResponse3 Implements IxleZa.EDI.Web2WS.IWeb2WS.InsertOrder4
        Return MyBase.Channel.InsertOrder4(partnerLogin, partnerPassword, CustomerMessage, OrderType, ItemsToOrder, SearchSimilar, SearchRemoveSpace, IDTransport)
    End Function

    ''' <summary>
    ''' Converts one order and names IDSklad and IDStredisko explicitly; OrdersToDeliveryNotes below
    ''' takes only a list of order IDs and has its own response type.
    ''' </summary>
    Public Function OrderToDeliveryNote(ByVal PartnerLogin As String, ByVal PartnerPassword As String, ByVal IDOrder As Integer, ByVal IDSklad As Integer, ByVal IDStredisko As Integer) As InterfaceDefinition.ClassesWS.wsExchangeOrderToDeliveryNoteRequestResponse Implements IxleZa.EDI.Web2WS.IWeb2WS.OrderToDeliveryNote
        Return MyBase.Channel.OrderToDeliveryNote(PartnerLogin, PartnerPassword, IDOrder, IDSklad, IDStredisko)
    End Function

    ''' <summary>
    ''' The OrderIDs list is sent whole in a single request, so the service handles every listed
    ''' order in one call, and the conversion can't be split across calls.
    ''' </summary>
    Public Function OrdersToDeliveryNotes(ByVal PartnerLogin As String, ByVal PartnerPassword As String, ByVal OrderIDs As System.Collections.Generic.List(Of Integer)) As InterfaceDefinition.ClassesWS.wsExchangeOrdersToDeliveryNotesRequestResponse Implements IxleZa.EDI.Web2WS.IWeb2WS.OrdersToDeliveryNotes
        Return MyBase.Channel.OrdersToDeliveryNotes(PartnerLogin, PartnerPassword, OrderIDs)
    End Function
End Class
End Namespace
