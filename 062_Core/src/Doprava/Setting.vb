Namespace Doprava
''' <summary>
''' Nastaveni tisku doprav (DOPRAVA_CIS_SeznamDoprav), ktere ctou tisky vydejek a faktur.
''' </summary>
Public Class Setting

    ''' <summary>U dopravy IDDoprava se nakladovy list netiskne (NeprovadetTiskNL = 1).</summary>
    Public Shared Function NeprovadetTiskNL(ByVal IDDoprava As Integer) As Boolean
        Dim cm As New SqlCommand("SELECT NeprovadetTiskNL FROM DOPRAVA_CIS_SeznamDoprav WHERE ID=@ID", NETCore.Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID", IDDoprava)
            Return Val(cm.ExecuteScalar & "") = 1
        Finally
            NETCore.Database.Close(cm)
        End Try
    End Function
End Class
End Namespace
