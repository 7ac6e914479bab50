Imports System.Data.SqlClient

Namespace NETCore.Eshop
''' <summary>
''' IP adresy, ktere maji zablokovany pristup do e-shopu (SHOP_BlackList.IPAdresa).
''' </summary>
Public Class BlackList

    ''' <summary>Zablokuje adresu; uz blokovana adresa se nepridava znovu.</summary>
    Public Shared Sub AddToBlackList(ByVal IPAdresa As String)
        Using cmd As New SqlCommand("IF NOT EXISTS (SELECT ID FROM SHOP_BlackList WHERE IPAdresa=@IP) INSERT INTO SHOP_BlackList (IPAdresa) VALUES (@IP)", Database.Connection)
            cmd.Parameters.AddWithValue("@IP", IPAdresa)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>Povoli adresu.</summary>
    Public Shared Sub RemoveFromBlackList(ByVal IPAdresa As String)
        Using cmd As New SqlCommand("DELETE FROM SHOP_BlackList WHERE IPAdresa=@IP", Database.Connection)
            cmd.Parameters.AddWithValue("@IP", IPAdresa)
            cmd.ExecuteNonQuery()
        End Using
    End Sub

End Class
End Namespace
