Namespace Setting

    ''' <summary>Nastavení provozoven, středisek a skladů.</summary>
    Public Class SettingForProvozovnyStrediskaSklady

        ''' <summary>Adresa sídla firmy (GLOBAL_SidloFirmy), pod níž středisko relace vystupuje.</summary>
        Public Shared Function AdresaSidla(ByVal Session As Object) As Core.Shared.Setting.Structures.Adresa
            Dim s As InterfaceDefinition.RALMETECPartners.Adresa = Core.Shared.Sidla.Sidlo.AdresaSidla
            Dim a As New Core.Shared.Setting.Structures.Adresa
            a.Nazev = s.Nazev
            a.AdrUlice = s.AdrUlice
            a.AdrMesto = s.AdrMesto
            a.AdrPSC = s.AdrPSC
            a.AdrOkres = s.AdrOkres
            a.AdrKraj = s.AdrKraj
            a.AdrStat = s.AdrStat
            a.AdrStatZkratka = s.AdrStatZkratka
            a.AdrIDStat = s.AdrIDStat
            a.AdrTelefon = s.AdrTelefon
            a.AdrFax = s.AdrFax
            a.AdrMobil = s.AdrMobil
            a.AdrEmail = s.AdrEmail
            a.AdrWww = s.AdrWww
            a.ICO = s.ICO
            a.DIC = s.DIC
            a.DIC2 = s.DIC2
            a.PlatceDPH = s.PlatceDPH
            Return a
        End Function

    End Class

End Namespace
