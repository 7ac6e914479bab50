Imports System.Data.SqlClient

Namespace NETCore.Doklady.Vydane

    ''' <summary>Vydané doklady (DOKLADY).</summary>
    Public Class Doklad

        Public Shared Function CisloDokladu(ByVal ID As Integer) As String
            Dim cmd As New SqlCommand("SELECT Cislo_Dokladu FROM DOKLADY WHERE ID=@ID", Core.NETCore.Database.Connection)
            Try
                cmd.Parameters.AddWithValue("@ID", ID)
                Return Trim(cmd.ExecuteScalar & "")
            Finally
                Core.NETCore.Database.Close(cmd)
            End Try
        End Function

    End Class

End Namespace
