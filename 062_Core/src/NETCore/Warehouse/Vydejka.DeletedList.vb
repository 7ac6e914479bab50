Imports System.Data.SqlClient

Namespace NETCore.Warehouse
Partial Public Class Vydejka

    ''' <summary>Proc se polozka dostala do seznamu odstranenych polozek (DOKLADY_Polozky_Storno.Deleted_IDAction).</summary>
    Public Enum DeletedItemAction
        StornoDokladu = 1
        ZmenaMnozstvi = 2
    End Enum

    ''' <summary>
    ''' Zapise polozky vydaneho dokladu ID do seznamu odstranenych polozek (DOKLADY_Polozky_Storno),
    ''' s uzivatelem a casem, pred jejich stornem. Vraci True, kdyz se zapis povedl.
    ''' </summary>
    Public Shared Function CreateItem_DeletetedList_ByDocument(ByVal ID As Integer) As Boolean
        Return ZapsatOdstranene("ID_Doklad=@ID", ID, DeletedItemAction.StornoDokladu, Nothing) >= 0
    End Function

    ''' <summary>
    ''' Polozka IDPolozka zmenila mnozstvi z Puvodni na Nove: ubytek (Puvodni - Nove, je-li kladny)
    ''' se zapise do seznamu odstranenych polozek.
    ''' </summary>
    Public Shared Sub CreateItem_DeletedList(ByVal IDPolozka As Integer, ByVal Puvodni As Double, ByVal Nove As Double)
        If Math.Abs(Nove) >= Math.Abs(Puvodni) Then Exit Sub
        ZapsatOdstranene("ID=@ID", IDPolozka, DeletedItemAction.ZmenaMnozstvi, Math.Sign(Puvodni) * (Math.Abs(Puvodni) - Math.Abs(Nove)))
    End Sub

    Private Shared Function ZapsatOdstranene(ByVal Podminka As String, ByVal ID As Integer, ByVal Akce As DeletedItemAction, ByVal Mnozstvi As Object) As Integer
        Dim M As String = If(Mnozstvi Is Nothing, "Mnozstvi_Vydej", "@M")
        Dim cm As New SqlCommand("INSERT INTO DOKLADY_Polozky_Storno (ID_PolozkaPuvodni, ID_Prijemka, ID_Doklad, ID_Produkt, ID_SkladKarta, ID_MJednotka, Mnozstvi_Vydej, Cena_MJ_Nakupni, Cena_MJ_PoSleve, Cena_Celkem_PoSleve, Deleted_IDAction, Deleted_IDUzivatel, Deleted_Date) " &
                                 "SELECT ID, ID_Prijemka, ID_Doklad, ID_Produkt, ID_SkladKarta, ID_MJednotka, " & M & ", Cena_MJ_Nakupni, Cena_MJ_PoSleve, " & M & " * Cena_MJ_PoSleve, @Akce, @Uzivatel, getdate() " &
                                 "FROM DOKLADY_Polozky WHERE " & Podminka, Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID", ID)
            If Mnozstvi IsNot Nothing Then cm.Parameters.AddWithValue("@M", Mnozstvi)
            cm.Parameters.AddWithValue("@Akce", CInt(Akce))
            cm.Parameters.AddWithValue("@Uzivatel", CurrentConnection.mdCurrent.User.ID)
            Return cm.ExecuteNonQuery()
        Finally
            Database.Close(cm)
        End Try
    End Function

End Class
End Namespace
