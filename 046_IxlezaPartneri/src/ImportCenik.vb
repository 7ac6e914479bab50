' Imports supplier price lists from a tabular source into the database, in stages that each depend
' on the one before. The constructor fills the supplier list and sets option defaults. Loading a
' source fills the column pickers, and the Start button checks the user's choices before StartTHR
' runs the import. StartTHR copies each source row into a differential database tied to an import
' session, then uses it to clear, create and update the supplier's price list, create missing
' product cards, and optionally recalculate purchase prices. Every run ends with cleanup and
' closes the session. The Started and Stopped fields are shared by the buttons, SetTlacitka and
' every stop check in StartTHR.
Imports System.Data.SqlClient

Public Class ImportCenik

    Public Sub New(ByVal IDDodavatel As Integer)
        ' Toto volání je vyžadováno návrhářem.
        InitializeComponent()

        ' Přidejte libovolnou inicializaci po volání InitializeComponent().
        Core.NETCore.Partneri.Dodavatel.UI.GetList_Dodavatele(Me.cboDodavatel, IDDodavatel, True, True)

        ' The default for overwriting prices of stocked products comes from global settings, and
        ' the user can change it before starting. StartTHR passes its value to PrepocetProduktu.
        chkPrepsatSkladem.Checked = Core.Setting.SettingForSkladProdukty.PrepisovatCenySkladem

        ' Loaded is set only after the supplier list has been filled. Handlers that test Loaded
        ' therefore do nothing during construction, even if filling cboDodavatel raised change
        ' events.
        Loaded = True
        ' With no arguments SetProgress hides the progress bar and label. Because Started is still
        ' False, SetTlacitka leaves Start and Cancel enabled and Stop disabled.
        Call SetProgress()
        Call SetTlacitka()
    End Sub
    ''' <summary>
    ''' Proměnná značící že jsou data načtena
    ''' </summary>
    Private Loaded As Boolean = False
    ''' <summary>
    ''' Proměnná značící že začal import
    ''' </summary>
    Private Started As Boolean = False
    ''' <summary>
    ''' Proměnná značící že byl zastaven
    ''' </summary>
    Private Stopped As Boolean = False
    ''' <summary>
    ''' Naplnění výběru sloupců zdroje dat
    ''' </summary>
    Private Sub CtlDataSource1_PopulateColumns(ByVal Cols As Microsoft.VisualBasic.Collection) Handles CtlDataSource1.PopulateColumns
        ' Every column picker is rebuilt from scratch each time the source reports its columns, so
        ' no choice from a previously loaded file can remain.
        Me.cboDodavatelCena.Items.Clear()
        Me.cboPrefix.Items.Clear()
        Me.cboObjednaciKodZnacka.Items.Clear()
        Me.cboObjednaciKod.Items.Clear()
        Me.cboNazev.Items.Clear()
        Me.cboMinMnozstvi.Items.Clear()

        Dim s As String

        ' Each picker gets a sentinel item with key -1 as item 0. Later code treats -1 as "nothing
        ' chosen", so the order code and price pickers must not stay on it, while brand, prefix,
        ' name and minimum quantity may.
        With Me.cboObjednaciKodZnacka.Items
            .Add(-1, "<bez výrobce/značky>")
            Me.cboObjednaciKod.Items.Add(-1, "<vyberte sloupec>")
            Me.cboDodavatelCena.Items.Add(-1, "<vyberte sloupec>")
            Me.cboNazev.Items.Add(-1, "<vyberte sloupec>")
            Me.cboMinMnozstvi.Items.Add(-1, "<výchozí (1 Ks)>")
            Me.cboPrefix.Items.Add(-1, "<bez prefixu>")
            ' Each source column is added with the column name as both key and display text.
            ' StartTHR later reads row values by that display text.
            For Each s In Cols
                .Add(s, s)
                ' Setting SelectedIndex to 0 inside the loop selects the sentinel again for each
                ' column. The net result is that every picker starts on its sentinel. If the
                ' source has no columns, the loop body never runs and no selection is made.
                Me.cboObjednaciKodZnacka.SelectedIndex = 0

                Me.cboObjednaciKod.Items.Add(s, s)
                Me.cboObjednaciKod.SelectedIndex = 0

                Me.cboDodavatelCena.Items.Add(s, s)
                Me.cboDodavatelCena.SelectedIndex = 0

                Me.cboNazev.Items.Add(s, s)
                Me.cboNazev.SelectedIndex = 0

                Me.cboMinMnozstvi.Items.Add(s, s)
                Me.cboMinMnozstvi.SelectedIndex = 0

                Me.cboPrefix.Items.Add(s, s)
                Me.cboPrefix.SelectedIndex = 0
            Next
        End With

    End Sub
    ''' <summary>
    ''' Spuštění importu
    ''' </summary>
    Private Sub Start()
        ' A negative DataValue means no real supplier is selected. In that case the import does
        ' not start and Started stays False.
        If Me.cboDodavatel.SelectedItem.DataValue < 0 Then
            Call Ixleza.Controls.UI.MsgboxTranslated("Není vybrán dodavatel.", MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        Else
            ' Started must be set and the controls locked before StartTHR runs. StartTHR runs on
            ' the UI thread and calls DoEvents, so without this lock the user could click Start
            ' again or change the source in the middle of an import.
            Started = True
            Call SetTlacitka()
            Call Me.StartTHR()
        End If
    End Sub
    ''' <summary>
    ''' Validace správnosti vstupů před započetím importu
    ''' </summary>
    Private Function ValidateImport() As Boolean
        ' The checks run in a fixed order and stop at the first failure, which gets focus. The
        ' order is: source file, at least one source column, order code column, purchase price
        ' column. Name, brand, prefix and minimum quantity are optional.
        If Me.CtlDataSource1.File.Length = 0 Then
            Call Ixleza.Controls.UI.MsgboxTranslated("Není vybrán soubor k importu", MsgBoxStyle.Exclamation, Nothing, "")
            Me.CtlDataSource1.Focus()
            Return False
        End If

        ' A count below 2 means the order code picker holds only its -1 sentinel, so the source
        ' supplied no columns.
        If cboObjednaciKod.Items.Count < 2 Then
            Call Ixleza.Controls.UI.MsgboxTranslated("Databáze neobsahuje potřebné sloupce", MsgBoxStyle.Exclamation, Nothing, "")
            Me.CtlDataSource1.Focus()
            Return False
        End If

        ' Appending "" turns a missing value into a string before Val is applied. A column key
        ' such as "Cena" gives Val("Cena") = 0, which is not -1 and so counts as chosen. Only the
        ' sentinel key gives -1.
        If Val(Me.cboObjednaciKod.SelectedItem.DataValue & "") = -1 Then
            Call Ixleza.Controls.UI.MsgboxTranslated("Zvolte objednací kód", MsgBoxStyle.Exclamation, Nothing, "")
            Me.cboObjednaciKod.Focus()
            Return False
        End If

        If Val(Me.cboDodavatelCena.SelectedItem.DataValue & "") = -1 Then
            Call Ixleza.Controls.UI.MsgboxTranslated("Zvolte nákupní cenu", MsgBoxStyle.Exclamation, Nothing, "")
            Me.cboDodavatelCena.Focus()
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Hlavní proces importu
    ''' </summary>
    Private Sub StartTHR()
        ' The whole run sits in one Try. On any exception the Catch resets the flags and the UI,
        ' and the Finally always clears the differential data and closes the source, whether the
        ' run succeeded, failed or was stopped.
        Try
            Dim Cis As Double

            Dim Result, TotalSteps, CurStep As Integer
            Dim CurKey As String
            Dim CurCross As String
            Dim CurPrefix As String
            Dim Mnozstvo As Double
            Dim Nazev As String
            Dim ret As Core.NETCore.Import.ImportResult

            '-------------------------------------------------------------------------------------------------------------------------
            ' Otevření sezení
            '-------------------------------------------------------------------------------------------------------------------------
            Result = Core.NETCore.Import.ImportSessions.CreateSession("Import skupin produktů (zrychlený)", "", Me.CtlDataSource1.File)

            Me.txtResults.Text = ""

            Me.txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm:ss") & vbCrLf & _
            "Zahájení importu číslo: " & Result & vbCrLf)

            ' The form runs on the UI thread, so each DoEvents lets the log repaint and lets a
            ' Stop click be processed between steps.
            Application.DoEvents()

            Me.txtResults.AppendText("Importovaný soubor: " & Me.CtlDataSource1.File & vbCrLf)

            Application.DoEvents()

            Me.txtResults.AppendText("Specifické pro dodavatele: ANO" & vbCrLf)

            Application.DoEvents()

            Me.txtResults.AppendText("Dodavatel: " & Me.cboDodavatel.Text & vbCrLf)

            Application.DoEvents()

            Me.txtResults.AppendText("---------------------------------------------------------------------" & vbCrLf)

            Application.DoEvents()

            Me.txtResults.AppendText("---------------------------------------------------------------------" & vbCrLf)

            Application.DoEvents()
            '-------------------------------------------------------------------------------------------------------------------------
            ' Import diferncialní databáze
            '-------------------------------------------------------------------------------------------------------------------------

            Cis = 0
            CurKey = ""
            CurCross = ""
            CurPrefix = ""
            ' Mnozstvo starts at 1, matching the "<výchozí (1 Ks)>" sentinel. Each row resets it
            ' to 1 when no minimum-quantity column is chosen.
            Mnozstvo = 1
            Nazev = ""
            CurStep = 0

            'Otevření DataReaderu
            Me.CtlDataSource1.Reopen()

            ' Switches to the second tab so the user watches the log. btnZpet returns to the first
            ' tab.
            Me.tbImport.Tabs(1).Selected = True

            Me.txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm:ss") & " : " & "Zahájen import diferenční databáze" & vbCrLf)
            Application.DoEvents()

            ' Stopped is checked once per row, before that row is read into the differential
            ' database. A Stop therefore takes effect at the next row, and the GoTo skips every
            ' later stage and goes straight to cleanup.
            While Me.CtlDataSource1.Data.Read
                If Stopped = True Then
                    Stopped = False
                    Started = False
                    GoTo UkonceniImportu
                Else
                    'Číslo zboží (objednací kód)
                    CurKey = Core.NETCore.Database.CorrectSQLString(Me.CtlDataSource1.Data.Item(Me.cboObjednaciKod.SelectedItem.DisplayText) & "")


                    '---------------------------------------------------------------------
                    'Značka
                    '---------------------------------------------------------------------
                    If Val(Me.cboObjednaciKodZnacka.SelectedItem.DataValue & "") <> -1 Then
                        CurCross = Trim(Me.CtlDataSource1.Data.Item(Me.cboObjednaciKodZnacka.SelectedItem.DisplayText) & "")
                    Else
                        CurCross = ""
                    End If

                    '---------------------------------------------------------------------
                    'Prefix
                    '---------------------------------------------------------------------
                    If Val(Me.cboPrefix.SelectedItem.DataValue & "") <> -1 Then
                        CurPrefix = Trim(Me.CtlDataSource1.Data.Item(Me.cboPrefix.SelectedItem.DisplayText) & "")
                    Else
                        CurPrefix = ""
                    End If

                    '---------------------------------------------------------------------
                    'Minimální odběrné množství
                    '---------------------------------------------------------------------
                    If Val(Me.cboMinMnozstvi.SelectedItem.DataValue & "") <> -1 Then
                        ' With a minimum-quantity column chosen, the cell text is converted with
                        ' cSysnum, the same conversion used for the purchase price below.
                        Mnozstvo = Core.NETCore.Database.cSysnum(Me.CtlDataSource1.Data.Item(Me.cboMinMnozstvi.SelectedItem.DisplayText) & "")
                    Else
                        Mnozstvo = 1
                    End If

                    '---------------------------------------------------------------------
                    'Popis produktu
                    '---------------------------------------------------------------------
                    If Val(Me.cboNazev.SelectedItem.DataValue & "") <> -1 Then
                        Nazev = Trim(Me.CtlDataSource1.Data.Item(Me.cboNazev.SelectedItem.DisplayText) & "")
                    Else
                        Nazev = ""
                    End If

                    'Nákupní cena
                    Cis = Core.NETCore.Database.cSysnum(Me.CtlDataSource1.Data.Item(Me.cboDodavatelCena.SelectedItem.DisplayText) & "")

                    '-------------------------------------------------------------------------------------------------------------------------
                    ' Import Diferenciální databáze
                    '-------------------------------------------------------------------------------------------------------------------------
                    'Vložení záznamu
                    Call Core.NETCore.Import.DifferencialDatabase.InsertImportRow(Result, "", "", "", "", "", "", "", "", "", -1, Cis, CurKey, True, CurCross, Nazev, "", 0, CurPrefix, Mnozstvo, "")


                    ' The counter is reported before it is incremented, so with 500 rows the label
                    ' reads "0 z 500" for the first row and "499 z 500" for the last.
                    Me.SetProgress(Me.CtlDataSource1.DataRowsCount, CurStep, "Import diferenční databáze (" & CurStep & " z " & Me.CtlDataSource1.DataRowsCount & ")...")
                    CurStep += 1
                End If
            End While

            Me.txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm:ss") & " : " & "Ukončen import diferenční databáze" & vbCrLf)
            Application.DoEvents()

            Me.txtResults.AppendText("---------------------------------------------------------------------" & vbCrLf)
            Application.DoEvents()
            '-------------------------------------------------------------------------------------------------------------------------
            ' Vytvoření diferenciální databáze ceníku [3 %]
            '-------------------------------------------------------------------------------------------------------------------------
            TotalSteps = 15
            ' Each stage is nested inside the Else of the previous stop check. A Stop observed
            ' here resets both flags and falls through every remaining stage to the cleanup label.
            If Stopped = True Then
                Stopped = False
                Started = False
            Else
                Call SetProgress(TotalSteps, 1, "Vytváření diferenční databáze...")

                ' Builds the differential database for session Result and the selected supplier.
                ' The clear, create and update calls below read from it, so it must be built
                ' before them.
                Call Core.NETCore.Import.DifferencialDatabase.CreateDifferentialDatabaseByMinicross(Result, Me.cboDodavatel.SelectedItem.DataValue)

                Me.txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm:ss") & " : " & "Diferenční databáze vytvořena." & vbCrLf)
                Application.DoEvents()

                Me.txtResults.AppendText("---------------------------------------------------------------------" & vbCrLf)
                Application.DoEvents()


                '-------------------------------------------------------------------------------------------------------------------------
                ' Vyčištění/vytvoření ceníku dodavatele [7 %]
                '-------------------------------------------------------------------------------------------------------------------------

                If Stopped = True Then
                    Stopped = False
                    Started = False
                Else
                    ' Clearing runs only when the user asks for it. optVynulovatCenik decides the
                    ' mode passed to ClearByImportDifferentialDatabase, and the ImportResult's OK,
                    ' RowsAffected and ErrText are written to the log.
                    If Me.chkResetOldPrices.Checked Then
                        '----------------------------------------------------
                        ' Vyčištění ceníku dodavatele
                        '----------------------------------------------------
                        Call SetProgress(TotalSteps, 10, "Vyčištění ceníku dodavatele: " & Me.cboDodavatel.Text & "...")

                        ret = Core.NETCore.Import.CenikDodavatele.ClearByImportDifferentialDatabase(Result, Me.cboDodavatel.SelectedItem.DataValue, Me.optVynulovatCenik.Checked)

                        ' IIf evaluates both branches, which is harmless here because both only
                        ' concatenate strings. The log shows either the affected row count or the
                        ' error text.
                        Me.txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm:ss") & " : " & "Vyčištění ceníku dodavatele : " & IIf(ret.OK, "...OK (" & ret.RowsAffected & " záznamů)", "Chyba: " & ret.ErrText) & vbCrLf)
                        Application.DoEvents()

                    End If

                    '-----------------------------------
                    ' Vytvoření ceníku dodavatele
                    '-----------------------------------
                    Call SetProgress(TotalSteps, 9, "Vytváření ceníku dodavatele: " & Me.cboDodavatel.Text & "...")
                    ' Create and then update always run, whether or not clearing ran, and in that
                    ' order. Rows missing from the supplier's price list are added first, then
                    ' existing ones are refreshed.
                    ret = Core.NETCore.Import.CenikDodavatele.CreateByImportDifferentialDatabase(Result, Me.cboDodavatel.SelectedItem.DataValue)
                    Me.txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm:ss") & " : " & "Doplnění ceníku dodavatele : " & IIf(ret.OK, "...OK (" & ret.RowsAffected & " záznamů)", "Chyba: " & ret.ErrText) & vbCrLf)
                    Application.DoEvents()

                    '----------------------------------------------------
                    ' Aktualizace existujícího ceníku dodavatele
                    '----------------------------------------------------
                    Call SetProgress(TotalSteps, 10, "Aktualizace ceníku dodavatele: " & Me.cboDodavatel.Text & "...")

                    ret = Core.NETCore.Import.CenikDodavatele.UpdateByImportDifferentialDatabase(Result, Me.cboDodavatel.SelectedItem.DataValue)

                    Me.txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm:ss") & " : " & "Aktualizace ceníku dodavatele : " & IIf(ret.OK, "...OK (" & ret.RowsAffected & " záznamů)", "Chyba: " & ret.ErrText) & vbCrLf)
                    Application.DoEvents()

                    Me.txtResults.AppendText("---------------------------------------------------------------------" & vbCrLf)
                    Application.DoEvents()


                    '-------------------------------------------------------------------------------------------------------------------------
                    ' Vytovření chybějících karet produktů
                    '-------------------------------------------------------------------------------------------------------------------------
                    If Stopped = True Then
                        Stopped = False
                        Started = False
                    Else
                        Call SetProgress(TotalSteps, 2, "Vytváření chybějících karet produktů...")

                        ' Creates product cards for imported rows that have none, passing False as
                        ' the third argument. No result is returned, so "OK" is logged without any
                        ' check.
                        Call Core.NETCore.Import.Produkty.CreateByImportDifferentialDatabase(Result, Me.cboDodavatel.SelectedItem.DataValue, False)

                        Me.txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm:ss") & " : " & "Vytvoření chybějících karet produktů : " & "OK" & vbCrLf)
                        Application.DoEvents()
                        '----------------------------------------------------------------------------------------------
                        ' Aktualizace produktů
                        '----------------------------------------------------------------------------------------------
                        Me.txtResults.AppendText("---------------------------------------------------------------------" & vbCrLf)
                        Application.DoEvents()

                        If Stopped = True Then
                            Stopped = False
                            Started = False
                        Else
                            ' This second test of Stopped directly repeats the one above it, and
                            ' its Else holds the remaining stages.
                            If Stopped = True Then
                                Stopped = False
                                Started = False
                            Else

                                '----------------------------------------------------
                                ' Aktualiozvat diferenční databázi
                                '----------------------------------------------------
                                Call SetProgress(TotalSteps, 3, "Aktualizace diferenční databáze...")

                                ' Runs the same differential build again. It runs after product
                                ' cards have been created, so this second build sees those cards.
                                Call Core.NETCore.Import.DifferencialDatabase.CreateDifferentialDatabaseByMinicross(Result, Me.cboDodavatel.SelectedItem.DataValue)

                                Me.txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm:ss") & " : " & "Aktualizace databáze provedena." & vbCrLf)
                                Application.DoEvents()

                                Me.txtResults.AppendText("---------------------------------------------------------------------" & vbCrLf)
                                Application.DoEvents()

                                '-------------------------------------------------------------------------------------------------------------------------
                                ' Aktualizovat pevné ceny z importované databáze
                                '-------------------------------------------------------------------------------------------------------------------------
                                '-------------------------------------------------------------------------------
                                ' Aktualizovat prevodove pomery na karte podle prepocitacich cen firem
                                '-------------------------------------------------------------------------------
                                If Stopped = True Then
                                    Stopped = False
                                    Started = False
                                Else
                                    ' The optional recalculation uses the form's settings: the
                                    ' exchange rate and percentage markup loaded in
                                    ' cboDodavatel_ValueChanged, plus the switches for overwriting
                                    ' locked prices and prices of stocked products. The fourth
                                    ' argument is always False here.
                                    If Me.chkAktualizovatNakupniCeny.Checked Then

                                        Call Core.NETCore.Partneri.Dodavatel.Cenik.PrepocetProduktu(Me.cboDodavatel.SelectedItem.DataValue,
                                                                                                  CDbl(Me.nm_Kurz.Value),
                                                                                                  Me.chkPrepsatZamcene.Checked,
                                                                                                  False,
                                                                                                  Me.chkPrepsatSkladem.Checked,
                                                                                                  CDbl(Me.nmCenikProcenta.Value))

                                        Me.txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm:ss") & " : " & "Aktualizace pevných nákupních cen : OK " & vbCrLf)
                                        Application.DoEvents()

                                        Me.txtResults.AppendText("---------------------------------------------------------------------" & vbCrLf)
                                        Application.DoEvents()
                                    End If

                                    ' This last stop check only resets the flags. No stage is left
                                    ' to skip, and cleanup runs either way.
                                    If Stopped = True Then
                                        Stopped = False
                                        Started = False
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If

' Reached in three ways: normal completion, falling through after a Stop at a stage, or the GoTo
' from the row loop. Cleanup runs the same way in every case.
UkonceniImportu:
            Call SetProgress(1, 1, "Odstranění diferenční databáze...")

            ' Removes this session's rows from the differential database before the session is
            ' closed.
            Call Core.NETCore.Import.DifferencialDatabase.ClearDifferentialDatabase(Result)

            Me.txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm:ss") & " : " & "Odstranění diferenční databáze." & vbCrLf)
            Application.DoEvents()
            Me.txtResults.AppendText("---------------------------------------------------------------------" & vbCrLf)
            Application.DoEvents()

            ' EndSession stores the log text as it stands at this moment, so the two lines
            ' appended after it appear only on screen.
            Call Core.NETCore.Import.ImportSessions.EndSession(Result, Me.txtResults.Text)

            Me.txtResults.AppendText("---------------------------------------------------------------------" & vbCrLf)
            Application.DoEvents()
            Me.txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm:ss") & " : " & "Import číslo " & Result & " je ukončen." & vbCrLf)
            Application.DoEvents()

            ' The flags are reset and the UI is unlocked. Then Start is disabled again after
            ' SetTlacitka enabled it, so another import cannot start until SetTlacitka runs again.
            Started = False
            Stopped = False
            Call SetProgress()
            Application.DoEvents()
            Call SetTlacitka()
            Me.BtnStart.Enabled = False
        Catch ex As Exception
            ' An exception skips the cleanup label, so neither ClearDifferentialDatabase(Result)
            ' nor EndSession runs for this session. The flags and UI are still reset so the form
            ' stays usable.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Started = False
            Stopped = False
            Call SetProgress()
            Call SetTlacitka()
        Finally
            ' Runs after both success and failure. Here -1 is passed instead of the session
            ' number, then the data source is closed so the file is released.
            Core.NETCore.Import.DifferencialDatabase.ClearDifferentialDatabase(-1)
            Me.CtlDataSource1.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Mazání Progressbaru
    ''' </summary>
    Private Sub SetProgress()
        ' Only hides the bar and label. Maximum and Value keep their last values until the next
        ' three-argument call.
        Me.UltraProgressBar1.Visible = False
        Me.lblImportInfo.Visible = False
    End Sub
    ''' <summary>
    ''' Nastavení Progressbaru
    ''' </summary>
    Private Sub SetProgress(ByVal Max As Integer, ByVal Value As Integer, ByVal Text As String)
        Me.UltraProgressBar1.Visible = True
        Me.lblImportInfo.Visible = True

        Me.lblImportInfo.Text = Text
        ' Maximum is assigned before Value, so the new Value is applied against the new range. The
        ' label text is set before the repaint.
        Me.UltraProgressBar1.Maximum = Max
        Me.UltraProgressBar1.Value = Value
        ' The repaint happens here, and a pending Stop click is also handled here, which is why
        ' the row loop can be stopped between rows.
        System.Windows.Forms.Application.DoEvents()
    End Sub

    Private Sub BtnControl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStart.Click
        ' Validation runs on every click, even during an import. Start is reached only when
        ' Started is False, which prevents a second import from starting inside the running one.
        If Me.ValidateImport = False Then Exit Sub
        If Started = False Then Call Me.Start()
    End Sub

    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        ' Only raises the flag. StartTHR notices it at its next check, either between rows or
        ' between stages, so a long library call that is already running is not cut short.
        Stopped = True
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Cancel is disabled while Started is True, so the form cannot be closed this way during
        ' an import.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Reindex karet
    ''' </summary>
    Private Sub Reindex()
        Try
            '--------------------------------------------------------------------------------------------------
            ' Reindexing
            '--------------------------------------------------------------------------------------------------

            Dim com As New SqlCommand("DBCC DBREINDEX (SKLAD_Produkty,'',70)", Core.NETCore.Database.Connection)
            com.CommandTimeout = 600000
            com.ExecuteNonQuery()
            ' Each command is closed through Core.NETCore.Database.Close before the next one is
            ' created on the shared connection.
            Core.NETCore.Database.Close(com)

            Me.txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm") & " : " & "Reindexace karet skupin/produktů." & vbCrLf)
            Application.DoEvents()

            com = New SqlCommand("DBCC DBREINDEX (SKLAD_Produkty_Ceny,'',70)", Core.NETCore.Database.Connection)
            com.CommandTimeout = 600000
            com.ExecuteNonQuery()
            Core.NETCore.Database.Close(com)

            Me.txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm") & " : " & "Reindexace cen." & vbCrLf)
            Application.DoEvents()

            ' SYSTEM_Kontakty_Cenik is rebuilt in this step and again in the next, under two
            ' different log labels.
            com = New SqlCommand("DBCC DBREINDEX (SYSTEM_Kontakty_Cenik,'',70)", Core.NETCore.Database.Connection)
            com.CommandTimeout = 600000
            com.ExecuteNonQuery()
            Core.NETCore.Database.Close(com)

            Me.txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm") & " : " & "Reindexace ceníku dodavatele." & vbCrLf)
            Application.DoEvents()

            com = New SqlCommand("DBCC DBREINDEX (SYSTEM_Kontakty_Cenik,'',70)", Core.NETCore.Database.Connection)
            com.CommandTimeout = 600000
            com.ExecuteNonQuery()
            Core.NETCore.Database.Close(com)

            Me.txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm") & " : " & "Reindexace struktury sortimentů." & vbCrLf)
            Application.DoEvents()

            com = New SqlCommand("DBCC DBREINDEX (SYSTEM_Kontakty_Cross,'',70)", Core.NETCore.Database.Connection)
            com.CommandTimeout = 600000
            com.ExecuteNonQuery()
            Core.NETCore.Database.Close(com)

            Me.txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm") & " : " & "Reindexace převodníku dodavatele." & vbCrLf)
            Application.DoEvents()

            Me.txtResults.AppendText("---------------------------------------------------------------------" & vbCrLf)
            Application.DoEvents()

        Catch ex As Exception
            Me.txtResults.AppendText(Format(Now, "dd.MM.yyyy HH:mm") & " : " & "Chyba při reindexaci:" & ex.Message & vbCrLf)
            Application.DoEvents()

            Me.txtResults.AppendText("---------------------------------------------------------------------" & vbCrLf)
            Application.DoEvents()
        End Try
    End Sub

    ''' <summary>
    ''' Each of these CheckedChanged handlers only calls SetTlacitka, whose result depends only on
    ''' Started. Toggling the option therefore changes which buttons are enabled only by restoring
    ''' the state that matches Started.
    ''' </summary>
    Private Sub chkImportTecDocKod_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call SetTlacitka()
    End Sub

    Private Sub chkImportTecDocBrandID_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call SetTlacitka()
    End Sub

    Private Sub optImportovatNazev_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call SetTlacitka()
    End Sub

    Private Sub optJednotnyNazev_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call SetTlacitka()
    End Sub

    Private Sub chkImportNazev2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call SetTlacitka()
    End Sub

    Private Sub chkImportPoznamka_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call SetTlacitka()
    End Sub

    Private Sub chkOpravnaDatabaze_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call SetTlacitka()
    End Sub

    Private Sub chkProvestImport_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call SetTlacitka()
    End Sub

    Private Sub chkVytvoritKartyProduktu_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call SetTlacitka()
    End Sub


    Private Sub UltraCheckEditor1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call SetTlacitka()
    End Sub

    Private Sub chkPrepocitatMOC_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call SetTlacitka()
    End Sub

    Private Sub chkPrepocitatCeny_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call SetTlacitka()
    End Sub


    Private Sub cboDodavatel_EditorButtonClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles cboDodavatel.EditorButtonClick
        Try
            ' The editor button's Key chooses the action, and any other key does nothing. Find
            ' reloads the list with the supplier picked in the dialog, but only when the returned
            ' ID is positive, so cancelling keeps the current selection. Refresh reloads with -1.
            ' Edit opens the settings of the selected supplier.
            If e.Button.Key = "Find" Then
                Dim IDDodavatel As Integer
                IDDodavatel = Core.NETCore.Produkty.UI.GetNew.VyberDodavatele("")
                If IDDodavatel > 0 Then
                    Call Core.NETCore.Partneri.Dodavatel.UI.GetList_Dodavatele(Me.cboDodavatel, IDDodavatel, True, True)
                End If
            Else
                If e.Button.Key = "Refresh" Then
                    Call Core.NETCore.Partneri.Dodavatel.UI.GetList_Dodavatele(Me.cboDodavatel, -1, True, True)
                Else
                    If e.Button.Key = "Edit" Then
                        Call Core.NETCore.Partneri.Partner.GetNew.ShowSetting_Supplier(Me.cboDodavatel.SelectedItem.DataValue)
                    End If
                End If
            End If

        Catch ex As Exception
            ' Errors from the dialogs or from reloading the list go to the shared error handler
            ' and do not propagate from the click event.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub chkAktualizovatPevneCeny_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call SetTlacitka()
    End Sub
    ''' <summary>
    ''' GUI control
    ''' </summary>
    Private Sub SetTlacitka()
        ' Started alone decides the state. Running locks Start, Cancel, the data source and the
        ' options tab, and enables Stop. Idle reverses every one of these.
        If Started Then
            Me.BtnStart.Enabled = False
            Me.btnCancel.Enabled = False
            Me.CtlDataSource1.Enabled = False
            Me.UltraTabPageControl1.Enabled = False
            Me.btnStop.Enabled = True
        Else
            Me.BtnStart.Enabled = True
            Me.btnCancel.Enabled = True
            Me.CtlDataSource1.Enabled = True
            Me.UltraTabPageControl1.Enabled = True
            Me.btnStop.Enabled = False
        End If
    End Sub

    Private Sub cbo_JednotnySortiment_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Me.Loaded = False Then Exit Sub
    End Sub

    Private Sub cbo_JednotnyProduktPodskupina_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Me.Loaded = False Then Exit Sub
    End Sub

    Private Sub chkImportovatMinicross_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call SetTlacitka()
    End Sub

    Private Sub chkImportivatMinicrossStejny_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call SetTlacitka()
    End Sub

    Private Sub chkJenVybranyRegCenik_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call SetTlacitka()
    End Sub

    Private Sub btnZpet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Tab 0 holds the import settings, while StartTHR switches to tab 1 for the log.
        Me.tbImport.Tabs(0).Selected = True
    End Sub

    Private Sub cboDodavatel_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDodavatel.ValueChanged
        'Nacteni informaci o menach
        Me.lblCenikovaMena.Text = Core.NETCore.WorldRegions.Currency.Currency(Core.NETCore.Partneri.Partner.IDCurrencyPriceList(Me.cboDodavatel.SelectedItem.DataValue)).Zkratka
        Me.lblObchodniMena.Text = Core.NETCore.WorldRegions.Currency.Currency.Zkratka

        'navýšení ceníku o procenta
        Me.nmCenikProcenta.Value = Core.NETCore.Partneri.Dodavatel.Dodavatel.NavyseniNakupniCenyProcenta(Me.cboDodavatel.SelectedItem.DataValue)

        'Kurz
        If (Me.lblCenikovaMena.Text <> Me.lblObchodniMena.Text) Then
            Me.nm_Kurz.Enabled = True
            Me.nm_Kurz.Value = Core.Shared.WorldRegions.ExchangeRates.GetExchnageRate2(Core.Shared.WorldRegions.ExchangeRates.UsingTypes.Supplier, Core.NETCore.Partneri.Partner.IDCurrencyPriceList(Me.cboDodavatel.SelectedItem.DataValue), Me.cboDodavatel.SelectedItem.DataValue).exRate
        Else
            Me.nm_Kurz.Enabled = False
            Me.nm_Kurz.Value = 1.0R
        End If
    End Sub
End Class
