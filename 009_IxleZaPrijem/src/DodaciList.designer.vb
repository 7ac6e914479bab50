Partial Class DodaciList
    Inherits Ixleza.Controls.IForm

    Friend WithEvents UltraTabPageControl19 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl20 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Public WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents UltraTabPageControl21 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Public WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents UltraTabPageControl34 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl35 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl26 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Public WithEvents UltraTextEditor9 As Ixleza.Controls.ITextEditor
    Public WithEvents UltraTextEditor10 As Ixleza.Controls.ITextEditor
    Public WithEvents UltraTextEditor11 As Ixleza.Controls.ITextEditor
    Public WithEvents UltraTextEditor12 As Ixleza.Controls.ITextEditor
    Public WithEvents UltraLabel26 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel27 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel28 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel29 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel30 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel31 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel32 As Ixleza.Controls.ILabel
    Public WithEvents UltraTextEditor13 As Ixleza.Controls.ITextEditor
    Public WithEvents UltraTextEditor14 As Ixleza.Controls.ITextEditor
    Public WithEvents UltraTextEditor15 As Ixleza.Controls.ITextEditor
    Friend WithEvents RadioButton3 As Ixleza.Controls.IStandardOption
    Public WithEvents UltraTextEditor16 As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel33 As Ixleza.Controls.ILabel
    Friend WithEvents RadioButton4 As Ixleza.Controls.IStandardOption
    Friend WithEvents UltraTabPageControl28 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl29 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Public WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents UltraTabPageControl31 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Public WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents UltraGroupBox3 As Ixleza.Controls.IGroupBox
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel14 As Ixleza.Controls.ILabel
    Friend WithEvents LblIntCislo As Ixleza.Controls.ILabel
    Friend WithEvents lblZavedl As Ixleza.Controls.ILabel
    Friend WithEvents lblStredisko As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel15 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel16 As Ixleza.Controls.ILabel
    Friend WithEvents Label21 As Ixleza.Controls.ILabel
    Friend WithEvents lblDatumZavedeni As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel36 As Ixleza.Controls.ILabel
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents btnCisDokDod3 As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraLabel47 As Ixleza.Controls.ILabel
    Friend WithEvents btnCisDokDod2 As Ixleza.Controls.IStandardButton
    Friend WithEvents CboDokladDodavatele_1 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents btnCisDokDod1 As Ixleza.Controls.IStandardButton
    Friend WithEvents TxtDokladDodavatele_1 As Ixleza.Controls.ITextEditor
    Friend WithEvents TxtDokladDodavatele_3 As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel48 As Ixleza.Controls.ILabel
    Friend WithEvents CboDokladDodavatele_3 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents CboDokladDodavatele_2 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label25 As Ixleza.Controls.ILabel
    Friend WithEvents TxtDokladDodavatele_2 As Ixleza.Controls.ITextEditor
    Friend WithEvents btnPrintPrijemka As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl8 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraGroupBox1 As Ixleza.Controls.IGroupBox
    Friend WithEvents Prijem_Prejimka1 As Prijem_Prejimka
    Friend WithEvents btnPriceDetail As Ixleza.Controls.IStandardButton
    Friend WithEvents nm_Celkem As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblMena_Cizi_4 As Ixleza.Controls.ILabel
    Public WithEvents Label20 As Ixleza.Controls.ILabel
    Friend WithEvents LblMena_Cizi_7 As Ixleza.Controls.ILabel
    Friend WithEvents nm_Celkem_Cizi As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblMena_Nase_2 As Ixleza.Controls.ILabel
    Friend WithEvents nm_sDPH As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents nm_sDPH_Cizi As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblMena_Nase_5 As Ixleza.Controls.ILabel
    Public WithEvents Label24 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents CtlLevelLock21 As Core.ctlLevelLock2
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents TxtPoznamka As Ixleza.Controls.ITextEditor
    Friend WithEvents pnMainMenu As System.Windows.Forms.Panel
    Friend WithEvents UltraExplorerBar1 As Ixleza.Controls.IExplorerBar
    Friend WithEvents btnZkopirovatInterniCislo As Ixleza.Controls.NButton
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents IxlezaInfoPanel1 As Core.IxlezaInfoPanel
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents AX_Zakaznik1 As Ixleza.Partneri.ctlPartner
    Friend WithEvents Label6 As Ixleza.Controls.ILabel
End Class
