Imports InterfaceDefinition.ClassesWS
Imports InterfaceDefinition.ClassesM
Imports System.ServiceModel

''' <summary>
''' This contract sets its own XML namespace. Changing it changes every SOAP action and element
''' name, so existing mobile clients stop matching. Every operation except ServiceVersion takes two
''' credential pairs, with the web-service login first and the partner login second. Unlike
''' ServiceVersion in the other contracts, the one here still takes wsLogin and wsPassword. Basket
''' items are added by groupID but updated and removed by itemID, so the two identifiers are not
''' interchangeable. Quantities are Double, so the type allows fractional amounts. The TecDoc
''' favourite and manufacturer operations repeat IWeb2WS signatures, but as a separate contract they
''' can change independently. Parameters written without ByVal are still passed by value in Visual
''' Basic.
''' </summary>
<ServiceContract(Namespace:="http://ixleza.cz/services/mobile")> _
Public Interface IWeb2M

    ''<summary>Level: USER. Returns list of available stocks.</summary>
    <OperationContract()> _
    Function StocksList(ByVal wsLogin As String, ByVal wsPassword As String, ByVal partnerLogin As String, ByVal partnerPassword As String) As mResponseStocksList
    ''<summary>Level: NO LOGIN. Returns the Ixleza.Web2 service version.</summary>
    <OperationContract()> _
    Function ServiceVersion(ByVal wsLogin As String, ByVal wsPassword As String) As mResponseServiceVersion
    ''<summary>Level: USER. Add TecDoc favorite.</summary>
    <OperationContract()> _
    Function TecDocFavoritesAdd(ByVal wsLogin As String, ByVal wsPassword As String, ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal carType As Integer, ByVal manufacturerID As Integer) As wsResponseTecDocFavorites

    ''<summary>Level: USER. Delete TecDoc favorite.</summary>
    <OperationContract()> _
    Function TecDocFavoritesRemove(ByVal wsLogin As String, ByVal wsPassword As String, ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal carType As Integer, ByVal manufacturerID As Integer) As wsResponseTecDocFavorites

    ''<summary>Level: USER. Returns the list of TecDoc car manufacturers. It is possible to return only favorite manufacturers or all.</summary>
    <OperationContract()> _
    Function TecDocManufacturersList(ByVal wsLogin As String, ByVal wsPassword As String, ByVal partnerLogin As String, ByVal partnerPassword As String, ByVal carType As Integer, ByVal favoritesOnly As Boolean) As wsResponseTecDocManufacturersList

    ''<summary>Level: USER. Returns basket status info for current user.</summary>
    <OperationContract()> _
    Function BasketInfo(ByVal wsLogin As String, ByVal wsPassword As String, ByVal login As String, ByVal password As String) As mResponseBasketInfo

    ''<summary>Level: USER. Returns the content of the basket.</summary>
    <OperationContract()> _
    Function BasketContent(ByVal wsLogin As String, ByVal wsPassword As String, ByVal login As String, ByVal password As String) As mResponseBasketContent

    ''<summary>Level: USER. Add item to the basket.</summary>
    <OperationContract()> _
    Function BasketAddItem(ByVal wsLogin As String, ByVal wsPassword As String, ByVal login As String, ByVal password As String, ByVal groupID As Integer, ByVal quantity As Double) As mResponseBasketAddItem

    ''<summary>Level: USER. Update item in the basket.</summary>
    <OperationContract()> _
    Function BasketUpdateItem(ByVal wsLogin As String, ByVal wsPassword As String, ByVal login As String, ByVal password As String, ByVal itemID As Integer, ByVal quantity As Double) As mResponseBasketUpdateItem

    ''<summary>Level: USER. Remove item from the basket.</summary>
    <OperationContract()> _
    Function BasketRemoveItem(ByVal wsLogin As String, ByVal wsPassword As String, ByVal login As String, ByVal password As String, ByVal itemID As Integer) As mResponseBasketRemoveItem

    ''<summary>Level: USER. Remove all items from the basket.</summary>
    <OperationContract()> _
    Function BasketClear(ByVal wsLogin As String, ByVal wsPassword As String, ByVal login As String, ByVal password As String) As mResponseBasketClear

    ''<summary>Level: USER. Returns the order info.</summary>
    <OperationContract()> _
    Function OrderUserInfo(ByVal wsLogin As String, ByVal wsPassword As String, ByVal login As String, ByVal password As String) As mResponseOrderUserInfo

    ''<summary>Level: USER. Submits the basket and creates the order.</summary>
    <OperationContract()> _
    Function OrderCreate(ByVal wsLogin As String, ByVal wsPassword As String, ByVal login As String, ByVal password As String, ByVal transportID As Integer, ByVal recipientBranchID As Integer, ByVal notice As String) As mResponseOrderCreate

    ''<summary>Level: USER. Returns the product list.</summary>
    <OperationContract()> _
    Function TecDocProductsList(ByVal wsLogin As String, ByVal wsPassword As String, ByVal partnerLogin As String, ByVal partnerPassword As String, manuID As Integer, modelID As Integer, engineID As Integer, groupID As Integer, groupsPath As String) As mResponseProductsList

    ''<summary>Level: USER. Returns the product detail.</summary>
    <OperationContract()> _
    Function ProductDetail(ByVal wsLogin As String, ByVal wsPassword As String, ByVal partnerLogin As String, ByVal partnerPassword As String, requestID As String, wcrID As String) As mResponseProductDetail

End Interface
