' Writes one SKLAD_Produkty_Nahrady row with IDSkupina as ID_Produkt and IDNahrada as ID_Nahrada,
' returns the new row ID from SCOPE_IDENTITY, then flags both groups through
' Skupina.ReplacingState.
Imports System.Data.SqlClient

Namespace NETCore.Produkty
Partial Public Class Zameny

    ''' <summary>Zapise primou nahradu: IDNahrada nahrazuje IDSkupina; vraci ID radku (obe skupiny maji nahrady).</summary>
    Public Shared Function Create(ByVal IDSkupina As Integer, ByVal IDNahrada As Integer) As Integer
        ' Non-positive IDs and a group replacing itself return -1 without touching the database.
        If IDSkupina < 1 OrElse IDNahrada < 1 OrElse IDSkupina = IDNahrada Then Return -1
        Dim cm As New SqlCommand("INSERT INTO SKLAD_Produkty_Nahrady (ID_Produkt, ID_Nahrada) VALUES (@Skupina, @Nahrada); SELECT SCOPE_IDENTITY()", Database.Connection)
        Dim ID As Integer
        Try
            cm.Parameters.AddWithValue("@Skupina", IDSkupina)
            cm.Parameters.AddWithValue("@Nahrada", IDNahrada)
            ID = CInt(Val(cm.ExecuteScalar & ""))
        Finally
            Database.Close(cm)
        End Try
        ' Reached only if the insert did not throw, so the flags are not set after a failed
        ' insert.
        Skupina.ReplacingState(IDSkupina) = True
        Skupina.ReplacingState(IDNahrada) = True
        Return ID
    End Function

End Class
End Namespace
