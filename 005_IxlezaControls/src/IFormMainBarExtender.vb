' Panel for a main bar with a tiled gray background, a 10-pixel padding and a light gray rule
' along its top edge. It also reports itself to Infragistics docking as an IDockingArea with a
' fixed priority.
Imports System.Drawing.Drawing2D

Public Class IFormMainBarExtender
    Inherits System.Windows.Forms.Panel
    Implements Infragistics.Win.UltraWinDock.IDockingArea

    Private ReadOnly _grayBg As Image = My.Resources.gray_bg

    Public Sub New()
        MyBase.New()

        Me.DoubleBuffered = True
        Me.BackgroundImageLayout = ImageLayout.Tile
        Me.BackgroundImage = _grayBg
        Me.Padding = New System.Windows.Forms.Padding(10)
    End Sub

    ''' <summary>
    ''' Reapplied on every layout, so a background image or layout changed from outside is restored
    ''' at the next layout pass.
    ''' </summary>
    Private Sub IFormMainBar_Layout(sender As System.Object, e As System.Windows.Forms.LayoutEventArgs) Handles MyBase.Layout
        Me.BackgroundImageLayout = ImageLayout.Tile
        Me.BackgroundImage = _grayBg
    End Sub

    Private Sub IFormMainBarExtender_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        ' The rule runs along y 0 from x 10 to Width minus 10, matching the padding; a
        ' 300-pixel-wide panel gets a line from 10 to 290.
        Using bPen As New Pen(Color.FromArgb(180, 180, 180))
            '// Draw top border
            e.Graphics.DrawLine(bPen, 10, 0, Me.Width - 10, 0)
        End Using
    End Sub

    ' Hard code the priority of the bar in the dock's list on... yuck... everything?! I don't know. 1000 is good.
    Public ReadOnly Property PriorityLevel As Integer Implements Infragistics.Win.UltraWinDock.IDockingArea.PriorityLevel
        Get
            Return 1000
        End Get
    End Property
End Class
