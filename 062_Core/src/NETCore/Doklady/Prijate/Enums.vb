Namespace NETCore.Doklady.Prijate.Enums

    ''' <summary>Druhy přijatých dokladů (DOKLADY.ID_DruhDokladu), čísla jako Core.Shared Doklady.Enums.Druhy.</summary>
    Public Enum Druhy
        Nedefinovan = -1
        Faktura = 1
        Faktura_prijata = 1
        Dobropis_fa_prijata = 8
        OpravnyDanovyDoklad = 8
    End Enum

End Namespace
