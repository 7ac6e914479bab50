Namespace NETCore.Doklady.Prijate.Enums

    ''' <summary>Druhy přijatých dokladů (DOKLADY.ID_DruhDokladu), čísla jako Core.Shared Doklady.Enums.Druhy.</summary>
    Public Enum Druhy
        Nedefinovan = -1
        Faktura = 1
        Faktura_prijata = 1
        Dobropis_fa_prijata = 8
        OpravnyDanovyDoklad = 8
        Prijata_faktura = 1
    End Enum

    ''' <summary>Jak seznam prijatych dokladu ukazuje polozky (027 Add_Polozka).</summary>
    Public Enum TypZobrazeniPolozek
        Vse = 0
        Zbozi = 1
        PolozkaSkladova = Zbozi
    End Enum

    ''' <summary>Jak se prijaty doklad otevre (PCLDoklady.Open): normalne, nebo se v okne dodaciho
    ''' listu hned spusti import polozek z objednavek, ze souboru nebo carovych kodu.</summary>
    Public Enum OpenType
        Nedefinovano = -1
        Normal = 0
        FormDefault = 0
        BeginImport_Objednavky = 1
        BeginImport_XML = 2
        BeginImport_CarKod = 3
    End Enum

End Namespace
