Namespace NETCore.Partneri.Enums
''' <summary>
''' Stav karty partnera pro filtry seznamu: -1 bez filtru (vychozi stav, vse), 1 platne (aktivni,
''' neni archivovana), 2 pozastavene (SYSTEM_Kontakty.ID_Status), 3 archivovane (Archivace=1).
''' </summary>
Public Enum StavKarty
    Je_ve_vychozim_stavu = -1
    Vse = -1
    Both = -1
    Platne = 1
    Aktivni = 1
    Pozastavene = 2
    Neaktivni = 2
    Archivovane = 3
End Enum
End Namespace
