' Double-buffered panel that carries a DrawFocus flag; each time the flag is set, the panel is
' invalidated to request a repaint.
Imports System.Drawing.Drawing2D

Public Class IFormMainBarPanel : Inherits Panel

    Private iDrawFocus As Boolean = False

    Public Sub New()
        MyBase.New()
        Me.DoubleBuffered = True
    End Sub

    Public Property DrawFocus As Boolean
        Get
            Return iDrawFocus
        End Get
        Set(ByVal value As Boolean)
            iDrawFocus = value
            Me.Invalidate()
        End Set
    End Property

End Class
