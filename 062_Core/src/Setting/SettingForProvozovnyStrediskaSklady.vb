Namespace Setting
''' <summary>
''' Nastaveni provozoven, stredisek a skladu: adresa sidla firmy (GLOBAL_SidloFirmy, radek 1),
''' jak ji ctou tiskove sestavy DPH.
''' </summary>
Public Class SettingForProvozovnyStrediskaSklady

    ''' <summary>Adresa sidla firmy; bez radku prazdna adresa.</summary>
    Public Shared Function AdresaSidla(ByVal SessionInfo As Object) As Core.[Shared].Setting.Structures.Adresa
        Dim a As New Core.[Shared].Setting.Structures.Adresa
        Dim s = Core.[Shared].Sidla.Sidlo.AdresaSidla
        a.Nazev = s.Nazev : a.AdrUlice = s.AdrUlice : a.AdrMesto = s.AdrMesto : a.AdrPSC = s.AdrPSC
        a.AdrOkres = s.AdrOkres : a.AdrKraj = s.AdrKraj : a.AdrStat = s.AdrStat : a.AdrIDStat = s.AdrIDStat
        a.AdrTelefon = s.AdrTelefon : a.AdrFax = s.AdrFax : a.AdrMobil = s.AdrMobil : a.AdrEmail = s.AdrEmail
        a.AdrWww = s.AdrWww : a.ICO = s.ICO : a.DIC = s.DIC : a.DIC2 = s.DIC2 : a.PlatceDPH = s.PlatceDPH
        a.SpisZnacka1 = s.SpisZnacka1 : a.SpisZnacka2 = s.SpisZnacka2 : a.SpisZnacka3 = s.SpisZnacka3
        Return a
    End Function
End Class
End Namespace
