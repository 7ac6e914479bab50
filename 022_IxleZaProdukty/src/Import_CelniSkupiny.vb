' Imports customs code, weight and country of origin from a tabular source into product records in
' SKLAD_Produkty, matching each source row by group number and manufacturer name. The user maps
' source columns in comboboxes filled by CtlDataSource1_PopulateColumns, then BtnStart_Click
' starts the BackgroundWorker, whose bg_DoWork reads rows one by one, resolves the group ID and
' calls UpdateStatInfo per row. Each row's group-number text goes into a success or failure
' collection, and bg_RunWorkerCompleted hands these to a result form. The Started, Stopped and
' Finished flags are shared between the handlers and the worker and decide which controls
' SetTlacitka enables.
Imports System.ComponentModel
Imports Infragistics.Win.UltraWinEditors

Public Class Import_CelniSkupiny
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Started is set by BtnStart_Click, Stopped by btnStop_Click and polled by the worker once per
    ''' row, Finished by bg_RunWorkerCompleted.
    ''' </summary>
    Private Loaded As Boolean = False, Started As Boolean = False, Stopped As Boolean = False, Finished As Boolean = False
    ''' <summary>
    ''' Hold the group-number text of processed rows; a value repeated in the source is added once
    ''' per occurrence.
    ''' </summary>
    Private ChybneImporty As New Collection, UspesneImporty As New Collection, IgnorovaneImporty As New Collection
    Private WithEvents bg As BackgroundWorker

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        Core.NETCore.Partneri.Dodavatel.UI.GetList_Dodavatele(cboDodavatel, -1, True, True)
        bg = New BackgroundWorker
        bg.WorkerReportsProgress = True
        bg.WorkerSupportsCancellation = True
        ' With Started and Finished still False, the progress bar is hidden, Start is enabled and
        ' Stop is disabled.
        Loaded = True
        SetProgress()
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Rebuilds all five mapping comboboxes from scratch so columns of a previously loaded source
    ''' do not remain.
    ''' </summary>
    Private Sub CtlDataSource1_PopulateColumns(ByVal Cols As Microsoft.VisualBasic.Collection) Handles CtlDataSource1.PopulateColumns
        cbo_CisloSkupiny.Clear()
        cbo_CisloCelniSkupiny.Clear()
        cbo_NazevVyrobce.Clear()
        cboVaha.Clear()
        cboZemePuvodu.Clear()

        ' Only the three optional fields get this item with DataValue -1, which bg_DoWork reads as
        ' "leave this field unchanged"; group number and manufacturer are needed for matching and
        ' have no such choice.
        cbo_CisloCelniSkupiny.Items.Add(-1, "<neimportovat>")
        cboVaha.Items.Add(-1, "<neimportovat>")
        cboZemePuvodu.Items.Add(-1, "<neimportovat>")


        ' Each column name is both value and display text, and the worker uses the DisplayText as
        ' the column name. Setting SelectedIndex to 0 keeps <neimportovat> selected for optional
        ' fields and the first column for required ones; with no columns the required boxes stay
        ' unselected and BtnStart_Click refuses to start.
        For Each value As String In Cols
            cbo_CisloSkupiny.Items.Add(value, value)
            cbo_CisloSkupiny.SelectedIndex = 0
            cbo_NazevVyrobce.Items.Add(value, value)
            cbo_NazevVyrobce.SelectedIndex = 0
            cbo_CisloCelniSkupiny.Items.Add(value, value)
            cbo_CisloCelniSkupiny.SelectedIndex = 0
            cboVaha.Items.Add(value, value)
            cboVaha.SelectedIndex = 0
            cboZemePuvodu.Items.Add(value, value)
            cboZemePuvodu.SelectedIndex = 0
        Next

    End Sub

    ''' <summary>
    ''' Finished is checked after Started so it overrides it: once a run ends only Cancel stays
    ''' enabled and the import cannot be started again on this form.
    ''' </summary>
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

        If Finished Then
            BtnStart.Enabled = False
            CtlDataSource1.Enabled = False
            gbImportedData.Enabled = False
            btnStop.Enabled = False
            btnCancel.Enabled = True
        End If

        '// Konkretni dodavatel
        cboDodavatel.Enabled = chkDodavatel.Checked
    End Sub

    Private Sub SetProgress()
        If Started Then
            UltraProgressBar1.Visible = True
            lblImportInfo.Visible = True
            ' The maximum is the row count because the worker reports its row counter as the
            ' progress value; with 250 rows, row 100 fills 100/250 of the bar.
            UltraProgressBar1.Maximum = CtlDataSource1.DataRowsCount
            System.Windows.Forms.Application.DoEvents()
        Else
            UltraProgressBar1.Visible = False
            lblImportInfo.Visible = False
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStop.Click
        ' Only raises a flag; the worker sees it before the next row, so the row in progress still
        ' finishes its update.
        Stopped = True
    End Sub

    Private Sub bg_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bg.DoWork
        Try
            Dim Row As String = "", nazevVyrobce As String = ""
            Dim vlozitCelniKod As Boolean = True, vlozitVahu As Boolean = True, vlozitZemiPuvodu As Boolean = True
            Dim CelniKod As String = "", Vaha As Double = -1, ZemePuvodu As String = "", i As Integer = 1
            ' Stays -1 when the supplier checkbox is off; UpdateStatInfo applies the supplier
            ' filter only for values above 0.
            Dim IDDodavatel As Integer
            'zjistit dodavatele
            IDDodavatel = If(chkDodavatel.Checked, cboDodavatel.SelectedItem.DataValue, -1)

            'Zpracování dat zdroje
            While CtlDataSource1.Data.Read
                ' Leaving the loop this way still reports "Dokončeno" and completes normally, so
                ' the result form shows the rows handled so far.
                If Stopped Then
                    Stopped = False
                    Started = False
                    Exit While
                End If

                ' Appending "" turns a null field into an empty string before Trim.
                Row = Trim(CtlDataSource1.Data(cbo_CisloSkupiny.SelectedItem.DisplayText) & "")
                nazevVyrobce = Trim(CtlDataSource1.Data(cbo_NazevVyrobce.SelectedItem.DisplayText) & "")

                ' A DataValue of -1 means the field is not imported; otherwise its value is read
                ' from the mapped column of the current row.
                If Val(cbo_CisloCelniSkupiny.SelectedItem.DataValue & "") = -1 Then
                    vlozitCelniKod = False
                Else
                    CelniKod = Trim(CtlDataSource1.Data(cbo_CisloCelniSkupiny.SelectedItem.DisplayText) & "")
                End If

                If Val(cboZemePuvodu.SelectedItem.DataValue & "") = -1 Then
                    vlozitZemiPuvodu = False
                Else
                    ZemePuvodu = Trim(CtlDataSource1.Data(cboZemePuvodu.SelectedItem.DisplayText) & "")
                End If

                If Val(cboVaha.SelectedItem.DataValue & "") = -1 Then
                    vlozitVahu = False
                Else
                    Vaha = Core.NETCore.Database.cSysnum(CtlDataSource1.Data(cboVaha.SelectedItem.DisplayText) & "")
                End If


                ' A result of 0 or less means no matching group, so the row is recorded as failed
                ' without touching the database.
                Dim IDSkupina As Integer = Core.NETCore.Produkty.Skupina.GetID(Row, nazevVyrobce)

                If IDSkupina > 0 Then
                    ' UpdateStatInfo rethrows after logging, so a failed update skips the success
                    ' entry and lands in ChybneImporty.
                    Try
                    UpdateStatInfo(IDSkupina, chkPrepisovatJenPrazdne.Checked, vlozitCelniKod, vlozitVahu, vlozitZemiPuvodu, CelniKod, Vaha, ZemePuvodu, IDDodavatel)
                    'Usleduj 
                    UspesneImporty.Add(Row)
                    Catch
                        ChybneImporty.Add(Row)
                    End Try
                Else
                    ChybneImporty.Add(Row)
                End If

                ' The row counter, not a percentage, is passed as the progress value, matching the
                ' bar maximum set in SetProgress.
                bg.ReportProgress(i, "Probíhá zpracování položky " & i & " z " & CtlDataSource1.DataRowsCount & "...")
                i += 1
            End While
            bg.ReportProgress(CtlDataSource1.DataRowsCount, "Dokončeno")
            Exit Sub
        Catch ex As Exception
            Ixleza.Controls.UI.MsgboxTranslated("Chyba v : " & System.Reflection.MethodBase.GetCurrentMethod().ToString & " " & ex.ToString, MsgBoxStyle.Exclamation, Nothing, "")
            ' Marks the run as cancelled, so bg_RunWorkerCompleted skips the result form.
            e.Cancel = True
        End Try

    End Sub

    ''' <summary>
    ''' The import flags arrive converted from Boolean: CBool turns the string "True"/"False" back,
    ''' and as Double False is 0 and True is -1. For example, vlozitVahu False gives 0, so SQLVaha
    ''' becomes the column name and the weight is assigned to itself.
    ''' </summary>
    Private Sub UpdateStatInfo(ByVal IDSkupina As Integer, ByVal JenPrazdne As Boolean, ByVal importovatCelniKod As String, ByVal importovatVaha As Double, ByVal importovatZemePuvodu As String,
                                    ByVal CelniKod As String, ByVal Vaha As Double, ByVal ZemePuvodu As String, ByVal IDDodavatel As Integer)
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Core.NETCore.Database.Connection

        Try
            ' Each expression is either the column itself, which leaves it unchanged, or the new
            ' value; weight and country are embedded as literals, the country escaped by
            ' CorrectSQLString, while the customs code goes through the @CelniKod parameter.
            Dim SQLVaha As String = If(importovatVaha = 0, "DINFO_Vaha", Core.NETCore.Database.cSQLnum(Vaha))
            Dim sqlCelniKod As String = If(Not CBool(importovatCelniKod), "CelniKod", "@CelniKod")
            Dim SQLZemePuvodu As String = If(Not CBool(importovatZemePuvodu), "ITS_OriginCountry", "'" & Core.NETCore.Database.CorrectSQLString(ZemePuvodu, 3) & "'")
            ' Spaces are removed and the result is cut to 10 characters, e.g. "8471 30 00 00 9"
            ' becomes "84713000009" and then "8471300000". The parameter is added even when the
            ' statement refers only to the column.
            cmd.Parameters.AddWithValue("@CelniKod", Microsoft.VisualBasic.Strings.Left(Trim(Replace(CelniKod, " ", "")), 10))

            ' With a supplier, every product whose ID_Parent is the group and whose ID_Dodavatel
            ' is that supplier is updated; without one, only the record whose ID equals the group
            ' ID is updated.
            If IDDodavatel > 0 Then
                If Not JenPrazdne Then
                    cmd.CommandText = _
                    "UPDATE     SKLAD_Produkty " & _
                    "SET        DINFO_Vaha=" & SQLVaha & ", " & _
                    "			CelniKod=" & sqlCelniKod & " , " & _
                    "			ITS_OriginCountry=" & SQLZemePuvodu & " " & _
                    "WHERE      ID_Parent=" & IDSkupina & " AND ID_Dodavatel=" & IDDodavatel
                Else
                    ' Fill-empty mode: weight is replaced only when null or not above zero, code
                    ' and country only when null or an empty string.
                    cmd.CommandText = _
                    "UPDATE     SKLAD_Produkty " & _
                    "SET        DINFO_Vaha = CASE WHEN isnull(DINFO_Vaha,0.00) > 0.00 THEN DINFO_Vaha ELSE " & SQLVaha & " END , " & _
                    "			CelniKod= CASE WHEN isnull(CelniKod,'') != '' THEN CelniKod ELSE " & sqlCelniKod & " END , " & _
                    "			ITS_OriginCountry= CASE WHEN isnull(ITS_OriginCountry,'') != '' THEN ITS_OriginCountry ELSE " & SQLZemePuvodu & " END " & _
                    "WHERE      ID_Parent=" & IDSkupina & " AND ID_Dodavatel=" & IDDodavatel
                End If
            Else
                If Not JenPrazdne Then
                    cmd.CommandText = _
                    "UPDATE     SKLAD_Produkty " & _
                    "SET        DINFO_Vaha=" & SQLVaha & ", " & _
                    "			CelniKod=" & sqlCelniKod & " , " & _
                    "			ITS_OriginCountry=" & SQLZemePuvodu & " " & _
                    "WHERE      ID=" & IDSkupina
                Else
                    cmd.CommandText = _
                   "UPDATE     SKLAD_Produkty " & _
                   "SET        DINFO_Vaha = CASE WHEN isnull(DINFO_Vaha,0.00) > 0.00 THEN DINFO_Vaha ELSE " & SQLVaha & " END , " & _
                   "			CelniKod= CASE WHEN isnull(CelniKod,'') != '' THEN CelniKod ELSE " & sqlCelniKod & " END , " & _
                   "			ITS_OriginCountry= CASE WHEN isnull(ITS_OriginCountry,'') != '' THEN ITS_OriginCountry ELSE " & SQLZemePuvodu & " END " & _
                   "WHERE      ID=" & IDSkupina
                End If
            End If

            ' A failure here is reported and passed on, so the caller counts the row as failed.
            ' An UPDATE that matches no rows still counts as successful.
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
            Throw
        Finally
            ' Runs both after success and after the rethrow, so the command is closed in either
            ' case.
            Core.NETCore.Database.Close(cmd)
        End Try
    End Sub

    ''' <summary>
    ''' Raised on the UI thread; UserState carries the status text and ProgressPercentage the row
    ''' counter.
    ''' </summary>
    Private Sub bg_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bg.ProgressChanged
        lblImportInfo.Text = e.UserState
        UltraProgressBar1.Value = e.ProgressPercentage
        System.Windows.Forms.Application.DoEvents()
    End Sub

    Private Sub bg_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bg.RunWorkerCompleted
        ' Set before the early exit so the controls lock even after a cancelled or failed run;
        ' only a completed run, including one stopped by the user, shows results.
        Finished = True
        SetTlacitka()
        If e.Cancelled OrElse e.Error IsNot Nothing Then Exit Sub

        Dim SkupinaResult As New Import_CelniSkupinyResult(CtlDataSource1.File, UspesneImporty, IgnorovaneImporty, ChybneImporty)
        Core.NETCore.UserInterface.FormManager.Show(SkupinaResult, Me)
    End Sub

    Private Sub BtnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStart.Click
        ' These checks mainly catch a source that has not been loaded yet, since PopulateColumns
        ' selects a first item in every mapping box.
        If cbo_CisloSkupiny.SelectedItem Is Nothing Then
            Ixleza.Controls.UI.MsgboxTranslated("Pro uspešný import je nutné vybrat sloupec pro číslo skupiny.", MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        End If
        If cbo_NazevVyrobce.SelectedItem Is Nothing Then
            Ixleza.Controls.UI.MsgboxTranslated("Pro uspešný import je nutné vybrat sloupec pro výrobce.", MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        End If
        If cbo_CisloCelniSkupiny.SelectedItem Is Nothing Then
            Ixleza.Controls.UI.MsgboxTranslated("Pro uspešný import je nutné vybrat sloupec číslo celní skupiny.", MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        End If

        ' Flags and progress bar are set before the worker starts, so the bar maximum is in place
        ' before the first progress report.
        Started = True
        SetProgress()
        SetTlacitka()

        'Spustit import
        bg.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' Find opens the supplier picker and reloads the list preselecting the chosen ID, Refresh
    ''' reloads keeping the current selection, and Edit opens the selected partner; any exception
    ''' goes to the error handler.
    ''' </summary>
    Private Sub cboDodavatel_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles cboDodavatel.EditorButtonClick
        Try
            If e.Button.Key = "Find" Then
                Dim id As Integer = Core.NETCore.Produkty.UI.GetNew.VyberDodavatele("")
                If id > 0 Then
                    Core.NETCore.Partneri.Dodavatel.UI.GetList_Dodavatele(cboDodavatel, id, True, True)
                End If
            ElseIf e.Button.Key = "Refresh" Then
                Core.NETCore.Partneri.Dodavatel.UI.GetList_Dodavatele(cboDodavatel, cboDodavatel.SelectedItem.DataValue, True, True)
            ElseIf e.Button.Key = "Edit" Then
                Core.NETCore.Partneri.Partner.GetNew.Open(cboDodavatel.SelectedItem.DataValue)
            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub chkDodavatel_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDodavatel.CheckedChanged
        ' Re-evaluates the controls so the supplier combobox is enabled only while the checkbox is
        ' ticked.
        SetTlacitka()
    End Sub
End Class
