''' <summary>
''' Ciselniky (a_Ciselnik_Seznam_Ciselniku.ID), jak je jmenuji objednavky (053): meny (19) a zpusoby
''' odeslani objednavky.
''' </summary>
Public Enum EnumCiselniky
    ptk_MenyHranice = 19
    ptk_ZpusobOdeslani = 53001
End Enum

''' <summary>Sloupce polozky ciselniku (Val_n), jak je cte Ciselnik.GetItem: Val_2 zkratka.</summary>
Public Enum Ciselniky_Sloupce
    Zkratka_MernaJednotka = 2
End Enum

''' <summary>Tiskove skupiny (PRINT_Report.ID_Skupina) dokladu objednavek (053).</summary>
Public Enum CntrEnums_sAttach_Object
    ''' <summary>Objednavka u dodavatele.</summary>
    sao_Obj_Order_Dodavatel = 100071
End Enum
