Imports System.Windows.Forms
Public Class FrmDenikUcetnichOperaci
    Inherits Ixleza.Controls.IForm

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Me.DenikUcetnichOperaci1.Nacist()
    End Sub

    Public Sub New(ByVal UCTMesic As Integer, ByVal UCTRok As Integer, ByVal Skupina As String, ByVal ShowSummary As Boolean)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Me.DenikUcetnichOperaci1.ShowSummary = ShowSummary

        ' Both branches set the header so it always matches ShowSummary.
        If ShowSummary Then
            Me.IxlezaCaption1.Caption = "Účetní deník - sumární"
            Me.IxlezaCaption1.Description = "Sumární přehled položek na účtech."
        Else
            Me.IxlezaCaption1.Caption = "Účetní deník - podrobný"
            Me.IxlezaCaption1.Description = "Detailní přehled položek na účtech."
        End If

        ' Nacist takes year before month, the reverse of this constructor's order.
        Me.DenikUcetnichOperaci1.Nacist(UCTRok, UCTMesic, Skupina)
        ' Title comes from the control after loading, replacing the designer text.
        Me.Text = Me.DenikUcetnichOperaci1.Text
    End Sub

    Public Sub New(ByVal UCTMesic As Integer, ByVal UCTRok As Integer, ByVal ShowSummary As Boolean)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Me.DenikUcetnichOperaci1.ShowSummary = ShowSummary
        Me.DenikUcetnichOperaci1.Nacist(UCTRok, UCTMesic)
        Me.Text = Me.DenikUcetnichOperaci1.Text
    End Sub


End Class
