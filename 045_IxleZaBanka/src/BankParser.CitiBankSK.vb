' Parses CitiBank SK statement exports into the Vypis header object and the Polozky item list.
' Each file is read as a stream of comma-delimited fields through the VB Input function, not as
' whole lines. The txt header and txt item parsers each rely on field counters, fixed character
' offsets and Slovak marker texts. The csv header parser reads a head block of eight fields and
' the file's last eight fields. The item parser copies Vypis.Mena into every item, so the header
' must be loaded first. All three methods use file number 1 and close it on success and on
' failure, so their calls must not overlap, and each returns ErrRetCode.Nacten or
' ErrRetCode.Chyba.
Option Explicit On

Imports Core.NETCore
Imports Core.NETCore.WorldRegions
Imports Core.NETCore.Database
Imports Core.Utils.UtilsString

Partial Public Class BankParser

#Region "Citibank"

#Region "CitiBank SK (Type = txt/csv) (Version = 0) "

    ''' <summary>
    ''' Loads statement from .txt/.csv file - CitiBank SK version 0
    ''' .txt file - old system export
    ''' .csv file - new system export
    ''' </summary>
    ''' <param name="Soubor"></param>
    ''' <param name="Vypis"></param>
    ''' <returns></returns>
    ''' <remarks>
    ''' Do 12/2007
    ''' </remarks>
    Public Shared Function GetVypis_CitiBank_SK_txt_Ver0(ByVal Soubor As String, _
                                      ByVal Vypis As Vypis) As ErrRetCode
        Dim Radek As String = ""
        ' Counts fields returned by Input, not physical lines, so the case numbers below are field
        ' positions; a comma inside a line yields extra fields.
        Dim Citac As Integer = 1
        Dim Citac2 As Integer = 1
        Dim arrMain As Array
        ' Field number where the summary block starts; it stays -1 until the marker text is seen,
        ' and from then on every field is appended to lVypisRadky.
        Dim lngZacatekPoznamek As Integer = -1
        Dim lngI As Integer
        Dim lVypisRadky As String = ""
        Dim sSplit As String
        Try
            ' Input mode with record length 200; file number 1 is closed again on the success path
            ' and in the Catch.
            FileOpen(1, Soubor, OpenMode.Input, , , 200)
            Do Until EOF(1)
                Input(1, Radek)
                ' sSplit is initialised only on the first field, so it keeps growing across fields
                ' 26 to 28.
                If Citac = 1 Then sSplit = ""
                Select Case Citac
                    Case 3
                        ' Field 3 holds the account number in columns 23 to 42, with quotes
                        ' stripped. The start date is the eight characters ending two before the
                        ' field's end: for a 50-character field that is Mid(Radek, 41, 8),
                        ' characters 41 to 48, with dots removed before GetDatum1.
                        Vypis.UcetCislo = Replace(Trim(Mid(Radek, 23, 20)), """", "")
                        Vypis.DatumPocatek = GetDatum1(Replace(Mid(Radek, Len(Radek) - (8 + 1), 8), ".", ""))
                        ' This layout gives only a start date, so the end date is reset to
                        ' Nothing.
                        Vypis.DatumKonec = Nothing
                    Case 8
                        Vypis.UcetNazev = Trim(Mid(Radek, 13, 40))
                    Case 26
                        ' The currency comes from the internal account matched by UcetCislo, so
                        ' field 3 must already have set the account number.
                        Vypis.Mena = Currency.Currency(BankovniUcty.InterniUcty.IDMena(Vypis.UcetCislo))
                        ' Cislo vypisu 
                        sSplit = sSplit & Mid(Radek, Len(Radek) - (0 + 5), 6)
                    ' Field 27 is appended whole; with the last six characters of field 26 and all
                    ' of field 28 it forms the opening balance text.
                    Case 27
                        'Predchoti zustatek
                        sSplit = sSplit & Radek
                    Case 28
                        sSplit = sSplit & Radek
                        ' sSplit is complete only after field 28, so the balance is converted
                        ' here.
                        Vypis.ZustatekPocatek = cSysnum(sSplit)
                End Select
                ' The field containing this marker and every later field are collected into
                ' lVypisRadky for the summary parse after the loop.
                If InStr(Radek, "Doplňujúce údaje:") <> 0 Then
                    lngZacatekPoznamek = Citac
                End If
                If lngZacatekPoznamek <> -1 Then
                    lVypisRadky = lVypisRadky & Radek
                End If


                Citac = Citac + 1
                Radek = ""
            Loop
            FileClose(1)

            ' The summary text is cut at each colon and every piece goes through ExtractNumbers.
            ' Pieces 2 to 6 are read by position, so one colon more or less earlier in the summary
            ' shifts every value.
            arrMain = Strings.Split(lVypisRadky, ":")
            For lngI = 0 To arrMain.Length - 1
                lVypisRadky = ExtractNumbers(arrMain(lngI), False)
                Select Case lngI

                    ' The piece is treated as an amount in hundredths, with a point inserted
                    ' before its last two characters: "123456" becomes "1234" & "." & "56" =
                    ' "1234.56". A piece shorter than two characters gives Left a negative length,
                    ' which throws and ends in ErrRetCode.Chyba.
                    Case 2
                        'Obrat kredit
                        Vypis.ObratKredit = cSysnum(Left(lVypisRadky, Len(lVypisRadky) - 2) & "." & _
                                                    Mid(lVypisRadky, Len(lVypisRadky) - 1, 2))
                    ' Pieces 3 and 5 are item counts, so they are converted without inserting a
                    ' point.
                    Case 3
                        Vypis.ObratKreditPocetPolozek = cSysnum(lVypisRadky)
                    Case 4
                        'Obrat debet
                        Vypis.ObratDebet = cSysnum(Left(lVypisRadky, Len(lVypisRadky) - 2) & "." & _
                                                    Mid(lVypisRadky, Len(lVypisRadky) - 1, 2))
                    Case 5
                        Vypis.ObratDebetPocetPolozek = cSysnum(lVypisRadky)
                    Case 6
                        ' Piece 6 sets both the closing balance and the current balance to the
                        ' same value.
                        Vypis.ZustatekKonec = cSysnum(Left(lVypisRadky, Len(lVypisRadky) - 2) & "." & _
                                                    Mid(lVypisRadky, Len(lVypisRadky) - 1, 2))
                        Vypis.Zustatek = cSysnum(Left(lVypisRadky, Len(lVypisRadky) - 2) & "." & _
                                            Mid(lVypisRadky, Len(lVypisRadky) - 1, 2))
                End Select

            Next

            ' The sign character comes from the parsed balance: positive gives "+", negative "-"
            ' and zero an empty string. The csv parser uses the same rule.
            If Vypis.ZustatekPocatek > 0 Then
                Vypis.ZustatekPocatekZnak = "+"
            ElseIf Vypis.ZustatekPocatek < 0 Then
                Vypis.ZustatekPocatekZnak = "-"
            Else
                Vypis.ZustatekPocatekZnak = ""
            End If
            If Vypis.ZustatekKonec > 0 Then
                Vypis.ZustatekKonecZnak = "+"
            ElseIf Vypis.ZustatekKonec < 0 Then
                Vypis.ZustatekKonecZnak = "-"
            Else
                Vypis.ZustatekKonecZnak = ""
            End If
            Return ErrRetCode.Nacten
        Catch ex As Exception
            ' On any exception the partly filled Vypis is left as it is, the result is Chyba and
            ' file number 1 is closed.
            GetVypis_CitiBank_SK_txt_Ver0 = ErrRetCode.Chyba
            FileClose(1)
        End Try

    End Function

    ''' <summary>
    ''' Load statement items - Citibank SK transaction file .txt version 0
    ''' </summary>
    ''' <param name="Soubor"></param>
    ''' <param name="Polozky"></param>
    ''' <param name="Vypis"></param>
    ''' <returns></returns>
    ''' <remarks>
    ''' Till 12/2007
    ''' </remarks>
    Public Shared Function GetPolozky_CitiBank_SK_txt_Ver0(ByVal Soubor As String, _
                                      ByVal Polozky As Polozky, _
                                      ByVal Vypis As Vypis) As ErrRetCode
        Dim Radek As String = ""
        Dim Citac As Integer = 1
        Dim CitacB As Integer = 1
        Dim Polozka As Polozka
        ' Buffer of consecutive Input fields. It grows until it is long enough for one record and
        ' is cleared after each record or marker is used.
        Dim lVypisRadky As String = ""
        Dim lPoplatky As Boolean = False
        ' lPolozkaVypis turns on at the start marker and lPoplatky at the end marker. Records are
        ' parsed only while the first is set and the second is not, and neither flag ever turns
        ' off again.
        Dim lPolozkaVypis As Boolean = False
        Dim lempPoplatek As Polozka
        Dim lPoplVypis As String
        Dim lPolVypis As String
        Dim lTempItem As String
        Dim sTypTrans As String
        Try

            FileOpen(1, Soubor, OpenMode.Input)
            Do Until EOF(1)
                Input(1, Radek)
                lVypisRadky = lVypisRadky & Radek
                ' Item parsing runs before the marker checks below, so the field that completes a
                ' marker is never parsed as an item.
                If lPolozkaVypis And Not lPoplatky Then
                    ' A regular record is taken once the buffer exceeds 200 characters without the
                    ' word POPLATOK; fee records below need only 100 characters.
                    If Len(lVypisRadky) > 200 And InStr(lVypisRadky, "POPLATOK") = 0 Then
                        Polozka = New Polozka
                        lTempItem = Trim(Left(lVypisRadky, 107))
                        ' The amount is the last 15 characters of lTempItem with commas removed.
                        ' If it parses as zero and the text is still over 98 characters, the text
                        ' is rebuilt from the buffer one character shorter and the read repeats.
                        ' The 15-character window thus moves left until a non-zero amount is found
                        ' or the text reaches 98 characters; a zero at length 107 is retried at
                        ' 106.
                        Do
                            'Get amount - added ability to look for original value in loop (Citibank does not fill collumn CastkaVeMenePlatby for debit transactions)
10:                         Polozka.Castka = cSysnum(Replace(Mid(lTempItem, Len(lTempItem) - (14), 15), ",", ""))
                            Polozka.CastkaVeMenePlatby = Polozka.Castka

                            ' ak je castka nula, tak zkracuju text polozky
                            If Polozka.Castka = 0 And Len(lTempItem) > 98 Then
                                lTempItem = Trim(Left(lVypisRadky, Len(lTempItem) - 1))
                            Else
                                Exit Do
                            End If

                        Loop

                        'Get splatnost transakce
                        Polozka.DatumSplatnost = GetDatum1(Replace(Left(lTempItem, 8), ".", ""))

                        ' The bank reference is the 20 characters starting 52 before the end of
                        ' lTempItem; at length 107 that is characters 55 to 74, so this window
                        ' follows the shortening above.
                        Polozka.ReferenceBanky = Trim(Mid(lTempItem, Len(lTempItem) - 52, 20))

                        ' Only the exact trimmed text "TUZEMSKA UHRADA" in characters 10 to 39
                        ' gets type 1; any other text maps to -3.
                        sTypTrans = Trim(Mid(lTempItem, 10, 30))
                        If sTypTrans = "TUZEMSKA UHRADA" Then
                            Polozka.IDTypTransakce = 1
                        Else
                            Polozka.IDTypTransakce = -3
                        End If

                        'Moved to UcetProtistranaCislo - added data reset
                        lPolVypis = Trim(Mid(lVypisRadky, 106, 78))
                        ' The counterparty block is the trimmed 78 characters from position 106 of
                        ' the buffer. Its first 16 characters become the account number, and the
                        ' prefix and bank code are cleared.
                        Polozka.UctuProtistranaPredcisli = ""
                        Polozka.UcetProtistranaCislo = Left(lPolVypis, 16)
                        Polozka.UcetProtistranaKodBanky = ""

                        Polozka.NazevPlatce = Trim(Mid(lPolVypis, 24, 25))
                        ' The symbols are read with Val, which takes only the leading number, so
                        ' blank or non-numeric columns give 0 rather than an error. The offsets
                        ' count from the trimmed block, so trimmed leading spaces shift them.
                        Polozka.SymbolSpecificky = Val(Trim(Mid(lPolVypis, 48, 12)))
                        'Kontant
                        Polozka.SymbolKonstantni = Val(Trim(Mid(lPolVypis, 62, 4)))
                        'Variabilni
                        Polozka.SymbolVariabilni = Val(Trim(Mid(lPolVypis, 68, 12)))

                        ' Direction is decided from the signed amount before it is made absolute
                        ' below; zero counts as debit.
                        If Polozka.Castka > 0 Then
                            Polozka.IDUcetniKod = Polozka.UcetniKod.Kredit
                        Else
                            Polozka.IDUcetniKod = Polozka.UcetniKod.Debet
                        End If

                        ' The layout supplies none of these fields, so they are set to empty
                        ' strings, zero, N or Nothing.
                        Polozka.ReferencePrikazu = ""
                        Polozka.ZpravaPrijemci_1 = ""
                        Polozka.ZpravaPrijemci_2 = ""
                        Polozka.ZpravaPrijemci_3 = ""
                        Polozka.ZpravaPrijemci_4 = ""
                        Polozka.Mena = Vypis.Mena
                        Polozka.NazevAdresaPlatce_1 = ""
                        Polozka.NazevAdresaPlatce_2 = ""
                        Polozka.NazevAdresaPlatce_3 = ""
                        Polozka.NazevAdresaPlatce_4 = ""
                        Polozka.NazevAdresaBankyPlatce_1 = ""
                        Polozka.NazevAdresaBankyPlatce_2 = ""
                        Polozka.NazevAdresaBankyPlatce_3 = ""
                        Polozka.NazevAdresaBankyPlatce_4 = ""

                        Polozka.DetailyPlatby_1 = ""
                        Polozka.DetailyPlatby_2 = ""
                        Polozka.DetailyPlatby_3 = ""
                        Polozka.DetailyPlatby_4 = ""
                        Polozka.Poplatky = 0
                        Polozka.IDTypAviza = Banka.Polozka.TypAviza.N
                        Polozka.PlatebniTitul = ""
                        Polozka.Kurz = 0
                        Polozka.CisloUveru = ""
                        Polozka.IDTypUveru = Polozka.TypUveru.N
                        Polozka.CisloTD = ""
                        Polozka.DatumZalozeniTD = Nothing
                        Polozka.DatumUkonceniTD = Nothing
                        Polozka.PocetDniTD = 0
                        Polozka.UrokovaSazba = 0
                        ' Stored amounts are unsigned; IDUcetniKod carries the direction, and the
                        ' payment-currency amount is kept equal to the amount.
                        Polozka.Castka = Math.Abs(Polozka.Castka)
                        Polozka.CastkaVeMenePlatby = Polozka.Castka
                        Polozky.Add(Polozka)
                        ' Clearing the buffer makes the next record start at the following field.
                        lVypisRadky = ""
                    ElseIf Len(lVypisRadky) > 100 And InStr(lVypisRadky, "POPLATOK") Then
                        lempPoplatek = New Polozka

                        lPoplVypis = Trim(Left(lVypisRadky, 107))
                        ' The same leftward search for a non-zero amount as for regular items.
                        Do
20:                         lempPoplatek.Castka = cSysnum(Replace(Mid(lPoplVypis, Len(lPoplVypis) - (14), 15), ",", ""))

                            lempPoplatek.CastkaVeMenePlatby = lempPoplatek.Castka

                            If lempPoplatek.Castka = 0 And Len(lPoplVypis) > 98 Then
                                lPoplVypis = Trim(Left(lVypisRadky, Len(lPoplVypis) - 1))
                            Else
                                Exit Do
                            End If

                        Loop

                        'Get splatnost transakce
                        lempPoplatek.DatumSplatnost = GetDatum1(Replace(Left(lPoplVypis, 8), ".", ""))

                        lempPoplatek.ReferenceBanky = Trim(Mid(lPoplVypis, Len(lPoplVypis) - 52, 20))

                        ' Fee records get transaction type 99 and have no counterparty or symbols.
                        lempPoplatek.IDTypTransakce = 99

                        lempPoplatek.UctuProtistranaPredcisli = ""
                        lempPoplatek.UcetProtistranaCislo = ""
                        lempPoplatek.UcetProtistranaKodBanky = ""

                        lempPoplatek.NazevPlatce = ""
                        lempPoplatek.SymbolSpecificky = 0
                        'Kontant
                        lempPoplatek.SymbolKonstantni = 0
                        'Variabilni
                        lempPoplatek.SymbolVariabilni = 0

                        ' As with regular items, direction follows the sign and zero is debit.
                        If lempPoplatek.Castka > 0 Then
                            lempPoplatek.IDUcetniKod = Polozka.UcetniKod.Kredit
                        Else
                            lempPoplatek.IDUcetniKod = Polozka.UcetniKod.Debet
                        End If

                        lempPoplatek.ReferencePrikazu = ""
                        lempPoplatek.ZpravaPrijemci_1 = ""
                        lempPoplatek.ZpravaPrijemci_2 = ""
                        lempPoplatek.ZpravaPrijemci_3 = ""
                        lempPoplatek.ZpravaPrijemci_4 = ""
                        lempPoplatek.Mena = Vypis.Mena
                        lempPoplatek.NazevAdresaPlatce_1 = ""
                        lempPoplatek.NazevAdresaPlatce_2 = ""
                        lempPoplatek.NazevAdresaPlatce_3 = ""
                        lempPoplatek.NazevAdresaPlatce_4 = ""
                        lempPoplatek.NazevAdresaBankyPlatce_1 = ""
                        lempPoplatek.NazevAdresaBankyPlatce_2 = ""
                        lempPoplatek.NazevAdresaBankyPlatce_3 = ""
                        lempPoplatek.NazevAdresaBankyPlatce_4 = ""

                        lempPoplatek.DetailyPlatby_1 = ""
                        lempPoplatek.DetailyPlatby_2 = ""
                        lempPoplatek.DetailyPlatby_3 = ""
                        lempPoplatek.DetailyPlatby_4 = ""
                        lempPoplatek.Poplatky = 0.0
                        lempPoplatek.IDTypAviza = Banka.Polozka.TypAviza.N
                        lempPoplatek.PlatebniTitul = ""
                        lempPoplatek.Kurz = 0.0
                        lempPoplatek.CisloUveru = ""
                        lempPoplatek.IDTypUveru = Polozka.TypUveru.N
                        lempPoplatek.CisloTD = ""
                        lempPoplatek.DatumZalozeniTD = Nothing
                        lempPoplatek.DatumUkonceniTD = Nothing
                        lempPoplatek.PocetDniTD = 0
                        'Urok. sazba
                        lempPoplatek.UrokovaSazba = 0
                        lempPoplatek.Castka = Math.Abs(lempPoplatek.Castka)
                        lempPoplatek.CastkaVeMenePlatby = lempPoplatek.Castka
                        Polozky.Add(lempPoplatek)
                        lVypisRadky = ""
                    End If
                End If 'lPolozkaVypis

                If Not lPolozkaVypis Then
                    ' The start marker needs both its text and a point within the last seven
                    ' characters of the trimmed buffer, so it matches only once the buffer also
                    ' ends with such text. The buffer is then dropped so the marker is never
                    ' parsed as an item.
                    If InStr(lVypisRadky, "točný zostatok") <> 0 AndAlso InStr(Mid(Trim(lVypisRadky), Len(Trim(lVypisRadky)) - 6, 7), ".") <> 0 Then
                        lPolozkaVypis = True
                        lVypisRadky = ""
                    End If
                End If

                ' The end marker is checked even before the start marker appears. Once it is
                ' found, no further records are parsed for the rest of the file.
                If Not lPoplatky Then
                    If InStr(lVypisRadky, "čtovný zostatok") Then
                        lPoplatky = True
                        lVypisRadky = ""
                    End If
                End If

                Citac = Citac + 1
                Radek = ""
            Loop
            FileClose(1)
            ' Success is reported even if no marker was found and Polozky gained nothing.
            Return ErrRetCode.Nacten
        Catch ex As Exception
            GetPolozky_CitiBank_SK_txt_Ver0 = ErrRetCode.Chyba
            FileClose(1)
        End Try

    End Function


    ''' <summary>
    ''' Get statement - Citibank SK version 0 - new format csv
    ''' </summary>
    ''' <param name="Soubor">File</param>
    ''' <param name="Vypis">Statement class</param>
    ''' <returns></returns>
    ''' <remarks>From 1/2008</remarks>
    Public Shared Function GetVypis_CitiBank_SK_csv_Ver0(ByVal Soubor As String, _
                                      ByVal Vypis As Vypis) As ErrRetCode
        Dim Radek As String = ""
        Dim radekTempSP As String = ""
        Dim radekForArray As String = ""
        ' Citac counts Input fields: fields 1 to 8 form the header block and all later fields the
        ' tail.
        Dim Citac As Integer = 1
        Dim Citac2 As Integer = 1
        Dim radekTemp
        Dim arrRadky As Array
        Dim indexOf21 As Integer
        Dim tempIndexOf21 As String
        Dim radekTempSplit

        Try
            FileOpen(1, Soubor, OpenMode.Input)
            Do Until EOF(1)
                Input(1, Radek)
                ' The first eight fields are joined with "|", so the split gives indexes 0 to 7: 1
                ' is the account number, 2 the name, 3 the date and 5 the opening balance.
                If Citac < 8 Then
                    radekForArray = radekForArray & Radek & "|"
                ElseIf Citac = 8 Then
                    radekForArray = radekForArray & Radek
                    radekForArray = Trim(radekForArray)
                    If Len(radekForArray) > 0 Then
                        radekTemp = Strings.Split(radekForArray, "|")
                        ' The single date in field 3, with slashes and dots removed, sets both the
                        ' start and the end of the statement.
                        Vypis.DatumPocatek = GetDatum1(Replace(Replace(radekTemp(3), "/", ""), ".", ""))
                        Vypis.DatumKonec = GetDatum1(Replace(Replace(radekTemp(3), "/", ""), ".", ""))
                        Vypis.ZustatekPocatek = cSysnum(Trim(radekTemp(5)))
                        Vypis.UcetCislo = Trim(radekTemp(1))
                        Vypis.UcetNazev = Trim(radekTemp(2))

                        ' The currency is looked up from the internal account matching the account
                        ' number just read.
                        Vypis.Mena = Currency.Currency(BankovniUcty.InterniUcty.IDMena(Vypis.UcetCislo))

                        If Vypis.ZustatekPocatek > 0 Then
                            Vypis.ZustatekPocatekZnak = "+"
                        ElseIf Vypis.ZustatekPocatek < 0 Then
                            Vypis.ZustatekPocatekZnak = "-"
                        Else
                            Vypis.ZustatekPocatekZnak = ""
                        End If
                    End If
                ElseIf Citac > 8 Then
                    ' Each later field is appended with a trailing "|", so the split below ends
                    ' with an empty element.
                    radekTempSP = radekTempSP & Radek & "|"
                End If

                Citac = Citac + 1

                Radek = ""
            Loop
            FileClose(1)

            'Tady uz by to radekTempSP melo mit!
            arrRadky = Strings.Split(radekTempSP, "|")
            tempIndexOf21 = ""

            ' Rebuilds the last nine split elements in their original order; only the first nine
            ' passes do anything. For a tail a|b|c|d|e|f|g|h| the result is "a|b|c|d|e|f|g|h||",
            ' so indexes 0 to 7 are the file's last eight fields. With a shorter tail, some
            ' indexes read below are missing and the exception returns Chyba.
            For indexOf21 = 0 To arrRadky.Length - 1
                If indexOf21 < 9 Then
                    tempIndexOf21 = arrRadky(arrRadky.Length - 1 - indexOf21) & "|" & tempIndexOf21
                End If
            Next

            radekTempSP = tempIndexOf21

            radekTempSplit = Strings.Split(radekTempSP, "|")

            ' Index 2 of the tail is the closing balance; it also sets Zustatek below.
            Vypis.ZustatekKonec = cSysnum(Trim(radekTempSplit(2)))
            If Vypis.ZustatekKonec > 0 Then
                Vypis.ZustatekKonecZnak = "+"
            ElseIf Vypis.ZustatekKonec < 0 Then
                Vypis.ZustatekKonecZnak = "-"
            Else
                Vypis.ZustatekKonecZnak = ""
            End If

            ' Indexes 4 and 5 are the debit and credit item counts; 6 and 7 are the debit and
            ' credit turnovers.
            Vypis.ObratDebet = cSysnum(Trim(radekTempSplit(6)))
            Vypis.ObratDebetPocetPolozek = cSysnum(Trim(radekTempSplit(4)))

            Vypis.ObratKredit = cSysnum(Trim(radekTempSplit(7)))
            Vypis.ObratKreditPocetPolozek = cSysnum(Trim(radekTempSplit(5)))

            Vypis.Zustatek = cSysnum(Trim(radekTempSplit(2)))

            Return ErrRetCode.Nacten
        Catch ex As Exception
            GetVypis_CitiBank_SK_csv_Ver0 = ErrRetCode.Chyba
            FileClose(1)
        End Try

    End Function


#End Region

#End Region


End Class
