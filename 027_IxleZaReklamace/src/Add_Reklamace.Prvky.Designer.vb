Partial Class Add_Reklamace
    Inherits Ixleza.Controls.IForm

    Public WithEvents Label10 As Ixleza.Controls.ILabel
    Public WithEvents Label8 As Ixleza.Controls.ILabel
    Public WithEvents CboPopisZavady As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents CboDuvodNeuznani As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents CboDuvodKulanc As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents TxtPopisZavady As Ixleza.Controls.ITextEditor
End Class
