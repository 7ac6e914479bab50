Namespace NETCore.Produkty.Enums
''' <summary>
''' Kde hledat skupinu: podle kodu zbozi, nebo podle nazvu.
''' </summary>
Public Enum FindOptions
    ByKod = 1
    ByNazev = 2
End Enum
End Namespace
