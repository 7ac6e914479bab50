' Declares the contract for on-line supplier exchange: exporting orders, transferring products
' from a supplier's distribution warehouse, automated import of documents, and sending order
' requests. An implementation is stored through EDIOnline.SetNew and read back through
' EDIOnline.GetInterface.
Namespace NETCore.EDI
''' <summary>
''' On-line vymena s dodavateli (cast EDI, 023): odeslani objednavky, prenos z distribucniho skladu,
''' automaticky import dokladu. Implementuje ji PCL casti EDI, kterou MapClasses preda EDIOnline.SetNew.
''' </summary>
Public Interface IEDI
    Function OnlineExportOrder(Parent As Ixleza.Controls.IForm, OrderID As Integer, IDSupplier As Integer) As Boolean
    ''' <summary>
    ''' Overload that takes several order IDs for a single supplier.
    ''' </summary>
    Function OnlineExportOrder(Parent As Ixleza.Controls.IForm, OrderIDs As List(Of Integer), IDSupplier As Integer) As Boolean
    Function FullEDITransport(ByVal Products As List(Of FullEDIProduct), ByVal IDDodavatel As Integer) As Boolean
    Function EDIAutomatedImport(ByVal IDSupplier As Integer, ByVal Configuration As EDIAutomaterConfiguration) As Boolean
    Function EDIOrderSend(oReq As InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest, IDSupplier As Integer, IDBranch As Integer, Type As InterfaceDefinition.Enums.DruhObjednavky, Description As String, SearchSimilar As Boolean, RemoveSpaces As Boolean) As InterfaceDefinition.ClassesWS.wsExchangeOrderRequestResponse
    ''' <summary>
    ''' Takes the same inputs as EDIOrderSend plus ExtIDTransport, and returns a different response
    ''' type.
    ''' </summary>
    Function EDIOrderSendSpecial(oReq As InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest, IDSupplier As Integer, IDBranch As Integer, Type As InterfaceDefinition.Enums.DruhObjednavky, Description As String, SearchSimilar As Boolean, RemoveSpaces As Boolean, ExtIDTransport As Integer) As InterfaceDefinition.ClassesWS.wsExchangeOrderRequestResponse3
End Interface
End Namespace
