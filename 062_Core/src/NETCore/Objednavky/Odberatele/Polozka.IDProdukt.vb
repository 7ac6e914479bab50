' Looks up the product of an order item and gives -1 when there is none.
Namespace NETCore.Objednavky.Odberatele
Partial Public Class Polozka
    ''' <summary>Produkt polozky ID (OBJEDNAVKY_Polozky.ID_Produkt); -1, kdyz polozka neni (053 ctlOrderRequests).</summary>
    Public Shared Function IDProdukt(ByVal ID As Integer) As Integer
        ' isnull maps a NULL product to -1 in SQL.
        Dim v As Object = Database.Scalar("SELECT isnull(ID_Produkt,-1) FROM OBJEDNAVKY_Polozky WHERE ID=@ID", "@ID", ID)
        ' A Nothing result is reported as -1 as well.
        Return If(v Is Nothing, -1, CInt(v))
    End Function
End Class
End Namespace
