Namespace NETCore.Produkty
Partial Public Class Produkt

    ''' <summary>Skupina produktu IDProdukt (karta urovne 1 je skupinou sama); -1 kdyz neni.</summary>
    Public Shared Function IDSkupina(ByVal IDProdukt As Integer) As Integer
        Return [Shared].NETCore.Produkty.Produkt.IDSkupina(IDProdukt)
    End Function
End Class
End Namespace
