' A caption control whose Caption, Description and Image properties read and write two labels and
' an image control directly. Its height is pinned to 75 on every resize.
Partial Public Class AXCaption

#Region "Translate UI"
    Private Sub Translate()
        ' Translate Screen
        Me.SuspendLayout()

        Me.ResumeLayout()
    End Sub
#End Region

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub


    Public Property Caption() As String
        Get
            Return LblCaption.Text
        End Get
        Set(ByVal value As String)
            LblCaption.Text = value

        End Set
    End Property

    Public Property Description() As String
        Get
            Return LblDescription.Text
        End Get
        Set(ByVal value As String)
            LblDescription.Text = value
        End Set
    End Property

    Public Property Image() As System.Drawing.Image
        Get
            Return ImgCaption.Image
        End Get
        Set(ByVal value As System.Drawing.Image)
            ImgCaption.Image = value
        End Set
    End Property

    ''' <summary>
    ''' Width can change freely, but any resize snaps the height back to 75, so the control always
    ''' keeps the same vertical size.
    ''' </summary>
    Private Sub AXCaption_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Resize
        Try
            Me.Height = 75
        Catch

        End Try
    End Sub
End Class
