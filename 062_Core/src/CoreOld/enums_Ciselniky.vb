Partial Public Class CoreOld
    ''' <summary>Ciselniky (a_Ciselnik_Seznam_Ciselniku.ID), jak je casti predavaji Ciselnik.FillList a GetCiselnik.</summary>
    Public Enum enums_Ciselniky
        ''' <summary>Typy smluv (048, SMLOUVY.ID_Typ).</summary>
        SmlouvyTypy = 48001
        ''' <summary>Pozice stran smlouvy (048, SMLOUVY.ID_Pozice_1 a ID_Pozice_2).</summary>
        SmlouvyPozice = 48002
        ''' <summary>Meny (19), jak je plni 023.</summary>
        Měna = 19
        ''' <summary>Materialy obalu (022, SKLAD_Produkty.DINFO_ID_MaterialObalu).</summary>
        Material = 22001
    End Enum

    ''' <summary>Tiskove skupiny tabulek systemu (PRINT_Report.ID_Skupina), podle tabulky zaznamu.</summary>
    Public Enum enums_SystemTableType
        ''' <summary>Stitky produktu (022, SKLAD_Produkty.ID_Label).</summary>
        SKLAD_PRODUKTY = 81
    End Enum

    ''' <summary>Sloupce polozky ciselniku men (19): Val_2 kod meny.</summary>
    Public Enum enums_ciselnikyMeny
        enmKod = 2
    End Enum

    ''' <summary>Zpusob hledani, ktery casti predavaji GetCiselnik (na miste vybrane polozky 1).</summary>
    Public Enum enumSearchParamType
        searchType_Equals = 1
    End Enum
End Class
