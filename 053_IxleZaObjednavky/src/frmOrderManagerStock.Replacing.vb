' Computes, per grid item, how many units its replacement products have in stock above their
' minimum, and keeps each parent row's ordered quantity in step with the quantities split among
' its child rows. LoadReplacingQtys disables the form and starts BGReplacingCounter on the grid's
' IDs. DoWork builds a sorted id-to-quantity map off the UI thread, ProgressChanged relays
' progress and cancel requests from the dialog, and RunWorkerCompleted writes the map into the
' MJNahrady cells and re-enables the form. Child-row edits and the per-row button feed
' RefreshRowState, which totals the children and colours the parent row.
Imports Ixleza.Controls
Imports Core
Imports Core.NETCore
Imports Core.CurrentConnection
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports System.ComponentModel

Partial Public Class frmOrderManagerStock
    Inherits Ixleza.Controls.IForm

#Region " << Replacing >> "
    ''' <summary>
    ''' Recreated on every LoadReplacingQtys call, and its handlers share UIProgress and
    ''' UIProgressUseQuality with it.
    ''' </summary>
    Private WithEvents BGReplacingCounter As BackgroundWorker

    ''' <summary>
    ''' The form stays disabled until RunWorkerCompleted re-enables it in its Finally block.
    ''' </summary>
    Private Sub LoadReplacingQtys()
        UIProgress = New UIReplacingCalculate()
        UIProgress.Show(Me)
        Me.Enabled = False

        BGReplacingCounter = New BackgroundWorker
        BGReplacingCounter.WorkerSupportsCancellation = True
        BGReplacingCounter.WorkerReportsProgress = True

        ' Read once here, before the worker starts, so DoWork uses this checkbox value for the
        ' whole run.
        UIProgressUseQuality = UIProgress.chkSameQuality.Checked

        ' The ID list reaches DoWork through e.Argument.
        BGReplacingCounter.RunWorkerAsync(grd.GetIDs())
    End Sub

    ''' <summary>
    ''' Exiting early on cancel still runs the Finally block, so the items finished so far are
    ''' returned as e.Result.
    ''' </summary>
    Private Sub BGReplacingCounter_DoWork(sender As System.Object, e As System.ComponentModel.DoWorkEventArgs) Handles BGReplacingCounter.DoWork
        Dim idLIST As List(Of Integer) = CType(e.Argument, List(Of Integer))
        Dim i As Integer = 1
        Dim result As New SortedList(Of Integer, Double)
        Try
            For Each id In idLIST
                ' The percentage is the share of items reached, counting the current one: with 4
                ' IDs, item 1 reports 25 and item 4 reports 100.
                BGReplacingCounter.ReportProgress(CInt(100 / idLIST.Count * i), "Výpočet pro položku " & CStr(i) & " z " & idLIST.Count)
                ' CancelAsync is only called from ProgressChanged, so a cancel from the dialog
                ' takes effect after a later progress report has been handled.
                If BGReplacingCounter.CancellationPending Then Exit Sub
                Dim MJNahrady As Double = 0
                ' Items that list themselves as their own replacement are skipped, so their stock
                ' is not counted.
                For Each idZamena In Produkty.Zameny.LoadReplacing(id, 0, UIProgressUseQuality)
                    If idZamena <> id Then
                        Dim z As Double = Warehouse.SkladoveKarty.Skupina.MJSkladem(idZamena, mdCurrent.GetCurrentSessionInfo.IDSklad)
                        Dim min As Double = Warehouse.SkladoveKarty.Skupina.Minimum(idZamena, mdCurrent.GetCurrentSessionInfo.IDSklad)
                        ' Only stock above the minimum counts, and a shortfall adds nothing: stock
                        ' 10 with minimum 4 adds 6, while stock 3 with minimum 5 adds 0.
                        MJNahrady += If(z - min <= 0, 0, z - min)

                    End If
                    If BGReplacingCounter.CancellationPending Then Exit Sub
                Next

                ' If an ID appears twice in the list, its totals are added together instead of
                ' raising a duplicate-key error.
                If result.ContainsKey(id) = False Then
                    result.Add(id, MJNahrady)
                Else
                    result(id) += MJNahrady
                End If
                i += 1
            Next
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            ' Set even after an exception or a cancel, so RunWorkerCompleted receives a map that
            ' may be partial.
            e.Result = result
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the UI thread, so it can read and update the dialog directly.
    ''' </summary>
    Private Sub BGReplacingCounter_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BGReplacingCounter.ProgressChanged
        UIProgress.ShowInfo(e.ProgressPercentage, e.UserState)
        If UIProgress.Canceled Then
            BGReplacingCounter.CancelAsync()
        End If
    End Sub

    ''' <summary>
    ''' Rows whose IDSkupina is absent from the result keep their previous MJNahrady value.
    ''' </summary>
    Private Sub BGReplacingCounter_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BGReplacingCounter.RunWorkerCompleted
        Try
            Dim data As SortedList(Of Integer, Double) = CType(e.Result, SortedList(Of Integer, Double))
            Dim row As UltraGridRow
            For Each row In grd.Rows
                If data.ContainsKey(CInt(row.Cells("IDSkupina").Value)) Then
                    row.Cells("MJNahrady").Value = data(CInt(row.Cells("IDSkupina").Value))
                End If
            Next
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            ' Runs even if applying the results fails, so the form is never left disabled.
            UIProgress.Close()
            UIProgress.Dispose()
            Me.Enabled = True
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Clears MJObjednat in every row of both child bands under the parent. It then gives the
    ''' clicked row the parent's full quantity, so the whole order goes to that one row.
    ''' </summary>
    Private Sub grd_ClickCellButton(sender As Object, e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles grd.ClickCellButton
        If IsWorking Then Exit Sub

        If e.Cell.Column.Key = "ThisButton" Then
            For Each row As Infragistics.Win.UltraWinGrid.UltraGridRow In e.Cell.Row.ParentRow.ChildBands(0).Rows
                row.Cells("MJObjednat").Value = DBNull.Value
            Next
            For Each row As Infragistics.Win.UltraWinGrid.UltraGridRow In e.Cell.Row.ParentRow.ChildBands(1).Rows
                row.Cells("MJObjednat").Value = DBNull.Value
            Next
            e.Cell.Row.Cells("MJObjednat").Value = e.Cell.Row.ParentRow.Cells("MJObjednat").Value
            RefreshRowState(e.Cell.Row.ParentRow)
        End If
    End Sub

    ''' <summary>
    ''' Computes the quantity to order as target minus (remaining stock plus quantity already
    ''' ordered). If neither display option is checked, the rows keep their values.
    ''' </summary>
    Private Sub DopocitatPotrebuObjednani()
        grd.BeginUpdate()

        lstFilterBrands.ViewSettingsDetails.ImageSize = Drawing.Size.Empty
        Try
            For Each row As UltraGridRow In grd.Rows
                If optZobrazPodMaximem.Checked Then
                    ' Example: MJMax 50, MJZustatek 20, MJObjednano 10 gives 50 - 30 = 20.
                    row.Cells("MJObjednat").Value = row.Cells("MJMax").Value - (row.Cells("MJZustatek").Value + row.Cells("MJObjednano").Value)
                ElseIf OptZobrazPodMinimem.Checked Then
                    If optNavrhDoMaxima.Checked Then
                        row.Cells("MJObjednat").Value = row.Cells("MJMax").Value - (row.Cells("MJZustatek").Value + row.Cells("MJObjednano").Value)
                    Else
                        ' Same formula with MJMin as the target when the under-minimum view is not
                        ' set to propose up to the maximum.
                        row.Cells("MJObjednat").Value = row.Cells("MJMin").Value - (row.Cells("MJZustatek").Value + row.Cells("MJObjednano").Value)
                    End If
                End If
            Next
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            grd.EndUpdate()
        End Try
    End Sub

    ''' <summary>
    ''' Same as DopocitatPotrebuObjednani, except the under-minimum view ignores optNavrhDoMaxima
    ''' and always targets MJMin.
    ''' </summary>
    Private Sub DopocitatVyreseneObjednani()
        grd.BeginUpdate()

        lstFilterBrands.ViewSettingsDetails.ImageSize = Drawing.Size.Empty
        Try
            For Each row As UltraGridRow In grd.Rows
                If optZobrazPodMaximem.Checked Then
                    row.Cells("MJObjednat").Value = row.Cells("MJMax").Value - (row.Cells("MJZustatek").Value + row.Cells("MJObjednano").Value)
                ElseIf OptZobrazPodMinimem.Checked Then
                    row.Cells("MJObjednat").Value = row.Cells("MJMin").Value - (row.Cells("MJZustatek").Value + row.Cells("MJObjednano").Value)
                End If
            Next
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            grd.EndUpdate()
        End Try
    End Sub

    ''' <summary>
    ''' Only edits to MJObjednat in bands 1 or 2 affect the parent's total.
    ''' </summary>
    Private Sub grd_CellChange(sender As Object, e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles grd.CellChange
        If IsWorking Then Exit Sub

        If e.Cell.Column.Key = "MJObjednat" And (e.Cell.Band.Index = 1 Or e.Cell.Band.Index = 2) Then
            ' Commits the edited value to the row before RefreshRowState reads it from the child
            ' rows.
            e.Cell.Row.Update()
            RefreshRowState(e.Cell.Row.ParentRow)
        End If
    End Sub

    ''' <summary>
    ''' Recomputes the total and colour state of every top-level row.
    ''' </summary>
    Private Sub RefreshRowState()
        Dim row As UltraGridRow
        For Each row In grd.Rows
            RefreshRowState(row)
        Next
    End Sub

    ''' <summary>
    ''' Sums MJObjednat across both child bands of the row, stores the sum in MJReseno and picks the
    ''' row style by comparing it with the row's own MJObjednat.
    ''' </summary>
    Private Sub RefreshRowState(ByVal i As UltraGridRow)
        Dim ObjednaneMJ As Double = 0
        For Each rs As UltraGridRow In i.ChildBands(0).Rows
            If Not IsDBNull(rs.Cells("MJObjednat").Value) Then
                ' The invariant format keeps a decimal point, which Val parses: 2.5 gives 2.5,
                ' whereas a comma form such as "2,5" would make Val stop at the comma and return
                ' 2.
                ObjednaneMJ += Val(Convert.ToString(rs.Cells("MJObjednat").Value, System.Globalization.CultureInfo.InvariantCulture))
            End If
        Next
        For Each r As UltraGridRow In i.ChildBands(1).Rows
            If Not IsDBNull(r.Cells("MJObjednat").Value) Then
                ObjednaneMJ += Val(Convert.ToString(r.Cells("MJObjednat").Value, System.Globalization.CultureInfo.InvariantCulture))
            End If
        Next

        ' The named appearances are added to the layout on the first call and reused on every
        ' later call.
        If Not grd.DisplayLayout.Appearances.Exists("WarnRow") Then
            Dim appRow As New Infragistics.Win.Appearance("WarnRow")
            appRow.ForeColor = System.Drawing.Color.Crimson
            grd.DisplayLayout.Appearances.Add(appRow)
        End If
        If Not grd.DisplayLayout.Appearances.Exists("WarnCell") Then
            Dim appCell As New Infragistics.Win.Appearance("WarnCell")
            appCell.Image = My.Resources.Warning_16
            grd.DisplayLayout.Appearances.Add(appCell)
        End If
        If Not grd.DisplayLayout.Appearances.Exists("OKRow") Then
            Dim appRow As New Infragistics.Win.Appearance("OKRow")
            appRow.ForeColor = System.Drawing.Color.Black
            grd.DisplayLayout.Appearances.Add(appRow)
        End If
        If Not grd.DisplayLayout.Appearances.Exists("OKCell") Then
            Dim appCell As New Infragistics.Win.Appearance("OKCell")
            appCell.Image = My.Resources.ok_16
            grd.DisplayLayout.Appearances.Add(appCell)
        End If
        If Not grd.DisplayLayout.Appearances.Exists("TooMuchRow") Then
            Dim appRow As New Infragistics.Win.Appearance("TooMuchRow")
            appRow.ForeColor = System.Drawing.Color.DarkGray
            grd.DisplayLayout.Appearances.Add(appRow)
        End If
        If Not grd.DisplayLayout.Appearances.Exists("TooMuchCell") Then
            Dim appCell As New Infragistics.Win.Appearance("TooMuchCell")
            appCell.Image = My.Resources.Warning_16
            grd.DisplayLayout.Appearances.Add(appCell)
        End If

        With i
            i.Cells("MJReseno").Value = ObjednaneMJ
            ' Example: parent MJObjednat 10 with children 4 and 6 totals 10 and is styled OK.
            ' Children of 4 alone give the crimson warning, and 4 plus 8 give the dark-grey style.
            If i.Cells("MJReseno").Value < i.Cells("MJObjednat").Value Then
                'je třeba zrušit ještě něco
                i.CellAppearance = grd.DisplayLayout.Appearances("WarnRow")
                i.Cells("MJReseno").Appearance = grd.DisplayLayout.Appearances("WarnCell")
            ElseIf i.Cells("MJReseno").Value = i.Cells("MJObjednat").Value Then
                'objednáno se všim co mám
                i.CellAppearance = grd.DisplayLayout.Appearances("OKRow")
                i.Cells("MJReseno").Appearance = grd.DisplayLayout.Appearances("OKCell")
            ElseIf i.Cells("MJReseno").Value > i.Cells("MJObjednat").Value Then
                i.CellAppearance = grd.DisplayLayout.Appearances("TooMuchRow")
                i.Cells("MJReseno").Appearance = grd.DisplayLayout.Appearances("TooMuchCell")
            End If
        End With
    End Sub

End Class
