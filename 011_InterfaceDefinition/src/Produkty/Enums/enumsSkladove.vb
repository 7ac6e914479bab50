' Choices for card type, stock level, price control, supplier type and search field, most with -1
' for unknown.
Namespace Produkty.Enums
    Public Enum TypKarty
        _unknown = -1
        Produkt = 1
        Sluzba = 2
        PodporaProdeje = 3
        Vyrobek = 4
        OznaceniProduktu = 5
        Produkt_Zbozi_Netiskne = 6
    End Enum

    Public Enum UrovenSkladu
        _unknown = -1
        ProduktovaSkupina = 1
        ProduktovaPodskupina = 2
        Sortiment = 3
        Nazev = 4
        Vyrobce = 5
        ''' <summary>
        ''' [Global] shares -1 with _unknown, so a stored -1 cannot tell the two apart, and turning
        ''' it into text may give either name.
        ''' </summary>
        [Global] = -1 ' pravidlo pro vsechny skupiny (ID_Skupina=-1)
    End Enum

    Public Enum ZpusobRizeniCeny
        _unknown = -1
        Vlastni = 1
        PodleRidicihoDodavatele = 2
        PodleRidiciKarty = 3
    End Enum

    ''' <summary>
    ''' Numbering starts at 2; 1 has no name.
    ''' </summary>
    Public Enum SupplierType
        _unknown = -1
        Individual = 2
        Slave = 3
    End Enum

    Public Enum FindOptions As Integer
        ProductCode = 1
        ProductName = 2
        ProductBrand = 3
        All = 9
    End Enum
End Namespace
