' Handles edits to the per-warehouse minimum and maximum columns of GrdData, where each warehouse
' number n has Min_n, Max_n, MinOrig_n and MaxOrig_n cells in a row. An edited cell gets a pen
' appearance and Tag 1, and its MinOrig_n or MaxOrig_n cell gets an up, down or same trend icon
' from comparing the new value with it. The code keeps Min <= Max, and it copies the value to
' other warehouses checked in lstSyncGroups when the edited warehouse is itself checked. The
' Max-side lowering of Min waits until edit mode ends, so AfterExitEditMode replays CellChange for
' Max cells already marked.
Imports Ixleza.Controls
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinListView
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinDock
Imports Infragistics.Win.UltraWinEditors
Imports Ixleza.Controls.BusinessClasses
Imports System
Imports Core.NETCore.Warehouse.SkladoveKarty
Imports Core.NETCore.Warehouse.Zbozi

Partial Public Class WHSWizard
    Inherits Ixleza.Controls.IForm

    Private Sub GrdData_AfterExitEditMode(sender As Object, e As EventArgs) Handles GrdData.AfterExitEditMode
        ' Applies the Min <= Max rule for an edited Max once its value is complete. Tag 1 marks a Max
        ' edited since the last save, as CellChange sets it.
        Dim cell As UltraGridCell = GrdData.ActiveCell
        ' Val of CStr(Tag) & "" turns an unset Tag into 0, so only Max cells that CellChange has
        ' already marked are replayed.
        If cell IsNot Nothing AndAlso cell.Column.Key.Contains("Max_") AndAlso Val(CStr(cell.Tag) & "") = 1 Then
            ' Once edit mode has ended, the IsInEditMode test in the Max branch passes, so a Min
            ' above the finished Max is lowered now; the copy to checked warehouses also runs
            ' again.
            Grd_CellChange(GrdData, New CellEventArgs(cell))
        End If

    End Sub

    ''' <summary>
    ''' Runs on every cell change; for columns other than Min_n and Max_n it only commits the row
    ''' and calls OnChange.
    ''' </summary>
    Private Sub Grd_CellChange(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GrdData.CellChange

        ' The four named appearances are created on first use and then shared by every cell
        ' assigned them, so later calls only look them up by key.
        If (Not GrdData.DisplayLayout.Appearances.Exists("EditedCell")) Then
            Dim app As Infragistics.Win.Appearance = GrdData.DisplayLayout.Appearances.Add("EditedCell")
            app.Image = My.Resources.Pen_16
            app.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            app.ImageHAlign = Infragistics.Win.HAlign.Left
        End If

        If (Not GrdData.DisplayLayout.Appearances.Exists("CellTrendUp")) Then
            Dim app As Infragistics.Win.Appearance = GrdData.DisplayLayout.Appearances.Add("CellTrendUp")
            app.Image = My.Resources.PlanUp_16
            app.ImageHAlign = Infragistics.Win.HAlign.Left
        End If

        If (Not GrdData.DisplayLayout.Appearances.Exists("CellTrendDown")) Then
            Dim app As Infragistics.Win.Appearance = GrdData.DisplayLayout.Appearances.Add("CellTrendDown")
            app.Image = My.Resources.PlanDown_16
            app.ImageHAlign = Infragistics.Win.HAlign.Left
        End If

        If (Not GrdData.DisplayLayout.Appearances.Exists("CellTrendSame")) Then
            Dim app As Infragistics.Win.Appearance = GrdData.DisplayLayout.Appearances.Add("CellTrendSame")
            ' The same-value trend has no image, which clears an up or down arrow left by an
            ' earlier edit.
            app.Image = Nothing
            app.ImageHAlign = Infragistics.Win.HAlign.Left
        End If

        ' Commits the row's pending edit before the other cells of the row are read and changed.
        e.Cell.Row.Update()

        If (e.Cell.Column.Key.Contains("Min_")) Then 'Minimum
            ' Val on the key with its prefix removed gives the warehouse number, e.g. Min_3 yields
            ' 3, which then addresses MinOrig_3 and Max_3 in the same row.
            Dim _col As Integer = Val(Replace(e.Cell.Column.Key, "Min_", ""))
            Dim _radek As Integer = Val(e.Cell.Row.Cells("ID").Value & "")
            ' The trend icon goes on the MinOrig_n cell, not on the edited one, and compares
            ' against the value held there.
            Dim _minold As Double = e.Cell.Row.Cells("MinOrig_" & _col).Value
            If e.Cell.Value > _minold Then
                e.Cell.Row.Cells("MinOrig_" & _col).Appearance = GrdData.DisplayLayout.Appearances("CellTrendUp")
            ElseIf e.Cell.Value < _minold Then
                e.Cell.Row.Cells("MinOrig_" & _col).Appearance = GrdData.DisplayLayout.Appearances("CellTrendDown")
            Else
                e.Cell.Row.Cells("MinOrig_" & _col).Appearance = GrdData.DisplayLayout.Appearances("CellTrendSame")
            End If

            ' Raising Max to the new Min keeps Min <= Max at once, e.g. Min set to 12 with Max 8
            ' makes Max 12, marks it edited and gives MaxOrig_n a trend icon against its own
            ' value.
            If e.Cell.Row.Cells("Max_" & _col).Value < e.Cell.Value Then
                e.Cell.Row.Cells("Max_" & _col).Value = e.Cell.Value

                e.Cell.Row.Cells("Max_" & _col).Appearance = GrdData.DisplayLayout.Appearances("EditedCell")
                e.Cell.Row.Cells("Max_" & _col).Tag = 1

                Dim _maxold As Double = e.Cell.Row.Cells("MaxOrig_" & _col).Value
                If e.Cell.Row.Cells("Max_" & _col).Value > _maxold Then
                    e.Cell.Row.Cells("MaxOrig_" & _col).Appearance = GrdData.DisplayLayout.Appearances("CellTrendUp")
                ElseIf e.Cell.Row.Cells("Max_" & _col).Value < _maxold Then
                    e.Cell.Row.Cells("MaxOrig_" & _col).Appearance = GrdData.DisplayLayout.Appearances("CellTrendDown")
                Else
                    e.Cell.Row.Cells("MaxOrig_" & _col).Appearance = GrdData.DisplayLayout.Appearances("CellTrendSame")
                End If
            End If

            'Synchronizace
            ' Only an edit in a warehouse checked in the sync list is copied to the other checked ones.
            If (lstSyncGroups.CheckedItems.Exists("WHS_" & _col)) Then
                For Each item As UltraListViewItem In lstSyncGroups.CheckedItems
                    ' Item keys have the form WHS_n, so the part after the underscore is the
                    ' warehouse number, e.g. WHS_5 gives 5.
                    Dim _coll As Integer = Val(Split(item.Key, "_")(1))
                    If Not (_coll = _col) Then
                        ' Copied Min cells are marked edited and their Max is raised when lower,
                        ' but no trend icons are set on their MinOrig or MaxOrig cells here.
                        e.Cell.Row.Cells("Min_" & _coll).Value = e.Cell.Row.Cells("Min_" & _col).Value
                        e.Cell.Row.Cells("Min_" & _coll).Appearance = GrdData.DisplayLayout.Appearances("EditedCell")
                        e.Cell.Row.Cells("Min_" & _coll).Tag = 1
                        If e.Cell.Row.Cells("Max_" & _coll).Value < e.Cell.Row.Cells("Min_" & _coll).Value Then
                            e.Cell.Row.Cells("Max_" & _coll).Value = e.Cell.Row.Cells("Min_" & _coll).Value
                            e.Cell.Row.Cells("Max_" & _coll).Appearance = GrdData.DisplayLayout.Appearances("EditedCell")
                            e.Cell.Row.Cells("Max_" & _coll).Tag = 1
                        End If
                    End If
                Next
            End If

            ' Tag 1 is the same edited mark that AfterExitEditMode reads on Max cells.
            e.Cell.Appearance = GrdData.DisplayLayout.Appearances("EditedCell")
            e.Cell.Tag = 1
        End If

        If (e.Cell.Column.Key.Contains("Max_")) Then 'Maximum

            ' Key Max_3 gives warehouse 3, addressing MaxOrig_3 and Min_3.
            Dim _col As Integer = Val(Replace(e.Cell.Column.Key, "Max_", ""))
            Dim _radek As Integer = Val(e.Cell.Row.Cells("ID").Value & "")
            Dim _maxold As Double = e.Cell.Row.Cells("MaxOrig_" & _col).Value
            If e.Cell.Value > _maxold Then
                e.Cell.Row.Cells("MaxOrig_" & _col).Appearance = GrdData.DisplayLayout.Appearances("CellTrendUp")
            ElseIf e.Cell.Value < _maxold Then
                e.Cell.Row.Cells("MaxOrig_" & _col).Appearance = GrdData.DisplayLayout.Appearances("CellTrendDown")
            Else
                e.Cell.Row.Cells("MaxOrig_" & _col).Appearance = GrdData.DisplayLayout.Appearances("CellTrendSame")
            End If

            ' Keeps Min <= Max from this side. A Min above the new Max is lowered to it once editing ends.
            If Not e.Cell.IsInEditMode AndAlso e.Cell.Row.Cells("Min_" & _col).Value > e.Cell.Value Then
                ' For example, a finished Max of 4 with Min 6 sets Min to 4, marks it edited and
                ' sets the MinOrig trend against its value.
                e.Cell.Row.Cells("Min_" & _col).Value = e.Cell.Value

                e.Cell.Row.Cells("Min_" & _col).Appearance = GrdData.DisplayLayout.Appearances("EditedCell")
                e.Cell.Row.Cells("Min_" & _col).Tag = 1

                Dim _minold As Double = e.Cell.Row.Cells("MinOrig_" & _col).Value
                If e.Cell.Row.Cells("Min_" & _col).Value > _minold Then
                    e.Cell.Row.Cells("MinOrig_" & _col).Appearance = GrdData.DisplayLayout.Appearances("CellTrendUp")
                ElseIf e.Cell.Row.Cells("Min_" & _col).Value < _minold Then
                    e.Cell.Row.Cells("MinOrig_" & _col).Appearance = GrdData.DisplayLayout.Appearances("CellTrendDown")
                Else
                    e.Cell.Row.Cells("MinOrig_" & _col).Appearance = GrdData.DisplayLayout.Appearances("CellTrendSame")
                End If
            End If

            'Synchronizace
            If (lstSyncGroups.CheckedItems.Exists("WHS_" & _col)) Then
                For Each item As UltraListViewItem In lstSyncGroups.CheckedItems
                    Dim _coll As Integer = Val(Split(item.Key, "_")(1))
                    If Not (_coll = _col) Then
                        ' Only the value is copied to the other checked warehouses; their
                        ' appearance, Tag and Min are left as they are.
                        e.Cell.Row.Cells("Max_" & _coll).Value = e.Cell.Row.Cells("Max_" & _col).Value
                    End If
                Next
            End If

            e.Cell.Appearance = GrdData.DisplayLayout.Appearances("EditedCell")
            e.Cell.Tag = 1
        End If

        ' Called after every cell change, whatever the column.
        OnChange()
    End Sub

    Private Sub Grd_ClickCellButton(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles GrdData.ClickCellButton
        ' Column keys of the form OpenPKn carry the warehouse number after the prefix.
        If (e.Cell.Column.Key.Contains("OpenPK")) Then 'Objednávka v procesu
            Dim _col As Integer = Val(Replace(e.Cell.Column.Key, "OpenPK", ""))
            Dim _radek As Integer = Val(e.Cell.Row.Cells("ID").Value & "")
            ' A key with no number after OpenPK gives 0 from Val, so no call is made.
            If (_col > 0) Then
                ' Passes the row's ID and the warehouse number to Skupina.GetNew.Open.
                Skupina.GetNew.Open(_radek, _col)
            End If
        End If
    End Sub

End Class
