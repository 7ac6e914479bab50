Namespace NETCore.Warehouse
Partial Public Class Sklady
    ''' <summary>Hlavni sklad strediska (PROVOZOVNY_CIS_Sklady s IsMainStock=1; jinak prvni sklad strediska); -1 zadny.</summary>
    Public Shared Function IDHlavniSkladStrediska(ByVal IDStredisko As Integer) As Integer
        Return CInt(Val(If(Database.Scalar("SELECT TOP 1 ID FROM PROVOZOVNY_CIS_Sklady WHERE ID_Stredisko=@ID ORDER BY isnull(IsMainStock,0) DESC, ID", "@ID", IDStredisko), -1) & ""))
    End Function
End Class
End Namespace
