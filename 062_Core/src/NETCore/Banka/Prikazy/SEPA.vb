Imports System.Xml.Linq

Namespace NETCore.Banka.Prikazy
''' <summary>
''' Export prikazu k uhrade (BANKA_Prikazy) jako SEPA prevod ve formatu ISO 20022 pain.001.001.03
''' (XML, UTF-8), spolecny pro TatraBanka, VUBBanka a CSOBBanka_SEPA: hlavicka s poctem polozek a
''' kontrolnim souctem, jedna platba z uctu prikazu (GLOBAL_BankovniUcty: IBAN, Swift) k datu
''' splatnosti se stejnym poctem a souctem a za kazdou polozku (BANKA_Prikazy_Polozky) prevod: castka
''' v mene polozky, prijemce a jeho ucet jako cesky IBAN, symboly (/VS/…/SS/…/KS/…) v EndToEndId a
''' zprava prijemci.
''' </summary>
Public Class SEPA
    Public Shared Sub ExportPrikazu(ByVal IDPrikaz As Integer, ByVal Soubor As String)
        Dim p As DataRow = Database.Tabulka("SELECT Datum_Splatnost, isnull(ID_Ucet,-1) AS ID_Ucet FROM BANKA_Prikazy WHERE ID=@ID", "@ID", IDPrikaz).Rows(0)
        Dim Zdroj As Setting.Structures.BankUcet = Setting.SettingForBankaPokladnaUhrady.DetailBankovnihoUctu(CInt(p("ID_Ucet")))
        Dim Polozky As DataTable = Database.Tabulka("SELECT K.NazevFirmy, P.Cil_Ucet_Predcisli, P.Cil_Ucet_Cislo, P.Cil_Ucet_KodBanky, isnull(P.Castka,0) AS Castka, P.Mena, P.VariabilniSymbol, P.KonstantniSymbol, P.SpecifickySymbol, P.ZpravaPrijemci " &
                                                    "FROM BANKA_Prikazy_Polozky P LEFT JOIN SYSTEM_Kontakty K ON K.ID=P.ID_Kontakt WHERE P.ID_Prikaz=@ID ORDER BY P.ID", "@ID", IDPrikaz)
        Dim ns As XNamespace = "urn:iso:std:iso:20022:tech:xsd:pain.001.001.03"
        Dim Inv As Globalization.CultureInfo = Globalization.CultureInfo.InvariantCulture
        Dim Firma As String = Strings.Left(Trim(Core.[Shared].Sidla.Sidlo.AdresaSidla.Nazev & ""), 70)

        Dim Prevody As New List(Of XElement)
        Dim Soucet As Decimal = 0
        For Each r As DataRow In Polozky.Rows
            Dim Castka As Decimal = Math.Round(CDec(r("Castka")), 2)
            Soucet += Castka
            Dim Zprava As String = Trim(r("ZpravaPrijemci") & "")
            Prevody.Add(New XElement(ns + "CdtTrfTxInf",
                New XElement(ns + "PmtId", New XElement(ns + "EndToEndId", Symboly(r))),
                New XElement(ns + "Amt", New XElement(ns + "InstdAmt", New XAttribute("Ccy", Trim(r("Mena") & "")), Castka.ToString("0.00", Inv))),
                New XElement(ns + "Cdtr", New XElement(ns + "Nm", Strings.Left(Trim(r("NazevFirmy") & ""), 70))),
                New XElement(ns + "CdtrAcct", New XElement(ns + "Id", New XElement(ns + "IBAN", Iban(r("Cil_Ucet_Predcisli") & "", r("Cil_Ucet_Cislo") & "", r("Cil_Ucet_KodBanky") & "")))),
                If(Zprava.Length > 0, New XElement(ns + "RmtInf", New XElement(ns + "Ustrd", Zprava)), Nothing)))
        Next

        Dim Pocet As String = Polozky.Rows.Count.ToString
        Dim Kontrola As String = Soucet.ToString("0.00", Inv)
        Dim Dokument As New XDocument(New XDeclaration("1.0", "UTF-8", Nothing),
            New XElement(ns + "Document", New XElement(ns + "CstmrCdtTrfInitn",
                New XElement(ns + "GrpHdr",
                    New XElement(ns + "MsgId", "PRIKAZ-" & IDPrikaz & "-" & Now.ToString("yyyyMMddHHmmss")),
                    New XElement(ns + "CreDtTm", Now.ToString("yyyy-MM-ddTHH:mm:ss", Inv)),
                    New XElement(ns + "NbOfTxs", Pocet),
                    New XElement(ns + "CtrlSum", Kontrola),
                    New XElement(ns + "InitgPty", New XElement(ns + "Nm", Firma))),
                New XElement(ns + "PmtInf",
                    New XElement(ns + "PmtInfId", "PRIKAZ-" & IDPrikaz),
                    New XElement(ns + "PmtMtd", "TRF"),
                    New XElement(ns + "NbOfTxs", Pocet),
                    New XElement(ns + "CtrlSum", Kontrola),
                    New XElement(ns + "ReqdExctnDt", CDate(p("Datum_Splatnost")).ToString("yyyy-MM-dd", Inv)),
                    New XElement(ns + "Dbtr", New XElement(ns + "Nm", Firma)),
                    New XElement(ns + "DbtrAcct", New XElement(ns + "Id", New XElement(ns + "IBAN", Zdroj.num_IBAN.Replace(" ", "")))),
                    New XElement(ns + "DbtrAgt", New XElement(ns + "FinInstnId", New XElement(ns + "BIC", Zdroj.num_Swift.Replace(" ", "")))),
                    Prevody))))
        Using w As New System.IO.StreamWriter(Soubor, False, New System.Text.UTF8Encoding(False))
            Dokument.Save(w)
        End Using
    End Sub

    ''' <summary>
    ''' Cesky IBAN uctu predcisli-cislo/kod banky: CZ, dve kontrolni cislice (98 - zbytek po deleni 97
    ''' cisla z kodu banky, predcisli a cisla uctu na 4, 6 a 10 cislic a CZ00 jako 123500) a ty cislice.
    ''' </summary>
    Private Shared Function Iban(ByVal Predcisli As String, ByVal CisloUctu As String, ByVal KodBanky As String) As String
        Dim Bban As String = Utils.UtilsString.ExtractNumbers(KodBanky).PadLeft(4, "0"c) & Utils.UtilsString.ExtractNumbers(Predcisli).PadLeft(6, "0"c) & Utils.UtilsString.ExtractNumbers(CisloUctu).PadLeft(10, "0"c)
        Dim Zbytek As Integer = 0
        For Each c As Char In Bban & "123500"
            Zbytek = (Zbytek * 10 + AscW(c) - AscW("0"c)) Mod 97
        Next
        Return "CZ" & (98 - Zbytek).ToString("00") & Bban
    End Function

    ''' <summary>Vyplnene symboly polozky jako /VS/cislo/SS/cislo/KS/cislo (nejvyse 35 znaku), bez nich NOTPROVIDED.</summary>
    Private Shared Function Symboly(ByVal r As DataRow) As String
        Dim s As String = ""
        For Each Sloupec As String In {"VariabilniSymbol", "SpecifickySymbol", "KonstantniSymbol"}
            Dim Cislo As String = Utils.UtilsString.ExtractNumbers(r(Sloupec) & "")
            If Cislo.Length > 0 Then s &= "/" & Sloupec.Substring(0, 1) & "S/" & Cislo
        Next
        Return If(s.Length = 0, "NOTPROVIDED", Strings.Left(s, 35))
    End Function
End Class
End Namespace
