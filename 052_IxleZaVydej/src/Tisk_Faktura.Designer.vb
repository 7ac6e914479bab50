Partial Class Tisk_Faktura
    Inherits Ixleza.Controls.IForm

    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents CboTiskarna As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents CboDokument As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents nm_Kopie As Ixleza.Controls.INumericEditor
    Friend WithEvents BtnTisk As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnNahled As Ixleza.Controls.IStandardButton
    Friend WithEvents CboDocAdresniStitek As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ChkStitek As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents ChkNetiskDoklad As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents ChkDodList As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents CboDocPrijmovyDoklad As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents CboDocDodaciList As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents CboPoukazka As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ChkPoukazka As Ixleza.Controls.IStandardCheckBox
End Class
