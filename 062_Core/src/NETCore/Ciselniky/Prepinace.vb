Namespace NETCore.Ciselniky
''' <summary>Volby ciselniku, jak je jmenuje editor polozky zbozi se seriovymi cisly (009).</summary>
Public Class Prepinace
    ''' <summary>Sloupec polozky ciselniku, ktery se ukaze (Ciselnik.GetItem, FillList): zkratka.</summary>
    Public Enum lblPouzitiCiselnik
        AbrNazev = Enums.Sloupce.ZKRATKA
    End Enum
End Class
End Namespace
