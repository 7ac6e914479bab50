' Reads and writes the Sektor column of one SKLAD_CIS_Pozice row by ID through a shared indexed
' property. Each get or set takes its own connection from Database.Connection inside Using.
Namespace NETCore.Warehouse.Locations
Partial Public Class Location

    ''' <summary>Sektor pozice ID (SKLAD_CIS_Pozice.Sektor).</summary>
    Public Shared Property Sector(ByVal ID As Integer) As String
        Get
            Using cn As SqlConnection = Database.Connection
                Dim cm As New SqlCommand("SELECT Sektor FROM SKLAD_CIS_Pozice WHERE ID=@ID", cn)
                cm.Parameters.AddWithValue("@ID", ID)
                ' A missing row or a NULL Sektor becomes an empty string through & "". Trim then
                ' drops padding, so a stored "A  " reads back as "A".
                Return Trim(cm.ExecuteScalar & "")
            End Using
        End Get
        Set(ByVal value As String)
            Using cn As SqlConnection = Database.Connection
                Dim cm As New SqlCommand("UPDATE SKLAD_CIS_Pozice SET Sektor=@Sektor WHERE ID=@ID", cn)
                cm.Parameters.AddWithValue("@Sektor", value)
                cm.Parameters.AddWithValue("@ID", ID)
                ' An ID with no row updates nothing and raises no error.
                cm.ExecuteNonQuery()
            End Using
        End Set
    End Property

End Class
End Namespace
