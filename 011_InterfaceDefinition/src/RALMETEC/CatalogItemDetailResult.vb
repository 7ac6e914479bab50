' Holds price result types for catalogue items: surcharge entries that convert into a foreign
' currency, a collection of CatalogItemPrice values keyed by product, and a branch contact record.
' PriplatekPolozka stores net value, gross value and tax rate at construction, and computes
' foreign prices on each read from ExRate and RateDivide. CatalogItemPriceResult wraps a VB
' Collection keyed by product ID and copies its own CurrencyDigits onto each item it accepts. For
' a missing product it returns a placeholder. PriplatkyPolozky is a plain list of surcharges, and
' CatalogItemResult has no members.
Namespace RALMETEC
    <Serializable()> Public Class PriplatkyPolozky : Inherits Generic.List(Of PriplatekPolozka)

    End Class

    <Serializable()> Public Class PriplatekPolozka
        ''' <summary>
        ''' Every field is assigned by the full constructor, and the shorter constructor chains to
        ''' it, so these defaults never outlive construction.
        ''' </summary>
        Private iID As Integer = -1
        Private iKod As String = ""
        Private iName As String = ""
        Private iValue As Double = 0
        Private iValueIncTax As Double = 0
        Private iTax As Double = 0
        ''' <summary>
        ''' CenaCizi and CenaCiziDph multiply or divide by this value, as RateDivide chooses; 1.0
        ''' leaves prices unchanged in either mode.
        ''' </summary>
        Public Property ExRate() As Double = 1.0

        Public Sub New(ByVal ID As Integer _
       , ByVal Name As String _
       , ByVal Kod As String _
       , ByVal Value As Double _
       , ByVal ValueIncTax As Double _
       , ByVal Tax As Double _
       , ByVal exRate As Double)
            iID = ID
            iKod = Kod
            iName = Name
            iValue = Value ' zde jsou bez DPH
            iValueIncTax = ValueIncTax ' zde jsou s DPH
            iTax = Tax
            Me.ExRate = exRate
        End Sub
        Public Sub New(ByVal ID As Integer _
      , ByVal Name As String _
      , ByVal Kod As String _
      , ByVal Value As Double _
      , ByVal ValueIncTax As Double _
      , ByVal Tax As Double)
            ' Passes ExRate 1.0, so foreign prices equal domestic ones until ExRate is set.
            Me.New(ID, Name, Kod, Value, ValueIncTax, Tax, 1.0)
        End Sub

        Public ReadOnly Property ID() As Integer
            Get
                Return iID
            End Get
        End Property
        Public ReadOnly Property Kod() As String
            Get
                Return iKod
            End Get
        End Property
        Public ReadOnly Property Name() As String
            Get
                Return iName
            End Get
        End Property

        Public ReadOnly Property Value() As Double
            Get
                Return iValue
            End Get
        End Property
        Public ReadOnly Property ValueIncTax() As Double
            Get
                Return iValueIncTax
            End Get
        End Property
        Public ReadOnly Property Tax() As Double
            Get
                Return iTax
            End Get
        End Property


#Region "convert prices"
        Public ReadOnly Property CenaCizi() As Double
            Get
                Dim res As Double
                ' With RateDivide True, Value 100 and ExRate 25 give 4; with False they give 2500.
                ' ExRate 0 under division yields Infinity, or NaN when Value is also 0, by Double
                ' rules rather than an exception.
                If Me.RateDivide Then
                    res = iValue / _ExRate
                Else
                    res = iValue * _ExRate
                End If

                Return res
            End Get
        End Property ' cena v cizi mene
        Public ReadOnly Property CenaCiziDph() As Double
            Get
                Dim res As Double
                If Me.RateDivide Then
                    ' The gross amount is rebuilt from Value and the Tax percentage, not read from
                    ' ValueIncTax: Value 100, Tax 21, ExRate 25 and RateDivide True give 121 / 25
                    ' = 4.84.
                    res = (iValue * (1 + iTax / 100)) / _ExRate
                Else
                    res = (iValue * (1 + iTax / 100)) * _ExRate
                End If

                Return res
            End Get
        End Property ' cena vcetne dane v cizi mene
#End Region

        ''' <summary>
        ''' Defaults to False, so conversions multiply unless a caller sets it; neither constructor
        ''' takes it.
        ''' </summary>
        Public Property RateDivide() As Boolean

    End Class

    <Serializable()> Public Class CatalogItemPriceResult
        Private iList As Collection
        ''' <summary>
        ''' The initial 2 is always replaced, because the only constructor assigns this from its
        ''' argument.
        ''' </summary>
        Public Property CurrencyDigits() As Integer = 2

        Public Sub Clear()
            iList.Clear()
        End Sub
        Public Sub New(ByVal CurrencyDigits As Integer)
            iList = New Collection
            Me.CurrencyDigits = CurrencyDigits
        End Sub

        Public Sub Add(ByVal Item As CatalogItemPrice)
            ' The key is the product ID plus "_KEY", so 42 gives "42_KEY". A later item with the
            ' same IDProdukt is dropped silently, and its CurrencyDigits is left unchanged.
            If iList.Contains(Item.IDProdukt & "_KEY") Then
            Else
                ' Overwrites the item's own digits, so every stored price uses this result's
                ' setting.
                Item.CurrencyDigits = Me.CurrencyDigits
                iList.Add(Item, Item.IDProdukt & "_KEY")
            End If
        End Sub
        Default Public ReadOnly Property Item(ByVal index As Integer) As CatalogItemPrice
            Get
                ' Collection positions are 1-based, so index 0 or any index above Count throws.
                Return CType(iList.Item(index), CatalogItemPrice)
            End Get
        End Property
        Public ReadOnly Property ItemByIDProdukt(ByVal IDProdukt As Integer) As CatalogItemPrice
            Get
                If iList.Contains(IDProdukt & "_KEY") Then
                    Return CType(iList(IDProdukt & "_KEY"), CatalogItemPrice)
                Else
                    ' A missing product yields a new CatalogItemPrice(-1) that is not stored,
                    ' rather than Nothing.
                    Return New CatalogItemPrice(-1)
                End If
            End Get
        End Property
        Public ReadOnly Property Count()
            Get
                Return iList.Count
            End Get
        End Property

        Public ReadOnly Property ToCollection() As Collection
            Get
                ' Hands out the internal Collection itself, so adding through it skips the
                ' duplicate check and the digit stamping done in Add.
                Return iList
            End Get
        End Property

    End Class

    <Serializable()> Public Class CatalogItemResult

    End Class

    Public Class BranchDetail
        Public Phone As String
        Public Street As String
        Public City As String
        Public ZIP As String
        Public Sub New(ByVal phone As String, ByVal street As String, ByVal city As String, ByVal zip As String)
            Me.Phone = phone
            Me.Street = street
            Me.City = city
            Me.ZIP = zip
        End Sub
    End Class
End Namespace
