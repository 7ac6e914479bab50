' Returns the purchase price that Ceny.Nakupni.Produktove.NakupniCena gives for the product ID.
Namespace NETCore.Produkty
Partial Public Class Produkt
    ''' <summary>Nakupni cena produktu (Ceny.Nakupni.Produktove).</summary>
    Public Shared Function NakupniCena(ByVal ID As Integer) As Double
        Return Ceny.Nakupni.Produktove.NakupniCena(ID)
    End Function
End Class
End Namespace
