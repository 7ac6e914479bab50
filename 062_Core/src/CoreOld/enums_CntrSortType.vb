Partial Public Class CoreOld
    ''' <summary>
    ''' Razeni polozek ciselniku v seznamu (NETCore.Ciselniky.Ciselnik.FillList). _NA: vlastni
    ''' poradi ciselniku (SortIndex), pak hodnota.
    ''' </summary>
    Public Enum enums_CntrSortType
        _NA = -1
    End Enum
End Class
