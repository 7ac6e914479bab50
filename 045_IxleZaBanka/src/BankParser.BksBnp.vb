' Reads bank statement exports into a Vypis header and a Polozky list of Polozka items. The MT940
' reader first groups each :61: line with the :86: and untagged lines after it into Line records,
' then decodes each record's dates, side, amount, reference and ?-separated subfields. The BNP CSV
' path is split in two: GetVypis_BNP_CSV fills IBAN, account name, currency and date range, and
' GetPolozky_BNP_CSV copies that IBAN and currency onto every item, so the header call must come
' first. Both item readers add to the Vypis debit and credit counts and totals instead of
' resetting them, and every reader reports through ErrRetCode.
Partial Public Class BankParser

    ''' <summary>
    ''' One transaction in raw form: line1 is the text after the :61: tag, and line2 gathers the
    ''' :86: line plus any untagged lines that follow it.
    ''' </summary>
    Class Line
        Public line1 As String = ""
        Public line2 As New Text.StringBuilder
    End Class

    ''' <summary>
    ''' The functions here return only Nacten or Chyba.
    ''' </summary>
    Enum ErrRetCode
        Nacten = 1
        NactenChyba = 2
        Chyba = 3
    End Enum

    ''' <summary>
    ''' Numbers debit, credit and their reversals from zero, while ABOTypTransakce numbers the same
    ''' four kinds from one.
    ''' </summary>
    Enum KBTypTransakce As Integer
        Debet = 0
        Kredit = 1

        StornoDebet = 2
        StornoKredit = 3
    End Enum

    Enum ABOTypTransakce As Integer
        Debet = 1
        Kredit = 2

        StornoDebet = 3
        StornoKredit = 4
    End Enum

  
    ''' <summary>
    ''' Works in two passes: the read loop builds Line records, then each record becomes a Polozka.
    ''' On any exception it shows Err.Description and returns Chyba, and items already added to
    ''' Polozky stay there.
    ''' </summary>
    Public Shared Function GetPolozky_BKS_MT940_STA(Soubor As String, Polozky As Polozky, Vypis As Vypis) As ErrRetCode

        Try
            Dim tmpStav As Boolean
            Dim poc As Integer

            Dim sr As New System.IO.StreamReader(Soubor, Text.Encoding.GetEncoding(1250))


            Dim tmpText As String = Nothing
            Dim tmpTextPart As String = Nothing
            Dim pl As List(Of Line) = New List(Of Line)

            Dim x As Line = Nothing

            ' tmpStav is True while a record is open and further :86: or untagged lines belong to
            ' it.
            tmpStav = False
            poc = 0

            Dim sSp As New Text.StringBuilder
            While Not sr.EndOfStream
                Dim tmpLine As String = sr.ReadLine
                If tmpLine.Length > 0 Then
                    If tmpLine.Contains(":") Then
                        ' The tag runs from the first colon through the second, so
                        ' ":61:2301150115C100,00N..." gives ":61:" and tmpText
                        ' "2301150115C100,00N...". This only lines up when the line starts with
                        ' the colon.
                        tmpTextPart = tmpLine.Substring(tmpLine.IndexOf(":"), tmpLine.IndexOf(":", 1) + 1)
                        tmpText = tmpLine.Substring(tmpTextPart.Length)
                    Else
                        If tmpLine.Length > 0 Then
                            ' Lines without a colon get the pseudo tag "x" so the open record
                            ' treats them as continuation text.
                            tmpTextPart = "x"
                        Else
                            Continue While
                        End If
                    End If

                    If Not tmpStav Then

                        Select Case tmpTextPart
                            Case ":61:"
                                x = New Line
                                x.line1 = tmpText
                                tmpStav = True
                            Case ":86:"
                                tmpStav = True
                                x.line2.Append(tmpLine)
                        End Select
                    Else
                        Select Case tmpTextPart
                            ' A new :61: files the open record and starts the next one. tmpStav
                            ' drops to False, and the next :86: sets it back to True.
                            Case ":61:"
                                tmpStav = False
                                x.line2.Replace(vbCrLf, "")
                                pl.Add(x)
                                x = New Line
                                x.line1 = tmpText
                            Case "x", ":86:"
                                x.line2.Append(tmpLine)
                            ' :64: files the last open record, so a record is kept only if a :61:
                            ' or :64: follows it.
                            Case ":64:"
                                pl.Add(x)
                                tmpStav = False
                        End Select

                    End If
                End If
            End While
            sr.Close()


            For Each x In pl
                Dim tmpPol As New Polozka
                ' Mid is 1-based: characters 1 to 6 are read as YYMMDD and 7 to 10 as MMDD.
                tmpPol.DatumZalozeniTD = GetDatumYYMMDD(Mid(x.line1, 1, 6))
                tmpPol.DatumSplatnost = GetDatumMMDD(Mid(x.line1, 7, 4))
                ' The debit or credit mark is taken from index 11 when that character is a letter,
                ' otherwise from index 10.
                If Char.IsLetter(x.line1.Chars(11)) Then ' ReSharper disable once StringCompare
                    If x.line1.Chars(11) = "C" Then
                        tmpPol.IDUcetniKod = Polozka.UcetniKod.Kredit
                        tmpPol.Castka = CDbl(x.line1.Substring(11, x.line1.IndexOf("N") - 12))
                        tmpPol.ReferenceBanky = x.line1.Substring(x.line1.IndexOf("//")).Replace("//", "")
                        Vypis.iObratKreditPocetPolozek += 1
                        Vypis.iObratKredit += tmpPol.Castka
                    ElseIf x.line1.Chars(11) = "D" Then
                        tmpPol.IDUcetniKod = Polozka.UcetniKod.Debet
                        tmpPol.Castka = CDbl(x.line1.Substring(11, x.line1.IndexOf("N") - 12))
                        tmpPol.ReferenceBanky = x.line1.Substring(x.line1.IndexOf("//")).Replace("//", "")
                        Vypis.iObratDebetPocetPolozek += 1
                        Vypis.iObratDebet += tmpPol.Castka
                    End If

                Else ' ReSharper disable once StringCompare
                    ' Example: line1 "2301150115C1500,00NTRF//123" has 'C' at index 10 and the
                    ' first "N" at 18, so Castka comes from Substring(11, 7) = "1500,00".
                    ' ReferenceBanky is "//123" with the slashes removed, giving "123".
                    If x.line1.Chars(10) = "C" Then
                        tmpPol.IDUcetniKod = Polozka.UcetniKod.Kredit
                        tmpPol.Castka = CDbl(x.line1.Substring(11, x.line1.IndexOf("N") - 11))
                        tmpPol.ReferenceBanky = x.line1.Substring(x.line1.IndexOf("//")).Replace("//", "")
                        Vypis.iObratKreditPocetPolozek += 1
                        Vypis.iObratKredit += tmpPol.Castka
                    ElseIf x.line1.Chars(10) = "D" Then
                        tmpPol.IDUcetniKod = Polozka.UcetniKod.Debet
                        tmpPol.Castka = CDbl(x.line1.Substring(11, x.line1.IndexOf("N") - 11))
                        tmpPol.ReferenceBanky = x.line1.Substring(x.line1.IndexOf("//")).Replace("//", "")
                        Vypis.iObratDebetPocetPolozek += 1
                        Vypis.iObratDebet += tmpPol.Castka
                    End If
                End If
                ' line2 still starts with the ":86:" tag, so the first segment matches no case.
                ' Each later segment starts with its two-digit subfield code. A segment shorter
                ' than two characters makes Substring throw, which ends the whole parse in the
                ' Catch.
                Dim t() = Split(x.line2.ToString, "?")

                For Each t1 In t

                    Select Case t1.Substring(0, 2)

                        Case "20"
                            tmpPol.ReferencePrikazu = t1.Replace("20", "")
                        Case "21"
                            If t1.Contains("VS") Or t1.Contains("KS") Or t1.Contains("SS") Then
                                ' Example: "21VS 123 KS0308" loses its spaces, gets a space before
                                ' each symbol and loses "21", giving " VS123 KS0308". Split on
                                ' spaces, this yields VS 123 and KS 308, since Val drops the
                                ' leading zero.
                                Dim t21 = Split(t1.Replace(" ", "").Replace("VS", " VS").Replace("SS", " SS").Replace("KS", " KS").Replace("21", "").Replace(":", ""), " ")
                                For Each t22 In t21
                                    If t22.Contains("VS") Then
                                        tmpPol.SymbolVariabilni = CLng(Val(t22.Replace("VS", "")))
                                    ElseIf t22.Contains("KS") Then
                                        tmpPol.SymbolKonstantni = CLng(Val(t22.Replace("KS", "")))
                                    ElseIf t22.Contains("SS") Then
                                        tmpPol.SymbolKonstantni = CLng(Val(t22.Replace("SS", "")))
                                    End If
                                Next
                            End If

                        ' Subfields 22 to 29 are joined in order, each followed by a space, and
                        ' become ZpravaPrijemci_1.
                        Case "22"
                            sSp.Append(t1.Replace("22", "") & " ")
                        Case "23"
                            sSp.Append(t1.Replace("23", "") & " ")
                        Case "24"
                            sSp.Append(t1.Replace("24", "") & " ")
                        Case "25"
                            sSp.Append(t1.Replace("25", "") & " ")
                        Case "26"
                            sSp.Append(t1.Replace("26", "") & " ")
                        Case "27"
                            sSp.Append(t1.Replace("27", "") & " ")
                        Case "28"
                            sSp.Append(t1.Replace("28", "") & " ")
                        Case "29"
                            sSp.Append(t1.Replace("29", "") & " ")
                        Case "30"
                            tmpPol.SwiftProtistrana = t1.Replace("30", "")
                        Case "31"
                            tmpPol.IBANProtistrana = t1.Replace("31", "")
                        Case "32"
                            tmpPol.NazevPlatce = t1.Replace("32", "")
                        Case "32"
                            tmpPol.NazevAdresaPlatce_1 = t1.Replace("32", "")

                    End Select


                Next
                tmpPol.ZpravaPrijemci_1 = sSp.ToString
                ' sSp is shared by the loop, so clearing it keeps one item's message from running
                ' into the next.
                sSp.Clear()
                tmpPol.IDTypTransakce = 1
                poc += 1
                Polozky.Add(tmpPol)
            Next

            Return ErrRetCode.Nacten
        Catch ex As Exception
            GetPolozky_BKS_MT940_STA = ErrRetCode.Chyba
            MsgBox(Err.Description)

        End Try
    End Function

  
    ''' <summary>
    ''' Takes header data from the first record and the end date from the last. It returns Chyba
    ''' without showing a message.
    ''' </summary>
    Public Shared Function GetVypis_BNP_CSV(Soubor As String, Vypis As Vypis) As ErrRetCode
        Try


            Using tf As New FileIO.TextFieldParser(Soubor, Text.Encoding.GetEncoding(1250))
                tf.TextFieldType = FileIO.FieldType.Delimited
                tf.Delimiters = New String() {";"}
                Dim aLine() As String
                Dim DatumKonec As String = ""

                Dim isFirst As Boolean = True

                While Not tf.EndOfData
                    ' The first record supplies IBAN (field 22 with "PL" prefixed), account name
                    ' (10), start date (2) and currency by ISO code (29).
                    If isFirst Then
                        aLine = tf.ReadFields
                        Vypis.IBAN = "PL" & aLine(22)
                        Vypis.UcetNazev = aLine(10)
                        Vypis.DatumPocatek = CDate(aLine(2))
                        Vypis.Mena = Core.NETCore.WorldRegions.Currency.Currency(Core.NETCore.WorldRegions.Currency.GetCurrencyByISO(aLine(29)))
                        isFirst = False
                    Else
                        aLine = tf.ReadFields
                        ' Each later record overwrites DatumKonec, so the last one wins. A file
                        ' with a single record leaves it "", and CDate then throws, giving Chyba.
                        DatumKonec = aLine(2)
                    End If

                End While

                Vypis.DatumKonec = CDate(DatumKonec)

                tf.Close()

            End Using
            Return ErrRetCode.Nacten

        Catch ex As Exception
            Return ErrRetCode.Chyba
        End Try
    End Function

    ''' <summary>
    ''' Reads every record but turns only some into items, using the currency and IBAN already set
    ''' on Vypis. Errors show a message and return Chyba, keeping items already added.
    ''' </summary>
    Public Shared Function GetPolozky_BNP_CSV(Soubor As String, Polozky As Polozky, Vypis As Vypis) As ErrRetCode

        Try
            Using tf As New FileIO.TextFieldParser(Soubor, Text.Encoding.GetEncoding(1250))
                Dim aLine() As String
                tf.TextFieldType = FileIO.FieldType.Delimited
                tf.Delimiters = New String() {";"}

                While Not tf.EndOfData
                    aLine = tf.ReadFields

                    ' Records with any other code in field 6 are skipped and do not count toward
                    ' the totals.
                    If aLine(6) = "723" Or aLine(6) = "721" Or aLine(6) = "711" Then

                        Dim tmpPol As New Polozka

                        ' A counterparty account that starts with a digit gets "PL" prepended. An
                        ' empty field 23 throws on the index and ends the parse.
                        If IsNumeric(aLine(23)(0)) Then
                            tmpPol.IBANProtistrana = "PL" & aLine(23)
                        Else
                            tmpPol.IBANProtistrana = aLine(23)
                        End If
                        tmpPol.DatumSplatnost = CDate(aLine(2))
                        tmpPol.ReferenceBanky = aLine(13)
                        tmpPol.ZpravaPrijemci_1 = aLine(12)
                        tmpPol.ZpravaPrijemci_2 = ""
                        tmpPol.ZpravaPrijemci_3 = ""
                        tmpPol.ZpravaPrijemci_4 = ""
                        tmpPol.DetailyPlatby_1 = aLine(11)
                        tmpPol.Castka = CDbl(aLine(8))
                        tmpPol.IDTypTransakce = 1
                        tmpPol.Mena = Vypis.Mena
                        tmpPol.IBAN = Vypis.IBAN

                        ' The sign of field 8 picks the side. Castka keeps the minus sign, so
                        ' iObratDebet builds up a negative sum.
                        If aLine(8).Contains("-") Then
                            tmpPol.IDUcetniKod = Polozka.UcetniKod.Debet
                            Vypis.iObratDebetPocetPolozek += 1
                            Vypis.iObratDebet += tmpPol.Castka
                        Else
                            tmpPol.IDUcetniKod = Polozka.UcetniKod.Kredit
                            Vypis.iObratKreditPocetPolozek += 1
                            Vypis.iObratKredit += tmpPol.Castka
                        End If

                        Polozky.Add(tmpPol)

                    End If

                End While
            End Using
            Return ErrRetCode.Nacten

        Catch ex As Exception
            GetPolozky_BNP_CSV = ErrRetCode.Chyba
            MsgBox(Err.Description)

        End Try
    End Function



    ''' <summary>
    ''' Inserts dots before the third and fifth characters of what ExtractNumbers returns, e.g.
    ''' "010223" becomes "01.02.23" for CDate. Empty input or any failure yields Nothing, which is
    ''' the default DateTime.
    ''' </summary>
    Private Shared Function GetDatum1(Datum As String) As DateTime
        Try
            Dim p As Integer
            Dim s As String
            Dim s1 As String

            Datum = Core.Utils.UtilsString.ExtractNumbers(Datum, False)
            s = ""

            Datum = Trim(Datum)
            If Len(Datum) > 0 Then
                For p = 1 To Len(Datum)
                    s1 = Mid(Datum, p, 1)
                    If p = 3 Or p = 5 Then
                        s = s & "." & s1
                    Else
                        s = s & s1
                    End If

                Next
                GetDatum1 = CDate(s)
            Else
                GetDatum1 = Nothing
            End If
        Catch ex As Exception
            GetDatum1 = Nothing
        End Try


    End Function


End Class
