' Reads bank statement files from disk into a Vypis header and a Polozky item list, from
' fixed-width text records chosen by a three-character type prefix or from an XML layout read with
' XPath. For the fixed-width layout, the header reader fills the account, dates, signed balances
' and currency. The item readers copy Vypis.Mena into every item and add to the debit and credit
' counts and sums on Vypis, so the header must be read first. Each 075 record becomes one item,
' filled in by looking ahead to the 076 and 078 records after it. Shared helpers turn fixed-width
' digit strings into dates and amounts, and the readers report Nacten or Chyba instead of
' throwing.
Imports System.IO
Imports System.Xml
Imports Core.NETCore.WorldRegions
Imports Core.NETCore.BankovniUcty

Partial Public Class BankParser

#Region "GPC"

    ''' <summary>
    ''' Reads the whole file in System.Text.Encoding.Default and turns each line starting with 075
    ''' into a Polozka appended to Polozky. Other record types are read only through the look-ahead
    ''' from a preceding 075 line. Vypis.Mena must already be set, and the debit and credit counts
    ''' and sums on Vypis are added to, not reset. Any exception shows a message box and returns
    ''' Chyba, and items added before it stay in Polozky.
    ''' </summary>
    Public Shared Function GetPolozky_CSOB_CZ_GPC_Ver_0(ByVal Soubor As String, ByVal Polozky As Polozky, ByVal Vypis As Vypis) As ErrRetCode
        Try
            Dim objReader As New System.IO.StreamReader(Soubor, System.Text.Encoding.Default)
            Dim sLine As String = objReader.ReadToEnd
            objReader.Close()
            ' Splitting on line feeds keeps any carriage return at the end of each line;
            ' fixed-column reads ignore it, but the length checks below count it.
            Dim Pole_Radek() As String = Split(sLine, vbLf)
            Dim i As Integer = 0
            Dim bDatumSplatnost As Boolean = False
            ' The final split element, the text after the last line feed, is excluded; iPocetRadku
            ' is the last index visited and also bounds the look-ahead.
            Dim iPocetRadku As Integer = Pole_Radek.Length - 2 ' - konec souboru a konec poli

            For i = 0 To iPocetRadku

                Dim Polozka As New Polozka

                ' Mid positions are 1-based and return short or empty text past the end of a line.
                ' Val turns that into 0, but the plain numeric conversions below throw on it.
                If Mid(Pole_Radek(i), 1, 3) = "075" Then
                    Polozka.UcetCislo = Val(Mid(Pole_Radek(i), 4, 16))
#Region "Účet protistrany"


                    ' A zero or blank prefix in columns 20-25 leaves UctuProtistranaPredcisli
                    ' unset; the counter-account number from columns 26-35 is assigned afterwards
                    ' in both cases.
                    If Val(Mid(Pole_Radek(i), 20, 6)) <> 0 Then
                        Polozka.UctuProtistranaPredcisli = Val(Mid(Pole_Radek(i), 20, 6))
                    Else
                        Polozka.UcetProtistranaCislo = ""
                    End If

                    Polozka.UcetProtistranaCislo = Val(Mid(Pole_Radek(i), 26, 10))
                    Polozka.UcetProtistranaKodBanky = Mid(Pole_Radek(i), 74, 4)
#End Region
#Region "Datum splatnosti"


                    ' Columns 123-128 hold the due date as DDMMYY, and all zeros means none. In
                    ' that case the flag lets a following 076 record supply the date. The flag is
                    ' set again for every 075 line, so it never carries over between items.
                    If Mid(Pole_Radek(i), 123, 6) <> "000000" Then
                        Polozka.DatumSplatnost = GetDatum6(Mid(Pole_Radek(i), 123, 6))
                        bDatumSplatnost = True
                    Else
                        bDatumSplatnost = False
                    End If
#End Region
#Region "Název"

                    Polozka.NazevPlatce = Trim(Mid(Pole_Radek(i), 98, 20))
#End Region
#Region "Typ"

                    '1 = Převod
                    '2 = Poplatek
                    '3 = Úrok

                    '9 = Trvalý převod
                    '10 = Inkaso

                    '18 = Kurzový lístek

#End Region
                    ' Every item gets the transfer type; the codes listed above are not read from
                    ' the record.
                    Polozka.IDTypTransakce = Banka.Polozka.TypTransakce.Prevod
#Region "Měna"

                    Polozka.Mena = Vypis.Mena
#End Region
#Region "Symboly"

                    ' Val stops at the first character that is not part of a number and gives 0
                    ' for a blank field, so a missing symbol becomes 0.
                    Polozka.SymbolKonstantni = Val(Mid(Pole_Radek(i), 78, 4))
                    Polozka.SymbolVariabilni = Val(Mid(Pole_Radek(i), 62, 10))
                    Polozka.SymbolSpecificky = Val(Mid(Pole_Radek(i), 82, 10))
#End Region
#Region "Částka"

                    ' Columns 49-60 hold the unsigned amount in hundredths, e.g. 000000012345
                    ' becomes 12345 / 100 = 123.45. Non-numeric text here throws and ends the
                    ' whole read with Chyba.
                    Dim dCastka As Double = Mid(Pole_Radek(i), 49, 12) / 100


                    Polozka.Castka = dCastka
                    ' Column 61 is the direction digit. A 1 negates the amount, marks it Debet and
                    ' adds the negative value to iObratDebet, so 123.45 is stored and summed as
                    ' -123.45. A 2 keeps it positive as Kredit. Any other digit leaves the item
                    ' positive, with no accounting code and outside both totals, and a non-digit
                    ' throws.
                    Select Case CInt(Mid(Pole_Radek(i), 61, 1))
                        Case 1
                            Polozka.Castka = Polozka.Castka * -1
                            Polozka.IDUcetniKod = Banka.Polozka.UcetniKod.Debet
                            Vypis.iObratDebetPocetPolozek += 1
                            Vypis.iObratDebet += Polozka.Castka
                        Case 2
                            Polozka.IDUcetniKod = Banka.Polozka.UcetniKod.Kredit
                            Vypis.iObratKreditPocetPolozek += 1
                            Vypis.iObratKredit += Polozka.Castka
                    End Select

#End Region

                    ' If the next line is a 076 record of at least 55 characters, it supplies the
                    ' bank reference from columns 4-29. It also supplies the due date from columns
                    ' 30-35 when the 075 line had none. A shorter 076 line clears the reference.
                    If i + 1 <= iPocetRadku Then
                        If Mid(Pole_Radek(i + 1), 1, 3) = "076" Then
                            If Pole_Radek(i + 1).Length >= 55 Then
                                Polozka.ReferenceBanky = Mid(Pole_Radek(i + 1), 4, 26)
                                If bDatumSplatnost = False Then
                                    Polozka.DatumSplatnost = GetDatum6(Mid(Pole_Radek(i + 1), 30, 6))
                                End If
                            Else
                                Polozka.ReferenceBanky = Nothing
                            End If
                        End If
                    End If

                    ' Message text comes from 078 records two and three lines after the 075 line,
                    ' each cut into two 35-character halves at columns 4 and 39 and trimmed. If
                    ' the line at either position has another type, its two parts stay unset.
                    If i + 2 <= iPocetRadku Then
                        If Mid(Pole_Radek(i + 2), 1, 3) = "078" Then
                            If Pole_Radek(i + 2).Length >= 74 Then
                                Polozka.ZpravaPrijemci_1 = Trim(Mid(Pole_Radek(i + 2), 4, 35))
                            Else
                                Polozka.ZpravaPrijemci_1 = ""
                            End If
                            If Pole_Radek(i + 2).Length >= 74 Then
                                Polozka.ZpravaPrijemci_2 = Trim(Mid(Pole_Radek(i + 2), 39, 35))
                            Else
                                Polozka.ZpravaPrijemci_2 = ""
                            End If
                        End If
                    End If
                    If i + 3 <= iPocetRadku Then
                        If Mid(Pole_Radek(i + 3), 1, 3) = "078" Then
                            ' For the second 078 line a length of 39 is enough to read both
                            ' halves; Mid returns whatever part of columns 39-73 exists.
                            If Pole_Radek(i + 3).Length >= 39 Then
                                Polozka.ZpravaPrijemci_3 = Trim(Mid(Pole_Radek(i + 3), 4, 35))
                            Else
                                Polozka.ZpravaPrijemci_3 = ""
                            End If
                            If Pole_Radek(i + 3).Length >= 39 Then
                                Polozka.ZpravaPrijemci_4 = Trim(Mid(Pole_Radek(i + 3), 39, 35))
                            Else
                                Polozka.ZpravaPrijemci_4 = ""
                            End If
                        End If
                    End If

                    ' The loop goes on at i+1, so the 076 and 078 lines just used are visited
                    ' again but skipped because they do not start with 075.
                    Polozky.Add(Polozka)
                End If

            Next

            Return ErrRetCode.Nacten

        Catch ex As Exception
            MsgBox(Err.Description)
            Return ErrRetCode.Chyba
        End Try
    End Function

    ''' <summary>
    ''' Načtení položek bankovního výpisu formátu CSOB Mezinárodní formát - 074 pro ČR 
    ''' </summary>
    ''' <param name="Soubor"></param>
    ''' <param name="Vypis"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Shared Function GetVypis_CSOB_CZ_GPC_Ver_2(ByVal Soubor As String, ByVal Vypis As Vypis) As ErrRetCode
        ' Reads the file as code page 1250 and scans from the first line while lines start with
        ' 074, stopping at the first other line. If several 074 lines lead the file, the values of
        ' the last one remain. If the first line is not 074, the account and dates are left
        ' untouched and the currency lookup uses whatever UcetCislo Vypis already held. Errors
        ' return Chyba without a message.
        Try
            Dim objReader As New StreamReader(Soubor, System.Text.Encoding.GetEncoding(1250))
            Dim sLine As String = objReader.ReadToEnd()
            objReader.Close()
            Dim Pole_Radek() As String = Split(sLine, vbCr)
            Dim i As Integer = 0

            ' Length - 2 excludes the final element after the last carriage return.
            For i = 0 To Pole_Radek.Length - 2
                If Mid(Pole_Radek(i), 1, 3) = "074" Then

                    ' CLng throws on non-numeric text, which ends the read with Chyba.
                    Vypis.UcetCislo = CLng(Mid(Pole_Radek(i), 4, 16))
                    Vypis.UcetNazev = Mid(Pole_Radek(i), 20, 20)

                    Vypis.DatumPocatek = GetDatum6(Mid(Pole_Radek(i), 40, 6))

                    ' Columns 40-45 hold the opening date and 109-114 the closing date, both
                    ' DDMMYY and parsed by GetDatum6.
                    Vypis.iDatumKonec = GetDatum6(Mid(Pole_Radek(i), 109, 6))

                    ' Both balances are 14 digits in hundredths, each followed by a sign character
                    ' at column 60 or 75. For example, 00000000250000 with '-' gives -2500.00. Any
                    ' sign other than '-' keeps the value positive.
                    Dim dZustatekPocatek As Double = Mid(Pole_Radek(i), 46, 14) / 100
                    Dim dZustatekKonec As Double = Mid(Pole_Radek(i), 61, 14) / 100

                    Vypis.ZustatekPocatek = dZustatekPocatek
                    Vypis.ZustatekKonec = dZustatekKonec
                    Select Case Mid(Pole_Radek(i), 60, 1)
                        Case "+"
                        Case "-"
                            Vypis.ZustatekPocatek = Vypis.ZustatekPocatek * -1
                    End Select

                    Select Case Mid(Pole_Radek(i), 75, 1)
                        Case "+"
                        Case "-"
                            Vypis.ZustatekKonec = Vypis.ZustatekKonec * -1
                    End Select

                Else
                    Exit For
                End If

            Next

            ' The currency comes from the account number through InterniUcty.IDMena and
            ' Currency.Currency, not from the file. The item readers copy it into every item, so
            ' this method must run before them.
            Vypis.Mena = Currency.Currency(InterniUcty.IDMena(Vypis.UcetCislo))

            Return ErrRetCode.Nacten

        Catch ex As Exception
            Return ErrRetCode.Chyba
        End Try
    End Function

    ''' <summary>
    ''' Works like GetPolozky_CSOB_CZ_GPC_Ver_0, except the bank reference comes from the 075 line
    ''' itself. A following 076 record is used only as the due-date fallback and never changes the
    ''' reference. Any exception shows a message box and returns Chyba.
    ''' </summary>
    Public Shared Function GetPolozky_CSOB_CZ_GPC_Ver_2(ByVal Soubor As String, ByVal Polozky As Polozky, ByVal Vypis As Vypis) As ErrRetCode
        Try
            Dim objReader As New System.IO.StreamReader(Soubor, System.Text.Encoding.Default)

            Dim sLine As String = objReader.ReadToEnd
            objReader.Close()
            Dim Pole_Radek() As String = Split(sLine, vbLf)

            Dim i As Integer = 0
            Dim bDatumSplatnost As Boolean = False

            Dim iPocetRadku As Integer = Pole_Radek.Length - 2

            For i = 0 To iPocetRadku

                Dim Polozka As New Polozka

                If Mid(Pole_Radek(i), 1, 3) = "075" Then
                    Polozka.UcetCislo = Val(Mid(Pole_Radek(i), 4, 16))
#Region "Účet protistrany"

                    If Val(Mid(Pole_Radek(i), 20, 6)) <> 0 Then
                        Polozka.UctuProtistranaPredcisli = Val(Mid(Pole_Radek(i), 20, 6))
                    Else
                        Polozka.UcetProtistranaCislo = ""
                    End If

                    Polozka.UcetProtistranaCislo = Val(Mid(Pole_Radek(i), 26, 10))
                    ' Columns 36-48 are taken as they stand, padding included.
                    Polozka.ReferenceBanky = Mid(Pole_Radek(i), 36, 13)
                    Polozka.UcetProtistranaKodBanky = Mid(Pole_Radek(i), 74, 4)
#End Region
#Region "Datum splatnosti"

                    If Mid(Pole_Radek(i), 123, 6) <> "000000" Then
                        Polozka.DatumSplatnost = GetDatum6(Mid(Pole_Radek(i), 123, 6))
                        bDatumSplatnost = True
                    Else
                        bDatumSplatnost = False
                    End If
#End Region
#Region "Název"

                    Polozka.NazevPlatce = Trim(Mid(Pole_Radek(i), 98, 20))
#End Region
#Region "Typ"

                    '1 = Převod
                    '2 = Poplatek
                    '3 = Úrok

                    '9 = Trvalý převod
                    '10 = Inkaso

                    '18 = Kurzový lístek

#End Region
                    Polozka.IDTypTransakce = Banka.Polozka.TypTransakce.Prevod
#Region "Měna"

                    Polozka.Mena = Vypis.Mena
#End Region
#Region "Symboly"

                    Polozka.SymbolKonstantni = Val(Mid(Pole_Radek(i), 78, 4))
                    Polozka.SymbolVariabilni = Val(Mid(Pole_Radek(i), 62, 10))
                    Polozka.SymbolSpecificky = Val(Mid(Pole_Radek(i), 82, 10))
#End Region
#Region "Částka"

                    Dim dCastka As Double = Mid(Pole_Radek(i), 49, 12) / 100


                    Polozka.Castka = dCastka
                    Select Case CInt(Mid(Pole_Radek(i), 61, 1))
                        Case 1
                            Polozka.Castka = Polozka.Castka * -1
                            Polozka.IDUcetniKod = Banka.Polozka.UcetniKod.Debet
                            Vypis.iObratDebetPocetPolozek += 1
                            Vypis.iObratDebet += Polozka.Castka
                        Case 2
                            Polozka.IDUcetniKod = Banka.Polozka.UcetniKod.Kredit
                            Vypis.iObratKreditPocetPolozek += 1
                            Vypis.iObratKredit += Polozka.Castka
                    End Select

#End Region



                    If i + 1 <= iPocetRadku Then
                        If Mid(Pole_Radek(i + 1), 1, 3) = "076" Then

                            ' A 076 line shorter than 55 characters is ignored entirely.
                            If Pole_Radek(i + 1).Length >= 55 Then
                                If bDatumSplatnost = False Then
                                    Polozka.DatumSplatnost = GetDatum6(Mid(Pole_Radek(i + 1), 30, 6))
                                End If
                            End If

                        End If
                    End If

                    If i + 2 <= iPocetRadku Then
                        If Mid(Pole_Radek(i + 2), 1, 3) = "078" Then
                            If Pole_Radek(i + 2).Length >= 74 Then
                                Polozka.ZpravaPrijemci_1 = Trim(Mid(Pole_Radek(i + 2), 4, 35))
                            Else
                                Polozka.ZpravaPrijemci_1 = ""
                            End If
                            If Pole_Radek(i + 2).Length >= 74 Then
                                Polozka.ZpravaPrijemci_2 = Trim(Mid(Pole_Radek(i + 2), 39, 35))
                            Else
                                Polozka.ZpravaPrijemci_2 = ""
                            End If
                        End If
                    End If
                    If i + 3 <= iPocetRadku Then
                        If Mid(Pole_Radek(i + 3), 1, 3) = "078" Then
                            If Pole_Radek(i + 3).Length >= 39 Then
                                Polozka.ZpravaPrijemci_3 = Trim(Mid(Pole_Radek(i + 3), 4, 35))
                            Else
                                Polozka.ZpravaPrijemci_3 = ""
                            End If
                            If Pole_Radek(i + 3).Length >= 39 Then
                                Polozka.ZpravaPrijemci_4 = Trim(Mid(Pole_Radek(i + 3), 39, 35))
                            Else
                                Polozka.ZpravaPrijemci_4 = ""
                            End If
                        End If
                    End If

                    Polozky.Add(Polozka)
                End If
            Next

            Return ErrRetCode.Nacten

        Catch ex As Exception
            MsgBox(Err.Description)
            Return ErrRetCode.Chyba
        End Try
    End Function

    ''' <summary>
    ''' Parses DDMMYY: two digits each for day and month, with the year pair always added to 2000,
    ''' so 99 means 2099. DateSerial rolls out-of-range parts over instead of failing, e.g. month 13
    ''' becomes January of the next year. Non-numeric text throws.
    ''' </summary>
    Public Shared Function GetDatum6(ByVal text As String) As Date
        Dim dDen As Integer = Mid(text, 1, 2)
        Dim dMesic As Integer = Mid(text, 3, 2)
        Dim dRok As Integer = 2000 + CInt(Mid(text, 5, 2))

        Return DateSerial(dRok, dMesic, dDen)

    End Function

    ''' <summary>
    ''' Parses YYYYMMDD: the year from the first four characters, then the month, then the day.
    ''' </summary>
    Public Shared Function GetDatumKB(ByVal text As String) As Date
        Dim dDen As Integer = Mid(text, 7, 2)
        Dim dMesic As Integer = Mid(text, 5, 2)
        Dim dRok As Integer = Mid(text, 1, 4)

        Return DateSerial(dRok, dMesic, dDen)
    End Function

    ''' <summary>
    ''' Adds the whole units in the first 10 characters to the hundredths in characters 11-12. The
    ''' hundredths are built as the text "0," plus the digits, so their conversion follows the
    ''' current culture's decimal separator. With a comma separator, 000000012345 gives 123 + 0.45 =
    ''' 123.45. Any conversion failure returns 0.
    ''' </summary>
    Public Shared Function GetABOMoney(ByVal text As String) As Double
        Try
            Dim dHodnota As Double = Mid(text, 1, 10)
            Dim dHal As Double = "0," & Mid(text, 11, 2)

            Return dHodnota + dHal
        Catch ex As Exception
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Same scheme as GetABOMoney, with 13 whole-unit characters and the hundredths in 14-15; no
    ''' sign is read.
    ''' </summary>
    Public Shared Function GetKBMoney(ByVal text As String) As Double
        Try
            Dim dHodnota As Double = Mid(text, 1, 13)
            Dim dHal As Double = "0," & Mid(text, 14, 2)

            Return dHodnota + dHal
        Catch ex As Exception
            Return 0
        End Try
    End Function
    ''' <summary>
    ''' Uses the same DDMMYY rule as GetDatum6, with the year always 2000 plus the two digits.
    ''' </summary>
    Public Shared Function GetABODatum(ByVal text As String) As Date
        Dim dDen As Integer = Mid(text, 1, 2)
        Dim dMesic As Integer = Mid(text, 3, 2)
        Dim dRok As Integer = 2000 + CInt(Mid(text, 5, 2))

        Return DateSerial(dRok, dMesic, dDen)
    End Function

#End Region

#Region "XML"

    ''' <summary>
    ''' Fills only the Vypis header, from the first /FINSTA/FINSTA03 element. If that element is
    ''' absent, Item(0) is Nothing and the resulting exception returns Chyba.
    ''' </summary>
    Public Shared Function GetVypis_CSOB_SK_Business_Ver_0(ByVal Soubor As String, ByVal Vypis As Vypis) As ErrRetCode
        Try
            Dim UcetCislo As String

            Dim xml As New XmlDocument
            ' Clearing XmlResolver stops loading from resolving external resources such as a DTD.
            xml.XmlResolver = Nothing

            ' If parsing fails, the text is read again, every ampersand is rewritten as &#038; and
            ' the text is parsed once more. A second failure reaches the outer handler and returns
            ' Chyba.
            Try
                xml.Load(Soubor)
            Catch
                Dim objReader As StreamReader
                Dim sLine As String

                objReader = File.OpenText(Soubor)
                sLine = objReader.ReadToEnd()
                sLine = sLine.Replace("&", "&#038;")
                objReader.Close()
                xml.LoadXml(sLine)
            End Try

            If Not xml.SelectNodes("/FINSTA/FINSTA03").Item(0).SelectSingleNode("S25_CISLO_UCTU") Is Nothing Then

                UcetCislo = xml.SelectNodes("/FINSTA/FINSTA03").Item(0).SelectSingleNode("S25_CISLO_UCTU").InnerText
            Else
                UcetCislo = ""
            End If

            ' InStr gives the slash position, and nonzero counts as True. Only the part before the
            ' first slash is kept, so A/B yields A.
            If InStr(UcetCislo, "/") Then
                Dim Pole_Ucet() As String = Split(UcetCislo, "/")
                Vypis.UcetCislo = Pole_Ucet(0).ToString
            Else
                Vypis.UcetCislo = UcetCislo
            End If

            If Not xml.SelectNodes("/FINSTA/FINSTA03").Item(0).SelectSingleNode("SHORTNAME") Is Nothing Then
                Vypis.UcetNazev = xml.SelectNodes("/FINSTA/FINSTA03").Item(0).SelectSingleNode("SHORTNAME").InnerText
            Else
                Vypis.UcetNazev = ""
            End If

            ' One date, S62_DATUM, serves as both the end and the start of the statement.
            If Not xml.SelectNodes("/FINSTA/FINSTA03").Item(0).SelectSingleNode("S62_DATUM") Is Nothing Then
                Vypis.DatumKonec = xml.SelectNodes("/FINSTA/FINSTA03").Item(0).SelectSingleNode("S62_DATUM").InnerText
            Else
                Vypis.DatumKonec = Nothing
            End If

            If Not xml.SelectNodes("/FINSTA/FINSTA03").Item(0).SelectSingleNode("S62_DATUM") Is Nothing Then
                Vypis.DatumPocatek = xml.SelectNodes("/FINSTA/FINSTA03").Item(0).SelectSingleNode("S62_DATUM").InnerText
            Else
                Vypis.DatumPocatek = Nothing
            End If

            ' The currency lookup uses the account number after the slash part is dropped, so it
            ' must come after UcetCislo is set.
            Vypis.Mena = Currency.Currency(InterniUcty.IDMena(Vypis.UcetCislo))

            ' Val reads a period as the decimal separator and stops at the first other character;
            ' the appended empty string only makes the argument text.
            If Not xml.SelectNodes("/FINSTA/FINSTA03").Item(0).SelectSingleNode("SUMA_DEBIT") Is Nothing Then
                Vypis.ObratDebet = Val(xml.SelectNodes("/FINSTA/FINSTA03").Item(0).SelectSingleNode("SUMA_DEBIT").InnerText & "")
            Else
                Vypis.ObratDebet = 0
            End If

            If Not xml.SelectNodes("/FINSTA/FINSTA03").Item(0).SelectSingleNode("SUMA_KREDIT") Is Nothing Then
                Vypis.ObratKredit = Val(xml.SelectNodes("/FINSTA/FINSTA03").Item(0).SelectSingleNode("SUMA_KREDIT").InnerText & "")
            Else
                Vypis.ObratKredit = 0
            End If

            ' S62_CASTKA fills both Zustatek and the closing balance, and S60_CASTKA the opening
            ' balance.
            If Not xml.SelectNodes("/FINSTA/FINSTA03").Item(0).SelectSingleNode("S62_CASTKA") Is Nothing Then
                Vypis.Zustatek = Val(xml.SelectNodes("/FINSTA/FINSTA03").Item(0).SelectSingleNode("S62_CASTKA").InnerText & "")
            Else
                Vypis.Zustatek = 0
            End If
            If Not xml.SelectNodes("/FINSTA/FINSTA03").Item(0).SelectSingleNode("S62_CASTKA") Is Nothing Then
                Vypis.ZustatekKonec = Val(xml.SelectNodes("/FINSTA/FINSTA03").Item(0).SelectSingleNode("S62_CASTKA").InnerText & "")
            Else
                Vypis.ZustatekKonec = 0
            End If

            If Not xml.SelectNodes("/FINSTA/FINSTA03").Item(0).SelectSingleNode("S60_CASTKA") Is Nothing Then
                Vypis.ZustatekPocatek = Val(xml.SelectNodes("/FINSTA/FINSTA03").Item(0).SelectSingleNode("S60_CASTKA").InnerText & "")
            Else
                Vypis.ZustatekPocatek = 0
            End If

            ' The sign characters come from the parsed values, with zero counted as '+'.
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
            Return ErrRetCode.Chyba

        End Try
    End Function

#End Region

End Class
