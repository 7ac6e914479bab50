Partial Public Class CoreOld
    ''' <summary>
    ''' (Cisla podle volajicich: CType(-1, ...) je bez razeni, CType(1, ...) vzestupne.)
    ''' Podle ceho Ciselnik.FillList radi polozky: None a NotSet poradim polozek v ciselniku
    ''' (SortIndex), Default zobrazovanym textem, ByCode kodem (Val_2).
    ''' </summary>
    Public Enum enums_CntrSortType
        None = -1
        NotSet = 0
        [Default] = 1
        ByCode = 2
        ' Jmena, ktera casti pouzivaji pro tytez hodnoty.
        stNone = None
        ZadnyTyp = None
        stText = [Default]
        Text = [Default]
        _NA = None
        cstNone = None
        cn_None = None
        cst_None = None
        cnt_SortNone = None
        NoSort = None
        NoneType = None
        Auto = None
        cnts_Name = [Default]
        csstName = [Default]
        Key = ByCode
    End Enum

    ''' <summary>Smer razeni polozek v Ciselnik.FillList.</summary>
    Public Enum enums_CntrSortOrder
        Ascending = 1
        Descending = 2
        soAscending = Ascending
        Vzestupne = Ascending
        soDescending = Descending
        ASC = Ascending
        csoAscending = Ascending
        AToZ = Ascending
        cn_Asc = Ascending
        cnso_Ascending = Ascending
        cnt_SortAscending = Ascending
        cso_Ascending = Ascending
        ssByName = Ascending
        sort_desc = Descending
        ASC1 = Ascending
    End Enum
End Class
