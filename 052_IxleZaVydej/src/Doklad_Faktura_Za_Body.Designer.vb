Partial Class Doklad_Faktura_Za_Body
    Inherits Ixleza.Controls.IForm

    Friend WithEvents DT_Vystaveni As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents DT_ZdanPlneni As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents DT_Splatnost As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents LblCislo As Ixleza.Controls.ILabel
    Friend WithEvents CboFormaUhrady As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Synaptic_Vydej_Polozky1 As ctlPolozkyDokladu
    Friend WithEvents Label23 As Ixleza.Controls.ILabel
    Friend WithEvents CboDoprava As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents TxtPoznamka As Ixleza.Controls.ITextEditor
    Friend WithEvents btnPrint As Ixleza.Controls.IStandardButton
    Friend WithEvents CboDokladDodavatele_1 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label20 As Ixleza.Controls.ILabel
    Friend WithEvents TxtDokladDodavatele_1 As Ixleza.Controls.ITextEditor
    Friend WithEvents TxtDokladDodavatele_2 As Ixleza.Controls.ITextEditor
    Friend WithEvents CboDokladDodavatele_2 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label24 As Ixleza.Controls.ILabel
    Friend WithEvents TxtDokladDodavatele_3 As Ixleza.Controls.ITextEditor
    Friend WithEvents CboDokladDodavatele_3 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label25 As Ixleza.Controls.ILabel
    Friend WithEvents btnCisDokDod1 As Ixleza.Controls.IStandardButton
    Friend WithEvents btnCisDokDod3 As Ixleza.Controls.IStandardButton
    Friend WithEvents btnCisDokDod2 As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents BtnUhrady As Ixleza.Controls.IStandardButton
    Friend WithEvents Label26 As Ixleza.Controls.ILabel
    Friend WithEvents Label27 As Ixleza.Controls.ILabel
    Friend WithEvents nText1 As Ixleza.Controls.ITextEditor
    Friend WithEvents nText2 As Ixleza.Controls.ITextEditor
    Friend WithEvents Rozpis_DPH1 As Rozpis_DPH
    Friend WithEvents BtnDenikDokladu As Ixleza.Controls.IStandardButton
End Class
