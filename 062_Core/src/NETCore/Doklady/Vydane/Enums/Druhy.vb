Namespace NETCore.Doklady.Vydane.Enums
''' <summary>
''' Druh vydaneho dokladu (faktura, paragon); oba zapisy jmen, jak je casti pisou.
''' </summary>
Public Enum Druhy
    Neznamy = 0
    Faktura = 1
    FA = 1
    Paragon = 2
    PP = 2
    ''' <summary>Druhy dokladu, ktere cte ucetnictvi (028, nastroje preuctovani); Factoring jako v 038.</summary>
    PrijateDoklady = 3
    PrijataPlatba = 4
    ApplikacniList = 5
    Factoring = 15559
End Enum

''' <summary>
''' Typ dokladu (DOKLADY.ID_TypDokladu): 1 prijaty, 2 vydany (jako Core.Shared.Doklady.Enums.Typy).
''' </summary>
Public Enum Typy
    Prijate = 1
    Vydane = 2
End Enum

''' <summary>Vychozi tiskopisy vydanych dokladu (NETCore.Documents.Settings.Printing.IDBaseReport).</summary>
Public Enum VychoziTiskopisy
    AB_DodaciList = 1
End Enum
End Namespace
