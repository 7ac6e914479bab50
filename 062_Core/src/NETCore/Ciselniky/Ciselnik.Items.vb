Namespace NETCore.Ciselniky
''' <summary>Sloupec polozky ciselniku, jak jej ctou okna kontaktniho centra (016): merna jednotka zkratkou (Val_2).</summary>
Partial Public Class Ciselnik
    Public Enum Items
        Mernajednotka = 2
    End Enum
End Class
End Namespace
