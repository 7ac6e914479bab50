Namespace NETCore.Ciselniky
''' <summary>
''' Ciselniky personalistiky (a_Ciselnik_Seznam_Ciselniku.ID), ktere pracovni pomer nabizi.
''' </summary>
Public Enum enums_Ciselnik_Druh
    Druh_Pracovniho_Pomeru = 34001
    Druh_Odmeny_Funkce = 34002
    Jednotky_Casu_Ukoly = 34003
    Rozvazaci_Duvody = 34004
    Platova_Trida = 34005
    Druh_Pracovniho_Stavu = 34006
End Enum
End Namespace
