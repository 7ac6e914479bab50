' Holds a partner's credit limits and debt amounts and derives two whole-number percentages from
' them. A validity flag is set once through the constructor and exposed as read-only. All other
' amounts are plain read/write values, and both percentages are computed on every read from the
' current field values.
Namespace RALMETECInformation
Public Class PartnerCreditInfo
    ''' <summary>
    ''' The only way to set Valid, because that property has no setter.
    ''' </summary>
    Public Sub New(Valid As Boolean)
        iValid = Valid
    End Sub
    Private iCreditTotal As Double = 0
    Public Property CreditAfter() As Double
        Get
            Return iCreditAfter
        End Get
        Set(ByVal value As Double)
            iCreditAfter = value
        End Set
    End Property
    Private iCreditAfter As Double = 0
    Public Property CreditTotal() As Double
        Get
            Return iCreditTotal
        End Get
        Set(ByVal value As Double)
            iCreditTotal = value
        End Set
    End Property
    Private iDebtsBefore As Double = 0
    Public Property DebtsBefore() As Double
        Get
            Return iDebtsBefore
        End Get
        Set(ByVal value As Double)
            iDebtsBefore = value
        End Set
    End Property
    Private iDebtsAfter As Double = 0
    Public Property DebtsAfter() As Double
        Get
            Return iDebtsAfter
        End Get
        Set(ByVal value As Double)
            iDebtsAfter = value
        End Set
    End Property
    Private iDebstWOInvoice As Double = 0
    Public Property DebstWOInvoice() As Double
        Get
            Return iDebstWOInvoice
        End Get
        Set(ByVal value As Double)
            iDebstWOInvoice = value
        End Set
    End Property
    Public ReadOnly Property PercentageDebts() As Integer
        Get
            ' Guards the division: with a zero total the result would be infinite and CInt would
            ' overflow. Any other total, including a negative one, is used as given.
            If CreditTotal = 0 Then Return 0
            ' Example: total 300 and debts 20 + 20 + 10 = 50 give 100 / 300 * 50 = 16.67, which
            ' CInt rounds to 17. Values above 100 are not capped.
            Return CInt(Val(100 / CreditTotal * (iDebtsBefore + iDebtsAfter + iDebstWOInvoice)))
        End Get
    End Property
    Public ReadOnly Property PercentageDebtsAfter() As Integer
        Get
            If iCreditAfter = 0 Then Return 0
            ' Example: CreditAfter 400 and DebtsAfter 100 give 25. This uses only the
            ' after-values, not CreditTotal.
            Return CInt(Val(100 / iCreditAfter * iDebtsAfter))
        End Get
    End Property
    Private iValid As Boolean = False
    Public ReadOnly Property Valid() As Boolean
        Get
            Return iValid
        End Get
    End Property
End Class
End Namespace
