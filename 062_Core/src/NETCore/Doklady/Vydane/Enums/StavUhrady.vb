Namespace NETCore.Doklady.Vydane.Enums
''' <summary>
''' Stav uhrady vydanych dokladu, podle ktereho se nabizene doklady zuzuji; Vse nezuzuje.
''' </summary>
Public Enum StavUhrady
    Vse = -1
    NEZADAN = Vse
    ''' <summary>Jen neuhrazene (DOKLADY.Je_Uhrazeno 0).</summary>
    Neuhrazeno = 0
    Neuhrazeny = 0
    ''' <summary>Jen uhrazene (DOKLADY.Je_Uhrazeno 1).</summary>
    Uhrazeno = 1
    Uhrazeny = 1
    Vsechny = Vse
End Enum
End Namespace
