Partial Public Class CoreOld
    ''' <summary>
    ''' Razeni polozek ciselniku pri plneni seznamu (Ciselnik.FillList): bez razeni, nebo podle
    ''' zobrazeneho sloupce.
    ''' </summary>
    Public Enum enums_CntrSortType
        stNone = -1
        stText = 1
        ' Jmena, ktera casti pouzivaji pro tytez hodnoty.
        None = stNone
        Text = stText
    End Enum

    ''' <summary>Smer razeni polozek ciselniku.</summary>
    Public Enum enums_CntrSortOrder
        soAscending = 1
        soDescending = 2
        Ascending = soAscending
        Descending = soDescending
    End Enum
End Class
