' Imports tariff codes from a tabular data source into the product group structure, one row at a
' time on a background worker. When the data source lists its columns, the user picks which column
' holds the group, the subgroup and the code. The start button checks those picks, sets Started,
' updates the progress display and buttons, and starts the worker. The worker writes codes through
' Struktura and sorts each row's name into successful, ignored or failed collections. On
' completion the form locks, and unless the run was cancelled or failed, the three collections go
' to a result form.
Imports System
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinEditors
Imports Ixleza.Controls
Imports Core
Imports System.Data.Odbc
Imports System.Data.OleDb
Imports Infragistics.Win.UltraWinGrid
Imports Core.NETCore.Produkty
Imports Infragistics.Win.Misc

Public Class Import_CelniKody
    Inherits Ixleza.Controls.IForm

    Dim Loaded As Boolean = False
    ''' <summary>
    ''' Started, Stopped and Finished drive SetTlacitka and SetProgress. The worker loop checks
    ''' Stopped between rows.
    ''' </summary>
    Dim Started As Boolean = False
    Dim Stopped As Boolean = False
    Dim Finished As Boolean = False

    ''' <summary>
    ''' Created in the constructor with progress reporting and cancellation turned on.
    ''' </summary>
    Private WithEvents bg As System.ComponentModel.BackgroundWorker

    ''' <summary>
    ''' Row names sorted by outcome during the run and passed to the result form. Nothing here
    ''' clears them, and Finished disables Start afterwards, so each form instance runs a single
    ''' import.
    ''' </summary>
    Dim ChybneImporty As New Collection
    Dim UspesneImporty As New Collection
    Dim IgnorovaneImporty As New Collection

    Public Sub New()
        InitializeComponent()
        NETCore.SystemResources.ResourceManager.RegisterForm(Me)
        Me.bg = New System.ComponentModel.BackgroundWorker
        Me.bg.WorkerReportsProgress = True
        Me.bg.WorkerSupportsCancellation = True
        Me.Loaded = True
        ' Started is still False here, so these calls hide the progress bar and label and enable
        ' Start, Cancel and the column pickers.
        SetProgress()
        SetTlacitka()
    End Sub

    'po provedení populace sloupců pro import
    'nahazíme je do combo boxů
    Private Sub CtlDataSource1_PopulateColumns(ByVal Cols As Collection) Handles CtlDataSource1.PopulateColumns

        cboSkupina.Clear()
        cboCelniKod.Clear()
        cboPodskupina.Clear()

        ' Every column goes into all three pickers. Resetting SelectedIndex inside the loop leaves
        ' each picker on the first column. With no columns the pickers stay empty, and BtnStart
        ' refuses to run.
        For Each col As String In Cols
            cboSkupina.Items.Add(col, col)
            cboSkupina.SelectedIndex = 0
            cboPodskupina.Items.Add(col, col)
            cboPodskupina.SelectedIndex = 0
            cboCelniKod.Items.Add(col, col)
            cboCelniKod.SelectedIndex = 0
        Next
    End Sub

    Private Sub SetTlacitka()
        If Started = True Then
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

        ' This check comes last, so it overrides the Started branch. For example, Started True and
        ' Finished True leaves only Cancel enabled.
        If Me.Finished = True Then
            btnStart.Enabled = False
            CtlDataSource1.Enabled = False
            gbImportedData.Enabled = False
            btnStop.Enabled = False
            btnCancel.Enabled = True
            End If

    End Sub

    Private Sub SetProgress()
        If Started = True Then
            UltraProgressBar1.Visible = True
            lblImportInfo.Visible = True

            ' The maximum is the row count because the worker reports the 1-based row number as
            ' progress, not a percentage. With 200 rows, row 50 fills a quarter of the bar.
            UltraProgressBar1.Maximum = CtlDataSource1.DataRowsCount

            Application.DoEvents()
        Else
            UltraProgressBar1.Visible = False
            lblImportInfo.Visible = False
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub bg_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bg.DoWork
        Try
            Dim Skupina As String = ""
            Dim Podskupina As String = ""
            Dim CelniKod As String = ""
            Dim polozka As Integer = 1

            ' Each Read moves the reader forward one row. The loop ends after the last row or when
            ' Stopped is seen.
            While CtlDataSource1.Data.Read()

                ' Stopped is checked before the current row is processed, so a stop request skips
                ' that row. Both flags are cleared when the loop exits.
                If Stopped = True Then
                    Stopped = False
                    Started = False
                    Exit While
                End If

                ' Skupina
                Skupina = Trim(CtlDataSource1.Data.Item(cboSkupina.SelectedItem.DisplayText) & "")
                ' Podskupina
                Podskupina = Trim(CtlDataSource1.Data.Item(cboPodskupina.SelectedItem.DisplayText) & "")
                ' Celni kod
                CelniKod = Trim(CtlDataSource1.Data.Item(cboCelniKod.SelectedItem.DisplayText) & "")

                ' Appending "" to a cell turns an empty cell into "", so a blank cell counts as
                ' length 0. Rows without a tariff code change nothing, count as ignored and are
                ' still counted in progress.
                If CelniKod.Length > 0 Then
                    ' With no subgroup, the code is stored on the group. With a subgroup, it is
                    ' stored on the subgroup under that group. Rows with no group are ignored.
                    If Podskupina.Length = 0 Then
                        ' se nejedna o pozozku
                        If Skupina.Length > 0 Then
                            ' A row with group "A", no subgroup and code "1234" takes this branch.
                            ' The ID returned by AddSkupina receives the code, and "A" is counted
                            ' as successful.
                            Dim SkupinaID As Integer = Struktura.AddSkupina(Skupina, -1)
                            Struktura.CelniKod(SkupinaID) = CelniKod
                            UspesneImporty.Add(Skupina)
                        Else
                            IgnorovaneImporty.Add(Skupina)
                        End If
                    ElseIf Podskupina.Length > 0 Then
                        ' se jedna o podskupinu
                        If Skupina.Length > 0 Then
                            Dim SkupinaID As Integer = Struktura.AddSkupina(Skupina, -1)
                            ' The group goes through AddSkupina first so that its ID can serve as
                            ' the subgroup's parent.
                            Dim PodskupinaID As Integer = Struktura.AddPodskupina(Podskupina, SkupinaID, -1)
                            ' The code is stored only when AddPodskupina returns a positive ID;
                            ' otherwise the row counts as failed.
                            If PodskupinaID > 0 Then
                                Struktura.CelniKod(PodskupinaID) = CelniKod
                                UspesneImporty.Add(Podskupina)
                            Else
                                ChybneImporty.Add(Podskupina)
                            End If
                        Else
                            IgnorovaneImporty.Add(Podskupina)
                        End If
                    End If
                Else
                    IgnorovaneImporty.Add(Skupina)
                End If

                ' polozka counts every row read, whatever its outcome, so the bar tracks rows read
                ' rather than successful imports.
                bg.ReportProgress(polozka, "Probíhá zpracování položky " & polozka & " z " & CtlDataSource1.DataRowsCount & "...")
                polozka += 1
            End While
            ' Also reached after a stop, which moves the bar to its maximum.
            bg.ReportProgress(CtlDataSource1.DataRowsCount, "Dokončeno")

        Catch ex As Exception
            ' The error is shown here and the run is marked cancelled, so no summary form opens.
            Ixleza.Controls.UI.MsgboxTranslated("Chyba v : " & System.Reflection.MethodBase.GetCurrentMethod.ToString & " " & ex.ToString, MsgBoxStyle.Exclamation, Nothing, "")
            e.Cancel = True
        End Try
    End Sub

    Private Sub bg_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bg.ProgressChanged
        lblImportInfo.Text = CStr(e.UserState)
        ' ProgressPercentage carries the row number here. It fits the bar because SetProgress set
        ' Maximum to the row count.
        UltraProgressBar1.Value = e.ProgressPercentage

        Application.DoEvents()

    End Sub

    Private Sub bg_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bg.RunWorkerCompleted
        ' Finished is set before the checks, so the form locks even after an error or a stop.
        Me.Finished = True
        SetTlacitka()
        ' e.Cancelled is true when the catch block in DoWork set e.Cancel.
        If e.Cancelled OrElse e.Error IsNot Nothing Then Exit Sub
        Dim tmp As New Import_CelniSkupinyResult(CtlDataSource1.File, UspesneImporty, IgnorovaneImporty, ChybneImporty)
        Core.NETCore.UserInterface.FormManager.Show(tmp, Me)
    End Sub

    Private Sub BtnStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStart.Click
        ' Kontrola


        If cboSkupina.SelectedItem Is Nothing Then
            Ixleza.Controls.UI.MsgboxTranslated("Pro import je nutné vybrat sloupec skupina.", MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        End If

        If cboCelniKod.SelectedItem Is Nothing Then
            Ixleza.Controls.UI.MsgboxTranslated("Pro import je nutné vybrat sloupec číslo celní skupiny.", MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        End If


        ' Started must be set before SetProgress, so the bar gets its maximum and becomes visible
        ' before the worker starts reporting.
        Started = True
        SetProgress()
        SetTlacitka()

        bg.RunWorkerAsync()

    End Sub


End Class
