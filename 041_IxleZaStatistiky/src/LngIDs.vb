''' <summary>
''' Keys of Translator.LocalizedString by name, as telefony_PrihlaseniOperatori names them.
''' </summary>
Public Enum LngIDs
    sPrihlaseniuzivateleLogDatum = 310
    sPrihlaseniuzivateleLogPocetVeSkupine = 311
    sPrihlaseniuzivateleLogPocetVeSkupine_Popis = 312
    sPrihlaseniuzivateleLogPocetNaLince = 313
    sPrihlaseniuzivateleLogPocetNaLince_Popis = 314
    sSystemDateFormat = 365
End Enum
