Imports System.Data.SqlClient

Namespace NETCore.Prevodniky
''' <summary>Nahrady skupin zbozi (SKLAD_Produkty_Nahrady: ID_Nahrada muze nahradit ID_Produkt).</summary>
Public Class Nahrady
    ''' <summary>Nahrada IDNahrada skupiny IDSkupina uz je zapsana jinym radkem nez IDKrome.</summary>
    Public Shared Function Exist(ByVal IDSkupina As Integer, ByVal IDNahrada As Integer, ByVal IDKrome As Integer) As Boolean
        Dim cm As New SqlCommand("SELECT COUNT(*) FROM SKLAD_Produkty_Nahrady WHERE ID_Produkt=@Skupina AND ID_Nahrada=@Nahrada AND ID<>@ID", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@Skupina", IDSkupina)
            cm.Parameters.AddWithValue("@Nahrada", IDNahrada)
            cm.Parameters.AddWithValue("@ID", IDKrome)
            Return CInt(cm.ExecuteScalar) > 0
        Finally
            Database.Close(cm)
        End Try
    End Function
End Class
End Namespace
