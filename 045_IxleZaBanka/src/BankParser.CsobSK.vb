' Turns bank statement files into a Vypis header and a Polozky list of Polozka items. Each
' function returns ErrRetCode.Nacten on success and ErrRetCode.Chyba when an exception escapes.
' The FINSTA XML reader builds items and also adds each item's count and amount to the debit or
' credit turnover held on Vypis. The SEPA pair reads camt.053.001.02 documents: the statement
' function fills Vypis with IBAN, BIC, dates, totals, balances, account number and currency, and
' the item function then copies Mena, IBAN, Swift and UcetCislo from that Vypis into every item.
' The GPC function reads fixed-width Windows-1250 text and takes the header from records starting
' with 074, choosing the currency from the file path.
Imports Core
Imports Core.NETCore

Imports System.IO
Imports System.Xml
Imports System.Text
Imports System.Text.RegularExpressions


Partial Public Class BankParser

    ''' <summary>
    ''' Builds one Polozka from each FINSTA05 element under the first FINSTA/FINSTA03. Mena and
    ''' UcetCislo are copied from Vypis, so those must be set before the call. The debit and credit
    ''' counters and sums on Vypis are increased, never reset, so they build on whatever values the
    ''' caller left there.
    ''' </summary>
    Public Shared Function GetPolozky_CSOB_SK_Business_Ver_0(ByVal Soubor As String, ByVal Polozky As Polozky, ByVal Vypis As Vypis) As ErrRetCode
        Try

            Dim xmlDoc As New XmlDocument

            Try
                xmlDoc.Load(Soubor)
            Catch
                ' Fallback for files that fail to parse. Every "&" that does not start an entity
                ' reference becomes a numeric character reference so that bare ampersands in the
                ' text no longer break the XML.
                Try
                    ' The reader is closed before LoadXml, so repaired text that still fails to
                    ' parse does not keep the file open.
                    Dim input As StreamReader = File.OpenText(Soubor)
                    Dim vystup As String = input.ReadToEnd()
                    ' For example "A & B" becomes "A &#038; B", while "&amp;", "&#38;" and
                    ' "&#x26;" are left unchanged; &#038; is the decimal character reference for
                    ' the ampersand itself.
                    vystup = Regex.Replace(vystup, "&(?!#[0-9]+;|#x[0-9A-Fa-f]+;|[A-Za-z][A-Za-z0-9]*;)", "&#038;")
                    input.Close()
                    xmlDoc.LoadXml(vystup)
                Catch
                    ' This return skips the outer handler, so a file that cannot be repaired gives
                    ' Chyba without the message box.
                    Return ErrRetCode.Chyba
                End Try
            End Try


            ' Načítám polozky
            Dim i As Integer = 0
            ' The loop bound is evaluated once. If FINSTA/FINSTA03 is absent, Item(0) is Nothing
            ' and the exception ends the parse with Chyba. With no FINSTA05 elements the loop does
            ' not run and the result is still Nacten.
            For i = 0 To xmlDoc.SelectNodes("FINSTA/FINSTA03").Item(0).SelectNodes("FINSTA05").Count - 1
                Dim p As Polozka = New Polozka

                ' Every optional element is looked up twice, once for the presence check and once
                ' for its text. A missing element leaves an empty string, or 0 for the numeric
                ' fields.
                If xmlDoc.SelectNodes("FINSTA/FINSTA03").Item(0).SelectNodes("FINSTA05").Item(i).SelectSingleNode("REF_TRANS_SYS") IsNot Nothing Then
                    p.ReferenceBanky = xmlDoc.SelectNodes("FINSTA/FINSTA03").Item(0).SelectNodes("FINSTA05").Item(i).SelectSingleNode("REF_TRANS_SYS").InnerText
                Else
                    p.ReferenceBanky = ""
                End If

                If xmlDoc.SelectNodes("FINSTA/FINSTA03").Item(0).SelectNodes("FINSTA05").Item(i).SelectSingleNode("PART_ACCNO") IsNot Nothing Then
                    p.UcetProtistranaCislo = xmlDoc.SelectNodes("FINSTA/FINSTA03").Item(0).SelectNodes("FINSTA05").Item(i).SelectSingleNode("PART_ACCNO").InnerText
                Else
                    p.UcetProtistranaCislo = ""
                End If

                If xmlDoc.SelectNodes("FINSTA/FINSTA03").Item(0).SelectNodes("FINSTA05").Item(i).SelectSingleNode("PART_BANK_ID") IsNot Nothing Then
                    p.UcetProtistranaKodBanky = xmlDoc.SelectNodes("FINSTA/FINSTA03").Item(0).SelectNodes("FINSTA05").Item(i).SelectSingleNode("PART_BANK_ID").InnerText
                Else
                    p.UcetProtistranaKodBanky = ""
                End If

                If xmlDoc.SelectNodes("FINSTA/FINSTA03").Item(0).SelectNodes("FINSTA05").Item(i).SelectSingleNode("PART_ID1_1") IsNot Nothing Then
                    p.ZpravaPrijemci_1 = xmlDoc.SelectNodes("FINSTA/FINSTA03").Item(0).SelectNodes("FINSTA05").Item(i).SelectSingleNode("PART_ID1_1").InnerText
                Else
                    p.ZpravaPrijemci_1 = ""
                End If

                If xmlDoc.SelectNodes("FINSTA/FINSTA03").Item(0).SelectNodes("FINSTA05").Item(i).SelectSingleNode("PART_ID1_2") IsNot Nothing Then
                    p.ZpravaPrijemci_2 = xmlDoc.SelectNodes("FINSTA/FINSTA03").Item(0).SelectNodes("FINSTA05").Item(i).SelectSingleNode("PART_ID1_2").InnerText
                Else
                    p.ZpravaPrijemci_2 = ""
                End If

                If xmlDoc.SelectNodes("FINSTA/FINSTA03").Item(0).SelectNodes("FINSTA05").Item(i).SelectSingleNode("PART_ID2_1") IsNot Nothing Then
                    p.ZpravaPrijemci_3 = xmlDoc.SelectNodes("FINSTA/FINSTA03").Item(0).SelectNodes("FINSTA05").Item(i).SelectSingleNode("PART_ID2_1").InnerText
                Else
                    p.ZpravaPrijemci_3 = ""
                End If

                If xmlDoc.SelectNodes("FINSTA/FINSTA03").Item(0).SelectNodes("FINSTA05").Item(i).SelectSingleNode("PART_ID2_2") IsNot Nothing Then
                    p.ZpravaPrijemci_4 = xmlDoc.SelectNodes("FINSTA/FINSTA03").Item(0).SelectNodes("FINSTA05").Item(i).SelectSingleNode("PART_ID2_2").InnerText
                Else
                    p.ZpravaPrijemci_4 = ""
                End If

                If xmlDoc.SelectNodes("FINSTA/FINSTA03").Item(0).SelectNodes("FINSTA05").Item(i).SelectSingleNode("S86_KONSTSYM") IsNot Nothing Then
                    ' Val keeps only the leading numeric part, so "0308" gives 308 and text that
                    ' starts with a letter gives 0.
                    p.SymbolKonstantni = Val(xmlDoc.SelectNodes("FINSTA/FINSTA03").Item(0).SelectNodes("FINSTA05").Item(i).SelectSingleNode("S86_KONSTSYM").InnerText)
                Else
                    p.SymbolKonstantni = 0
                End If

                If xmlDoc.SelectNodes("FINSTA/FINSTA03").Item(0).SelectNodes("FINSTA05").Item(i).SelectSingleNode("S86_SPECSYMOUR") IsNot Nothing Then
                    p.SymbolSpecificky = Val(xmlDoc.SelectNodes("FINSTA/FINSTA03").Item(0).SelectNodes("FINSTA05").Item(i).SelectSingleNode("S86_SPECSYMOUR").InnerText)
                Else
                    p.SymbolSpecificky = 0
                End If

                If xmlDoc.SelectNodes("FINSTA/FINSTA03").Item(0).SelectNodes("FINSTA05").Item(i).SelectSingleNode("S86_VARSYMOUR") IsNot Nothing Then
                    p.SymbolVariabilni = Val(xmlDoc.SelectNodes("FINSTA/FINSTA03").Item(0).SelectNodes("FINSTA05").Item(i).SelectSingleNode("S86_VARSYMOUR").InnerText)
                Else
                    p.SymbolVariabilni = 0
                End If

                If xmlDoc.SelectNodes("FINSTA/FINSTA03").Item(0).SelectNodes("FINSTA05").Item(i).SelectSingleNode("PART_ACC_ID") IsNot Nothing Then
                    p.NazevPlatce = xmlDoc.SelectNodes("FINSTA/FINSTA03").Item(0).SelectNodes("FINSTA05").Item(i).SelectSingleNode("PART_ACC_ID").InnerText
                Else
                    p.NazevPlatce = ""
                End If

                If xmlDoc.SelectNodes("FINSTA/FINSTA03").Item(0).SelectNodes("FINSTA05").Item(i).SelectSingleNode("S61_CASTKA") IsNot Nothing Then
                    p.Castka = Database.cSysnum(xmlDoc.SelectNodes("FINSTA/FINSTA03").Item(0).SelectNodes("FINSTA05").Item(i).SelectSingleNode("S61_CASTKA").InnerText & "")
                Else
                    p.Castka = 0
                End If

                If xmlDoc.SelectNodes("FINSTA/FINSTA03").Item(0).SelectNodes("FINSTA05").Item(i).SelectSingleNode("S61_POST_NAR") IsNot Nothing Then
                    p.DetailyPlatby_1 = xmlDoc.SelectNodes("FINSTA/FINSTA03").Item(0).SelectNodes("FINSTA05").Item(i).SelectSingleNode("S61_POST_NAR").InnerText
                Else
                    p.DetailyPlatby_1 = ""
                End If

                ' Every item gets transaction type 1, plus the statement's currency and account
                ' number.
                p.IDTypTransakce = 1
                p.Mena = Vypis.Mena
                p.UcetCislo = Vypis.UcetCislo

                ' S61_CD_INDIK has no presence check, so an item without it raises and the outer
                ' handler returns Chyba. Only "D" and "C" are handled. Any other value leaves
                ' IDUcetniKod at its default and adds nothing to the totals. Example: two D items
                ' of 100 and 50 raise iObratDebetPocetPolozek by 2 and iObratDebet by 150.
                Select Case xmlDoc.SelectNodes("FINSTA/FINSTA03").Item(0).SelectNodes("FINSTA05").Item(i).SelectSingleNode("S61_CD_INDIK").InnerText
                    Case "D"
                        p.IDUcetniKod = Polozka.UcetniKod.Debet
                        Vypis.iObratDebetPocetPolozek = Vypis.iObratDebetPocetPolozek + 1
                        Vypis.iObratDebet = Vypis.iObratDebet + p.Castka
                    Case "C"
                        p.IDUcetniKod = Polozka.UcetniKod.Kredit
                        Vypis.iObratKreditPocetPolozek = Vypis.iObratKreditPocetPolozek + 1
                        Vypis.iObratKredit = Vypis.iObratKredit + p.Castka
                End Select

                If xmlDoc.SelectNodes("FINSTA/FINSTA03").Item(0).SelectNodes("FINSTA05").Item(i).SelectSingleNode("DPROCD") IsNot Nothing Then
                    ' CDate parses with the current culture. Text it cannot parse raises and ends
                    ' the whole parse with Chyba.
                    p.DatumSplatnost = CDate(xmlDoc.SelectNodes("FINSTA/FINSTA03").Item(0).SelectNodes("FINSTA05").Item(i).SelectSingleNode("DPROCD").InnerText)
                Else
                    p.DatumSplatnost = Nothing
                End If

                ' Items are appended as they are built, so after a later failure the earlier items
                ' stay in Polozky.
                Polozky.Add(p)
            Next

            Return ErrRetCode.Nacten
        Catch ex As Exception
            MsgBox(Err.Description)
            Return ErrRetCode.Chyba
        End Try

    End Function

    ''' <summary>
    ''' Fills the statement header of Vypis from a camt.053.001.02 document. Every path here is
    ''' required: a missing element makes InnerText fail on Nothing, and the function returns Chyba.
    ''' </summary>
    Public Shared Function GetVypis_CSOB_SK_SEPA_XML(ByVal Soubor As String, ByVal Vypis As Vypis) As ErrRetCode
        Try
            Dim xmlDocTagsListFinsta02 As XmlNode = Nothing

            Dim xmlDoc As New XmlDocument()
            xmlDoc.Load(Soubor)
            Dim ns As New XmlNamespaceManager(xmlDoc.NameTable)
            ' In XPath 1.0 an unprefixed name matches only elements in no namespace, so every step
            ' uses the x prefix bound to the camt.053.001.02 URN.
            ns.AddNamespace("x", "urn:iso:std:iso:20022:tech:xsd:camt.053.001.02")

            Vypis.IBAN = xmlDoc.SelectSingleNode("/x:Document/x:BkToCstmrStmt/x:Stmt/x:Acct/x:Id/x:IBAN", ns).InnerText
            Vypis.Swift = xmlDoc.SelectSingleNode("/x:Document/x:BkToCstmrStmt/x:Stmt/x:Acct/x:Svcr/x:FinInstnId/x:BIC", ns).InnerText
            Vypis.UcetNazev = xmlDoc.SelectSingleNode("/x:Document/x:BkToCstmrStmt/x:Stmt/x:Acct/x:Nm", ns).InnerText
            Vypis.DatumKonec = CDate(xmlDoc.SelectSingleNode("/x:Document/x:BkToCstmrStmt/x:Stmt/x:FrToDt/x:ToDtTm", ns).InnerText)
            Vypis.DatumPocatek = CDate(xmlDoc.SelectSingleNode("/x:Document/x:BkToCstmrStmt/x:Stmt/x:FrToDt/x:FrDtTm", ns).InnerText)
            ' The decimal point becomes a comma, which suits a culture whose decimal separator is
            ' a comma: "1250.40" is passed on as "1250,40".
            Vypis.ObratDebet = Replace(xmlDoc.SelectSingleNode("/x:Document/x:BkToCstmrStmt/x:Stmt/x:TxsSummry/x:TtlDbtNtries/x:Sum", ns).InnerText, ".", ",")
            Vypis.ObratKredit = Replace(xmlDoc.SelectSingleNode("/x:Document/x:BkToCstmrStmt/x:Stmt/x:TxsSummry/x:TtlCdtNtries/x:Sum", ns).InnerText, ".", ",")
            ' The closing balance reads the Bal element typed CLBD. The current and opening
            ' balances read the first Bal element of the statement.
            Vypis.Zustatek = Replace(xmlDoc.SelectSingleNode("/x:Document/x:BkToCstmrStmt/x:Stmt/x:Bal/x:Amt", ns).InnerText, ".", ",")
            Vypis.ZustatekKonec = Replace(xmlDoc.SelectSingleNode("/x:Document/x:BkToCstmrStmt/x:Stmt/x:Bal[x:Tp/x:CdOrPrtry/x:Cd='CLBD']/x:Amt", ns).InnerText, ".", ",")
            Vypis.ZustatekPocatek = Replace(xmlDoc.SelectSingleNode("/x:Document/x:BkToCstmrStmt/x:Stmt/x:Bal/x:Amt", ns).InnerText, ".", ",")
            ' Entry counts come from NbOfNtries in the summary, not from counting Ntry elements.
            Vypis.iObratDebetPocetPolozek = xmlDoc.SelectSingleNode("/x:Document/x:BkToCstmrStmt/x:Stmt/x:TxsSummry/x:TtlDbtNtries/x:NbOfNtries", ns).InnerText
            Vypis.iObratKreditPocetPolozek = xmlDoc.SelectSingleNode("/x:Document/x:BkToCstmrStmt/x:Stmt/x:TxsSummry/x:TtlCdtNtries/x:NbOfNtries", ns).InnerText
            ' The first ten IBAN characters are dropped and Val parses the rest, losing leading
            ' zeros: a remainder of "00001234567890" gives 1234567890. The next line uses this
            ' number to look up the internal account's currency.
            Vypis.UcetCislo = Val(Vypis.IBAN.Remove(0, 10) & "")
            Vypis.Mena = Core.NETCore.WorldRegions.Currency.Currency(Core.NETCore.BankovniUcty.InterniUcty.IDMena(Vypis.UcetCislo))

            ' A zero balance gets the "+" sign.
            If Vypis.ZustatekPocatek >= 0 Then Vypis.ZustatekPocatekZnak = "+" Else Vypis.ZustatekPocatekZnak = "-"
            If Vypis.ZustatekKonec >= 0 Then Vypis.ZustatekKonecZnak = "+" Else Vypis.ZustatekKonecZnak = "-"

            Return ErrRetCode.Nacten
        Catch ex As Exception
            ' Errors here return Chyba without a message box, unlike the two item parsers.
            Return ErrRetCode.Chyba
        End Try

    End Function

    ''' <summary>
    ''' Builds one Polozka from each Ntry element of a camt.053.001.02 statement. Mena, IBAN, Swift
    ''' and UcetCislo come from Vypis as GetVypis_CSOB_SK_SEPA_XML fills it, so that call must come
    ''' first. The turnover totals on Vypis are not changed here.
    ''' </summary>
    Public Shared Function GetPolozky_CSOB_SK_SEPA_XML(ByVal Soubor As String, ByVal Polozky As Polozky, ByVal Vypis As Vypis) As ErrRetCode
        Try
            Dim cSoubor As String = New FileInfo(Soubor).Name
            Dim xmlDocTagsListFinele02 As XmlNodeList = Nothing
            Dim xmlDocTagsListFinele01 As XmlNode = Nothing
            Dim xmlDoc As New XmlDocument()
            xmlDoc.Load(Soubor)
            Dim ns As New XmlNamespaceManager(xmlDoc.NameTable)
            ns.AddNamespace("x", "urn:iso:std:iso:20022:tech:xsd:camt.053.001.02")

            Dim iPorPolozka As Integer = 0

            xmlDocTagsListFinele02 = xmlDoc.SelectNodes("/x:Document/x:BkToCstmrStmt/x:Stmt/x:Ntry", ns)

            Dim EndToEndID() As String = Nothing
            Dim CredDebIndicator As String = Nothing

            For Each nodeCurrent As XmlElement In xmlDocTagsListFinele02
                Dim pol As New Polozka
                Dim _xml As New XmlDocument

                iPorPolozka = iPorPolozka + 1
                ' Each entry is loaded as a document of its own, so the paths below can start at
                ' /x:Ntry.
                _xml.LoadXml(nodeCurrent.OuterXml)

                Try
                    ' A missing CdtDbtInd becomes "ERR", which matches neither branch below.
                    CredDebIndicator = _xml.SelectSingleNode("/x:Ntry/x:CdtDbtInd", ns).InnerText
                Catch ex As Exception
                    CredDebIndicator = "ERR"
                End Try

                Try
                    ' This is set afresh for every entry, so a value from the previous Ntry never
                    ' carries over. A missing EndToEndId leaves it Nothing.
                    EndToEndID = _xml.SelectSingleNode("/x:Ntry/x:NtryDtls/x:TxDtls/x:Refs/x:EndToEndId", ns).InnerText.Split("/"c)
                Catch ex As Exception
                    EndToEndID = Nothing
                End Try

                ' For a credit the counterparty is the debtor: its agent BIC, account IBAN and
                ' name are read, and the amount stays positive. Each field has its own Try, so a
                ' missing element gives "" or 0 instead of dropping the entry.
                If CredDebIndicator = "CRDT" Then
                    Try
                        pol.SwiftProtistrana = _xml.SelectSingleNode("/x:Ntry/x:NtryDtls/x:TxDtls/x:RltdAgts/x:DbtrAgt/x:FinInstnId/x:BIC", ns).InnerText
                    Catch ex As Exception : pol.SwiftProtistrana = ""
                    End Try
                    Try
                        pol.IBANProtistrana = _xml.SelectSingleNode("/x:Ntry/x:NtryDtls/x:TxDtls/x:RltdPties/x:DbtrAcct/x:Id/x:IBAN", ns).InnerText
                    Catch ex As Exception : pol.IBANProtistrana = ""
                    End Try
                    Try
                        pol.IBAN = _xml.SelectSingleNode("/x:Ntry/x:NtryDtls/x:TxDtls/x:RltdPties/x:CdtrAcct/x:Id/x:IBAN", ns).InnerText
                    Catch ex As Exception : pol.IBAN = ""
                    End Try
                    Try
                        pol.NazevPlatce = _xml.SelectSingleNode("/x:Ntry/x:NtryDtls/x:TxDtls/x:RltdPties/x:Dbtr/x:Nm", ns).InnerText
                    Catch ex As Exception : pol.NazevPlatce = ""
                    End Try
                    Try
                        ' CDbl follows the current culture, so the dot is swapped for a comma
                        ' first. Under a comma-decimal culture "125.50" becomes 125.5. A failed
                        ' conversion gives 0.
                        pol.Castka = CDbl(_xml.SelectSingleNode("/x:Ntry/x:Amt", ns).InnerText.Replace(".", ","))
                    Catch ex As Exception : pol.Castka = 0
                    End Try

                ElseIf CredDebIndicator = "DBIT" Then
                    ' For a debit the counterparty is the creditor and the amount is negated, so
                    ' 125.50 becomes -125.5. An indicator other than CRDT or DBIT reads none of
                    ' these fields.
                    Try
                        pol.SwiftProtistrana = _xml.SelectSingleNode("/x:Ntry/x:NtryDtls/x:TxDtls/x:RltdAgts/x:CdtrAgt/x:FinInstnId/x:BIC", ns).InnerText
                    Catch ex As Exception : pol.SwiftProtistrana = ""
                    End Try
                    Try
                        pol.IBANProtistrana = _xml.SelectSingleNode("/x:Ntry/x:NtryDtls/x:TxDtls/x:RltdPties/x:CdtrAcct/x:Id/x:IBAN", ns).InnerText
                    Catch ex As Exception : pol.IBANProtistrana = ""
                    End Try
                    Try
                        pol.IBAN = _xml.SelectSingleNode("/x:Ntry/x:NtryDtls/x:TxDtls/x:RltdPties/x:DbtrAcct/x:Id/x:IBAN", ns).InnerText
                    Catch ex As Exception : pol.IBAN = ""
                    End Try
                    Try
                        pol.NazevPlatce = _xml.SelectSingleNode("/x:Ntry/x:NtryDtls/x:TxDtls/x:RltdPties/x:Cdtr/x:Nm", ns).InnerText
                    Catch ex As Exception : pol.NazevPlatce = ""
                    End Try
                    Try
                        pol.Castka = CDbl(_xml.SelectSingleNode("/x:Ntry/x:Amt", ns).InnerText.Replace(".", ",")) * -1
                    Catch ex As Exception : pol.Castka = 0
                    End Try
                End If

                ' When EndToEndId is missing, the three symbols are not assigned and keep whatever
                ' a new Polozka holds.
                If EndToEndID IsNot Nothing Then
                    ' With four parts, parts 1, 3 and 2 become the variable, constant and specific
                    ' symbols, each with its first two characters cut off by Mid. Example:
                    ' "p/ab123/cd456/ef0308" gives variable 123, specific 456 and constant 308.
                    If EndToEndID.Length = 4 Then
                        pol.SymbolVariabilni = Val(Mid(EndToEndID(1), 3))
                        pol.SymbolKonstantni = Val(Mid(EndToEndID(3), 3))
                        pol.SymbolSpecificky = Val(Mid(EndToEndID(2), 3))
                    Else
                        ' A single part is taken whole as the variable symbol, so "123456" gives
                        ' 123456. Two, three, or five or more parts give zeros.
                        If EndToEndID.Length = 1 Then
                            pol.SymbolVariabilni = Val(EndToEndID(0))
                            pol.SymbolKonstantni = 0
                            pol.SymbolSpecificky = 0
                        Else
                            pol.SymbolVariabilni = 0
                            pol.SymbolKonstantni = 0
                            pol.SymbolSpecificky = 0
                        End If
                    End If
                End If


                Try
                    pol.ReferenceBanky = _xml.SelectSingleNode("/x:Ntry/x:NtryRef", ns).InnerText
                Catch ex As Exception : pol.ReferenceBanky = ""
                End Try
                Try
                    pol.DetailyPlatby_1 = _xml.SelectSingleNode("/x:Ntry/x:NtryDtls/x:TxDtls/x:AddtlTxInf", ns).InnerText
                    ' AddtlTxInf fills both the payment detail and the first message line. If it
                    ' is missing, both become empty.
                    pol.ZpravaPrijemci_1 = _xml.SelectSingleNode("/x:Ntry/x:NtryDtls/x:TxDtls/x:AddtlTxInf", ns).InnerText
                Catch ex As Exception : pol.DetailyPlatby_1 = "" : pol.ZpravaPrijemci_1 = ""
                End Try

                pol.ZpravaPrijemci_2 = "" : pol.ZpravaPrijemci_3 = "" : pol.ZpravaPrijemci_4 = ""

                pol.IDTypTransakce = 1
                pol.Mena = Vypis.Mena
                ' This runs after the branches, so the IBAN read above from CdtrAcct or DbtrAcct
                ' is replaced by the statement IBAN.
                pol.IBAN = Vypis.IBAN
                pol.Swift = Vypis.Swift
                pol.UcetCislo = Vypis.UcetCislo

                Try
                    pol.DatumSplatnost = CDate(_xml.SelectSingleNode("/x:Ntry/x:ValDt/x:Dt", ns).InnerText)
                Catch ex As Exception : pol.DatumSplatnost = Nothing
                End Try

                ' The accounting code follows the amount's sign. A zero amount is booked as Debet,
                ' and that includes an entry whose indicator was neither CRDT nor DBIT.
                If pol.Castka > 0 Then
                    pol.IDUcetniKod = Polozka.UcetniKod.Kredit
                Else
                    pol.IDUcetniKod = Polozka.UcetniKod.Debet
                End If

                ' Entries are appended one by one, so if a later entry fails, the message box
                ' shows and the earlier ones stay in Polozky.
                Polozky.Add(pol)

            Next

            Return ErrRetCode.Nacten

        Catch ex As Exception
            MsgBox(Err.Description)
            Return ErrRetCode.Chyba
        End Try

    End Function

#Region " FORMAT EBANKA - ABO - GPC / ABS / "

    ' Načte výpis z formatu : │  EBANKA - ABO - GPC │
    Public Shared Function GetVypis_EBANKA_ABO_GPC(ByVal Soubor As String, ByVal Vypis As Vypis) As ErrRetCode
        ' Reads the statement header from fixed-width records. Only lines starting with 074 are
        ' used, and a later one overwrites an earlier one. A file without any such line leaves
        ' Vypis unchanged and still returns Nacten.
        Try
            Dim iPorRadek As Integer
            ' The text is decoded with code page 1250, so the account name's characters are mapped
            ' from that code page.
            Dim xStream As New StreamReader(Soubor, Encoding.GetEncoding(1250))
            Dim vystup As String = xStream.ReadToEnd
            xStream.Close()
            ' vbNewLine is CR LF. With bare LF endings the whole file is one element, so only a
            ' 074 record at its very start would be seen.
            Dim arr() As String = Split(vystup, vbNewLine)

            iPorRadek = 0

            ' Načítám polozky
            For iPorRadek = 0 To arr.Length - 1

                If arr(iPorRadek).StartsWith("074") Then
                    ' Mid is one-based: the account is characters 4 to 19, the name 20 to 39, the
                    ' start date 40 to 45 and the end date 109 to 114.
                    Vypis.UcetCislo = GetABOAccount(Mid(arr(iPorRadek), 4, 16), False)
                    Vypis.UcetNazev = Mid(arr(iPorRadek), 20, 20)
                    Vypis.DatumKonec = GetDatum6(Mid(arr(iPorRadek), 109, 6))
                    Vypis.DatumPocatek = GetDatum6(Mid(arr(iPorRadek), 40, 6))
                    ' Turnovers and the current balance are set to 0 rather than read from the
                    ' record.
                    Vypis.ObratDebet = 0
                    Vypis.ObratKredit = 0
                    Vypis.Zustatek = 0
                    ' The closing balance comes from characters 63 to 76 and is negated when
                    ' character 75 is "-". The opening balance likewise uses 48 to 61, with its
                    ' sign at 60.
                    Vypis.ZustatekKonec = IIf(Mid(arr(iPorRadek), 75, 1) = "-", -1 * GetABOMoney(Mid(arr(iPorRadek), 63, 14)), GetABOMoney(Mid(arr(iPorRadek), 63, 14)))
                    Vypis.ZustatekPocatek = IIf(Mid(arr(iPorRadek), 60, 1) = "-", -1 * GetABOMoney(Mid(arr(iPorRadek), 48, 14)), GetABOMoney(Mid(arr(iPorRadek), 48, 14)))

                    ' The currency is picked from the whole path in upper case, directory names
                    ' included, in the order EUR, USD, PLN. A path containing both _EUR and _USD
                    ' therefore gives EUR, and with no match the main trading currency setting is
                    ' used.
                    If Soubor.ToUpper.Contains("_EUR") Then
                        Vypis.Mena = NETCore.WorldRegions.Currency.Currency(NETCore.WorldRegions.Currency.GetCurrencyByISO("EUR"))
                    ElseIf Soubor.ToUpper.Contains("_USD") Then
                        Vypis.Mena = NETCore.WorldRegions.Currency.Currency(NETCore.WorldRegions.Currency.GetCurrencyByISO("USD"))
                    ElseIf Soubor.ToUpper.Contains("_PLN") Then
                        Vypis.Mena = NETCore.WorldRegions.Currency.Currency(NETCore.WorldRegions.Currency.GetCurrencyByISO("PLN"))
                    Else
                        Vypis.Mena = NETCore.WorldRegions.Currency.Currency(Setting.SettingForMenaKurz.HlavniObchodniMena)
                    End If

                    ' The signs are derived from the balances just read, so a zero balance gets
                    ' "+".
                    If Vypis.ZustatekPocatek >= 0 Then Vypis.ZustatekPocatekZnak = "+" Else Vypis.ZustatekPocatekZnak = "-"
                    If Vypis.ZustatekKonec >= 0 Then Vypis.ZustatekKonecZnak = "+" Else Vypis.ZustatekKonecZnak = "-"

                End If

            Next

            Return ErrRetCode.Nacten
        Catch ex As Exception
            ' Any exception, such as a file that cannot be opened, returns Chyba without a
            ' message.
            Return ErrRetCode.Chyba

        End Try
    End Function

#End Region

End Class
