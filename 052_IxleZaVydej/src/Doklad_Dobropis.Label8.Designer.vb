Partial Class Doklad_Dobropis
    Inherits Ixleza.Controls.IForm

    Public WithEvents Label8 As Ixleza.Controls.ILabel
End Class
