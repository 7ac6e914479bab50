Partial Public Class CoreOld
    ''' <summary>
    ''' Podle ceho se radi polozky ciselniku v seznamu (Ciselnik.FillList); None = poradi
    ''' ciselniku (SortIndex). Ostatni jmena jsou synonyma, jak je casti pisou.
    ''' </summary>
    Public Enum enums_CntrSortType
        None = 0
        NotSet = 0
        [Default] = 0
        _NA = 0
        cstNone = 0
        cn_None = 0
        cst_None = 0
        cnt_SortNone = 0
        stNone = 0
        NoSort = 0
        NoneType = 0
        ZadnyTyp = 0
        Auto = 0
        ''' <summary>Podle zobrazovaneho sloupce.</summary>
        Text = 1
        cnts_Name = 1
        csstName = 1
        ''' <summary>Podle ID polozky.</summary>
        ByCode = 2
        Key = 2
    End Enum

    Public Enum enums_CntrSortOrder
        Ascending = 0
        ASC = 0
        csoAscending = 0
        AToZ = 0
        Vzestupne = 0
        cn_Asc = 0
        cnso_Ascending = 0
        cnt_SortAscending = 0
        cso_Ascending = 0
        soAscending = 0
        ssByName = 0
        Descending = 1
        sort_desc = 1
    End Enum
End Class
