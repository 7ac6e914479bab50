' Imports product replacement pairs from a chosen data source in two phases. First, each source
' row is read through the columns the user mapped in the combo boxes and batched into a
' differential database under a new import session. Then the replacements are created from that
' session's rows in one call. The Start button validates the mapping and runs the whole import on
' the UI thread, with Application.DoEvents keeping the window responsive so the Stop button can
' raise a flag that the read loop polls. Started and Stopped are shared by the button handlers,
' SetTlacitka and the import, and the text log is stored with the session when it ends.
Imports Core.NETCore
Imports Core.NETCore.Import
Imports Core.NETCore.UI

Public Class Import_Zameny

#Region "Private declarations"
    ''' <summary>
    ''' True while an import runs; SetTlacitka reads it to disable Start, Cancel and the source
    ''' controls, and the Start handler checks it before calling Start.
    ''' </summary>
    Dim Started As Boolean = False 'ujistime se ze nemuzeme spustit druhe vlakno
    ''' <summary>
    ''' Set by the Stop button and polled twice per row in StartTHR's read loop; a stop skips the
    ''' commit and the replacement creation, and the flag is reset before StartTHR returns.
    ''' </summary>
    Dim Stopped As Boolean = False
    Dim Loaded As Boolean = False
#End Region

    ''' <summary>
    ''' Rebuilds the five mapping combos whenever the data source reports its columns. Each combo
    ''' first gets a placeholder with value -1, which ValidateImport rejects, then one item per
    ''' column whose value and text are the column name; StartTHR later reads fields by that text.
    ''' Index 0 is reselected after each add, so the combos start on the placeholder. With no
    ''' columns, only the placeholder is added and nothing is selected.
    ''' </summary>
    Private Sub CtlDataSource1_PopulateColumns(ByVal Cols As Microsoft.VisualBasic.Collection) Handles CtlDataSource1.PopulateColumns
        cbo_CisloSkupiny.Items.Clear()
        cbo_Vyrobce.Items.Clear()
        cbo_CisloSkupiny_Zamena.Items.Clear()
        cbo_Vyrobce_Zamena.Items.Clear()
        cbo_Poznamka.Items.Clear()
        cbo_CisloSkupiny.Items.Add(-1, "<vyberte sloupec>")
        cbo_Vyrobce.Items.Add(-1, "<vyberte sloupec>")
        cbo_CisloSkupiny_Zamena.Items.Add(-1, "<vyberte sloupec>")
        cbo_Vyrobce_Zamena.Items.Add(-1, "<vyberte sloupec>")
        cbo_Poznamka.Items.Add(-1, "<vyberte sloupec>")
        Dim strName As String
        For Each strName In Cols
            cbo_CisloSkupiny.Items.Add(strName, strName)
            cbo_CisloSkupiny.SelectedIndex = 0
            cbo_Vyrobce.Items.Add(strName, strName)
            cbo_Vyrobce.SelectedIndex = 0
            cbo_CisloSkupiny_Zamena.Items.Add(strName, strName)
            cbo_CisloSkupiny_Zamena.SelectedIndex = 0
            cbo_Vyrobce_Zamena.Items.Add(strName, strName)
            cbo_Vyrobce_Zamena.SelectedIndex = 0
            cbo_Poznamka.Items.Add(strName, strName)
            cbo_Poznamka.SelectedIndex = 0
        Next
    End Sub

    ''' <summary>
    ''' Marks the import as running and disables the controls, then runs the import synchronously;
    ''' StartTHR resets Started on both the normal and the error path.
    ''' </summary>
    Private Sub Start()
        Started = True
        SetTlacitka()
        StartTHR()
    End Sub

    ''' <summary>
    ''' Checks preconditions in order and stops at the first failure, showing a localized message
    ''' and focusing the related control. A file must be chosen, columns must have been loaded, and
    ''' all four required mappings must differ from the placeholder; the note column is optional.
    ''' Val turns a column name not starting with digits into 0, so only the placeholder yields -1.
    ''' </summary>
    Private Function ValidateImport() As Boolean
        If CtlDataSource1.File.Length = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(805), MsgBoxStyle.Exclamation, Nothing, "")
            CtlDataSource1.Focus()
            Return False
        End If

        ' Two or more items are needed because the placeholder alone means no columns were read
        ' from the source.
        If Me.cbo_CisloSkupiny.Items.Count < 2 Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(806), MsgBoxStyle.Exclamation, Nothing, "")
            CtlDataSource1.Focus()
            Return False
        End If

        If Val(cbo_CisloSkupiny.SelectedItem.DataValue & "") = -1 Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(807), MsgBoxStyle.Exclamation, Nothing, "")
            cbo_CisloSkupiny.Focus()
            Return False
        End If

        If Val(cbo_Vyrobce.SelectedItem.DataValue & "") = -1 Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(808), MsgBoxStyle.Exclamation, Nothing, "")
            cbo_Vyrobce.Focus()
            Return False
        End If

        ' The replacement group number reuses message 807 and the replacement manufacturer reuses
        ' 808, the same texts as the original columns.
        If Val(cbo_CisloSkupiny_Zamena.SelectedItem.DataValue & "") = -1 Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(807), MsgBoxStyle.Exclamation, Nothing, "")
            cbo_CisloSkupiny_Zamena.Focus()
            Return False
        End If

        If Val(cbo_Vyrobce_Zamena.SelectedItem.DataValue & "") = -1 Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(808), MsgBoxStyle.Exclamation, Nothing, "")
            cbo_Vyrobce_Zamena.Focus()
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Vytvoří novou session, začne plnit diferenciální databázi.
    ''' </summary>
    Private Sub StartTHR()
        ' Stays 0 if CreateSession throws; SessionOpen then keeps the Catch block from ending a
        ' session that was never created.
        Dim lngImportSession As Integer
        Dim SessionOpen As Boolean = False
        Try
            'vytvorim jeste noveho importu
            lngImportSession = ImportSessions.CreateSession("Import záměn (náhrad)", "", CtlDataSource1.File)
            ' Set only once the session exists, so the error path knows whether EndSession must be
            ' called.
            SessionOpen = True

            'vytvorim dbc pro cely modul 
            Dim Batch As New DifferencialDatabase.InsertBatch(50)

            ' The log is cleared because its full text is saved with the session by EndSession
            ' later.
            txtResults.Text = ""
            txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm:ss") & vbNewLine & "Zahájení importu číslo: " & lngImportSession & vbNewLine)
            Application.DoEvents()

            txtResults.AppendText("Importovaný soubor: " & CtlDataSource1.File & vbNewLine)
            Application.DoEvents()

            txtResults.AppendText("Specifické pro dodavatele: NE" & vbNewLine)
            Application.DoEvents()

            txtResults.AppendText("---------------------------------------------------------------------" & vbNewLine)
            Application.DoEvents()


            txtResults.AppendText("---------------------------------------------------------------------" & vbNewLine)
            Application.DoEvents()


            'Všechny proměnné potřebné k plnění
            Dim strCisSkup As String = ""

            Dim strCisSkupZamena As String = ""

            Dim StrVyrobce As String = ""
            Dim StrVyrobceZamena As String = ""
            Dim strPoznamka As String = ""
            ' Zero-based count of rows processed so far, used only for the progress bar and its "x
            ' z y" text.
            Dim intIndex As Integer = 0

            'načteme si data
            CtlDataSource1.Reopen()

            'Nejprve naimportujeme Nahrazované produkty
            'musí se naimportovat pro všechny, aby se při přidávání záměn našla
            'Všechny produkty v databázi produktů (Přijaté faktury a nákupní ceny)

            tbImport.Tabs(1).Selected = True

            txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm:ss") & " : Zahájen import diferenční databáze" & vbNewLine)
            Application.DoEvents()

            ' Each source row becomes one batch row. Fields are fetched by the column name shown
            ' in each mapping combo and then trimmed, and appending an empty string turns null
            ' fields into empty text.
            Do While CtlDataSource1.Data.Read

                ' Stop is checked before the fields are read and again after the row is added, so
                ' a stop request takes effect within one row.
                If Stopped = True Then Exit Do

                strCisSkup = Trim(CtlDataSource1.Data(cbo_CisloSkupiny.SelectedItem.DisplayText) & "")
                'odstraneni mezer
                If Me.chkOdstranitMezery.Checked = True Then
                    ' With the remove-spaces option, inner spaces go too: " AB 12 " becomes
                    ' "AB12". Manufacturer values are only trimmed.
                    strCisSkup = Replace(strCisSkup, " ", "")
                End If


                StrVyrobce = Trim(CtlDataSource1.Data(cbo_Vyrobce.SelectedItem.DisplayText) & "")


                strCisSkupZamena = Trim(CtlDataSource1.Data(cbo_CisloSkupiny_Zamena.SelectedItem.DisplayText) & "")
                'odstraneni mezer
                If Me.chkOdstranitMezery.Checked = True Then
                    strCisSkupZamena = Replace(strCisSkupZamena, " ", "")
                End If

                StrVyrobceZamena = Trim(CtlDataSource1.Data(cbo_Vyrobce_Zamena.SelectedItem.DisplayText) & "")


                ' Index 0 is the placeholder, so a note is read only when a column is mapped, and
                ' then it is passed through CorrectSQLString.
                If Me.cbo_Poznamka.SelectedIndex > 0 Then 'pokud jsou data pro zbozi

                    strPoznamka = Database.CorrectSQLString(Trim(CtlDataSource1.Data(cbo_Poznamka.SelectedItem.DisplayText) & ""))
                Else
                    strPoznamka = ""
                End If

                'Pridava do Batch nove data, odloci co se bude mazat a co se bude pridavat
                Batch.AddRow_ImportReplacing(False, lngImportSession, strCisSkup, strCisSkupZamena, StrVyrobce, StrVyrobceZamena, strPoznamka)

                ' Testuje jestli uz muze Batch commitovat
                If Batch.OnSaveBatch Then
                    ' The bar moves only when OnSaveBatch returns True, not on every row; intIndex
                    ' at that point counts the rows before the current one.
                    SetProgress(CtlDataSource1.DataRowsCount, intIndex, "Import diferenční databáze (" & intIndex & " z " & CtlDataSource1.DataRowsCount & ")...")
                End If

                If Stopped = True Then
                    Exit Do
                End If
                intIndex = intIndex + 1
            Loop

            ' A stopped import closes the source without committing the batch or creating
            ' replacements. The session is still cleared from the differential database and ended
            ' with the log below.
            If Stopped = True Then
                Stopped = False : Started = False
                CtlDataSource1.Close() 'Zavřeme CtlDataSource1
            Else
                ' CommitAndClear writes the rows still pending in the batch before replacements
                ' are created from them.
                CtlDataSource1.Close() 'Zavřeme CtlDataSource1
                'zavrit commit a clear batched
                Batch.CommitAndClear()

                ' Import zameny ukoncen

                txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm:ss") & " : Ukončen import diferenční databáze" & vbNewLine)
                Application.DoEvents()

                txtResults.AppendText("---------------------------------------------------------------------" & vbNewLine)
                Application.DoEvents()

                ' Max and Value of 2 show a full bar while the single replacement-creation call
                ' runs.
                SetProgress(2, 2, "Vytváření záměn (náhrad)")
                txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm:ss") & " : Doplnění náhrad (záměn) zahájeno" & vbNewLine)
                Application.DoEvents()

                Dim Result As ImportResult

                ' Replacements are built from the rows this session put into the differential
                ' database. OK, RowsAffected and ErrText go only to the log, so a failed result
                ' does not throw or skip the cleanup.
                Result = Zameny.CreateByImportDifferentialDatabase(lngImportSession, False)

                txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm:ss") & " : Vytvoření záměn (náhrad) : " & IIf(Result.OK = True, "...OK" & " (" & Result.RowsAffected & " záznamů)", "Chyba: " & Result.ErrText) & vbNewLine)
                Application.DoEvents()

                txtResults.AppendText("---------------------------------------------------------------------" & vbNewLine)
                Application.DoEvents()
            End If

            ' Reached after both a finished and a stopped read loop, so the session's staging rows
            ' are removed either way.
            SetProgress(1, 1, "Odstranění diferenční databáze...")
            DifferencialDatabase.ClearDifferentialDatabase(lngImportSession)
            txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm:ss") & " : Odstranění diferenční databáze." & vbNewLine)
            Application.DoEvents()

            txtResults.AppendText("---------------------------------------------------------------------" & vbNewLine)
            Application.DoEvents()

            ' Stores the log written so far with the session; lines appended after this point
            ' appear only on screen.
            ImportSessions.EndSession(lngImportSession, txtResults.Text)
            SessionOpen = False
            txtResults.AppendText("---------------------------------------------------------------------" & vbNewLine)
            Application.DoEvents()

            txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm:ss") & " : Import číslo " & lngImportSession & " je ukončen." & vbNewLine)
            Application.DoEvents()
            Started = False
            Stopped = False
            SetProgress()
            Application.DoEvents()
            SetTlacitka()
            ' SetTlacitka has just enabled Start, so it is disabled again here. After a finished
            ' or stopped run, the form offers only closing.
            Me.BtnStart.Enabled = False

        Catch ex As Exception
            ' On any exception the flags and buttons are reset, the session is ended with the log
            ' if it was opened, and the source is closed. The Finally block then still runs its
            ' clear.
            ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
            Started = False
            Stopped = False
            SetProgress()
            SetTlacitka()
            If SessionOpen Then ImportSessions.EndSession(lngImportSession, txtResults.Text)
            CtlDataSource1.Close() 'Zavřeme CtlDataSource1
        Finally
            ' Runs after every outcome, whether finished, stopped or failed, in addition to the
            ' per-session clear in the main path.
            DifferencialDatabase.ClearDifferentialDatabase(-1)
        End Try
    End Sub

    ''' <summary>
    ''' Hides the progress bar and its label for the idle state.
    ''' </summary>
    Private Sub SetProgress()
        UltraProgressBar1.Visible = False
        lblImportInfo.Visible = False
    End Sub


    ''' <summary>
    ''' Shows the bar and label with the given position and text. DoEvents lets them repaint while
    ''' the import holds the UI thread.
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
    ''' Validation runs on every click, and Start is called only when no import is running.
    ''' </summary>
    Private Sub BtnControl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStart.Click
        If ValidateImport() = False Then Exit Sub
        If Started = False Then
            Start()
        End If
    End Sub

    ''' <summary>
    ''' Only raises the flag. StartTHR sees it at its next check inside the read loop, which is
    ''' possible because DoEvents processes this click during the import.
    ''' </summary>
    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        Stopped = True
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Close()
    End Sub

    ''' <summary>
    ''' Rebuilds the indexes of several tables one after another with fill factor 70 and logs a line
    ''' after each. The first failing command skips the remaining ones, and its message goes to the
    ''' log instead of a dialog. CommandTimeout is given in seconds.
    ''' </summary>
    Private Sub Reindex()
        Try
            Dim cmdReindex As New SqlClient.SqlCommand("DBCC DBREINDEX (SKLAD_Produkty,'',70)", Database.Connection)

            cmdReindex.CommandTimeout = 600000
            cmdReindex.ExecuteNonQuery()
            Database.Close(cmdReindex)

            txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm") & " : Reindexace karet skupin/produktů." & vbNewLine)
            Application.DoEvents()

            cmdReindex = New SqlClient.SqlCommand("DBCC DBREINDEX (SKLAD_Produkty_Ceny,'',70)", Database.Connection)
            cmdReindex.CommandTimeout = 600000
            cmdReindex.ExecuteNonQuery()
            Database.Close(cmdReindex)

            txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm") & " : Reindexace cen." & vbNewLine)
            Application.DoEvents()

            cmdReindex = New SqlClient.SqlCommand("DBCC DBREINDEX (SYSTEM_Kontakty_Cenik,'',70)", Database.Connection)
            cmdReindex.CommandTimeout = 600000
            cmdReindex.ExecuteNonQuery()
            Database.Close(cmdReindex)

            txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm") & " : Reindexace ceníku dodavatele." & vbNewLine)
            Application.DoEvents()

            cmdReindex = New SqlClient.SqlCommand("DBCC DBREINDEX (SYSTEM_Kontakty_Cenik,'',70)", Database.Connection)
            cmdReindex.CommandTimeout = 600000
            cmdReindex.ExecuteNonQuery()
            Database.Close(cmdReindex)

            txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm") & " : Reindexace struktury sortimentů." & vbNewLine)
            Application.DoEvents()

            cmdReindex = New SqlClient.SqlCommand("DBCC DBREINDEX (SYSTEM_Kontakty_Cross,'',70)", Database.Connection)
            cmdReindex.CommandTimeout = 600000
            cmdReindex.ExecuteNonQuery()
            Database.Close(cmdReindex)

            txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm") & " : Reindexace převodníku dodavatele." & vbNewLine)
            Application.DoEvents()

            txtResults.AppendText("---------------------------------------------------------------------" & vbNewLine)
            Application.DoEvents()

        Catch ex As Exception
            txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm") & " : Chyba při reindexaci:" & ex.Message & vbNewLine)
            Application.DoEvents()

            txtResults.AppendText("---------------------------------------------------------------------" & vbNewLine)
            Application.DoEvents()
        End Try
    End Sub

    ''' <summary>
    ''' Enables controls according to Started. While running, only Stop is usable; otherwise Stop is
    ''' disabled and Start, Cancel, the source control and the mapping tab page are enabled.
    ''' </summary>
    Private Sub SetTlacitka()
        If Started = True Then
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

    ''' <summary>
    ''' After the designer setup and form registration, the progress display is hidden and the
    ''' buttons are set for the idle state, so Stop starts disabled.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        SystemResources.ResourceManager.RegisterForm(Me)
        Loaded = True
        SetProgress()
        SetTlacitka()
    End Sub

End Class
