Partial Public Class CoreOld
    ''' <summary>
    ''' Podle ceho Ciselnik.FillList radi polozky: None a NotSet poradim polozek v ciselniku
    ''' (SortIndex), Default zobrazovanym textem, ByCode kodem (Val_2).
    ''' </summary>
    Public Enum enums_CntrSortType
        None = 0
        NotSet = 1
        [Default] = 2
        ByCode = 3
    End Enum

    ''' <summary>Smer razeni polozek v Ciselnik.FillList.</summary>
    Public Enum enums_CntrSortOrder
        Ascending = 0
        Descending = 1
    End Enum
End Class
