Partial Class AddDokladWizard
    Inherits Ixleza.Controls.IForm

    Friend WithEvents OptPolozkySoubor As Ixleza.Controls.IStandardOption
    Public WithEvents DT_Splatnost As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Public WithEvents Label1 As Ixleza.Controls.ILabel
    Public WithEvents DT_DUZP As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Public WithEvents TxtCisloDokladu As Ixleza.Controls.ITextEditor
    Public WithEvents Label5 As Ixleza.Controls.ILabel
    Friend WithEvents OptPolozkyCarKod As Ixleza.Controls.IStandardOption
    Friend WithEvents CboStredisko As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents Label29 As Ixleza.Controls.ILabel
    Friend WithEvents Get_DruhDokladu_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents nm_KurzDPH As Ixleza.Controls.INumericEditor
    Public WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents lblDPHKurzInfo As Ixleza.Controls.ILabel
    Public WithEvents Label27 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel11 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel6 As Ixleza.Controls.ILabel
    Friend WithEvents chkUseEDI As Ixleza.Controls.IStandardCheckBox
    Public WithEvents txtEDIFile As Ixleza.Controls.ITextEditor
    Friend WithEvents cboEDIType As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Public WithEvents Label3 As Ixleza.Controls.ILabel
End Class
