Imports System.Data.SqlClient

Namespace NETCore.PriceAreas
''' <summary>Cenova oblast (GLOBAL_PriceAreas); -1 je zakladni cenik.</summary>
Public Class PriceArea

    ''' <summary>Nazev cenove oblasti; pro -1 (a neexistujici oblast) zakladni cenik.</summary>
    Public Shared Function Name(ByVal IDArea As Integer) As String
        If IDArea = -1 Then Return "Základní ceník"
        Dim cm As New SqlCommand("SELECT Nazev FROM GLOBAL_PriceAreas WHERE ID=@ID", Database.Connection)
        Try
            cm.Parameters.AddWithValue("@ID", IDArea)
            Dim n As String = Trim(cm.ExecuteScalar & "")
            Return If(n = "", "Základní ceník", n)
        Finally
            Database.Close(cm)
        End Try
    End Function

End Class
End Namespace
