Partial Public Class CoreOld
    ''' <summary>
    ''' Sloupec polozky ciselniku (Val_n), ktery Ciselnik.FillList ukazuje: u men symbol pro vystup
    ''' (Val_4, "Kč"), jak ho ukazuji i prehledy dokladu.
    ''' </summary>
    Public Enum CISELNIKY_COLUMN
        TYP_MENY_Vystup = 4
    End Enum
End Class
