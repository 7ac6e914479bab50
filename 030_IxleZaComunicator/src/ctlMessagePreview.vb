' Loads the text of one message, chosen by ID, from the NETCOM_Messages table into txtMsg, and
' passes any failure to ErrorHandler.
Imports Core.NETCore
Imports Core.NETCore.UI
Imports System.Data.SqlClient

Public Class ctlMessagePreview

    ''' <summary>
    ''' Metoda provede nacteni zpravy
    ''' </summary>
    Public Sub Nacist(ByVal ID As Integer)
        Dim cmd As New SqlCommand, dr As SqlDataReader = Nothing, err As Exception
        cmd.Connection = Database.Connection

        Try
            cmd.CommandText = "SELECT * FROM NETCOM_Messages WHERE ID=@ID"
            cmd.Parameters.AddWithValue("@ID", ID)
            dr = cmd.ExecuteReader

            ' If no row matches the ID, txtMsg keeps whatever text it already had.
            If dr.Read Then
                ' Appending "" turns a database NULL into an empty string before Trim, so a NULL
                ' Text shows as "".
                txtMsg.Text = Trim(dr("Text") & "")
            End If

            dr.Close()
        Catch ex As Exception
            err = ex
            ErrorHandler.HandleErr(err, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' This runs after both success and failure, and dr is still Nothing here if
            ' ExecuteReader threw.
            Database.Close(dr, cmd)
        End Try
    End Sub

End Class
