Namespace NETCore.Import
''' <summary>Vysledek jednoho kroku importu: uspech, pocet zaznamu, text chyby.</summary>
Public Class ImportResult
    Public OK As Boolean = True
    Public RowsAffected As Integer
    Public ErrText As String = ""

    ''' <summary>Provede prikaz nad radky importni relace IDSession (a dodavatele IDDodavatel).</summary>
    Friend Shared Function Run(ByVal Sql As String, ByVal IDSession As Integer, ByVal IDDodavatel As Integer) As ImportResult
        Dim r As New ImportResult
        Dim cm As New SqlCommand(Sql, Database.Connection)
        Try
            cm.Parameters.AddWithValue("@S", IDSession)
            cm.Parameters.AddWithValue("@D", IDDodavatel)
            r.RowsAffected = cm.ExecuteNonQuery()
        Catch ex As Exception
            r.OK = False
            r.ErrText = ex.Message
        Finally
            Database.Close(cm)
        End Try
        Return r
    End Function
End Class
End Namespace
