Namespace NETCore.UI.Enums
''' <summary>Ciselniky, jak je jmenuje editor polozky ceniny (009 Polozka_Cenina, importuje Core.NETCore.UI): merne jednotky a sazby DPH.</summary>
Public Enum Ciselniky
    MJednotky = Global.Core.enums_CiselnikType.MernaJednotka
    DPH = Global.Core.Setting.Enums.SectionList.Ciselniky_SazbyDPH
End Enum
''' <summary>Sloupce polozky ciselniku mernych jednotek (Ciselnik.GetItem): format a maska mnozstvi.</summary>
Public Enum MJednotky
    FormatString = 4
    MaskInput = 5
End Enum
''' <summary>Druh pohybu polozky dokladu (DOKLADY_Polozky.ID_DruhPohybu): prijem.</summary>
Public Enum Pohyby
    Prijemka = Global.Core.NETCore.Warehouse.Enums.DruhPohybu.Prijemka
End Enum
''' <summary>Typ polozky ceniny (DOKLADY_Polozky.ID_Typ), jako Core.Shared Doklady.Enums.TypPolozky.Cenina.</summary>
Public Enum Typy_Dokladu
    CenovaNezadano = Global.Core.Shared.Doklady.Enums.TypPolozky.Cenina
End Enum
End Namespace
