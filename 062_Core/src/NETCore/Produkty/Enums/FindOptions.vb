Namespace NETCore.Produkty.Enums
''' <summary>
''' Kde hledat skupinu: podle kodu zbozi, nebo podle nazvu.
''' </summary>
Public Enum FindOptions
    ByKod = 1
    ByNazev = 2
    ''' <summary>Hledani, jak ho okno nabizi samo (podle kodu).</summary>
    [Default] = ByKod
End Enum
End Namespace
