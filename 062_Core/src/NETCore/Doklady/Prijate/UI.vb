Namespace NETCore.Doklady.Prijate
    ''' <summary>Spolecne udaje oken prijatych dokladu (009): zaokrouhleni cen polozek.</summary>
    Public Class UI
        ''' <summary>Pocet desetinnych mist cen polozek (Database.RoundDigits).</summary>
        Public Const RoundDigits As Integer = Database.RoundDigits
    End Class
End Namespace
