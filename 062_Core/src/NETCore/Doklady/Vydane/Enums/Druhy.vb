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
End Enum
End Namespace
