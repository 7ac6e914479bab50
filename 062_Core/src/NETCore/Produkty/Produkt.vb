Namespace NETCore.Produkty
''' <summary>
''' Produkty (SKLAD_Produkty): udaje drzi Core.Shared.NETCore.Produkty.Produkt (038).
''' </summary>
Public Class Produkt
    Inherits Core.[Shared].NETCore.Produkty.Produkt
End Class
End Namespace
