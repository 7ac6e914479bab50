Imports System.Windows.Forms
''' <summary>
''' Summary view only: ShowSummary is True in the designer, so no constructor sets it.
''' </summary>
Public Class FrmDenikUcetnichOperaci_sumy
    Inherits Ixleza.Controls.IForm

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Me.DenikUcetnichOperaci1.Nacist()
    End Sub

    Public Sub New(ByVal UCTMesic As Integer, ByVal UCTRok As Integer, ByVal Skupina As String)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Me.DenikUcetnichOperaci1.Nacist(UCTRok, UCTMesic, Skupina)
        ' Title follows the loaded control, as in the detailed window.
        Me.Text = Me.DenikUcetnichOperaci1.Text
    End Sub


    Public Sub New(ByVal UCTMesic As Integer, ByVal UCTRok As Integer)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Me.DenikUcetnichOperaci1.Nacist(UCTRok, UCTMesic)
        Me.Text = Me.DenikUcetnichOperaci1.Text
    End Sub

End Class
