' Windows form that imports retail prices (MOC) for product groups from a tabular data source into
' a chosen supplier and regional price list. The user maps source columns to the group number, the
' price and an optional manufacturer in the combos filled by PopulateColumns. Start validates the
' mapping, marks the form as running and calls StartTHR on the UI thread. StartTHR opens an import
' session and copies every source row into a differential database. It then runs the library
' stages in a fixed order: build, create missing cards, optional export, rebuild, write prices,
' optional lock, and finally clear the data and end the session. Started and Stopped are shared by
' the button handlers and StartTHR; Application.DoEvents keeps the form responsive, so a Stop
' click can set Stopped, which StartTHR polls.
Imports System.Data.SqlClient
Imports INFRAGISTICS.WIN.UltraWinGrid
Imports Core
Imports Core.NETCore
Public Class ImportMOCProdukty
    Inherits Ixleza.Controls.IForm
    Dim Loaded As Boolean = False
    ''' <summary>
    ''' True while an import is running; SetTlacitka reads it to disable Start, Cancel and the data
    ''' source and enable Stop, and BtnControl_Click reads it so a second click cannot start another
    ''' run.
    ''' </summary>
    Dim Started As Boolean = False
    ''' <summary>
    ''' Set by btnStop_Click and polled by StartTHR for each source row and between stages;
    ''' whichever check sees it resets both flags and jumps to the cleanup label, so it never
    ''' carries over into the next run.
    ''' </summary>
    Dim Stopped As Boolean = False
    ''' <summary>
    ''' Fills the price-area and supplier combos with the passed IDs, then hides the progress UI and
    ''' sets the buttons for the idle state, since Started is still False here.
    ''' </summary>
    Public Sub New(ByVal IDArea As Integer, ByVal IDDodavatel As Integer)
        InitializeComponent()
        PriceAreas.UI.FillListOfPriceAreas(cboRegionalniCeniky, IDArea)
        NETCore.Partneri.Dodavatel.UI.GetList_Dodavatele(cboDodavatel, IDDodavatel, True, True)
        Loaded = True
        SetProgress()
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Rebuilds the three column-mapping combos whenever the data source reports its columns. Each
    ''' combo first gets the placeholder with value -1, then every column name as both value and
    ''' text, so DisplayText later serves as the column name when rows are read.
    ''' </summary>
    Private Sub CtlDataSource1_PopulateColumns(ByVal Cols As Microsoft.VisualBasic.Collection) Handles CtlDataSource1.PopulateColumns
        cboObjednaciKod.Items.Clear()
        cboMoc.Items.Clear()
        cboVyrobce.Items.Clear()
        cboObjednaciKod.Items.Add(-1, "<vyberte sloupec>")
        cboMoc.Items.Add(-1, "<vyberte sloupec>")
        cboVyrobce.Items.Add(-1, "<vyberte sloupec>")
        Dim Col As String
        For Each Col In Cols
            cboObjednaciKod.Items.Add(Col, Col)
            ' Resetting the index inside the loop keeps the placeholder selected; with no columns
            ' the loop never runs and each combo holds only the placeholder, which ValidateImport
            ' detects by a count below 2.
            cboObjednaciKod.SelectedIndex = 0
            cboMoc.Items.Add(Col, Col)
            cboMoc.SelectedIndex = 0
            cboVyrobce.Items.Add(Col, Col)
            cboVyrobce.SelectedIndex = 0
        Next
    End Sub

    ''' <summary>
    ''' Marks the run as started and updates the buttons before the import, so Start and Cancel are
    ''' disabled while StartTHR runs; StartTHR does not return until the whole import has finished,
    ''' stopped or failed.
    ''' </summary>
    Private Sub Start()
        Started = True
        SetTlacitka()
        StartTHR()
    End Sub
    ''' <summary>
    ''' Returns False and focuses the offending control at the first failed check. The manufacturer
    ''' column is not checked because StartTHR treats it as optional.
    ''' </summary>
    Private Function ValidateImport() As Boolean
        If CtlDataSource1.File.Length = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated("Soubor neobsahuje žádné záznamy.", MsgBoxStyle.Exclamation, Nothing, "")
            CtlDataSource1.Focus()
            Return False
        End If
        If cboObjednaciKod.Items.Count < 2 Then
            Ixleza.Controls.UI.MsgboxTranslated("Zvolte číslo skupiny", MsgBoxStyle.Exclamation, Nothing, "")
            CtlDataSource1.Focus()
            Return False
        End If
        ' Column names become DataValue, so Val turns a name such as "Cena" into 0 and only the
        ' placeholder yields -1. The & "" turns a Nothing value into an empty string before Val.
        If Val(cboObjednaciKod.SelectedItem.DataValue & "") = -1 Then
            Ixleza.Controls.UI.MsgboxTranslated("Zvolte číslo skupiny", MsgBoxStyle.Exclamation, Nothing, "")
            cboObjednaciKod.Focus()
            Return False
        End If
        If Val(cboMoc.SelectedItem.DataValue & "") = -1 Then
            Ixleza.Controls.UI.MsgboxTranslated("Zvolte cenu", MsgBoxStyle.Exclamation, Nothing, "")
            cboMoc.Focus()
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Runs the whole import synchronously on the UI thread. Every stage is followed by a Stopped
    ''' check that jumps to Konec, so a stop still goes through clearing the differential data and
    ''' ending the session.
    ''' </summary>
    Private Sub StartTHR()
        Dim IDImport As Integer = 0
        Try
            ' The session ID ties all differential rows and later stages to this run; it stays 0
            ' if creation throws, which the Catch block uses to skip EndSession.
            IDImport = Import.ImportSessions.CreateSession("Import skupin produktů (zrychlený)", "", CtlDataSource1.File)

            txtResults.Text = ""
            txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm:ss") & vbNewLine & "Zahájení importu číslo: " & IDImport & vbNewLine)
            ' Each DoEvents lets the form repaint the log and process clicks, including Stop,
            ' while this method holds the UI thread.
            Application.DoEvents()
            txtResults.AppendText("Importovaný soubor: " & CtlDataSource1.File & vbNewLine)
            Application.DoEvents()
            txtResults.AppendText("Specifické pro dodavatele: ANO" & vbNewLine)
            Application.DoEvents()
            txtResults.AppendText("Dodavatel: " & cboDodavatel.Text & vbNewLine)
            Application.DoEvents()
            txtResults.AppendText("---------------------------------------------------------------------" & vbNewLine)
            Application.DoEvents()

            txtResults.AppendText("---------------------------------------------------------------------" & vbNewLine)
            Application.DoEvents()

            Dim MOCProduktu As Double = 0


            Dim CisloSkupiny As String = ""

            Dim Vyrobce As String = ""

            Dim i As Integer = 0
            ' Reopens the data source so the read loop below works on a freshly opened reader.
            CtlDataSource1.Reopen()

            ' Switches to the results tab; btnZpet_Click goes back to tab 0.
            tbImport.Tabs(1).Selected = True
            txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm:ss") & " : " & "Zahájen import diferenční databáze" & vbNewLine)
            Application.DoEvents()
            Do While CtlDataSource1.Data.Read
                ' A stop during reading closes the source here, because the jump to Konec skips
                ' the Close that follows the loop.
                If Stopped Then
                    Stopped = False
                    Started = False
                    CtlDataSource1.Close()
                    GoTo Konec
                End If
                ' The mapped column is read by name, using the selected combo item's text; the
                ' value passes through CorrectSQLString before it is stored.
                CisloSkupiny = Database.CorrectSQLString(CtlDataSource1.Data(cboObjednaciKod.SelectedItem.DisplayText) & "")

                ' The manufacturer is read only when a column is mapped; with the placeholder
                ' selected it stays empty.
                If Val(cboVyrobce.SelectedItem.DataValue & "") <> -1 Then
                    Vyrobce = Trim(CtlDataSource1.Data(cboVyrobce.SelectedItem.DisplayText) & "")
                Else
                    Vyrobce = ""
                End If
                MOCProduktu = Database.cSysnum(CtlDataSource1.Data(cboMoc.SelectedItem.DisplayText) & "")

                ' The two modes pass the same values in different arguments. By supplier, the
                ' group number and manufacturer go into later arguments with the flag True. By
                ' group, they go into the second and fourth arguments with the flag False. If
                ' neither option is checked, no row is inserted.
                If optPodleDodavatele.Checked Then
                    Import.DifferencialDatabase.InsertImportRow(IDImport, "", "", "", "", "", "", "", "", "", -1, MOCProduktu, CisloSkupiny, True, Vyrobce, "", "", 0, "", 0, "")

                ElseIf OptPodleSkupiny.Checked Then
                    Import.DifferencialDatabase.InsertImportRow(IDImport, CisloSkupiny, "", Vyrobce, "", "", "", "", "", "", -1, MOCProduktu, "", False, "", "", "", 0, "", 0, "")
                End If


                ' The progress value is the row index before the increment, so a 3-row file shows
                ' 0, 1 and 2 of 3, and the bar does not reach its maximum within this loop.
                SetProgress(CtlDataSource1.DataRowsCount, i, "Import diferenční databáze (" & i & " z " & CtlDataSource1.DataRowsCount & ")...")
                i = i + 1
            Loop
            CtlDataSource1.Close()
            txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm:ss") & " : " & "Ukončen import diferenční databáze" & vbNewLine)
            Application.DoEvents()
            txtResults.AppendText("---------------------------------------------------------------------" & vbNewLine)
            Application.DoEvents()
            ' Stage progress uses 6 as the maximum; the stages below report 1, 2, 2, 3, 4 and 6,
            ' so the bar fills only at the lock stage.
            Dim Step_ As Integer = 6
            If Stopped Then
                Stopped = False
                Started = False
                GoTo Konec
            End If
            SetProgress(Step_, 1, "Vytváření diferenční databáze...")
            ' Supplier mode builds the differential data through the Minicross variant and group
            ' mode through the plain one; both receive the selected supplier ID.
            If optPodleDodavatele.Checked Then
                Import.DifferencialDatabase.CreateDifferentialDatabaseByMinicross(IDImport, CType(cboDodavatel.SelectedItem.DataValue, Integer))
            ElseIf OptPodleSkupiny.Checked Then
                Import.DifferencialDatabase.CreateDifferentialDatabase(IDImport, CType(cboDodavatel.SelectedItem.DataValue, Integer))
            End If

            txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm:ss") & " : " & "Diferenční databáze vytvořena." & vbNewLine)
            Application.DoEvents()
            txtResults.AppendText("---------------------------------------------------------------------" & vbNewLine)
            Application.DoEvents()
            If Stopped Then
                Stopped = False
                Started = False
                GoTo Konec
            End If

            SetProgress(Step_, 2, "Vytváření chybějících karet produktů...")
            ' Creates product cards for the selected supplier from this import's differential
            ' data.
            Import.Produkty.CreateByImportDifferentialDatabase(IDImport, CType(cboDodavatel.SelectedItem.DataValue, Integer), False)
            txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm:ss") & " : " & "Vytvoření chybějících karet produktů : OK")
            Application.DoEvents()
            txtResults.AppendText("---------------------------------------------------------------------" & vbNewLine)
            Application.DoEvents()


            If Stopped Then
                Stopped = False
                Started = False
                GoTo Konec
            End If

            ' Optional export of the differential data through the library, done before the
            ' rebuild below.
            If chkExportDiff.Checked Then
                SetProgress(Step_, 2, "Export diferenční databáze...")
                Import.DifferencialDatabase.ExportDifferentialDatabase(IDImport)
                txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm:ss") & " : " & "Export diferenční databáze : dokončeno. ")
                Application.DoEvents()
                txtResults.AppendText("---------------------------------------------------------------------" & vbNewLine)
                Application.DoEvents()
            End If
            If Stopped Then
                Stopped = False
                Started = False
                GoTo Konec
            End If
            SetProgress(Step_, 3, "Aktualizace diferenční databáze...")
            ' The same build call used before card creation runs again here, so the data read by
            ' the price write is recomputed with the newly created cards in place.
            If optPodleDodavatele.Checked Then
                Import.DifferencialDatabase.CreateDifferentialDatabaseByMinicross(IDImport, CType(cboDodavatel.SelectedItem.DataValue, Integer))
            ElseIf OptPodleSkupiny.Checked Then
                Import.DifferencialDatabase.CreateDifferentialDatabase(IDImport, CType(cboDodavatel.SelectedItem.DataValue, Integer))
            End If

            txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm:ss") & " : " & "Aktualizace databáze provedena." & vbNewLine)
            Application.DoEvents()
            txtResults.AppendText("---------------------------------------------------------------------" & vbNewLine)
            Application.DoEvents()
            If Stopped Then
                Stopped = False
                Started = False
                GoTo Konec
            End If

            SetProgress(Step_, 4, "Zápis maloobchodních cen (MOC)...")
            ' Writes the imported prices into the selected regional price list for the supplier;
            ' the state of chkPrepsatZamcene is passed through to the library.
            Import.MOCProdukty.CreateByImportDifferentialDatabase(IDImport, chkPrepsatZamcene.Checked, CInt(cboRegionalniCeniky.SelectedItem.DataValue), CType(cboDodavatel.SelectedItem.DataValue, Integer))
            txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm:ss") & " : " & "Zápis maloobchodních cen (MOC) : OK")
            Application.DoEvents()
            txtResults.AppendText("---------------------------------------------------------------------" & vbNewLine)
            Application.DoEvents()


            If Stopped Then
                Stopped = False
                Started = False
                GoTo Konec
            End If
            'Provedeni uzamceni cenoveho nastaveni karet produktu zahrnutych do imortu
            If chkZamknout.Checked Then
                SetProgress(Step_, 6, "Provedení zámku karet")
                ' This branch runs only when chkZamknout is checked, so that argument is always
                ' True here.
                Import.Produkty.SetPriceLockByImportDifferentialDatabase(IDImport, CType(cboDodavatel.SelectedItem.DataValue, Integer), chkZamknout.Checked, chkPrepsatZamcene.Checked)
                txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm:ss") & " : " & "Provedeno uzamčení cenového nastavení karet." & vbNewLine)
                Application.DoEvents()
                txtResults.AppendText("---------------------------------------------------------------------" & vbNewLine)
                Application.DoEvents()
            End If
' Reached by normal completion and by every stop. The session's differential rows are cleared
' before EndSession stores the log.
Konec:
            SetProgress(1, 1, "Odstranění diferenční databáze...")
            Import.DifferencialDatabase.ClearDifferentialDatabase(IDImport)
            txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm:ss") & " : " & "Odstranění diferenční databáze." & vbNewLine)
            Application.DoEvents()
            txtResults.AppendText("---------------------------------------------------------------------" & vbNewLine)
            Application.DoEvents()

            ' EndSession receives the log text as it stands at this moment, so the lines appended
            ' after this call appear on screen but are not passed to it.
            Import.ImportSessions.EndSession(IDImport, txtResults.Text)
            txtResults.AppendText("---------------------------------------------------------------------" & vbNewLine)
            Application.DoEvents()
            txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm:ss") & " : " & "Import číslo " & IDImport & " je ukončen." & vbNewLine)
            Application.DoEvents()
            Started = False
            Stopped = False
            SetProgress()
            Application.DoEvents()
            SetTlacitka()
            ' Overrides the Start button that SetTlacitka has just enabled, so after a finished or
            ' stopped run the form cannot start another import; the Catch path leaves Start
            ' enabled.
            BtnStart.Enabled = False

        Catch ex As Exception
            UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Started = False
            Stopped = False
            SetProgress()
            SetTlacitka()
            ' Closes the source in case the error occurred inside the read loop.
            CtlDataSource1.Close()
            ' Ends the session only if CreateSession returned an ID.
            If IDImport <> 0 Then Import.ImportSessions.EndSession(IDImport, txtResults.Text)
        Finally
            ' Runs after success, stop and error alike, and passes -1 instead of the session ID.
            Import.DifferencialDatabase.ClearDifferentialDatabase(-1)
        End Try
    End Sub
    ''' <summary>
    ''' Hides the progress bar and label to show the idle state.
    ''' </summary>
    Private Sub SetProgress()
        UltraProgressBar1.Visible = False
        lblImportInfo.Visible = False
    End Sub

    ''' <summary>
    ''' Shows the progress and pumps messages, so each progress update is also a point where a Stop
    ''' click gets processed.
    ''' </summary>
    Private Sub SetProgress(ByVal Max As Integer, ByVal Value As Integer, ByVal Text As String)
        UltraProgressBar1.Visible = True
        lblImportInfo.Visible = True
        lblImportInfo.Text = Text
        UltraProgressBar1.Maximum = Max
        UltraProgressBar1.Value = Value
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Validation runs before the Started check. Because Start is disabled during a run, a click
    ''' normally arrives only when the form is idle.
    ''' </summary>
    Private Sub BtnControl_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnStart.Click
        If Not ValidateImport() Then Return
        If Not Started Then
            Start()
        End If
    End Sub

    Private Sub btnStop_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnStop.Click
        ' Only requests the stop; StartTHR notices it at its next check, so a long library stage
        ' finishes first.
        Stopped = True
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

#Region "Database diferenční databaze"

    ''' <summary>
    ''' Deletes rows of IMPORT_KartySkupin: with a positive ID only that import's rows, with 0 or a
    ''' negative ID every row of the table. Errors are reported through the handler instead of
    ''' propagating.
    ''' </summary>
    Private Sub ClearDifferentialDatabase(ByVal IDImport As Integer)
        Try
            If IDImport > 0 Then
                Dim CmdClearDifferencialDatabase As New SqlCommand("DELETE IMPORT_KartySkupin WHERE ID_Import=@ID_Import", Database.Connection)
                CmdClearDifferencialDatabase.Parameters.AddWithValue("@ID_Import", IDImport)
                ' CommandTimeout is in seconds, so a long delete is not cut off early.
                CmdClearDifferencialDatabase.CommandTimeout = 6000000
                CmdClearDifferencialDatabase.ExecuteNonQuery()
                Database.Close(CmdClearDifferencialDatabase)
            Else
                Dim CmdClearDifferencialDatabase As New SqlCommand("DELETE IMPORT_KartySkupin ", Database.Connection)
                CmdClearDifferencialDatabase.CommandTimeout = 6000000
                CmdClearDifferencialDatabase.ExecuteNonQuery()
                Database.Close(CmdClearDifferencialDatabase)
            End If
        Catch ex As Exception
            UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Rebuilds table indexes with DBCC DBREINDEX; the empty index name selects all indexes of the
    ''' table and 70 is the fill factor. Each step logs a line after it succeeds. An error skips the
    ''' remaining steps and logs its message instead of raising.
    ''' </summary>
    Private Sub Reindex()
        Try
            Dim Command As New SqlCommand("DBCC DBREINDEX (SKLAD_Produkty_Ceny,'',70)", Database.Connection)
            Command.CommandTimeout = 600000
            Command.ExecuteNonQuery()
            Database.Close(Command)
            txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm") & " : " & "Reindexace cen." & vbNewLine)
            Application.DoEvents()

            Command = New SqlCommand("DBCC DBREINDEX (SYSTEM_Kontakty_Cenik,'',70)", Database.Connection)
            Command.CommandTimeout = 600000
            Command.ExecuteNonQuery()
            Database.Close(Command)
            txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm") & " : " & "Reindexace ceníku dodavatele." & vbNewLine)
            Application.DoEvents()

            Command = New SqlCommand("DBCC DBREINDEX (SYSTEM_Kontakty_Cenik,'',70)", Database.Connection)
            Command.CommandTimeout = 600000
            Command.ExecuteNonQuery()
            Database.Close(Command)
            txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm") & " : " & "Reindexace struktury sortimentů." & vbNewLine)
            Application.DoEvents()
        Catch ex As Exception
            txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm") & " : " & "Chyba při reindexaci:" & ex.Message & vbNewLine)
            Application.DoEvents()
            txtResults.AppendText("---------------------------------------------------------------------" & vbNewLine)
            Application.DoEvents()
        End Try
    End Sub

    ''' <summary>
    ''' Stores one source row in IMPORT_KartySkupin under the import ID. Rows with a blank KodZbozi
    ''' or Znacka are skipped. Strings are cut with Strings.Left to 50, 100, 150 or 250 characters,
    ''' so a 60-character code keeps its first 50. Any exception is caught and discarded, so a
    ''' failing row is dropped without a message.
    ''' </summary>
    Private Sub InsertImportRow(ByVal IDImport As Integer, ByVal KodZbozi As String, ByVal KodTecDoc As String, ByVal Znacka As String, ByVal Nazev As String, ByVal Sortiment As String, ByVal ProduktPodskupina As String, ByVal ProduktSkupina As String, ByVal Nazev2 As String, ByVal Poznamka As String, ByVal TecDocBrandID As Integer, ByVal NakupniCena As Double, ByVal ObjednaciKod As String)
        If Len(Trim(KodZbozi)) = 0 Then Exit Sub
        If Len(Trim(Znacka)) = 0 Then Exit Sub
        Try
            Dim c As New SqlCommand("INSERT INTO   " & _
                " IMPORT_KartySkupin ( " & _
                "              ID_Import ," & _
                "               Kod_Zbozi," & _
                "               Kod_TecDoc," & _
                "               Znacka," & _
                "               Nazev," & _
                "               Sortiment," & _
                "               ProduktovaPodskupina," & _
                "               ProduktovaSkupina," & _
                "               Nazev2," & _
                "               Poznamka," & _
                "               TecDocBrandID," & _
                "               Cena_Nakupni," & _
                "               Kod_Objednaci" & _
                "     ) " & _
                "SELECT        " & _
                "               @ID_Import ," & _
                "               @Kod_Zbozi ," & _
                "               @Kod_TecDoc ," & _
                "               @Znacka ," & _
                "               @Nazev ," & _
                "               @Sortiment ," & _
                "               @ProduktovaPodskupina ," & _
                "               @ProduktovaSkupina ," & _
                "               @Nazev2 ," & _
                "               @Poznamka ," & _
                "               @TecDocBrandID ," & _
                "               @Cena_Nakupni ," & _
                "               @Kod_Objednaci " & _
                " ", Database.Connection)
            c.Parameters.AddWithValue("@ID_Import", IDImport)
            c.Parameters.AddWithValue("@Kod_Zbozi", Strings.Left(KodZbozi, 50))
            c.Parameters.AddWithValue("@Kod_TecDoc", Strings.Left(KodTecDoc, 50))
            c.Parameters.AddWithValue("@Znacka", Strings.Left(Znacka, 150))
            c.Parameters.AddWithValue("@Nazev", Strings.Left(Nazev, 100))
            c.Parameters.AddWithValue("@Sortiment", Strings.Left(Sortiment, 100))
            c.Parameters.AddWithValue("@ProduktovaPodskupina", Strings.Left(ProduktPodskupina, 100))
            c.Parameters.AddWithValue("@ProduktovaSkupina", Strings.Left(ProduktSkupina, 100))
            c.Parameters.AddWithValue("@Nazev2", Strings.Left(Nazev2, 250))
            c.Parameters.AddWithValue("@Poznamka", Strings.Left(Poznamka, 250))
            c.Parameters.AddWithValue("@TecDocBrandID", TecDocBrandID)
            c.Parameters.AddWithValue("@Cena_Nakupni", NakupniCena)
            c.Parameters.AddWithValue("@Kod_Objednaci", Strings.Left(ObjednaciKod, 50))
            c.ExecuteNonQuery()
            Database.Close(c)

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Marks with New=1 the rows of this import that have no level-1 product with the same
    ''' Kod_Zbozi and TecDoc_BrandName; the LEFT JOIN with Skupiny.ID is null keeps only unmatched
    ''' rows. For example, row A1/X is marked when SKLAD_Produkty has no ID_Level=1 row with code A1
    ''' and brand X. Exceptions reach the caller.
    ''' </summary>
    Private Sub CreateDifferentialDatabase(ByVal IDImport As Integer)

        Dim Command As New SqlCommand("UPDATE  " & _
 "      IMPORT_KartySkupin " & _
 "SET        New=1 " & _
 "FROM        " & _
 "      IMPORT_KartySkupin  " & _
 "          LEFT JOIN  " & _
 "           (SELECT ID,Kod_Zbozi, TecDoc_BrandName FROM SKLAD_Produkty with (nolock) WHERE ID_Level=1) Skupiny  " & _
 "         ON IMPORT_KartySkupin.Kod_Zbozi=Skupiny.Kod_Zbozi AND IMPORT_KartySkupin.Znacka=Skupiny.TecDoc_BrandName " & _
 "WHERE       " & _
 "      IMPORT_KartySkupin.ID_Import=@ID_Import AND  " & _
 "     Skupiny.ID is null ", Database.Connection)
        Command.Parameters.AddWithValue("@ID_Import", IDImport)
        Command.CommandTimeout = 600000
        Command.ExecuteNonQuery()
        Database.Close(Command)

    End Sub


    ''' <summary>
    ''' Exports the import's New=1 rows. It loads them into a DataTable, binds the table to a
    ''' temporary UltraGrid added to the form, and hands the grid to DataExporter.ExportGrid. The
    ''' grid is then unbound and disposed. Errors go to the handler.
    ''' </summary>
    Private Sub ExportDifferentialDatabase(ByVal IDImport As Integer)
        Try
            Dim UltraGrid As New UltraGrid()
            Controls.Add(UltraGrid)

            Dim CmdExportDifferencialDatabase As New SqlCommand("SELECT * FROM IMPORT_KartySkupin WHERE ID_Import=@ID_Import AND New=1", Database.Connection)
            CmdExportDifferencialDatabase.Parameters.AddWithValue("@ID_Import", IDImport)
            CmdExportDifferencialDatabase.CommandTimeout = 60000
            Dim Tbl As New DataTable
            Tbl.Load(CmdExportDifferencialDatabase.ExecuteReader)
            UltraGrid.DataSource = Tbl
            Database.Close(CmdExportDifferencialDatabase)
            Exporting.DataExporter.ExportGrid(UltraGrid)
            UltraGrid.DataSource = Nothing
            UltraGrid.Dispose()
        Catch ex As Exception
            UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' This handler and the CheckedChanged handlers below only refresh the button state through
    ''' SetTlacitka, which depends on Started alone.
    ''' </summary>
    Private Sub chkImportTecDocKod_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        SetTlacitka()
    End Sub

    Private Sub chkImportTecDocBrandID_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        SetTlacitka()
    End Sub

    Private Sub optImportovatNazev_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        SetTlacitka()
    End Sub

    Private Sub optJednotnyNazev_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        SetTlacitka()
    End Sub


    Private Sub chkImportNazev2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        SetTlacitka()
    End Sub

    Private Sub chkImportPoznamka_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        SetTlacitka()
    End Sub

    Private Sub chkOpravnaDatabaze_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        SetTlacitka()
    End Sub

    Private Sub chkProvestImport_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        SetTlacitka()
    End Sub

    Private Sub chkVytvoritKartyProduktu_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        SetTlacitka()
    End Sub

    Private Sub UltraCheckEditor1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        SetTlacitka()
    End Sub

    Private Sub chkPrepocitatMOC_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        SetTlacitka()
    End Sub

    Private Sub chkPrepocitatCeny_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        SetTlacitka()
    End Sub
    ''' <summary>
    ''' Switches between the running and idle states: while Started, only Stop is enabled; otherwise
    ''' Start, Cancel and the data source are enabled and Stop is not.
    ''' </summary>
    Private Sub SetTlacitka()
        If Started Then
            BtnStart.Enabled = False
            btnCancel.Enabled = False
            CtlDataSource1.Enabled = False
            btnStop.Enabled = True
        Else
            BtnStart.Enabled = True
            btnCancel.Enabled = True
            CtlDataSource1.Enabled = True
            btnStop.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Returns to the first tab; StartTHR switches to tab 1 when reading begins.
    ''' </summary>
    Private Sub btnZpet_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        tbImport.Tabs(0).Selected = True
    End Sub


End Class
