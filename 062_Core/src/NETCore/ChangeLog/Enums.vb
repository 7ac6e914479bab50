Namespace NETCore.ChangeLog.Enums
''' <summary>Druhy zaznamu v zaznamu zmen (jak je jmenuji vydane doklady a jejich polozky).</summary>
Public Enum RecordTypes
    NotSet = -1
    Doklady = 1
    DokladyVydane = 1
    Doklady_Vydane = 1
    Faktura = 1
    Paragon = 1
    StornoDokladyVydane = 2
    Doklady_Polozky = 3
    DokladPolozkaZbozi = 3
    Polozky_Doklady_Vydane = 3
    Sluzby = 3
    Vydej = 4
    Vydejka = 4
    VydejkaPolozka = 5
    ''' <summary>Pokladni doklad (SYSTEM_ChangeLog.RecordType 17).</summary>
    PokladniDoklad = 17
    ''' <summary>Objednavka u dodavatele (053).</summary>
    Objednavka_Dodavatel = 20
    ''' <summary>Textova polozka nabidky odberateli (036).</summary>
    NEW_NABIDKY_POLOZKA = 36
    ''' <summary>Polozka zbozi nabidky odberateli (036), s cenou z ceniku.</summary>
    _CeníkPoložky = 37
    ''' <summary>Skladova prijemka (009, DOKLADY_Prijemky).</summary>
    Prijemka = 90
    ''' <summary>Objednavka odberatele a jeji polozka (053); polozka vydaneho dokladu.</summary>
    Objednavka_Odberatel = 130
    Objednavky_Polozka = 131
    ItemOfOrder = 131
    Doklady_Vydane_Polozky = 3
End Enum
End Namespace
