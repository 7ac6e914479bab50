Namespace NETCore.Produkty
Partial Public Class Skupina
    ''' <summary>Skupina (karta SKLAD_Produkty) s carovym kodem BarCode; -1, neni-li.</summary>
    Public Shared Function GetIDForBarCode(ByVal BarCode As String) As Integer
        Return CInt(Val(Database.Scalar("SELECT TOP 1 ID FROM SKLAD_Produkty WHERE CarovyKod=@Kod ORDER BY ID", "@Kod", BarCode & "") & "-1"))
    End Function
End Class
End Namespace
