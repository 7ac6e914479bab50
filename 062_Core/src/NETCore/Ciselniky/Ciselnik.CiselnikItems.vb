Namespace NETCore.Ciselniky
Partial Public Class Ciselnik
    ''' <summary>Sloupce polozky ciselniku pro GetItem: ciMJ je zkratka merne jednotky (sloupec 3).</summary>
    Public Enum enumCiselnikItems
        ciMJ = 3
    End Enum
End Class
End Namespace
