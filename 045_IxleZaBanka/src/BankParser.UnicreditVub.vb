' Reads bank statements into the shared Vypis header and the Polozky item list, from
' fixed-position text files (ABO/GPC) of several banks and from one ISO 20022 camt.053 XML
' statement. The text parsers select lines by their first three characters. Lines starting with
' 074 fill the Vypis header, and lines starting with 075 become Polozka items cut out by Mid at
' fixed character positions. A text header parser must run before its item parser, because items
' copy Vypis.Mena and Vypis.UcetCislo and add their amounts and counts to the Vypis debit and
' credit totals. The parsing functions return ErrRetCode.Nacten, or ErrRetCode.Chyba after any
' exception.
Imports System.IO
Imports Core.NETCore
Imports Core.NETCore.WorldRegions
Imports Core.NETCore.BankovniUcty
Imports System.Xml

Partial Public Class BankParser

    ''' <summary>
    ''' Builds one Polozka for each 075 line of a UTF-8 file and appends it to Polozky. Vypis,
    ''' already filled, supplies the currency, the account and the order reference. The debit and
    ''' credit totals in Vypis are incremented, never reset, so the caller supplies their starting
    ''' values.
    ''' </summary>
    Public Shared Function GetPolozky_KB_ABO_GPC(ByVal Soubor As String, ByVal Polozky As Polozky, ByVal Vypis As Vypis) As ErrRetCode
        Try

            Dim reader As New StreamReader(Soubor, System.Text.Encoding.GetEncoding("UTF-8"))
            Dim obsah As String = reader.ReadToEnd()
            ' Lines are split on LF alone, so CRLF files still separate into records, and a CR
            ' left at the end of a line does not affect the prefix test.
            Dim s() As String = Split(obsah, vbLf)
            reader.Close()

            Dim nazevSouboruZdroj As String = New System.IO.FileInfo(Soubor).Name
            Dim i As Integer = 0

            For i = 0 To s.Length - 1
                If s(i).StartsWith("075") Then
                    Dim p As New Polozka
                    Dim s_kod As String

                    ' Mid is 1-based, so s_kod holds characters 72–81. Its characters 3–6 (74–77
                    ' of the line) become the counterparty bank code, and 7–10 (78–81) become the
                    ' constant symbol.
                    s_kod = Mid(s(i), 72, 10)

                    ' Characters 20–35 hold the counterparty account, passed with the reordering
                    ' flag set (see GetABOAccount).
                    p.UcetProtistranaCislo = GetABOAccount(Mid(s(i), 20, 16), True)
                    p.UcetProtistranaKodBanky = Mid(s_kod, 3, 4)

                    p.ZpravaPrijemci_1 = ""
                    p.ZpravaPrijemci_2 = ""
                    p.ZpravaPrijemci_3 = ""
                    p.ZpravaPrijemci_4 = ""
                    p.DetailyPlatby_1 = ""
                    p.SymbolKonstantni = Mid(s_kod, 7, 4)
                    p.SymbolSpecificky = Mid(s(i), 82, 10)
                    p.SymbolVariabilni = Mid(s(i), 62, 10)
                    p.NazevPlatce = Mid(s(i), 98, 20)

                    ' The amount comes from characters 49–60. Direction is recorded only through
                    ' IDUcetniKod, which is set from character 61 below.
                    p.Castka = GetABOMoney(Mid(s(i), 49, 12))
                    p.IDTypTransakce = 1
                    p.Mena = Vypis.Mena
                    p.UcetCislo = Vypis.UcetCislo

                    ' Val reads the single character at 61 as a number, and a letter or blank
                    ' gives 0. Codes 1 and 5 count as debit, and 2 and 4 as credit. Any other
                    ' value leaves IDUcetniKod at its default, changes no totals and still adds
                    ' the item.
                    Select Case CInt(Val(Mid(s(i), 61, 1)))
                        Case 1 'DEBET
                            p.IDUcetniKod = Polozka.UcetniKod.Debet
                            Vypis.iObratDebetPocetPolozek += 1
                            Vypis.iObratDebet += p.Castka

                        Case 5 'DEBET
                            p.IDUcetniKod = Polozka.UcetniKod.Debet
                            Vypis.iObratDebetPocetPolozek += 1
                            Vypis.iObratDebet += p.Castka

                        Case 2 'KREDIT
                            p.IDUcetniKod = Polozka.UcetniKod.Kredit
                            Vypis.iObratKreditPocetPolozek += 1
                            Vypis.iObratKredit += p.Castka

                        Case 4 'KREDIT
                            p.IDUcetniKod = Polozka.UcetniKod.Kredit
                            Vypis.iObratKreditPocetPolozek += 1
                            Vypis.iObratKredit += p.Castka

                    End Select

                    ' The due date is read from the six characters 123–128.
                    p.DatumSplatnost = GetABODatum(Mid(s(i), 123, 6))
                    p.ReferenceBanky = Mid(s(i), 36, 13)
                    ' When characters 36–48 are blank, a substitute reference is built from the
                    ' file name, date, amount and payer. For example, file a.gpc, 5 March 2015, a
                    ' debit of 12.5 and payer field X give a.gpc_532015M, then 12.5×100 as text,
                    ' then _X. Credits omit the M. Day and month are not zero-padded, so 1
                    ' November and 11 January 2015 both give 1112015.
                    If Trim(p.ReferenceBanky).Length = 0 Then
                        Dim refText As String = nazevSouboruZdroj & "_" & p.DatumSplatnost.Day & p.DatumSplatnost.Month & p.DatumSplatnost.Year & IIf(p.IDUcetniKod = Banka.Polozka.UcetniKod.Debet, "M" & (p.Castka * 100).ToString, (p.Castka * 100).ToString) & "_" & p.NazevPlatce
                        p.ReferenceBanky = Database.CorrectSQLString(refText, 80)
                    End If
                    ' Of the item parsers here, only this one sets ReferencePrikazu, putting KB in
                    ' front of the statement's reference.
                    p.ReferencePrikazu = "KB" & Vypis.ReferencePrikazu
                    Polozky.Add(p)
                End If
            Next
            ' Nacten is set only after every line is processed. After an exception, items appended
            ' earlier stay in Polozky and their amounts stay in the Vypis totals.
            GetPolozky_KB_ABO_GPC = ErrRetCode.Nacten

        Catch ex As Exception
            ' Item parsers also show the error text in a message box, while the header parsers
            ' return Chyba with no message.
            GetPolozky_KB_ABO_GPC = ErrRetCode.Chyba
            MsgBox(Err.Description)
        End Try
    End Function

    ''' <summary>
    ''' When UcetZprehazen is True, rearranges a 16-character account field by taking characters
    ''' 11–16, 5–9, 4, 10, 2–3 and 1, so ABCDEFGHIJKLMNOP becomes KLMNOPEFGHIDJBCA.
    ''' </summary>
    Public Shared Function GetABOAccount(ByVal text As String, ByVal UcetZprehazen As Boolean) As String
        Dim Result As String = ""
        If UcetZprehazen Then
            Result = Mid(text, 11, 6) & Mid(text, 5, 5) & Mid(text, 4, 1) & Mid(text, 10, 1) & Mid(text, 2, 2) & Mid(text, 1, 1)
        Else
            Result = text
        End If
        ' Leading zeros are dropped only when the result has no hyphen. For example,
        ' 0000001234567890 becomes 1234567890, and a result made only of zeros becomes empty. A
        ' shorter text just gives shorter pieces, because Mid returns only what lies in range.
        If Not Result.Contains("-") Then
            While Result.StartsWith("0")
                Result = Result.Substring(1)
            End While
        End If
        Return Result
    End Function


    ''' <summary>
    ''' Fills Vypis from each 074 line of a code page 1250 file, and with several such lines the
    ''' last one wins. The currency is looked up from the parsed account number, which the item
    ''' parser later copies into each Polozka.
    ''' </summary>
    Public Shared Function GetVypis_UNICREDIT_SK__ABO_GPC(ByVal Soubor As String, ByVal Vypis As Vypis) As ErrRetCode
        Try
            Dim reader As New StreamReader(Soubor, System.Text.Encoding.GetEncoding(1250))
            Dim Obsah As String = reader.ReadToEnd()
            ' Splits only on CRLF, so a file with bare LF line ends stays one string, and only its
            ' first record is tested for the 074 prefix.
            Dim s() As String = Split(Obsah, vbCrLf)
            reader.Close()

            Dim i As Integer = 0
            For i = 0 To s.Length - 1
                If s(i).StartsWith("074") Then

                    ' The account is at characters 4–19, the name at 20–39, the start date at
                    ' 40–45 and the end date at 109–114.
                    Vypis.UcetCislo = GetABOAccount(Mid(s(i), 4, 16), True)
                    Vypis.UcetNazev = Mid(s(i), 20, 20)
                    Vypis.DatumKonec = GetDatum6(Mid(s(i), 109, 6))
                    Vypis.DatumPocatek = GetDatum6(Mid(s(i), 40, 6))
                    ' ObratDebet, ObratKredit and Zustatek are zeroed here, but the iObrat
                    ' counters that the item parser adds to are left unchanged.
                    Vypis.ObratDebet = 0
                    Vypis.ObratKredit = 0
                    Vypis.Zustatek = 0
                    ' A "-" at character 75 negates the closing balance read from 63–76, and a "-"
                    ' at 60 negates the opening balance read from 48–61.
                    Vypis.ZustatekKonec = IIf(Mid(s(i), 75, 1) = "-", -1 * GetABOMoney(Mid(s(i), 63, 14)), GetABOMoney(Mid(s(i), 63, 14)))
                    Vypis.ZustatekPocatek = IIf(Mid(s(i), 60, 1) = "-", -1 * GetABOMoney(Mid(s(i), 48, 14)), GetABOMoney(Mid(s(i), 48, 14)))

                    ' IDMena receives the account in the reordered, zero-stripped form that
                    ' GetABOAccount produced.
                    Vypis.Mena = Currency.Currency(InterniUcty.IDMena(Vypis.UcetCislo))

                    ' A balance of exactly zero is flagged "+".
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
            GetVypis_UNICREDIT_SK__ABO_GPC = ErrRetCode.Nacten
        Catch ex As Exception
            ' Fields assigned before the exception keep their new values, and the caller sees only
            ' Chyba.
            GetVypis_UNICREDIT_SK__ABO_GPC = ErrRetCode.Chyba
        End Try
    End Function

    ''' <summary>
    ''' Uses the same field positions as the KB item parser but reads code page 1250, splits on
    ''' CRLF, maps the posting codes differently and leaves ReferencePrikazu unset.
    ''' </summary>
    Public Shared Function GetPolozky_UNICREDIT_SK__ABO_GPC(ByVal Soubor As String, ByVal Polozky As Polozky, ByVal Vypis As Vypis) As ErrRetCode
        Try
            With Polozky
                Dim reader As New StreamReader(Soubor, System.Text.Encoding.GetEncoding(1250))
                Dim Obsah As String = reader.ReadToEnd()
                reader.Close()
                Dim nazevSouboruZdroj As String = New System.IO.FileInfo(Soubor).Name

                Dim s() As String = Split(Obsah, vbCrLf)
                Dim i As Integer = 0

                For i = 0 To s.Length - 1
                    If s(i).StartsWith("075") Then
                        Dim s_kod As String

                        Dim p As New Polozka

                        s_kod = Mid(s(i), 72, 10)

                        p.UcetProtistranaCislo = GetABOAccount(Mid(s(i), 20, 16), True)
                        p.UcetProtistranaKodBanky = Mid(s_kod, 3, 4)
                        p.ZpravaPrijemci_1 = ""
                        p.ZpravaPrijemci_2 = ""
                        p.ZpravaPrijemci_3 = ""
                        p.ZpravaPrijemci_4 = ""
                        p.DetailyPlatby_1 = ""
                        p.SymbolKonstantni = Mid(s_kod, 7, 4)
                        p.SymbolSpecificky = Mid(s(i), 82, 10)
                        p.SymbolVariabilni = Mid(s(i), 62, 10)
                        p.NazevPlatce = Mid(s(i), 98, 20)

                        p.Castka = GetABOMoney(Mid(s(i), 49, 12))
                        p.IDTypTransakce = 1
                        p.Mena = Vypis.Mena
                        p.UcetCislo = Vypis.UcetCislo

                        ' Codes 1 and 4 are debit, and 2 and 3 are credit. A 5 or a non-digit
                        ' falls through and changes no totals.
                        Select Case CInt(Val(Mid(s(i), 61, 1)))
                            Case 1 'DEBET
                                p.IDUcetniKod = Polozka.UcetniKod.Debet
                                Vypis.iObratDebetPocetPolozek += 1
                                Vypis.iObratDebet += p.Castka

                            Case 4 'DEBET
                                p.IDUcetniKod = Polozka.UcetniKod.Debet
                                Vypis.iObratDebetPocetPolozek += 1
                                Vypis.iObratDebet += p.Castka

                            Case 2 'KREDIT
                                p.IDUcetniKod = Polozka.UcetniKod.Kredit
                                Vypis.iObratKreditPocetPolozek += 1
                                Vypis.iObratKredit += p.Castka

                            Case 3 'KREDIT
                                p.IDUcetniKod = Polozka.UcetniKod.Kredit
                                Vypis.iObratKreditPocetPolozek += 1
                                Vypis.iObratKredit += p.Castka

                        End Select

                        p.DatumSplatnost = GetABODatum(Mid(s(i), 123, 6))
                        p.ReferenceBanky = Mid(s(i), 36, 13)
                        ' Builds the same substitute reference as the KB parser, dated from
                        ' characters 123–128.
                        If Trim(p.ReferenceBanky).Length = 0 Then
                            Dim refText As String = nazevSouboruZdroj & "_" & p.DatumSplatnost.Day & p.DatumSplatnost.Month & p.DatumSplatnost.Year & IIf(p.IDUcetniKod = Banka.Polozka.UcetniKod.Debet, "M" & (p.Castka * 100).ToString, (p.Castka * 100).ToString) & "_" & p.NazevPlatce
                            p.ReferenceBanky = Database.CorrectSQLString(refText, 80)
                        End If
                        .Add(p)
                    End If
                Next
            End With
            GetPolozky_UNICREDIT_SK__ABO_GPC = ErrRetCode.Nacten
        Catch ex As Exception
            GetPolozky_UNICREDIT_SK__ABO_GPC = ErrRetCode.Chyba
            MsgBox(Err.Description)
        End Try
    End Function

    ''' <summary>
    ''' Uses the same header positions, sign characters and currency lookup as the UniCredit header
    ''' parser.
    ''' </summary>
    Public Shared Function GetVypis_VUB_SK_ABO_GPC(ByVal Soubor As String, ByVal Vypis As Vypis) As ErrRetCode
        Try
            Dim reader As New StreamReader(Soubor, System.Text.Encoding.GetEncoding(1250))
            Dim Obsah As String = reader.ReadToEnd()
            Dim s() As String = Split(Obsah, vbCrLf)
            reader.Close()

            Dim i As Integer = 0
            For i = 0 To s.Length - 1
                If s(i).StartsWith("074") Then

                    Vypis.UcetCislo = GetABOAccount(Mid(s(i), 4, 16), True)
                    Vypis.UcetNazev = Mid(s(i), 20, 20)
                    Vypis.DatumKonec = GetDatum6(Mid(s(i), 109, 6))
                    Vypis.DatumPocatek = GetDatum6(Mid(s(i), 40, 6))
                    Vypis.ObratDebet = 0
                    Vypis.ObratKredit = 0
                    Vypis.Zustatek = 0
                    Vypis.ZustatekKonec = IIf(Mid(s(i), 75, 1) = "-", -1 * GetABOMoney(Mid(s(i), 63, 14)), GetABOMoney(Mid(s(i), 63, 14)))
                    Vypis.ZustatekPocatek = IIf(Mid(s(i), 60, 1) = "-", -1 * GetABOMoney(Mid(s(i), 48, 14)), GetABOMoney(Mid(s(i), 48, 14)))

                    Vypis.Mena = Currency.Currency(InterniUcty.IDMena(Vypis.UcetCislo))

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
            GetVypis_VUB_SK_ABO_GPC = ErrRetCode.Nacten
        Catch ex As Exception
            GetVypis_VUB_SK_ABO_GPC = ErrRetCode.Chyba
        End Try
    End Function

    ''' <summary>
    ''' Differs from the UniCredit item parser in three ways. The bank code and payer name share the
    ''' field starting at 98, the constant symbol is the whole of 72–81, and the due date comes from
    ''' 92–97.
    ''' </summary>
    Public Shared Function GetPolozky_VUB_SK_ABO_GPC(ByVal Soubor As String, ByVal Polozky As Polozky, ByVal Vypis As Vypis) As ErrRetCode
        Try
            With Polozky
                Dim reader As New StreamReader(Soubor, System.Text.Encoding.GetEncoding(1250))
                Dim Obsah As String = reader.ReadToEnd()
                reader.Close()
                Dim nazevSouboruZdroj As String = New System.IO.FileInfo(Soubor).Name

                Dim s() As String = Split(Obsah, vbCrLf)
                Dim i As Integer = 0

                For i = 0 To s.Length - 1
                    If s(i).StartsWith("075") Then

                        Dim p As New Polozka

                        p.UcetProtistranaCislo = GetABOAccount(Mid(s(i), 20, 16), True)

                        ' If the four characters from 98 appear in kodyBankSk, they become the
                        ' bank code and the name starts at 102. Otherwise the bank code is 0200
                        ' and the name starts at 98. A 075 line shorter than 101 characters makes
                        ' Substring throw, so the call ends with Chyba.
                        If kodyBankSk.Contains(Mid(s(i), 98, 10).Substring(0, 4)) Then
                            p.UcetProtistranaKodBanky = Mid(s(i), 98, 10).Substring(0, 4)
                            p.NazevPlatce = Mid(s(i), 102, 20)
                        Else
                            p.UcetProtistranaKodBanky = "0200"
                            p.NazevPlatce = Mid(s(i), 98, 20)
                        End If

                        p.ZpravaPrijemci_1 = ""
                        p.ZpravaPrijemci_2 = ""
                        p.ZpravaPrijemci_3 = ""
                        p.ZpravaPrijemci_4 = ""
                        p.DetailyPlatby_1 = ""
                        p.SymbolKonstantni = Mid(s(i), 72, 10)
                        p.SymbolSpecificky = Mid(s(i), 82, 10)
                        p.SymbolVariabilni = Mid(s(i), 62, 10)

                        p.Castka = GetABOMoney(Mid(s(i), 49, 12))
                        p.IDTypTransakce = 1
                        p.Mena = Vypis.Mena
                        p.UcetCislo = Vypis.UcetCislo

                        ' Uses the same code mapping as the UniCredit items: 1 and 4 are debit,
                        ' and 2 and 3 are credit.
                        Select Case CInt(Val(Mid(s(i), 61, 1)))
                            Case 1 'DEBET
                                p.IDUcetniKod = Polozka.UcetniKod.Debet
                                Vypis.iObratDebetPocetPolozek += 1
                                Vypis.iObratDebet += p.Castka

                            Case 4 'DEBET
                                p.IDUcetniKod = Polozka.UcetniKod.Debet
                                Vypis.iObratDebetPocetPolozek += 1
                                Vypis.iObratDebet += p.Castka

                            Case 2 'KREDIT
                                p.IDUcetniKod = Polozka.UcetniKod.Kredit
                                Vypis.iObratKreditPocetPolozek += 1
                                Vypis.iObratKredit += p.Castka

                            Case 3 'KREDIT
                                p.IDUcetniKod = Polozka.UcetniKod.Kredit
                                Vypis.iObratKreditPocetPolozek += 1
                                Vypis.iObratKredit += p.Castka


                        End Select

                        ' Unlike the other text parsers, the due date is read from position 92.
                        p.DatumSplatnost = GetABODatum(Mid(s(i), 92, 6))
                        p.ReferenceBanky = Mid(s(i), 36, 13)
                        If Trim(p.ReferenceBanky).Length = 0 Then
                            Dim refText As String = nazevSouboruZdroj & "_" & p.DatumSplatnost.Day & p.DatumSplatnost.Month & p.DatumSplatnost.Year & IIf(p.IDUcetniKod = Banka.Polozka.UcetniKod.Debet, "M" & (p.Castka * 100).ToString, (p.Castka * 100).ToString) & "_" & p.NazevPlatce
                            p.ReferenceBanky = Database.CorrectSQLString(refText, 80)
                        End If
                        .Add(p)
                    End If
                Next
            End With
            GetPolozky_VUB_SK_ABO_GPC = ErrRetCode.Nacten
        Catch ex As Exception
            GetPolozky_VUB_SK_ABO_GPC = ErrRetCode.Chyba
            MsgBox(Err.Description)
        End Try
    End Function

    ''' <summary>
    ''' Reads a camt.053.001.02 statement into Vypis only, and its totals, counts and balances come
    ''' from the file rather than being summed from items. SelectSingleNode takes the first match in
    ''' document order. A missing node makes InnerText throw and ends with Chyba, except for the
    ''' Swift issuer, which has a fallback.
    ''' </summary>
    Public Shared Function GetVypis_TATRA_SK_SEPA_XML(Soubor As String, Vypis As Vypis) As ErrRetCode
        Try
            Dim objDoc As XmlDocument
            Dim objRoot As XmlNode = Nothing
            objDoc = New XmlDocument
            ' Without a resolver, Load does not fetch external DTDs or entities referenced by the
            ' file.
            objDoc.XmlResolver = Nothing
            objDoc.Load(Soubor)

            Dim nsmgr As XmlNamespaceManager = New XmlNamespaceManager(objDoc.NameTable)
            ' Every XPath step needs the x prefix, because unprefixed names would match only
            ' elements with no namespace.
            nsmgr.AddNamespace("x", "urn:iso:std:iso:20022:tech:xsd:camt.053.001.02")

            Vypis.IBAN = objDoc.SelectSingleNode("/x:Document/x:BkToCstmrStmt/x:Stmt/x:Acct/x:Id/x:IBAN", nsmgr).InnerText

            Try
                Vypis.Swift = objDoc.SelectSingleNode("/x:Document/x:BkToCstmrStmt/x:Stmt/x:Acct/x:Ownr/x:Id/x:OrgId/x:Othr/x:Issr", nsmgr).InnerText
            Catch ex As Exception
                ' A statement without Ownr/Id/OrgId/Othr/Issr gets this fixed value.
                Vypis.Swift = "TATRSKBX"
            End Try

            Vypis.UcetNazev = objDoc.SelectSingleNode("/x:Document/x:BkToCstmrStmt/x:Stmt/x:Acct/x:Nm", nsmgr).InnerText

            ' 2015-06-02T23:59:59+02:00
            Vypis.DatumKonec = CDate(objDoc.SelectSingleNode("/x:Document/x:BkToCstmrStmt/x:Stmt/x:FrToDt/x:ToDtTm", nsmgr).InnerText)
            Vypis.DatumPocatek = CDate(objDoc.SelectSingleNode("/x:Document/x:BkToCstmrStmt/x:Stmt/x:FrToDt/x:FrDtTm", nsmgr).InnerText)

            ' The file writes amounts with a dot, so it is replaced by a comma before the text is
            ' assigned, which is the form a comma-decimal culture reads as the same number.
            Vypis.ObratDebet = Replace(objDoc.SelectSingleNode("/x:Document/x:BkToCstmrStmt/x:Stmt/x:TxsSummry/x:TtlDbtNtries/x:Sum", nsmgr).InnerText, ".", ",")
            Vypis.ObratKredit = Replace(objDoc.SelectSingleNode("/x:Document/x:BkToCstmrStmt/x:Stmt/x:TxsSummry/x:TtlCdtNtries/x:Sum", nsmgr).InnerText, ".", ",")
            ' SelectSingleNode returns the first Bal element for Zustatek. ZustatekKonec and
            ' ZustatekPocatek are picked by their balance type code.
            Vypis.Zustatek = Replace(objDoc.SelectSingleNode("/x:Document/x:BkToCstmrStmt/x:Stmt/x:Bal/x:Amt", nsmgr).InnerText, ".", ",")

            ' The closing balance is the first Bal whose type code is CLBD.
            Vypis.ZustatekKonec = Replace(objDoc.SelectSingleNode("/x:Document/x:BkToCstmrStmt/x:Stmt/x:Bal[x:Tp/x:CdOrPrtry/x:Cd='CLBD']/x:Amt", nsmgr).InnerText, ".", ",")
            ' The opening balance is the first Bal typed OPBD or PRCD in file order. CdtDbtInd is
            ' not read, so the stored sign is whatever the Amt text itself carries.
            Vypis.ZustatekPocatek = Replace(objDoc.SelectSingleNode("/x:Document/x:BkToCstmrStmt/x:Stmt/x:Bal[x:Tp/x:CdOrPrtry/x:Cd='OPBD' or x:Tp/x:CdOrPrtry/x:Cd='PRCD']/x:Amt", nsmgr).InnerText, ".", ",")

            ' The statement names its account only by IBAN, which IDMena matches as well.
            Vypis.Mena = Currency.Currency(InterniUcty.IDMena(Vypis.IBAN))
            ' The counts come from NbOfNtries, and CInt throws on text that is not a number,
            ' ending with Chyba.
            Vypis.iObratDebetPocetPolozek = CInt(objDoc.SelectSingleNode("/x:Document/x:BkToCstmrStmt/x:Stmt/x:TxsSummry/x:TtlDbtNtries/x:NbOfNtries", nsmgr).InnerText)
            Vypis.iObratKreditPocetPolozek = CInt(objDoc.SelectSingleNode("/x:Document/x:BkToCstmrStmt/x:Stmt/x:TxsSummry/x:TtlCdtNtries/x:NbOfNtries", nsmgr).InnerText)
            ' ElctrncSeqNb fills ReferencePrikazu, the field that GetPolozky_KB_ABO_GPC puts KB in
            ' front of.
            Vypis.ReferencePrikazu = objDoc.SelectSingleNode("/x:Document/x:BkToCstmrStmt/x:Stmt/x:ElctrncSeqNb", nsmgr).InnerText

            ' The "+" and "-" flags are derived from the converted balances, with zero flagged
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

            Return ErrRetCode.Nacten

        Catch ex As Exception
            ' Fields set before the failing node keep their values, and no message is shown.
            Return ErrRetCode.Chyba
        End Try

    End Function


End Class
