Partial Class FrmNastaveniDodavatele
    Inherits Ixleza.Controls.IForm

    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents chkTiskCiziCislo As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkCrossFromBarCode As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents IxlezaDodaveteleStavSkladu1 As IxlezaDodaveteleStavSkladu
    Friend WithEvents mnZauctovani As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cboMenaCeniku As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel

End Class
