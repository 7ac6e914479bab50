' Declares the controls of a form derived from Ixleza.Controls.IForm, as fields of this partial
' class. The regions in this part hold no members, so no logic runs here. Every control field is
' declared WithEvents, so a Handles clause can bind a method to that control's events.
Imports Core.Dialogs
Imports Core.Ciselniky
Imports Ixleza.Controls

Partial Public Class Doklad_PohledavkaMimoIS
    Inherits Ixleza.Controls.IForm

#Region "Interface"

#End Region

#Region "Propety"

#End Region

#Region "Methods"

#End Region

#Region "components"

    ''' <summary>
    ''' An IContainer keeps the components added to it and disposes them when it is itself disposed,
    ''' so components registered here share the form's lifetime.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

#End Region

    ''' <summary>
    ''' This is one of three Core.FilesView fields, along with FilesView1 and FilesView2. Each is a
    ''' separate instance, so code that targets one leaves the others untouched.
    ''' </summary>
    Friend WithEvents FilesDokumenty As Core.FilesView
    Friend WithEvents Doklady_Poznamky1 As Core.Notes
    Friend WithEvents nm_Rok As Ixleza.Controls.INumericEditor
    ''' <summary>
    ''' Fields marked Public can be reached from other assemblies, while Friend fields are visible
    ''' only inside this assembly. Changing a modifier changes what outside code may read or
    ''' replace.
    ''' </summary>
    Public WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    ''' <summary>
    ''' CboMesic uses the Infragistics UltraComboEditor directly instead of an Ixleza wrapper, as
    ''' cboMena and CboFormaUhrady do. Code written for the Ixleza control types will not cover
    ''' these three.
    ''' </summary>
    Public WithEvents CboMesic As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents InfoLabel1 As Core.InfoLabel
    Friend WithEvents UltraTabPageControl10 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents FilesView1 As Core.FilesView
    Public WithEvents TxtPoznamky1 As System.Windows.Forms.TextBox
    Friend WithEvents UltraTabPageControl15 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Public WithEvents TxtPoznamky2 As System.Windows.Forms.TextBox
    Friend WithEvents UltraTabPageControl17 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTextEditor4 As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraTabPageControl18 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents FilesView2 As Core.FilesView
    Public WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents UltraTabPageControl24 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl25 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    ''' <summary>
    ''' The types ctlOdberatel and ctlPrijemce are written without a namespace, so the compiler
    ''' resolves them through the imports or the enclosing namespace.
    ''' </summary>
    Friend WithEvents CtlOdberatel2 As ctlOdberatel
    Friend WithEvents UltraTabPageControl8 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents CtlPrijemce2 As ctlPrijemce
    Public WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents UltraLabel6 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel9 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel8 As Ixleza.Controls.ILabel
    Friend WithEvents lblVystavil As Ixleza.Controls.ILabel
    ''' <summary>
    ''' UltraNumericEditor1 is a plain Infragistics numeric editor, whereas nm_Rok uses the Ixleza
    ''' INumericEditor type. Code that expects one type will not accept the other.
    ''' </summary>
    Friend WithEvents UltraNumericEditor1 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Public WithEvents Label8 As Ixleza.Controls.ILabel
    Public WithEvents lblSlevaProc As Ixleza.Controls.ILabel
    Public WithEvents Label22 As Ixleza.Controls.ILabel
    Public WithEvents Label3 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel10 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel11 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel12 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel13 As Ixleza.Controls.ILabel
    Public WithEvents Label4 As Ixleza.Controls.ILabel
    Friend WithEvents cboMena As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents LblMena_Cizi_4 As Ixleza.Controls.ILabel
    Friend WithEvents LblMena_Cizi_2 As Ixleza.Controls.ILabel
    Friend WithEvents LblMena_Cizi_1 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel17 As Ixleza.Controls.ILabel
    Friend WithEvents TxtMena_Nase As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel19 As Ixleza.Controls.ILabel
    ''' <summary>
    ''' The numeric editors come in pairs: nm_sDPH, nm_BezDPH, nm_DPH and nm_Celkem each have a
    ''' counterpart with the _Cizi suffix. Any change to one member of a pair usually needs the same
    ''' change to its partner.
    ''' </summary>
    Friend WithEvents nm_sDPH As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraLabel22 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel23 As Ixleza.Controls.ILabel
    Friend WithEvents nm_BezDPH_Cizi As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblMena_Nase_6 As Ixleza.Controls.ILabel
    Friend WithEvents nm_DPH_Cizi As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblMena_Nase_5 As Ixleza.Controls.ILabel
    Friend WithEvents nm_sDPH_Cizi As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblMena_Nase_2 As Ixleza.Controls.ILabel
    Friend WithEvents nm_Celkem_Cizi As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents LblMena_Cizi_7 As Ixleza.Controls.ILabel
    Friend WithEvents LblMena_Nase_1 As Ixleza.Controls.ILabel
    Friend WithEvents nm_Celkem As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents nm_DPH As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents nm_BezDPH As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    ''' <summary>
    ''' nm_Kurz is a separate numeric editor that stands outside the suffixed pairs above.
    ''' </summary>
    Friend WithEvents nm_Kurz As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents txtCislo As Ixleza.Controls.ITextEditor
    ''' <summary>
    ''' The Ixleza.Partneri namespace is not imported, so this type is fully qualified.
    ''' </summary>
    Friend WithEvents CtlPartner1 As Ixleza.Partneri.ctlPartner
    Friend WithEvents IFormMainBar1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents ITab1 As Ixleza.Controls.ITab
    ''' <summary>
    ''' In the Infragistics tab control, the shared controls page hosts controls that appear on
    ''' every tab. The numbered page controls each hold the content of a single tab.
    ''' </summary>
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents chkDokladCizi As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents Label21 As Ixleza.Controls.ILabel
    Friend WithEvents Label5 As Ixleza.Controls.ILabel
    ''' <summary>
    ''' BtnOK, BtnStorno, btnPrint and BtnUhrady all use the Ixleza IStandardButton type.
    ''' </summary>
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    ''' <summary>
    ''' These three UltraCalendarCombo fields are the form's date editors, and each one holds its
    ''' own selected date.
    ''' </summary>
    Friend WithEvents DT_Vystaveni As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents DT_ZdanPlneni As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents DT_Splatnost As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents CboFormaUhrady As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents TxtPoznamka As Ixleza.Controls.ITextEditor
    Friend WithEvents btnPrint As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    ''' <summary>
    ''' BtnUhrady is the last control field of the class. Like the others it is WithEvents, so a
    ''' Handles clause can attach its click logic.
    ''' </summary>
    Friend WithEvents BtnUhrady As Ixleza.Controls.IStandardButton

End Class
