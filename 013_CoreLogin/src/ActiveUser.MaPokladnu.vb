' Looks up the user's UZIVATELE.Is_Pokladna flag on every read and hands the command to
' Login.Close in Finally, even when the query fails.
Imports System.Data.SqlClient

Partial Public Class ActiveUser
    ''' <summary>
    ''' True, kdyz ma uzivatel pokladnu (UZIVATELE.Is_Pokladna = 1), jako Core.NETCore.Users.User.MaPokladnu.
    ''' </summary>
    Public ReadOnly Property MaPokladnu() As Boolean
        Get
            Dim cm As New SqlCommand("SELECT isnull(Is_Pokladna,0) FROM UZIVATELE WHERE ID=@ID", Login.Connection)
            Try
                cm.Parameters.AddWithValue("@ID", iID)
                ' A missing row gives Nothing, which becomes "" and then Val 0, so the result is
                ' False.
                Return Val(cm.ExecuteScalar() & "") = 1
            Finally
                Login.Close(Nothing, cm)
            End Try
        End Get
    End Property
End Class
