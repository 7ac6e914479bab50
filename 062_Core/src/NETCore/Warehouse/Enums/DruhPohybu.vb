Namespace NETCore.Warehouse.Enums
''' <summary>
''' Druh skladoveho pohybu (DOKLADY_Prijemky.ID_Typ), jak ho cisluje Core.Shared.NETCore.Sklad.Enums.DruhPohybu (038).
''' </summary>
Public Enum DruhPohybu
    Prijem = 1
    Vydej = 2
    PrevodZeSkladu = 3
    PrevodNaSklad = 4
    Prijemka = 1
    Vydejka = 2
End Enum
End Namespace
