' Imports a supplier's price list from a file the user picks, with the columns for order code,
' purchase price, brand, name and prefix mapped by the user. StartTHR runs on the UI thread and
' writes each source row into a differential database under a new import session. It then builds
' the differential data for the chosen supplier, fills the supplier price list from it, clears the
' differential data and closes the session with the log text. Application.DoEvents calls keep the
' form responsive, so a Stop click sets the shared Stopped flag, which is checked between rows and
' between phases.
Imports System.IO
Imports Core.NETCore
Imports Core

Public Class frmPriceListEPImport

    Private Loaded As Boolean = False
    ''' <summary>
    ''' Started is true while an import runs and drives SetTlacitka; Stopped is raised by btnStop
    ''' and cleared whenever a check acts on it, so it never carries over into a later run.
    ''' </summary>
    Private Started As Boolean = False
    Private Stopped As Boolean = False
    ''' <summary>
    ''' Fills the supplier combo with IDDodavatel preselected, then hides the progress display and
    ''' puts the buttons into the idle state.
    ''' </summary>
    Public Sub New(ByVal IDDodavatel As Integer)

        ' Tento hovor je vyžadován návrhářem.
        InitializeComponent()

        ' Přidejte jakýkoli inicializační kód po volání InitializeComponent().
        NETCore.Partneri.Dodavatel.UI.GetList_Dodavatele(cboDodavatel, IDDodavatel, True, True)
        Loaded = True

        SetProgress()
        SetTlacitka()
    End Sub
    ''' <summary>
    ''' Rebuilds every mapping combo from the data source's column names; each item's value and text
    ''' are the column name itself.
    ''' </summary>
    Private Sub CtlDataSource1_PopulateColumns(ByVal Cols As Collection) Handles CtlDataSource1.PopulateColumns
        cboDodavatelCena.Items.Clear()
        cboPrefix.Items.Clear()
        cboObjednaciKodZnacka.Items.Clear()
        cboObjednaciKod.Items.Clear()
        cboNazev.Items.Clear()

        ' The -1 value marks "no column"; ValidateImport rejects it for order code and price,
        ' while brand, name and prefix treat it as "leave empty".
        cboObjednaciKodZnacka.Items.Add(-1, "<bez výrobce/značky>")
        cboObjednaciKod.Items.Add(-1, "<vyberte sloupec>")
        cboDodavatelCena.Items.Add(-1, "<vyberte sloupec>")
        cboNazev.Items.Add(-1, "<vyberte sloupec>")
        cboPrefix.Items.Add(-1, "<bez prefixu>")

        For Each col As String In Cols
            cboObjednaciKodZnacka.Items.Add(col, col)
            ' Resetting to index 0 on every pass leaves each combo on its -1 placeholder; with no
            ' columns the index is never set here.
            cboObjednaciKodZnacka.SelectedIndex = 0

            cboObjednaciKod.Items.Add(col, col)
            cboObjednaciKod.SelectedIndex = 0

            cboDodavatelCena.Items.Add(col, col)
            cboDodavatelCena.SelectedIndex = 0

            cboNazev.Items.Add(col, col)
            cboNazev.SelectedIndex = 0

            cboPrefix.Items.Add(col, col)
            cboPrefix.SelectedIndex = 0
        Next
    End Sub
    Private Sub Start()

        ' A negative value means no supplier is chosen, and the import does not start.
        If cboDodavatel.SelectedItem.DataValue < 0 Then
            Ixleza.Controls.UI.MsgboxTranslated("Není vybrán dodavatel.", MsgBoxStyle.Information, Nothing, "")
            Return
        End If

        Started = True
        SetTlacitka()
        StartTHR()

    End Sub
    Private Function ValidateImport() As Boolean

        If CtlDataSource1.File.Length = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated("Není vybrán soubor k importu", MsgBoxStyle.Exclamation, Nothing, "")
            CtlDataSource1.Focus()
            Return False
        End If


        ' Two items are needed because the first is always the placeholder, so fewer means the
        ' source produced no columns.
        If cboObjednaciKod.Items.Count < 2 Then
            Ixleza.Controls.UI.MsgboxTranslated("Databáze neobsahuje potřebné sloupce", MsgBoxStyle.Exclamation, Nothing, "")
            CtlDataSource1.Focus()
            Return False
        End If

        If Val(cboObjednaciKod.SelectedItem.DataValue & "") = -1 Then
            Ixleza.Controls.UI.MsgboxTranslated("Zvolte objednací kód", MsgBoxStyle.Exclamation, Nothing, "")
            cboObjednaciKod.Focus()
            Return False
        End If

        If Val(cboDodavatelCena.SelectedItem.DataValue & "") = -1 Then
            Ixleza.Controls.UI.MsgboxTranslated("Zvolte nákupní cenu", MsgBoxStyle.Exclamation, Nothing, "")
            cboDodavatelCena.Focus()
            Return False
        End If

        Return True


    End Function


    ''' <summary>
    ''' Any exception is reported and the flags reset, and the Finally block always clears the
    ''' differential data with -1 and closes the data source.
    ''' </summary>
    Private Sub StartTHR()
        Dim IDRecord As Double
        Dim IDHIST As Integer
        Dim ImportResult As Import.ImportResult
        Dim ii As Integer
        Try
            ' The returned session number tags every inserted row and every later phase call, and
            ' closes the session at the end.
            IDHIST = Import.ImportSessions.CreateSession("Import skupin produktů (zrychlený)", "", CtlDataSource1.File)


            txtResults.Text = ""
            txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm:ss") & vbNewLine & "Zahájení importu číslo: " & IDHIST & vbNewLine)
            ' Each DoEvents repaints the log and lets a pending Stop click be processed before the
            ' next step.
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

            IDRecord = 0
            Dim ObjednaciKodImp As String = ""
            Dim ObjednaciKodZnackaImp As String = ""
            Dim ObjednaciKodPrefixImp As String = ""
            Dim NazevENGImp As String = ""

            ii = 0
            'importuji diferencialni databazi 
            CtlDataSource1.Reopen()

            tbImport.Tabs(1).Selected = True


            txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm:ss") & " : " & "Zahájen import diferenční databáze" & vbNewLine)
            Application.DoEvents()

            While CtlDataSource1.Data.Read
                ' On a stop, control jumps to NoImport, so the differential data is still cleared
                ' and the session still ended.
                If Stopped Then Stopped = False : Started = False : GoTo NoImport

                ' The order code is passed through Database.CorrectSQLString and is not trimmed;
                ' the optional fields below are trimmed only.
                ObjednaciKodImp = Database.CorrectSQLString(CtlDataSource1.Data.Item(cboObjednaciKod.SelectedItem.DisplayText) & "")

                If Val(cboObjednaciKodZnacka.SelectedItem.DataValue & "") <> -1 Then
                    ObjednaciKodZnackaImp = Trim(CtlDataSource1.Data.Item(cboObjednaciKodZnacka.SelectedItem.DisplayText) & "")
                Else
                    ObjednaciKodZnackaImp = ""
                End If

                If Val(cboPrefix.SelectedItem.DataValue & "") <> -1 Then
                    ObjednaciKodPrefixImp = Trim(CtlDataSource1.Data.Item(cboPrefix.SelectedItem.DisplayText) & "")
                Else
                    ObjednaciKodPrefixImp = ""
                End If

                If Val(cboNazev.SelectedItem.DataValue & "") <> -1 Then
                    NazevENGImp = Trim(CtlDataSource1.Data.Item(cboNazev.SelectedItem.DisplayText) & "")
                Else
                    NazevENGImp = ""
                End If

                'dodavatelska cena
                IDRecord = Database.cSysnum(CtlDataSource1.Data.Item(cboDodavatelCena.SelectedItem.DisplayText) & "")

                Import.DifferencialDatabase.InsertImportRow(IDHIST, "", "", "", "", "", "", "", "", "", -1, IDRecord,
                                                            ObjednaciKodImp, True, ObjednaciKodZnackaImp, NazevENGImp, "", 0, ObjednaciKodPrefixImp, 1, "")

                ' Progress is shown before ii is incremented, so with 100 rows the label runs "(0
                ' z 100)" to "(99 z 100)" and the bar never reaches its maximum.
                SetProgress(CtlDataSource1.DataRowsCount, ii, "Import diferenční databáze (" & ii & " z " & CtlDataSource1.DataRowsCount & ")...")
                ii = ii + 1

            End While


            txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm:ss") & " : " & "Ukončen import diferenční databáze" & vbNewLine)
            Application.DoEvents()


            txtResults.AppendText("---------------------------------------------------------------------" & vbNewLine)
            Application.DoEvents()

            ' After the row loop the bar is scaled to 15 steps: differential creation shows 1 of
            ' 15 and the price-list phase 9 of 15.
            Dim Phase As Integer = 15
            'Vytvořím diferenciální databázi
            If Stopped Then Stopped = False : Started = False : GoTo NoImport
            SetProgress(Phase, 1, "Vytváření diferenční databáze...")
            ' Must run after every row has been inserted, because it works on the whole session
            ' for the selected supplier.
            Import.DifferencialDatabase.CreateDifferentialDatabaseByMinicross(IDHIST, cboDodavatel.SelectedItem.DataValue)
            txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm:ss") & " : " & "Diferenční databáze vytvořena." & vbNewLine)
            Application.DoEvents()

            txtResults.AppendText("---------------------------------------------------------------------" & vbNewLine)
            Application.DoEvents()

            'nove produkty
            If Stopped Then Stopped = False : Started = False : GoTo NoImport
            SetProgress(Phase, 9, "Vytváření ceníku dodavatele: " & cboDodavatel.Text & "...")
            ImportResult = Import.CenikDodavateleEP.CreateByImportDifferentialDatabase(IDHIST, cboDodavatel.SelectedItem.DataValue)
            ' The log line shows RowsAffected on success, or ErrText when ImportResult.OK is
            ' false.
            txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm:ss") & " : " & "Doplnění ceníku dodavatele : " & IIf(ImportResult.OK, "...OK" & " (" & ImportResult.RowsAffected & " záznamů)", "Chyba: " & ImportResult.ErrText) & vbNewLine)
            Application.DoEvents()
            If Stopped Then Stopped = False : Started = False : GoTo NoImport


' Both the normal path and every stop jump meet here for cleanup.
NoImport:

            'Odstraním diferenční databázi
            SetProgress(1, 1, "Odstranění diferenční databáze...")
            Import.DifferencialDatabase.ClearDifferentialDatabase(IDHIST)
            txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm:ss") & " : " & "Odstranění diferenční databáze." & vbNewLine)
            Application.DoEvents()

            txtResults.AppendText("---------------------------------------------------------------------" & vbNewLine)
            Application.DoEvents()

            ' EndSession receives the log as it stands now, so the lines appended after this call
            ' are not part of it.
            Import.ImportSessions.EndSession(IDHIST, txtResults.Text)
            txtResults.AppendText("---------------------------------------------------------------------" & vbNewLine)
            Application.DoEvents()
            txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm:ss") & " : " & "Import číslo " & IDHIST & " je ukončen." & vbNewLine)
            Application.DoEvents()


            Started = False
            Stopped = False

            SetProgress()
            Application.DoEvents()
            SetTlacitka()
            ' The start button stays disabled after a completed run, even though SetTlacitka has
            ' just enabled it.
            BtnStart.Enabled = False
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
            Started = False
            Stopped = False
            SetProgress()
            SetTlacitka()
        Finally
            Import.DifferencialDatabase.ClearDifferentialDatabase(-1)
            CtlDataSource1.Close()
        End Try
    End Sub
    ''' <summary>
    ''' The parameterless overload hides the progress bar and label and is used for the idle state.
    ''' </summary>
    Private Sub SetProgress()
        UltraProgressBar1.Visible = False
        lblImportInfo.Visible = False
    End Sub
    ''' <summary>
    ''' Max is set before Value, and DoEvents lets the new text and position paint during the long
    ''' loop.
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


        ' Validation runs first, and the Started check stops a second run while one is in
        ' progress.
        If ValidateImport() = False Then Exit Sub

        If Not Started Then
            Start()
        End If
    End Sub
    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        ' Only raises the flag; the running import notices it at its next check, after a DoEvents
        ' has let this click through.
        Stopped = True
    End Sub


    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub cboDodavatel_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles cboDodavatel.EditorButtonClick

        Try
            ' Find reloads the list with the chosen supplier when a positive ID comes back,
            ' Refresh reloads it with nothing preselected, and Edit opens the settings of the
            ' current supplier.
            If e.Button.Key = "Find" Then
                Dim Found As Integer = Produkty.UI.GetNew.VyberDodavatele("")

                If Found > 0 Then
                    NETCore.Partneri.Dodavatel.UI.GetList_Dodavatele(cboDodavatel, Found, True, True)
                End If
            ElseIf e.Button.Key = "Refresh" Then
                NETCore.Partneri.Dodavatel.UI.GetList_Dodavatele(cboDodavatel, -1, True, True)
            ElseIf e.Button.Key = "Edit" Then
                NETCore.Partneri.Partner.GetNew.ShowSetting_Supplier(cboDodavatel.SelectedItem.DataValue)
            End If
        Catch ex As Exception
            ' Errors are reported and then dropped, so the form stays open.
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
            Return
        End Try
    End Sub

    Private Sub SetTlacitka()
        ' While running, only Stop is usable; the source, the first tab page, Start and Cancel are
        ' locked so the mapping cannot change mid-import.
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

    Private Sub cboDodavatel_ValueChanged(sender As Object, e As EventArgs) Handles cboDodavatel.ValueChanged

    End Sub
End Class
