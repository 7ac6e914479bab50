Namespace Settings.User
''' <summary>
''' Osobni nastaveni objednavek (GLOBAL_Setting_User): po prijeti objednavky z e-shopu ukazat jeji
''' dialog (hlavni okno 020); realizace objednavek: seskupit seznam podle zakaznika, zobrazovat i
''' nedostupne polozky. Nenastavene = ne.
''' </summary>
Public Class Orders
    Friend Const ID_ShowDialogOnEshopOrderReceived As Integer = 30000048
    Friend Const SET_Realizace_SeskupitPodleZakaznika As Integer = 30000070
    Friend Const SET_Realizace_ZobrazovatNedostupne As Integer = 30000071

    Public Shared Function ShowDialogOnEshopOrderReceived(ByVal IDUzivatel As Integer) As Boolean
        Return UserInterface.Hodnota(ID_ShowDialogOnEshopOrderReceived, IDUzivatel)
    End Function

    Public Shared Function Realizace_SeskupitPodleZakaznika(ByVal IDUzivatel As Integer) As Boolean
        Return UserInterface.Hodnota(SET_Realizace_SeskupitPodleZakaznika, IDUzivatel)
    End Function

    Public Shared Function Realizace_ZobrazovatNedostupne(ByVal IDUzivatel As Integer) As Boolean
        Return UserInterface.Hodnota(SET_Realizace_ZobrazovatNedostupne, IDUzivatel)
    End Function

    Friend Const SET_ShowWhsOrdersByDefault As Integer = 30000210

    ''' <summary>Pozadavky na objednani (053 ctlOrderRequests) ukazuji i skladove objednavky (prepinac SO).</summary>
    Public Shared Function ShowWhsOrdersByDefault(ByVal IDUzivatel As Integer) As Boolean
        Return UserInterface.Hodnota(SET_ShowWhsOrdersByDefault, IDUzivatel)
    End Function

    ''' <summary>Realizace objednavek: po vytvoreni dokladu nabidnout tisk (053 FrmVydejObjednavekInfo).</summary>
    Public Shared Function Realizace_NabizetTisk(ByVal IDUzivatel As Integer) As Boolean
        Return UserInterface.Hodnota(30000221, IDUzivatel)
    End Function

    ''' <summary>Realizace objednavek: vytvoreny doklad otevrit.</summary>
    Public Shared Function Realizace_NabizetOtevreniDokladu(ByVal IDUzivatel As Integer) As Boolean
        Return UserInterface.Hodnota(30000222, IDUzivatel)
    End Function
End Class
End Namespace
