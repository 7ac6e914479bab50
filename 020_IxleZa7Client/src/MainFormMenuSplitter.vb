''' <summary>
''' A thin vertical splitter control that is forced to 2 pixels wide, exposes the back colours of
''' its inner panels pn1 and pn2, and rebuilds its Padding from separate top and bottom values.
''' </summary>
Public Class MainFormMenuSplitter

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub MainFormMenuSplitter_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        ' Any resize is undone to a width of 2, while the height is left free.
        MyBase.Width = 2
    End Sub

    Public Property PanelColor1() As System.Drawing.Color
        Get
            Return Me.pn1.BackColor
        End Get
        Set(ByVal aValue As System.Drawing.Color)
            Me.pn1.BackColor = aValue
        End Set
    End Property

    Public Property PanelColor2() As System.Drawing.Color
        Get
            Return Me.pn2.BackColor
        End Get
        Set(ByVal aValue As System.Drawing.Color)
            Me.pn2.BackColor = aValue
        End Set
    End Property

    Private iPaddingTop As Integer = 0

    Public Property PaddingTop() As Integer
        Get
            Return iPaddingTop
        End Get
        Set(ByVal aValue As Integer)
            iPaddingTop = aValue
            ' Both fields feed one Padding, so with PaddingBottom 3, setting PaddingTop to 5 gives
            ' Padding(0, 5, 0, 3).
            SetPadding()
        End Set
    End Property

    Private iPaddingBottom As Integer = 0

    Public Property PaddingBottom() As Integer
        Get
            Return iPaddingBottom
        End Get
        Set(ByVal aValue As Integer)
            iPaddingBottom = aValue
            SetPadding()
        End Set
    End Property

    Private Sub SetPadding()
        MyBase.Padding = New Padding(0, iPaddingTop, 0, iPaddingBottom)
    End Sub

End Class
