Namespace NETCore.Doklady.Prijate
''' <summary>Polozka prijateho dokladu (DOKLADY_Polozky s ID_Doklad).</summary>
Partial Public Class Polozka
    ''' <summary>Prijemka, na kterou byla polozka naskladnena (ID_Prijemka); -1 zadna.</summary>
    Public Shared Function IDPrijemka(ByVal ID As Integer) As Integer
        Dim v As Object = Database.Scalar("SELECT isnull(ID_Prijemka,-1) FROM DOKLADY_Polozky WHERE ID=@ID", "@ID", ID)
        If v Is Nothing OrElse IsDBNull(v) Then Return -1
        Return CInt(v)
    End Function
End Class
End Namespace
