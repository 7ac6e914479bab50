Partial Public Class CoreOld
    ''' <summary>
    ''' Smer razeni polozek ciselniku (NETCore.Ciselniky.Ciselnik.FillList).
    ''' </summary>
    Public Enum enums_CntrSortOrder
        Ascending = 1
    End Enum
End Class
