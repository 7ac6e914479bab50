Partial Public Class CoreOld
    ''' <summary>Ciselniky, jak je jmenuje sluzba objednavky odberatele (053 AddPolozka_Sluzba): hodnota je ID ciselniku.</summary>
    Public Enum CntrTypes
        ''' <summary>Merne jednotky (ciselnik 20).</summary>
        MJ = 20
    End Enum
End Class
