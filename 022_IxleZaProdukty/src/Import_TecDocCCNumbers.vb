' Imports rows from a user-chosen data source into a differential database and then turns them
' into records through the TecDocCCNumbers import. The user maps source columns to the fields
' through combos that CtlDataSource1_PopulateColumns fills. Start checks the mappings and then
' runs StartTHR on the calling thread. StartTHR walks the rows into an InsertBatch keyed by a new
' import session, processes the batch, cleans up and lists any failed rows. The Started and
' Stopped flags tie the buttons, the Stop request and the read loop together.
#Region " IMPORTS "

Imports System.Data.SqlClient
Imports Ixleza.Controls
Imports Core.NETCore.Import
Imports Core.NETCore.Catalogs.Enums

#End Region

Public Class Import_TecDocCCNumbers
    Inherits IForm

#Region " VARIABLES "


    Dim Loaded As Boolean = False
    ''' <summary>
    ''' Started is true from a successful Start until the import ends or fails, and SetTlacitka
    ''' enables the controls from its value.
    ''' </summary>
    Dim Started As Boolean = False
    ''' <summary>
    ''' btnStop sets Stopped, the read loop polls it once per row, and both exit paths reset it.
    ''' </summary>
    Dim Stopped As Boolean = False

#End Region

#Region " CONSTRUCTOR "

    ''' <summary>
    ''' The constructor fills cboType with catalog types, then hides the progress controls and
    ''' enables the start controls because Started is still false.
    ''' </summary>
    Sub New()

        'This method is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call
        Core.NETCore.SystemResources.ResourceManager.RegisterForm(Me)

        ' Naplnit cbo
        Core.NETCore.Catalogs.UI.FillListOfCatalogTypes(cboType, CatalogTypes.clcConstructionAdditionsImportTypes)

        Loaded = True
        SetProgress()
        SetTlacitka()

    End Sub


#End Region

#Region " HELPERS "

    ''' <summary>
    ''' Each of the five mapping combos gets every column name as both its key and its text. If Cols
    ''' is empty, the combos stay empty with no selection, so Start refuses to run.
    ''' </summary>
    Private Sub CtlDataSource1_PopulateColumns(ByVal Cols As Collection) Handles CtlDataSource1.PopulateColumns
        Dim ColumnName As String

        Me.cbo_CisloSkupiny.Items.Clear()
        Me.cbo_Vyrobce.Items.Clear()
        Me.cboTecDocCislo.Items.Clear()
        Me.cboTecDocVyrobce.Items.Clear()
        Me.cboTecDocID.Items.Clear()


        For Each ColumnName In Cols
            Me.cbo_CisloSkupiny.Items.Add(ColumnName, ColumnName)
            ' SelectedIndex is set again on every pass, so after the loop the first column is
            ' selected in each combo.
            Me.cbo_CisloSkupiny.SelectedIndex = 0
            Me.cbo_Vyrobce.Items.Add(ColumnName, ColumnName)
            Me.cbo_Vyrobce.SelectedIndex = 0
            Me.cboTecDocCislo.Items.Add(ColumnName, ColumnName)
            Me.cboTecDocCislo.SelectedIndex = 0
            Me.cboTecDocVyrobce.Items.Add(ColumnName, ColumnName)
            Me.cboTecDocVyrobce.SelectedIndex = 0
            Me.cboTecDocID.Items.Add(ColumnName, ColumnName)
            Me.cboTecDocID.SelectedIndex = 0
        Next

    End Sub

    ''' <summary>
    ''' The first mapping combo that has no selection shows a message and aborts, before Started is
    ''' set.
    ''' </summary>
    Private Sub Start()


        If cbo_CisloSkupiny.SelectedItem Is Nothing Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(842), MsgBoxStyle.Information, Nothing, "")
            Return
        End If

        If cbo_Vyrobce.SelectedItem Is Nothing Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(843), MsgBoxStyle.Information, Nothing, "")
            Return
        End If

        If cboTecDocCislo.SelectedItem Is Nothing Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(843), MsgBoxStyle.Information, Nothing, "")
            Return
        End If

        If cboTecDocID.SelectedItem Is Nothing Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(843), MsgBoxStyle.Information, Nothing, "")
            Return
        End If

        If cboTecDocVyrobce.SelectedItem Is Nothing Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(843), MsgBoxStyle.Information, Nothing, "")
            Return
        End If

        ' Started is set and the buttons are switched before the import runs, so BtnStart is
        ' disabled and btnStop becomes usable.
        Started = True
        SetTlacitka()

        StartTHR()

    End Sub

    ''' <summary>
    ''' The import runs synchronously. A Stop click is handled only when SetProgress calls
    ''' Application.DoEvents, and that happens only on rows where OnSaveBatch is true.
    ''' </summary>
    Private Sub StartTHR()

        Dim cmd As New SqlCommand

        cmd.Connection = Core.NETCore.Database.Connection

        Try

            Const BatchSize As Integer = 50

            Dim BatchCCNumbers As DifferencialDatabase.InsertBatch

            Dim DodavatelID As Integer
            ' SessionOpen tells the error handler whether a session exists that still needs
            ' clearing and ending.
            Dim SessionOpen As Boolean = False
            Dim LastVstup2ID As Integer
            Dim Katalog As CatalogTypes

            Dim CisloSkupiny As String
            Dim Vyrobce As String
            Dim TecDocVyrobce As String
            Dim TecDocCislo As String
            Dim UnsuccessfulImports As String

            Dim TecDocCisloID As Integer

            Dim RIR As Int32

            Dim IR As ImportResult

            Try

                ' The returned session ID is the key for every batch row, for the processing and
                ' info calls, and for the cleanup and EndSession.
                DodavatelID = Core.NETCore.Import.ImportSessions.CreateSession("Import příplatků ke kartám produktů", "", Me.CtlDataSource1.File)
                SessionOpen = True
                BatchCCNumbers = New DifferencialDatabase.InsertBatch(BatchSize)
                CisloSkupiny = ""
                Vyrobce = ""
                TecDocCislo = ""
                TecDocVyrobce = ""
                TecDocCisloID = -1
                LastVstup2ID = -1
                Katalog = cboType.SelectedItem.DataValue
                RIR = 0
                UnsuccessfulImports = ""

                CtlDataSource1.Reopen()

                ' Cyklus přes recordset typu postupného načítání
                While CtlDataSource1.Data.Read

                    If Stopped Then Exit While

                    ' Each cell is read by the column name chosen in its combo. Appending "" turns
                    ' DBNull into an empty string before Trim.
                    CisloSkupiny = Trim(CtlDataSource1.Data(cbo_CisloSkupiny.SelectedItem.DisplayText) & "")
                    Vyrobce = Trim(CtlDataSource1.Data(cbo_Vyrobce.SelectedItem.DisplayText) & "")
                    TecDocCislo = Trim(CtlDataSource1.Data(cboTecDocCislo.SelectedItem.DisplayText) & "")
                    TecDocVyrobce = Trim(CtlDataSource1.Data(cboTecDocVyrobce.SelectedItem.DisplayText) & "")

                    ' Val parses the leading number and gives 0 for empty or non-numeric text, so
                    ' "123abc" gives 123. The Double result is then rounded into the Integer, so
                    ' "12.7" gives 13.
                    TecDocCisloID = Val(CtlDataSource1.Data(cboTecDocID.SelectedItem.DisplayText) & "")

                    ' Vkládání do diferenční databáze
                    BatchCCNumbers.AddRow_ImportTecDocCCNumbers(False, DodavatelID, CisloSkupiny, Vyrobce, TecDocCisloID, TecDocCislo, TecDocVyrobce, "", Katalog)

                    ' Pokud dojde k zápisu do DB informovat uživatele o průběhu importu
                    If BatchCCNumbers.OnSaveBatch Then SetProgress(CtlDataSource1.DataRowsCount, RIR, "Import diferenční databáze (" & CStr(RIR) & " z " & CStr(CtlDataSource1.DataRowsCount) & ")...")
                    ' RIR counts the rows already added, so the progress text shows the count from
                    ' before the current row.
                    RIR += 1

                End While

                ' On stop the source is closed without committing the last partial batch or
                ' processing anything. The cleanup below runs for both branches.
                If Stopped Then
                    CtlDataSource1.Close()
                    Stopped = False
                    Started = False
                Else
                    CtlDataSource1.Close()

                    ' Provést commit zbývajících dat v diferenční databázi
                    BatchCCNumbers.CommitAndClear()

                    ' Vložení položek z diferenční databáze do produktů
                    IR = Core.NETCore.Import.TecDocCCNumbers.CreateByImportDifferentialDatabase(DodavatelID, False)

                    ' Zjištění neúspěšných importů ( na underlying produkt se nenapoju nebo různých parametrů)
                    UnsuccessfulImports = Core.NETCore.Import.TecDocCCNumbers.GetImportInfoFromDifferentialDatabase(DodavatelID)

                End If

                ' Vyčistit diferenční databázi pro daný import
                Core.NETCore.Import.DifferencialDatabase.ClearDifferentialDatabase(DodavatelID)

                ' Uzavřít import
                Core.NETCore.Import.ImportSessions.EndSession(DodavatelID, "")
                ' SessionOpen is cleared so that an exception after this point does not end the
                ' session a second time.
                SessionOpen = False

                Started = False
                Stopped = False

                SetProgress()
                Application.DoEvents()
                SetTlacitka()

                If UnsuccessfulImports.Length > 0 Then
                    Me.ShowUnsuccessfulImports(UnsuccessfulImports)
                End If

            Catch ex As Exception
                ' The error path resets the flags and buttons, closes the source, and only if a
                ' session was created clears and ends it. Errors during this cleanup are reported
                ' and not rethrown.
                Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
                Started = False
                Stopped = False
                SetTlacitka()
                Try
                    CtlDataSource1.Close()
                    If SessionOpen Then
                        SessionOpen = False
                        Core.NETCore.Import.DifferencialDatabase.ClearDifferentialDatabase(DodavatelID)
                        Core.NETCore.Import.ImportSessions.EndSession(DodavatelID, "")
                    End If
                Catch ex2 As Exception
                    Core.NETCore.UI.ErrorHandler.HandleErr(ex2, System.Reflection.MethodBase.GetCurrentMethod())
                End Try
            End Try

        Finally
            ' cmd only ever has the shared connection assigned, and it is closed here on every
            ' path.
            Core.NETCore.Database.Close(cmd)
        End Try

    End Sub

    Private Sub ShowUnsuccessfulImports(ByVal unsuccessfulImports As String)
        ' Display a form with infromation about unsuccessful imports
        Dim sb As New System.Text.StringBuilder
        Dim frm As New Import_TecDocCCNumbersChyby()

        sb.AppendLine(" ")
        ' The header has three left-aligned columns, each 20 characters wide. The failure text is
        ' appended unchanged, so its alignment under the header depends on how that text is
        ' formatted.
        sb.AppendLine(String.Format("{0, -20} {1,-20} {2,-20}", "TecDoc číslo", "TecDoc ID", "TecDoc výrobce"))
        sb.AppendLine("===================================================")

        sb.Append(unsuccessfulImports & vbCrLf)
        sb.Append(vbCrLf)

        frm.teContent.Text = sb.ToString

        ' The dialog is modal, so StartTHR returns only after the user closes it.
        frm.ShowDialog()
    End Sub

    '''''''''''''''''''''''''''''''
    ' PROGRESS
    '''''''''''''''''''''''''''''''
    Private Sub SetProgress()
        ' This overload hides the progress controls. It is used at startup and after each import.
        UltraProgressBar1.Visible = False
        lblImportInfo.Visible = False
    End Sub

    Private Sub SetProgress(ByVal Max As Integer, ByVal Value As Integer, ByVal Text As String)
        UltraProgressBar1.Visible = True
        lblImportInfo.Visible = True
        lblImportInfo.Text = Text
        UltraProgressBar1.Maximum = Max
        UltraProgressBar1.Value = Value
        ' DoEvents repaints the bar and processes pending clicks such as Stop while the import
        ' loop is running.
        Application.DoEvents()
    End Sub

    Private Sub BtnControl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStart.Click
        ' This check ignores a start request while an import is already running.
        If Not Started Then Start()
    End Sub

    '''''''''''''''''''''''''''''''
    ' Zastavení importu
    '''''''''''''''''''''''''''''''
    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        ' This only sets the flag. The read loop ends at its next row, and only after DoEvents has
        ' let this handler run.
        Stopped = True
    End Sub


    Private Sub SetTlacitka()
        If Started Then
            BtnStart.Enabled = False
            btnCancel.Enabled = False
            CtlDataSource1.Enabled = False
            gbImportedData.Enabled = False
            btnStop.Enabled = True
        Else
            BtnStart.Enabled = True
            btnCancel.Enabled = True
            CtlDataSource1.Enabled = True
            gbImportedData.Enabled = True
            btnStop.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Cancel is disabled while Started is true, so this button cannot close the form during an
    ''' import.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

#End Region

End Class
