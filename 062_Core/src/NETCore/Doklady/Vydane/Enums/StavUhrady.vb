Namespace NETCore.Doklady.Vydane.Enums
''' <summary>
''' Stav uhrady vydanych dokladu, podle ktereho se nabizene doklady zuzuji; Vse nezuzuje.
''' </summary>
Public Enum StavUhrady
    Vse = -1
    NEZADAN = Vse
    Vsechny = Vse
End Enum
End Namespace
