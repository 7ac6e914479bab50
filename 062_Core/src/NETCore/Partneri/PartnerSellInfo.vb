Namespace NETCore.Partneri
''' <summary>
''' Prehled obratu za 12 mesicu: M0 je aktualni mesic, M1 predchozi ... M11; MinValue, MaxValue,
''' Avg a Sum jsou spocteny z techto dvanacti hodnot (ctlPartnerSellInfo, ctlCompanyPlan).
''' </summary>
Public Class PartnerSellInfo
    Public M0, M1, M2, M3, M4, M5, M6, M7, M8, M9, M10, M11 As Double
    Public MinValue, MaxValue, Avg, Sum As Double

    ''' <summary>Hodnota n mesicu zpet (0 = aktualni mesic).</summary>
    Public Property Month(ByVal n As Integer) As Double
        Get
            Select Case n
                Case 0 : Return M0
                Case 1 : Return M1
                Case 2 : Return M2
                Case 3 : Return M3
                Case 4 : Return M4
                Case 5 : Return M5
                Case 6 : Return M6
                Case 7 : Return M7
                Case 8 : Return M8
                Case 9 : Return M9
                Case 10 : Return M10
                Case Else : Return M11
            End Select
        End Get
        Set(ByVal value As Double)
            Select Case n
                Case 0 : M0 = value
                Case 1 : M1 = value
                Case 2 : M2 = value
                Case 3 : M3 = value
                Case 4 : M4 = value
                Case 5 : M5 = value
                Case 6 : M6 = value
                Case 7 : M7 = value
                Case 8 : M8 = value
                Case 9 : M9 = value
                Case 10 : M10 = value
                Case Else : M11 = value
            End Select
        End Set
    End Property

    ''' <summary>Spocte MinValue, MaxValue, Avg a Sum z M0..M11.</summary>
    Public Sub Summarize()
        MinValue = M0 : MaxValue = M0 : Sum = 0
        For n As Integer = 0 To 11
            Dim v As Double = Month(n)
            If v < MinValue Then MinValue = v
            If v > MaxValue Then MaxValue = v
            Sum += v
        Next
        Avg = Sum / 12
    End Sub
End Class
End Namespace
