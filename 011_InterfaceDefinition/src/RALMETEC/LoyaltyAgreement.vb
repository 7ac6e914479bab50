' Serializable record of an agreement: an ID, a DateFrom to DateTo span, a Value and a Realised
' amount. The only constructor takes all five values and copies them in unchanged, so there is no
' parameterless form.
Imports System.Runtime.CompilerServices
Imports InterfaceDefinition.RALMETEC

Namespace RALMETEC
<Serializable()> _
Public Class LoyaltyAgreement
    Public Property ID As String = String.Empty
    Public Property DateFrom As Date
    Public Property DateTo As Date
    Public Property Value As Double = 0
    Public Property Realised As Double = 0

    Public Sub New(ByVal id As String, DateFrom As Date, DateTo As Date, ByVal value As Double, ByVal realised As Double)
        Me.ID = id
        Me.DateFrom = DateFrom
        Me.DateTo = DateTo
        Me.Value = value
        Me.Realised = realised
    End Sub
End Class
End Namespace
