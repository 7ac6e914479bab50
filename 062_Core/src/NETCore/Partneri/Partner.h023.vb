Namespace NETCore.Partneri
Partial Public Class Partner

    ''' <summary>Prostrednik dodavatele ID (SYSTEM_Kontakty.ID_Prostrednik, nastaveni dodavatele); -1, kdyz neni.</summary>
    Public Shared Function IDProstrednik(ByVal ID As Integer) As Integer
        Dim cm As New SqlCommand("SELECT isnull(ID_Prostrednik,-1) FROM SYSTEM_Kontakty WHERE ID=@ID", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID", ID)
            Dim v As Integer = CInt(Val(cm.ExecuteScalar & ""))
            Return If(v > 0, v, -1)
        Finally
            Database.Close(cm)
        End Try
    End Function

End Class
End Namespace
