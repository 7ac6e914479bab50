Imports System.Data.SqlClient

Namespace NETCore.PriceAreas
''' <summary>Cenova oblast (GLOBAL_PriceAreas); -1 je zakladni cenik.</summary>
Public Class PriceArea

    ''' <summary>Nazev cenove oblasti; pro -1 (a neexistujici oblast) zakladni cenik.</summary>
    Public Shared Function Name(ByVal IDArea As Integer) As String
        If IDArea = -1 Then Return "Základní ceník"
        Dim n As String = Trim(Database.Scalar("SELECT Nazev FROM GLOBAL_PriceAreas WHERE ID=@ID", "@ID", IDArea) & "")
        Return If(n = "", "Základní ceník", n)
    End Function

End Class
End Namespace
