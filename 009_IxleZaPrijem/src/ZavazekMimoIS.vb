' Declares the controls of a form that derives from Ixleza.Controls.IForm, as a partial class that
' holds only fields. Every control is a WithEvents field, so any method in this class with a
' Handles clause naming one of them is attached to the instance the field holds and moves to a new
' instance when the field is reassigned. Option Strict On forbids implicit narrowing conversions,
' so code that reads these editors' values must convert them explicitly.
#Region "Imports"

Option Explicit On
Option Strict On

Imports System.ComponentModel

#End Region

''' <summary>
''' Zavazkový doklad mimo Ixleza
''' </summary>
''' <remarks></remarks>
Partial Public Class ZavazekMimoIS
    Inherits Ixleza.Controls.IForm

#Region "Declares"

#End Region

    ''' <summary>
    ''' Assigning Nothing to any WithEvents field detaches its Handles methods, so the control stops
    ''' raising into this class even if it stays on screen.
    ''' </summary>
    Friend WithEvents Doklad_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents UltraTabPageControl18 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    ''' <summary>
    ''' Public fields such as this one are reachable from other assemblies, and Friend fields only
    ''' from this assembly, so narrowing a Public field can break callers outside the project.
    ''' </summary>
    Public WithEvents UltraTextEditor1 As Ixleza.Controls.ITextEditor
    Public WithEvents UltraTextEditor2 As Ixleza.Controls.ITextEditor
    Public WithEvents UltraTextEditor3 As Ixleza.Controls.ITextEditor
    Public WithEvents UltraTextEditor4 As Ixleza.Controls.ITextEditor
    Public WithEvents UltraLabel17 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel18 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel19 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel20 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel21 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel22 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel23 As Ixleza.Controls.ILabel
    Public WithEvents UltraTextEditor5 As Ixleza.Controls.ITextEditor
    Public WithEvents UltraTextEditor6 As Ixleza.Controls.ITextEditor
    Public WithEvents UltraTextEditor7 As Ixleza.Controls.ITextEditor
    ''' <summary>
    ''' RadioButton1 through RadioButton4 are IStandardOption controls declared individually, and
    ''' nothing in these declarations groups them.
    ''' </summary>
    Friend WithEvents RadioButton1 As Ixleza.Controls.IStandardOption
    Public WithEvents UltraTextEditor8 As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel24 As Ixleza.Controls.ILabel
    Friend WithEvents RadioButton2 As Ixleza.Controls.IStandardOption
    Friend WithEvents UltraTabPageControl19 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl20 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Public WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents UltraTabPageControl21 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Public WithEvents TextBox2 As System.Windows.Forms.TextBox
    Public WithEvents UltraLabel25 As Ixleza.Controls.ILabel
    Friend WithEvents UltraTabPageControl26 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Public WithEvents UltraTextEditor9 As Ixleza.Controls.ITextEditor
    Public WithEvents UltraTextEditor10 As Ixleza.Controls.ITextEditor
    Public WithEvents UltraTextEditor11 As Ixleza.Controls.ITextEditor
    Public WithEvents UltraTextEditor12 As Ixleza.Controls.ITextEditor
    Public WithEvents UltraLabel26 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel27 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel31 As Ixleza.Controls.ILabel
    Friend WithEvents RadioButton3 As Ixleza.Controls.IStandardOption
    Friend WithEvents UltraLabel33 As Ixleza.Controls.ILabel
    Friend WithEvents RadioButton4 As Ixleza.Controls.IStandardOption
    Friend WithEvents UltraTabPageControl28 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl29 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl31 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel14 As Ixleza.Controls.ILabel
    Friend WithEvents lblZavedl As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel15 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel16 As Ixleza.Controls.ILabel
    Friend WithEvents Label21 As Ixleza.Controls.ILabel
    Friend WithEvents lblDatumZavedeni As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel36 As Ixleza.Controls.ILabel
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents btnCisDokDod3 As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraLabel47 As Ixleza.Controls.ILabel
    Friend WithEvents btnCisDokDod2 As Ixleza.Controls.IStandardButton
    ''' <summary>
    ''' The three supplier document rows pair CboDokladDodavatele_n with TxtDokladDodavatele_n and
    ''' btnCisDokDodn by their shared numeric suffix only, so renaming one member of a row breaks
    ''' that naming pairing.
    ''' </summary>
    Friend WithEvents CboDokladDodavatele_1 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents btnCisDokDod1 As Ixleza.Controls.IStandardButton
    Friend WithEvents TxtDokladDodavatele_1 As Ixleza.Controls.ITextEditor
    Friend WithEvents TxtDokladDodavatele_3 As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraLabel48 As Ixleza.Controls.ILabel
    Friend WithEvents CboDokladDodavatele_3 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents CboDokladDodavatele_2 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label25 As Ixleza.Controls.ILabel
    Friend WithEvents TxtDokladDodavatele_2 As Ixleza.Controls.ITextEditor
    ''' <summary>
    ''' CtlLevelLock1 and IxlezaInfoPanel1 come from the Core namespace rather than Ixleza.Controls,
    ''' so this form depends on both assemblies.
    ''' </summary>
    Friend WithEvents CtlLevelLock1 As Core.ctlLevelLock
    ''' <summary>
    ''' nm_Kurz, cboMena and chkDokladCizi are WithEvents, so handlers for changes in any one of
    ''' them can be written with Handles clauses in this class.
    ''' </summary>
    Friend WithEvents nm_Kurz As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents cboMena As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents chkDokladCizi As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents IxlezaInfoPanel1 As Core.IxlezaInfoPanel
    ''' <summary>
    ''' components is Private and not WithEvents, so it cannot be reached from outside the class and
    ''' no Handles clause can name it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
#Region "Used controls"
    ''' <summary>
    ''' Fields in this region use Friend access throughout, unlike some of the Public editors and
    ''' labels declared above it.
    ''' </summary>
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    ''' <summary>
    ''' AX_Zakaznik1 is typed as Ixleza.Partneri.ctlPartner, so any code that reads it also depends
    ''' on that namespace.
    ''' </summary>
    Friend WithEvents AX_Zakaznik1 As Ixleza.Partneri.ctlPartner
    Friend WithEvents TxtPoznamka As Ixleza.Controls.ITextEditor
    ''' <summary>
    ''' The suffixes on these labels are not contiguous (Cizi 1, 2, 4 and Nase 2, 5, 6), so code
    ''' that refers to them must use these exact names rather than count through a range.
    ''' </summary>
    Friend WithEvents LblMena_Cizi_1 As Ixleza.Controls.ILabel
    Friend WithEvents LblMena_Cizi_2 As Ixleza.Controls.ILabel
    Friend WithEvents LblMena_Cizi_4 As Ixleza.Controls.ILabel
    Friend WithEvents LblMena_Nase_6 As Ixleza.Controls.ILabel
    Friend WithEvents LblMena_Nase_5 As Ixleza.Controls.ILabel
    Friend WithEvents LblMena_Nase_2 As Ixleza.Controls.ILabel
    Friend WithEvents CboFormaUhrady As Infragistics.Win.UltraWinEditors.UltraComboEditor
    ''' <summary>
    ''' nm_BezDPH has no _Cizi counterpart here, while nm_Celkem, nm_sDPH and nm_DPH each pair with
    ''' a _Cizi editor declared below them.
    ''' </summary>
    Friend WithEvents nm_BezDPH As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents nm_Celkem As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents nm_sDPH As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents nm_DPH As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents nm_Celkem_Cizi As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents nm_sDPH_Cizi As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents nm_DPH_Cizi As Infragistics.Win.UltraWinEditors.UltraNumericEditor

#End Region

End Class
