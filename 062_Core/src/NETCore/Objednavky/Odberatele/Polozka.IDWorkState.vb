' Reads and writes an order item's WorkStateID, whose values follow
' PolozkaObjednavkyInfo.eJobState or the state table's IDs.
Namespace NETCore.Objednavky.Odberatele
Partial Public Class Polozka
    ''' <summary>Stav zpracovani polozky ID (OBJEDNAVKY_Polozky.WorkStateID, Objekty.PolozkaObjednavkyInfo.eJobState).</summary>
    Public Shared Property IDWorkState(ByVal ID As Integer) As Integer
        Get
            ' A NULL state reads as 0 (Objednat), and Val of an empty text also yields 0.
            Return CInt(Val(Database.Scalar("SELECT isnull(WorkStateID,0) FROM OBJEDNAVKY_Polozky WHERE ID=@ID", "@ID", ID) & ""))
        End Get
        Set(ByVal value As Integer)
            ' Any integer is stored as given, for example -2 for NaCekani.
            Database.Execute("UPDATE OBJEDNAVKY_Polozky SET WorkStateID=@H WHERE ID=@ID", "@H", value, "@ID", ID)
        End Set
    End Property
End Class
End Namespace
