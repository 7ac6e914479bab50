Partial Class DodaciList
    Inherits Ixleza.Controls.IForm

    Friend WithEvents AX_Prijem_Polozky1 As AX_Prijem_Polozky
    Public WithEvents TxtCisloDokladu As Ixleza.Controls.ITextEditor
    Public WithEvents Label27 As Ixleza.Controls.ILabel
    Public WithEvents Label30 As Ixleza.Controls.ILabel
    Public WithEvents DT_Vystaveni As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents CboVyrizuje As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Prijem_Chyby1 As Prijem_Chyby
    Friend WithEvents ChkDoruceno As Ixleza.Controls.IStandardCheckBox
    Public WithEvents DT_Dodano As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents TbcMain As Ixleza.Controls.ITabControl
    Public WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
End Class
