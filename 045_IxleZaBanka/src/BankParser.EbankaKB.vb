' Parses fixed-width bank statement files into a statement header (Vypis) and its line items
' (Polozky); each file is read whole in code page 1250 and split on CRLF. Each GetVypis_ function
' scans for header records (074 for ABO/GPC, 51 for KB BEST) and fills in the account, name,
' period dates, signed opening and closing balances with their sign characters, and the currency.
' Each GetPolozky_ function turns item records (075 or 52) into Polozka objects, copies Vypis.Mena
' and Vypis.UcetCislo onto each one, and adds to the Vypis debit and credit counters. The header
' call therefore has to run on the same Vypis before the item call, or items get no currency or
' account. Fields are cut with 1-based Mid, and each function returns ErrRetCode.Nacten on
' completion and ErrRetCode.Chyba on any exception.
#Region " Imports "

Imports System.IO
Imports System.Text
Imports Microsoft.VisualBasic
Imports System.Math
Imports Ixleza
Imports System.Windows.Forms

#End Region

Partial Public Class BankParser


#Region " EBANKA "

    ''' <summary>
    ''' Builds one Polozka for each line that starts with 075 and appends it to Polozky; other lines
    ''' are skipped. It adds to Vypis.iObratDebet, iObratKredit and their item counts without
    ''' resetting them, so a second call on the same Vypis counts every item again.
    ''' </summary>
    Public Shared Function GetPolozky_EBANKA_ABO_GPC(ByVal Soubor As String, ByVal Polozky As Polozky, ByVal Vypis As Vypis) As ErrRetCode

        Try
            Dim Reader As New StreamReader(Soubor, System.Text.Encoding.GetEncoding(1250))
            Dim mzFile As String = Reader.ReadToEnd
            ' Splitting on CRLF means a file with bare LF line ends stays one string, so at most
            ' its first record can match.
            Dim lines() As String = Split(mzFile, vbNewLine)
            Reader.Close()

            Dim FI As New FileInfo(Soubor)
            Dim sName As String = FI.Name

            Dim i As Integer = 0
            Dim s As String

            For i = 0 To lines.Length - 1

                If lines(i).StartsWith("075") Then
                    'jedna polozka bankovniho vypisu
                    Dim poz As New Polozka()

                    ' Columns 72-81 hold the bank code and constant symbol together: Mid(s, 3, 4)
                    ' is line columns 74-77 and Mid(s, 7, 4) is columns 78-81.
                    s = Mid(lines(i), 72, 10)

                    ' The counterparty account comes from columns 20-35.
                    poz.UcetProtistranaCislo = GetABOAccount(Mid(lines(i), 20, 16), False)
                    poz.UcetProtistranaKodBanky = Mid(s, 3, 4)
                    poz.ZpravaPrijemci_1 = ""
                    poz.ZpravaPrijemci_2 = ""
                    poz.ZpravaPrijemci_3 = ""
                    poz.ZpravaPrijemci_4 = ""
                    poz.DetailyPlatby_1 = ""
                    ' CLng throws on blank or non-numeric text, and also on a line too short to
                    ' reach these columns, because Mid then returns an empty string. The throw
                    ' goes to the Catch and fails the whole file, not just this item.
                    poz.SymbolKonstantni = CLng(Mid(s, 7, 4))
                    poz.SymbolSpecificky = CLng(Mid(lines(i), 82, 10))
                    poz.SymbolVariabilni = CLng(Mid(lines(i), 62, 10))
                    ' The payer name is columns 98-117 and the amount is columns 49-60.
                    poz.NazevPlatce = Mid(lines(i), 98, 20)
                    poz.Castka = GetABOMoney(Mid(lines(i), 49, 12))
                    poz.IDTypTransakce = 1
                    poz.Mena = Vypis.Mena
                    poz.UcetCislo = Vypis.UcetCislo
                    ' The type code is column 61. Codes 1 and 4 set Debet and add to the debit
                    ' totals; codes 2 and 3 set Kredit and add to the credit totals. Val gives 0
                    ' for a non-digit, so an unknown code matches no Case, IDUcetniKod keeps its
                    ' default and the item stays out of both totals.
                    Select Case CInt(Val(Mid(lines(i), 61, 1)))
                        Case 1 'kredit
                            poz.IDUcetniKod = Polozka.UcetniKod.Debet
                            Vypis.iObratDebetPocetPolozek = Vypis.iObratDebetPocetPolozek + 1
                            Vypis.iObratDebet = Vypis.iObratDebet + poz.Castka
                        Case 4 'kredit na prikaz
                            poz.IDUcetniKod = Polozka.UcetniKod.Debet
                            Vypis.iObratDebetPocetPolozek = Vypis.iObratDebetPocetPolozek + 1
                            Vypis.iObratDebet = Vypis.iObratDebet + poz.Castka
                        Case 2 'debet
                            poz.IDUcetniKod = Polozka.UcetniKod.Kredit
                            Vypis.iObratKreditPocetPolozek = Vypis.iObratKreditPocetPolozek + 1
                            Vypis.iObratKredit = Vypis.iObratKredit + poz.Castka
                        Case 3 'debet na prikaz
                            poz.IDUcetniKod = Polozka.UcetniKod.Kredit
                            Vypis.iObratKreditPocetPolozek = Vypis.iObratKreditPocetPolozek + 1
                            Vypis.iObratKredit = Vypis.iObratKredit + poz.Castka
                    End Select
                    ' The due date is the six characters at columns 123-128, and the bank
                    ' reference is columns 36-48.
                    poz.DatumSplatnost = GetABODatum(Mid(lines(i), 123, 6))

                    poz.ReferenceBanky = Mid(lines(i), 36, 13)
                    ' An all-blank reference is replaced by a built key: file name, underscore,
                    ' then day, month and year without padding, then the amount times 100, then an
                    ' underscore and the payer name. The amount part is prefixed with M only for
                    ' Debet items, so an amount of 12 gives M1200 on a Debet item and 1200
                    ' otherwise. The key is passed through CorrectSQLString with 80.
                    If Trim(poz.ReferenceBanky).Length = 0 Then

                        'nemáme bankovní referenci ?
                        poz.ReferenceBanky = Core.NETCore.Database.CorrectSQLString(sName & "_" & poz.DatumSplatnost.Day & poz.DatumSplatnost.Month & poz.DatumSplatnost.Year & IIf(poz.IDUcetniKod = Polozka.UcetniKod.Debet, "M" + (poz.Castka * 100).ToString, (poz.Castka * 100).ToString) & "_" & poz.NazevPlatce, 80)

                    End If

                    Polozky.Add(poz)
                End If

            Next

            Return ErrRetCode.Nacten
        Catch ex As Exception
            ' Inside the Catch, Err.Description carries the same error as ex. The user sees it in
            ' a message box before Chyba is returned, whereas the GetVypis_ functions return Chyba
            ' without any message.
            MsgBox(Err.Description)
            Return ErrRetCode.Chyba

        End Try

    End Function


    ''' <summary>
    ''' Fills Vypis from each line that starts with 074. With several such lines the last one wins,
    ''' because every field is overwritten. With none, Vypis is left as it was and Nacten is still
    ''' returned.
    ''' </summary>
    Public Shared Function GetVypis_CS_ABO_GPC(ByVal Soubor As String, ByVal Vypis As Vypis) As ErrRetCode

        Try
            Dim Reader As New StreamReader(Soubor, System.Text.Encoding.GetEncoding(1250))
            Dim mzFile As String = Reader.ReadToEnd
            Dim lines() As String = Split(mzFile, vbNewLine)
            Reader.Close()

            Dim i As Integer = 0


            For i = 0 To lines.Length - 1
                If lines(i).StartsWith("074") Then

                    ' The account number comes from columns 4-19, the account name from 20-39, the
                    ' end date from 109-114 and the start date from 40-45.
                    Vypis.UcetCislo = GetABOAccount(Mid(lines(i), 4, 16), False)
                    Vypis.UcetNazev = Mid(lines(i), 20, 20)
                    Vypis.DatumKonec = GetDatum6(Mid(lines(i), 109, 6))
                    Vypis.DatumPocatek = GetDatum6(Mid(lines(i), 40, 6))
                    ' ObratDebet, ObratKredit and Zustatek are zeroed here. The iObrat counters
                    ' that the item parsers increment are separate fields and are left untouched.
                    Vypis.ObratDebet = 0
                    Vypis.ObratKredit = 0
                    Vypis.Zustatek = 0
                    ' A "-" in column 75 negates the closing balance read from columns 63-76, and
                    ' a "-" in column 60 negates the opening balance read from 48-61. Any other
                    ' character keeps the amount positive. IIf evaluates both branches, so
                    ' GetABOMoney runs twice per balance.
                    Vypis.ZustatekKonec = IIf(Mid(lines(i), 75, 1) = "-", -1 * GetABOMoney(Mid(lines(i), 63, 14)), GetABOMoney(Mid(lines(i), 63, 14)))
                    Vypis.ZustatekPocatek = IIf(Mid(lines(i), 60, 1) = "-", -1 * GetABOMoney(Mid(lines(i), 48, 14)), GetABOMoney(Mid(lines(i), 48, 14)))

                    ' A path containing _EUR in any letter case forces EUR; otherwise the currency
                    ' is looked up from the parsed account through InterniUcty.IDMena. The test
                    ' runs on the whole path, so a folder name containing _EUR matches too.
                    If Soubor.ToUpper().Contains("_EUR") Then
                        Vypis.Mena = Core.NETCore.WorldRegions.Currency.Currency(Core.NETCore.WorldRegions.Currency.GetCurrencyByISO("EUR"))
                    Else
                        Vypis.Mena = Core.NETCore.WorldRegions.Currency.Currency(Core.NETCore.BankovniUcty.InterniUcty.IDMena(Vypis.UcetCislo))
                    End If

                    ' The sign characters follow the numeric balances, and a zero balance gets
                    ' "+".
                    If Vypis.ZustatekPocatek >= 0 Then
                        Vypis.ZustatekPocatekZnak = "+"
                    Else
                        Vypis.ZustatekPocatekZnak = "-"
                    End If

                    If Vypis.ZustatekKonec >= 0 Then
                        Vypis.ZustatekKonecZnak = "+"
                    Else
                        Vypis.ZustatekKonecZnak = "-"
                    End If

                End If
            Next

            Return ErrRetCode.Nacten
        Catch ex As Exception
            Return ErrRetCode.Chyba
        End Try
    End Function

    ''' <summary>
    ''' Uses the same record layout and logic as GetPolozky_EBANKA_ABO_GPC above, so a change to
    ''' either column map has to be repeated in the other to keep them in step.
    ''' </summary>
    Public Shared Function GetPolozky_CS_ABO_GPC(ByVal Soubor As String, ByVal Polozky As Polozky, ByVal Vypis As Vypis) As ErrRetCode

        Try
            Dim Reader As New StreamReader(Soubor, System.Text.Encoding.GetEncoding(1250))
            Dim mzFile As String = Reader.ReadToEnd
            Dim lines() As String = Split(mzFile, vbNewLine)
            Reader.Close()

            Dim FI As New FileInfo(Soubor)
            Dim sName As String = FI.Name

            Dim i As Integer = 0
            Dim s As String

            For i = 0 To lines.Length - 1

                If lines(i).StartsWith("075") Then
                    'jedna polozka bankovniho vypisu
                    Dim poz As New Polozka()

                    s = Mid(lines(i), 72, 10)

                    poz.UcetProtistranaCislo = GetABOAccount(Mid(lines(i), 20, 16), False)
                    poz.UcetProtistranaKodBanky = Mid(s, 3, 4)
                    poz.ZpravaPrijemci_1 = ""
                    poz.ZpravaPrijemci_2 = ""
                    poz.ZpravaPrijemci_3 = ""
                    poz.ZpravaPrijemci_4 = ""
                    poz.DetailyPlatby_1 = ""
                    poz.SymbolKonstantni = CLng(Mid(s, 7, 4))
                    poz.SymbolSpecificky = CLng(Mid(lines(i), 82, 10))
                    poz.SymbolVariabilni = CLng(Mid(lines(i), 62, 10))
                    poz.NazevPlatce = Mid(lines(i), 98, 20)
                    poz.Castka = GetABOMoney(Mid(lines(i), 49, 12))
                    poz.IDTypTransakce = 1
                    poz.Mena = Vypis.Mena
                    poz.UcetCislo = Vypis.UcetCislo
                    Select Case CInt(Val(Mid(lines(i), 61, 1)))
                        Case 1 'kredit
                            poz.IDUcetniKod = Polozka.UcetniKod.Debet
                            Vypis.iObratDebetPocetPolozek = Vypis.iObratDebetPocetPolozek + 1
                            Vypis.iObratDebet = Vypis.iObratDebet + poz.Castka
                        Case 4 'kredit na prikaz
                            poz.IDUcetniKod = Polozka.UcetniKod.Debet
                            Vypis.iObratDebetPocetPolozek = Vypis.iObratDebetPocetPolozek + 1
                            Vypis.iObratDebet = Vypis.iObratDebet + poz.Castka
                        Case 2 'debet
                            poz.IDUcetniKod = Polozka.UcetniKod.Kredit
                            Vypis.iObratKreditPocetPolozek = Vypis.iObratKreditPocetPolozek + 1
                            Vypis.iObratKredit = Vypis.iObratKredit + poz.Castka
                        Case 3 'debet na prikaz
                            poz.IDUcetniKod = Polozka.UcetniKod.Kredit
                            Vypis.iObratKreditPocetPolozek = Vypis.iObratKreditPocetPolozek + 1
                            Vypis.iObratKredit = Vypis.iObratKredit + poz.Castka
                    End Select
                    poz.DatumSplatnost = GetABODatum(Mid(lines(i), 123, 6))

                    poz.ReferenceBanky = Mid(lines(i), 36, 13)
                    If Trim(poz.ReferenceBanky).Length = 0 Then

                        'nemáme bankovní referenci ?
                        poz.ReferenceBanky = Core.NETCore.Database.CorrectSQLString(sName & "_" & poz.DatumSplatnost.Day & poz.DatumSplatnost.Month & poz.DatumSplatnost.Year & IIf(poz.IDUcetniKod = Polozka.UcetniKod.Debet, "M" + (poz.Castka * 100).ToString, (poz.Castka * 100).ToString) & "_" & poz.NazevPlatce, 80)

                    End If

                    Polozky.Add(poz)
                End If

            Next

            Return ErrRetCode.Nacten
        Catch ex As Exception
            MsgBox(Err.Description)
            Return ErrRetCode.Chyba

        End Try

    End Function

#End Region

#Region " KB_BEST "

    ''' <summary>
    ''' Reads KB BEST header records starting with 51; the last such line wins, and with none Vypis
    ''' is unchanged but Nacten is still returned. Unlike the ABO header parsers, the currency
    ''' always comes from the account lookup, never from the file name.
    ''' </summary>
    Public Shared Function GetVypis_KB_BEST(ByVal Soubor As String, ByVal Vypis As Vypis) As ErrRetCode


        Try
            Dim Reader As New StreamReader(Soubor, System.Text.Encoding.GetEncoding(1250))
            Dim mzFile As String = Reader.ReadToEnd
            Dim lines() As String = Split(mzFile, vbNewLine)
            Reader.Close()

            Dim i As Integer = 0

            For i = 0 To lines.Length - 1

                If lines(i).StartsWith("51") Then

                    ' The account comes from columns 3-18 and the name from 107-136. GetDatumKB
                    ' takes eight characters: the end date from 19-26 and the start date from
                    ' 30-37.
                    Vypis.UcetCislo = GetABOAccount(Mid(lines(i), 3, 16), False)
                    Vypis.UcetNazev = Mid(lines(i), 107, 30)
                    Vypis.DatumKonec = GetDatumKB(Mid(lines(i), 19, 8))
                    Vypis.DatumPocatek = GetDatumKB(Mid(lines(i), 30, 8))
                    Vypis.ObratDebet = 0
                    Vypis.ObratKredit = 0
                    Vypis.Zustatek = 0
                    ' The closing balance is columns 59-73 with its sign in column 74, and the
                    ' opening balance is 43-57 with its sign in 58. Only "-" negates.
                    Vypis.ZustatekKonec = IIf(Mid(lines(i), 74, 1) = "-", -1 * GetKBMoney(Mid(lines(i), 59, 15)), GetKBMoney(Mid(lines(i), 59, 15)))
                    Vypis.ZustatekPocatek = IIf(Mid(lines(i), 58, 1) = "-", -1 * GetKBMoney(Mid(lines(i), 43, 15)), GetKBMoney(Mid(lines(i), 43, 15)))
                    Vypis.Mena = Core.NETCore.WorldRegions.Currency.Currency(Core.NETCore.BankovniUcty.InterniUcty.IDMena(Vypis.UcetCislo))

                    If Vypis.ZustatekPocatek >= 0 Then
                        Vypis.ZustatekPocatekZnak = "+"
                    Else
                        Vypis.ZustatekPocatekZnak = "-"
                    End If

                    If Vypis.ZustatekKonec >= 0 Then
                        Vypis.ZustatekKonecZnak = "+"
                    Else
                        Vypis.ZustatekKonecZnak = "-"
                    End If
                End If
            Next

            Return ErrRetCode.Nacten
        Catch ex As Exception
            Return ErrRetCode.Chyba
        End Try
    End Function

    ''' <summary>
    ''' Builds one Polozka for each line that starts with 52, using the same Vypis prerequisites and
    ''' non-resetting turnover counters as the ABO item parsers.
    ''' </summary>
    Public Shared Function GetPolozky_KB_BEST(ByVal Soubor As String, ByVal Polozky As Polozky, ByVal Vypis As Vypis) As ErrRetCode

        Try
            Dim Reader As New StreamReader(Soubor, System.Text.Encoding.GetEncoding(1250))
            Dim mzFile As String = Reader.ReadToEnd
            Dim lines() As String = Split(mzFile, vbNewLine)
            Reader.Close()

            Dim FI As New FileInfo(Soubor)
            Dim sName As String = FI.Name

            Dim i As Integer = 0

            For i = 0 To lines.Length - 1

                If lines(i).StartsWith("52") Then
                    'jedna polozka bankovniho vypisu
                    Dim poz As New Polozka

                    ' The counterparty account is columns 24-39 and its bank code is 43-46.
                    poz.UcetProtistranaCislo = GetABOAccount(Mid(lines(i), 24, 16), False)
                    poz.UcetProtistranaKodBanky = Mid(lines(i), 43, 4)
                    poz.ZpravaPrijemci_1 = ""
                    poz.ZpravaPrijemci_2 = ""
                    poz.ZpravaPrijemci_3 = ""
                    poz.ZpravaPrijemci_4 = ""
                    poz.DetailyPlatby_1 = ""
                    ' Symbols are ten-character fields: constant 138-147, specific 148-157,
                    ' variable 118-127. Any blank or non-numeric field fails the whole file
                    ' through the Catch.
                    poz.SymbolKonstantni = CLng(Mid(lines(i), 138, 10))
                    poz.SymbolSpecificky = CLng(Mid(lines(i), 148, 10))
                    poz.SymbolVariabilni = CLng(Mid(lines(i), 118, 10))
                    ' The payer name is columns 210-239 and the amount is 51-65, parsed with
                    ' GetKBMoney.
                    poz.NazevPlatce = Mid(lines(i), 210, 30)
                    poz.Castka = GetKBMoney(Mid(lines(i), 51, 15))
                    poz.IDTypTransakce = 1
                    poz.Mena = Vypis.Mena
                    poz.UcetCislo = Vypis.UcetCislo
                    ' The type code is column 47. Codes 0 and 3 set Debet and add to the debit
                    ' totals; codes 1 and 2 set Kredit and add to the credit totals. Any other
                    ' value leaves the item out of both.
                    Select Case CInt(Val(Mid(lines(i), 47, 1)))
                        Case 0 'kredit
                            poz.IDUcetniKod = Polozka.UcetniKod.Debet
                            Vypis.iObratDebetPocetPolozek = Vypis.iObratDebetPocetPolozek + 1
                            Vypis.iObratDebet = Vypis.iObratDebet + poz.Castka
                        Case 3 'kredit
                            poz.IDUcetniKod = Polozka.UcetniKod.Debet
                            Vypis.iObratDebetPocetPolozek = Vypis.iObratDebetPocetPolozek + 1
                            Vypis.iObratDebet = Vypis.iObratDebet + poz.Castka
                        Case 1 'debet
                            poz.IDUcetniKod = Polozka.UcetniKod.Kredit
                            Vypis.iObratKreditPocetPolozek = Vypis.iObratKreditPocetPolozek + 1
                            Vypis.iObratKredit = Vypis.iObratKredit + poz.Castka
                        Case 2 'debet
                            poz.IDUcetniKod = Polozka.UcetniKod.Kredit
                            Vypis.iObratKreditPocetPolozek = Vypis.iObratKreditPocetPolozek + 1
                            Vypis.iObratKredit = Vypis.iObratKredit + poz.Castka
                    End Select
                    ' The due date is eight characters at columns 192-199.
                    poz.DatumSplatnost = GetDatumKB(Mid(lines(i), 192, 8))
                    ' All spaces are stripped from the 31-character reference at columns 87-117,
                    ' so the check below triggers only when the field held nothing but spaces or
                    ' the line was too short.
                    poz.ReferenceBanky = Replace(Mid(lines(i), 87, 31), " ", "")

                    ' The fallback key is built exactly as in the ABO item parsers, from the file
                    ' name, due date, scaled amount with M for Debet, and the payer name.
                    If Trim(poz.ReferenceBanky).Length = 0 Then

                        'nemáme bankovní referenci ?
                        poz.ReferenceBanky = Core.NETCore.Database.CorrectSQLString(sName & "_" & poz.DatumSplatnost.Day & poz.DatumSplatnost.Month & poz.DatumSplatnost.Year & IIf(poz.IDUcetniKod = Polozka.UcetniKod.Debet, "M" + (poz.Castka * 100).ToString, (poz.Castka * 100).ToString) & "_" & poz.NazevPlatce, 80)

                    End If


                    Polozky.Add(poz)
                End If

            Next

            Return ErrRetCode.Nacten
        Catch ex As Exception
            MsgBox(Err.Description)
            Return ErrRetCode.Chyba

        End Try

    End Function

#End Region

#Region " KB_ABO_GPC "

    ''' <summary>
    ''' Reads 074 header records like GetVypis_CS_ABO_GPC but passes True to GetABOAccount. It also
    ''' fills IBAN and ReferencePrikazu and checks more currency suffixes in the file path.
    ''' </summary>
    Public Shared Function GetVypis_KB_ABO_GPC(ByVal Soubor As String, ByVal Vypis As Vypis) As ErrRetCode

        Try
            Dim Reader As New StreamReader(Soubor, System.Text.Encoding.GetEncoding(1250))
            Dim mzFile As String = Reader.ReadToEnd
            Dim lines() As String = Split(mzFile, vbNewLine)
            Reader.Close()

            Dim i As Integer = 0


            For i = 0 To lines.Length - 1
                If lines(i).StartsWith("074") Then

                    Vypis.UcetCislo = GetABOAccount(Mid(lines(i), 4, 16), True)
                    Vypis.UcetNazev = Mid(lines(i), 20, 20)
                    Vypis.DatumKonec = GetDatum6(Mid(lines(i), 109, 6))
                    Vypis.DatumPocatek = GetDatum6(Mid(lines(i), 40, 6))
                    Vypis.ObratDebet = 0
                    Vypis.ObratKredit = 0
                    Vypis.Zustatek = 0
                    Vypis.ZustatekKonec = IIf(Mid(lines(i), 75, 1) = "-", -1 * GetABOMoney(Mid(lines(i), 63, 14)), GetABOMoney(Mid(lines(i), 63, 14)))
                    Vypis.ZustatekPocatek = IIf(Mid(lines(i), 60, 1) = "-", -1 * GetABOMoney(Mid(lines(i), 48, 14)), GetABOMoney(Mid(lines(i), 48, 14)))
                    ' IBAN is the eight characters at columns 115-122 followed by the parsed
                    ' account number, so it must be set after UcetCislo. ReferencePrikazu is
                    ' columns 106-108.
                    Vypis.IBAN = Mid(lines(i), 115, 8) & Vypis.UcetCislo
                    Vypis.ReferencePrikazu = Mid(lines(i), 106, 3)

                    ' Suffixes are checked in the order _EUR, _USD, _PLN, and the first match
                    ' wins; a path containing both _EUR and _USD gets EUR. With no suffix, the
                    ' currency falls back to the lookup by account number.
                    If Soubor.ToUpper().Contains("_EUR") Then
                        Vypis.Mena = Core.NETCore.WorldRegions.Currency.Currency(Core.NETCore.WorldRegions.Currency.GetCurrencyByISO("EUR"))
                    ElseIf Soubor.ToUpper().Contains("_USD") Then
                        Vypis.Mena = Core.NETCore.WorldRegions.Currency.Currency(Core.NETCore.WorldRegions.Currency.GetCurrencyByISO("USD"))
                    ElseIf Soubor.ToUpper().Contains("_PLN") Then
                        Vypis.Mena = Core.NETCore.WorldRegions.Currency.Currency(Core.NETCore.WorldRegions.Currency.GetCurrencyByISO("PLN"))
                    Else
                        Vypis.Mena = Core.NETCore.WorldRegions.Currency.Currency(Core.NETCore.BankovniUcty.InterniUcty.IDMena(Vypis.UcetCislo))
                    End If

                    ' Zero balances get "+", and negative ones get "-".
                    If Vypis.ZustatekPocatek >= 0 Then
                        Vypis.ZustatekPocatekZnak = "+"
                    Else
                        Vypis.ZustatekPocatekZnak = "-"
                    End If

                    If Vypis.ZustatekKonec >= 0 Then
                        Vypis.ZustatekKonecZnak = "+"
                    Else
                        Vypis.ZustatekKonecZnak = "-"
                    End If

                End If
            Next

            Return ErrRetCode.Nacten
        Catch ex As Exception
            Return ErrRetCode.Chyba
        End Try
    End Function

#End Region

End Class
