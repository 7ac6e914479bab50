Imports Ixleza.Controls

Partial Class Frm_Akce
    Inherits Ixleza.Controls.IForm

    Public WithEvents UltraLabel2 As ILabel
    Public WithEvents UltraLabel3 As ILabel
    Friend WithEvents lblMenaSklad As ILabel
    Friend WithEvents lblMenaCenik As Ixleza.Controls.ILabel
End Class
