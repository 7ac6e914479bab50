Partial Public Class CoreOld
    ''' <summary>
    ''' Razeni polozek ciselniku v seznamu (NETCore.Ciselniky.Ciselnik.FillList). _NA: vlastni
    ''' poradi ciselniku (SortIndex), pak hodnota.
    ''' </summary>
    Public Enum enums_CntrSortType
        _NA = -1
    End Enum

    ''' <summary>
    ''' Smer razeni polozek ciselniku (NETCore.Ciselniky.Ciselnik.FillList).
    ''' </summary>
    Public Enum enums_CntrSortOrder
        Ascending = 1
    End Enum
End Class
