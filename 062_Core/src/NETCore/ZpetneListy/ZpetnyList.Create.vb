Imports System.Data.SqlClient

Namespace NETCore.ZpetneListy
Partial Public Class ZpetnyList

    ''' <summary>Zalozi zpetny list (VRACENKY) odberatele IDPartner s prijemcem IDPrijemce na stredisku relace; vraci jeho ID.</summary>
    Public Shared Function Create(ByVal Session As CurrentConnection.CurrentSessionInfo, ByVal IDPartner As Integer, ByVal IDPrijemce As Integer, ByVal Poznamka As String) As Integer
        Return CInt(Val(Database.Scalar("INSERT INTO VRACENKY (Datum, ID_Uzivatel, ID_Stredisko, ID_Kontakt, ID_Prijemce, Poznamka) VALUES (getdate(), @Uzivatel, @Stredisko, @Partner, @Prijemce, @Poznamka); SELECT SCOPE_IDENTITY()", "@Uzivatel", CurrentConnection.mdCurrent.User.ID, "@Stredisko", Session.IDStredisko, "@Partner", IDPartner, "@Prijemce", IDPrijemce, "@Poznamka", Poznamka & "") & ""))
    End Function

    ''' <summary>
    ''' Polozka zpetneho listu IDZpetnyList k polozce vydaneho dokladu IDPolozka v mnozstvi Mnozstvi
    ''' (produkt, jeho skupina, doklad a odberatel z polozky); VratitDodavateli ji oznaci k vraceni
    ''' dodavateli. Vraci ID polozky.
    ''' </summary>
    Public Shared Function CreateItem(ByVal Session As CurrentConnection.CurrentSessionInfo, ByVal IDZpetnyList As Integer, ByVal IDPolozka As Integer, ByVal Mnozstvi As Double, ByVal VratitDodavateli As Boolean) As Integer
        Dim cm As New SqlCommand("INSERT INTO VRACENKY_Polozky (ID_Vracenka, ID_Kontakt, ID_Skupina, ID_Produkt, ID_Doklad, ID_Doklad_Polozka, Mnozstvi, VratitDodavateli) " &
                                 "SELECT @ZL, D.ID_Kontakt, Pr.ID_Parent, P.ID_Produkt, P.ID_Doklad, P.ID, @M, @Vratit FROM DOKLADY_Polozky P LEFT JOIN DOKLADY D ON D.ID=P.ID_Doklad LEFT JOIN SKLAD_Produkty Pr ON Pr.ID=P.ID_Produkt " &
                                 "WHERE P.ID=@ID; SELECT SCOPE_IDENTITY()", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ZL", IDZpetnyList)
            cm.Parameters.AddWithValue("@M", Mnozstvi)
            cm.Parameters.AddWithValue("@Vratit", If(VratitDodavateli, 1, 0))
            cm.Parameters.AddWithValue("@ID", IDPolozka)
            Return CInt(Val(cm.ExecuteScalar & ""))
        Finally
            Database.Close(cm)
        End Try
    End Function


    ''' <summary>Odberatel a prijemce zpetneho listu (VRACENKY.ID_Kontakt, ID_Prijemce); -1 bez nich (052 frmPrehledProdeje).</summary>
    Public Shared Function IDPartner(ByVal ID As Integer) As Integer
        Return SloupecVracenky("ID_Kontakt", ID)
    End Function

    Public Shared Function IDPrijemce(ByVal ID As Integer) As Integer
        Return SloupecVracenky("ID_Prijemce", ID)
    End Function

    Private Shared Function SloupecVracenky(ByVal Sloupec As String, ByVal ID As Integer) As Integer
        Return CInt(Val(Database.Scalar("SELECT isnull(" & Sloupec & ",-1) FROM VRACENKY WHERE ID=@ID", "@ID", ID) & ""))
    End Function
End Class
End Namespace
