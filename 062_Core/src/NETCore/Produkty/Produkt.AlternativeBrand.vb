Namespace NETCore.Produkty
''' <summary>Alternativni znacka produktu, kterou zapisuje import 022 (Import_ProductAtelrBrand).</summary>
Partial Public Class Produkt
    ''' <summary>Alternativni znacka produktu (SKLAD_Produkty.AlternativeBrandName).</summary>
    Public Shared WriteOnly Property AlternativeBrandName(ByVal IDProdukt As Integer) As String
        Set(ByVal value As String)
            ZapsatSloupec(IDProdukt, "AlternativeBrandName", value)
        End Set
    End Property

    ''' <summary>Alternativni znacka produktu se pouziva (SKLAD_Produkty.AlternativeBrandEnabled 1/0).</summary>
    Public Shared WriteOnly Property AlternativeBrandEnabled(ByVal IDProdukt As Integer) As Boolean
        Set(ByVal value As Boolean)
            ZapsatSloupec(IDProdukt, "AlternativeBrandEnabled", If(value, 1, 0))
        End Set
    End Property
End Class
End Namespace
