Partial Class SetingEshop
  Inherits Ixleza.Controls.IForm

  'The Dispose(ByVal disposing As Boolean) override is used to clean up the component list.
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing AndAlso components IsNot Nothing Then
      components.Dispose()
    End If
    MyBase.Dispose(disposing)
  End Sub
  Public WithEvents UltraLabel9 As Ixleza.Controls.ILabel
  Public WithEvents UltraLabel8 As Ixleza.Controls.ILabel
  Friend WithEvents cboViewSellInfo As Infragistics.Win.UltraWinEditors.UltraComboEditor
  Friend WithEvents cboViewInvoices As Infragistics.Win.UltraWinEditors.UltraComboEditor
  Friend WithEvents cboViewOrders As Infragistics.Win.UltraWinEditors.UltraComboEditor
  Public WithEvents UltraLabel7 As Ixleza.Controls.ILabel
  Public WithEvents UltraLabel10 As Ixleza.Controls.ILabel
  Friend WithEvents cboViewMechanicalItemsDetail As Infragistics.Win.UltraWinEditors.UltraComboEditor
  Public WithEvents UltraLabel12 As Ixleza.Controls.ILabel
  Public WithEvents UltraLabel17 As Ixleza.Controls.ILabel
  Public WithEvents UltraLabel16 As Ixleza.Controls.ILabel
  Public WithEvents UltraLabel15 As Ixleza.Controls.ILabel
  Public WithEvents UltraLabel13 As Ixleza.Controls.ILabel
  Public WithEvents UltraLabel14 As Ixleza.Controls.ILabel
  Friend WithEvents chkIndividualniUzamykaniUctu As Ixleza.Controls.IStandardCheckBox
  Friend WithEvents UltraLabel20 As Ixleza.Controls.ILabel
  Friend WithEvents nmLimitDennihoPoctuHledani As Infragistics.Win.UltraWinEditors.UltraNumericEditor
  Public WithEvents UltraLabel21 As Ixleza.Controls.ILabel
  Public WithEvents UltraLabel22 As Ixleza.Controls.ILabel
  Friend WithEvents cboViewBonusInfo As Infragistics.Win.UltraWinEditors.UltraComboEditor
  Public WithEvents UltraLabel24 As Ixleza.Controls.ILabel
  Public WithEvents UltraLabel23 As Ixleza.Controls.ILabel
  Friend WithEvents chkLockDayDiscount As Ixleza.Controls.IStandardCheckBox
  Friend WithEvents chkViewGroupNumbers As Ixleza.Controls.IStandardCheckBox
  Friend WithEvents chkAllowExportDeliveryNotes As Ixleza.Controls.IStandardCheckBox
  Friend WithEvents chkAllowExportInvoices As Ixleza.Controls.IStandardCheckBox
  Friend WithEvents chkAllowImportOrders As Ixleza.Controls.IStandardCheckBox
  Friend WithEvents btnTecDoc As Ixleza.Controls.IStandardButton
  Friend WithEvents cboZpetneListy As Infragistics.Win.UltraWinEditors.UltraComboEditor
  Public WithEvents UltraLabel25 As Ixleza.Controls.ILabel
  Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
  Friend WithEvents lstBranch As Infragistics.Win.UltraWinListView.UltraListView
  Friend WithEvents pnAdminMode As Infragistics.Win.Misc.UltraPanel
  Friend WithEvents chkAdminMode As Ixleza.Controls.IStandardCheckBox
  Public WithEvents ILabel1 As Ixleza.Controls.ILabel
  Friend WithEvents IxlezaInfoPanel1 As Core.IxlezaInfoPanel
  Friend WithEvents chkChildRegistration As Ixleza.Controls.IStandardCheckBox
  Friend WithEvents btnPrint As Ixleza.Controls.IStandardButton
  Public WithEvents TxtEshopHeslo2 As Ixleza.Controls.ITextEditor
  Public WithEvents Label6 As Ixleza.Controls.ILabel
  Public WithEvents Label13 As Ixleza.Controls.ILabel
  Public WithEvents TxtEshop_Jmeno As Ixleza.Controls.ITextEditor
  Public WithEvents Label11 As Ixleza.Controls.ILabel
  Public WithEvents TxtEshopHeslo As Ixleza.Controls.ITextEditor
  Friend WithEvents ChkZasilatPotvrzeni As Ixleza.Controls.IStandardCheckBox
  Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
  Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
  Public WithEvents TxtEmail As Ixleza.Controls.ITextEditor
  Friend WithEvents chkNaklListyNaEmail As Ixleza.Controls.IStandardCheckBox
  Friend WithEvents chkFakturyNaEmail As Ixleza.Controls.IStandardCheckBox
  Friend WithEvents cboNaklListyNaEmail As Infragistics.Win.UltraWinEditors.UltraComboEditor
  Friend WithEvents cboFakturyNaEmail As Infragistics.Win.UltraWinEditors.UltraComboEditor
  Friend WithEvents chkEshopUcetAktivni As Ixleza.Controls.IStandardCheckBox
  Friend WithEvents cboSklad As Infragistics.Win.UltraWinEditors.UltraComboEditor
  Public WithEvents UltraLabel1 As Ixleza.Controls.ILabel
  Friend WithEvents cboStredisko As Infragistics.Win.UltraWinEditors.UltraComboEditor
  Public WithEvents UltraLabel11 As Ixleza.Controls.ILabel
  Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
  Friend WithEvents cboZpusobZobrazeniStavuSkladu As Infragistics.Win.UltraWinEditors.UltraComboEditor
  Public WithEvents UltraLabel2 As Ixleza.Controls.ILabel
  Friend WithEvents Panel8 As System.Windows.Forms.Panel
  Public WithEvents txtPoznamka As Ixleza.Controls.ITextEditor
  Public WithEvents UltraLabel3 As Ixleza.Controls.ILabel
  Friend WithEvents ChkOrderZbozi As Ixleza.Controls.IStandardCheckBox
End Class
