Imports Ixleza.Controls

Public Class frmPravidelneUkoly
    Inherits IForm

    Private Sub UltraButton2_Click(sender As Object, e As EventArgs) Handles UltraButton2.Click

    End Sub

    ''' <summary>
    ''' Caption is localized after InitializeComponent, whose designer literal would overwrite it.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        AxCaption1.Caption = LocalizedStringByKey("<LS:1#>")
    End Sub
End Class
