' Stand-in for Infragistics.Win's image renderer (EmbeddableImageRenderer) and the grid column's
' Editor that takes it. The grid shows an image column's pictures itself; when the column is shown
' as pictures, MaintainAspectRatio zooms them into the cell.
Namespace Infragistics.Win
    Public Class EmbeddableImageRenderer
        Public Property DrawBorderShadow As Boolean = True
        Public Property MaintainAspectRatio As Boolean = True
    End Class
End Namespace
Namespace Infragistics.Win.UltraWinGrid
    Partial Public Class UltraGridColumn
        Private _editor As Object
        ''' <summary>The editor that shows the column's cells (an EmbeddableImageRenderer for pictures).</summary>
        Public Property Editor As Object
            Get
                Return _editor
            End Get
            Set(value As Object)
                _editor = value
                Dim r = TryCast(value, Global.Infragistics.Win.EmbeddableImageRenderer)
                Dim c = TryCast(Shown, DataGridViewImageColumn)
                If r IsNot Nothing AndAlso c IsNot Nothing Then
                    c.ImageLayout = If(r.MaintainAspectRatio, DataGridViewImageCellLayout.Zoom, DataGridViewImageCellLayout.Stretch)
                End If
            End Set
        End Property
    End Class
End Namespace
