' Stand-in for Infragistics.Win.UltraWinGrid's child bands of a row (UltraGridRow.ChildBands) and
' the row enumerator of a selection, written from what the project's files call. The rows of band
' 1 are those that the grid's child grid shows for one row (Grid.vb, ShowChildRows).
Namespace Infragistics.Win.UltraWinGrid

    ''' <summary>The child bands of a row; (0) is the band of the first child relation.</summary>
    Public Class ChildBandsCollection
        Private ReadOnly _row As UltraGridRow
        Friend Sub New(row As UltraGridRow)
            _row = row
        End Sub
        Default Public ReadOnly Property Item(index As Object) As UltraGridChildBand
            Get
                If TypeOf index Is Integer AndAlso CInt(index) > 0 Then Return New UltraGridChildBand(_row, CInt(index))
                Return New UltraGridChildBand(_row)
            End Get
        End Property
        ''' <summary>One band for each child relation of the bound table.</summary>
        Public ReadOnly Property Count As Integer
            Get
                If _row.Grid.ChildGrid Is Nothing Then Return 0
                Return Math.Max(1, If(_row.Grid.BoundView?.Table.ChildRelations.Count, 1))
            End Get
        End Property
        ''' <summary>The first child row of the row (Nothing when it has none).</summary>
        Public ReadOnly Property FirstRow As UltraGridRow
            Get
                If Count = 0 Then Return Nothing
                Return Item(0).Rows.Cast(Of UltraGridRow).FirstOrDefault
            End Get
        End Property
        Public Function GetEnumerator() As IEnumerator(Of UltraGridChildBand)
            Dim Bands As New List(Of UltraGridChildBand)
            For i = 0 To Count - 1
                Bands.Add(Item(i))
            Next
            Return Bands.GetEnumerator
        End Function
    End Class

    ''' <summary>A child band of one row: the band and the row's child rows.</summary>
    Public Class UltraGridChildBand
        Private ReadOnly _row As UltraGridRow
        ''' <summary>Which child relation: 0 is shown in the child grid, the others in grids of their own (GridChildBands2.vb).</summary>
        Private ReadOnly _index As Integer
        Friend Sub New(row As UltraGridRow, Optional index As Integer = 0)
            _row = row : _index = index
        End Sub
        Public ReadOnly Property Band As UltraGridBand
            Get
                If _index > 0 Then Return _row.Grid.ExtraChildGrid(_row, _index).DisplayLayout.Bands(0)
                Return _row.Grid.ChildGrid.DisplayLayout.Bands(0)
            End Get
        End Property
        Public ReadOnly Property Rows As RowsCollection
            Get
                If _index > 0 Then Return _row.Grid.ExtraChildGrid(_row, _index).Rows
                _row.Grid.ShowChildRows(_row)
                Return _row.Grid.ChildGrid.Rows
            End Get
        End Property
        Public ReadOnly Property ParentRow As UltraGridRow
            Get
                Return _row
            End Get
        End Property
    End Class

    ''' <summary>Walks a list of rows (Selected.Rows.GetEnumerator).</summary>
    Public Class RowEnumerator
        Implements IEnumerator(Of UltraGridRow)
        Private ReadOnly _rows As List(Of UltraGridRow)
        Private _index As Integer = -1
        Friend Sub New(rows As List(Of UltraGridRow))
            _rows = rows
        End Sub
        Public ReadOnly Property Current As UltraGridRow Implements IEnumerator(Of UltraGridRow).Current
            Get
                Return _rows(_index)
            End Get
        End Property
        Private ReadOnly Property CurrentObject As Object Implements IEnumerator.Current
            Get
                Return Current
            End Get
        End Property
        Public Function MoveNext() As Boolean Implements IEnumerator.MoveNext
            _index += 1
            Return _index < _rows.Count
        End Function
        Public Sub Reset() Implements IEnumerator.Reset
            _index = -1
        End Sub
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class
End Namespace
