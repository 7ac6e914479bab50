' Defines the data-contract types that carry one business-info result for DataContractSerializer.
' wsBusinessInfo combines one wsCurrencyInfo, one wsCreditAndDebts, one wsPricesAndPayments and a
' list of wsTurnoverTrend, and each trend holds its own list of wsTurnoverTrendList name/value
' pairs. wsBusinessInfoResponse pairs that aggregate with a wsResponse status. Each type is filled
' through its constructor, which assigns every property in turn. None of them computes, validates
' or converts a value, so all figures arrive already calculated by the caller. Nested objects and
' lists are stored by reference, so the caller and the built graph share them.
Imports Microsoft.VisualBasic
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClassesWS

    ''' <summary>
    ''' Only members marked DataMember are serialized, and each one takes its property name as its
    ''' wire name, so renaming a property changes the contract that clients bind to. With no Order
    ''' given, DataContractSerializer writes the members alphabetically rather than in declaration
    ''' order.
    ''' </summary>
    <DataContract()> _
    Public Class wsCreditAndDebts

        ''' <summary>
        ''' Stores all seven figures by position and unchanged. Every parameter is a Double, so
        ''' swapping two arguments, such as debts_before and debts_after, compiles and silently
        ''' exchanges the stored values. No parameterless constructor is needed, because
        ''' DataContractSerializer creates instances without calling a constructor.
        ''' </summary>
        Sub New(ByVal credit_after As Double, ByVal credit_total As Double, ByVal debts_WOInvoice As Double, ByVal debts_after As Double, ByVal debts_before As Double, ByVal percentage_debts As Double, ByVal percentage_debts_after As Double)
            Me.CreditAfter = credit_after
            Me.CreditTotal = credit_total
            Me.DebtsWOInvoice = debts_WOInvoice
            Me.DebtsAfter = debts_after
            Me.DebtsBefore = debts_before
            ' Both percentages are stored as passed, with no scaling. Whether 0.25 or 25 stands
            ' for a quarter is decided entirely by whoever produces the value.
            Me.PercentageDebts = percentage_debts
            Me.PercentageDebtsAfter = percentage_debts_after
        End Sub

        <DataMember()> _
        Public Property CreditAfter() As Double
            Get
                Return _CreditAfter
            End Get
            Set(ByVal Value As Double)
                _CreditAfter = Value
            End Set
        End Property
        ''' <summary>
        ''' When DataContractSerializer rebuilds an instance, it skips field initializers as well as
        ''' constructors. A CreditAfter absent from the message therefore also reads 0.
        ''' </summary>
        Private _CreditAfter As Double = 0

        <DataMember()> _
        Public Property CreditTotal() As Double
            Get
                Return _CreditTotal
            End Get
            Set(ByVal Value As Double)
                _CreditTotal = Value
            End Set
        End Property
        Private _CreditTotal As Double = 0

        <DataMember()> _
        Public Property DebtsWOInvoice() As Double
            Get
                Return _DebtsWOInvoice
            End Get
            Set(ByVal Value As Double)
                _DebtsWOInvoice = Value
            End Set
        End Property
        Private _DebtsWOInvoice As Double = 0

        <DataMember()> _
        Public Property DebtsAfter() As Double
            Get
                Return _DebtsAfter
            End Get
            Set(ByVal Value As Double)
                _DebtsAfter = Value
            End Set
        End Property
        Private _DebtsAfter As Double = 0

        <DataMember()> _
        Public Property DebtsBefore() As Double
            Get
                Return _DebtsBefore
            End Get
            Set(ByVal Value As Double)
                _DebtsBefore = Value
            End Set
        End Property
        Private _DebtsBefore As Double = 0

        <DataMember()> _
        Public Property PercentageDebts() As Double
            Get
                Return _PercentageDebts
            End Get
            Set(ByVal Value As Double)
                _PercentageDebts = Value
            End Set
        End Property
        Private _PercentageDebts As Double = 0

        <DataMember()> _
        Public Property PercentageDebtsAfter() As Double
            Get
                Return _PercentageDebtsAfter
            End Get
            Set(ByVal Value As Double)
                _PercentageDebtsAfter = Value
            End Set
        End Property
        Private _PercentageDebtsAfter As Double = 0

    End Class

    <DataContract()> _
    Public Class wsPricesAndPayments

        Sub New(ByVal price_level As String, ByVal due_date As Integer, _
                ByVal payment_type As String, ByVal invoicing_document_type As String, _
                ByVal invoicing_interval As Integer, ByVal invoicing_day As Integer, ByVal invoicing_type As String)
            ' An argument of Nothing is stored as Nothing, not as the empty string the field
            ' starts with, and it serializes as a nil element.
            Me.PriceLevel = price_level
            Me.DueDate = due_date
            Me.PaymentType = payment_type
            Me.InvoicingDocumentType = invoicing_document_type
            Me.InvoicingInterval = invoicing_interval
            Me.InvoicingDay = invoicing_day
            Me.InvoicingType = invoicing_type
        End Sub

        <DataMember()> _
        Public Property PriceLevel() As String
            Get
                Return _PriceLevel
            End Get
            Set(ByVal Value As String)
                _PriceLevel = Value
            End Set
        End Property
        Private _PriceLevel As String = ""

        <DataMember()> _
        Public Property DueDate() As Integer
            Get
                Return _DueDate
            End Get
            Set(ByVal Value As Integer)
                _DueDate = Value
            End Set
        End Property
        ''' <summary>
        ''' A deserialized instance does not get this -1, because field initializers are skipped. A
        ''' DueDate absent from the message reads 0, which a consumer cannot tell apart from a real
        ''' 0.
        ''' </summary>
        Private _DueDate As Integer = -1

        <DataMember()> _
        Public Property PaymentType() As String
            Get
                Return _PaymentType
            End Get
            Set(ByVal Value As String)
                _PaymentType = Value
            End Set
        End Property
        Private _PaymentType As String = ""

        <DataMember()> _
        Public Property InvoicingDocumentType() As String
            Get
                Return _InvoicingDocumentType
            End Get
            Set(ByVal Value As String)
                _InvoicingDocumentType = Value
            End Set
        End Property
        Private _InvoicingDocumentType As String = ""

        <DataMember()> _
        Public Property InvoicingInterval() As Integer
            Get
                Return _InvoicingInterval
            End Get
            Set(ByVal Value As Integer)
                _InvoicingInterval = Value
            End Set
        End Property
        Private _InvoicingInterval As Integer = -1

        <DataMember()> _
        Public Property InvoicingDay() As Integer
            Get
                Return _InvoicingDay
            End Get
            Set(ByVal Value As Integer)
                _InvoicingDay = Value
            End Set
        End Property
        Private _InvoicingDay As Integer = -1

        <DataMember()> _
        Public Property InvoicingType() As String
            Get
                Return _InvoicingType
            End Get
            Set(ByVal Value As String)
                _InvoicingType = Value
            End Set
        End Property
        Private _InvoicingType As String = ""

    End Class

    ''' <summary>
    ''' Holds one name/value pair, and a wsTurnoverTrend holds a list of these. Nothing here sorts
    ''' the pairs, so they keep the order the producer put into the list.
    ''' </summary>
    <DataContract()> _
    Public Class wsTurnoverTrendList

        ''' <summary>
        ''' Me. is required on both lines. VB names are case-insensitive, so inside this constructor
        ''' name and value mean the parameters. Written as Name = name, the line would assign the
        ''' parameter to itself and leave the property at its initial value.
        ''' </summary>
        Sub New(ByVal name As String, ByVal value As Double)
            Me.Name = name
            Me.Value = value
        End Sub

        <DataMember()> _
        Public Property Name() As String
            Get
                Return _Name
            End Get
            Set(ByVal Value As String)
                _Name = Value
            End Set
        End Property
        Private _Name As String = ""

        <DataMember()> _
        Public Property Value() As Double
            Get
                Return _Value
            End Get
            Set(ByVal Value As Double)
                ' Inside this setter, the parameter Value hides the property of the same name. The
                ' right side is therefore the incoming value, and the line does not call the
                ' setter again.
                _Value = Value
            End Set
        End Property
        Private _Value As Double

    End Class

    <DataContract()> _
    Public Class wsTurnoverTrend

        ''' <summary>
        ''' trend_list is stored by reference, so items the caller adds to that list after
        ''' construction also appear in TrendList and in anything serialized later. Nothing is kept
        ''' as Nothing and goes out as a nil list, which is distinct from an empty one.
        ''' </summary>
        Sub New(ByVal trend_name As String, ByVal trend_list As List(Of wsTurnoverTrendList))
            Me.TrendName = trend_name
            Me.TrendList = trend_list
        End Sub

        <DataMember()> _
        Public Property TrendName() As String
            Get
                Return _TrendName
            End Get
            Set(ByVal Value As String)
                _TrendName = Value
            End Set
        End Property
        Private _TrendName As String = ""

        <DataMember()> _
        Public Property TrendList() As List(Of wsTurnoverTrendList)
            Get
                Return _TrendList
            End Get
            Set(ByVal Value As List(Of wsTurnoverTrendList))
                _TrendList = Value
            End Set
        End Property
        Private _TrendList As List(Of wsTurnoverTrendList)

    End Class

    <DataContract()> _
    Public Class wsCurrencyInfo

        ''' <summary>
        ''' exchange_rate and exchange_rate_divide are stored as given. This class neither applies
        ''' the rate nor checks it against the flag, so a rate of 0 passes through unchanged.
        ''' </summary>
        Sub New(ByVal id_currency As Integer, ByVal id_currency_default As Integer, _
                ByVal currency_name As String, ByVal currency_default_name As String, _
                ByVal exchange_rate_divide As Boolean, ByVal exchange_rate As Double)
            Me.IDCurrency = id_currency
            Me.IDCurrencyDefault = id_currency_default
            Me.CurrencyName = currency_name
            Me.CurrencyDefaultName = currency_default_name
            Me.ExchangeRateDivide = exchange_rate_divide
            Me.ExchangeRate = exchange_rate
        End Sub

        <DataMember()> _
        Public Property IDCurrency() As Integer
            Get
                Return _IDCurrency
            End Get
            Set(ByVal Value As Integer)
                _IDCurrency = Value
            End Set
        End Property
        Private _IDCurrency As Integer = -1

        <DataMember()> _
        Public Property IDCurrencyDefault() As Integer
            Get
                Return _IDCurrencyDefault
            End Get
            Set(ByVal Value As Integer)
                _IDCurrencyDefault = Value
            End Set
        End Property
        Private _IDCurrencyDefault As Integer = -1

        <DataMember()> _
        Public Property CurrencyName() As String
            Get
                Return _CurrencyName
            End Get
            Set(ByVal Value As String)
                _CurrencyName = Value
            End Set
        End Property
        Private _CurrencyName As String = ""

        <DataMember()> _
        Public Property CurrencyDefaultName() As String
            Get
                Return _CurrencyDefaultName
            End Get
            Set(ByVal Value As String)
                _CurrencyDefaultName = Value
            End Set
        End Property
        Private _CurrencyDefaultName As String = ""

        <DataMember()> _
        Public Property ExchangeRateDivide() As Boolean
            Get
                Return _ExchangeRateDivide
            End Get
            Set(ByVal Value As Boolean)
                _ExchangeRateDivide = Value
            End Set
        End Property
        Private _ExchangeRateDivide As Boolean = False

        <DataMember()> _
        Public Property ExchangeRate() As Double
            Get
                Return _ExchangeRate
            End Get
            Set(ByVal Value As Double)
                _ExchangeRate = Value
            End Set
        End Property
        Private _ExchangeRate As Double = 1

    End Class

    <DataContract()> _
    Public Class wsBusinessInfo

        ''' <summary>
        ''' All four parts are stored by reference with no null checks. Any of them may be Nothing,
        ''' so code reading CurrencyInfo, TurnoverTrend, CreditAndDebts or PricesAndPayments has to
        ''' allow for that.
        ''' </summary>
        Sub New(ByVal currency_info As wsCurrencyInfo, ByVal turnover_trend As List(Of wsTurnoverTrend), _
                ByVal credit_and_debts As wsCreditAndDebts, ByVal prices_and_payments As wsPricesAndPayments)
            Me.CurrencyInfo = currency_info
            Me.TurnoverTrend = turnover_trend
            Me.CreditAndDebts = credit_and_debts
            Me.PricesAndPayments = prices_and_payments
        End Sub

        <DataMember()> _
        Public Property CurrencyInfo() As wsCurrencyInfo
            Get
                Return _CurrencyInfo
            End Get
            Set(ByVal value As wsCurrencyInfo)
                _CurrencyInfo = value
            End Set
        End Property
        Private _CurrencyInfo As wsCurrencyInfo

        <DataMember()> _
        Public Property TurnoverTrend() As List(Of wsTurnoverTrend)
            Get
                Return _TurnoverTrend
            End Get
            Set(ByVal value As List(Of wsTurnoverTrend))
                _TurnoverTrend = value
            End Set
        End Property
        Private _TurnoverTrend As List(Of wsTurnoverTrend)

        <DataMember()> _
        Public Property CreditAndDebts() As wsCreditAndDebts
            Get
                Return _CreditAndDebts
            End Get
            Set(ByVal value As wsCreditAndDebts)
                _CreditAndDebts = value
            End Set
        End Property
        Private _CreditAndDebts As wsCreditAndDebts

        <DataMember()> _
        Public Property PricesAndPayments() As wsPricesAndPayments
            Get
                Return _PricesAndPayments
            End Get
            Set(ByVal value As wsPricesAndPayments)
                _PricesAndPayments = value
            End Set
        End Property
        Private _PricesAndPayments As wsPricesAndPayments

    End Class

    <DataContract()> _
    Public Class wsBusinessInfoResponse

        ''' <summary>
        ''' v and s go straight into the public fields. No check ties the status to whether the
        ''' payload is Nothing, so any status can be paired with any payload.
        ''' </summary>
        Sub New(ByVal v As wsBusinessInfo, ByVal s As wsResponse)
            Value = v
            Status = s
        End Sub

        ''' <summary>
        ''' These are public fields rather than properties, and DataMember serializes fields the
        ''' same way. With no Order set, Status is written before Value because members go out
        ''' alphabetically.
        ''' </summary>
        <DataMember()> _
        Public Value As wsBusinessInfo
        <DataMember()> _
        Public Status As wsResponse

    End Class

End Namespace
