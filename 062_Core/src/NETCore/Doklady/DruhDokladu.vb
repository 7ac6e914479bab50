Namespace NETCore.Doklady
''' <summary>Druhy prijatych zavazku (DOKLADY.ID_DruhDokladu), jak je rozlisuje zavazek mimo IS (009 ZavazekMimoIS).</summary>
Public Enum DruhDokladu
    idZavazkyObecne = Vydane.Enums.Druhy.Faktura
    idDobropis = Vydane.Enums.Druhy.DOB
    idOstatniDoklady = Vydane.Enums.Druhy.FakturaOstatni
End Enum
End Namespace
