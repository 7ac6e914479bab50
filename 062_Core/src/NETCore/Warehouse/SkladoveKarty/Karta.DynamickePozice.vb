Imports System.Data.SqlClient
Namespace NETCore.Warehouse.SkladoveKarty
''' <summary>Dynamicke pozice skupin (SKLAD_Karty_Umisteni_Dynamicke) a jejich pohyby (008 UmisteniSkupina).</summary>
Partial Public Class Karta

    ''' <summary>
    ''' Pricte QtyAdd (zaporne ubere) k mnozstvi dynamicke pozice IDLocation a zapise pohyb druhu Typ
    ''' (kdo a kdy) do SKLAD_Karty_Umisteni_Dynamicke_Pohyby.
    ''' </summary>
    Public Shared Sub EditDynamicPositionQuantityAdd(ByVal IDLocation As Integer, ByVal QtyAdd As Double, ByVal Typ As Enums.DynamicLocationMovementType)
        Using cn As SqlConnection = Database.Connection
            Dim cm As New SqlCommand("UPDATE SKLAD_Karty_Umisteni_Dynamicke SET Qty=isnull(Qty,0)+@Qty WHERE ID=@ID; " &
                                     "INSERT INTO SKLAD_Karty_Umisteni_Dynamicke_Pohyby (ID_Location, ID_Type, QtyAdd, DateUpdated, IDUserUpdated) VALUES (@ID, @Typ, @Qty, getdate(), @User)", cn)
            cm.Parameters.AddWithValue("@ID", IDLocation)
            cm.Parameters.AddWithValue("@Qty", QtyAdd)
            cm.Parameters.AddWithValue("@Typ", CInt(Typ))
            cm.Parameters.AddWithValue("@User", CurrentConnection.mdCurrent.User.ID)
            cm.ExecuteNonQuery()
        End Using
    End Sub
End Class
End Namespace
