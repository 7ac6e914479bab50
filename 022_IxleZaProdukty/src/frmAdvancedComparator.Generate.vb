' Runs the comparator's report query in the background and shows the resulting DataTable in
' GrdResult. Generate starts a new LocalProcess from GetQuery. The bgtest event handlers then
' react to it on the form thread: they disable the toolbar while it works, show and hide the
' inside progress panel, and bind the loaded table. If the run is cancelled, BtnPrev_Click is
' invoked. SetTlacitka refreshes the buttons after a start and after each load.
Imports System.Windows.Forms
Imports Core.NETCore.ThreadProcessing.Enums
Imports Core.NETCore.UserInterface
Imports Core.NETCore.UI
Imports Ixleza.Controls
Imports System.Reflection
Imports Core.NETCore.ThreadProcessing
Imports Infragistics.Win.UltraWinGrid

Partial Public Class frmAdvancedComparator
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Holds the single current run. WithEvents keeps the Handles clauses below attached to each
    ''' new instance that Generate assigns.
    ''' </summary>
    Private WithEvents bgtest As LocalProcess
    Private Sub bgtest_AsyncOperationBegin() Handles bgtest.AsyncOperationBegin
        ' Blocks toolbar commands for as long as the run is active; AsyncOperationEnd enables them
        ' again.
        UltraToolbarsManager1.Enabled = False
    End Sub

    ''' <summary>
    ''' Asynchronní operace skončila
    ''' </summary>
    Private Sub bgtest_AsyncOperationEnd() Handles bgtest.AsyncOperationEnd
        UltraToolbarsManager1.Enabled = True
    End Sub

    ''' <summary>
    ''' Bylo zrušeno nahrávání dat na formulář
    ''' </summary>
    Private Sub bgtest_CancelationFinished() Handles bgtest.CancelationFinished
        ' A cancelled load reuses the previous-button handler, passing placeholder sender and
        ' arguments.
        BtnPrev_Click(New Object(), New EventArgs())
    End Sub

    ''' <summary>
    ''' Tato událost je vyvolána z druhého thredu do threadu formu z důvodů, aby jsem mohl měnit vlastnosti UI prvků
    ''' </summary>
    Private Sub bgtest_DataTableLoaded(ByVal dt As DataTable) Handles bgtest.DataTableLoaded

        'Jako první dát vědět o zpracovávání dat
        Application.DoEvents()
        ' DoEvents around the cursor change lets the wait cursor paint before grid binding
        ' occupies the UI thread.
        Cursor = Cursors.WaitCursor
        MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()

        Try
            Dim app As Infragistics.Win.Appearance
            ' Named row appearances are added only when missing, so repeated loads reuse them.
            If Not GrdResult.DisplayLayout.Appearances.Exists("RowAppearanceUp") Then
                app = GrdResult.DisplayLayout.Appearances.Add("RowAppearanceUp")
                app.ForeColor = Color.Crimson
                app.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            End If

            If Not GrdResult.DisplayLayout.Appearances.Exists("RowAppearanceDown") Then
                app = GrdResult.DisplayLayout.Appearances.Add("RowAppearanceDown")
                app.ForeColor = Color.Green
                app.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            End If

            GrdResult.DataSource = dt
        Catch ex As Exception

            ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod())

        Finally

            ' Runs even if binding throws, so the button states always match the result.
            SetTlacitka()
        End Try

        Application.DoEvents()
        Cursor = Cursors.Default
        MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()

    End Sub

    Private Sub bgtest_ReportProgress(ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgtest.ReportProgress

        ' Only 0 and 100 percent act; intermediate values change nothing. The IsDisposed check
        ' skips the update if the form has already closed.
        If e.ProgressPercentage = 0 Then
            If Not IsDisposed Then
                Core.NETCore.UserInterface.UI.InsideProgressShow(Me, bgtest, "Zpracování dat")
            End If

        ElseIf e.ProgressPercentage = 100 Then
            If Not IsDisposed Then
                Core.NETCore.UserInterface.UI.InsideProgressHide(Me)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Generování nové sestavy
    ''' </summary>
    Private Sub Generate()

        Try

            ' Refuses to start a second run while the current one is still working.
            If Not bgtest Is Nothing AndAlso bgtest.IsWorking Then
                Ixleza.Controls.UI.MsgboxTranslated("Právě se zpracovává jiný požadavek. Před zahájením dalšího požadavku je potřeba ukončit aktuální nebo počkat na jeho dokončení.", MsgBoxStyle.Information, Nothing, "")
                Return
            End If

            If Not bgtest Is Nothing Then
                ' The old process is disposed before the field is replaced by a new one.
                bgtest.Dispose()
            End If

            bgtest = New LocalProcess(GetQuery, 9000000, LocalProcess.ResultTypes.DataTable, True, True, ProcessExpensiveLevels.Moderate, "Advanced Comparator")
            bgtest.Start()
            SetTlacitka()
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
        End Try


    End Sub




End Class
