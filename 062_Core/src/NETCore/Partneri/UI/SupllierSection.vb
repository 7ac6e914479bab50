Namespace NETCore.Partneri.UI
''' <summary>
''' Zalozka, na ktere se otevre nastaveni dodavatele (FrmNastaveniDodavatele).
''' </summary>
Public Enum SupllierSection
    Základní
    Nástroje
    Ceník
    CenikOE
    Statistiky
    Množstevní_ceny
    Grafy_reakce_dodávek
    EDI
    OtherSettings
    PriceListEP
    NastaveniProCenovePortaly
    Minicross
End Enum
End Namespace
