Namespace NETCore.Partneri
Partial Public Class UI
    ''' <summary>Partner (SYSTEM_Kontakty) s ICO; prvni podle ID, -1 zadny nebo prazdne ICO.</summary>
    Public Shared Function FindByICO(ByVal ICO As String) As Integer
        If Trim(ICO & "").Length = 0 Then Return -1
        Return CInt(Val(If(Database.Scalar("SELECT TOP 1 ID FROM SYSTEM_Kontakty WHERE replace(ICO,' ','')=@ICO ORDER BY ID", "@ICO", Replace(Trim(ICO), " ", "")), -1) & ""))
    End Function

    ''' <summary>Dodavatel (SYSTEM_Kontakty) se zkratkou JeDodavatel_Zkratka; prvni podle ID, -1 zadny nebo prazdna zkratka.</summary>
    Public Shared Function FindBySupplierShortcut(ByVal Zkratka As String) As Integer
        If Trim(Zkratka & "").Length = 0 Then Return -1
        Dim cm As New SqlCommand("SELECT TOP 1 ID FROM SYSTEM_Kontakty WHERE isnull(JeDodavatel,0)=1 AND JeDodavatel_Zkratka=@Zkratka ORDER BY ID", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@Zkratka", Trim(Zkratka))
            Return CInt(Val(If(cm.ExecuteScalar, -1) & ""))
        Finally
            Database.Close(cm)
        End Try
    End Function
End Class
End Namespace
