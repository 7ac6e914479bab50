Namespace NETCore.Enums
''' <summary>Sloupec polozky ciselniku pro Ciselnik.GetItem podle ciselniku: merna jednotka se ukazuje zkratkou (032 FDVyroba).</summary>
Public Enum CiselnikType
    MJednotka = Ciselniky.Enums.Sloupce.ZKRATKA
End Enum
End Namespace
