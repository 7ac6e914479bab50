''' <summary>
''' Carries one order's checkout choices as a single serializable object. These cover billing data,
''' an optional separate delivery address, stock and delivery-change flags, transport and payment
''' selections, a requested date, notes and term text, confirmation e-mail settings, two currency
''' strings, formatted totals and the basket content. The constructor takes every value at once and
''' routes each through its property setter. All properties stay writable afterwards, and no member
''' validates or cross-checks values. Because of the Serializable attribute, runtime serialization
''' copies every field, so InvoiceInfo, DeliveryAddress and BasketContent must themselves be
''' serializable for that to succeed.
''' </summary>
<Serializable()> _
Public Class OrderParams
    Private _InvoiceInfo As InvoiceInfo
    ''' <summary>
    ''' Held as an Integer rather than a flag. This class gives its values no meaning and does not
    ''' tie it to whether DeliveryAddress is set.
    ''' </summary>
    Private _DifferentDeliveryAddress As Integer
    Private _DeliveryAddress As DeliveryAddress
    Private _OrderNotOnStock As Boolean
    ''' <summary>
    ''' Stored independently of OrderNotOnStock; nothing here makes one depend on the other.
    ''' </summary>
    Private _Stock As Integer
    Private _ChangeDeliveryAllowed As Boolean
    ''' <summary>
    ''' Transport, TransportName and HTransportID are three separate values. Nothing in this class
    ''' keeps the name or the other ID consistent with the Transport code, so callers must set them
    ''' together.
    ''' </summary>
    Private _Transport As Integer
    Private _TransportName As String
    Private _HTransportID As Integer
    Private _Payment As Integer
    ''' <summary>
    ''' HasSelectedDate and SelectedDate are not synchronized. SelectedDate may be Nothing while the
    ''' flag is True, or hold a date while it is False, so readers should check both.
    ''' </summary>
    Private _HasSelectedDate As Boolean
    Private _SelectedDate As Nullable(Of Date)
    Private _TxtTerm As String
    Private _Notes As String
    ''' <summary>
    ''' The address is kept even when SendConfirmationEmail is False, and no format check is made on
    ''' it.
    ''' </summary>
    Private _SendConfirmationEmail As Boolean
    Private _ConfirmationEmailAddress As String
    ''' <summary>
    ''' Order kind as a plain Integer; no enumeration or range check restricts the values.
    ''' </summary>
    Private _OrderType As Integer
    Private _BasicCurrency1 As String
    Private _BasicCurrency2 As String
    ''' <summary>
    ''' Totals are kept as text, not numbers, so no arithmetic or rounding happens here. Whatever
    ''' formatting the caller applied is carried through unchanged.
    ''' </summary>
    Private _SumWithoutVAT As String
    Private _SumWithVAT As String
    Private _BasketItems As RALMETECBasket.BasketContent

    Public Property InvoiceInfo() As InvoiceInfo
        Get
            Return Me._InvoiceInfo
        End Get
        Set(ByVal value As InvoiceInfo)
            Me._InvoiceInfo = value
        End Set
    End Property

    Public Property DifferentDeliveryAddress() As Integer
        Get
            Return Me._DifferentDeliveryAddress
        End Get
        Set(ByVal value As Integer)
            Me._DifferentDeliveryAddress = value
        End Set
    End Property

    Public Property DeliveryAddress() As DeliveryAddress
        Get
            Return Me._DeliveryAddress
        End Get
        Set(ByVal value As DeliveryAddress)
            Me._DeliveryAddress = value
        End Set
    End Property

    Public Property OrderNotOnStock() As Boolean
        Get
            Return Me._OrderNotOnStock
        End Get
        Set(ByVal value As Boolean)
            Me._OrderNotOnStock = value
        End Set
    End Property

    Public Property Stock() As Integer
        Get
            Return Me._Stock
        End Get
        Set(ByVal value As Integer)
            Me._Stock = value
        End Set
    End Property

    Public Property ChangeDeliveryAllowed() As Boolean
        Get
            Return Me._ChangeDeliveryAllowed
        End Get
        Set(ByVal value As Boolean)
            Me._ChangeDeliveryAllowed = value
        End Set
    End Property

    Public Property Transport() As Integer
        Get
            Return Me._Transport
        End Get
        Set(ByVal value As Integer)
            Me._Transport = value
        End Set
    End Property

    Public Property TransportName() As String
        Get
            Return Me._TransportName
        End Get
        Set(ByVal value As String)
            Me._TransportName = value
        End Set
    End Property

    Public Property HTransportID() As Integer
        Get
            Return Me._HTransportID
        End Get
        Set(ByVal value As Integer)
            Me._HTransportID = value
        End Set
    End Property

    Public Property Payment() As Integer
        Get
            Return Me._Payment
        End Get
        Set(ByVal value As Integer)
            Me._Payment = value
        End Set
    End Property

    Public Property HasSelectedDate() As Boolean
        Get
            Return Me._HasSelectedDate
        End Get
        Set(ByVal value As Boolean)
            Me._HasSelectedDate = value
        End Set
    End Property

    ''' <summary>
    ''' Nullable(Of Date) represents a missing date directly; reading .Value while it is Nothing
    ''' throws InvalidOperationException.
    ''' </summary>
    Public Property SelectedDate() As Nullable(Of Date)
        Get
            Return Me._SelectedDate
        End Get
        Set(ByVal value As Nullable(Of Date))
            Me._SelectedDate = value
        End Set
    End Property

    Public Property TxtTerm() As String
        Get
            Return Me._TxtTerm
        End Get
        Set(ByVal value As String)
            Me._TxtTerm = value
        End Set
    End Property

    Public Property Notes() As String
        Get
            Return Me._Notes
        End Get
        Set(ByVal value As String)
            Me._Notes = value
        End Set
    End Property

    Public Property SendConfirmationEmail() As Boolean
        Get
            Return Me._SendConfirmationEmail
        End Get
        Set(ByVal value As Boolean)
            Me._SendConfirmationEmail = value
        End Set
    End Property

    Public Property ConfirmationEmailAddress() As String
        Get
            Return Me._ConfirmationEmailAddress
        End Get
        Set(ByVal value As String)
            Me._ConfirmationEmailAddress = value
        End Set
    End Property

    Public Property OrderType() As Integer
        Get
            Return Me._OrderType
        End Get
        Set(ByVal value As Integer)
            Me._OrderType = value
        End Set
    End Property

    Public Property BasicCurrency1() As String
        Get
            Return Me._BasicCurrency1
        End Get
        Set(ByVal value As String)
            Me._BasicCurrency1 = value
        End Set
    End Property

    Public Property BasicCurrency2() As String
        Get
            Return Me._BasicCurrency2
        End Get
        Set(ByVal value As String)
            Me._BasicCurrency2 = value
        End Set
    End Property

    Public Property SumWithoutVAT() As String
        Get
            Return Me._SumWithoutVAT
        End Get
        Set(ByVal value As String)
            Me._SumWithoutVAT = value
        End Set
    End Property

    Public Property SumWithVAT() As String
        Get
            Return Me._SumWithVAT
        End Get
        Set(ByVal value As String)
            Me._SumWithVAT = value
        End Set
    End Property

    Public Property BasketItems() As RALMETECBasket.BasketContent
        Get
            Return Me._BasketItems
        End Get
        Set(ByVal value As RALMETECBasket.BasketContent)
            Me._BasketItems = value
        End Set
    End Property

    ''' <summary>
    ''' No parameterless constructor exists, so every instance must be created with all values
    ''' supplied. Nothing passed for reference-typed arguments is accepted without checks.
    ''' </summary>
    Public Sub New(ByVal invoiceInfo As InvoiceInfo, ByVal differentDeliveryAddress As Integer, ByVal deliveryAdddress As DeliveryAddress, ByVal orderNotOnStock As Boolean, ByVal stock As Integer, ByVal changeDeliveryAllowed As Boolean, ByVal transport As Integer, ByVal transportName As String, ByVal hTransportID As Integer, ByVal payment As Integer, ByVal hasSelectedDate As Boolean, ByVal selectedDate As Nullable(Of Date), ByVal txtTerm As String, ByVal notes As String, ByVal sendConfirmationEmail As Boolean, ByVal confirmationEmailAddress As String, ByVal orderType As Integer, ByVal basicCurrency1 As String, ByVal basicCurrency2 As String, ByVal sumWithoutVAT As String, ByVal sumWithVAT As String, ByVal basketItems As RALMETECBasket.BasketContent)
        ' Assignments go through the property setters rather than the fields, so any logic later
        ' added to a setter also runs during construction.
        Me.InvoiceInfo = invoiceInfo
        Me.DifferentDeliveryAddress = differentDeliveryAddress
        Me.DeliveryAddress = deliveryAdddress
        Me.OrderNotOnStock = orderNotOnStock
        Me.Stock = stock
        Me.ChangeDeliveryAllowed = changeDeliveryAllowed
        Me.Transport = transport
        Me.TransportName = transportName
        Me.HTransportID = hTransportID
        Me.Payment = payment
        Me.HasSelectedDate = hasSelectedDate
        Me.SelectedDate = selectedDate
        Me.TxtTerm = txtTerm
        Me.Notes = notes
        Me.SendConfirmationEmail = sendConfirmationEmail
        Me.ConfirmationEmailAddress = confirmationEmailAddress
        Me.OrderType = orderType
        Me.BasicCurrency1 = basicCurrency1
        Me.BasicCurrency2 = basicCurrency2
        Me.SumWithoutVAT = sumWithoutVAT
        Me.SumWithVAT = sumWithVAT
        Me.BasketItems = basketItems
    End Sub
End Class
