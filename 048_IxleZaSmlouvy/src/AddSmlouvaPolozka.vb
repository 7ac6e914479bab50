' Declares the controls of a form derived from Ixleza.Controls.IForm. These include panels, group
' boxes, labels, buttons, check and option controls, text, numeric and combo editors, and calendar
' combos. Every control field is declared WithEvents, so Handles clauses elsewhere in this partial
' class can bind event handlers to them. Assigning a new control to a field moves those handlers
' to it. Each field is Nothing until it is assigned.
Imports Ixleza.Controls
Imports Core.Shared
Imports Core.Login

Partial Public Class AddSmlouvaPolozka
  Inherits Ixleza.Controls.IForm

  Friend WithEvents AddSmlouvaPolozka_Fill_Panel As System.Windows.Forms.Panel
  Friend WithEvents BtnPredkontace As Ixleza.Controls.IStandardButton
  Friend WithEvents nmKurzDPH As Ixleza.Controls.INumericEditor
  ''' <summary>
  ''' Unlike the Friend fields, this Public label and the other Public ones can be reached from
  ''' outside the assembly.
  ''' </summary>
  Public WithEvents ExchangeRateLabel As Ixleza.Controls.ILabel
  Friend WithEvents btnUctovani As Ixleza.Controls.IStandardButton
  Friend WithEvents btnCleneniDPH As Ixleza.Controls.IStandardButton
  ''' <summary>
  ''' Each per-suffix editor without _Cizi has a _Cizi counterpart of the same prefix and suffix.
  ''' The Zakladni and Snizena groups have nmZaklad_, nmDPH_ and nmCelkem_ editors. The Osvobozena
  ''' group has only nmZaklad_ editors.
  ''' </summary>
  Friend WithEvents nmZaklad_Zakladni As Infragistics.Win.UltraWinEditors.UltraNumericEditor
  Friend WithEvents nmCelkem_Zakladni As Infragistics.Win.UltraWinEditors.UltraNumericEditor
  Friend WithEvents nmDPH_Zakladni As Infragistics.Win.UltraWinEditors.UltraNumericEditor
  Public WithEvents DomesticBaseLabel As Ixleza.Controls.ILabel
  Friend WithEvents nmZaklad_Snizena As Infragistics.Win.UltraWinEditors.UltraNumericEditor
  Public WithEvents DomesticVatLabel As Ixleza.Controls.ILabel
  Public WithEvents ReducedRateLabel As Ixleza.Controls.ILabel
  Friend WithEvents nmZaklad_Osvobozena As Infragistics.Win.UltraWinEditors.UltraNumericEditor
  Friend WithEvents nmCelkem_Snizena As Infragistics.Win.UltraWinEditors.UltraNumericEditor
  Public WithEvents ReducedVatLabel As Ixleza.Controls.ILabel
  Public WithEvents ReducedTotalLabel As Ixleza.Controls.ILabel
  Friend WithEvents nmDPH_Snizena As Infragistics.Win.UltraWinEditors.UltraNumericEditor
  Public WithEvents DomesticColumnLabel As Ixleza.Controls.ILabel
  Friend WithEvents UltraGroupBox1 As Ixleza.Controls.IGroupBox
  Friend WithEvents UltraGroupBox2 As Ixleza.Controls.IGroupBox
  Public WithEvents cboTypCeny As Infragistics.Win.UltraWinEditors.UltraComboEditor
  Public WithEvents UltraLabel5 As Ixleza.Controls.ILabel
  Public WithEvents ForeignColumnLabel As Ixleza.Controls.ILabel
  Public WithEvents UltraLabel4 As Ixleza.Controls.ILabel
  Friend WithEvents nmZaklad_Zakladni_Cizi As Infragistics.Win.UltraWinEditors.UltraNumericEditor
  Public WithEvents UltraLabel6 As Ixleza.Controls.ILabel
  Friend WithEvents nmCelkem_Zakladni_Cizi As Infragistics.Win.UltraWinEditors.UltraNumericEditor
  Friend WithEvents nmDPH_Snizena_Cizi As Infragistics.Win.UltraWinEditors.UltraNumericEditor
  Friend WithEvents nmDPH_Zakladni_Cizi As Infragistics.Win.UltraWinEditors.UltraNumericEditor
  Public WithEvents UltraLabel7 As Ixleza.Controls.ILabel
  Public WithEvents UltraLabel8 As Ixleza.Controls.ILabel
  Public WithEvents UltraLabel9 As Ixleza.Controls.ILabel
  Friend WithEvents nmZaklad_Snizena_Cizi As Infragistics.Win.UltraWinEditors.UltraNumericEditor
  Friend WithEvents nmCelkem_Snizena_Cizi As Infragistics.Win.UltraWinEditors.UltraNumericEditor
  Public WithEvents UltraLabel10 As Ixleza.Controls.ILabel
  Friend WithEvents nmZaklad_Osvobozena_Cizi As Infragistics.Win.UltraWinEditors.UltraNumericEditor
  Public WithEvents ForeignTotalLabel As Ixleza.Controls.ILabel
  ''' <summary>
  ''' This is an INumericEditor, unlike the Infragistics UltraNumericEditor fields used for the
  ''' per-suffix amounts. Its counterpart without _Cizi is nmCelkem.
  ''' </summary>
  Friend WithEvents nmCelkem_Cizi As Ixleza.Controls.INumericEditor
  Friend WithEvents chkCiziMena As Ixleza.Controls.IStandardCheckBox
  Friend WithEvents UltraLabel14 As Ixleza.Controls.ILabel
  Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
  ''' <summary>
  ''' This field is Private and not WithEvents, so only this class's code can reach it and no
  ''' Handles clause can bind to it.
  ''' </summary>
  Private components As System.ComponentModel.IContainer
  ''' <summary>
  ''' These unqualified types come from the Ixleza.Controls import and are the same types as the
  ''' fully qualified declarations above.
  ''' </summary>
  Friend WithEvents BtnStorno As IStandardButton
  Friend WithEvents BtnOK As IStandardButton
  Friend WithEvents Label1 As ILabel
  Friend WithEvents TxtVarSymbol As ITextEditor
  ''' <summary>
  ''' DT_Uhrada, DT_Splatnost and DT_ZdanPlneni are the three UltraCalendarCombo fields.
  ''' </summary>
  Friend WithEvents DT_Uhrada As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
  Friend WithEvents DT_Splatnost As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
  ''' <summary>
  ''' OptZavazek and OptPohledavka are separate IStandardOption fields.
  ''' </summary>
  Friend WithEvents OptZavazek As Ixleza.Controls.IStandardOption
  Friend WithEvents OptPohledavka As Ixleza.Controls.IStandardOption
  Friend WithEvents BtnUhrady As IStandardButton
  Friend WithEvents CboFormaUhrady As Infragistics.Win.UltraWinEditors.UltraComboEditor
  Friend WithEvents nmCelkem As INumericEditor
  Friend WithEvents nmKurz As INumericEditor
  Friend WithEvents UltraLabel3 As ILabel
  ''' <summary>
  ''' The BtnUnlock and BtnPodpis buttons share the suffixes 4, 6 and 7. The date and user labels
  ''' below come in LblDatum/LblUzivatel pairs.
  ''' </summary>
  Friend WithEvents BtnUnlock7 As IStandardButton
  Friend WithEvents BtnUnlock6 As IStandardButton
  Friend WithEvents BtnUnlock4 As IStandardButton
  Friend WithEvents LblDatumZavedeni As ILabel
  Friend WithEvents LblUzivatel As ILabel
  Friend WithEvents BtnPodpis7 As IStandardButton
  Friend WithEvents LblDatum_SchvaleniUhrady As ILabel
  Friend WithEvents LblUzivatel_SchvaleniUhrady As ILabel
  Friend WithEvents BtnPodpis6 As IStandardButton
  Friend WithEvents BtnPodpis4 As IStandardButton
  Friend WithEvents LblDatum_FormalniSpravnost As ILabel
  Friend WithEvents LblUzivatel_FormalniSpravnost As ILabel
  Friend WithEvents LblDatum_Zauctovani As ILabel
  Friend WithEvents LblUzivatel_Zauctovani As ILabel
  Friend WithEvents DT_ZdanPlneni As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
  ''' <summary>
  ''' Panel1 is a second plain Windows Forms panel, separate from AddSmlouvaPolozka_Fill_Panel.
  ''' </summary>
  Friend WithEvents Panel1 As System.Windows.Forms.Panel
  Friend WithEvents UltraLabel2 As ILabel
End Class
