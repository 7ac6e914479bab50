Namespace NETCore.Doklady.Prijate
''' <summary>Prijaty dodaci list dodavatele (DOKLADY, prijaty doklad s polozkami v DOKLADY_Polozky).</summary>
Public Class DodaciList
    ''' <summary>
    ''' Doklad lze cely prijmout na sklad: ma polozky a kazda polozka zbozi ma vazbu na produkt a
    ''' nakupni cenu (textove polozky, typ 7, se nepocitaji).
    ''' </summary>
    Public Shared Function LzePrjmoutNaSklad(ByVal ID As Integer) As Boolean
        Dim cm As New SqlCommand("SELECT count(*), sum(CASE WHEN isnull(ID_Produkt,0)<1 OR isnull(Cena_MJ_Nakupni,0)=0 THEN 1 ELSE 0 END) FROM DOKLADY_Polozky WHERE ID_Doklad=@ID AND isnull(ID_Typ,1)<>7", Database.Connection)
        Dim r As SqlDataReader = Nothing
        Try
            cm.Parameters.AddWithValue("@ID", ID)
            r = cm.ExecuteReader
            If Not r.Read Then Return False
            Return Val(r(0) & "") > 0 AndAlso Val(r(1) & "") = 0
        Finally
            Database.Close(r, cm)
        End Try
    End Function
End Class
End Namespace
