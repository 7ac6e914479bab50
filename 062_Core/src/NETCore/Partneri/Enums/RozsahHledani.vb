Namespace NETCore.Partneri.Enums
''' <summary>
''' Rozsah hledani v seznamu partneru: -1 vsude, jinak ve kterych polich se hleda.
''' </summary>
Public Enum RozsahHledani
    Vse = -1
    ''' <summary>Jen nazev firmy.</summary>
    Firma = 1
    NazevFirmy = 1
    Firma_ZkratkaFirmy = 2
    Firma_ZkratkaFirmy_ICO = 3
    Firma_ZkratkaFirmy_Adresa = 4
    Firma_Zkratka_Adresa_ICO_Poznamka = 5
    Firma_ZkratkaFirmy_Adresa_Stat_ICO = 6
    ''' <summary>Nazev provozovny.</summary>
    Provozovna = 7
End Enum
End Namespace
