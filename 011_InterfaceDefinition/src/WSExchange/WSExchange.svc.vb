' Defines the serializable data types for exchanging orders. An OrderRequest has a name, group and
' date that are fixed when it is constructed, and an Items list of OrderRequestItem lines. Each
' line carries supplier and customer product codes, a quantity and an ItemState that starts at
' _NA. ItemState alone decides how a request splits: ItemsImported holds the lines whose state is
' exactly OK, and ItemsNonImported holds the rest. OrderRequestResponse models a single supplier
' order, and OrderRequestResponse3 models a list of SupplierOrder3 entries; each carries a status,
' ErrDesc and the original CustomerRequest. The OrderItemsValidation wrappers hold bare item lists
' with no order header.
Imports System.ServiceModel.Activation
Imports IDBO = InterfaceDefinition.DBInterface
Imports System.ServiceModel.Description
Imports System.Web.Script.Services
Imports System.Web.Services
Imports System.ServiceModel
Imports System.ServiceModel.Web
Imports InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem.ItemStates

Namespace WSExchange
Partial Public Class WSExchangeOrders

#Region "WS Clases"
    ''' <summary>
    ''' Wraps a bare list of OrderRequestItem lines with no order name, group or date; Items starts
    ''' as an empty list rather than Nothing, so callers can add to it at once.
    ''' </summary>
    <Serializable()> Public Class OrderItemsValidation
        Public Property Items As New List(Of WSExchangeOrders.OrderRequest.OrderRequestItem)
    End Class

    ''' <summary>
    ''' Same wrapper as OrderItemsValidation but for OrderRequestItem2 lines, whose separate state
    ''' enum adds availability values such as SomeQtyAvailable.
    ''' </summary>
    <Serializable()> Public Class OrderItemsValidation2
        Public Property Items As New List(Of WSExchangeOrders.OrderRequest.OrderRequestItem2)
    End Class

    ''' <summary>
    ''' The list is typed to the subclass, so plain OrderRequestItem2 lines cannot be added; each
    ''' entry also carries CustomerCurrency.
    ''' </summary>
    <Serializable()> Public Class OrderItemsValidationWithSuppliersAndPrices
        Public Property Items As New List(Of WSExchangeOrders.OrderRequestItemWithSuppliersAndPrices)
    End Class

    ''' <summary>
    ''' Extends OrderRequestItem2 only with CustomerCurrency; it is nested directly in
    ''' WSExchangeOrders, not inside OrderRequest.
    ''' </summary>
    <Serializable()>
    Public Class OrderRequestItemWithSuppliersAndPrices
        Inherits WSExchangeOrders.OrderRequest.OrderRequestItem2
        ''' <summary>
        ''' Has no initializer, so it is Nothing after construction, unlike the inherited string
        ''' properties that start as empty strings; it must be set separately.
        ''' </summary>
        Public Property CustomerCurrency As String
        Public Sub New(ByVal CustomerItemID As Integer,
                       ByVal SupplierProductCode As String, ByVal SupplierBrandName As String, ByVal iQty As Double,
                       ByVal CustomerOrderNum As String, ByVal CustomerBranch As String, ByVal CustomerDepo As String,
                       ByVal CustomerProductCode As String, ByVal CustomerProductBrand As String)

            ' Passes every argument through unchanged, so ItemState starts at _NA and the
            ' committed price and quantity fields keep their zero defaults.
            MyBase.New(CustomerItemID, SupplierProductCode, SupplierBrandName, iQty,
                       CustomerOrderNum, CustomerBranch, CustomerDepo,
                       CustomerProductCode, CustomerProductBrand)

        End Sub
    End Class

    <Serializable()>
    Public Class OrderRequest
        ''' <summary>
        ''' Builds a new list on each read, containing only lines whose ItemState is exactly OK;
        ''' FinalOK and Predpokladano lines are left out. Changing the returned list does not change
        ''' Items, but it holds the same line objects. Example: states OK, _NA, FinalOK give a
        ''' one-item result.
        ''' </summary>
        Public ReadOnly Property ItemsImported As List(Of WSExchangeOrders.OrderRequest.OrderRequestItem)
            Get
                Dim iListNonImportedItems As New List(Of WSExchangeOrders.OrderRequest.OrderRequestItem)
                For Each itm As WSExchangeOrders.OrderRequest.OrderRequestItem In Me.Items
                    If itm.ItemState = OrderRequestItem.ItemStates.OK Then
                        iListNonImportedItems.Add(itm)
                    End If
                Next
                Return iListNonImportedItems
            End Get
        End Property
        ''' <summary>
        ''' Exact complement of ItemsImported: every line not in state OK, including never-processed
        ''' _NA lines. Together the two results partition Items in its original order. If Items was
        ''' set to Nothing, reading either property throws.
        ''' </summary>
        Public ReadOnly Property ItemsNonImported As List(Of WSExchangeOrders.OrderRequest.OrderRequestItem)
            Get
                Dim iListNonImportedItems As New List(Of WSExchangeOrders.OrderRequest.OrderRequestItem)
                For Each itm As WSExchangeOrders.OrderRequest.OrderRequestItem In Me.Items
                    If itm.ItemState <> OrderRequestItem.ItemStates.OK Then
                        iListNonImportedItems.Add(itm)
                    End If
                Next
                Return iListNonImportedItems
            End Get
        End Property
        ''' <summary>
        ''' Name, group and date can only be set here because their properties have no setters;
        ''' OrderDate is kept as the caller's string without parsing.
        ''' </summary>
        Public Sub New(ByVal OrderName As String, ByVal OrderGroup As String, ByVal OrderDate As String)
            iOrderName = OrderName
            iOrderGroup = OrderGroup
            iOrderDate = OrderDate
        End Sub
        ''' <summary>
        ''' Starts empty; the Items setter replaces the whole list, so references to the old list no
        ''' longer reflect the request.
        ''' </summary>
        Private iItems As New List(Of WSExchangeOrders.OrderRequest.OrderRequestItem)
        Public Property Items() As List(Of WSExchangeOrders.OrderRequest.OrderRequestItem)
            Get
                Return iItems
            End Get
            Set(ByVal value As List(Of WSExchangeOrders.OrderRequest.OrderRequestItem))
                iItems = value
            End Set
        End Property
        Private iOrderName As String = ""
        Public ReadOnly Property OrderName As String
            Get
                Return iOrderName
            End Get
        End Property
        Private iOrderGroup As String = ""
        Public ReadOnly Property OrderGroup As String
            Get
                Return iOrderGroup
            End Get
        End Property
        Private iOrderDate As String = ""
        Public ReadOnly Property OrderDate As String
            Get
                Return iOrderDate
            End Get
        End Property

        ''' <summary>
        ''' One requested order line. Supplier and customer codes identify the product on each side,
        ''' and ItemState records the processing outcome.
        ''' </summary>
        <Serializable()>
        Public Class OrderRequestItem

            Public Property SupplierProductCode As String = ""
            Public Property SupplierBrandName As String = ""
            Public Property SupplierCommitedPrice As Double = 0#
            Public Property SupplierCommitedQty As Double = 0#
            Public Property Qty As Double = 0#
            Public Property CustomerItemID As Integer = -1
            Public Property CustomerOrderNum As String = ""
            Public Property CustomerBranch As String = ""
            Public Property CustomerDepo As String = ""
            Public Property CustomerProductCode As String = ""
            Public Property CustomerProductBrand As String = ""
            Public Property CustomerOwnUnitPrice As Double = 0.0
            Public Property CustomerOwnPrice As Boolean = False
            ''' <summary>
            ''' Sets only the identifying fields and quantity. SupplierCommitedPrice,
            ''' SupplierCommitedQty, CustomerOwnUnitPrice and CustomerOwnPrice keep their zero or
            ''' False defaults until they are set afterwards.
            ''' </summary>
            Public Sub New(ByVal CustomerItemID As Integer,
                           ByVal SupplierProductCode As String, ByVal SupplierBrandName As String, ByVal iQty As Double,
                           ByVal CustomerOrderNum As String, ByVal CustomerBranch As String, ByVal CustomerDepo As String,
                           ByVal CustomerProductCode As String, ByVal CustomerProductBrand As String)

                Me.SupplierProductCode = SupplierProductCode
                Me.SupplierBrandName = SupplierBrandName
                Me.Qty = iQty
                Me.CustomerItemID = CustomerItemID
                Me.CustomerOrderNum = CustomerOrderNum
                Me.CustomerBranch = CustomerBranch
                Me.CustomerDepo = CustomerDepo
                Me.CustomerProductCode = CustomerProductCode
                Me.CustomerProductBrand = CustomerProductBrand
            End Sub
            ''' <summary>
            ''' Numbers are not consecutive, and NotSupported is -99. OK is the only value
            ''' ItemsImported counts, so any other success state, new or existing, lands in
            ''' ItemsNonImported.
            ''' </summary>
            Public Enum ItemStates
                _NA = -1
                [NotSupported] = -99
                [OK] = 1
                [NotSupplier] = 8
                [NotFound] = 9
                [IncorrectMinOrderSize] = 10
                Predpokladano = 2
                FinalOK = 3
                PolozkaNenalezena = 11
                ProblemSdodavatelem = 12
                SoftReject = 13
                SupplierHardReject = 14
                RejectedBySupplier = 15
            End Enum

            ''' <summary>
            ''' Every new line starts as _NA, which places it in ItemsNonImported until its state is
            ''' set to OK.
            ''' </summary>
            Private iItemState As ItemStates = ItemStates._NA

            Public Property ItemState() As ItemStates
                Get
                    Return iItemState
                End Get
                Set(ByVal value As ItemStates)
                    iItemState = value
                End Set
            End Property
        End Class

        ''' <summary>
        ''' A variant line that splits the committed quantity into main and other parts and adds
        ''' QtyRespOthers. It has no single SupplierCommitedQty, and its ItemStates is a separate
        ''' enum from OrderRequestItem's.
        ''' </summary>
        <Serializable()>
        Public Class OrderRequestItem2

            Public Property SupplierProductCode As String = ""
            Public Property SupplierBrandName As String = ""
            Public Property SupplierCommitedPrice As Double = 0#
            Public Property SupplierCommitedQtyMain As Double = 0#
            Public Property SupplierCommitedQtyOthers As Double = 0#
            Public Property Qty As Double = 0#
            Public Property QtyRespOthers As Double = 0#
            Public Property CustomerItemID As Integer = -1
            Public Property CustomerOrderNum As String = ""
            Public Property CustomerBranch As String = ""
            Public Property CustomerDepo As String = ""
            Public Property CustomerProductCode As String = ""
            Public Property CustomerProductBrand As String = ""
            Public Property CustomerOwnUnitPrice As Double = 0.0
            Public Property CustomerOwnPrice As Boolean = False

            Public Sub New(ByVal CustomerItemID As Integer, ByVal SupplierProductCode As String, ByVal SupplierBrandName As String, ByVal iQty As Double,
                           ByVal CustomerOrderNum As String,
                           ByVal CustomerBranch As String, ByVal CustomerDepo As String,
                           ByVal CustomerProductCode As String, ByVal CustomerProductBrand As String)

                Me.SupplierProductCode = SupplierProductCode
                Me.SupplierBrandName = SupplierBrandName
                Me.Qty = iQty
                Me.CustomerItemID = CustomerItemID
                Me.CustomerOrderNum = CustomerOrderNum
                Me.CustomerBranch = CustomerBranch
                Me.CustomerDepo = CustomerDepo
                Me.CustomerProductCode = CustomerProductCode
                Me.CustomerProductBrand = CustomerProductBrand
            End Sub
            Public Enum ItemStates
                _NA = -1
                [OK] = 1
                [NotSupplier] = 8
                [NotFound] = 9
                ItemNotOnStock = 11
                SupplierConectionError = 12
                ''' <summary>Stavy z overeni dostupnosti u dodavatele (odeslani objednavky 023): neobjednatelne, skladem, jen cast, neovereno.</summary>
                NotOrderable = ItemNotOnStock
                ''' <summary>
                ''' InStock and NotChecked reuse the numbers 1 and -1, so comparisons cannot tell
                ''' them from OK and _NA, and converting such a value to a name may give either
                ''' label.
                ''' </summary>
                InStock = [OK]
                ''' <summary>
                ''' The only availability state with a number of its own; 110 collides with no other
                ''' member.
                ''' </summary>
                SomeQtyAvailable = 110
                NotChecked = _NA
            End Enum

            ''' <summary>
            ''' Defaults to _NA, which is the same value as NotChecked.
            ''' </summary>
            Private iItemState As ItemStates = ItemStates._NA

            Public Property ItemState() As ItemStates
                Get
                    Return iItemState
                End Get
                Set(ByVal value As ItemStates)
                    iItemState = value
                End Set
            End Property
        End Class

        ''' <summary>
        ''' Has only the implicit parameterless constructor and no state field, so every property
        ''' keeps its default until assigned.
        ''' </summary>
        Public Class OrderItem5
            Public Property SupplierProductCode As String = ""
            Public Property SupplierBrandName As String = ""
            Public Property SupplierCommitedPrice As Double = 0.0#
            Public Property SupplierCommitedQty As Double = 0.0#
            Public Property Qty As Double = 0.0#
            Public Property CustomerItemID As Integer = -1
            Public Property CustomerOrderNum As String = ""
            Public Property CustomerBranch As String = ""
            Public Property CustomerDepo As String = ""
            Public Property CustomerProductCode As String = ""
            Public Property CustomerProductBrand As String = ""
            Public Property CustomerOwnUnitPrice As Double = 0.0
            Public Property CustomerOwnPrice As Boolean = False
        End Class

        <Serializable()>
        Public Class OrderRequestResponse
            ''' <summary>
            ''' Mixes the underscore codes with the later ones; ERR shares 9 with _Err, so the two
            ''' names are the same value.
            ''' </summary>
            Public Enum OrderRequestResponseStatus
                _NA = -1
                _Created = 1

                _Err = 9
                _NotAllowed = -2
                OK = 2
                FinalOK = 3
                ErrorOnImport = 10
                RequestProcessingError = 11
                RejectedBySupplier = 12
                ''' <summary>Chyba zapisu polozek (053 import polozek objednavky), jako _Err.</summary>
                ERR = _Err
            End Enum
            ''' <summary>
            ''' The _NA initializer is always replaced, because the only constructor assigns this
            ''' from its argument.
            ''' </summary>
            Public Property SupplierOrderStatus As OrderRequestResponseStatus = OrderRequestResponseStatus._NA
            Public Property SupplierOrderNo As String = ""
            Public Property SupplierOrderID As Integer = -1
            ''' <summary>
            ''' Holds the request object itself, so the response exposes ItemsImported and
            ''' ItemsNonImported for the same lines.
            ''' </summary>
            Public Property CustomerRequest As WSExchangeOrders.OrderRequest = Nothing
            ''' <summary>
            ''' A public field rather than a property, unlike its neighbours.
            ''' </summary>
            Public ErrDesc As String = ""
            Public Sub New(ByVal SupplierOrderID As Integer, ByVal SupplierOrderNo As String, _
                           ByVal SupplierOrderStatus As OrderRequestResponseStatus, _
                           ByVal CustomerRequest As WSExchangeOrders.OrderRequest, ByVal iErrDesc As String)

                Me.SupplierOrderID = SupplierOrderID
                Me.SupplierOrderNo = SupplierOrderNo
                Me.SupplierOrderStatus = SupplierOrderStatus
                Me.CustomerRequest = CustomerRequest
                ErrDesc = iErrDesc
            End Sub
        End Class

        ''' <summary>
        ''' Pairs one supplier order ID with its order number; OrderRequestResponse3 holds a list of
        ''' these.
        ''' </summary>
        <Serializable()>
        Public Class SupplierOrder3
            Public Property SupplierOrderID As Integer = -1
            Public Property SupplierOrderNo As String = ""
            Public Sub New(ByVal supplierOrderID As Integer, ByVal supplierOrderNo As String)
                MyBase.New()
                Me.SupplierOrderID = supplierOrderID
                Me.SupplierOrderNo = supplierOrderNo
            End Sub
        End Class
        <Serializable()>
        Public Class OrderRequestResponse3
            ''' <summary>
            ''' A separate enum type with only the four underscore codes; it lacks OK, FinalOK and
            ''' RejectedBySupplier even though its shared numbers match OrderRequestResponse's.
            ''' </summary>
            Public Enum OrderRequestResponseStatus
                _NA = -1
                _Created = 1

                _Err = 9
                _NotAllowed = -2
            End Enum
            Public Property CustomerRequest As WSExchangeOrders.OrderRequest = Nothing
            Public Property SupplierOrderStatus As OrderRequestResponseStatus = OrderRequestResponseStatus._NA
            Public Property SupplierOrders As New List(Of WSExchangeOrders.OrderRequest.SupplierOrder3)
            Public ErrDesc As String = ""
            ''' <summary>
            ''' Stores the passed list itself, which replaces the initial empty one; passing Nothing
            ''' leaves SupplierOrders as Nothing.
            ''' </summary>
            Public Sub New(ByVal supplierOrders As List(Of WSExchangeOrders.OrderRequest.SupplierOrder3), ByVal supplierOrderStatus As OrderRequestResponseStatus, ByVal customerRequest As WSExchangeOrders.OrderRequest, ByVal errDesc As String)
                MyBase.New()
                Me.SupplierOrders = supplierOrders
                Me.SupplierOrderStatus = supplierOrderStatus
                Me.CustomerRequest = customerRequest
                Me.ErrDesc = errDesc
            End Sub
        End Class
    End Class
#End Region

End Class
End Namespace
