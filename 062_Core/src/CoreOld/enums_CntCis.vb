Partial Public Class CoreOld
    ''' <summary>Ciselniky (a_Ciselnik), jak je jmenuje editor polozky zbozi se seriovymi cisly (009).</summary>
    Public Enum enums_CntCis
        Mernejednotky = enums_CntrType.cntr_Mernajednotka
    End Enum
    ''' <summary>Sloupec polozky ciselniku, ktery FillList ukaze: Val_1 (nazev) nebo Val_2 (zkratka).</summary>
    Public Enum enums_CntrValue
        cn_ID = 1
        cn_Text = 2
    End Enum
End Class
