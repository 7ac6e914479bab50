Namespace NETCore.Doklady.Vydane.Enums
''' <summary>
''' Stav uhrady vydanych dokladu, podle ktereho se nabizene doklady zuzuji; Vse nezuzuje.
''' </summary>
Public Enum StavUhrady
    Vse = -1
    NEZADAN = Vse
    ''' <summary>Neuhrazene doklady (DOKLADY.Je_Uhrazeno 0 nebo prazdne).</summary>
    Neuhrazeno = 0
    ''' <summary>Uhrazene doklady (DOKLADY.Je_Uhrazeno 1).</summary>
    Uhrazeno = 1
End Enum
End Namespace
