Imports System.Data.SqlClient

Namespace NETCore.Dopravy
Partial Public Class Doprava
    ''' <summary>
    ''' True, kdyz se u dopravy IDDoprava (DOPRAVA_CIS_SeznamDoprav) tiskne s dokladem postovni
    ''' poukazka (slozenka, Tisknout_Slozenku = 1); neexistujici doprava da False.
    ''' </summary>
    Public Shared Function PrintPostalOrder(ByVal IDDoprava As Integer) As Boolean
        Dim cm As New SqlCommand("SELECT Tisknout_Slozenku FROM DOPRAVA_CIS_SeznamDoprav WHERE ID=@ID", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID", IDDoprava)
            Return Val(cm.ExecuteScalar & "") = 1
        Finally
            Database.Close(cm)
        End Try
    End Function
End Class
End Namespace
