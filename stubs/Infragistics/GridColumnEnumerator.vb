' Stand-in for Infragistics.Win.UltraWinGrid.ColumnEnumerator: the enumerator of a band's columns
' (ColumnsCollection.GetEnumerator), written from what the project's files call.
Namespace Infragistics.Win.UltraWinGrid
    Public Class ColumnEnumerator
        Implements IEnumerator(Of UltraGridColumn)
        Private ReadOnly _items As List(Of UltraGridColumn)
        Private _i As Integer = -1
        Friend Sub New(items As List(Of UltraGridColumn))
            _items = New List(Of UltraGridColumn)(items)
        End Sub
        Public ReadOnly Property Current As UltraGridColumn Implements IEnumerator(Of UltraGridColumn).Current
            Get
                Return _items(_i)
            End Get
        End Property
        Private ReadOnly Property Current1 As Object Implements IEnumerator.Current
            Get
                Return Current
            End Get
        End Property
        Public Function MoveNext() As Boolean Implements IEnumerator.MoveNext
            _i += 1
            Return _i < _items.Count
        End Function
        Public Sub Reset() Implements IEnumerator.Reset
            _i = -1
        End Sub
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class
End Namespace
