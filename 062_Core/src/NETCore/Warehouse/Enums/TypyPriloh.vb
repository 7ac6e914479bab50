Namespace NETCore.Warehouse.Enums
''' <summary>
''' Typy skladovych dokladu v DOKLADY_Prijemky.ID_Typ, ktere ukazuje seznam prijemek (009):
''' prijemka (DruhPohybu.Prijem) a prevod na sklad (DruhPohybu.PrevodNaSklad).
''' </summary>
Public Enum TypyPriloh
    Prijemka = DruhPohybu.Prijem
    Prevod = DruhPohybu.PrevodNaSklad
End Enum
End Namespace
