' Reads rows from a tabular data source into a differential import database and then applies them
' as MOC prices to product groups. The constructor fills the price area and currency lists; when
' the data source reports its columns, the three mapping combos are refilled with a placeholder
' and one entry per column. Start validates the mapping, sets Started and runs StartTHR on the
' calling thread. StartTHR opens an import session, writes one row per record, builds the
' differential database, creates MOC, optionally locks price settings and exports, then clears the
' differential data and ends the session. Application.DoEvents keeps the Stop button responsive,
' and Stop sets the Stopped flag that StartTHR polls.
Imports Core
Imports Core.NETCore
Imports Ixleza.Controls

Public Class ImportMOCSkupiny

    Inherits IForm


    Private Loaded As Boolean = False
    ''' <summary>
    ''' True while an import runs; SetTlacitka uses it to set the buttons, and BtnControl_Click uses
    ''' it to refuse a second start.
    ''' </summary>
    Private Started As Boolean = False
    ''' <summary>
    ''' Set by the Stop button and polled by StartTHR before each row and between steps; it is reset
    ''' to False once acted on.
    ''' </summary>
    Private Stopped As Boolean = False

    ''' <summary>
    ''' IDArea goes to the regional price list fill, and -1 goes to the currency list fill; both
    ''' lists must have a selection before StartTHR casts their DataValue with CInt.
    ''' </summary>
    Public Sub New(ByVal IDArea As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        NETCore.PriceAreas.UI.FillListOfPriceAreas(Me.cboRegionalniCeniky, IDArea)

        NETCore.WorldRegions.UI.FillListOfCurrenciesPrice(cboMena, -1)

        Me.Loaded = True

        ' With Started still False, this hides the progress bar and enables Start and Cancel.
        SetProgress()
        SetTlacitka()


    End Sub


#Region "CtlDataSource1"

    ''' <summary>
    ''' Each combo gets a placeholder item with value -1, then one item per column whose value and
    ''' text are both the column name, e.g. "Skupina"/"Skupina". Selection is reset to the
    ''' placeholder, so the user must pick each column before ValidateImport passes. StartTHR later
    ''' reads fields by this DisplayText.
    ''' </summary>
    Private Sub CtlDataSource1_PopulateColumns(ByVal Cols As Microsoft.VisualBasic.Collection) Handles CtlDataSource1.PopulateColumns

        cbo_CisloSkupiny.Items.Clear()
        cboMoc.Items.Clear()
        cbo_Vyrobce.Items.Clear()

        cbo_CisloSkupiny.Items.Add(-1, "<vyberte sloupec>")
        cboMoc.Items.Add(-1, "<vyberte sloupec>")
        cbo_Vyrobce.Items.Add(-1, "<vyberte sloupec>")

        Dim Item As String
        For Each Item In Cols
            cbo_CisloSkupiny.Items.Add(Item, Item)
            cbo_CisloSkupiny.SelectedIndex = 0

            cboMoc.Items.Add(Item, Item)
            cboMoc.SelectedIndex = 0

            cbo_Vyrobce.Items.Add(Item, Item)
            cbo_Vyrobce.SelectedIndex = 0
        Next


    End Sub

#End Region


#Region " Import "

    Private Sub Start()
        Started = True
        SetTlacitka()
        StartTHR()
    End Sub

    ''' <summary>
    ''' Checks run in order, and the first failure shows a message, moves focus and returns False. A
    ''' non-numeric column name such as "Cena" gives 0 from Val, so it passes, while the placeholder
    ''' gives -1.
    ''' </summary>
    Private Function ValidateImport() As Boolean

        If CtlDataSource1.File.Length = 0 Then
            IxleZa.Controls.UI.MsgboxTranslated("Soubor neobsahuje žádné záznamy.", MsgBoxStyle.Exclamation, Nothing, "")
            CtlDataSource1.Focus()
            Return False
        End If

        ' A count below 2 means only the placeholder exists, so no columns were loaded from the
        ' source.
        If cbo_CisloSkupiny.Items.Count < 2 Then
            IxleZa.Controls.UI.MsgboxTranslated("Zvolte číslo skupiny", MsgBoxStyle.Exclamation, Nothing, "")
            CtlDataSource1.Focus()
            Return False
        ElseIf Val(cbo_CisloSkupiny.SelectedItem.DataValue & "") = -1 Then
            IxleZa.Controls.UI.MsgboxTranslated("Zvolte číslo skupiny", MsgBoxStyle.Exclamation, Nothing, "")
            cbo_CisloSkupiny.Focus()
            Return False
        ElseIf Val(cbo_Vyrobce.SelectedItem.DataValue & "") = -1 Then
            IxleZa.Controls.UI.MsgboxTranslated("Zvolte výrobce/značku", MsgBoxStyle.Exclamation, Nothing, "")
            cbo_Vyrobce.Focus()
            Return False
        ElseIf Val(cboMoc.SelectedItem.DataValue & "") = -1 Then
            IxleZa.Controls.UI.MsgboxTranslated("Zvolte cenu", MsgBoxStyle.Exclamation, Nothing, "")
            cboMoc.Focus()
            Return False
        End If

        Return True

    End Function

    ''' <summary>
    ''' Runs synchronously on the calling thread. The GoTo target Konec is shared by normal
    ''' completion and by a stop, so both paths clear the differential database and end the session.
    ''' </summary>
    Private Sub StartTHR()

        ' SessionActive and ZdrojOtevren record which resources exist, so Catch ends an open
        ' session and Finally closes an open source.
        Dim IDSession As Integer 'ID importu
        Dim SessionActive As Boolean = False
        Dim ZdrojOtevren As Boolean = False

        Try

            Dim CisloSkupiny As String
            Dim Vyrobce As String

            ' The returned ID keys every later row insert, step and cleanup call for this run.
            IDSession = Import.ImportSessions.CreateSession("Import skupin produktů (zrychlený)", "", CtlDataSource1.File)
            SessionActive = True

            txtResults.Text = ""
            txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm:ss") & vbNewLine & "Zahájení importu číslo: " & IDSession & vbNewLine)
            Application.DoEvents()

            txtResults.AppendText("Importovaný soubor: " & CtlDataSource1.File & vbNewLine)
            Application.DoEvents()

            If chkPrepsatZamcene.Checked Then
                txtResults.AppendText("Přepsat zamčené karty: ANO" & vbNewLine)
                Application.DoEvents()
            Else
                txtResults.AppendText("Přepsat zamčené karty: NE" & vbNewLine)
                Application.DoEvents()
            End If

            txtResults.AppendText("---------------------------------------------------------------------" & vbNewLine)
            Application.DoEvents()
            txtResults.AppendText("---------------------------------------------------------------------" & vbNewLine)
            Application.DoEvents()

            CisloSkupiny = ""
            Vyrobce = ""
            Dim MOC As Double = 0
            Dim i As Integer = 0

            ' Reopened so reading starts from the first record.
            CtlDataSource1.Reopen()
            ZdrojOtevren = True
            ' Switches to the results tab; btnZpet_Click switches back to tab 0.
            tbImport.Tabs(1).Selected = True

            txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm:ss") & " : Zahájen import diferenční databáze" & vbNewLine)
            Application.DoEvents()

            'vkládání do import. databáze
            While CtlDataSource1.Data.Read

                ' A stop here discards the rows not yet read. Jumping to Konec still clears what
                ' was inserted and ends the session.
                If Me.Stopped Then
                    Stopped = False : Started = False
                    GoTo Konec
                End If

                ' The field is looked up by the column name chosen in the combo.
                CisloSkupiny = Trim(CtlDataSource1.Data.Item(cbo_CisloSkupiny.SelectedItem.DisplayText) & "")
                ' Strips inner spaces as well, e.g. "12 34" becomes "1234"; Trim above handles
                ' only the ends.
                If chkOdstranitMezery.Checked Then CisloSkupiny = Replace(CisloSkupiny, " ", "")
                Vyrobce = Trim(CtlDataSource1.Data.Item(cbo_Vyrobce.SelectedItem.DisplayText) & "")
                MOC = NETCore.Database.cSysnum(CtlDataSource1.Data.Item(cboMoc.SelectedItem.DisplayText) & "")

                ' Only group number, brand and price are filled; every other field is passed as
                ' empty, -1, 0 or False.
                Import.DifferencialDatabase.InsertImportRow(IDSession, CisloSkupiny, "", Vyrobce, "", "", "", "", "", "", -1, MOC, "", False, "", "", "", 0, "", 0, "")

                ' The counter is shown before it is incremented, so the first row reports "0 z N".
                SetProgress(CtlDataSource1.DataRowsCount, i, "Import diferenční databáze (" & i & " z " & CtlDataSource1.DataRowsCount & ")...")

                i += 1
            End While

            ' Clearing the flag after closing keeps Finally from closing the source a second time.
            CtlDataSource1.Close()
            ZdrojOtevren = False

            txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm:ss") & " : Ukončen import diferenční databáze" & vbNewLine)
            Application.DoEvents()
            txtResults.AppendText("---------------------------------------------------------------------" & vbNewLine)
            Application.DoEvents()

            'celkove kroku
            Dim Krok As Integer = 15

            'vytvořit diferenční databázi
            SetProgress(Krok, 1, "Vytváření diferenční databáze...")
            ' Step values 1, 2, 9 and 14 place each stage on a 15-step bar. Example: the export
            ' stage shows 14 of 15.
            Import.DifferencialDatabase.CreateDifferentialDatabase(IDSession)
            txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm:ss") & " : Diferenční databáze vytvořena." & vbNewLine)
            Application.DoEvents()
            txtResults.AppendText("---------------------------------------------------------------------" & vbNewLine)
            Application.DoEvents()

            'Vytvoření MOC
            SetProgress(Krok, 2, "Vytváření MOC...")
            ' Passes the overwrite-locked flag, the selected price area ID, MOC as the end-price
            ' source and the selected currency ID. CInt throws if a list has no selection, and the
            ' Catch block handles that.
            Dim Result As Import.ImportResult = Import.MOCSkupiny.CreateByImportDifferentialDatabase(IDSession, Me.chkPrepsatZamcene.Checked, CInt(Me.cboRegionalniCeniky.SelectedItem.DataValue), Import.MOCSkupiny.UpdateEndPriceFrom.MOC, CInt(Me.cboMena.SelectedItem.DataValue))
            ' A failed Result does not end the run; its ErrText is logged and the later steps
            ' still execute.
            txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm:ss") & " : Vytvoření MOC: " & IIf(Result.OK, "...OK ", "Chyba: " & Result.ErrText) & vbNewLine)
            Application.DoEvents()
            txtResults.AppendText("---------------------------------------------------------------------" & vbNewLine)
            Application.DoEvents()

            ' Checked after MOC creation, so a stop requested during that call takes effect only
            ' once it returns.
            If Stopped Then
                Stopped = False : Started = False
                GoTo Konec
            ElseIf Stopped Then
                Stopped = False : Started = False
                GoTo Konec
            End If

            'Uzamknout cenove nastaveni
            If Me.chkZamknout.Checked Then
                SetProgress(Krok, 9, "Uzamčení cenových nastavení...")
                ' Result is reused; the lock is set only for groups in this session, and the
                ' overwrite-locked flag is passed again.
                Result = Import.Skupiny.SetPriceLockByImportDifferentialDatabase(IDSession, True, Me.chkPrepsatZamcene.Checked)
                txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm:ss") & " : Uzamčení cenových nastavení: " & IIf(Result.OK, "...OK ", "Chyba: " & Result.ErrText) & vbNewLine)
                Application.DoEvents()
                txtResults.AppendText("---------------------------------------------------------------------" & vbNewLine)
                Application.DoEvents()
            End If

            If Stopped Then
                Stopped = False : Started = False
                GoTo Konec
            End If

            'export diff databaze
            SetProgress(Krok, 14, "Export rozdílové databáze...")
            ' The progress text moves to step 14 even when export is unchecked.
            If Me.chkExportDiff.Checked Then
                Call Import.DifferencialDatabase.ExportDifferentialDatabase(IDSession)
            End If

Konec:
            SetProgress(1, 1, "Odstranění diferenční databáze...")
            ' Clears the rows of this session before the session is closed.
            Import.DifferencialDatabase.ClearDifferentialDatabase(IDSession)
            txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm:ss") & " : Odstranění diferenční databáze." & vbNewLine)
            Application.DoEvents()
            txtResults.AppendText("---------------------------------------------------------------------" & vbNewLine)
            Application.DoEvents()

            'ukoncit import
            Import.ImportSessions.EndSession(IDSession, txtResults.Text)
            SessionActive = False
            txtResults.AppendText("---------------------------------------------------------------------" & vbNewLine)
            Application.DoEvents()
            txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm:ss") & " : Import číslo " & IDSession & " je ukončen." & vbNewLine)
            Application.DoEvents()

            Me.Started = False
            Me.Stopped = False
            SetProgress()

            Application.DoEvents()

            SetTlacitka()

            ' Start stays disabled after a finished run until SetTlacitka is called again.
            BtnStart.Enabled = False

        Catch ex As Exception
            ' Resets the state and UI first, so the form is usable even if ending the session
            ' fails. The nested Try reports that failure instead of letting it escape.
            Me.Started = False
            Me.Stopped = False
            SetProgress()
            SetTlacitka()
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            If SessionActive Then
                Try
                    Import.ImportSessions.EndSession(IDSession, txtResults.Text)
                Catch ex2 As Exception
                    NETCore.UI.ErrorHandler.HandleErr(ex2, System.Reflection.MethodBase.GetCurrentMethod)
                End Try
            End If
            ' Exit Sub still runs Finally.
            Exit Sub
        Finally

            ' Runs on every exit path: it closes the source only if still open, then calls the
            ' cleanup with -1 instead of the session ID.
            If ZdrojOtevren Then CtlDataSource1.Close()

            'vyčistit
            Import.DifferencialDatabase.ClearDifferentialDatabase(-1)
        End Try

    End Sub

    Private Sub SetProgress()
        UltraProgressBar1.Visible = False
        lblImportInfo.Visible = False
    End Sub

    ''' <summary>
    ''' Maximum is set before Value, so a Value such as 14 stays within a range raised to 15.
    ''' DoEvents repaints the bar and lets Stop clicks through during long loops.
    ''' </summary>
    Private Sub SetProgress(ByVal Max As Integer, ByVal Value As Integer, ByVal Text As String)
        UltraProgressBar1.Visible = True
        Me.lblImportInfo.Visible = True
        Me.lblImportInfo.Text = Text

        UltraProgressBar1.Maximum = Max
        UltraProgressBar1.Value = Value
        Application.DoEvents()
    End Sub

    Private Sub BtnControl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStart.Click
        ' Validation runs even while an import is active; the Started check then prevents a nested
        ' run.
        If Not ValidateImport() Then Exit Sub

        If Started = False Then
            Start()
        End If

    End Sub

    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        ' Only sets the flag, and StartTHR acts on it at its next check.
        Stopped = True
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' Each DBCC DBREINDEX rebuilds all indexes of a table at fill factor 70, with a timeout of
    ''' 600000 seconds. Any error is written to the log instead of being rethrown.
    ''' </summary>
    Private Sub Reindex()

        'reindexovat cenu
        Dim SQLQuery As SqlClient.SqlCommand

        Try
            SQLQuery = New SqlClient.SqlCommand("DBCC DBREINDEX (SKLAD_Produkty_Ceny,'',70)", NETCore.Database.Connection)
            SQLQuery.CommandTimeout = 600000
            SQLQuery.ExecuteNonQuery()

            NETCore.Database.Close(SQLQuery)

            txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm") & " : Reindexace cen." & vbNewLine)
            Application.DoEvents()

            'reindexovat ceniky dodavatelů
            SQLQuery = New SqlClient.SqlCommand("DBCC DBREINDEX (SYSTEM_Kontakty_Cenik,'',70)", NETCore.Database.Connection)
            SQLQuery.CommandTimeout = 600000
            SQLQuery.ExecuteNonQuery()

            NETCore.Database.Close(SQLQuery)

            txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm") & " : Reindexace ceníku dodavatele." & vbNewLine)
            Application.DoEvents()

            'reindexovat sortimentní strukturu
            SQLQuery = New SqlClient.SqlCommand("DBCC DBREINDEX (SYSTEM_Kontakty_Cenik,'',70)", NETCore.Database.Connection)
            SQLQuery.CommandTimeout = 600000
            SQLQuery.ExecuteNonQuery()

            NETCore.Database.Close(SQLQuery)

            txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm") & " : Reindexace struktury sortimentů." & vbNewLine)
            Application.DoEvents()

        Catch ex As Exception
            txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm") & " : Chyba při reindexaci:" & ex.Message & vbNewLine)
            Application.DoEvents()

            txtResults.AppendText("---------------------------------------------------------------------" & vbNewLine)
            Application.DoEvents()
        End Try
    End Sub

    ''' <summary>
    ''' These CheckedChanged handlers have no Handles clause here; each only refreshes the buttons
    ''' through SetTlacitka.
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
    ''' While running, only Stop is enabled, so the source and Cancel cannot be used mid-import.
    ''' When idle, the opposite holds.
    ''' </summary>
    Private Sub SetTlacitka()
        If Started = True Then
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
    ''' Returns to the first tab, the one left when StartTHR selects the results tab.
    ''' </summary>
    Private Sub btnZpet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        tbImport.Tabs(0).Selected = True
    End Sub

#End Region

End Class
