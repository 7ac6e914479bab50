' Reads bank statement files in three formats into a statement header (Vypis) and a list of
' entries (Polozky): ISO 20022 camt.053 XML, a fixed-width text format whose header lines start
' with "074" and entry lines with "075", and SWIFT MT940 tagged lines. The GetVypis functions fill
' the account, dates, balances and currency on the Vypis. The GetPolozky functions build one
' Polozka per entry and copy currency and account data from the Vypis passed in, so for the
' fixed-width format the header must be read first. Each reader catches any failure, shows its
' message in a box and returns ErrRetCode.Chyba, otherwise ErrRetCode.Nacten.
Imports Core.NETCore
Imports Core.NETCore.WorldRegions
Imports System.Xml

Partial Public Class BankParser
    'TATRA_SK_SEPA_XML

    Public Shared Function GetPolozky_TATRA_SK_SEPA_XML(ByVal Soubor As String, ByVal Polozky As Polozky, ByVal Vypis As Vypis) As ErrRetCode
        ' Builds one Polozka per camt.053 Ntry element, taking the counterparty from the debtor
        ' side for credits and from the creditor side for debits, and appends it to Polozky;
        ' account, currency and order reference come from Vypis.
        Try
            Dim FromName As String = New IO.FileInfo(Soubor).Name
            Dim XmlPolozky As XmlNodeList = Nothing
            Dim XmlPolozka As XmlNode = Nothing

            Dim xmlDoc As New XmlDocument
            xmlDoc.Load(Soubor)
            Dim nsMgr As New XmlNamespaceManager(xmlDoc.NameTable)
            nsMgr.AddNamespace("x", "urn:iso:std:iso:20022:tech:xsd:camt.053.001.02")
            ' The prefix x is bound to the camt.053.001.02 namespace, so a file in any other
            ' namespace matches no entries and the function returns Nacten having added nothing.
            XmlPolozky = xmlDoc.SelectNodes("/x:Document/x:BkToCstmrStmt/x:Stmt/x:Ntry", nsMgr)
            Dim PolozkaDetaily() As String = Nothing
            Dim DebetKredit As String = Nothing
            For Each NtryRef As XmlElement In XmlPolozky
                Dim Polozka As New Polozka
                Dim xmlNtry As New XmlDocument
                ' Each entry is reparsed into its own document, so the absolute paths below that
                ' start at /x:Ntry address only this entry.
                xmlNtry.LoadXml(NtryRef.OuterXml)
                ' CdtDbtInd is required: if it is missing, SelectSingleNode returns Nothing and
                ' .InnerText throws, which ends the whole file with Chyba; entries already added
                ' stay in Polozky.
                DebetKredit = xmlNtry.SelectSingleNode("/x:Ntry/x:CdtDbtInd", nsMgr).InnerText
                Try
                    ' EndToEndId is optional; without it PolozkaDetaily is Nothing and the three
                    ' symbols keep their defaults.
                    PolozkaDetaily = xmlNtry.SelectSingleNode("/x:Ntry/x:NtryDtls/x:TxDtls/x:Refs/x:EndToEndId", nsMgr).InnerText.Split("/"c)
                Catch ex As Exception
                    PolozkaDetaily = Nothing
                End Try
                ' An indicator other than CRDT or DBIT leaves the counterparty fields and the
                ' amount unset.
                If DebetKredit = "CRDT" Then
                    ' Like IBAN and name, BIC is wrapped in a Try, so an entry without it
                    ' gets an empty BIC.
                    Try
                        Polozka.SwiftProtistrana = xmlNtry.SelectSingleNode("/x:Ntry/x:NtryDtls/x:TxDtls/x:RltdAgts/x:DbtrAgt/x:FinInstnId/x:BIC", nsMgr).InnerText
                    Catch ex As Exception
                        Polozka.SwiftProtistrana = ""
                    End Try
                    Try
                        Polozka.IBANProtistrana = xmlNtry.SelectSingleNode("/x:Ntry/x:NtryDtls/x:TxDtls/x:RltdPties/x:DbtrAcct/x:Id/x:IBAN", nsMgr).InnerText
                    Catch ex As Exception
                        Polozka.IBANProtistrana = ""
                    End Try
                    Try
                        Polozka.NazevPlatce = xmlNtry.SelectSingleNode("/x:Ntry/x:NtryDtls/x:TxDtls/x:RltdPties/x:Dbtr/x:Nm", nsMgr).InnerText
                    Catch ex As Exception
                        Polozka.NazevPlatce = ""
                    End Try
                    ' The point is swapped for a comma before CDbl, so "1234.56" becomes
                    ' "1234,56", which reads as 1234.56 under a culture with comma decimals.
                    Polozka.Castka = CDbl(xmlNtry.SelectSingleNode("/x:Ntry/x:Amt", nsMgr).InnerText.Replace(".", ","))
                ElseIf DebetKredit = "DBIT" Then
                    Try
                        Polozka.SwiftProtistrana = xmlNtry.SelectSingleNode("/x:Ntry/x:NtryDtls/x:TxDtls/x:RltdAgts/x:CdtrAgt/x:FinInstnId/x:BIC", nsMgr).InnerText
                    Catch ex As Exception
                        Polozka.SwiftProtistrana = ""
                    End Try
                    Try
                        Polozka.IBANProtistrana = xmlNtry.SelectSingleNode("/x:Ntry/x:NtryDtls/x:TxDtls/x:RltdPties/x:CdtrAcct/x:Id/x:IBAN", nsMgr).InnerText
                    Catch ex As Exception
                        Polozka.IBANProtistrana = ""
                    End Try
                    Try
                        Polozka.NazevPlatce = xmlNtry.SelectSingleNode("/x:Ntry/x:NtryDtls/x:TxDtls/x:RltdPties/x:Cdtr/x:Nm", nsMgr).InnerText
                    Catch ex As Exception
                        Polozka.NazevPlatce = ""
                    End Try
                    ' Debits are stored as negative amounts, which the sign test that picks the
                    ' accounting code relies on.
                    Polozka.Castka = CDbl(xmlNtry.SelectSingleNode("/x:Ntry/x:Amt", nsMgr).InnerText.Replace(".", ",")) * -1
                End If

                ' Four parts mean a leading slash and three prefixed symbols, e.g.
                ' "/VS123/SS456/KS0308" gives "", "VS123", "SS456", "KS0308"; Mid from 3 drops
                ' the two-letter prefix before Val.
                If PolozkaDetaily IsNot Nothing AndAlso PolozkaDetaily.Length = 4 Then
                    Polozka.SymbolVariabilni = Val(Mid(PolozkaDetaily(1), 3))
                    Polozka.SymbolKonstantni = Val(Mid(PolozkaDetaily(3), 3))
                    Polozka.SymbolSpecificky = Val(Mid(PolozkaDetaily(2), 3))
                ElseIf PolozkaDetaily IsNot Nothing AndAlso PolozkaDetaily.Length = 1 Then
                    Polozka.SymbolVariabilni = Val(PolozkaDetaily(0))
                    Polozka.SymbolKonstantni = 0
                    Polozka.SymbolSpecificky = 0
                End If

                ' NtryRef and ValDt/Dt are read without a guard, so an entry lacking either aborts
                ' the file.
                Polozka.ReferenceBanky = xmlNtry.SelectSingleNode("/x:Ntry/x:NtryRef", nsMgr).InnerText
                Polozka.ZpravaPrijemci_1 = ""
                Polozka.ZpravaPrijemci_2 = ""
                Polozka.ZpravaPrijemci_3 = ""
                Polozka.ZpravaPrijemci_4 = ""
                Polozka.DetailyPlatby_1 = ""

                Polozka.IDTypTransakce = Polozka.TypTransakce.Prevod
                Polozka.Mena = Vypis.Mena
                Polozka.IBAN = Vypis.IBAN
                Polozka.Swift = Vypis.Swift
                Polozka.DatumSplatnost = CDate(xmlNtry.SelectSingleNode("/x:Ntry/x:ValDt/x:Dt", nsMgr).InnerText)

                Polozka.ReferencePrikazu = "TB" + Vypis.ReferencePrikazu

                ' A zero amount falls to Debet, even on a CRDT entry.
                If Polozka.Castka > 0 Then
                    Polozka.IDUcetniKod = Polozka.UcetniKod.Kredit
                Else
                    Polozka.IDUcetniKod = Polozka.UcetniKod.Debet
                End If

                Polozky.Add(Polozka)
            Next

            GetPolozky_TATRA_SK_SEPA_XML = ErrRetCode.Nacten
        Catch ex As Exception
            GetPolozky_TATRA_SK_SEPA_XML = ErrRetCode.Chyba
            MsgBox(Err.Description)
        End Try
    End Function

    'FIO_ABO
    Public Shared Function GetVypis_FIO_ABO_GPC(ByVal Soubor As String, ByVal Vypis As Vypis) As ErrRetCode
        ' Only lines starting with "074" are used, and each one overwrites the header fields, so
        ' the last such line wins; positions are 1-based Mid columns of the fixed-width record.
        Try
            Dim File As IO.StreamReader
            Dim ObsahSouboru As String
            Dim Radky() As String
            Dim i As Integer

            ' The file is decoded as code page 1250 and split on CR LF only, so a file with bare
            ' LF line ends stays one line and matches no record.
            File = New IO.StreamReader(Soubor, System.Text.Encoding.GetEncoding(1250))
            ObsahSouboru = File.ReadToEnd
            File.Close()
            Radky = Split(ObsahSouboru, vbNewLine)
            i = 0

            For i = 0 To Radky.Length - 1
                If Radky(i).StartsWith("074") Then
                    Vypis.UcetCislo = GetABOAccount(Mid(Radky(i), 4, 16), False)
                    Vypis.UcetNazev = Mid(Radky(i), 20, 20)
                    Vypis.DatumKonec = GetDatum6(Mid(Radky(i), 109, 6))
                    Vypis.DatumPocatek = GetDatum6(Mid(Radky(i), 40, 6))
                    Vypis.ObratDebet = Mid(Radky(i), 76, 14)
                    Vypis.ObratKredit = Mid(Radky(i), 91, 14)
                    Vypis.Zustatek = Mid(Radky(i), 61, 13).PadLeft(14, "0"c)
                    ' The sign byte follows each balance field: column 75 for the closing balance
                    ' and column 60 for the opening one; "-" negates the value from GetABOMoney.
                    Vypis.ZustatekKonec = IIf(Mid(Radky(i), 75, 1) = "-", -1 * GetABOMoney(Mid(Radky(i), 63, 14)), GetABOMoney(Mid(Radky(i), 63, 14)))
                    Vypis.ZustatekPocatek = IIf(Mid(Radky(i), 60, 1) = "-", -1 * GetABOMoney(Mid(Radky(i), 48, 14)), GetABOMoney(Mid(Radky(i), 48, 14)))

                    ' "_EUR" anywhere in the path, in any case, forces euros; otherwise the
                    ' currency comes from the internal account table keyed by the parsed account
                    ' number.
                    If Soubor.ToUpper.Contains("_EUR") Then
                        Vypis.Mena = Currency.Currency(Currency.GetCurrencyByISO("EUR"))
                    Else
                        Vypis.Mena = Currency.Currency(BankovniUcty.InterniUcty.IDMena(Vypis.UcetCislo))
                    End If

                    ' A zero balance gets "+".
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

            GetVypis_FIO_ABO_GPC = ErrRetCode.Nacten
        Catch ex As Exception
            GetVypis_FIO_ABO_GPC = ErrRetCode.Chyba
            MsgBox(Err.Description)
        End Try
    End Function

    Public Shared Function GetPolozky_FIO_ABO_GPC(ByVal Soubor As String, ByVal Polozky As Polozky, ByVal Vypis As Vypis) As ErrRetCode
        ' Reads every line starting with "075" as one entry; Mena and UcetCislo are copied from
        ' Vypis, and the turnover counters on Vypis are added to, never reset.
        Try
            Dim File As IO.StreamReader
            Dim ObsahSouboru As String
            Dim Radky() As String
            Dim i As Integer
            Dim FromName As String

            File = New IO.StreamReader(Soubor, System.Text.Encoding.GetEncoding(1250))
            ObsahSouboru = File.ReadToEnd
            Radky = Split(ObsahSouboru, vbNewLine)
            File.Close()
            FromName = New IO.FileInfo(Soubor).Name

            i = 0
            For i = 0 To Radky.Length - 1
                If Radky(i).StartsWith("075") Then
                    Dim Polozka As New Polozka
                    Dim SymCislo As String = Mid(Radky(i), 72, 10)
                    Polozka.UcetProtistranaCislo = GetABOAccount(Mid(Radky(i), 20, 16), False)
                    Polozka.UcetProtistranaKodBanky = ""
                    Polozka.ReferenceBanky = Mid(Radky(i), 36, 12)
                    Polozka.ZpravaPrijemci_1 = Mid(Radky(i), 98, 20)
                    Polozka.ZpravaPrijemci_2 = ""
                    Polozka.ZpravaPrijemci_3 = ""
                    Polozka.ZpravaPrijemci_4 = ""
                    Polozka.DetailyPlatby_1 = ""

                    ' SymCislo holds columns 72–81, so Mid from 7 for 4 keeps only its last four
                    ' characters, columns 78–81; the string fields are converted implicitly on
                    ' assignment.
                    Polozka.SymbolKonstantni = Mid(SymCislo, 7, 4)
                    Polozka.SymbolSpecificky = Mid(Radky(i), 82, 10)
                    Polozka.SymbolVariabilni = Mid(Radky(i), 62, 10)
                    Polozka.Castka = GetABOMoney(Mid(Radky(i), 49, 12))
                    Polozka.IDTypTransakce = Polozka.TypTransakce.Prevod
                    Polozka.Mena = Vypis.Mena
                    Polozka.UcetCislo = Vypis.UcetCislo

                    ' Column 61 sets the direction: 1 or 4 is debit and 2 or 3 is credit; any
                    ' other value leaves IDUcetniKod unset and the totals unchanged. The amount is
                    ' not negated here, so the direction is carried only by IDUcetniKod.
                    Select Case CInt(Val(Mid(Radky(i), 61, 1)))
                        Case 1
                            Polozka.IDUcetniKod = Polozka.UcetniKod.Debet
                            Vypis.iObratDebetPocetPolozek += 1
                            Vypis.iObratDebet += Polozka.Castka
                        Case 4
                            Polozka.IDUcetniKod = Polozka.UcetniKod.Debet
                            Vypis.iObratDebetPocetPolozek += 1
                            Vypis.iObratDebet += Polozka.Castka
                        Case 2
                            Polozka.IDUcetniKod = Polozka.UcetniKod.Kredit
                            Vypis.iObratKreditPocetPolozek += 1
                            Vypis.iObratKredit += Polozka.Castka
                        Case 3
                            Polozka.IDUcetniKod = Polozka.UcetniKod.Kredit
                            Vypis.iObratKreditPocetPolozek += 1
                            Vypis.iObratKredit += Polozka.Castka
                    End Select

                    Polozka.DatumSplatnost = GetABODatum(Mid(Radky(i), 123, 6))

                    Polozka.ReferenceBanky = Mid(Radky(i), 36, 13) 'reference banky
                    ' A blank reference is replaced by one built from the file name, "_", the day,
                    ' month and year written with no separators, the amount times 100 (prefixed
                    ' "M" for debits, so 12.5 gives "M1250"), "_" and NazevPlatce, passed through
                    ' CorrectSQLString with 80.
                    If Trim(Polozka.ReferenceBanky).Length = 0 Then
                        Polozka.ReferenceBanky = Database.CorrectSQLString(FromName + "_" _
                                                                           + _
                                                                           CStr(Polozka.DatumSplatnost.Day) _
                                                                           + CStr(Polozka.DatumSplatnost.Month) _
                                                                           + CStr(Polozka.DatumSplatnost.Year) _
                                                                           & IIf(Polozka.IDUcetniKod = Polozka.UcetniKod.Debet, "M" + (Polozka.Castka * 100).ToString, (Polozka.Castka * 100).ToString) _
                                                                           & "_" & Polozka.NazevPlatce, _
                                                                           80)
                    End If

                    Polozky.Add(Polozka)
                End If
            Next
            GetPolozky_FIO_ABO_GPC = ErrRetCode.Nacten
        Catch ex As Exception
            GetPolozky_FIO_ABO_GPC = ErrRetCode.Chyba
            MsgBox(Err.Description)
        End Try
    End Function

    ''' <summary>
    ''' Returns the text of total that lies between first and last, with both markers removed; e.g.
    ''' "a[x]b" with "[" and "]" cuts "[x" and yields "x".
    ''' </summary>
    Public Shared Function midReturn(ByVal first As String, ByVal last As String, ByVal total As String) As String
        If (last.Length < 1) Then
            ' With an empty last, the general attempt below throws and is caught (IndexOf("") is
            ' 0, and Replace with an empty old value throws), so this tail from first is what gets
            ' returned.
            midReturn = total.Substring(total.IndexOf(first))
        End If

        If (first.Length < 1) Then
            ' Likewise, with an empty first the attempt below throws, and this head up to last is
            ' kept.
            midReturn = total.Substring(0, total.IndexOf(last))
        End If

        Try
            ' If a marker is not found, IndexOf gives -1, Substring throws, and the function
            ' returns whatever was assigned before, or Nothing.
            midReturn = (total.Substring(total.IndexOf(first), total.IndexOf(last) - total.IndexOf(first))).Replace(first, "").Replace(last, "")
        Catch ex As Exception
        End Try
        Return midReturn
    End Function

    ''' <summary>
    ''' Parses six characters as YYMMDD, always in the 2000s, so "99" as the year gives 2099;
    ''' DateSerial rolls an out-of-range month or day into the next period instead of failing.
    ''' </summary>
    Public Shared Function GetDatumYYMMDD(ByVal text As String) As DateTime
        Dim Den As Integer = Mid(text, 5, 2)
        Dim Mesic As Integer = Mid(text, 3, 2)
        Dim Rok As Integer = 2000 + CInt(Mid(text, 1, 2))
        GetDatumYYMMDD = DateSerial(Rok, Mesic, Den)
    End Function

    ''' <summary>
    ''' Parses four characters as MMDD and takes the year from the current clock.
    ''' </summary>
    Public Shared Function GetDatumMMDD(ByVal text As String) As DateTime
        Dim Den As Integer = Mid(text, 3, 2)
        Dim Mesic As Integer = Mid(text, 1, 2)
        Dim Rok As Integer = DateTime.Now.Year
        GetDatumMMDD = DateSerial(Rok, Mesic, Den)
    End Function

    Public Shared Function GetVypis_BKS_MT940_STA(ByVal Soubor As String, ByVal Vypis As Vypis) As ErrRetCode
        ' Reads MT940 lines tag by tag: :25: gives the account, :60F: the opening date, currency
        ' and balance, and :64: the closing date and balance; other tags are ignored. Balance
        ' signs are set once the whole file has been read.
        Try
            Dim File As New IO.StreamReader(Soubor, System.Text.Encoding.GetEncoding(1250))
            Dim Radek As String
            Dim Radek_Data As String
            Dim Radek_ID As String
            'MT940 gpc
            'http://www.gpc.cz/download/funkcni_promena/standard-mt940.pdf


            While Not File.EndOfStream
                Radek = File.ReadLine
                If Radek.Length > 0 Then
                    Try
                        ' The tag runs from the first colon to the second, both included;
                        ' ":60F:C..." gives a length of 4+1, so the tag is ":60F:" and the rest of
                        ' the line is the data.
                        Radek_ID = Radek.Substring(Radek.IndexOf(":"), Radek.IndexOf(":", 1) + 1)
                        Radek_Data = Radek.Substring(Radek_ID.Length)
                        Select Case Radek_ID
                            ' The whole remainder of the line, including any suffix after the
                            ' account, is stored as UcetCislo.
                            Case ":25:" 'Rozsah vypisu ucet:Mena/X/Datum + cislo radku?
                                Vypis.UcetCislo = Radek_Data
                            Case ":60F:" 'Pocatek zustatku
                                ' Data starts with C or D, then YYMMDD at 2–7, a three-letter
                                ' currency at 8–10 and the amount from 11; the amount string is
                                ' converted implicitly on assignment.
                                Vypis.DatumPocatek = GetDatumYYMMDD(Mid(Radek_Data, 2, 6))
                                Vypis.ZustatekPocatek = Mid(Radek_Data, 11, 15)
                                If Mid(Radek_Data, 1, 1) = "D" Then Vypis.ZustatekPocatek = -Vypis.ZustatekPocatek
                                ' Only the opening balance line sets the currency; :64: does not
                                ' change it.
                                Vypis.Mena = Currency.Currency(Currency.GetCurrencyByISO(Mid(Radek_Data, 8, 3)))
                            Case ":64:" 'konec zustatek a mena
                                Vypis.DatumKonec = GetDatumYYMMDD(Mid(Radek_Data, 2, 6))
                                Vypis.ZustatekKonec = Mid(Radek_Data, 11, 15)
                                If Mid(Radek_Data, 1, 1) = "D" Then Vypis.ZustatekKonec = -Vypis.ZustatekKonec
                        End Select
                    Catch ex As Exception

                    End Try
                End If
            End While

            ' The sign characters follow the final balances, with zero shown as "+"; a file with
            ' no balance tags leaves the balances at their prior values.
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
            File.Close()
            GetVypis_BKS_MT940_STA = ErrRetCode.Nacten
        Catch ex As Exception
            GetVypis_BKS_MT940_STA = ErrRetCode.Chyba
            MsgBox(Err.Description)
        End Try
    End Function


End Class
