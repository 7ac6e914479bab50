''' <summary>
''' Stare sdilene funkce jadra, jak je casti volaji (Core.CoreOld, New Core.CoreOld). Jsou to
''' funkce Core.Shared.CoreOld z 038.
''' </summary>
Partial Public Class CoreOld
    Inherits Global.Core.Shared.CoreOld
End Class

Partial Public Class CoreOld
    ''' <summary>Razeni polozek v seznamech (Ciselnik.FillList): NoSort necha poradi ciselniku.</summary>
    Public Enum enums_CntrSortType
        NoSort = 0
    End Enum

    Public Enum enums_CntrSortOrder
        Ascending = 0
    End Enum
End Class
