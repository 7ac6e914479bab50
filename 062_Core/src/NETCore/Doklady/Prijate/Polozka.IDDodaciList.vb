Namespace NETCore.Doklady.Prijate
Partial Public Class Polozka
    ''' <summary>Prijaty dodaci list (doklad), na kterem je polozka; -1 zadny.</summary>
    Public Shared Function IDDodaciList(ByVal ID As Integer) As Integer
        Return CInt(Val(Database.Scalar("SELECT isnull(ID_Doklad,-1) FROM DOKLADY_Polozky WHERE ID=@ID", "@ID", ID) & ""))
    End Function
End Class
End Namespace
