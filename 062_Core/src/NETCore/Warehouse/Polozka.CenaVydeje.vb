Namespace NETCore.Warehouse
Partial Public Class Polozka

    ''' <summary>Doklad (DOKLADY), na ktery je polozka skladoveho dokladu vyfakturovana; -1 zadny.</summary>
    Public Shared Function IDDoklad(ByVal ID As Integer) As Integer
        Return Database.ScalarID("SELECT isnull(ID_Doklad,-1) FROM DOKLADY_Polozky WHERE ID=@ID", "@ID", ID)
    End Function

    ''' <summary>
    ''' Nova jednotkova cena polozky ID: Cena v zakladni a CenaCizi v cizi mene, se slevou Procento
    ''' (Sleva_Procenta); castky celkem a DPH se prepoctou s vydanym mnozstvim (Doklady.Vydane.Polozka.PrepocetCastekPolozky).
    ''' </summary>
    Public Shared Sub UpdateCastka_Vydej(ByVal ID As Integer, ByVal Cena As Double, ByVal CenaCizi As Double, ByVal Procento As Double)
        Dim cm As New SqlCommand("UPDATE DOKLADY_Polozky SET Sleva_Procenta=@P, Cena_MJ=@C, Cena_MJ_Cizi=@CC, Cena_MJ_PoSleve=@C * (100 - @P) / 100, Cena_MJ_PoSleve_Cizi=@CC * (100 - @P) / 100 WHERE ID=@ID", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@P", Procento)
            cm.Parameters.AddWithValue("@C", Cena)
            cm.Parameters.AddWithValue("@CC", CenaCizi)
            cm.Parameters.AddWithValue("@ID", ID)
            cm.ExecuteNonQuery()
        Finally
            Database.Close(cm)
        End Try
        Doklady.Vydane.Polozka.PrepocetCastekPolozky(ID, False)
    End Sub

    ''' <summary>Polozka zpetneho listu, z niz polozka ID vznikla (DOKLADY_Polozky.ID_VratkaPolozka); -1 zadna.</summary>
    Public Shared Function IDVratkaPolozka(ByVal ID As Integer) As Integer
        Return Database.ScalarID("SELECT isnull(ID_VratkaPolozka,-1) FROM DOKLADY_Polozky WHERE ID=@ID", "@ID", ID)
    End Function
End Class
End Namespace
