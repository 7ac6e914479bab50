Namespace NETCore.Eshop
''' <summary>
''' IP adresy, ktere e-shop odmita (SHOP_BlackList.IPAdresa).
''' </summary>
Public Class BlackList

    ''' <summary>Zablokuje adresu IP (kdyz uz zablokovana neni).</summary>
    Public Shared Sub AddToBlackList(ByVal IP As String)
        Provest("INSERT INTO SHOP_BlackList (IPAdresa, Datum) SELECT @IP, getdate() WHERE NOT EXISTS (SELECT ID FROM SHOP_BlackList WHERE IPAdresa=@IP)", IP)
    End Sub

    ''' <summary>Povoli adresu IP.</summary>
    Public Shared Sub RemoveFromBlackList(ByVal IP As String)
        Provest("DELETE FROM SHOP_BlackList WHERE IPAdresa=@IP", IP)
    End Sub

    Private Shared Sub Provest(ByVal Sql As String, ByVal IP As String)
        Database.Execute(Sql, "@IP", IP & "")
    End Sub

End Class
End Namespace
