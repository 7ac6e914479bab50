Imports Core.Utils.Enums

Namespace Utils
''' <summary>
''' Ciselne pomucky: zaokrouhleni.
''' </summary>
Public Class UtilsNumeric

    Public Structure RoundResult
        Public Cislo_Zaokrouhlene As Double
    End Structure

    ''' <summary>Vysledek zaokrouhleni, jak ho jmenuje karta majetku (039).</summary>
    Public Structure RoundedNumber
        Public Cislo_Zaokrouhlene As Double
        Public Shared Widening Operator CType(ByVal r As RoundResult) As RoundedNumber
            Return New RoundedNumber With {.Cislo_Zaokrouhlene = r.Cislo_Zaokrouhlene}
        End Operator
    End Structure

    ''' <summary>
    ''' Zaokrouhli Cislo. Volajici davaji zpusob (matematicky, nahoru, dolu, bankovni) a rad
    ''' (setiny, jednotky, stovky ...) v libovolnem z obou parametru: hodnota 100 + n je rad
    ''' (n desetinnych mist), hodnota 1 az 9 zpusob. Zadny rad znamena setiny, zadny zpusob
    ''' matematicky; None v obou necha cislo, jak je.
    ''' </summary>
    Public Shared Function Round(ByVal Cislo As Double, Optional ByVal Style As RoundStyle = RoundStyle.Cislo, Optional ByVal Type As RoundType = RoundType._2des) As RoundResult
        Dim Result As RoundResult
        Result.Cislo_Zaokrouhlene = Cislo
        Dim a As Integer = CInt(Style), b As Integer = CInt(Type)
        If a = 0 AndAlso b = 0 Then Return Result

        Dim Mista As Integer = 2
        Dim Zpusob As Integer = 1
        For Each v As Integer In New Integer() {a, b}
            If v >= 90 Then
                Mista = v - 100
            ElseIf v > 0 Then
                Zpusob = v
            End If
        Next

        Dim Rad As Decimal = CDec(10 ^ Mista)
        Dim x As Decimal = CDec(Cislo) * Rad
        Select Case Zpusob
            Case 2 : x = If(x >= 0, Decimal.Ceiling(x), Decimal.Floor(x))
            Case 3 : x = Decimal.Truncate(x)
            Case 4 : x = Decimal.Round(x, MidpointRounding.ToEven)
            Case Else : x = Decimal.Round(x, MidpointRounding.AwayFromZero)
        End Select
        Result.Cislo_Zaokrouhlene = CDbl(x / Rad)
        Return Result
    End Function

    ''' <summary>Cislo doplnene zleva nulami na Mist cislic (FormatLong(42, 4) = "0042").</summary>
    Public Shared Function FormatLong(ByVal Cislo As Long, ByVal Mist As Integer) As String
        Return Cislo.ToString(New String("0"c, Math.Max(Mist, 1)))
    End Function

End Class
End Namespace
