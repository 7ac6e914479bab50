Namespace NETCore.Produkty.Enums
''' <summary>
''' Uroven struktury skladu (ID_Skupina_Typ v SYSTEM_Kontakty_Ceny a SYSTEM_Kontakty_Ceny_Marze), s hodnotami
''' Core.Shared.NETCore.Produkty.Enums.UrovenSkladu (038): skupina 1, podskupina 2, sortiment 3; Nic (-1) je
''' cela struktura dodavatele.
''' </summary>
Public Enum UrovenSkladu
    Nic = -1
    Skupina = 1
    Podskupina = 2
    Sortiment = 3
    Skupiny = 1
    Podskupiny = 2
    Sortimenty = 3
    Group_1 = 1
    Subgroup_2 = 2
    Subgroup_3 = 3
    Cela_skupina = -1
    Jedna = 1
    Dve = 2
End Enum
End Namespace
