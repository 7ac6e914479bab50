Namespace NETCore.Warehouse.Enums
''' <summary>
''' Druh skladoveho pohybu (DOKLADY_Prijemky.ID_Typ): 1 prijemka, 2 vydejka (viz enumDoklady_Types).
''' </summary>
Public Enum DruhPohybu
    Prijemka = 1
    Vydejka = 2
End Enum
End Namespace
