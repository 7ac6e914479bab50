Partial Public Class CoreOld
    ''' <summary>Podle ceho se radi polozky ciselniku v seznamu (None: podle poradi v ciselniku).</summary>
    Public Enum enums_CntrSortType
        None = 0
        Text = 1
    End Enum
    ''' <summary>Smer razeni polozek ciselniku.</summary>
    Public Enum enums_CntrSortOrder
        Ascending = 1
        Descending = 2
    End Enum
End Class
