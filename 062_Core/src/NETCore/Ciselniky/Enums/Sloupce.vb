Namespace NETCore.Ciselniky.Enums
''' <summary>Sloupce polozky ciselniku, jak je cte Ciselnik.GetItem (Val_1 nazev, Val_2 zkratka); editor polozky prijateho dokladu (009) z nich bere zkratky men.</summary>
Public Enum Sloupce
    NAZEV = 1
    ZKRATKA = 2
End Enum
End Namespace
