Partial Class Vydejka
    Inherits Ixleza.Controls.IForm

    Public WithEvents Label36 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Public WithEvents ILabel2 As Ixleza.Controls.ILabel
End Class
