Namespace Zamestnanci
Partial Class frmZamestnanec
    Inherits Ixleza.Controls.IForm

    Friend WithEvents chckZPC As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents chckPobiranyDuchod As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents tTBKraj As Ixleza.Controls.ITextEditor
    Friend WithEvents tPBKraj As Ixleza.Controls.ITextEditor
    Friend WithEvents tNarozeniKraj As Ixleza.Controls.ITextEditor
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents cboDopravaDoZamestnani As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents btnCis_DopravaDoZamestnani As Ixleza.Controls.IStandardButton
    Friend WithEvents AX_Kontakt1 As IxleZa.Personalistika.Zamestnanci.AX_Kontakt
    Friend WithEvents UltraTabPageControl8 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents AX_ZamestnaniPredchozi1 As IxleZa.Personalistika.Zamestnanci.AX_ZamestnaniPredchozi
    Friend WithEvents AX_ZamestnaniJine1 As IxleZa.Personalistika.Zamestnanci.AX_OccupCur
    Friend WithEvents AX_Skoleni1 As IxleZa.Personalistika.Zamestnanci.AX_Dependants
    Friend WithEvents AX_Jazyky1 As IxleZa.Personalistika.Zamestnanci.AX_Jazyky
    Friend WithEvents AX_Vzdelani1 As IxleZa.Personalistika.Zamestnanci.AX_Vzdelani
    Friend WithEvents AX_RodinniPrislusnici1 As IxleZa.Personalistika.Zamestnanci.AX_RodinniPrislusnici
    Public WithEvents Label28 As Ixleza.Controls.ILabel
    Public WithEvents Label31 As Ixleza.Controls.ILabel
    Public WithEvents Label32 As Ixleza.Controls.ILabel
    Public WithEvents Label33 As Ixleza.Controls.ILabel
    Public WithEvents Label34 As Ixleza.Controls.ILabel
    Friend WithEvents ImageView1 As Core.ImageView
    Friend WithEvents frm_Zamestnanec_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents FilesView1 As Core.FilesView
    Friend WithEvents UltraToolTipManager1 As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents CtlPracovniPomery1 As IxleZa.Personalistika.ctlPracovniPomery
End Class
End Namespace
