Namespace NETCore.Partneri
Partial Public Class Partner

    ''' <summary>Zkratka dodavatele pro e-shop (SYSTEM_Kontakty.JeDodavatel_ZkratkaEshop); prazdna, kdyz neni.</summary>
    Public Shared ReadOnly Property ZkratkaDodavateleEshop(ByVal ID As Integer) As String
        Get
            Dim cm As New SqlCommand("SELECT JeDodavatel_ZkratkaEshop FROM SYSTEM_Kontakty WHERE ID=@ID", Database.Connection)
            Try
                cm.Parameters.AddWithValue("@ID", ID)
                Return Trim(cm.ExecuteScalar & "")
            Finally
                Database.Close(cm)
            End Try
        End Get
    End Property

End Class
End Namespace
