Partial Class GeneratorPolozek
    Inherits Ixleza.Controls.IForm

    Friend WithEvents nmZaklad_Snizena_Cizi As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents nmCelkem_Snizena_Cizi As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Public WithEvents CboMenaCizi As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents UltraLabel10 As Ixleza.Controls.ILabel
    Public WithEvents Label11 As Ixleza.Controls.ILabel
    Friend WithEvents nmZaklad_Osvobozena_Cizi As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents ExchangeRate As Ixleza.Controls.INumericEditor
    Public WithEvents Label12 As Ixleza.Controls.ILabel
    Public WithEvents cboTypCeny As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ExchangeRateVat As Ixleza.Controls.INumericEditor
    Public WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Public WithEvents Label4 As Ixleza.Controls.ILabel
    Friend WithEvents nmCelkem As Ixleza.Controls.INumericEditor
    Friend WithEvents nmZaklad_Zakladni As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Public WithEvents Label14 As Ixleza.Controls.ILabel
    Friend WithEvents nmCelkem_Zakladni As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents nmDPH_Snizena As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents StandardVat As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Public WithEvents Label62 As Ixleza.Controls.ILabel
    Public WithEvents Label3 As Ixleza.Controls.ILabel
    Public WithEvents Label5 As Ixleza.Controls.ILabel
    Friend WithEvents nmZaklad_Snizena As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents nmCelkem_Snizena As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Public WithEvents Label22 As Ixleza.Controls.ILabel
    Friend WithEvents nmZaklad_Osvobozena As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Public WithEvents lblMenaCizi3 As Ixleza.Controls.ILabel
    Public WithEvents lblMenaCizi2 As Ixleza.Controls.ILabel
    Public WithEvents lblMenaCizi1 As Ixleza.Controls.ILabel
    Public WithEvents lblMena3 As Ixleza.Controls.ILabel
    Public WithEvents lblMena2 As Ixleza.Controls.ILabel
    Public WithEvents lblMena1 As Ixleza.Controls.ILabel

End Class
