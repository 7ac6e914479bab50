' Parses a CitiBank Czech CSV export in two passes over the same file: the first 15 values form
' the statement header and fill a Vypis, and each later group of 45 values forms one transaction
' that becomes a Polozka. Both functions use the legacy VB file API, where Input returns one
' comma- or newline-delimited value per call, so counters of values, not of text lines, decide
' where the header and each record start. GetPolozky copies the currency from the Vypis, so
' GetVypis must fill that Vypis first. Errors are caught and reported as Chyba instead of being
' thrown.
Imports Ixleza.Controls
Imports System.Windows.Forms
Imports System.Runtime.InteropServices.Marshal
Imports Core.NETCore
Imports Core.NETCore.Database

Partial Public Class BankParser
#Region "Fces vypisu"
#Region "CitiBank_CR"

    ''' <summary>
    ''' Fills the statement header from the first 15 values of the file and ignores everything after
    ''' them; returns Chyba when the file holds fewer than 15 values.
    ''' </summary>
    Public Shared Function GetVypis_CitiBank_CZ_csv_Ver1(ByVal Soubor As String, ByVal Vypis As IxleZa.Banka.Vypis) As IxleZa.Banka.BankParser.ErrRetCode
        Try
            Dim radka As String = ""
            Dim obsah As String = ""
            Dim PoleRadkaCsv As Object

            Dim iRadkaCSV As Integer = 1
            Dim iCitac As Integer = 1

            ' File number 1 is fixed in both functions, so they must not have the file open at the
            ' same time.
            FileOpen(1, Soubor, OpenMode.Input)
            Do While Not EOF(1)
                ' Input reads a single delimited value, so iRadkaCSV counts values and a header
                ' value may come from any text line.
                Input(1, radka) ' Read line into variable. 
                'CItiBank zalamuje polozky - je zapotreby to spravit
                If iRadkaCSV < 15 Then
                    ' Values 1 to 14 end with a pipe and value 15 gets none, so the later Split
                    ' returns exactly indexes 0 to 14, one per header value.
                    obsah = obsah & radka & "|"
                ElseIf iRadkaCSV = 15 Then
                    obsah = obsah & radka
                    obsah = Trim(obsah)
                    If Len(obsah) > 0 Then
                        PoleRadkaCsv = Split(obsah, "|")
                        With Vypis
                            .DatumPocatek = GetDatum1(Trim(PoleRadkaCsv(4)))
                            .DatumKonec = GetDatum1(Trim(PoleRadkaCsv(5)))
                            .ZustatekPocatek = cSysnum(Trim(PoleRadkaCsv(6)))
                            .ZustatekKonec = cSysnum(Trim(PoleRadkaCsv(8)))
                            .UcetCislo = Trim(PoleRadkaCsv(1))
                            .UcetNazev = Trim(PoleRadkaCsv(2))
                            ' The currency is not read from the file; it is looked up from the
                            ' account number set just above, so UcetCislo must be assigned first.
                            .Mena = WorldRegions.Currency.Currency(BankovniUcty.InterniUcty.IDMena(.UcetCislo))
                            .ZustatekPocatekZnak = Trim(PoleRadkaCsv(7))
                            .ZustatekKonecZnak = Trim(PoleRadkaCsv(9))
                            ' Here Val converts the text before cSysnum, unlike the balances; Val
                            ' stops at the first character it cannot read and takes only a dot as
                            ' decimal point, so "1500.75 CZK" gives 1500.75.
                            .ObratDebet = cSysnum(Val(Trim((PoleRadkaCsv(10)))))
                            .ObratDebetPocetPolozek = Val(Trim((PoleRadkaCsv(11))))
                            .ObratKredit = cSysnum(Trim(PoleRadkaCsv(12)))
                            .ObratKreditPocetPolozek = Val(Trim((PoleRadkaCsv(13))))
                            .Zustatek = cSysnum(Val(Trim(PoleRadkaCsv(14))))
                        End With
                    End If
                End If

                iRadkaCSV = iRadkaCSV + 1
                radka = ""
            Loop

            FileClose(1)
            ' After n values the counter is n + 1, so 14 values leave it at 15 and give Chyba,
            ' while 15 values leave it at 16 and give Nacten.
            If iRadkaCSV <= 15 Then Return ErrRetCode.Chyba
            Return ErrRetCode.Nacten
        Catch ex As Exception
            ' Closes file number 1 even when FileOpen itself failed.
            FileClose(1)
            Return ErrRetCode.Chyba
        End Try
    End Function

    ''' <summary>
    ''' Skips the 15 header values and turns each following run of 45 values into a Polozka added to
    ''' Polozky, taking the currency from vypis.
    ''' </summary>
    Public Shared Function GetPolozky_CitiBank_CZ_csv_Ver1(ByVal Soubor As String, ByVal Polozky As IxleZa.Banka.Polozky, ByVal vypis As IxleZa.Banka.Vypis) As IxleZa.Banka.BankParser.ErrRetCode
        Try
            Dim radka As String = ""
            Dim obsah As String = ""
            Dim radkaCSV As String = ""
            Dim radkaCSV2 As Array
            Dim polozka As Polozka

            Dim iRadkaCSV As Integer = 1
            Dim iCitac As Integer = 1

            FileOpen(1, Soubor, OpenMode.Input)
            Do While Not EOF(1)
                Input(1, radka) ' Read line into variable. 
                ' CItiBank zalamuje polozky - je zapotreby to spravit
                If iRadkaCSV < 15 Then
                    obsah &= radka & "|"
                ElseIf iRadkaCSV = 15 Then

                ElseIf iRadkaCSV > 15 Then
                    ' iCitac starts at 1 with the 16th value, so the 45th value of every record
                    ' gives Mod 45 = 0; for example the 60th value in the file has iCitac 45 and
                    ' closes the first record.
                    If iCitac Mod 45 = 0 Then
                        radkaCSV = radkaCSV & radka
                        ' The leading separator puts field k of the record at index k (1 to 45). Indexes
                        ' 19, 20 and 45 are not read.
                        radkaCSV2 = Split(vbNullChar & radkaCSV, vbNullChar)
                        polozka = New Polozka()

                        With polozka
                            .IDTypTransakce = Val(Trim(radkaCSV2(1) & ""))
                            .UcetCislo = Trim(radkaCSV2(2) & "")
                            .ReferencePrikazu = Trim(radkaCSV2(3) & "")
                            .ReferenceBanky = Trim(radkaCSV2(4) & "")
                            .DatumSplatnost = GetDatum1(Trim(radkaCSV2(5) & ""))
                            .Castka = cSysnum(Val(Trim(radkaCSV2(6) & "")))

                            .IDUcetniKod = Val(Trim(radkaCSV2(7) & ""))
                            .UctuProtistranaPredcisli = Trim(radkaCSV2(8) & "")
                            .UcetProtistranaCislo = Trim(radkaCSV2(9) & "")
                            .UcetProtistranaKodBanky = Trim(radkaCSV2(10) & "")
                            .SymbolKonstantni = Val(radkaCSV2(11) & "")
                            .SymbolVariabilni = Val(Trim(radkaCSV2(12) & ""))
                            .SymbolSpecificky = Val(radkaCSV2(13) & "")
                            .NazevPlatce = Trim(radkaCSV2(14) & "")
                            .ZpravaPrijemci_1 = Trim(radkaCSV2(15) & "")
                            .ZpravaPrijemci_2 = Trim(radkaCSV2(16) & "")
                            .ZpravaPrijemci_3 = Trim(radkaCSV2(17) & "")
                            .ZpravaPrijemci_4 = Trim(radkaCSV2(18) & "")
                            ' Every transaction takes the statement currency, which is why
                            ' GetVypis has to run first on the same vypis.
                            .Mena = vypis.Mena
                            .NazevAdresaPlatce_1 = Trim(radkaCSV2(21) & "")
                            .NazevAdresaPlatce_2 = Trim(radkaCSV2(22) & "")
                            .NazevAdresaPlatce_3 = Trim(radkaCSV2(23) & "")
                            .NazevAdresaPlatce_4 = Trim(radkaCSV2(24) & "")
                            .NazevAdresaBankyPlatce_1 = Trim(radkaCSV2(25) & "")
                            .NazevAdresaBankyPlatce_2 = Trim(radkaCSV2(26) & "")
                            .NazevAdresaBankyPlatce_3 = Trim(radkaCSV2(27) & "")
                            .NazevAdresaBankyPlatce_4 = Trim(radkaCSV2(28) & "")
                            .DetailyPlatby_1 = Trim(radkaCSV2(29) & "")
                            .DetailyPlatby_2 = Trim(radkaCSV2(30) & "")
                            .DetailyPlatby_3 = Trim(radkaCSV2(31) & "")
                            .DetailyPlatby_4 = Trim(radkaCSV2(32) & "")
                            .Poplatky = cSysnum(Trim(radkaCSV2(33) & ""))
                            .IDTypAviza = Val(Trim(radkaCSV2(34) & ""))
                            .PlatebniTitul = Trim(radkaCSV2(35) & "")
                            .Kurz = cSysnum(Val(Trim(radkaCSV2(36) & "")))
                            .CastkaVeMenePlatby = cSysnum(Val(Trim(radkaCSV2(37) & "")))
                            .CisloUveru = Trim(radkaCSV2(38) & "")
                            .IDTypUveru = Val(Trim(radkaCSV2(39) & ""))
                            .CisloTD = Trim(radkaCSV2(40) & "")
                            .DatumZalozeniTD = GetDatum1(Trim(radkaCSV2(41)) & "")
                            .DatumUkonceniTD = GetDatum1(Trim(radkaCSV2(42)) & "")
                            .PocetDniTD = Val(Trim(radkaCSV2(43)) & "")
                            .UrokovaSazba = cSysnum(Trim(radkaCSV2(44)) & "")
                        End With
                        Polozky.Add(polozka)
                        ' Clearing the buffer keeps values of the finished record out of the next
                        ' one.
                        radkaCSV = ""
                    Else
                        ' Values 1 to 44 of a record end with a null character, which acts as the
                        ' separator for the Split once the 45th value arrives.
                        radkaCSV = radkaCSV & radka & vbNullChar
                    End If
                    iCitac = iCitac + 1
                End If

                iRadkaCSV = iRadkaCSV + 1
                radka = ""
            Loop

            FileClose(1)
            ' Values left at the end that do not complete a group of 45 are dropped, and a file
            ' with no complete record still returns Nacten with nothing added.
            Return ErrRetCode.Nacten
        Catch ex As Exception
            FileClose(1)
            Return ErrRetCode.Chyba
        End Try
    End Function

#End Region
#End Region
End Class
