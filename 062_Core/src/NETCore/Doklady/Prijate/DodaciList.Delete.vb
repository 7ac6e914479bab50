Imports System.Data.SqlClient

Namespace NETCore.Doklady.Prijate
''' <summary>Mazani prijatych dodacich listu, jak je vola seznam dodacich listu (009 Seznam_Doklady_DodaciListy).</summary>
Partial Public Class DodaciList

    ''' <summary>
    ''' Smaze dodaci list ID s polozkami (DOKLADY_Polozky.ID_DodaciList; dotaz klade seznam). Dodaci
    ''' list s polozkami prijatymi na prijemku nebo vyuctovanymi na doklad se nemaze (zprava); vraci
    ''' True, byl-li smazan.
    ''' </summary>
    Public Shared Function Delete(ByVal ID As Integer) As Boolean
        Dim cm As New SqlCommand("SELECT count(*) FROM DOKLADY_Polozky WHERE ID_DodaciList=@ID AND (isnull(ID_Prijemka,0)>0 OR isnull(ID_Doklad,-1)<>-1)", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID", ID)
            If CInt(cm.ExecuteScalar) > 0 Then
                MsgBox("Položky dodacího listu " & Doklad.CisloDokladu(ID) & " jsou přijaty na příjemku nebo vyúčtovány, nelze jej smazat.", MsgBoxStyle.Information)
                Return False
            End If
            cm.CommandText = "DELETE FROM DOKLADY_Polozky WHERE ID_DodaciList=@ID; DELETE FROM DOKLADY WHERE ID=@ID"
            cm.ExecuteNonQuery()
            Return True
        Finally
            Database.Close(cm)
        End Try
    End Function

End Class
End Namespace
