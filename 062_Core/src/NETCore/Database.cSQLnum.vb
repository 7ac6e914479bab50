Namespace NETCore
Partial Public Class Database

    ''' <summary>
    ''' Cislo pro text SQL zaokrouhlene na RoundDigits mist (009 frmRozpusteniNakladu: procento z
    ''' editoru); hodnota, ktera neni cislo (prazdny editor), je Vychozi.
    ''' </summary>
    Public Overloads Shared Function cSQLnum(ByVal num As Object, ByVal RoundDigits As Integer, ByVal Vychozi As Double) As String
        If num Is Nothing OrElse IsDBNull(num) OrElse Not IsNumeric(num) Then Return cSQLnum(Vychozi, RoundDigits)
        Return cSQLnum(CDbl(num), RoundDigits)
    End Function

End Class
End Namespace
