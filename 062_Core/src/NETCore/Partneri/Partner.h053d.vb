Imports System.Data.SqlClient
Namespace NETCore.Partneri
Partial Public Class Partner

    ''' <summary>Ulozene prirazeni sloupcu souboru pro import polozek objednavky partnera (053 Import_Polozky; SYSTEM_Kontakty.ImportFields_Orders).</summary>
    Public Shared Property ImportFields_Orders(ByVal ID As Integer) As String
        Get
            Dim cm As New SqlCommand("SELECT ImportFields_Orders FROM SYSTEM_Kontakty WHERE ID=@ID", Database.Connection)
            Try
                cm.Parameters.AddWithValue("@ID", ID)
                Return cm.ExecuteScalar & ""
            Finally
                Database.Close(cm)
            End Try
        End Get
        Set(ByVal value As String)
            Dim cm As New SqlCommand("UPDATE SYSTEM_Kontakty SET ImportFields_Orders=@H WHERE ID=@ID", Database.Connection)
            Try
                cm.Parameters.AddWithValue("@H", value)
                cm.Parameters.AddWithValue("@ID", ID)
                cm.ExecuteNonQuery()
            Finally
                Database.Close(cm)
            End Try
        End Set
    End Property
End Class
End Namespace
