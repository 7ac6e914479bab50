' Imports a supplier cross-reference file into the supplier's converter, as a form that maps file
' columns to fields and then runs the import. The data source raises PopulateColumns, which fills
' every mapping combo, and the Start button validates those mappings before Start locks the UI and
' runs StartTHR. StartTHR writes each source row into a differential database under a new import
' session, builds it, optionally exports it, and creates and then updates the supplier's converter
' from it. It then clears the session's rows and ends the session. The import runs on the UI
' thread, so Application.DoEvents lets Stop clicks set the shared Stopped flag, which the import
' polls at fixed checkpoints.
Imports Core.NETCore
Imports Core.NETCore.Import
Imports System.ComponentModel
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Ixleza.Controls
Imports Ixleza.Controls.Grid
Imports Core.NETCore.Partneri

Public Class ImportMinicross

    ''' <summary>
    ''' Set only at the end of the constructor; the ValueChanged handlers return early until then.
    ''' </summary>
    Private Loaded As Boolean = False
    ''' <summary>
    ''' True while an import runs; SetTlacitka reads it to lock or unlock the buttons, and
    ''' BtnControl_Click will not start a second import while it is set.
    ''' </summary>
    Private Started As Boolean = False
    ''' <summary>
    ''' Set by the Stop button and polled by StartTHR before each row and between steps; whoever
    ''' honours it resets both it and Started to False.
    ''' </summary>
    Private Stopped As Boolean = False

#Region "Konstruktory"

    ''' <summary>
    ''' Flags the given partner as a supplier, then fills cboDodavatel passing that ID, the same
    ''' call the Find editor button uses to select a picked supplier.
    ''' </summary>
    Public Sub New(ByVal IDDodavatel As Integer)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

        Core.NETCore.Partneri.Partner.JeDodavatel(IDDodavatel) = True
        Core.NETCore.Partneri.Dodavatel.UI.GetList_Dodavatele(cboDodavatel, IDDodavatel, True, True)

        ' Set after the supplier list is filled, so value-change events raised while filling are
        ' ignored by the Loaded-guarded handlers.
        Loaded = True

        'Nastaveni ui
        SetProgress()
        ' Started is still False here, so Start and Cancel are enabled and Stop is disabled.
        SetTlacitka()

    End Sub

#End Region

    ''' <summary>
    ''' Rebuilds each mapping combo whenever the data source reports its columns, so no column from
    ''' a previously opened file stays selectable. Each combo gets a -1 sentinel first, then one
    ''' item per column whose value and text are both the column name; StartTHR later reads fields
    ''' by that DisplayText. For columns A and B each combo holds three items with the sentinel
    ''' selected.
    ''' </summary>
    Private Sub CtlDataSource1_PopulateColumns(ByVal Cols As Collection) Handles CtlDataSource1.PopulateColumns
        Dim item As String

        cbo_CisloSkupiny.Items.Clear()
        cbo_Vyrobce.Items.Clear()
        cboObjednaciKodZnacka.Items.Clear()
        cboObjednaciKod.Items.Clear()
        cboDodavatelNazev.Items.Clear()
        cboDodavatelBarcode.Items.Clear()
        cboPrefix.Items.Clear()
        cboMnozstvivBaleni.Items.Clear()

        ' For required mappings the sentinel means nothing is chosen and ValidateImport rejects
        ' it. For brand, prefix and pack quantity it selects a default: an empty string or 1.0.
        cbo_CisloSkupiny.Items.Add(-1, "<vyberte sloupec>")
        cbo_Vyrobce.Items.Add(-1, "<vyberte sloupec>")
        cboObjednaciKodZnacka.Items.Add(-1, "<bez výrobce/značky>")
        cboObjednaciKod.Items.Add(-1, "<vyberte sloupec>")
        cboDodavatelNazev.Items.Add(-1, "<vyberte sloupec>")
        cboDodavatelBarcode.Items.Add(-1, "<vyberte sloupec>")
        cboPrefix.Items.Add(-1, "<bez prefixu>")
        cboMnozstvivBaleni.Items.Add(-1, "<vždy 1.0>")

        ' Setting SelectedIndex to 0 after each add keeps the sentinel selected, so the user must
        ' pick every column explicitly.
        For Each item In Cols
            cbo_CisloSkupiny.Items.Add(item, item)
            cbo_CisloSkupiny.SelectedIndex = 0
            cbo_Vyrobce.Items.Add(item, item)
            cbo_Vyrobce.SelectedIndex = 0
            cboObjednaciKodZnacka.Items.Add(item, item)
            cboObjednaciKodZnacka.SelectedIndex = 0

            cboObjednaciKod.Items.Add(item, item)
            cboObjednaciKod.SelectedIndex = 0

            cboDodavatelNazev.Items.Add(item, item)
            cboDodavatelNazev.SelectedIndex = 0
            cboDodavatelBarcode.Items.Add(item, item)
            cboDodavatelBarcode.SelectedIndex = 0
            cboPrefix.Items.Add(item, item)
            cboPrefix.SelectedIndex = 0
            cboMnozstvivBaleni.Items.Add(item, item)
            cboMnozstvivBaleni.SelectedIndex = 0
        Next
    End Sub

    ''' <summary>
    ''' A negative DataValue on the supplier combo means no supplier is chosen. Otherwise the UI is
    ''' locked before the import runs synchronously.
    ''' </summary>
    Private Sub Start()
        If cboDodavatel.SelectedItem.DataValue < 0 Then
            Ixleza.Controls.UI.MsgboxTranslated("Není vybrán dodavatel.", MsgBoxStyle.Information, Nothing, "")
            Return
        End If

        Started = True
        SetTlacitka()

        StartTHR()

    End Sub

    ''' <summary>
    ''' Checks run in order and stop at the first failure, focusing the control to fix. Fewer than
    ''' two items in cbo_CisloSkupiny means only the sentinel exists, so no columns were loaded.
    ''' </summary>
    Private Function ValidateImport() As Boolean
        'Compulsory minimal checks set
        If CtlDataSource1.File.Length = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated("Není vybrán soubor k importu", MsgBoxStyle.Exclamation, Nothing, "")
            CtlDataSource1.Focus()
            Return False
        End If

        If cbo_CisloSkupiny.Items.Count < 2 Then
            Ixleza.Controls.UI.MsgboxTranslated("Databáze neobsahuje potřebné sloupce", MsgBoxStyle.Exclamation, Nothing, "")
            CtlDataSource1.Focus()
            Return False
        End If

        ' Val of a column name such as "Kod" gives 0, so only the sentinel's -1 matches here.
        If Val(cbo_CisloSkupiny.SelectedItem.DataValue & "") = -1 Then
            Ixleza.Controls.UI.MsgboxTranslated("Zvolte číslo skupiny", MsgBoxStyle.Exclamation, Nothing, "")
            cbo_CisloSkupiny.Focus()
            Return False
        End If

        If Val(cbo_Vyrobce.SelectedItem.DataValue & "") = -1 Then
            Ixleza.Controls.UI.MsgboxTranslated("Zvolte výrobce/značku", MsgBoxStyle.Exclamation, Nothing, "")
            cbo_Vyrobce.Focus()
            Return False
        End If

        If Val(cboObjednaciKod.SelectedItem.DataValue & "") = -1 Then
            Ixleza.Controls.UI.MsgboxTranslated("Zvolte číslo dodavatele (objednací kód)", MsgBoxStyle.Exclamation, Nothing, "")
            cboObjednaciKod.Focus()
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' The session is created first because every later step is keyed by IDImportSession. A stop
    ''' jumps to the xxx label, which skips the remaining steps but still clears the differential
    ''' data and ends the session. The Finally block closes the source on every path.
    ''' </summary>
    Private Sub StartTHR()

        Try
            Dim SoucetCen As Double
            Dim IDImportSession As Integer
            Dim i As Integer
            Dim sVyrobcePNEUnSkupiny As String
            Dim sVyrobce As String
            Dim sProduktDoplnek As String
            Dim sObjednaciKodZnacka As String
            Dim sObjednaciKodDodavatele As String
            Dim sDodavatelNazev As String
            Dim sEAN As String
            Dim sPrefix As String
            Dim iRownocennost As Double

            Dim result As Core.NETCore.Import.ImportResult
            Dim ErrMess As String


            'Založení záznamu o konci importu
            IDImportSession = ImportSessions.CreateSession("Import minicrossu", "", CtlDataSource1.File)

            txtResults.Text = ""
            txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm:ss") & vbNewLine & _
                                "Zahájení importu číslo: " & IDImportSession & vbNewLine)
            ' Each DoEvents repaints the log and lets pending clicks, including Stop, be handled
            ' while the import keeps the UI thread busy.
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

            sVyrobcePNEUnSkupiny = ""
            ErrMess = ""
            SoucetCen = 0
            sVyrobce = ""
            sProduktDoplnek = ""
            sEAN = ""
            sDodavatelNazev = ""
            sPrefix = ""
            iRownocennost = 1.0
            i = 0


            ' Reopens the source so Data is read from its first row.
            CtlDataSource1.Reopen()

            ' Switches to the results tab so the log is visible during the run.
            tbImport.Tabs(1).Selected = True

            txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm:ss") & " : Zahájen import diferenční databáze" & vbNewLine)
            Application.DoEvents()

            While CtlDataSource1.Data.Read

                ' Checked before each row, so a stop takes effect only after the current row is
                ' written.
                If Stopped Then
                    Stopped = False
                    Started = False
                    GoTo xxx
                End If

                ' Fields are read by the mapped column name; appending "" turns a null field into
                ' an empty string before Trim.
                sVyrobcePNEUnSkupiny = Trim(CtlDataSource1.Data(cbo_CisloSkupiny.SelectedItem.DisplayText) & "")
                ' For example, "AB 12" becomes "AB12"; all spaces are removed, not just the ends.
                If chkOdstranitMezery.Checked Then
                    sVyrobcePNEUnSkupiny = Replace(sVyrobcePNEUnSkupiny, " ", "")
                End If
                sVyrobce = Trim(CtlDataSource1.Data(cbo_Vyrobce.SelectedItem.DisplayText) & "")

                ' When checked, the group value, after any space removal, is reused as the
                ' supplier order code, and the mapped order-code column is not read. Only the
                ' other branch passes through CorrectSQLString, and it is not trimmed.
                If chkImportivatMinicrossStejny.Checked Then
                    sObjednaciKodDodavatele = sVyrobcePNEUnSkupiny
                Else
                    sObjednaciKodDodavatele = Core.NETCore.Database.CorrectSQLString(CtlDataSource1.Data(cboObjednaciKod.SelectedItem.DisplayText) & "")
                End If

                ' Optional columns share one pattern: the sentinel gives a default, and any other
                ' selection reads that column.
                If Val(cboObjednaciKodZnacka.SelectedItem.DataValue & "") = -1 Then
                    sObjednaciKodZnacka = ""
                Else
                    sObjednaciKodZnacka = Trim(CtlDataSource1.Data(cboObjednaciKodZnacka.SelectedItem.DisplayText) & "")
                End If

                If Val(cboPrefix.SelectedItem.DataValue & "") = -1 Then
                    sPrefix = ""
                Else
                    sPrefix = Trim(CtlDataSource1.Data(cboPrefix.SelectedItem.DisplayText) & "")
                End If

                ' Pack quantity defaults to 1.0 when unmapped; a mapped value is converted by
                ' cSysnum.
                If Val(cboMnozstvivBaleni.SelectedItem.DataValue & "") = -1 Then
                    iRownocennost = 1.0
                Else
                    iRownocennost = Core.NETCore.Database.cSysnum(CtlDataSource1.Data(cboMnozstvivBaleni.SelectedItem.DisplayText) & "")
                End If

                If Val(cboDodavatelNazev.SelectedItem.DataValue & "") = -1 Then
                    sDodavatelNazev = ""
                Else
                    sDodavatelNazev = Trim(CtlDataSource1.Data(cboDodavatelNazev.SelectedItem.DisplayText) & "")
                End If

                If Val(cboDodavatelBarcode.SelectedItem.DataValue & "") = -1 Then
                    sEAN = ""
                Else
                    sEAN = Trim(CtlDataSource1.Data(cboDodavatelBarcode.SelectedItem.DisplayText) & "")
                End If

                'Zápis do diferenž.databáze
                DifferencialDatabase.InsertImportRow(IDImportSession, sVyrobcePNEUnSkupiny, "", _
                                                    sVyrobce, "", "", "", "", "", "", -1, SoucetCen, sObjednaciKodDodavatele, False, sObjednaciKodZnacka, sDodavatelNazev, sEAN, iRownocennost, sPrefix, 0, "")

                ' i counts the rows already written, so the first row shows "0 z N". It is
                ' incremented only after the progress update.
                SetProgress(CtlDataSource1.DataRowsCount, i, "Import diferenční databáze (" & i & " z " & CtlDataSource1.DataRowsCount & ")...")
                i = i + 1
            End While

            txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm:ss") & " : Ukončen import diferenční databáze" & vbNewLine)
            Application.DoEvents()
            txtResults.AppendText("---------------------------------------------------------------------" & vbNewLine)
            Application.DoEvents()

            ' After the row loop, the remaining steps share a fixed scale of 15; the values 1, 7
            ' and 8 only place each step on that scale.
            Dim MaxProgressValue As Integer = 15


            'Vytvoření diferenčního dokumentu
            SetProgress(MaxProgressValue, 1, "Vytváření diferenční databáze...")
            ' Builds the differential database from the rows just inserted for this session.
            DifferencialDatabase.CreateDifferentialDatabase(IDImportSession)
            txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm:ss") & " : Diferenční databáze vytvořena." & vbNewLine)
            Application.DoEvents()
            txtResults.AppendText("---------------------------------------------------------------------" & vbNewLine)
            Application.DoEvents()

            'Export diferenčního dokumentu
            SetProgress(MaxProgressValue, 1, "Export diferenční databáze...")
            ' Export happens only when chkExportDiff is checked; otherwise the step only updates
            ' the progress text.
            If chkExportDiff.Checked Then DifferencialDatabase.ExportDifferentialDatabase(IDImportSession)

            ' A stop at this point skips both converter steps and goes straight to cleanup.
            If Stopped Then
                Stopped = False
                Started = False
                GoTo xxx
            End If

            'Doplnění převodníku dodavatele
            SetProgress(MaxProgressValue, 7, "Vytváření převodníku dodavatele: " & cboDodavatel.Text & "...")
            ' Create runs before update, both for the selected supplier and with the chkOverene
            ' choice. Each result is logged as OK with RowsAffected or as ErrText, and a failed
            ' result does not stop the next step.
            result = Core.NETCore.Import.Minicross.CreateByImportDifferentialDatabase(IDImportSession, cboDodavatel.SelectedItem.DataValue, chkOverene.Checked)
            txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm:ss") & " : Doplnění převodníku dodavatele : " & IIf(result.OK, "...OK (" & result.RowsAffected & " záznamů)", "Chyba: " & result.ErrText) & vbNewLine)
            Application.DoEvents()

            'Aktualizace převodníku dodavatele
            SetProgress(MaxProgressValue, 8, "Aktualizace převodníku dodavatele: " & cboDodavatel.Text & "...")
            result = Core.NETCore.Import.Minicross.UpdateByImportDifferentialDatabase(IDImportSession, cboDodavatel.SelectedItem.DataValue, chkOverene.Checked)
            txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm:ss") & " : Aktualizace převodníku dodavatele : " & IIf(result.OK, "...OK (" & result.RowsAffected & " záznamů)", "Chyba: " & result.ErrText) & vbNewLine)
            Application.DoEvents()
            txtResults.AppendText("---------------------------------------------------------------------" & vbNewLine)
            Application.DoEvents()


            If Stopped Then
                Stopped = False
                Started = False
                GoTo xxx
            End If

            ' Resets the flags when Stop was clicked after the previous check; the code falls
            ' through into the same cleanup anyway.
            If Stopped Then
                Stopped = False
                Started = False
            End If


' The normal path and every stop path meet here, so cleanup and ending the session run after a
' stop too.
xxx:
            'Odstranění důmpingu diferenč.databáze
            SetProgress(1, 1, "Odstranění diferenční databáze...")

            ' Removes this session's rows from the differential database.
            DifferencialDatabase.ClearDifferentialDatabase(IDImportSession)

            txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm:ss") & " : Odstranění diferenční databáze." & vbNewLine)
            Application.DoEvents()
            txtResults.AppendText("---------------------------------------------------------------------" & vbNewLine)
            Application.DoEvents()

            'Ukončení importu
            ImportSessions.EndSession(IDImportSession, txtResults.Text)

            txtResults.AppendText("---------------------------------------------------------------------" & vbNewLine)
            Application.DoEvents()
            txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm:ss") & " : Import číslo " & IDImportSession & " je ukončen." & vbNewLine)
            Application.DoEvents()


            Started = False
            Stopped = False

            'Nastaveni ui
            SetProgress()
            Application.DoEvents()
            SetTlacitka()
            ' Start stays disabled after a completed run, although SetTlacitka just enabled it.
            ' The next call to SetTlacitka, for example from toggling
            ' chkImportivatMinicrossStejny, enables it again.
            BtnStart.Enabled = False

        Catch ex As Exception
            ' On an exception the flags are reset and the UI is unlocked; EndSession is not called
            ' on this path.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod())
            Started = False
            Stopped = False
            SetProgress()
            SetTlacitka()
        Finally
            ' Runs on every exit, normal, stopped or failed: closes the source, then calls
            ' ClearDifferentialDatabase with -1.
            CtlDataSource1.Close()
            Core.NETCore.Import.DifferencialDatabase.ClearDifferentialDatabase(-1)
        End Try

    End Sub

    ''' <summary>
    ''' Hides the progress bar and its label when no import is running.
    ''' </summary>
    Private Sub SetProgress()
        UltraProgressBar1.Visible = False
        lblImportInfo.Visible = False
    End Sub
    ''' <summary>
    ''' Shows progress on a Max-based scale with a status text, then pumps messages so the change is
    ''' painted mid-import.
    ''' </summary>
    Private Sub SetProgress(ByVal Max As Integer, ByVal Value As Integer, ByVal Text As String)
        UltraProgressBar1.Visible = True
        lblImportInfo.Visible = True
        lblImportInfo.Text = Text
        UltraProgressBar1.Maximum = Max
        UltraProgressBar1.Value = Value
        Application.DoEvents()
    End Sub

    Private Sub BtnControl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStart.Click
        ' Validation runs on every click before the Started check, so the mapping is checked even
        ' when no import will start.
        If Not ValidateImport() Then Exit Sub
        If Not Started Then
            Start()
        End If
    End Sub


    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        ' Only sets the flag; the running import acts on it at its next checkpoint.
        Stopped = True
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Cancel is disabled by SetTlacitka while an import runs, so the form cannot be closed
        ' this way mid-import.
        Me.Close()
    End Sub


    ''' <summary>
    ''' Like the other CheckedChanged handlers below, this only recomputes button states.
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
    ''' Find opens a supplier picker and exits when it returns 0 or less; otherwise it reloads the
    ''' list with that ID. Refresh reloads with -1, and Edit opens the settings of the selected
    ''' supplier.
    ''' </summary>
    Private Sub cboDodavatel_EditorButtonClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles cboDodavatel.EditorButtonClick
        Try
            If e.Button.Key = "Find" Then
                Dim ID As Integer
                ID = Core.NETCore.Produkty.UI.GetNew.VyberDodavatele("")
                If ID <= 0 Then Exit Sub
                Core.NETCore.Partneri.Dodavatel.UI.GetList_Dodavatele(cboDodavatel, ID, True, True)
            ElseIf e.Button.Key = "Refresh" Then
                Core.NETCore.Partneri.Dodavatel.UI.GetList_Dodavatele(cboDodavatel, -1, True, True)
            ElseIf e.Button.Key = "Edit" Then
                Core.NETCore.Partneri.Partner.GetNew.ShowSetting_Supplier(CInt(cboDodavatel.SelectedItem.DataValue))
            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub chkAktualizovatPevneCeny_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Button and panel enabling depends only on Started; no checkbox state is read.
    ''' </summary>
    Private Sub SetTlacitka()
        If Started Then
            BtnStart.Enabled = False
            btnCancel.Enabled = False
            CtlDataSource1.Enabled = False
            UltraTabPageControl1.Enabled = False
            btnStop.Enabled = True
        Else
            BtnStart.Enabled = True
            btnCancel.Enabled = True
            CtlDataSource1.Enabled = True
            UltraTabPageControl1.Enabled = True
            btnStop.Enabled = False
        End If
    End Sub

    Private Sub cbo_JednotnySortiment_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Returns early until the constructor finishes, and does nothing once loaded.
        If Not Loaded Then Return
    End Sub
    Private Sub cbo_JednotnyProduktPodskupina_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not Loaded Then Return
    End Sub

    Private Sub chkImportovatMinicross_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetTlacitka()
    End Sub

    Private Sub chkImportivatMinicrossStejny_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkImportivatMinicrossStejny.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub chkJenVybranyRegCenik_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        SetTlacitka()
    End Sub

    Private Sub btnZpet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Returns to the first tab, the one StartTHR leaves when it switches to the results tab.
        tbImport.Tabs(0).Selected = True
    End Sub


End Class
