' Runs a cross-search control: the constructor fills the mode, match-method and result-limit combo
' boxes and lays out the child panels, while handlers for the bgtest worker lock the find bar and
' toolbars, show or hide a progress overlay and bind the returned DataSet to the grid. Only the
' end handler re-enables the locked controls, so a search that never raises it leaves them
' disabled. Searched values go to the top of lstHistory without duplicates.
Imports System.ComponentModel
Imports Core
Imports Core.NETCore

Partial Public Class ctlCross
    Inherits System.Windows.Forms.UserControl

    Private iFilterSetting As New Filtr

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        cboRezim.Items.Clear()
        cboRezim.Items.Add(RezimyHledani.OE, "OE číslo")
        cboRezim.Items.Add(RezimyHledani.OENazev, "OE název")
        cboRezim.Items.Add(RezimyHledani.OEZnacka, "OE výrobce")
        cboRezim.Items.Add(RezimyHledani.Skupina, "Skupina - číslo")
        cboRezim.Items.Add(RezimyHledani.SkupinyNazev, "Skupina - název")
        cboRezim.Items.Add(RezimyHledani.SkupinyVyrobce, "Skupina - výrobce")
        ' Each combo starts on its first entry, so a new control searches with the first mode, the
        ' first match method and the first limit.
        cboRezim.SelectedIndex = 0

        cboMetoda.Items.Clear()
        cboMetoda.Items.Add(Core.Enums.MetodaHledani.ZacinaNa, "Začíná na")
        cboMetoda.Items.Add(Core.Enums.MetodaHledani.Obsahuje, "Obsahuje")
        cboMetoda.Items.Add(Core.Enums.MetodaHledani.KonciNa, "Končí na")
        cboMetoda.Items.Add(Core.Enums.MetodaHledani.PresnaShoda, "Přesně se shoduje")
        cboMetoda.SelectedIndex = 0

        cboMaxItems.Clear()
        cboMaxItems.Items.Add(1000, "Max.: 1.000 položek")
        cboMaxItems.Items.Add(10000, "Max.: 10.000 položek")
        cboMaxItems.Items.Add(100000, "Max.: 100.000 položek")
        cboMaxItems.Items.Add(-1, "Všechny položky")
        cboMaxItems.SelectedIndex = 0

        CtlCrossSearchInterfaceParts1.SetLayout()
        CtlCrossSearchInterfaceParts2.SetLayout()
        Synaptic_Cross_Replacing1.SetLayout()

        Me.SetTlacitka()
    End Sub

    Private Sub AddHistory(Num As String)
        For Each tmp As String In lstHistory.Items
            ' Exit For leaves the loop right after the removal, because changing lstHistory.Items
            ' while For Each still enumerates it would break the enumeration.
            If tmp.Equals(Num) Then
                lstHistory.Items.Remove(tmp)
                Exit For
            End If
        Next
        ' Searching A, B and then A again leaves A above B, with A selected.
        lstHistory.Items.Insert(0, Num)
        lstHistory.SelectedIndex = 0
        SetTlacitka()
    End Sub

    Private Sub bgtest_AsyncOperationBegin() Handles bgtest.AsyncOperationBegin
        Me.AxFindBar1.Enabled = False
        Me.UltraToolbarsManager1.Enabled = False
    End Sub

    Private Sub bgtest_AsyncOperationEnd() Handles bgtest.AsyncOperationEnd
        Me.AxFindBar1.Enabled = True
        Me.UltraToolbarsManager1.Enabled = True

        ' The guard skips selection when the search returned no rows, since Item(0) would fail on
        ' an empty collection.
        If Me.grd.Rows.Count > 0 Then grd.Rows.Item(0).Selected = True
    End Sub

    Private Sub bgtest_DataSetLoaded(ds As DataSet) Handles bgtest.DataSetLoaded
        ' DoEvents before and after the cursor change lets the wait cursor appear while the UI
        ' thread is busy binding.
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()

        Try
            Me.grd.DataSource = ds.Tables(0)
            Me.grd.DisplayLayout.PerformAutoResizeColumns(False, Infragistics.Win.UltraWinGrid.PerformAutoSizeType.None)
        Catch ex As Exception
            ' A binding failure, such as a DataSet with no tables, goes to the shared handler, and
            ' the cursor reset below still runs because it sits after the Try block.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally

        End Try

        Application.DoEvents()
        Me.Cursor = Cursors.Default
        UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()
    End Sub

    Private Sub bgtest_ReportProgress(e As System.ComponentModel.ProgressChangedEventArgs) Handles bgtest.ReportProgress
        ' Only 0 and 100 act: 0 shows the overlay tied to bgtest, 100 hides it, and values in
        ' between are ignored.
        If e.ProgressPercentage = 0 Then
            ' The worker may report after the control is closed, so a disposed control is left
            ' untouched.
            If Not Me.IsDisposed Then
                Core.NETCore.UserInterface.UI.InsideProgressShow(Me, bgtest)
            End If
        Else
            If e.ProgressPercentage = 100 Then
                If Not Me.IsDisposed Then
                    Core.NETCore.UserInterface.UI.InsideProgressHide(Me)
                End If
            End If
        End If
    End Sub

    Private Sub ctlCross_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        ' No worker exists until the first search.
        If bgtest IsNot Nothing Then bgtest.Dispose()
    End Sub

End Class
