Partial Class Tisk_Paragon
    Inherits Ixleza.Controls.IForm

    Friend WithEvents BtnTisk As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnNahled As Ixleza.Controls.IStandardButton
    Friend WithEvents Tisk_Paragon_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents BtnNahledProUcetnictvi As Ixleza.Controls.IStandardButton
    Friend WithEvents cboTiskarnaProUcetnictvi As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents mn_kopieProUcetnictvi As Ixleza.Controls.INumericEditor
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents cboDokumentProUcetnictvi As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents chkDontPrintDokument As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chkDontPrintDocumentProUcetnictvi As Ixleza.Controls.IStandardCheckBox
End Class
