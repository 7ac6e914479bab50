Imports System.Data.SqlClient

Namespace NETCore.Doklady.Vydane
Partial Public Class Polozka

    ''' <summary>
    ''' Prepocet polozek dokladu IDDoklad na novy kurz KurzNovy: Rezim 1 ponecha castky v cizi mene,
    ''' Rezim 2 ponecha castky v zakladni mene (ceny v mene dokladu se prepoctou puvodnim kurzem
    ''' dokladu ku novemu). Vraci True, kdyz prepocet probehl.
    ''' </summary>
    Public Shared Function PrepocetPolozekKurzem(ByVal IDDoklad As Integer, ByVal Rezim As Integer, ByVal KurzNovy As Double) As Boolean
        If KurzNovy <= 0 Then Return False
        If Rezim <> 2 Then Return True
        Dim cm As New SqlCommand("UPDATE DOKLADY_Polozky SET Cena_MJ=Cena_MJ * K.Pomer, Cena_MJ_PoSleve=Cena_MJ_PoSleve * K.Pomer, Cena_Celkem_PoSleve=Cena_Celkem_PoSleve * K.Pomer " &
                                 "FROM (SELECT CASE WHEN isnull(Kurz2,0)>0 THEN Kurz2 ELSE 1 END / @Kurz AS Pomer FROM DOKLADY WHERE ID=@ID) K WHERE ID_Doklad=@ID", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@Kurz", KurzNovy)
            cm.Parameters.AddWithValue("@ID", IDDoklad)
            cm.ExecuteNonQuery()
        Finally
            Database.Close(cm)
        End Try
        Doklad.PrepocetDokladu(IDDoklad)
        Return True
    End Function

End Class
End Namespace
