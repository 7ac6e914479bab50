Namespace NETCore.Warehouse.Enums
''' <summary>
''' Druh prijmu (DOKLADY_Prijemky.ID_DruhPrijmu), jak ho cisluje Core.Shared.NETCore.Sklad.Enums.DruhPrijmu (038).
''' </summary>
Public Enum DruhPrijmu
    BeznyPrijem = 1
    VydejNaReklamaci = 9
    InventurniZapis = 11
    InterniPrevod = 12
    PrijemZVyroby = 13
    ''' <summary>Ostatni prijmy (rychly prijem 009), jako ostatni vydej (DruhVydeje.OstatniVydej 99).</summary>
    OstatniPrijmy = 99
End Enum
End Namespace
