Namespace Printing
Partial Module UI
    ''' <summary>Nazev tiskopisu IDReport (PRINT_Report.Nazev); prazdny, kdyz neni.</summary>
    Public Function GetTiskopisNazev(ByVal IDReport As Integer) As String
        Return Trim(Global.Core.NETCore.Database.Scalar("SELECT Nazev FROM PRINT_Report WHERE ID=@ID", "@ID", IDReport) & "")
    End Function
End Module
End Namespace
