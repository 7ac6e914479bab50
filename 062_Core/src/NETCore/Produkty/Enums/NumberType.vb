Namespace NETCore.Produkty.Enums
''' <summary>
''' Typ cisla, k nemuz patri vlastnost (CROSS_Vlastnosti.ID_Produkt_Typ): vlastni cislo (produkt)
''' nebo cislo vyrobce (OE).
''' </summary>
Public Enum NumberType
    _NA = -1
    Produkt = 1
    Number = 2
End Enum
End Namespace
