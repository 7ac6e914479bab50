Partial Class FrmMajetek
    Inherits Ixleza.Controls.NForm

    Friend WithEvents DT_Porizeni As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents BtnCisKategorie As Ixleza.Controls.IStandardButton
    Public WithEvents CboKategorie As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents TxtInventCislo As Ixleza.Controls.ITextEditor
    Public WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents Label4 As Ixleza.Controls.ILabel
    Friend WithEvents Label6 As Ixleza.Controls.ILabel
    Public WithEvents Label8 As Ixleza.Controls.ILabel
    Friend WithEvents Label7 As Ixleza.Controls.ILabel
    Friend WithEvents TxtPopis As Ixleza.Controls.ITextEditor
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents TxtPoznamka As Ixleza.Controls.ITextEditor
    Public WithEvents Label11 As Ixleza.Controls.ILabel
    Public WithEvents Label5 As Ixleza.Controls.ILabel
    Friend WithEvents nm_MesicniOdpis As Ixleza.Controls.INumericEditor
    Friend WithEvents nm_PocetMesicu As Ixleza.Controls.INumericEditor
    Friend WithEvents BtnCisSkupina As Ixleza.Controls.IStandardButton
    Public WithEvents cboOdpisovaSkupina As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label10 As Ixleza.Controls.ILabel
    Friend WithEvents OptOdpisZrychleny As Ixleza.Controls.IStandardOption
    Friend WithEvents OptOdpisRovnomerny As Ixleza.Controls.IStandardOption
    Friend WithEvents ChkPouzito As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents ChkVyrazeno As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents TxtVyrobniCislo As Ixleza.Controls.ITextEditor
    Friend WithEvents Label13 As Ixleza.Controls.ILabel
    Friend WithEvents Majetek_HM_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents AX_Dodavatel As Ixleza.Partneri.ctlPartner
    Friend WithEvents AX_Vyrobce As Ixleza.Partneri.ctlPartner
    Friend WithEvents UltraTabControl5 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage6 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl16 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl17 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents nm_CenaVstupni As Ixleza.Controls.ITextEditor
    Friend WithEvents Majetek_Pohyby1 As IxleZa.Majetek.Majetek_Pohyby
    Friend WithEvents AX_Predkontace_Odpis As Core.NETCore.Accounting.GUI.AX_Predkontace
    Friend WithEvents AX_Predkontace_Opravky As Core.NETCore.Accounting.GUI.AX_Predkontace
    Friend WithEvents AX_Predkontace_Majetek As Core.NETCore.Accounting.GUI.AX_Predkontace
    Friend WithEvents Label16 As Ixleza.Controls.ILabel
    Friend WithEvents Label17 As Ixleza.Controls.ILabel
    Friend WithEvents Label18 As Ixleza.Controls.ILabel
End Class
