Namespace NETCore.Doklady
''' <summary>Druhy prijatych zavazku (DOKLADY.ID_DruhDokladu), jak je rozlisuje zavazek mimo IS (009 ZavazekMimoIS).</summary>
Public Enum DruhDokladu
    idZavazkyObecne = Vydane.Enums.Druhy.Faktura
    idDobropis = Vydane.Enums.Druhy.DOB
    idOstatniDoklady = Vydane.Enums.Druhy.FakturaOstatni
End Enum
End Namespace

Namespace NETCore
''' <summary>Druhy dokladu (DOKLADY.ID_DruhDokladu), jak je cte rozpis castek dokladu (009 frmPriceInfo).</summary>
Public Class TypDokladu
    Public Enum DruhyDokladu
        Faktury = Doklady.Vydane.Enums.Druhy.Faktura
        DobropisFaktury = Doklady.Vydane.Enums.Druhy.DOB
        ''' <summary>Penalizacni faktura.</summary>
        Pokuta_ = 171
    End Enum
End Class
End Namespace

Namespace NETCore
''' <summary>Typ objednavky (OBJEDNAVKY.ID_Typ), jak jej cte import polozek z objednavek (009 ImportObjednavek).</summary>
Public Enum ITypDokladu
    Objednavka = Objednavky.Enums.TypObjednavky.Vydana
End Enum
End Namespace
