' Declares, as fields, the controls of a form that derives from Ixleza.Controls.IForm. They
' include panels, labels, check boxes, option buttons, buttons, numeric editors, Infragistics
' calendar and combo editors, tab pages, and several Core composite controls. Every control field
' is declared WithEvents, so any method of this class that names one in a Handles clause is bound
' to that control's events. Assigning a new instance to such a field moves the binding to that
' instance. No field has an initializer, so each one is Nothing until something assigns it.
Imports Ixleza.Controls

Partial Public Class Add_Polozka
    Inherits Ixleza.Controls.IForm

    Friend WithEvents pnReseni As System.Windows.Forms.Panel
    Friend WithEvents pnPosouzeni As System.Windows.Forms.Panel
    Friend WithEvents btnOdkup As Core.DescButtonHorizontal
    Friend WithEvents btnVratka As Core.DescButtonHorizontal
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    ''' <summary>
    ''' UltraLabel4 is declared Public, while most controls here are Friend. Friend fields are
    ''' visible only inside this assembly, but this label can also be reached from code outside it.
    ''' The same holds for the other Public labels and combo editors further down.
    ''' </summary>
    Public WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents chkVratitDodavateli As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents btnAutoSolution As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Public WithEvents UltraLabel14 As Ixleza.Controls.ILabel
    Friend WithEvents btnDODZpusobOdeslani1 As Ixleza.Controls.IStandardButton
    Friend WithEvents btnDODZpusobOdeslani2 As Ixleza.Controls.IStandardButton
    Friend WithEvents chkDOD_Likvidace As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents dtVyresenoDodavatel As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents dtDOD_Likvidace As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents chkVyresenoDodavatel As Ixleza.Controls.IStandardCheckBox
    Public WithEvents UltraLabel13 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel12 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    ''' <summary>
    ''' AX_Doklad3, ctlDoklad2 and AX_Doklad1 are three separate fields of the same Core.AX_Doklad
    ''' type. Because each is its own WithEvents field, a Handles clause must name the specific one
    ''' whose events it wants.
    ''' </summary>
    Friend WithEvents AX_Doklad3 As Core.AX_Doklad
    Friend WithEvents BtnCisDuvodNeuznaniDodavatel As Ixleza.Controls.IStandardButton
    Friend WithEvents chkDOD_VraceniZbozi As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents dtDOD_VraceniZbozi As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    ''' <summary>
    ''' This Public combo and the two on the next declarations are Infragistics UltraComboEditor
    ''' instances. Their selected items and values are read through that library's editor API rather
    ''' than a standard WinForms ComboBox.
    ''' </summary>
    Public WithEvents cboDOD_IDDuvodNeuznani As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents optDOD_Uznano As Ixleza.Controls.IStandardOption
    Friend WithEvents optDOD_Neuznano As Ixleza.Controls.IStandardOption
    Public WithEvents cboDOD_IDOdeslaniZbozi As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents cboDOD_IDOdeslaniSoupis As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents UltraLabel6 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel8 As Ixleza.Controls.ILabel
    Friend WithEvents chkDOD_OdeslaniSoupisu As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents dtDOD_OdeslaniSoupisu As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents chkDOD_Posouzeni As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents dtDOD_Posouzeni As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents chkDOD_OdeslaniZbozi As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents dtDOD_OdeslaniZbozi As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents btnInfoNakup As Ixleza.Controls.IStandardButton
    Friend WithEvents ctlDoklad2 As Core.AX_Doklad
    Friend WithEvents btnDnes As Ixleza.Controls.IStandardButton
    Friend WithEvents DTDoruceno As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents nm_Mnozstvi As Ixleza.Controls.INumericEditor
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents nmCenaOdkup As Ixleza.Controls.INumericEditor
    Friend WithEvents lblMena1 As Ixleza.Controls.ILabel
    Friend WithEvents Add_Polozka_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents opt_RES_Odkup As Ixleza.Controls.IStandardOption
    ''' <summary>
    ''' The UltraTabPageControl fields are the tab pages of a tab control such as tbDefault. In the
    ''' Infragistics tab control, controls placed on an UltraTabSharedControlsPage are shown on
    ''' every tab instead of on a single page.
    ''' </summary>
    Friend WithEvents tbDefault As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabSharedControlsPage3 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents nm_Spoluucast As Ixleza.Controls.INumericEditor
    Friend WithEvents UltraTabPageControl17 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Notes1 As Core.Notes
    Friend WithEvents AX_Doklad1 As Core.AX_Doklad
    Friend WithEvents CtlProductGroup1 As Core.ctlProductGroup
    Friend WithEvents BtnVybrat As Ixleza.Controls.IStandardButton

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These declarations name IStandardCheckBox, IStandardButton and IStandardOption without a
    ''' namespace prefix. That works only because of the Imports Ixleza.Controls statement at the
    ''' top, so removing that statement would break these lines.
    ''' </summary>
    Friend WithEvents ChkPosouzeno As IStandardCheckBox
    Friend WithEvents DT_Posouzeni As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents BtnCisDuvodKulance As IStandardButton
    Friend WithEvents BtnCisDuvodNeuznani As IStandardButton
    Friend WithEvents Opt_Hod_Uznananakulanc As IStandardOption
    Friend WithEvents Opt_Hod_Neuznana As IStandardOption
    Friend WithEvents Opt_Hod_Uznana As IStandardOption
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents BtnCisDuvodVraceni As IStandardButton
    Friend WithEvents opt_RES_Neni As IStandardOption
    Friend WithEvents Opt_RES_Zaslzpet As IStandardOption
    Friend WithEvents opt_RES_Dobropis As IStandardOption
    Friend WithEvents OptVina_Nase As IStandardOption
    Friend WithEvents OptVina_Zakaznik As IStandardOption
    Friend WithEvents Opt_RES_Storno As IStandardOption
    Friend WithEvents Opt_Hod_Nerozhodnuto As IStandardOption
    Friend WithEvents BtnStorno As IStandardButton
    Friend WithEvents BtnOk As IStandardButton

End Class
