Namespace NETCore.Produkty.Enums
''' <summary>
''' Kde hledat skupinu: podle kodu zbozi, nebo podle nazvu.
''' </summary>
Public Enum FindOptions
    ByKod = 1
    ByNazev = 2
    ''' <summary>Hledani, jak ho okno nabizi samo (podle kodu).</summary>
    [Default] = ByKod
    ' Minicross manageru (016, GetProdukt_Minicross): cizi kod, cizi nazev, znacka nebo vse tri.
    Cizi_Kod = 3
    Cizi_Nazev = 4
    TecDoc_Znacka = 5
    TecDoc_Znacka_Cizi_Kod = 6
End Enum
End Namespace
