Imports System.Data.SqlClient

Namespace NETCore.Prevodniky
''' <summary>Nahrady skupin zbozi (SKLAD_Produkty_Nahrady: ID_Nahrada muze nahradit ID_Produkt).</summary>
Public Class Nahrady
    ''' <summary>Nahrada IDNahrada skupiny IDSkupina uz je zapsana jinym radkem nez IDKrome.</summary>
    Public Shared Function Exist(ByVal IDSkupina As Integer, ByVal IDNahrada As Integer, ByVal IDKrome As Integer) As Boolean
        Return CInt(Database.Scalar("SELECT COUNT(*) FROM SKLAD_Produkty_Nahrady WHERE ID_Produkt=@Skupina AND ID_Nahrada=@Nahrada AND ID<>@ID", "@Skupina", IDSkupina, "@Nahrada", IDNahrada, "@ID", IDKrome)) > 0
    End Function
End Class
End Namespace
