Namespace Setting

    ''' <summary>Nastavení provozoven, středisek a skladů.</summary>
    Public Class SettingForProvozovnyStrediskaSklady

        ''' <summary>Adresa sídla firmy (GLOBAL_SidloFirmy), pod níž středisko relace vystupuje.</summary>
        Public Shared Function AdresaSidla(ByVal Session As Object) As Core.Shared.Setting.Structures.Adresa
            Return Prevest(Core.Shared.Sidla.Sidlo.AdresaSidla)
        End Function

        ''' <summary>Adresa provozovny IDProvozovna (PROVOZOVNY; je-li jako sidlo nebo neni zadana, adresa sidla).</summary>
        Public Shared Function AdresaProvozovny(ByVal Session As Object, ByVal IDProvozovna As Integer) As Core.Shared.Setting.Structures.Adresa
            Return Prevest(Core.Shared.Sidla.Sidlo.AdresaProvozovny(IDProvozovna))
        End Function

        Private Shared Function Prevest(ByVal s As InterfaceDefinition.RALMETECPartners.Adresa) As Core.Shared.Setting.Structures.Adresa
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

        ''' <summary>Sklad pro nedodane zbozi z prevodu chyb v dodavce (radek 90000001), -1 neni-li nastaven.</summary>
        Public Shared ReadOnly Property SkladNedodaneZbozi As Integer
            Get
                Return Globalni.ID(90000001)
            End Get
        End Property

        ''' <summary>Sklad pro neobjednane zbozi (radek 90000002), -1 neni-li nastaven.</summary>
        Public Shared ReadOnly Property SkladNeobjednaneZbozi As Integer
            Get
                Return Globalni.ID(90000002)
            End Get
        End Property

        ''' <summary>Sklad pro poskozene zbozi (radek 90000003), -1 neni-li nastaven.</summary>
        Public Shared ReadOnly Property SkladPoskozeneZbozi As Integer
            Get
                Return Globalni.ID(90000003)
            End Get
        End Property

        ''' <summary>Adresa provozovny IDProvozovna je stejna jako adresa sidla (PROVOZOVNY.ADR_JakoSidlo).</summary>
        Public Shared Function AdresaProvozovnyStejnaJakoSidlo(ByVal IDProvozovna As Integer) As Boolean
            Return Core.Shared.Sidla.Sidlo.AdresaProvozovnyStejnaJakoSidlo(IDProvozovna)
        End Function

        ''' <summary>Po prijmu dokladu na sklad nabidnout prevod chyb v dodavce (radek 90000004 = 1).</summary>
        Public Shared ReadOnly Property NabizetPrevodChybvDodavce As Boolean
            Get
                Return Globalni.CeleCislo(90000004) = 1
            End Get
        End Property

        ''' <summary>Prijem na sklad, ktery neni hlavni, je povolen (radek 90000005 = 1).</summary>
        Public Shared ReadOnly Property PovolitPrijemNaVedlejsiSklady As Boolean
            Get
                Return Globalni.CeleCislo(90000005) = 1
            End Get
        End Property

    End Class

End Namespace
