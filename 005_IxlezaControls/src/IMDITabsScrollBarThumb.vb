' Paints the scroll bar thumb entirely from images: end caps at the top and bottom, a tiled fill
' between them, and a grip image centered vertically.
Imports System.Drawing
Imports System.Windows.Forms
Public Class IMDITabsScrollBarThumb : Inherits Panel

    Public Sub New()
        Me.DoubleBuffered = True
    End Sub

    Private Sub IMDITabsScrollBarThumb_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyClass.Paint
        e.Graphics.DrawImage(My.Resources.scroller_drag_top, 0, 0)
        e.Graphics.DrawImage(My.Resources.scroller_drag_bottom, 0, Me.Height - 2)

        Dim TxBrush As Drawing.TextureBrush
        Dim TxImage As Image = My.Resources.scroller_drag1px_bg
        TxBrush = New TextureBrush(TxImage)
        ' The fill covers rows 2 through Height minus 3, the band left between the end caps drawn
        ' at 0 and at Height minus 2.
        e.Graphics.FillRectangle(TxBrush, 0, 2, Me.Width, Me.Height - 4)
        TxBrush.Dispose()
        TxImage.Dispose()

        ' The grip is centered on the thumb height, whatever part of the thumb is being
        ' repainted.
        Dim iTop As Integer = (Me.Height - My.Resources.scroller_drag.Height) / 2
        e.Graphics.DrawImage(My.Resources.scroller_drag, 0, iTop)
    End Sub

    Private Sub IMDITabsScrollBarThumb_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyClass.Resize
    End Sub

End Class
