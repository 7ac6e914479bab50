Namespace NETCore.Doklady.Prijate
''' <summary>
''' Zaokrouhleni cen polozek prijatych dokladu, jak ho berou editory polozek a import carovych kodu
''' (009, ktera tuto tridu importuje pro celou cast).
''' </summary>
Public Class UI
    ''' <summary>Pocet desetinnych mist, na ktere se zaokrouhluji ceny polozek prijatych dokladu.</summary>
    Public Const RoundDigits As Integer = 4
End Class
End Namespace
