Namespace NETCore.Banka.Prikazy
''' <summary>
''' Export prikazu k uhrade (BANKA_Prikazy) do souboru Komercni banky (ve dvou variantach). Varianta
''' True (APO GPC) zapise tuzemsky prikaz ve standardnim formatu ABO (.kpc, kodovani windows-1250,
''' radky CRLF): hlavicka UHL1 (datum, nazev firmy ze sidla, cislo klienta, interval a kody nulove),
''' ucetni soubor "1 1501" (cislo souboru, kod banky), skupina "2" s uctem prikazu
''' (GLOBAL_BankovniUcty), souctem v halerich a datem splatnosti, radek za kazdou polozku
''' (BANKA_Prikazy_Polozky) a konce "3 +" a "5 +". Format varianty False (eFactoring) zadny soubor
''' projektu neukazuje, proto zde neni napsan: export oznami, ze format neni k dispozici.
''' </summary>
Public Class KomercniBanka
    Public Shared Sub ExportPrikazu(ByVal IDPrikaz As Integer, ByVal Soubor As String, ByVal Varianta As Boolean)
        If Not Varianta Then Throw New NotSupportedException("Formát exportu příkazů pro Komerční banku (eFactoring) není k dispozici.")
        Dim p As DataRow = Database.Tabulka("SELECT Datum_Splatnost, isnull(ID_Ucet,-1) AS ID_Ucet FROM BANKA_Prikazy WHERE ID=@ID", "@ID", IDPrikaz).Rows(0)
        Dim Zdroj As Setting.Structures.BankUcet = Setting.SettingForBankaPokladnaUhrady.DetailBankovnihoUctu(CInt(p("ID_Ucet")))
        Dim KodBanky As String = Utils.UtilsString.ExtractNumbers(Zdroj.KodBanky).PadLeft(4, "0"c)
        Dim Polozky As DataTable = Database.Tabulka("SELECT Cil_Ucet_Predcisli, Cil_Ucet_Cislo, Cil_Ucet_KodBanky, isnull(Castka,0) AS Castka, VariabilniSymbol, KonstantniSymbol, SpecifickySymbol, ZpravaPrijemci FROM BANKA_Prikazy_Polozky WHERE ID_Prikaz=@ID ORDER BY ID", "@ID", IDPrikaz)

        Dim Radky As New System.Text.StringBuilder
        Dim Soucet As Long = 0
        For Each r As DataRow In Polozky.Rows
            Dim Halere As Long = CLng(Math.Round(CDbl(r("Castka")) * 100))
            Soucet += Halere
            Dim Radek As String = Ucet(r("Cil_Ucet_Predcisli") & "", r("Cil_Ucet_Cislo") & "") & " " & Halere & " " & Cislo(r("VariabilniSymbol") & "") & " " &
                Utils.UtilsString.ExtractNumbers(r("Cil_Ucet_KodBanky") & "").PadLeft(4, "0"c) & Cislo(r("KonstantniSymbol") & "").PadLeft(4, "0"c) & " " & Cislo(r("SpecifickySymbol") & "")
            Dim Zprava As String = Trim(r("ZpravaPrijemci") & "")
            If Zprava.Length > 0 Then Radek &= " AV:" & Strings.Left(Zprava, 35)
            Radky.Append(Radek & vbCrLf)
        Next

        ' Hlavicka: datum DDMMRR, nazev klienta na 20 znaku, cislo klienta (10), interval souboru
        ' 001-999, pevny a tajny kod (nulove, banka je zde neprideluje).
        Dim Obsah As New System.Text.StringBuilder
        Obsah.Append("UHL1" & Today.ToString("ddMMyy") & Strings.Left(Trim(Core.[Shared].Sidla.Sidlo.AdresaSidla.Nazev & ""), 20).PadRight(20) & "0000000000" & "001999" & "000000000000" & vbCrLf)
        ' Ucetni soubor: prikazy k uhrade (1501), cislo souboru (poradi v intervalu a ucetni soubor 001), kod banky.
        Obsah.Append("1 1501 " & Utils.UtilsNumeric.FormatLong(IDPrikaz Mod 999 + 1, 3) & "001 " & KodBanky & vbCrLf)
        Obsah.Append("2 " & Ucet(Zdroj.Ucet_Predcisli, Zdroj.Ucet_Cislo) & " " & Soucet & " " & CDate(p("Datum_Splatnost")).ToString("ddMMyy") & vbCrLf)
        Obsah.Append(Radky.ToString)
        Obsah.Append("3 +" & vbCrLf & "5 +" & vbCrLf)
        System.IO.File.WriteAllText(Soubor, Obsah.ToString, System.Text.Encoding.GetEncoding(1250))
    End Sub

    ''' <summary>Ucet ve tvaru ABO: predcisli-cislo, bez predcisli jen cislo.</summary>
    Private Shared Function Ucet(ByVal Predcisli As String, ByVal CisloUctu As String) As String
        Dim p As String = Cislo(Predcisli)
        Return If(p = "0", "", p & "-") & Cislo(CisloUctu)
    End Function

    ''' <summary>Jen cislice bez nul na zacatku; prazdne je "0".</summary>
    Private Shared Function Cislo(ByVal Text As String) As String
        Dim s As String = Utils.UtilsString.ExtractNumbers(Text).TrimStart("0"c)
        Return If(s.Length = 0, "0", s)
    End Function
End Class
End Namespace
