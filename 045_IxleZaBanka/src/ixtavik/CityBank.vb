' Handles two comma-separated bank file formats. For output, the caller creates the instance with
' target folder, account, transaction type and date, calls createFile to open the first unused
' numbered file, calls addLine for each order and finally endFile to append the summary line and
' close the writer. addLine validates and writes the order, then advances the shared sequence
' number and running total that the summary line reports. For input, loadFile reads a 47-entry
' column map from city.set, loads table B through an OleDb adapter, converts each data line of a
' statement file into a new row using that map, and sends the added rows back to the database.
' Both input stages share one StreamReader and the current line buffer, so the map must be read
' before the data file is opened.
Imports System.IO
Imports System.Data.OleDb

Namespace ixtavik

    Class CityBank

        ' private instance variables
        Private myConn As OleDbConnection
        Private myComm As OleDbCommand
        Private myDataAdapter As New OleDbDataAdapter
        Private dsData As DataSet
        Private cb As OleDbCommandBuilder
        Private dr As DataRow
        ''' <summary>
        ''' Column map read from city.set: entry i gives the target column index for the i-th field
        ''' of a data line, and that index also selects the conversion used in processRow.
        ''' </summary>
        Private comparator() As Integer
        ''' <summary>
        ''' Current input line; getItem consumes it from the front one field at a time.
        ''' </summary>
        Private szPath, szLine As String
        ''' <summary>
        ''' Reused first for city.set and then for the data file.
        ''' </summary>
        Private sr As StreamReader
        ''' <summary>
        ''' Set only by createFile and used by addLine and endFile, so those two need createFile
        ''' called first.
        ''' </summary>
        Private sw As StreamWriter
        Private dtIntern As DataTable
        Private eDatum As Date

        ''' <summary>
        ''' Starts at 1 and rises after each written order, so after three orders it holds 4, and
        ''' the summary line reports that value.
        ''' </summary>
        Private iPoradiPrikazu As Integer
        ''' <summary>
        ''' Running sum of the amounts of every written order, reported in the summary line.
        ''' </summary>
        Private dCelkovaSuma As Double
        Private sPrikaz As bankovniPrikaz_Tuzemsky

        Private szCisloUctu As String
        Private iTypTransakce As Integer

        Private Const connectionString As String = _
             "Provider=Microsoft.Jet.OLEDB.4.0; " & _
             "Data Source=x.mdb"

        Private Structure hlavicka_bankovniVypis

            Const i_Identifikace As Integer = 1
            Dim l_Cislo_Uctu As Long
            Dim sz_nazev_uctu As String
            Dim sz_mena_uctu As String
            Dim sz_Pocatecni_datum_vypisu As String
            Dim sz_konecne_datum_vypisu As String
            Dim d_pocatecni_zustatek_na_ustu As Double
            Dim sz_znak_pro_pocatecni_zustatek As String
            Dim d_konecny_zustatek_na_ustu As Double
            Dim sz_znak_pro_konecny_zustatek As String
            Dim d_obrat_debet_za_zv_obdobi As Double
            Dim i_celkovy_pocet_debet_polozek As Integer
            Dim d_obrat_kredit_za_obdobi As Double
            Dim i_celkovy_pocet_kredit_polozek As Integer
            Dim d_zustatek_na_term_vkladech As Double

        End Structure

        ''' <summary>
        ''' One domestic order; each member feeds one column of the line built by makePrikaz.
        ''' </summary>
        Public Structure bankovniPrikaz_Tuzemsky

            Dim i_id_transakce As Integer
            Dim sz_cislo_debetniho_uctu As String
            Dim sz_nase_reference As String
            Dim da_datum_splatnosti As Date
            Dim d_castka As Double
            Dim sz_predcisli_cisla_uctu_prijemce As String
            Dim sz_cislo_uctu_prijemce As String
            Dim sz_kod_banky As String
            Dim sz_konstantni_symbol As String
            Dim sz_variabilni_symbol As String
            Dim sz_specificky_symbol As String
            Dim sz_zprava_pro_prijemce As String

        End Structure

        ''' <summary>
        ''' Only tuzemska produces a file name in makeFileName.
        ''' </summary>
        Public Enum TypTransakce

            tuzemska = 1
            zahranicni = 3

        End Enum

        ' *************************** PUBLIC ************************************

        Public Sub New(ByVal path As String, ByVal szinCisloUctu As String, ByVal i_TypTransakce As TypTransakce, ByVal datum As Date)

            ' The path is joined directly to the file name, so it must end with a directory
            ' separator.
            szPath = path
            szLine = ""

            iPoradiPrikazu = 1
            dCelkovaSuma = 0

            sPrikaz.i_id_transakce = 0
            sPrikaz.sz_cislo_debetniho_uctu = ""
            sPrikaz.sz_cislo_uctu_prijemce = ""
            sPrikaz.da_datum_splatnosti = Nothing
            sPrikaz.sz_kod_banky = ""
            sPrikaz.sz_konstantni_symbol = ""
            sPrikaz.sz_nase_reference = ""
            sPrikaz.sz_predcisli_cisla_uctu_prijemce = ""
            sPrikaz.sz_specificky_symbol = ""
            sPrikaz.sz_variabilni_symbol = ""
            sPrikaz.sz_zprava_pro_prijemce = ""
            sPrikaz.d_castka = 0

            szCisloUctu = szinCisloUctu
            iTypTransakce = i_TypTransakce

            eDatum = datum

        End Sub

        ''' <summary>
        ''' Leaves all state at defaults; loadFile needs none of the values the other constructor
        ''' sets.
        ''' </summary>
        Public Sub New()

        End Sub

        Public Sub loadFile(ByVal path As String)

            ' Order matters: the map uses sr before the data file reuses it, and the adapter from
            ' openDb is needed by initializeDs.
            initializeComparator()
            openDb()
            initializeDs()
            initializeDr()
            openDataFile(path)

            ' The first line of the data file is read and discarded without processing.
            getNextRow()

            ' For each further line the first field is discarded before processRow maps the rest.
            While getNextRow()

                getItem()
                processRow()

            End While

            saveData()
            closeDataFile()

        End Sub

        ''' <summary>
        ''' The name comes from makeFileName, which already skips existing names, so a new file is
        ''' normally created here.
        ''' </summary>
        Public Sub createFile()
            Dim szFileName As String = szPath + makeFileName()

            If Not File.Exists(szFileName) Then

                sw = File.CreateText(szFileName)

            End If

        End Sub

        ''' <summary>
        ''' Writes the summary line from the current counter and total, then flushes and closes the
        ''' writer.
        ''' </summary>
        Public Sub endFile()

            sw.WriteLine(makeSouctovaVeta)

            sw.Flush()
            sw.Close()

        End Sub

        ''' <summary>
        ''' makePrikaz throws ArgumentException for a required field, in which case nothing is
        ''' written and counter and total stay unchanged.
        ''' </summary>
        Public Sub addLine(ByVal sData As bankovniPrikaz_Tuzemsky)

            sPrikaz = sData
            sw.WriteLine(makePrikaz())

            ' inkrementace poradoveho cisla prikazu
            incPoradiPrikazu()

            ' pridani prikazu do celkove sumy
            addToCelkovaSuma(sPrikaz.d_castka)

            ' Clears the stored order so no value carries over to the next call.
            nullSPrikaz()

        End Sub

        ' *************************** PRIVATE ***********************************

        Private Sub nullSPrikaz()

            sPrikaz.i_id_transakce = 0
            sPrikaz.sz_cislo_debetniho_uctu = ""
            sPrikaz.sz_cislo_uctu_prijemce = ""
            sPrikaz.da_datum_splatnosti = Nothing
            sPrikaz.sz_kod_banky = ""
            sPrikaz.sz_konstantni_symbol = ""
            sPrikaz.sz_nase_reference = ""
            sPrikaz.sz_predcisli_cisla_uctu_prijemce = ""
            sPrikaz.sz_specificky_symbol = ""
            sPrikaz.sz_variabilni_symbol = ""
            sPrikaz.sz_zprava_pro_prijemce = ""
            sPrikaz.d_castka = 0

        End Sub

        ' kontrola povolenych symbolu (cisla a desetinna tecka)
        Private Function isValid1(ByVal szInput As String) As Boolean

            ' Allows digits, dot and comma; an empty string passes because the loop does not run.
            Dim i As Integer
            For i = 0 To szInput.Length - 1

                If "0123456789.,".IndexOf(szInput(i)) = -1 Then

                    Return False

                End If

            Next

            Return True

        End Function

        ' kontrola povolenych symbolu 
        Private Function isValid2(ByVal szInput As String) As Boolean

            ' Allows ASCII letters and digits only; an empty string passes.
            Dim i As Integer
            For i = 0 To szInput.Length - 1

                If "0123456789abcdefghijklmnopqrstuvwxyzABCDEFGHIJKLMNOPQRSTUVWXYZ".IndexOf(szInput(i)) = -1 Then

                    Return False

                End If

            Next

            Return True

        End Function

        ' kontrola povolenych symbolu 
        Private Function isValid3(ByVal szInput As String) As Boolean

            ' Allows uppercase letters, digits, space and the listed punctuation; lowercase fails,
            ' which is why the message is uppercased before the check.
            Dim i As Integer
            For i = 0 To szInput.Length - 1

                If "ABCDEFGHIJKLMNOPQRSTUVWXYZ.0123456798?-()+:/ ".IndexOf(szInput(i)) = -1 Then

                    Return False

                End If

            Next

            Return True

        End Function

        ' kontrola o povolene delce
        Private Function isGoodLength(ByVal szInput As String, ByVal iMaxLen As Integer) As Boolean
            ' True when the string is no longer than iMaxLen; the limits are character counts.
            If szInput.Length <= iMaxLen Then
                Return True

            Else
                Return False

            End If

        End Function

        Private Function addDot(ByVal szInput As String) As String

            ' Turns a culture decimal comma into a dot, e.g. "12,50" becomes "12.50".
            Return Replace(szInput, ",", ".")

        End Function

        Private Function makePrikaz() As String

            ' Fields are appended in a fixed order, each quoted and followed by a comma, except
            ' the last. A required value that fails its check raises an ArgumentException, so no
            ' line is written.
            Dim szRetText As String = ""

            ' kod platby + poradove cislo pozadavku
            If isGoodLength(sPrikaz.i_id_transakce.ToString(), 1) _
            And isGoodLength(iPoradiPrikazu.ToString(), 3) Then

                ' The transaction id must be one digit and the sequence number at most three, so
                ' the 1000th order on one instance throws here.
                szRetText &= sPrikaz.i_id_transakce.ToString() + ",""" + Core.Utils.UtilsNumeric.FormatLong(iPoradiPrikazu, 3) + ""","

            Else
                Throw New ArgumentException("Transaction id or order sequence number out of range.")
            End If

            ' cislo debetniho uctu
            If isValid1(sPrikaz.sz_cislo_debetniho_uctu) _
            And isGoodLength(sPrikaz.sz_cislo_debetniho_uctu, 10) Then

                ' Required: digits, dot or comma only, at most 10 characters.
                szRetText &= """" + sPrikaz.sz_cislo_debetniho_uctu + ""","

            Else
                Throw New ArgumentException("Invalid debit account number.")
            End If

            ' nase reference k platbe
            If sPrikaz.sz_nase_reference = "" Then

                ' Optional: empty writes an empty quoted field, while a non-empty value failing
                ' the check adds no field at all, so the later fields move one position left.
                szRetText &= """"","

            ElseIf isValid2(sPrikaz.sz_nase_reference) _
            And isGoodLength(sPrikaz.sz_nase_reference, 10) Then

                szRetText &= """" + sPrikaz.sz_nase_reference + ""","

            End If

            ' datum splatnosti platby
            If isGoodLength(sPrikaz.da_datum_splatnosti.ToString("ddMMyyyy"), 8) Then

                ' A date formatted as ddMMyyyy is always eight characters, so this field is always
                ' written; an unset date gives 01010001.
                szRetText &= """" + sPrikaz.da_datum_splatnosti.ToString("ddMMyyyy") + ""","

            End If

            ' castka 
            szRetText &= addDot(Format(sPrikaz.d_castka, "###0.00")) + ","

            ' PREDCISLI CISLA UCTU PRIJEMCE NEPOVINNA POLOZKA    
            ' predcisli cisla uctu prijemce
            If sPrikaz.sz_predcisli_cisla_uctu_prijemce = "" Then

                ' Optional prefix of up to 6 characters; a failing non-empty value adds no field.
                szRetText &= """"","

            ElseIf isValid1(sPrikaz.sz_predcisli_cisla_uctu_prijemce) _
            And isGoodLength(sPrikaz.sz_predcisli_cisla_uctu_prijemce, 6) Then

                szRetText &= """" + sPrikaz.sz_predcisli_cisla_uctu_prijemce + ""","

            End If

            ' cislo uctu prijemce
            If isValid1(sPrikaz.sz_cislo_uctu_prijemce) _
            And isGoodLength(sPrikaz.sz_cislo_uctu_prijemce, 10) Then

                ' Required recipient account of up to 10 characters.
                szRetText &= """" + sPrikaz.sz_cislo_uctu_prijemce + ""","

            Else
                Throw New ArgumentException("Invalid recipient account number.")
            End If

            ' kod banky
            If isValid1(sPrikaz.sz_kod_banky) _
            And isGoodLength(sPrikaz.sz_kod_banky, 4) Then

                ' Required bank code of up to 4 characters.
                szRetText &= """" + sPrikaz.sz_kod_banky + ""","

            Else
                Throw New ArgumentException("Invalid bank code.")
            End If


            ' KONSTANTNI SYMBOL NEPOVINNA POLOZKA

            ' konstantni symbol
            If sPrikaz.sz_konstantni_symbol = "" Then

                ' Optional constant symbol of up to 4 characters; a failing non-empty value adds
                ' no field.
                szRetText &= """"","

            ElseIf isValid1(sPrikaz.sz_konstantni_symbol) _
            And isGoodLength(sPrikaz.sz_konstantni_symbol, 4) Then

                szRetText &= """" + sPrikaz.sz_konstantni_symbol + ""","

            End If

            ' variabilni symbol NEPOVINNA POLOZKA
            If sPrikaz.sz_variabilni_symbol = "" Then

                ' Optional variable symbol of up to 10 characters, with the same handling as the
                ' other optional fields.
                szRetText &= """"","

            ElseIf isValid1(sPrikaz.sz_variabilni_symbol) _
            And isGoodLength(sPrikaz.sz_variabilni_symbol, 10) Then

                szRetText &= """" + sPrikaz.sz_variabilni_symbol + ""","

            End If

            ' specificky symbol
            If sPrikaz.sz_specificky_symbol = "" Then

                ' Optional specific symbol of up to 10 characters, with the same handling as the
                ' other optional fields.
                szRetText &= """"","

            ElseIf isValid1(sPrikaz.sz_specificky_symbol) _
            And isGoodLength(sPrikaz.sz_specificky_symbol, 10) Then

                szRetText &= """" + sPrikaz.sz_specificky_symbol + ""","

            End If

            ' PRIPADNA ZPRAVA PRO PRIJEMCE
            If sPrikaz.sz_zprava_pro_prijemce = "" Then

                ' Last field, so no trailing comma; the message is normalized, uppercased and cut
                ' to 35 characters, and is left out if it then contains a character outside
                ' isValid3.
                szRetText &= """"""

            ElseIf isValid3(Mid(UCase(Core.Utils.UtilsString.Normalize(sPrikaz.sz_zprava_pro_prijemce, True)), 1, 35)) _
            And isGoodLength(Mid(sPrikaz.sz_zprava_pro_prijemce, 1, 35), 35) Then
                szRetText &= """" + Mid(UCase(Core.Utils.UtilsString.Normalize(sPrikaz.sz_zprava_pro_prijemce, True)), 1, 35) + """"

            End If

            Return szRetText

        End Function

        Private Function makeSouctovaVeta() As String
            ' Summary line: the literal 9, the sequence counter and the total with a dot as
            ' decimal separator.
            Return "9,""" + Core.Utils.UtilsNumeric.FormatLong(iPoradiPrikazu, 3) + """," & addDot(Format(dCelkovaSuma, "###0.00"))
        End Function

        ''' <summary>
        ''' Tries suffix 1, 2, 3 and so on until the name does not exist in the target folder; the
        ''' format pads to at least three digits, e.g. 1 gives 001 and 12 gives 012.
        ''' </summary>
        Private Function makeFileName() As String
            Dim i As Integer
            Dim szRetText As String = ""

            i = 0

            Do
                i = i + 1
                If iTypTransakce = TypTransakce.tuzemska Then

                    szRetText = "LCY-91036608-" + eDatum.ToString("yyyyMMdd") + "-" + Format(i, "###000") + ".txt"

                Else
                    ' nic pro ted..

                End If
            Loop While File.Exists(szPath + szRetText)

            Return szRetText

        End Function

        Private Sub incPoradiPrikazu()
            iPoradiPrikazu = iPoradiPrikazu + 1

        End Sub

        Private Sub addToCelkovaSuma(ByVal dValue As Double)
            dCelkovaSuma = dCelkovaSuma + dValue
        End Sub

        ' pripojeni databaze
        Private Sub openDb()
            ' The connection is not opened here; the adapter's Fill and Update open and close it
            ' themselves, and the command builder derives the insert and update commands from the
            ' select.
            myConn = New OleDbConnection(connectionString)
            myDataAdapter.SelectCommand = New OleDbCommand("select * from B", myConn)
            cb = New OleDbCommandBuilder(myDataAdapter)

        End Sub

        ' inicializace datove vzpominky
        Private Sub initializeDs()
            ' zalozeni nove ds
            dsData = New DataSet("Data")
            ' naplneni dt daty z databaze
            myDataAdapter.Fill(dsData, "dt")
            ' inicializace idecka
            With dsData.Tables("dt").Columns("ID")

                ' nstaveni automatickeho idecka
                .AutoIncrement = True
                ' nastaveni na prave vytvarene
                If dsData.Tables("dt").Rows.Count > 0 Then
                    ' Seeds new IDs from the row holding the current maximum ID.
                    .AutoIncrementSeed = dsData.Tables("dt").Select("id = MAX(ID)")(0)(0)
                End If
                ' krok o 1
                .AutoIncrementStep = 1
                ' kontrola unikatnosti
                .Unique = True
                ' neni mozno menit
                .ReadOnly = True
                ' neakceptuje prazde zaznamy
                .AllowDBNull = False

            End With

            ' New rows get ID_Vypis 1 unless the mapping writes that column.
            dsData.Tables("dt").Columns("ID_Vypis").DefaultValue = 1

            ' vycisteni datove sady
            dsData.Clear()

        End Sub

        ' inicializace datove radky
        Private Sub initializeDr()
            ' vytvoreni nove radky se strukturou tabulky
            dr = dsData.Tables("dt").NewRow

        End Sub

        ' inicializace srovnavaciho pole
        Private Sub initializeComparator()
            ' otevreme komparacni soubor
            sr = File.OpenText("city.set")
            ' inicializace pole na 47-prvkove
            ReDim comparator(0 To 46)
            ' nacteme vsechny polozky
            Dim i As Integer
            ' Each map line is read like a data line: the first field is discarded and the second
            ' is converted implicitly to an integer column index; 47 lines are expected.
            For i = 0 To comparator.Length - 1
                getNextRow()
                getItem()
                comparator(i) = getItem()
            Next
            sr.Close()

        End Sub

        Private Sub openDataFile(ByVal path As String)
            sr = File.OpenText(path)
        End Sub

        Private Sub closeDataFile()
            sr.Close()
        End Sub

        ' nacteni dalsi radky
        Private Function getNextRow() As Boolean
            ' jestli existuje dalsi radka
            If Not sr.Peek() < 0 Then
                ' Peek returns a negative value at end of stream, which makes this return False
                ' and leaves szLine as it was.
                szLine = sr.ReadLine()
                Return True

            End If

            Return False

        End Function

        ' nacíst další položku
        Private Function getItem() As String

            ' zjistime pozci oddelovace
            Dim pos As Integer = szLine.IndexOf(",")

            ' jestli trefil posledni s oddelovacem
            If pos = -1 And szLine.Length > 0 Then

                ' Last field of the line: the whole remainder is taken, and if it contains a quote
                ' its first and last characters are removed, e.g. "AB" in quotes becomes AB.
                Dim szRetText As String
                ' vytahneme a vycistime radku
                szRetText = szLine.Substring(0, szLine.Length)

                If szRetText.IndexOf(""""c) > -1 Then

                    szRetText = szRetText.Remove(0, 1)
                    szRetText = szRetText.Remove(szRetText.Length - 1, 1)

                End If
                ' odstanime vracenou polozku z radky
                szLine = szLine.Remove(0, szLine.Length)

                ' navrat polozky
                Return szRetText

                ' jestli otrefil bezneho
            ElseIf pos > -1 Then

                ' Middle field: text up to the first comma, unquoted the same way, then removed
                ' with the comma; a comma inside quotes therefore splits the field.
                Dim szRetText As String
                ' vytahneme a vycistime radku
                szRetText = szLine.Substring(0, pos)

                If szRetText.IndexOf(""""c) > -1 Then

                    szRetText = szRetText.Remove(0, 1)
                    szRetText = szRetText.Remove(szRetText.Length - 1, 1)

                End If
                ' odstanime vracenou polozku z radky
                szLine = szLine.Remove(0, pos + 1)

                ' navrat polozky
                Return szRetText

            End If

            ' klasicka zarazka
            Return ""

        End Function

        ' zpracovani radky do databaze
        Private Sub processRow()

            ' vytvoreni nove radky se strukturou tabulky
            initializeDr()

            ' Index 0 is skipped and one field is read for each remaining column; the map entry
            ' for each position picks both the target column and how the text is converted.
            Dim i As Integer
            Dim pol As String
            ' pruchod radkou
            For i = 1 To dr.ItemArray.Length - 1
                ' dodela promenno hondotou primo ze souboru
                pol = getItem()
                ' zpracovani podle komparatoru
                Select Case comparator(i)
                    ' Integer columns; a value that does not convert is written to the trace and
                    ' the column keeps its default.
                    Case 0, 1, 2, 3, 4, 5, 37, 45
                        Try
                            dr(comparator(i)) = CInt(pol)
                        Catch ex As Exception
                            Trace.WriteLine(ex.Message)
                        End Try

                    ' Text columns are stored as read; a failing assignment stores an empty string
                    ' instead.
                    Case 6, 7, 8, 11, 12, 14, _
                         18, 19, 20, 21, 22, 23, 24, _
                         25, 26, 27, 28, _
                         29, 30, 31, 32, _
                         33, 34, 35, _
                         38, 41, 42
                        Try
                            ' ulozeni do dr
                            dr(comparator(i)) = pol
                        Catch ex As Exception
                            ' vymazani nuloveho parametru
                            dr(comparator(i)) = ""
                        End Try

                    ' Dates arrive as ddMMyyyy and get slashes inserted, e.g. 25122013 becomes
                    ' 25/12/2013, before CDate parses them with the current culture; failures
                    ' leave the column empty.
                    Case 9, 43, 44
                        Try
                            pol = pol.Insert(2, "/")
                            pol = pol.Insert(5, "/")
                            ' ulozeni do dr
                            dr(comparator(i)) = CDate(pol)
                        Catch ex As Exception
                        End Try
                    ' Decimals arrive with a dot, which is changed to a comma before CDbl, e.g.
                    ' 12.50 becomes 12,50; the result therefore depends on the current culture.
                    Case 10, 13, 15, 16, 17, 36, 39, 40, 46
                        Try
                            pol = pol.Replace(".", ",")
                            dr(comparator(i)) = CDbl(pol)
                        Catch ex As Exception
                            Trace.WriteLine(ex.Message)
                        End Try

                End Select

            Next

            ' The row is added with Added state, so the adapter later inserts it.
            dsData.Tables("dt").Rows.Add(dr)

            dr = Nothing

        End Sub

        ' zapis shromazdenych dat do bd
        Private Function saveData() As Boolean
            ' Update issues an insert for every added row; an OleDbException is only written to
            ' the trace and is not passed on to the caller.
            Try
                myDataAdapter.Update(dsData, "dt")
            Catch oce As OleDbException
                Trace.WriteLine(oce.Message)
            End Try
        End Function

        Public Overridable Sub Dispose()

        End Sub

    End Class
End Namespace
