Namespace NETCore.Doklady.Prijate
''' <summary>Polozka prijateho dokladu (DOKLADY_Polozky s ID_Doklad).</summary>
Partial Public Class Polozka
    ''' <summary>Prijemka, na kterou byla polozka naskladnena (ID_Prijemka); -1 zadna.</summary>
    Public Shared Function IDPrijemka(ByVal ID As Integer) As Integer
        Return Database.ScalarID("SELECT isnull(ID_Prijemka,-1) FROM DOKLADY_Polozky WHERE ID=@ID", "@ID", ID)
    End Function
End Class
End Namespace
