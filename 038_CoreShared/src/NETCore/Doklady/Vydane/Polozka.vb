' Finds the ID_Doklad of the DOKLADY_Polozky row with the given ID.
Namespace NETCore.Doklady.Vydane
    Public Class Polozka
        Public Shared ReadOnly Property IDDoklad(ByVal ID As Integer) As Integer
            Get
                Dim cmd As New SqlClient.SqlCommand("SELECT ID_Doklad FROM DOKLADY_Polozky WHERE ID = " & ID, Database.Connection)
                Try
                    IDDoklad = Val(cmd.ExecuteScalar() & "")
                Finally
                    Database.Close(cmd)
                End Try
                ' A missing row or NULL gives 0 through Val, and that is reported as -1.
                If IDDoklad = 0 Then IDDoklad = -1
            End Get
        End Property
    End Class
End Namespace
