Namespace NETCore.Ciselniky
''' <summary>
''' Sloupce polozky ciselniku men (a_Ciselnik, Val_1 nazev, Val_2 zkratka), jak je cte Ciselnik.GetItem.
''' </summary>
Public Enum CiselnikMenyEnum
    Nazev = 1
    Zkratka = 2
End Enum
End Namespace
