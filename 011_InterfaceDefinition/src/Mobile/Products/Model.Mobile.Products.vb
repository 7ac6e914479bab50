' Serializable product-catalog data for the mobile side. A ProductList holds ProductItem entries,
' and each entry carries prices, a currency and three ProductStockInfo records, plus detail lists
' of TecdocParameter values and image paths. Stock describes a single stock by ID, name and
' abbreviation. ProductList.Sort orders its items through ProductItem.CompareTo, which ranks them
' by Code in descending order. Every type is a plain holder filled through its constructor or
' property setters, and that comparison is the only behaviour.
Namespace Mobile.Products
<Serializable>
Public Class Stock
    Public Property ID As Integer
    Public Property Abbr As String
    Public Property Name As String

    Sub New(id As Integer, name As String, abbr As String)
        Me.ID = id
        Me.Name = name
        Me.Abbr = abbr
    End Sub
End Class

<Serializable>
Public Class ProductStockInfo
    Public Property ID As Integer
    ''' <summary>
    ''' The False initializer never survives construction, because the only constructor assigns
    ''' IconsOnly from its argument.
    ''' </summary>
    Public Property IconsOnly As Boolean = False
    Public Property CountOnStock As String

    Sub New(id As Integer, iconsOnly As Boolean, countOnStock As String)
        Me.ID = id
        Me.IconsOnly = iconsOnly
        Me.CountOnStock = countOnStock
    End Sub
End Class


<Serializable>
Public Class ProductList
    Public Property RequestGuid As String
    Public Property Items As List(Of ProductItem)

    ''' <summary>
    ''' Items is created here so that adding and sorting work on a new list, while RequestGuid stays
    ''' Nothing until a caller sets it.
    ''' </summary>
    Public Sub New()
        Me.Items = New List(Of ProductItem)
    End Sub

    Public Sub Sort()
        Me.Items.Sort()
    End Sub

End Class

<Serializable>
Public Class TecdocParameter
    Public Property Name As String
    Public Property Value As String
    Public Property Unit As String

    Public Sub New(ByVal Name As String, ByVal Value As String, ByVal Unit As String)
        MyBase.New()
        Me.Name = Name
        Me.Value = Value
        Me.Unit = Unit
    End Sub

End Class

<Serializable>
Public Class ProductItem
    Implements IComparable

    Public Property WCRID As String

    Public Property GroupID As Integer
    Public Property ProductID As Integer
    Public Property Code As String
    Public Property Name As String
    Public Property Brand As String
    Public Property MinUnit As Double
    Public Property RetailPrice As Double
    Public Property CustomerPrice As Double
    Public Property PercentDiscount As Double
    Public Property VAT As Double
    Public Property Currency As String
    Public Property StockMainInfo As ProductStockInfo ' default
    Public Property StocksOthersSumInfo As ProductStockInfo ' other sum
    Public Property StockDistributorInfo As ProductStockInfo ' distributor
    Public Property ImgUrl As String

    ' detail data
    Public Property Description As String
    ''' <summary>
    ''' TecdocParameters and ImagesPaths start as empty lists and the constructor does not touch
    ''' them, so the detail data is added to them after an item is built.
    ''' </summary>
    Public Property TecdocParameters As New List(Of TecdocParameter)
    Public Property ImagesPaths As New List(Of String)

    Public Sub New(wcrID As String, groupID As Integer, productId As Integer, code As String, name As String, brand As String, minUnit As Double, retailPrice As Double, customerPrice As Double, percentDiscount As Double, vat As Double, currency As String, stockMainInfo As ProductStockInfo, stocksOthersSumInfo As ProductStockInfo, stockDistributorInfo As ProductStockInfo, imgUrl As String)
        Me.WCRID = wcrID
        Me.GroupID = groupID
        Me.ProductID = productId
        Me.Code = code
        Me.Name = name
        Me.Brand = brand
        Me.MinUnit = minUnit
        Me.RetailPrice = retailPrice
        Me.CustomerPrice = customerPrice
        Me.PercentDiscount = percentDiscount
        Me.VAT = vat
        Me.Currency = currency
        Me.StockMainInfo = stockMainInfo
        Me.StocksOthersSumInfo = stocksOthersSumInfo
        Me.StockDistributorInfo = stockDistributorInfo
        Me.ImgUrl = imgUrl
    End Sub

    ''' <summary>
    ''' Reverses the usual order so that List.Sort gives codes in descending order: with Codes "A1"
    ''' and "B2", A1 &lt; B2 returns 1, which places A1 after B2. The argument must be a ProductItem
    ''' or CType throws InvalidCastException. Equal codes return 0, so their relative order after
    ''' Sort is not fixed.
    ''' </summary>
    Public Function CompareTo(ByVal o As Object) As Integer Implements IComparable.CompareTo
        Dim otherItem As ProductItem = CType(o, ProductItem)
        If Me.Code < otherItem.Code Then
            Return 1
        ElseIf Me.Code > otherItem.Code Then
            Return -1
        Else
            Return 0
        End If
    End Function
End Class
End Namespace
