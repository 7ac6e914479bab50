Namespace NETCore.Produkty
''' <summary>Karty sluzeb (SKLAD_Produkty): Core.Shared.NETCore.Produkty.Sluzba (038).</summary>
Public Class Sluzba
    Inherits Core.[Shared].NETCore.Produkty.Sluzba
End Class
End Namespace
