''' <summary>Jak byla cena produktu naposled zmenena (SKLAD_Produkty_Ceny.Zmena_Zpusob).</summary>
Public Enum eZmenyZpusob
    zzAutomatickeStazeni = 1
    zzManualniEditaceUzivatelem = 2
End Enum
