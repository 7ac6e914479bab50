Namespace NETCore.Partneri
Partial Public Class UI
    ''' <summary>Partner (SYSTEM_Kontakty) s ICO; prvni podle ID, -1 zadny nebo prazdne ICO.</summary>
    Public Shared Function FindByICO(ByVal ICO As String) As Integer
        If Trim(ICO & "").Length = 0 Then Return -1
        Return CInt(Val(If(Database.Scalar("SELECT TOP 1 ID FROM SYSTEM_Kontakty WHERE replace(ICO,' ','')=@ICO ORDER BY ID", "@ICO", Replace(Trim(ICO), " ", "")), -1) & ""))
    End Function
End Class
End Namespace
