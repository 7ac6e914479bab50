' Holds basket data for a mobile client. BasketInfo is a summary with count, net total,
' VAT-inclusive total and currency, and BasketItem holds one line. BasketContent joins one summary
' with its lines. All three are marked Serializable.
Namespace Mobile.Basket

    <Serializable()> _
    Public Class BasketInfo
        Property Count As Integer
        Property TotalPrice As Double
        Property TotalPriceVat As Double
        Property Currency As String

        Public Sub New()
            ' Chains to the full constructor, so an empty basket reads as zero count, zero totals
            ' and an empty currency.
            Me.New(0, 0, 0, String.Empty)
        End Sub
        Public Sub New(count As Integer, totalPrice As Double, totalPriceVat As Double, currency As String)
            Me.Count = count
            Me.TotalPrice = totalPrice
            Me.TotalPriceVat = totalPriceVat
            Me.Currency = currency
        End Sub


    End Class

    <Serializable()> _
    Public Class BasketItem
        Public Sub New(id As Integer, code As String, producer As String, name As String, quantity As Double, unitPrice As Double, vat As Double, currency As String)
            Me.ID = id
            Me.Code = code
            Me.Producer = producer
            Me.Name = name
            Me.Quantity = quantity
            Me.UnitPrice = unitPrice
            Me.Vat = vat
            Me.Currency = currency
        End Sub

        Property ID As Integer = -1
        Property Code As String
        Property Producer As String
        Property Name As String
        Property Quantity As Double
        Property UnitPrice As Double
        Property Vat As Double
        Property Currency As String
    End Class

    <Serializable()> _
    Public Class BasketContent
        ''' <summary>
        ''' Both properties are created with each BasketContent, so Info starts zeroed and Items
        ''' starts empty rather than Nothing.
        ''' </summary>
        Property Info As New BasketInfo
        Property Items As New List(Of BasketItem)


    End Class

End Namespace
