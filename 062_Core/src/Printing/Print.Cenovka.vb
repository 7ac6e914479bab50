Imports System.Data.SqlClient

Namespace Printing
Partial Public Module Print
    ''' <summary>
    ''' Cenovka produktu IDProdukt: prvni tiskopis skupiny cenovek (Print_Enums.DefaultType.CenovkaProduktu)
    ''' s vyberem ID produktu; bez tiskopisu se nic netiskne.
    ''' </summary>
    Public Sub PrintProduktCenovka(ByVal IDProdukt As Integer)
        Dim cm As New SqlCommand("SELECT TOP 1 ID FROM PRINT_Report WHERE ID_Skupina=@S ORDER BY SortIndex, ID", Global.Core.NETCore.Database.Connection)
        cm.Parameters.AddWithValue("@S", CInt(Print_Enums.DefaultType.CenovkaProduktu))
        Dim IDReport As Integer = CInt(Val(cm.ExecuteScalar & ""))
        Global.Core.NETCore.Database.Close(cm)
        If IDReport > 0 Then NahledTisk(IDReport, "{SKLAD_Produkty.ID}=" & IDProdukt, DocName:="Cenovka")
    End Sub
End Module
End Namespace
