' Builds a fixed-width text export of the items of one payment order stored in the database. The
' constructor records the order id and bank, and for the single handled Banky value it calls
' Export_Zivnobanka with a timestamped path. That method reads the due date from the order header
' row, then turns each item row into one line of padded columns. All lines are accumulated in
' memory and written in one step at the end, so any exception before that point produces no file.
Imports Infragistics.Win.UltraWinGrid
Imports System.IO
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Data.OleDb


Public Class class_Banka_Export
    ''' <summary>
    ''' Order id used in both SQL queries by plain concatenation; it keeps -1 only until the
    ''' constructor assigns it.
    ''' </summary>
    Dim iIDPrikaz As Integer = -1
    Dim iBanka As Banky = Banky.neni

    Sub New(ByVal Umisteni As String, ByVal IDPrikaz As Integer, ByVal Banka As Banky)

        iIDPrikaz = IDPrikaz
        iBanka = Banka

        ' Only ZivnoBanka produces a file. The name carries the day and HHmm of the current time,
        ' and any other bank value writes nothing.
        Select Case Banka
            Case Banky.ZivnoBanka
                Export_Zivnobanka(Umisteni & "\" & "ZivnoBanka_export_" & Format(Now, "ddMMyyyy_HHmm") & ".txt")
        End Select
    End Sub
    '<summary>
    'Export do souboru pro ZivnoBanku
    '<summary>
    Private Sub Export_Zivnobanka(ByVal Soubor As String)
        ' Any exception here is passed to ErrorHandler.HandleErr, and because the file is created
        ' only after every line is built, a failure leaves no partial file on disk.
        Try
            Dim sZapis As String = ""
            Dim sNazev As String = ""
            Dim sUlice As String = ""
            Dim sMesto As String = ""
            Dim sPSC As String = ""
            Dim sCilovyUcetPredcisli As String = ""
            Dim sCilovyUcetCislo As String = ""
            Dim sCilovyUcetKodBanky As String = ""

            Dim dCastka As Double = 0

            Dim sKonstSymbol As String = ""
            Dim sVarSymbol As String = ""
            Dim sSpecifSymbol As String = ""

            Dim sPoznamka As String = ""
            Dim sZprava1 As String = ""

            ' If the order header row is missing, this stays Nothing (1 January 0001), so every
            ' line carries the date column 00010101.
            Dim dDatum As Date = Nothing
            Dim sCisloPrikazu As String = ""

            Dim rsTmp As New ADODB.Recordset

            'nacteni dat...
            rsTmp.Open("SELECT * from BANKA_Prikazy where ID=" & iIDPrikaz, Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            ' Appending "" turns a DBNull field into an empty string before parsing; a value that
            ' cannot be parsed falls back to the server date instead of aborting the export.
            If Not rsTmp.EOF Then
                Try
                    dDatum = Core.DateTime.mdDateTime.DateTimeFromString(rsTmp.Fields("Datum_Splatnost").Value & "")
                Catch ex As Exception
                    dDatum = Core.DateTime.ServerDateTime.ServerDate
                End Try
            End If
            rsTmp.Close()

            ' Each item row of the order becomes exactly one output line; an order with no items
            ' yields an empty file.
            rsTmp.Open("SELECT * from BANKA_Prikazy_Polozky where ID_Prikaz=" & iIDPrikaz, Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            Try
                While Not rsTmp.EOF

                    ' Cleared per row so a failed partner lookup leaves blank address columns
                    ' rather than the previous partner's data.
                    sNazev = ""
                    sUlice = ""
                    sMesto = ""
                    sPSC = ""

                    Try
                        ' Each partner value is cut to 30 characters, so with the appended space
                        ' below it is at most 31 characters before normalization.
                        With Core.NETCore.Partneri.Partner.PartnerInfo(CInt(Val(rsTmp.Fields("ID_Kontakt").Value & "")), Core.Setting.SettingForMenaKurz.HlavniObchodniMena)
                            sNazev = Strings.Left(.NazevFirmy & "", 30)
                            sUlice = Strings.Left(.Adresa_Ulice & "", 30)
                            sMesto = Strings.Left(.Adresa_Mesto & "", 30)
                            sPSC = Strings.Left(.Adesa_PSC & "", 30)

                        End With
                    Catch ex As Exception
                        'nedohledan, ale to je zcela jedno...
                    End Try

                    ' The three account parts go through ExtractNumbers here and are zero-padded
                    ' only when the line is assembled.
                    sCilovyUcetPredcisli = Core.Utils.UtilsString.ExtractNumbers(Trim(rsTmp.Fields("Cil_Ucet_Predcisli").Value & ""), False)
                    sCilovyUcetCislo = Core.Utils.UtilsString.ExtractNumbers(Trim(rsTmp.Fields("Cil_Ucet_Cislo").Value & ""), False)
                    sCilovyUcetKodBanky = Core.Utils.UtilsString.ExtractNumbers(Trim(rsTmp.Fields("Cil_Ucet_KodBanky").Value & ""), False)

                    dCastka = Core.NETCore.Database.cSysnum(rsTmp.Fields("Castka").Value & "")
                    sKonstSymbol = Trim(rsTmp.Fields("KonstantniSymbol").Value & "")
                    sVarSymbol = Trim(rsTmp.Fields("VariabilniSymbol").Value & "")
                    sSpecifSymbol = Trim(rsTmp.Fields("SpecifickySymbol").Value & "")

                    ' Never filled, so its column is always 16 spaces.
                    sCisloPrikazu = ""

                    sPoznamka = Strings.Left(Strings.Trim(rsTmp.Fields("Poznamka").Value & ""), 35)

                    Try

                        Dim sNazevPad As String = Core.Utils.UtilsString.Normalize(sNazev & " ", True).PadRight(35, " ")
                        Dim sUlicePad As String = Core.Utils.UtilsString.Normalize(sUlice & " ", True).PadRight(35, " ")
                        Dim sMestoPad As String = Core.Utils.UtilsString.Normalize(sMesto & " ", True).PadRight(35, " ")
                        Dim sPSCPad As String = Core.Utils.UtilsString.Normalize(sPSC & " ", True).PadRight(35, " ")
                        ' Each of name, street, city and postcode takes a 35-character column;
                        ' PadRight only widens, so a longer normalized value would push every
                        ' later column to the right.
                        sZapis &= Core.Utils.UtilsString.Normalize(sNazev & " ", True).PadRight(35, " ")
                        sZapis &= Core.Utils.UtilsString.Normalize(sUlice & " ", True).PadRight(35, " ")
                        sZapis &= Core.Utils.UtilsString.Normalize(sMesto & " ", True).PadRight(35, " ")
                        sZapis &= Core.Utils.UtilsString.Normalize(sPSC & " ", True).PadRight(35, " ")

                    Catch ex As Exception
                        ' On failure all four address columns are written as 35 spaces so the
                        ' later columns keep their positions.
                        Dim s As String = " "

                        sZapis &= s.PadRight(35, " ")
                        sZapis &= s.PadRight(35, " ")
                        sZapis &= s.PadRight(35, " ")
                        sZapis &= s.PadRight(35, " ")

                        MsgBox("3")
                    End Try




                    ' Account columns are zero-padded, e.g. prefix 19, number 123456 and bank code
                    ' 100 become "000019-0000123456 0100 "; PadLeft never truncates.
                    sZapis &= sCilovyUcetPredcisli.PadLeft(6, "0") & "-"
                    sZapis &= sCilovyUcetCislo.PadLeft(10, "0") & " "
                    sZapis &= sCilovyUcetKodBanky.PadLeft(4, "0") & " "

                    ' The amount is formatted with two decimals, any decimal comma from the
                    ' current culture is turned into a dot, and it is left-aligned in 15
                    ' characters, e.g. 1234.5 gives "1234.50" plus eight spaces.
                    sZapis &= Replace(Format(dCastka, "#0.00").PadRight(15, " "), ",", ".") & " "

                    ' Symbols are zero-padded to widths 4, 10 and 10, so an empty symbol becomes
                    ' all zeros.
                    sZapis &= sKonstSymbol.PadLeft(4, "0") & " "
                    sZapis &= sVarSymbol.PadLeft(10, "0") & " "
                    sZapis &= sSpecifSymbol.PadLeft(10, "0") & " "

                    'zmena 27.11.2013 podle nového požadavku má jít v tuto chvíli datum č1/
                    sZapis &= Format(dDatum, "yyyyMMdd") & " "
                    sZapis &= sCisloPrikazu.PadRight(16, " ") & " "

                    ' Note, message and two blank fields each take 35 characters plus a separator
                    ' space; the message variable is never assigned, so that column is always
                    ' blank.
                    sZapis &= sPoznamka.PadRight(35, " ") & " "
                    sZapis &= sZprava1.PadRight(35, " ") & " "
                    sZapis &= "".PadRight(35, " ") & " "
                    sZapis &= "".PadRight(35, " ") & " "

                    sZapis &= vbNewLine

                    rsTmp.MoveNext()
                End While
            Finally
                ' The Finally closes the item recordset even when building a line throws.
                rsTmp.Close()
            End Try


            ' CreateText overwrites an existing file of the same name, and writes UTF-8.
            Dim d As System.IO.StreamWriter = System.IO.File.CreateText(Soubor)
            d.Write(sZapis)
            d.Close()

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try


    End Sub


    ''' <summary>
    ''' Bank identifiers passed to the constructor; only one of them currently leads to any output.
    ''' </summary>
    Public Enum Banky As Integer
        neni = -1
        CitiBank = 1
        CSOB = 2
        ZivnoBanka = 3
        KB = 4
        CeskaSporitelna = 5
        TatraBanka = 6
        Vub = 7
        CSOB_SEPA_Xml = 8
        KB_Prikazy = 9
    End Enum

End Class
