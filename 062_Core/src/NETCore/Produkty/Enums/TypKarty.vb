Namespace NETCore.Produkty.Enums
''' <summary>
''' Typ karty produktu (SKLAD_Produkty.ID_Typ), s hodnotami InterfaceDefinition.Produkty.Enums.TypKarty
''' (011); Vyrobci_skupiny je skupina zalozena z cisla vyrobce.
''' </summary>
Public Enum TypKarty
    _unknown = -1
    Produkt = 1
    Vyrobci_skupiny = 7
    ''' <summary>Karta zbozi (produkt).</summary>
    Zbozi = Produkt
    ''' <summary>Ostatni (nezbozove) karty ve strukture skladu.</summary>
    OstatniKarty = 2
    ''' <summary>Karta skupiny (022 Karta_Skupiny) a karta sluzby (022 Karta_Sluzba).</summary>
    Skupina = Produkt
    Sluzba = 2
    ''' <summary>Skladova karta (zbozi), jak ji jmenuje editor polozky kosiku (016 Frm_Akce).</summary>
    Sklad = Produkt
End Enum
End Namespace
