Namespace NETCore
''' <summary>Pocet desetinnych mist, na ktere se zaokrouhluji ceny polozek prijatych dokladu.</summary>
Partial Public Class Database
    Public Const RoundDigits As Integer = 4
End Class
End Namespace
