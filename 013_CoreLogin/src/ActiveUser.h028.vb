Imports System.Data.SqlClient

Partial Public Class ActiveUser
    ''' <summary>
    ''' True, kdyz ma uzivatel pokladnu (je mu prirazena v UZIVATELE_Pokladny).
    ''' </summary>
    Public ReadOnly Property MaPokladnu() As Boolean
        Get
            Dim cm As New SqlCommand("SELECT count(*) FROM UZIVATELE_Pokladny WHERE ID_Uzivatel=@ID", Login.Connection)
            Try
                cm.Parameters.AddWithValue("@ID", iID)
                Return CInt(cm.ExecuteScalar()) > 0
            Finally
                Login.Close(Nothing, cm)
            End Try
        End Get
    End Property
End Class
