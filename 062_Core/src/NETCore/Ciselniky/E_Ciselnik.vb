Namespace NETCore.Ciselniky
''' <summary>
''' Ciselniky, ktere casti ctou podle jmena (a_Ciselnik_Seznam_Ciselniku.ID), a sloupce jejich
''' polozek (Val_n).
''' </summary>
Public Class E_Ciselnik
    Public Enum CiselnikType
        Mena = 19
        MernaJednotka = 20
    End Enum

    ''' <summary>Sloupec polozky: zkratka meny (Val_2); format a maska vstupu mnozstvi merne jednotky (Val_4, Val_5).</summary>
    Public Enum CiselnikItem
        SkratkaMeny = 2
        FormatMnozstvi = 4
        MaskInputMnozstvi = 5
    End Enum
End Class
End Namespace
