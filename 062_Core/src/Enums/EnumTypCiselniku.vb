Namespace Enums
''' <summary>Sloupec polozky ciselniku, jak ho bere GetItem pri tisku stitku prejimky (009 Prijem_Prejimka): nazev merne jednotky.</summary>
Public Enum EnumTypCiselniku
    tcMerneJednotky = 1
End Enum
End Namespace
