Namespace NETCore.Pokladna.Enums
''' <summary>
''' Druh pohybu pokladniho dokladu; hodnota je DOKLADY_PrijmoveDoklady.ID_Druh (1 prijem, 2 vydej,
''' 4 prevod mezi pokladnami, 6 kontrola, 9 pocatecni stav). Vice jmen pro tentyz druh pouzivaji
''' ruzne casti programu.
''' </summary>
Public Enum TypPohybu
    Prijem = 1
    PrijmovySeznam = 1
    PrijemDoPokladny = 1
    Vydej = 2
    Vydaj = 2
    Výdej = 2
    VydajovySeznam = 2
    Prevod = 4
    PrevodDo = 4
    PocatecniStav = 9
End Enum
End Namespace
