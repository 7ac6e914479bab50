Partial Public Class CoreOld
    ''' <summary>Ciselniky (a_Ciselnik_Seznam_Ciselniku.ID) podle kategorie: merne jednotky 20.</summary>
    Public Enum enums_CntrKatCiselniku
        Mer_Jednotka = 20
    End Enum
End Class
