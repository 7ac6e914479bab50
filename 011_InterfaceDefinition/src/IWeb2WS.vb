' Declares the main WCF contract, covering promotions, configuration queries, partner checks,
' catalog browsing, document export, order validation and insertion, and client registration.
' Credentials travel with each call and differ by group: none, the partner pair only, the
' web-service pair only, or both pairs. The TecDoc-prefixed operations narrow through their
' parameters from carType and manufacturerID to modelID, carEngineID and groupID, then end in two
' conversion calls, from an article list to a TecDocResult and from that to a web catalog result.
' Order insertion comes in numbered variants that each add parameters or change the response type.
Option Strict On
Imports InterfaceDefinition.ClassesWS
Imports InterfaceDefinition.WSExchange.WSExchangeOrders

Imports System.ServiceModel


''' <summary>
''' Unlike IWeb2M, no Namespace is set, so WCF applies its default contract namespace; setting one
''' later changes the namespace of every message this contract exchanges.
''' </summary>
<ServiceContract()> _
Public Interface IWeb2WS

    ''' <summary>
    ''' Takes no arguments, whereas the ServiceVersion of IWeb2M takes wsLogin and wsPassword.
    ''' </summary>
    <OperationContract()> _
    Function ServiceVersion() As wsResponseServiceVersion

    ''' <summary>
    ''' The password parameter is named WebServicePassword here but wsPassword elsewhere; WCF uses
    ''' parameter names as message element names, so renaming it changes what clients must send.
    ''' </summary>
    <OperationContract()> _
    Function PromotionsList(ByVal wsLogin As String, ByVal WebServicePassword As String, ByVal ActiveOnly As Boolean) As wsResponsePromotionsList
    ''' <summary>
    ''' Shares the credential naming of PromotionsList and selects one promotion by an Integer
    ''' PromotionID.
    ''' </summary>
    <OperationContract()> _
    Function PromotionsDetail(ByVal wsLogin As String, ByVal WebServicePassword As String, ByVal PromotionID As Integer) As wsResponsePromotionDetail

    ''' <summary>
    ''' This query and the following configuration queries up to IxlezaWATImportUNI take no
    ''' credentials.
    ''' </summary>
    <OperationContract()> _
    Function AvailableLanguages() As List(Of String)
    <OperationContract()> _
    Function CmsEnabled() As Boolean
    <OperationContract()> _
    Function SyvoniaEnabled() As Boolean
    <OperationContract()> _
    Function DealEnabled() As Boolean
    <OperationContract()> _
    Function StandaloneEnabled() As Boolean
    ''' <summary>
    ''' Returns a String while the neighbouring switches return Boolean, so it carries a value
    ''' rather than an on/off state.
    ''' </summary>
    <OperationContract()> _
    Function StandaloneRabateCol() As String
    <OperationContract()> _
    Function LoginPrefix() As String
    <OperationContract()> _
    Function GetEshopID() As Integer
    <OperationContract()> _
    Function ObvitecEnabled() As Boolean

    ''' <summary>
    ''' Marks the end of the credential-free range named in the summary above, so an operation
    ''' inserted before this one lands inside that range.
    ''' </summary>
    <OperationContract()> _
    Function IxlezaWATImportUNI() As Enums.IxlezaWATImportUNIType


    ''' <summary>
    ''' Takes only a login and password with no web-service pair, unlike CheckPartnerLogin, which
    ''' also requires wsLogin and wsPassword.
    ''' </summary>
    <OperationContract()> _
    Function PartnerLogin(ByVal login As String, ByVal password As String) As wsPartnerLoginResponse
    ''' <summary>
    ''' The first parameter shares the name PartnerLogin with the operation above; this compiles
    ''' because parameter names are scoped to their own declaration.
    ''' </summary>
    <OperationContract()> _
    Function PartnerInfo(ByVal PartnerLogin As String, ByVal PartnerPassword As String) As wsPartnerInfoResponse
    ''' <summary>
    ''' Of the three partner operations here, the only one taking both the web-service pair and the
    ''' partner pair.
    ''' </summary>
    <OperationContract()> _
    Function CheckPartnerLogin(ByVal wsLogin As String, ByVal wsPassword As String, ByVal login As String, ByVal password As String) As wsReponseStatus
    ''' <summary>
    ''' The Alrerex operations return JSON or Base64 inside a plain String. The WSDL describes none
    ''' of that structure, so a change in its format stays invisible to clients until they parse it.
    ''' </summary>
    <OperationContract()> _
    Function Alrerex_GetCategoriesJSON(ByVal login As String, ByVal pwd As String, ByVal CategoryID As Integer) As String
    ''' <summary>
    ''' Keyed by the same CategoryID as Alrerex_GetCategoriesJSON, with login and pwd as the
    ''' credential names for this group.
    ''' </summary>
    <OperationContract()> _
    Function Alrerex_GetItemsJSON(ByVal login As String, ByVal pwd As String, ByVal CategoryID As Integer) As String
    ''' <summary>
    ''' Base64 uses four characters per three bytes, so a 3,000-byte image arrives as a
    ''' 4,000-character string.
    ''' </summary>
    <OperationContract()> _
    Function Alrerex_GetImageBase64(ByVal login As String, ByVal pwd As String, ByVal ItemID As Integer, ByVal Big As Boolean) As String
    ''' <summary>
    ''' Takes the same ItemID as Alrerex_GetImageBase64 but returns JSON text rather than Base64
    ''' image data.
    ''' </summary>
    <OperationContract()> _
    Function Alrerex_GetImagesJSON(ByVal login As String, ByVal pwd As String, ByVal ItemID As Integer) As String

    '-----------------------------------------------------------------------------------------------
    'TecDoc catalog specific functions
    '-----------------------------------------------------------------------------------------------

    <OperationContract()> _
    Function TecDocTree(ByVal nodeID As Long) As wsResponseTecDocTree

    ''<summary>Level: USER. Add TecDoc favorite.</summary>
    <OperationContract()> _
    Function TecDocFavoritesAdd(ByVal wsLogin As String, ByVal wsPassword As String, ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal carType As Integer, ByVal manufacturerID As Integer) As wsResponseTecDocFavorites
    ''<summary>Level: USER. Delete TecDoc favorite.</summary>
    <OperationContract()> _
    Function TecDocFavoritesRemove(ByVal wsLogin As String, ByVal wsPassword As String, ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal carType As Integer, ByVal manufacturerID As Integer) As wsResponseTecDocFavorites
    ''<summary>Level: USER. Delete all TecDoc favorite.</summary>
    <OperationContract()> _
    Function TecDocFavoritesReset(ByVal wsLogin As String, ByVal wsPassword As String, ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal carType As Integer) As wsResponseTecDocFavorites

    ''<summary>Level: USER. Returns the list of TecDoc car manufacturers. It is possible to return only favorite manufacturers or all.</summary>
    <OperationContract()> _
    Function TecDocManufacturersList(ByVal wsLogin As String, ByVal wsPassword As String, ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal carType As Integer, ByVal favoritesOnly As Boolean) As wsResponseTecDocManufacturersList

    ''<summary>Level: USER. Returns the list of TecDoc car models.</summary>
    <OperationContract()> _
    Function TecDocModelsList(ByVal wsLogin As String, ByVal wsPassword As String, ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal carType As Integer, ByVal manufacturerID As Integer, ByVal textNow As String) As wsResponseTecDocModelsList
    ''' <summary>
    ''' Same parameters as TecDocModelsList; only the response type, wsResponseTecDocModelsList2,
    ''' differs, so removing either breaks the clients bound to it.
    ''' </summary>
    <OperationContract()> _
    Function TecDocModelsList2(ByVal wsLogin As String, ByVal wsPassword As String, ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal carType As Integer, ByVal manufacturerID As Integer, ByVal textNow As String) As wsResponseTecDocModelsList2

    ''' <summary>
    ''' Adds modelID to the parameters of TecDocModelsList, the next step in narrowing from
    ''' manufacturer to engine.
    ''' </summary>
    <OperationContract()> _
    Function TecDocEnginesList(ByVal wsLogin As String, ByVal wsPassword As String, ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal carType As Integer, ByVal manufacturerID As Integer, ByVal modelID As Integer, ByVal textNow As String) As wsResponseTecDocEnginesList
    ''' <summary>
    ''' Mirrors TecDocEnginesList argument for argument and differs only in returning
    ''' wsResponseTecDocEnginesList2.
    ''' </summary>
    <OperationContract()> _
    Function TecDocEnginesList2(ByVal wsLogin As String, ByVal wsPassword As String, ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal carType As Integer, ByVal manufacturerID As Integer, ByVal modelID As Integer, ByVal textNow As String) As wsResponseTecDocEnginesList2

    ''<summary>Level: USER. Returns the buttons information.</summary>
    <OperationContract()> _
    Function TecDocGroupButtons(ByVal wsLogin As String, ByVal wsPassword As String, ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal carEngineID As Integer) As wsResponseTecDocButtons

    ''<summary>Level: USER. Returns the group path information.</summary>
    <OperationContract()> _
    Function TecDocGroups(ByVal wsLogin As String, ByVal wsPassword As String, ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal carEngineID As Integer, ByVal shortcutID As Integer, ByVal groupID As Integer) As wsResponseTecDocGroups

    ''<summary>Level: USER. Returns the group path information - grouped items.</summary>
    <OperationContract()> _
    Function TecDocGroupsGrouped(ByVal wsLogin As String, ByVal wsPassword As String, ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal carEngineID As Integer, ByVal shortcutID As Integer, ByVal groupID As Integer) As wsResponseTecDocGroupsGrouped


    ''' <summary>
    ''' Uses carEngineID and groupID but no shortcutID, unlike TecDocGroups;
    ''' TecDocArticleSelectorListGrouped below takes identical arguments.
    ''' </summary>
    <OperationContract()> _
    Function TecDocArticleSelectorList(ByVal wsLogin As String, ByVal wsPassword As String, ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal carEngineID As Integer, ByVal groupID As Integer) As wsResponseTecDocArticleSelectorList

    ''<summary>Level: USER. Returns the group path information - grouped items.</summary>
    <OperationContract()> _
    Function TecDocArticleSelectorListGrouped(ByVal wsLogin As String, ByVal wsPassword As String, ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal carEngineID As Integer, ByVal groupID As Integer) As wsResponseTecDocArticleSelectorListGrouped

    ''' <summary>
    ''' Takes a List(Of Integer) of group IDs, while TecDocFavoriteBrandAdd and
    ''' TecDocFavoriteBrandRemove below each take one groupID with one brandID.
    ''' </summary>
    <OperationContract()> _
    Function TecDocFavoriteBrandsList(ByVal wsLogin As String, ByVal wsPassword As String, ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal groupIDs As List(Of Integer)) As wsResponseTecDocFavoriteBrandsList
   
    '<summary>Level: USER. Add TecDoc favoriteBrandID.</summary>
    <OperationContract()> _
    Function TecDocFavoriteBrandAdd(ByVal wsLogin As String, ByVal wsPassword As String, ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal groupID As Integer, ByVal brandID As Integer) As wsResponseTecDocFavoriteBrandAdd

     '<summary>Level: USER. Remove TecDoc favoriteBrandID.</summary>
    <OperationContract()> _
    Function TecDocFavoriteBrandRemove(ByVal wsLogin As String, ByVal wsPassword As String, ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal groupID As Integer, ByVal brandID As Integer) As wsResponseTecDocFavoriteBrandRemove

    ''' <summary>
    ''' Takes the whole RALMETEC.TecDocArticleSelectorListNewGrouped from the client, so the article
    ''' list is serialized into the request rather than looked up by an identifier, alongside the
    ''' manufacturer, model and engine IDs.
    ''' </summary>
    <OperationContract()> _
    Function TecDocArticleListToTecDocResult(ByVal wsLogin As String, ByVal wsPassword As String, ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal manufacturerID As Integer, ByVal modelID As Integer, ByVal carEngineID As Integer, ByVal artList As RALMETEC.TecDocArticleSelectorListNewGrouped) As wsResponseTecDocResult

    ''' <summary>
    ''' Receives a whole RALMETEC.TecDocResult and returns wsResponseWebCatalogResult, the second of
    ''' the two conversion calls.
    ''' </summary>
    <OperationContract()> _
    Function TecDocResultToWebCatalogResult(ByVal wsLogin As String, ByVal wsPassword As String, ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal tedResult As RALMETEC.TecDocResult) As wsResponseWebCatalogResult

    ''' <summary>
    ''' Takes manuID, modelID, engineID, groupID and groupsPath in the same order as
    ''' IWeb2M.TecDocProductsList, plus showSelected, and returns the IncShowOtherMarks response.
    ''' </summary>
    <OperationContract()> _
    Function GetItems(ByVal wsLogin As String, ByVal wsPassword As String, ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal manuID As Integer, ByVal modelID As Integer, ByVal engineID As Integer, ByVal groupID As Integer, ByVal groupsPath As String, ByVal showSelected As Boolean) As wsResponseWebCatalogResultIncShowOtherMarks

    ''<summary>Level: USER. Returns the image of the vehicle or article.</summary>
    <OperationContract()> _
    Function TecDocThumbnail(ByVal wsLogin As String, ByVal wsPassword As String, ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal skupinaID As Integer, ByVal manuID As Integer, ByVal modelID As Integer, ByVal engineID As Integer, ByVal articleid As Long, ByVal articlelinkid As Long) As wsResponseImage

    ''<summary>Level: USER. Returns the technical parameters of the article.</summary>
    <OperationContract()> _
    Function TecDocTechParams(ByVal wsLogin As String, ByVal wsPassword As String, ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal manuID As Integer, ByVal modelID As Integer, ByVal engineID As Integer, ByVal articleid As Long, ByVal articlelinkid As Long) As wsResponseTecDocParams

    ''' <summary>
    ''' Uses only the partner pair and a Date range; ExportDeliveryNotes below has the identical
    ''' signature apart from its response type.
    ''' </summary>
    <OperationContract()> _
    Function ExportInvoices(ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal dateFrom As Date, ByVal dateTo As Date) As wsExportInvoicesResponse

     <OperationContract()> _
    Function ExportDeliveryNotes(ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal dateFrom As Date, ByVal dateTo As Date) As wsExportDeliveryNotesResponse

    ''' <summary>
    ''' TecDocLanguages and TecDocBrands below take no credentials, as does TecDocTree, unlike the
    ''' other TecDoc-prefixed operations.
    ''' </summary>
    <OperationContract()> _
    Function TecDocLanguages(ByVal lang As String) As TD.LanguagesList
    <OperationContract()> _
    Function TecDocBrands() As TD.BrandsList

    ''' <summary>
    ''' SearchSimilar and SearchRemoveSpace recur in the same order on every InsertOrder variant, so
    ''' validation and insertion can be called with matching flags.
    ''' </summary>
    <OperationContract()> _
    Function ValidateItems(ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal ItemsToValidate As OrderItemsValidation, ByVal SearchSimilar As Boolean, ByVal SearchRemoveSpace As Boolean) As wsExchangeOrderItemsValidation
    ''' <summary>
    ''' Puts CustomerID before the partner credentials and switches to the OrderItemsValidation2
    ''' input and wsExchangeOrderItemsValidation2 output types.
    ''' </summary>
    <OperationContract()> _
    Function ValidateItems2(ByVal CustomerID As Integer, ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal ItemsToValidate As OrderItemsValidation2, ByVal SearchSimilar As Boolean, ByVal SearchRemoveSpace As Boolean) As wsExchangeOrderItemsValidation2

    <OperationContract()> _
    Function GetOrderTypes(ByVal partnerLogin As String, ByVal partnerPassword As String) As wsResponseOrderTypes
    ''' <summary>
    ''' The base insert takes no order type; InsertOrder2 adds OrderType, InsertOrder3 keeps those
    ''' inputs but returns wsExchangeOrderRequestResponse3, and InsertOrder4 adds IDTransport.
    ''' </summary>
    <OperationContract()> _
    Function InsertOrder(ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal CustomerMessage As String, ByVal ItemsToOrder As OrderRequest, ByVal SearchSimilar As Boolean, ByVal SearchRemoveSpace As Boolean) As wsExchangeOrderRequestResponse
    <OperationContract()> _
    Function InsertOrder2(ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal CustomerMessage As String, ByVal OrderType As Enums.DruhObjednavky, ByVal ItemsToOrder As OrderRequest, ByVal SearchSimilar As Boolean, ByVal SearchRemoveSpace As Boolean) As wsExchangeOrderRequestResponse
    <OperationContract()> _
    Function InsertOrder3(ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal CustomerMessage As String, ByVal OrderType As Enums.DruhObjednavky, ByVal ItemsToOrder As OrderRequest, ByVal SearchSimilar As Boolean, ByVal SearchRemoveSpace As Boolean) As wsExchangeOrderRequestResponse3
    ''' <summary>
    ''' IDTransport comes after the two search flags, so the earlier parameters keep the positions
    ''' they have in InsertOrder3.
    ''' </summary>
    <OperationContract()> _
    Function InsertOrder4(ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal CustomerMessage As String, ByVal OrderType As Enums.DruhObjednavky, ByVal ItemsToOrder As OrderRequest, ByVal SearchSimilar As Boolean, ByVal SearchRemoveSpace As Boolean, ByVal IDTransport As Integer) As wsExchangeOrderRequestResponse3
    ''' <summary>
    ''' OrderType is a plain Integer and ItemsToOrder a String here, so the contract does not
    ''' restrict them to Enums.DruhObjednavky or OrderRequest; the Adresa_PRJ group lacks the ICO,
    ''' DIC and Tel fields of the eight-field Adresa_ODB group, and the result is a List(Of Integer)
    ''' rather than a response object.
    ''' </summary>
    <OperationContract()> _
    Function InsertOrderPrimitive(ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal CustomerMessage As String, ByVal OrderType As Integer, ByVal ItemsToOrder As String, ByVal SearchSimilar As Boolean, ByVal SearchRemoveSpace As Boolean, ByVal IDTransport As Integer, ByVal Adresa_ODB_Nazev As String, ByVal Adresa_ODB_Ulice As String, ByVal Adresa_ODB_Mesto As String, ByVal Adresa_ODB_PSC As String, ByVal Adresa_ODB_Stat As String, ByVal Adresa_ODB_ICO As String, ByVal Adresa_ODB_DIC As String, ByVal Adresa_ODB_Tel As String, ByVal Adresa_PRJ_Nazev As String, ByVal Adresa_PRJ_Ulice As String, ByVal Adresa_PRJ_Mesto As String, ByVal Adresa_PRJ_PSC As String, ByVal Adresa_PRJ_Stat As String) As List(Of Integer)

    ''' <summary>
    ''' Takes one IDOrder with explicit IDSklad and IDStredisko, whereas OrdersToDeliveryNotes below
    ''' takes a list of IDs and neither of those values.
    ''' </summary>
    <OperationContract()> _
    Function OrderToDeliveryNote(ByVal PartnerLogin As String, ByVal PartnerPassword As String, ByVal IDOrder As Integer, ByVal IDSklad As Integer, ByVal IDStredisko As Integer) As wsExchangeOrderToDeliveryNoteRequestResponse
    <OperationContract()> _
    Function OrdersToDeliveryNotes(ByVal PartnerLogin As String, ByVal PartnerPassword As String, ByVal OrderIDs As List(Of Integer)) As wsExchangeOrdersToDeliveryNotesRequestResponse

    ''' <summary>
    ''' Takes 37 parameters and no login pair and returns a String; the Odb and Prj groups each give
    ''' Stat twice, as a String and as an Integer ID, and Discount is an Integer while Margin is a
    ''' Double.
    ''' </summary>
    <OperationContract()> _
    Function RegisterNewClientPrimitive(ByVal IsRetail As Boolean, ByVal ClientType As Integer, ByVal ParentID As Integer, ByVal OdbJmeno As String, ByVal OdbPrijmeni As String, ByVal OdbNazev As String, ByVal OdbAdresa As String, ByVal OdbMesto As String, ByVal OdbPSC As String, ByVal OdbStat As String, ByVal OdbIDStat As Integer, ByVal OdbIC As String, ByVal OdbDIC As String, ByVal OdbICDPH As String, ByVal OdbPhoneNumber As String, ByVal VATPayer As Boolean, ByVal ShipAddressType As Integer, ByVal PrjNazev As String, ByVal PrjAdresa As String, ByVal PrjMesto As String, ByVal PrjPSC As String, ByVal PrjStat As String, ByVal PrjIDStat As Integer, ByVal TransportationID As Integer, ByVal Login As String, ByVal PWD1 As String, ByVal PWD2 As String, ByVal SendOrderConfirm As Boolean, ByVal OrderEmail As String, ByVal RegistrationEmail As String, ByVal AutoConfirmRegistration As Boolean, ByVal Poznamka As String, ByVal KontSkupinaID As Integer, ByVal Discount As Integer, ByVal Margin As Double, ByVal IDDodAdresa As Integer, ByVal ViewTypePricesForChild As Boolean) As String

End Interface
