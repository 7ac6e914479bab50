' Holds partner figures. PartnerSellInfo keeps twelve numeric slots whose minimum, maximum, sum
' and average are recomputed on every read. PartnerDebt owns a list of PartnerDebtItem entries,
' each splitting amounts into four buckets named by day ranges and carrying its own currency
' string.
Imports ilb = InterfaceDefinition.RALMETECLibraries
Imports ism = InterfaceDefinition.ISysModuleBase

Namespace RALMETECPartners

  Public Class PartnerSellInfo
    ''' <summary>
    ''' Only the constructor sets it, and no member of the class reads it, so the computed
    ''' properties give the same results whether it is True or False.
    ''' </summary>
    Public iValid As Boolean
    Public Sub New(ByVal Valid As Boolean)
      MyBase.New()
      iValid = Valid
    End Sub
    Public Property M0 As Double = CDbl(0)
    Public Property M1 As Double = CDbl(0)
    Public Property M2 As Double = CDbl(0)
    Public Property M3 As Double = CDbl(0)
    Public Property M4 As Double = CDbl(0)
    Public Property M5 As Double = CDbl(0)
    Public Property M6 As Double = CDbl(0)
    Public Property M7 As Double = CDbl(0)
    Public Property M8 As Double = CDbl(0)
    Public Property M9 As Double = CDbl(0)
    Public Property M10 As Double = CDbl(0)
    Public Property M11 As Double = CDbl(0)
    Public ReadOnly Property MinValue As Double
      Get
        ' Starts from 99999999 rather than the largest Double, so if all twelve values exceed it,
        ' the result is 99999999 itself. With the defaults all zero, it returns 0.
        Dim mv As Double = CDbl(99999999)
        If (M0 < mv) Then mv = M0
        If (M1 < mv) Then mv = M1
        If (M2 < mv) Then mv = M2
        If (M3 < mv) Then mv = M3
        If (M4 < mv) Then mv = M4
        If (M5 < mv) Then mv = M5
        If (M6 < mv) Then mv = M6
        If (M7 < mv) Then mv = M7
        If (M8 < mv) Then mv = M8
        If (M9 < mv) Then mv = M9
        If (M10 < mv) Then mv = M10
        If (M11 < mv) Then mv = M11
        Return mv
      End Get
    End Property
    Public ReadOnly Property MaxValue As Double
      Get
        ' Mirrors MinValue with a start of -99999999, so values all below it give -99999999. Slots
        ' holding 5, 8 and ten zeros give 8.
        Dim mv As Double = CDbl(-99999999)
        If (M0 > mv) Then mv = M0
        If (M1 > mv) Then mv = M1
        If (M2 > mv) Then mv = M2
        If (M3 > mv) Then mv = M3
        If (M4 > mv) Then mv = M4
        If (M5 > mv) Then mv = M5
        If (M6 > mv) Then mv = M6
        If (M7 > mv) Then mv = M7
        If (M8 > mv) Then mv = M8
        If (M9 > mv) Then mv = M9
        If (M10 > mv) Then mv = M10
        If (M11 > mv) Then mv = M11
        Return mv
      End Get
    End Property
    Public ReadOnly Property Avg As Double
      Get
        ' Always divides by twelve, so empty slots pull the average down: 120 in one slot and
        ' zeros elsewhere gives 10.
        Return Sum / CDbl(12)
      End Get
    End Property
    Public ReadOnly Property Sum As Double
      Get
        Dim s As Double = 0
        s += M0
        s += M1
        s += M2
        s += M3
        s += M4
        s += M5
        s += M6
        s += M7
        s += M8
        s += M9
        s += M10
        s += M11
        Return s
      End Get
    End Property
  End Class

  <Serializable()> _
  Public Class PartnerDebt
    Public Property Partner As Integer = -1
    Public Property Disabled As Boolean = False
    Public Property NumberOfInvoices As Integer = 0
    ''' <summary>
    ''' Starts as an empty list, so entries can be added right after either constructor without a
    ''' null check.
    ''' </summary>
    Public Property DebtItems As List(Of PartnerDebtItem) = New List(Of PartnerDebtItem)
    Public Sub New()
      MyBase.New()
    End Sub
    Public Sub New(ByVal partner As Integer, ByVal disabled As Boolean, ByVal numberOfInvoices As Integer)
      MyBase.New()
      Me.Partner = partner
      Me.Disabled = disabled
      Me.NumberOfInvoices = numberOfInvoices
    End Sub
  End Class

  <Serializable()> _
  Public Class PartnerDebtItem
    Public Property LessThan30Days As Double = CDbl(0)
    Public Property LessThan90Days As Double = CDbl(0)
    Public Property LessThan365Days As Double = CDbl(0)
    Public Property MoreThan365Days As Double = CDbl(0)
    Public Property Currency As String = String.Empty
    Public Sub New(ByVal lessThan30Days As Double, ByVal lessThan90Days As Double, ByVal lessThan365Days As Double, ByVal moreThan365Days As Double, ByVal currency As String)
      MyBase.New()
      Me.LessThan30Days = lessThan30Days
      Me.LessThan90Days = lessThan90Days
      Me.LessThan365Days = lessThan365Days
      Me.MoreThan365Days = moreThan365Days
      Me.Currency = currency
    End Sub
  End Class

End Namespace
