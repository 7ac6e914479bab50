Imports System.Data.SqlClient
Namespace NETCore.ServiceTools
''' <summary>
''' Servisni opravy pohybu skladove karty (okno skladove karty 008): odstraneni polozky a oprava
''' prijateho mnozstvi, se zustatkem karty (MJ_FIFO) prepoctenym o rozdil, kdyz je polozka zapsana na
''' sklad (PrijmutoNaSklad = 1).
''' </summary>
Public Class FIFOConsistencyChecker

    ''' <summary>Odstrani polozku dokladu ID a vrati jeji pohyb na karte (prijem odecte, vydej pricte).</summary>
    Public Shared Sub DeleteItemRaw(ByVal ID As Integer)
        Dim cm As New SqlCommand("UPDATE SKLAD_Karty SET MJ_FIFO = isnull(MJ_FIFO,0) - (SELECT isnull(Mnozstvi_Prijem,0) - isnull(Mnozstvi_Vydej,0) FROM DOKLADY_Polozky WHERE ID=@ID) " &
                                 "WHERE ID = (SELECT ID_SkladKarta FROM DOKLADY_Polozky WHERE ID=@ID AND PrijmutoNaSklad=1); DELETE FROM DOKLADY_Polozky WHERE ID=@ID", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID", ID)
            cm.ExecuteNonQuery()
        Finally
            Database.Close(cm)
        End Try
    End Sub

    ''' <summary>Nastavi prijate mnozstvi polozky ID na Mnozstvi a zustatek karty posune o rozdil.</summary>
    Public Shared Sub AktualizaceMnozstvi_Prijem(ByVal ID As Integer, ByVal Mnozstvi As Double)
        Dim cm As New SqlCommand("UPDATE SKLAD_Karty SET MJ_FIFO = isnull(MJ_FIFO,0) + @M - (SELECT isnull(Mnozstvi_Prijem,0) FROM DOKLADY_Polozky WHERE ID=@ID) " &
                                 "WHERE ID = (SELECT ID_SkladKarta FROM DOKLADY_Polozky WHERE ID=@ID AND PrijmutoNaSklad=1); UPDATE DOKLADY_Polozky SET Mnozstvi_Prijem=@M WHERE ID=@ID", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID", ID)
            cm.Parameters.AddWithValue("@M", Mnozstvi)
            cm.ExecuteNonQuery()
        Finally
            Database.Close(cm)
        End Try
    End Sub
End Class
End Namespace
