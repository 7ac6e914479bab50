Namespace NETCore.Ciselniky
''' <summary>Ciselnik men (a_Ciselnik 19) a jeho sloupce, jak je jmenuji okna a importy prijatych dokladu (009).</summary>
Partial Public Class Ciselnik
    Public Enum enumCiselnikList
        cnt_MENA = 19
    End Enum

    Public Enum Skupiny
        Mena = 19
    End Enum

    ''' <summary>Sloupec zobrazeny v seznamu: kod (Val_2).</summary>
    Public Enum SortTypes
        ID = 2
    End Enum

    ''' <summary>Sloupce polozky: kod meny (Val_2).</summary>
    Public Enum e_DB
        Mena_Kod = 2
    End Enum
End Class
End Namespace
