' Holds three exchange-rate values (exRateSell, exRate, exRateBuy, each starting at 1.0), Divide
' and CustomerPermanent flags that only a constructor can set, and a settable Valid flag.
Namespace RALMETECCurrency
Public Class ExchnageRate

  Public Property exRateSell As Double = 1.0
  Public Property exRate As Double = 1.0
  Public Property exRateBuy As Double = 1.0
  Private iDivide As Boolean = False
  Public ReadOnly Property Divide() As Boolean
    Get
      Return iDivide
    End Get
  End Property

    Public Property Valid As Boolean = False
    Private iCustomerPermanent As Boolean = False
    Public ReadOnly Property CustomerPermanent() As Boolean
        Get
            Return iCustomerPermanent
        End Get
    End Property

    Public Sub New(ByVal Divide As Boolean, ByVal Permanent As Boolean)
        iDivide = Divide
        iCustomerPermanent = Permanent
        ' The rates still hold their 1.0 initializers here, so this sets Valid to True; code that
        ' assigns rates afterwards must update Valid itself.
        If exRate = 0 Or exRateBuy = 0 Or exRateSell = 0 Then
            Me.Valid = False
        Else
            Me.Valid = True
        End If
    End Sub
    ''' <summary>
    ''' Leaves CustomerPermanent False and marks the instance invalid.
    ''' </summary>
    Public Sub New()
        iDivide = False
        Me.Valid = False
    End Sub

End Class
End Namespace
