Namespace NakladoveListy
''' <summary>
''' Nakladove listy (DOPRAVA_NakladoveListy) podle ID.
''' </summary>
Public Class NakladovyList

    ''' <summary>Kod zasilky dle dopravni sluzby (EAN_Dynamic); neexistujici list da "".</summary>
    Public Shared Property EANDynamic(ByVal ID As Integer) As String
        Get
            Dim cm As New SqlCommand("SELECT EAN_Dynamic FROM DOPRAVA_NakladoveListy WHERE ID=@ID", NETCore.Database.Connection)
            Try
                cm.Parameters.AddWithValue("@ID", ID)
                Return Trim(cm.ExecuteScalar & "")
            Finally
                NETCore.Database.Close(cm)
            End Try
        End Get
        Set(ByVal value As String)
            Dim cm As New SqlCommand("UPDATE DOPRAVA_NakladoveListy SET EAN_Dynamic=@EAN WHERE ID=@ID", NETCore.Database.Connection)
            Try
                cm.Parameters.AddWithValue("@EAN", value & "")
                cm.Parameters.AddWithValue("@ID", ID)
                cm.ExecuteNonQuery()
            Finally
                NETCore.Database.Close(cm)
            End Try
        End Set
    End Property

End Class
End Namespace
