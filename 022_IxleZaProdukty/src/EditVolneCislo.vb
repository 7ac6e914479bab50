''' <summary>
''' Form deriving from IForm that only sets up its designer controls; Nacist has an empty body.
''' </summary>
Public Class EditVolneCislo
    Inherits Ixleza.Controls.IForm

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub Nacist()

    End Sub
End Class
