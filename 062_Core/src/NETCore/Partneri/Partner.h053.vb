Namespace NETCore.Partneri
Partial Public Class Partner
    ''' <summary>
    ''' Prostrednik partnera (SYSTEM_Kontakty.ID_Prostrednik), jemuz jdou doklady od nej prijate;
    ''' -1, kdyz zadny neni.
    ''' </summary>
    Public Shared Function IDProstrednik(ByVal ID As Integer) As Integer
        Dim cm As New SqlCommand("SELECT ID_Prostrednik FROM SYSTEM_Kontakty WHERE ID=@ID", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID", ID)
            Dim r As Integer = CInt(Val(cm.ExecuteScalar() & ""))
            Return If(r > 0, r, -1)
        Finally
            Database.Close(cm)
        End Try
    End Function
End Class
End Namespace
