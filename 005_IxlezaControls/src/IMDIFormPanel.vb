Imports Infragistics.Win.UltraWinDock

Public Class IMDIFormPanel : Inherits Panel : Implements IDockingArea

#Region " System Rotines "

    Public ReadOnly Property PriorityLevel() As Integer Implements IDockingArea.PriorityLevel
        Get
            ' Fixed priority reported through IDockingArea; the vertical splitter reports 2.
            Return 995
        End Get
    End Property

    Public Sub New()

        ' US The most of GDI+ controls must have this Style
        '
        Me.SetStyle(ControlStyles.SupportsTransparentBackColor, False)
        '
        ' US GDI+ controls have flashing, when Resize Double Buffering is smoothing this flashings
        Me.DoubleBuffered = True

    End Sub

#End Region

#Region " Header Items "

    Private _baseBg As Bitmap

    Private Sub Me_Layout(ByVal sender As Object, ByVal e As System.Windows.Forms.LayoutEventArgs) Handles Me.Layout
        ' The background is reassigned on every layout pass, so any other BackgroundImage set on
        ' the panel is replaced by base_bg.
        If _baseBg Is Nothing Then _baseBg = My.Resources.base_bg
        Dim b As Bitmap = _baseBg

        Me.BackgroundImage = b
    End Sub

#End Region

End Class
