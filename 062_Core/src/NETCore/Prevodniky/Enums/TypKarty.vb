Namespace NETCore.Prevodniky.Enums
''' <summary>
''' Typ karty v rozkladu (CROSS_Rozklady.ID_Typ_Celek, ID_Typ_Dil): skupina (vlastni cislo) nebo
''' OE cislo vyrobce.
''' </summary>
Public Enum TypKarty
    _NA = -1
    Skupina = 1
    OEM = 2
End Enum
End Namespace
