Imports System.Data.SqlClient

Namespace Settings.User
Partial Public Class ConatactCenter
    Friend Const SET_PriplatekvCene As Integer = 30000280
    Friend Const SET_ViewSellPrice As Integer = 30000281

    ''' <summary>Ceny v seznamu produktu kontaktniho centra (016) jsou i s priplatky. Nenastavene = ano.</summary>
    Public Shared Function PriplatekvCene(ByVal IDUzivatel As Integer) As Boolean
        Core.[Shared].Service.VerifySetID(SET_PriplatekvCene, IDUzivatel, "1")
        Return UserInterface.Hodnota(SET_PriplatekvCene, IDUzivatel)
    End Function

    ''' <summary>Vyber podproduktu (016 GetPodProdukt) ukazuje nakupni ceny. Nenastavene = ne.</summary>
    Public Shared Function ViewSellPrice(ByVal IDUzivatel As Integer) As Boolean
        Return UserInterface.Hodnota(SET_ViewSellPrice, IDUzivatel)
    End Function

    ''' <summary>Pocet urovni nahrad v seznamu produktu (sloupec ReplacingLevels nastaveni SupplierDialogLayoutConfiguration).</summary>
    Public Shared Function ReplacementLevels(ByVal IDUzivatel As Integer) As Integer
        Dim SetID As Integer = SupplierDialogLayoutConfiguration.SET_Prvni + 29
        Core.[Shared].Service.VerifySetID(SetID, IDUzivatel, "1")
        Return CInt(Val(NETCore.Database.Scalar("SELECT SET_VALUE FROM GLOBAL_Setting_User WHERE SET_ID=@ID AND SET_IDUser=@User", "@ID", SetID, "@User", IDUzivatel) & ""))
    End Function
End Class
End Namespace
