Partial Class Doklad_Paragon
    Inherits Ixleza.Controls.IForm


    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents TxtPoznamka As Ixleza.Controls.ITextEditor
    Friend WithEvents Rozpis_DPH1 As Rozpis_DPH
    Friend WithEvents LblZdanPlneni As Ixleza.Controls.ILabel
    Friend WithEvents BtnUhrady As Ixleza.Controls.IStandardButton
    Friend WithEvents CboDoprava As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents BtnDenikDokladu As Ixleza.Controls.IStandardButton
    Friend WithEvents InfoLabel1 As Core.InfoLabel

End Class
