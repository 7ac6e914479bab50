' Reads bank statement exports into the shared Vypis (statement header) and Polozky (item list)
' objects, each function returning ErrRetCode.Nacten on success or ErrRetCode.Chyba when any
' exception occurs. The CitiBank routine splits a comma-separated text file read with code page
' 1250. The two CSOB SLK routines open the file through Excel interop. The GPC routine reads
' fixed-position header records. In the CSOB SLK pair, the header function must run first, because
' the items function copies Vypis.UcetCislo and Vypis.Mena into every item and adds its turnover
' counts and sums to Vypis.
Imports System.IO

Imports Ixleza.Controls
Imports Core.NETCore
Imports Core.NETCore.Database
Imports System.Text

Imports System.Text.Encoding


Partial Public Class BankParser

#Region "GetPolozky_CitiBank_SK_csv_Ver0"

    ''' <summary>
    ''' Nacte *.csv ze CitiBank SK
    ''' Vraci: vyctovy typ ErrRetCode: ErrRetCode.Nacten, ErrRetCode.Chyba 
    ''' </summary>
    ''' <param name="Soubor">Nazev souboru ve formatu *.csv ziskany z odpovidajici internetove banky</param>
    ''' <param name="Polozky">Kolekce polozek vypisu. Pri vyhodnoceni polozek se do kolekce pridaji dalsi  polozky.</param>
    ''' <remarks>
    ''' Popis souboru:
    ''' Kodovani: latin2 (ISO-1250)  
    ''' 1. radek - hlavicka sloupcu
    ''' Oddelovac sloupcu: znak carka ( , )
    ''' Do polozky  necitam vypisDatumDo a Transakce_Kurs. Vyhodi se jeste v programu
    ''' </remarks>
    Public Shared Function GetPolozky_CitiBank_SK_csv_Ver0(ByVal Soubor As String, ByVal Polozky As Polozky, ByVal Vypis As Vypis) As ErrRetCode
        Dim FP As Integer
        Dim vsHlavicka As Array
        Dim Pol As Polozka
        Dim Data As String
        Dim vsData As Array
        Dim oRead As System.IO.StreamReader = Nothing

        Try
            Data = ""
            ' The whole file is read at once and split on CRLF. Index 0 is the column header, so
            ' the loop starts at 1.
            oRead = New System.IO.StreamReader(Soubor, System.Text.Encoding.GetEncoding(1250))
            Data = oRead.ReadToEnd()
            vsData = Split(Data, vbCrLf)
            For FP = 1 To vsData.Length - 1
                ' Columns are taken by fixed index, up to index 24. A row with fewer fields raises
                ' an exception that ends the loop, and the function returns Chyba. Items already
                ' added to Polozky stay in the collection.
                vsHlavicka = Split(vsData(FP), ",")
                Pol = New Polozka
                With Pol
                    .IDTypTransakce = Val(Trim(vsHlavicka(0) & ""))
                    .UcetCislo = Trim(vsHlavicka(3) & "")
                    .ReferencePrikazu = ""
                    .ReferenceBanky = Trim(vsHlavicka(6) & "")
                    .DatumSplatnost = Core.DateTime.mdDateTime.DateTimeFromString(vsHlavicka(12))
                    .Castka = Database.cSysnum(Val(Trim(vsHlavicka(7) & "")))
                    .IDUcetniKod = Val(Trim(vsHlavicka(14) & ""))

                    ' The file's amount sign is not trusted for debits. Any item whose accounting
                    ' code is Debet is forced negative, so 150 and -150 both become -150. Other
                    ' codes keep the sign from column 7.
                    If Pol.IDUcetniKod = Polozka.UcetniKod.Debet Then
                        Pol.Castka = System.Math.Abs(Pol.Castka) * (-1)
                    End If

                    ' The counterparty field is cut by position. The first 6 characters are the
                    ' account prefix and characters 7 to 16 are the account number. For example,
                    ' "0000192000145399" gives "000019" and "2000145399".
                    .UctuProtistranaPredcisli = Left(Trim(vsHlavicka(4) & ""), 6)
                    .UcetProtistranaCislo = Mid(Trim(vsHlavicka(4) & ""), 7, 10)
                    .UcetProtistranaKodBanky = Trim(vsHlavicka(5) & "")
                    .SymbolVariabilni = Val(Trim(vsHlavicka(21) & ""))
                    .SymbolKonstantni = Val(vsHlavicka(22) & "")
                    .SymbolSpecificky = Val(vsHlavicka(23) & "")
                    .NazevPlatce = Trim(vsHlavicka(24) & "")
                    .ZpravaPrijemci_1 = ""
                    .ZpravaPrijemci_2 = ""
                    .ZpravaPrijemci_3 = ""
                    .ZpravaPrijemci_4 = ""

                    .Mena = Vypis.Mena
                    .NazevAdresaPlatce_1 = ""
                    .NazevAdresaPlatce_2 = ""
                    .NazevAdresaPlatce_3 = ""
                    .NazevAdresaPlatce_4 = ""
                    .NazevAdresaBankyPlatce_1 = ""
                    .NazevAdresaBankyPlatce_2 = ""
                    .NazevAdresaBankyPlatce_3 = ""
                    .NazevAdresaBankyPlatce_4 = ""
                    .DetailyPlatby_1 = ""
                    .DetailyPlatby_2 = ""
                    .DetailyPlatby_3 = ""
                    .DetailyPlatby_4 = ""
                    .Poplatky = 0
                    .IDTypAviza = 0
                    .PlatebniTitul = ""
                    .Kurz = 0
                    ' No exchange rate is read (Kurz is 0), so the amount in payment currency is
                    ' just the already sign-corrected amount.
                    .CastkaVeMenePlatby = .Castka
                    .CisloUveru = CStr(0)
                    .IDTypUveru = 0
                    .CisloTD = CStr(0)
                    .DatumZalozeniTD = Nothing
                    .DatumUkonceniTD = Nothing
                    .PocetDniTD = 0
                    .UrokovaSazba = CStr(0.0)
                End With
                Polozky.Add(Pol)
            Next
            oRead.Close()
            GetPolozky_CitiBank_SK_csv_Ver0 = ErrRetCode.Nacten
        Catch ex As Exception
            GetPolozky_CitiBank_SK_csv_Ver0 = ErrRetCode.Chyba
            If oRead IsNot Nothing Then oRead.Close()
            FileClose(1)
        End Try
    End Function
#End Region

#Region "GetVypis_CSOB_CZ_slk_Ver_0"

    Public Shared Function GetVypis_CSOB_CZ_slk_Ver_0(ByVal Soubor As String, ByVal Vypis As Vypis) As ErrRetCode
        Dim excelBook As Microsoft.Office.Interop.Excel.Workbook
        Dim excel As Microsoft.Office.Interop.Excel.Application
        Dim excelSheet As Microsoft.Office.Interop.Excel.Worksheet
        Try
            excel = New Microsoft.Office.Interop.Excel.Application
            excel.Visible = False

            excelBook = excel.Workbooks.OpenXML(Soubor)
            excelSheet = excelBook.ActiveSheet
            ' All header data comes from the single text in cell A2. It is split on commas: part 0
            ' holds the account after a colon, part 1 a day count, and part 2 the statement end
            ' date.
            Dim vsVypis As String() = Split(excelSheet.Cells(2, 1).value, ",")

            Try
                Dim vsUcet As String() = Split(vsVypis(0), ":")
                ' Val keeps only the leading digits of the text after the colon. The number is
                ' then turned back into a trimmed string.
                Vypis.UcetCislo = Trim(Val(vsUcet(1)))
            Catch ex As Exception
                Vypis.iUcetCislo = ""
            End Try

            'Datum konec vypisu: vsVypis(2)
            Try
                Dim vsDatumOd As String() = Split(vsVypis(2), " ")
                ' Words 4 and 5 of the space-split end-date part (indexes 3 and 4) are joined and
                ' converted to a Date.
                Dim dtVal As Date = vsDatumOd(3) & " " & vsDatumOd(4)
                Vypis.DatumKonec = dtVal
            Catch ex As Exception
                Vypis.DatumKonec = ""
            End Try

            'Datum zacatek vypisu: vsVypis(1) 
            Try
                ' The start date is not read directly. It is the end date minus a day count. For "
                ' days: 30 x", splitting on ":" and then on " " gives ("", "30", "x"). Index 1
                ' gives 30, so the start date is the end date minus 30 days. This step must follow
                ' the end-date parse.
                Dim vsPocetdnu As String() = Split(vsVypis(1), ":")
                Dim vsPocetdnu1 As String() = Split(vsPocetdnu(1), " ")
                Dim iPocetDni As Integer = Val(Trim(vsPocetdnu1(1)))
                Dim dtVal As Date
                dtVal = Vypis.DatumKonec
                dtVal = dtVal.AddDays(iPocetDni * -1)
                Vypis.DatumPocatek = dtVal
            Catch ex As Exception
                Vypis.DatumPocatek = ""
            End Try

            ' The currency is looked up from the account number set above. If the account was not
            ' parsed, this lookup runs on whatever UcetCislo holds.
            Vypis.Mena = Core.NETCore.WorldRegions.Currency.Currency(Core.NETCore.BankovniUcty.InterniUcty.IDMena(Vypis.UcetCislo))

            GetVypis_CSOB_CZ_slk_Ver_0 = ErrRetCode.Nacten
            excelBook.Close()
        Catch ex As Exception
            GetVypis_CSOB_CZ_slk_Ver_0 = ErrRetCode.Chyba
        End Try

    End Function

#End Region

#Region "GetPolozky_CSOB_CZ_slk_Ver_0"


    Public Shared Function GetPolozky_CSOB_CZ_slk_Ver_0(ByVal Soubor As String, ByVal Polozky As Polozky, ByVal Vypis As Vypis) As ErrRetCode
        Dim excelBook As Microsoft.Office.Interop.Excel.Workbook
        Dim excel As Microsoft.Office.Interop.Excel.Application
        Dim excelSheet As Microsoft.Office.Interop.Excel.Worksheet
        Dim FP As Integer

        Try
            excel = New Microsoft.Office.Interop.Excel.Application
            excel.Visible = False
            excelBook = excel.Workbooks.OpenXML(Soubor)
            excelSheet = excelBook.ActiveSheet
            Dim Pol As Polozka
            Dim vsBuffer As String()
            Dim vsBuffer02 As String

            ' Items start at row 5. Rows.Count covers the whole sheet, so the loop normally ends
            ' at the first row whose column A is empty.
            For FP = 5 To excelSheet.Rows.Count
                If excelSheet.Cells(FP, 1).value <> "" Then
                    Pol = New Polozka
                    Pol.UcetCislo = Vypis.UcetCislo
                    Pol.DatumSplatnost = Trim(excelSheet.Cells(FP, 1).value)
                    Pol.Castka = Val(excelSheet.Cells(FP, 2).value)
                    ' The sign of the amount decides the accounting code. Zero counts as Kredit.
                    ' Counts and sums are added onto the values Vypis already holds, not reset
                    ' here, so debit totals accumulate as negative numbers.
                    If Pol.Castka < 0 Then
                        Pol.IDUcetniKod = Polozka.UcetniKod.Debet
                        Vypis.iObratDebetPocetPolozek = Vypis.iObratDebetPocetPolozek + 1
                        Vypis.iObratDebet += Pol.Castka
                    Else
                        Pol.IDUcetniKod = Polozka.UcetniKod.Kredit
                        Vypis.iObratKreditPocetPolozek = Vypis.iObratKreditPocetPolozek + 1
                        Vypis.iObratKredit += Pol.Castka
                    End If
                    ' Every item from this format gets transaction type 1.
                    Pol.IDTypTransakce = 1
                    Pol.Mena = Vypis.Mena
                    Pol.SymbolKonstantni = Val(Trim(excelSheet.Cells(FP, 5).value))
                    Pol.SymbolVariabilni = Val(Trim(excelSheet.Cells(FP, 6).value))
                    Pol.SymbolSpecificky = Val(Trim(excelSheet.Cells(FP, 7).value))
                    Pol.ZpravaPrijemci_1 = Trim(excelSheet.Cells(FP, 8).value)
                    'pokud existuje segment delimitovany "/"
                    If InStr(excelSheet.Cells(FP, 9).value, "/") Then
                        'do pole ulozim hodnoty jednotlivych radku
                        vsBuffer02 = excelSheet.Cells(FP, 9).value
                        'do vektoru ulozim hodnoty jednotlivych radku rozdelene podle delimiteru "/"
                        vsBuffer = Split(vsBuffer02, "/")


                        'Ucet prijemce.
                        Pol.UcetProtistranaKodBanky = Trim(vsBuffer(1))
                        ' Column 9 text such as "19-2000145399/0300" yields bank code "0300",
                        ' prefix "19" and account "2000145399". Without a "-", the whole part
                        ' before "/" becomes the account number and the prefix is left unset.
                        Dim vsuce As String()
                        If InStr(vsBuffer(0), "-") Then

                            'do pole ulozim hodnoty jednotlivych radku
                            Dim vsBuffer04 = vsBuffer(0)
                            'do vektoru ulozim hodnoty jednotlivych radku rozdelene podle delimiteru "-"
                            vsuce = Split(vsBuffer04, "-")
                            'Prefix uctu prijemce.
                            Pol.UctuProtistranaPredcisli = vsuce(0).ToString
                            'Cislo uctu prijemce.
                            Pol.UcetProtistranaCislo = vsuce(1).ToString
                        Else
                            Pol.UcetProtistranaCislo = vsBuffer(0).ToString
                        End If

                    End If

                    'pokud existuje segment delimitovany "/"
                    If InStr(excelSheet.Cells(FP, 10).value, "/") Then
                        'do pole ulozim hodnoty jednotlivych radku
                        vsBuffer02 = excelSheet.Cells(FP, 10).value
                        'do vektoru ulozim hodnoty jednotlivych radku rozdelene podle delimiteru "/"
                        vsBuffer = Split(vsBuffer02, "/")


                        'Ucet prijemce.
                        Pol.UcetProtistranaKodBanky = Trim(vsBuffer(1))
                        ' Column 10 is parsed exactly like column 9. When both columns contain
                        ' "/", column 10 runs second and its values replace those from column 9.
                        Dim vsuce As String()
                        If InStr(vsBuffer(0), "-") Then

                            'do pole ulozim hodnoty jednotlivych radku
                            Dim vsBuffer04 = vsBuffer(0)
                            'do vektoru ulozim hodnoty jednotlivych radku rozdelene podle delimiteru "-"
                            vsuce = Split(vsBuffer04, "-")
                            'Prefix uctu prijemce.
                            Pol.UctuProtistranaPredcisli = vsuce(0).ToString
                            'Cislo uctu prijemce.
                            Pol.UcetProtistranaCislo = vsuce(1).ToString
                        Else
                            Pol.UcetProtistranaCislo = vsBuffer(0).ToString
                        End If

                    End If

                    ' The bank reference is built from the due date, counterparty account and the
                    ' three symbols joined by "-". Two rows with the same values get the same
                    ' reference.
                    Pol.ReferenceBanky = Pol.DatumSplatnost & "-" & Pol.UcetProtistranaCislo & "-" & Pol.SymbolVariabilni & "-" & Pol.SymbolKonstantni & "-" & Pol.SymbolSpecificky
                    Polozky.Add(Pol)
                Else
                    Exit For
                End If
            Next
            'Uzavreni knihy.
            excelBook.Close()
            GetPolozky_CSOB_CZ_slk_Ver_0 = ErrRetCode.Nacten
        Catch ex As Exception
            GetPolozky_CSOB_CZ_slk_Ver_0 = ErrRetCode.Chyba
            ' The failure text is shown to the user in a message box besides returning Chyba.
            MsgBox(Err.Description)
        End Try
    End Function
#End Region

#Region "GetVypis_CSOB_CZ_GPC_Ver_0"


    Public Shared Function GetVypis_CSOB_CZ_GPC_Ver_0(ByVal Soubor As String, ByVal Vypis As Vypis) As ErrRetCode
        Dim FP As Integer
        Dim oRead As StreamReader = Nothing

        Try
            oRead = New StreamReader(Soubor, System.Text.Encoding.GetEncoding(1250))
            Dim Data As String
            Dim vsData As String()
            Data = oRead.ReadToEnd
            Dim CastkaZac, CastkaKon As Double

            ' The text is split on CR alone. The loop stops at Length - 2, so the last piece after
            ' the final CR is never examined.
            vsData = Split(Data, vbCr)

            FP = 0
            For FP = 0 To vsData.Length - 2

                ' Only the leading run of records starting with "074" is read. Parsing stops at
                ' the first record that does not. Each 074 record overwrites the Vypis fields, so
                ' the last one in the run wins.
                If Not Mid(vsData(FP), 1, 3) = "074" Then
                    Exit For
                End If

                ' The fields sit at fixed 1-based positions. The account is at 4–19, the name at
                ' 20–39, the start date at 40–45, the opening balance at 46–59, its sign at 60,
                ' the closing balance at 61–74, its sign at 75, and the end date at 109–114.
                Vypis.UcetCislo = Mid(vsData(FP), 4, 16)
                Vypis.UcetNazev = Mid(vsData(FP), 20, 20)
                'Datum od
                Vypis.DatumPocatek = GetDatum6(Mid(vsData(FP), 40, 6))

                'Datum do
                Vypis.iDatumKonec = GetDatum6(Mid(vsData(FP), 109, 6))

                'Castka pocatek
                CastkaZac = Mid(vsData(FP), 46, 14) / 100
                'Castky konec
                CastkaKon = Mid(vsData(FP), 61, 14) / 100

                'Podle znaku znamenka + nebo -, prirazuji rozdilnou hodnotu
                Vypis.ZustatekPocatek = CastkaZac
                ' Balances are stored in hundredths without a sign. For example, "00000000012345"
                ' / 100 gives 123.45, and the sign character read next decides whether it becomes
                ' -123.45.
                Vypis.ZustatekKonec = CastkaKon

                Dim sTmp As String

                sTmp = Mid(vsData(FP), 60, 1)
                ' A "+" leaves the balance unchanged, as does any other character. Only "-"
                ' negates it.
                Select Case sTmp
                    Case "+"
                    Case "-"
                        Vypis.ZustatekPocatek = Vypis.ZustatekPocatek * -1
                End Select

                sTmp = Mid(vsData(FP), 75, 1)
                Select Case sTmp
                    Case "+"
                    Case "-"
                        Vypis.ZustatekKonec = Vypis.ZustatekKonec * -1
                End Select
            Next
            ' As in the SLK header, the currency comes from the account number read from the last
            ' 074 record.
            Vypis.Mena = Core.NETCore.WorldRegions.Currency.Currency(Core.NETCore.BankovniUcty.InterniUcty.IDMena(Vypis.UcetCislo))
            oRead.Close()
            GetVypis_CSOB_CZ_GPC_Ver_0 = ErrRetCode.Nacten
        Catch ex As Exception
            GetVypis_CSOB_CZ_GPC_Ver_0 = ErrRetCode.Chyba
            If oRead IsNot Nothing Then oRead.Close()
        End Try

    End Function
#End Region


End Class
