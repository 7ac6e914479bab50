Partial Public Class CoreOld
    ''' <summary>
    ''' Ciselniky (a_Ciselnik) podle ucelu, jak je jmenuji casti: hodnota je ID ciselniku.
    ''' </summary>
    Public Enum enums_CntrType
        ''' <summary>Zpusob dopravy (ciselnik 10).</summary>
        ZpusobDopravy = 10
        ''' <summary>Duvod neuznani reklamace (ciselnik 24), i dodavatelem.</summary>
        DuvodReklamace = 24
        DuvodReklamace_Dod = 24
        ''' <summary>Popis zavady reklamace (ciselnik 25).</summary>
        PopisZavady = 25
        ''' <summary>Merne jednotky (ciselnik 20), jak je jmenuje editor polozky majetku (009).</summary>
        cntr_Mernajednotka = 20
    End Enum
End Class
