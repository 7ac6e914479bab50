Namespace Settings.User
''' <summary>
''' Osobni nastaveni realizace objednavek (GLOBAL_Setting_User): seskupit seznam podle zakaznika,
''' zobrazovat i nedostupne polozky. Nenastavene = ne.
''' </summary>
Public Class Orders
    Friend Const SET_Realizace_SeskupitPodleZakaznika As Integer = 30000070
    Friend Const SET_Realizace_ZobrazovatNedostupne As Integer = 30000071

    Public Shared Function Realizace_SeskupitPodleZakaznika(ByVal IDUzivatel As Integer) As Boolean
        Return UserInterface.Hodnota(SET_Realizace_SeskupitPodleZakaznika, IDUzivatel)
    End Function

    Public Shared Function Realizace_ZobrazovatNedostupne(ByVal IDUzivatel As Integer) As Boolean
        Return UserInterface.Hodnota(SET_Realizace_ZobrazovatNedostupne, IDUzivatel)
    End Function
End Class
End Namespace
