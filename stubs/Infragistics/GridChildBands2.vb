' Stand-in for Infragistics.Win.UltraWinGrid's further child bands of a row (UltraGridRow.ChildBands(1)
' and on, 053's order manager): the first child relation is shown in the child grid (Grid.vb); each
' further relation of the bound table gets a grid of its own below, showing the rows of one parent row.
Namespace Infragistics.Win.UltraWinGrid
    Partial Public Class UltraGrid
        Private ReadOnly _extraChildGrids As New Dictionary(Of Integer, UltraGrid)
        Private ReadOnly _extraChildOf As New Dictionary(Of Integer, DataRow)

        ''' <summary>The grid of the index-th child relation, showing the child rows of Row.</summary>
        Friend Function ExtraChildGrid(Row As UltraGridRow, index As Integer) As UltraGrid
            Dim g As UltraGrid = Nothing
            If Not _extraChildGrids.TryGetValue(index, g) Then
                g = New UltraGrid With {.ParentGrid = Me, .Dock = DockStyle.Bottom, .Height = Math.Max(80, Height \ 4)}
                Controls.Add(g)
                AddHandler g.InitializeRow, Sub(s, e) RaiseEvent InitializeRow(Me, e)
                AddHandler g.CellChange, Sub(s, e) RaiseEvent CellChange(Me, e)
                _extraChildGrids(index) = g
            End If
            Dim drv = TryCast(Row.ListObject, DataRowView)
            Dim view = BoundView
            If drv Is Nothing OrElse view Is Nothing OrElse index >= view.Table.ChildRelations.Count Then
                g.SetDataBinding(Nothing, "")
                _extraChildOf.Remove(index)
                Return g
            End If
            Dim rel = view.Table.ChildRelations(index)
            g.DisplayLayout.Bands.UseBand(DisplayLayout.Bands(rel.RelationName))
            Dim cur As DataRow = Nothing
            If Not _extraChildOf.TryGetValue(index, cur) OrElse cur IsNot drv.Row Then
                _extraChildOf(index) = drv.Row
                g.SetDataBinding(New DataView(rel.ChildTable, ChildFilter(drv, rel), "", DataViewRowState.CurrentRows), "")
            End If
            Return g
        End Function
    End Class
End Namespace
