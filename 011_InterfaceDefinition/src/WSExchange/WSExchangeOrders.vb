' Describes an existing order. OrderInfo carries the order ID, a response status with ErrDesc, and
' OrderInfoItem lines. Each line has product, group and supplier identifiers, four quantities,
' four unit prices and a per-line status. The constructor sets only the ID, status and error text,
' so Items starts empty and is filled afterwards.
Namespace WSExchange
Partial Public Class WSExchangeOrders

    <Serializable()> Public Class OrderInfo
        Public OrderID As Integer = -1

        Public Enum OrderInfoResponseStatus
            _NA = -1
            _OK = 1
            _Err = 9
        End Enum
        Public Status As OrderInfoResponseStatus = OrderInfoResponseStatus._NA
        ''' <summary>
        ''' Editable shares 1 with ReceivedBySystem, so one value reads as both.
        ''' </summary>
        Public Enum OrderState
            _NA = -1
            ReceivedBySystem = 1
            PartialFinished = 2
            Finished = 3
            ''' <summary>Objednavka dosud nezpracovana, da se menit (053 zmena meny).</summary>
            Editable = ReceivedBySystem
        End Enum
        Public ErrDesc As String = ""
        <Serializable()> Public Class OrderInfoItem
            Public ItemID As Integer = -1
            Public InternalProductID As Integer = -1
            Public InternalGroupID As Integer = -1
            Public GroupCode As String = ""
            Public ProductCode As String = ""
            Public ProductBrand As String = ""
            Public ProductName As String = ""
            Public Qty As Double = 0
            ''' <summary>
            ''' Expedited, finished and rejected quantities are separate counters beside Qty;
            ''' nothing here checks that they add up to it.
            ''' </summary>
            Public Qty_Expedited As Double = 0
            Public Qty_Finished As Double = 0
            Public Qty_Rejected As Double = 0
            Public UnitPriceSupplier As Double = 0
            Public UnitPriceCustomer As Double = 0
            Public UnitPriceEndUser As Double = 0
            Public UnitPriceConfirmed As Double = 0
            Public SupplierName As String = ""
            Public SupplierIDExternal As Integer = -1
            Public SupplierIDInternal As Integer = -1
            ''' <summary>
            ''' Finished is 20, not 6, so code must compare against the names rather than assume
            ''' consecutive numbers.
            ''' </summary>
            Public Enum OrderItemStatus
                _NA = -1
                Created = 1
                Ordered = 2
                Received = 3
                Expedited = 4
                Rejected = 5
                Finished = 20
            End Enum
            Public Status As OrderItemStatus = OrderItemStatus._NA
            Public CustomerInfo1 As String = ""
            Public CustomerInfo2 As String = ""
            Public CustomerInfo3 As String = ""
            Public CustomerCode As String = ""
            Public CustomerCodeBrand As String = ""
        End Class
        Public Items As New List(Of OrderInfoItem)
        Public Sub New(ByVal iOrderID As Integer, ByVal iStatus As OrderInfoResponseStatus, ByVal iErrDesc As String)
            OrderID = iOrderID
            Status = iStatus
            ErrDesc = iErrDesc
        End Sub
    End Class

End Class
End Namespace
