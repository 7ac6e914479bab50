' Imports product-group prices from a tabular data source. The user maps three source columns
' (group number, manufacturer, price) and picks a regional price list; Start then runs the whole
' import on the UI thread. StartTHR opens an import session and copies every source row into a
' differential database. It builds that database, updates group prices from it, optionally
' recalculates retail prices and exports the differences, then clears the differential data and
' ends the session. Button handlers set the Started and Stopped flags; StartTHR reads them between
' steps, and Application.DoEvents lets a Stop click be handled mid-run.
Imports System.Reflection.MethodBase
Imports Core.NETCore.Ceny.Prodejni
Imports Core.NETCore.UI
Imports Core.NETCore.Import

Public Class ImportNCSkupiny
    Private Loaded As Boolean = False
    ''' <summary>
    ''' True from Start until StartTHR finishes, stops or fails; SetTlacitka enables controls from
    ''' this flag alone, and BtnControl_Click will not start a second run while it is set.
    ''' </summary>
    Private Started As Boolean = False
    ''' <summary>
    ''' Stop request set by btnStop. StartTHR checks it before each row and after the price-update
    ''' and retail-price phases, resets both flags and jumps to cleanup.
    ''' </summary>
    Private Stopped As Boolean = False

    Public Sub New(ByVal IDArea As Integer)
        ' This call is required by the designer.
        InitializeComponent()

        ' The DataValue of the chosen item is later converted with CInt and passed to the
        ' retail-price recalculation.
        Core.NETCore.PriceAreas.UI.FillListOfPriceAreas(cboRegionalniCeniky, IDArea)

        Loaded = True

        ' Hides the progress display and, since Started is still False, enables Start and Cancel.
        SetProgress()
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Rebuilds all three mapping combos whenever the data source reports its columns. Each item
    ''' uses the column name as both value and text, and StartTHR reads row fields by DisplayText,
    ''' so the text must stay equal to the column name.
    ''' </summary>
    Private Sub CtlDataSource1_PopulateColumns(ByVal Cols As Microsoft.VisualBasic.Collection) _
        Handles CtlDataSource1.PopulateColumns
        cbo_CisloSkupiny.Items.Clear()
        cboMoc.Items.Clear()
        cbo_Vyrobce.Items.Clear()

        ' The -1 placeholder is what ValidateImport treats as an unmapped column.
        cbo_CisloSkupiny.Items.Add(-1, "<vyberte sloupec>")
        cboMoc.Items.Add(-1, "<vyberte sloupec>")
        cbo_Vyrobce.Items.Add(-1, "<vyberte sloupec>")

        Dim Col As String
        For Each Col In Cols
            cbo_CisloSkupiny.Items.Add(Col, Col)
            ' Reset on every pass, so each combo ends on the placeholder. For example, columns A
            ' and B give items placeholder, A, B with the placeholder selected, which forces an
            ' explicit choice.
            cbo_CisloSkupiny.SelectedIndex = 0

            cboMoc.Items.Add(Col, Col)
            cboMoc.SelectedIndex = 0

            cbo_Vyrobce.Items.Add(Col, Col)
            cbo_Vyrobce.SelectedIndex = 0
        Next
    End Sub

    Private Sub Start()
        Started = True
        SetTlacitka()
        StartTHR()
    End Sub

    ''' <summary>
    ''' Runs the checks in order; the first failure shows a translated message, moves focus and
    ''' returns False, so later checks are skipped.
    ''' </summary>
    Private Function ValidateImport() As Boolean
        If CtlDataSource1.File.Length = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated("Soubor neobsahuje žádné záznamy.", MsgBoxStyle.Exclamation, Nothing, "")
            CtlDataSource1.Focus()
            Return False
        End If

        ' Fewer than two items means only the placeholder, or nothing, was added, i.e. no columns
        ' were loaded.
        If Me.cbo_CisloSkupiny.Items.Count < 2 Then
            Ixleza.Controls.UI.MsgboxTranslated("Zvolte číslo skupiny", MsgBoxStyle.Exclamation, Nothing, "")
            CtlDataSource1.Focus()
            Return False
        End If

        ' Val turns the placeholder's -1 into -1, while a column name such as "Cena" gives 0 and
        ' passes; a column whose name itself begins with "-1" would also be rejected.
        If Val(Me.cbo_CisloSkupiny.SelectedItem.DataValue & "") = -1 Then
            Ixleza.Controls.UI.MsgboxTranslated("Zvolte číslo skupiny", MsgBoxStyle.Exclamation, Nothing, "")
            Me.cbo_CisloSkupiny.Focus()
            Return False
        End If

        If Val(Me.cbo_Vyrobce.SelectedItem.DataValue & "") = -1 Then
            Ixleza.Controls.UI.MsgboxTranslated("Zvolte výrobce/značku", MsgBoxStyle.Exclamation, Nothing, "")
            Me.cbo_Vyrobce.Focus()
            Return False
        End If

        If Val(Me.cboMoc.SelectedItem.DataValue & "") = -1 Then
            Ixleza.Controls.UI.MsgboxTranslated("Zvolte cenu", MsgBoxStyle.Exclamation, Nothing, "")
            Me.cboMoc.Focus()
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Runs synchronously on the UI thread; responsiveness comes only from the Application.DoEvents
    ''' calls between steps.
    ''' </summary>
    Private Sub StartTHR()
        Dim newCena As Double
        Dim PocetProvedenychZaznamu As Integer
        Dim IDimportSession As Integer
        ' Records whether EndSession is still owed, so the Catch block ends only a session that
        ' was created and not yet ended.
        Dim SessionOpen As Boolean = False

        Try
            IDimportSession = ImportSessions.CreateSession("Import skupin produktů (zrychlený)", "", Me.CtlDataSource1.File)
            SessionOpen = True

            Me.txtResults.Text = ""
            Me.txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm:ss") & vbCrLf & "Zahájení importu číslo: " & IDimportSession & vbCrLf)
            Application.DoEvents()

            Me.txtResults.AppendText("Importovaný soubor: " & Me.CtlDataSource1.File & vbCrLf)
            Application.DoEvents()

            If Me.chkPrepsatZamcene.Checked Then
                Me.txtResults.AppendText("Přepsat zamčené karty: ANO" & vbCrLf)
                Application.DoEvents()
            Else
                Me.txtResults.AppendText("Přepsat zamčené karty: NE" & vbCrLf)
                Application.DoEvents()
            End If

            Me.txtResults.AppendText("---------------------------------------------------------------------" & vbCrLf)
            Application.DoEvents()

            Me.txtResults.AppendText("---------------------------------------------------------------------" & vbCrLf)
            Application.DoEvents()

            Dim Skupina As String = ""
            Dim Vyrobce As String = ""

            newCena = 0
            PocetProvedenychZaznamu = 0
            ' Reopened before the row loop so the Data reader starts a fresh pass over the file.
            Me.CtlDataSource1.Reopen()
            ' Switches to the results tab; btnZpet_Click returns to the first tab.
            Me.tbImport.Tabs(1).Selected = True

            Me.txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm:ss") & " : Zahájen import diferenční databáze" & vbCrLf)
            Application.DoEvents()

            Do While Me.CtlDataSource1.Data.Read()

                If Me.Stopped Then
                    Me.Stopped = False
                    Me.Started = False
                    ' Closed here because the cleanup path after Konec does not close the data
                    ' source itself.
                    Me.CtlDataSource1.Close()
                    GoTo Konec
                End If

                Skupina = Trim(Me.CtlDataSource1.Data(Me.cbo_CisloSkupiny.SelectedItem.DisplayText) & "")
                ' Trim runs first, then all inner spaces go; for example " 12 34 " becomes "1234".
                If Me.chkOdstranitMezery.Checked Then Skupina = Replace(Skupina, " ", "")

                Vyrobce = Trim(Me.CtlDataSource1.Data(Me.cbo_Vyrobce.SelectedItem.DisplayText) & "")
                ' Appending "" turns a database null into an empty string before cSysnum converts
                ' the text to a number.
                newCena = Core.NETCore.Database.cSysnum(Me.CtlDataSource1.Data(Me.cboMoc.SelectedItem.DisplayText) & "")
                ' Only group, manufacturer and price come from the file; every other field is
                ' passed as empty text, -1, 0 or False.
                DifferencialDatabase.InsertImportRow(IDimportSession, Skupina, "", Vyrobce, "", "", "", "", "", "", -1, newCena, "", False, "", "", "", 0, "", 0, "")

                ' The counter is shown before it is incremented, so the first row reports 0 of N
                ' and the last reports N-1 of N.
                Me.SetProgress(Me.CtlDataSource1.DataRowsCount, PocetProvedenychZaznamu, "Import diferenční databáze (" & PocetProvedenychZaznamu & " z " & Me.CtlDataSource1.DataRowsCount & ")...")
                PocetProvedenychZaznamu += 1
            Loop

            Me.CtlDataSource1.Close()

            Me.txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm:ss") & " : Ukončen import diferenční databáze" & vbCrLf)

            Application.DoEvents()
            Me.txtResults.AppendText("---------------------------------------------------------------------" & vbCrLf)
            Application.DoEvents()

            ' A fixed scale: the later phases set the bar to 1, 2, 8 and 14 of 15 as milestones,
            ' not measured progress.
            Dim Max As Integer = 15

            'VYTVORENI SOUHRNNEHO MNOZINOVEHO VZTAHU
            Me.SetProgress(Max, 1, "Vytváření diferenční databáze...")
            DifferencialDatabase.CreateDifferentialDatabase(IDimportSession)
            Me.txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm:ss") & " : Diferenční databáze vytvořena." & vbCrLf)
            Application.DoEvents()
            Me.txtResults.AppendText("---------------------------------------------------------------------" & vbCrLf)
            Application.DoEvents()

            'AKTUALIZACE CEN
            Me.SetProgress(Max, 2, "Aktualizace NC...")
            ' The overwrite-locked checkbox decides whether locked cards are changed; the result's
            ' OK flag and ErrText are written to the log below.
            Dim Navrat As ImportResult = NCSkupiny.CreateByImportDifferentialDatabase(IDimportSession, Me.chkPrepsatZamcene.Checked)
            Me.txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm:ss") & " : Aktualizace NC: " & IIf(Navrat.OK, "...OK ", "Chyba: " & Navrat.ErrText) & vbCrLf)
            Application.DoEvents()
            Me.txtResults.AppendText("---------------------------------------------------------------------" & vbCrLf)
            Application.DoEvents()

            ' Stop is honoured only between phases; a click during a long call is processed at the
            ' next DoEvents and takes effect here.
            If Me.Stopped Then
                Me.Stopped = False
                Me.Started = False
                GoTo Konec
            End If

            'PREPOCITANI MAloobchodnich cen
            If Me.chkPrepocitatMoc.Checked Then
                Me.SetProgress(Max, 8, "Přepočet maloobchodních cen (MOC)...")
                ' CInt requires the selected regional price list to have a numeric DataValue.
                Produktove.NavrhnoutPultoveCenySkupin(CInt(Me.cboRegionalniCeniky.SelectedItem.DataValue), IDimportSession, Me.chkPrepsatZamcene.Checked, False, False)
                Me.txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm:ss") & " : Přepočet maloobchodních cen (MOC): " & IIf(Navrat.OK, "...OK ", "Chyba: " & Navrat.ErrText) & vbCrLf)
                Application.DoEvents()
                Me.txtResults.AppendText("---------------------------------------------------------------------" & vbCrLf)
                Application.DoEvents()
            End If

            If Me.Stopped Then
                Me.Stopped = False
                Me.Started = False
                GoTo Konec
            End If

            'Provede se export rozdílové databáze
            Me.SetProgress(Max, 14, "Export rozdílové databáze...")
            ' The bar moves to 14 whether or not export is enabled.
            If Me.chkExportDiff.Checked Then DifferencialDatabase.ExportDifferentialDatabase(IDimportSession)

' Reached both after a normal run and after Stop. After an exception the Catch below ends the
' session instead.
Konec:

            'SMAZANI DIFERENCNI DATABAZE
            SetProgress(1, 1, "Odstranění diferenční databáze...")
            ' Runs for both finished and stopped imports, removing this session's differential
            ' data before the session is closed.
            DifferencialDatabase.ClearDifferentialDatabase(IDimportSession)
            Me.txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm:ss") & " : Odstranění diferenční databáze." & vbCrLf)
            Application.DoEvents()
            Me.txtResults.AppendText("---------------------------------------------------------------------" & vbCrLf)
            Application.DoEvents()

            ' Receives the log text as it stands now; lines appended after this call are not part
            ' of the session record.
            ImportSessions.EndSession(IDimportSession, Me.txtResults.Text)
            SessionOpen = False
            Me.txtResults.AppendText("---------------------------------------------------------------------" & vbCrLf)
            Application.DoEvents()

            Me.txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm:ss") & " : Import číslo " & IDimportSession & " je ukončen." & vbCrLf)
            Application.DoEvents()

            Me.Started = False
            Me.Stopped = False
            Me.SetProgress()
            Application.DoEvents()

            Me.SetTlacitka()
            ' SetTlacitka has just enabled Start, so this keeps a finished form from starting a
            ' second import; Cancel stays available.
            Me.BtnStart.Enabled = False
        Catch ex As Exception
            ' Resets state and closes the source so the form returns to idle, and ends the session
            ' only if it was opened and not yet ended.
            ErrorHandler.HandleErr(ex, GetCurrentMethod)
            Me.Started = False
            Me.Stopped = False
            Me.SetProgress()
            Me.SetTlacitka()
            Me.CtlDataSource1.Close()
            If SessionOpen Then ImportSessions.EndSession(IDimportSession, Me.txtResults.Text)
        Finally
            ' Runs on every exit, including after the normal cleanup, calling
            ' ClearDifferentialDatabase with -1 rather than the session id.
            DifferencialDatabase.ClearDifferentialDatabase(-1)
        End Try
    End Sub

    ''' <summary>
    ''' The idle overload hides the progress bar and label; the three-argument overload shows them.
    ''' </summary>
    Private Sub SetProgress()
        Me.UltraProgressBar1.Visible = False
        Me.lblImportInfo.Visible = False
    End Sub

    Private Sub SetProgress(ByVal Max As Integer, ByVal Value As Integer, ByVal Text As String)
        Me.UltraProgressBar1.Visible = True
        Me.lblImportInfo.Visible = True

        Me.lblImportInfo.Text = Text
        Me.UltraProgressBar1.Maximum = Max
        Me.UltraProgressBar1.Value = Value
        ' Repaints and lets pending clicks, notably Stop, be processed during the long synchronous
        ' run.
        Application.DoEvents()
    End Sub

    Private Sub BtnControl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles BtnStart.Click
        ' Validation always runs first; the Started check guards against a second run even though
        ' Start is disabled while running.
        If Not ValidateImport() Then Exit Sub

        If Not Me.Started Then Start()
    End Sub

    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles btnStop.Click
        ' Only sets the flag; StartTHR sees it at its next check, before the next row or after the
        ' current phase.
        Me.Stopped = True
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Rebuilds table indexes with fill factor 70 using DBCC DBREINDEX and a long timeout in
    ''' seconds. Failures are written to the results log rather than rethrown.
    ''' </summary>
    Private Sub Reindex()
        Try
            Dim SQL As New SqlClient.SqlCommand("DBCC DBREINDEX (SKLAD_Produkty_Ceny,'',70)", Core.NETCore.Database.Connection)
            SQL.CommandTimeout = 600000
            SQL.ExecuteNonQuery()
            Core.NETCore.Database.Close(SQL)

            Me.txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm") & " : Reindexace cen." & vbCrLf)
            Application.DoEvents()

            SQL = New SqlClient.SqlCommand("DBCC DBREINDEX (SYSTEM_Kontakty_Cenik,'',70)", Core.NETCore.Database.Connection)
            SQL.CommandTimeout = 600000
            SQL.ExecuteNonQuery()
            Core.NETCore.Database.Close(SQL)

            Me.txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm") & " : Reindexace ceníku dodavatele." & vbCrLf)
            Application.DoEvents()

            SQL = New SqlClient.SqlCommand("DBCC DBREINDEX (SYSTEM_Kontakty_Cenik,'',70)", Core.NETCore.Database.Connection)
            SQL.CommandTimeout = 600000
            SQL.ExecuteNonQuery()
            Core.NETCore.Database.Close(SQL)

            Me.txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm") & " : Reindexace struktury sortimentů." & vbCrLf)
            Application.DoEvents()
        Catch ex As Exception
            Me.txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm") & " : Chyba při reindexaci:" & ex.Message & vbCrLf)
            Application.DoEvents()
            Me.txtResults.AppendText("---------------------------------------------------------------------" & vbCrLf)
            Application.DoEvents()
        End Try
    End Sub

    ''' <summary>
    ''' Each of these checkbox and option handlers only re-applies SetTlacitka, whose result depends
    ''' solely on Started.
    ''' </summary>
    Private Sub chkImportTecDocKod_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetTlacitka()
    End Sub

    Private Sub chkImportTecDocBrandID_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetTlacitka()
    End Sub

    Private Sub optImportovatNazev_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetTlacitka()
    End Sub

    Private Sub optJednotnyNazev_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetTlacitka()
    End Sub

    Private Sub chkImportNazev2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetTlacitka()
    End Sub

    Private Sub chkImportPoznamka_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetTlacitka()
    End Sub

    Private Sub chkOpravnaDatabaze_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetTlacitka()
    End Sub

    Private Sub chkProvestImport_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetTlacitka()
    End Sub

    Private Sub chkVytvoritKartyProduktu_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetTlacitka()
    End Sub

    Private Sub UltraCheckEditor1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetTlacitka()
    End Sub

    Private Sub chkPrepocitatMOC_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetTlacitka()
    End Sub

    Private Sub chkPrepocitatCeny_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Running disables Start, Cancel and the data source picker and enables Stop; idle does the
    ''' reverse.
    ''' </summary>
    Private Sub SetTlacitka()
        If Me.Started Then
            Me.BtnStart.Enabled = False
            Me.btnCancel.Enabled = False
            Me.CtlDataSource1.Enabled = False
            Me.btnStop.Enabled = True
        Else
            Me.BtnStart.Enabled = True
            Me.btnCancel.Enabled = True
            Me.CtlDataSource1.Enabled = True
            Me.btnStop.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Returns from the results tab, selected when the import starts, to the first tab.
    ''' </summary>
    Private Sub btnZpet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.tbImport.Tabs(0).Selected = True
    End Sub
End Class
