' Declares, as fields of a partial form class derived from Ixleza.Controls.IForm, the controls
' that make up the form: panels, labels, editors, buttons, tab controls, toolbar dock areas and
' several custom controls. Every field except components is declared WithEvents, so in Visual
' Basic it is a property rather than a plain field. Assigning a control to it attaches the event
' handlers that name it in a Handles clause, and reassigning it detaches them from the old control
' first. Friend fields are visible anywhere in the assembly, and the few Public ones are also
' visible from other assemblies.
Partial Public Class Doklad_FakturaZalohova
    Inherits Ixleza.Controls.IForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Core.Notes and Zaloha_DPHDoklady are custom controls. Because the fields are WithEvents,
    ''' their events can be handled through Handles clauses in any part of this partial class.
    ''' </summary>
    Friend WithEvents Doklady_Poznamky1 As Core.Notes
    Friend WithEvents Zaloha_DPHDoklady1 As Zaloha_DPHDoklady
    Friend WithEvents Doklad_FakturaZalohova_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    ''' <summary>
    ''' btnProvereni, like most buttons here, is an Ixleza.Controls.IStandardButton. btnZmeny
    ''' further down is the only field typed as Ixleza.Controls.NButton.
    ''' </summary>
    Friend WithEvents btnProvereni As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents LblCislo As Ixleza.Controls.ILabel
    Friend WithEvents lblVystavil As Ixleza.Controls.ILabel
    Friend WithEvents lblStredisko As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel9 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel8 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel6 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    ''' <summary>
    ''' INumericEditor is the only numeric editor in the form. Any bounds or formatting it applies
    ''' are set where the control is configured, not in this declaration.
    ''' </summary>
    Friend WithEvents nm_Rok As Ixleza.Controls.INumericEditor
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    ''' <summary>
    ''' UltraLabel10 and UltraLabel11 are Public, unlike the Friend labels around them, so code in
    ''' other assemblies can read or replace them. Replacing them rebinds any Handles-based event
    ''' handlers.
    ''' </summary>
    Public WithEvents UltraLabel10 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel11 As Ixleza.Controls.ILabel
    ''' <summary>
    ''' CboMesic is a Public Infragistics UltraComboEditor, which is a drop-down editor whose items
    ''' are supplied by the code that configures it.
    ''' </summary>
    Public WithEvents CboMesic As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents CboFormaUhrady As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents UltraLabel12 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel13 As Ixleza.Controls.ILabel
    ''' <summary>
    ''' UltraTabPageControl is the Infragistics container that holds the controls shown on a single
    ''' tab of an UltraTabControl. This form declares several of these pages across its tab
    ''' controls.
    ''' </summary>
    Friend WithEvents UltraTabPageControl21 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents btnCisDokDod3 As Ixleza.Controls.IStandardButton
    Friend WithEvents Label20 As Ixleza.Controls.ILabel
    Friend WithEvents btnCisDokDod2 As Ixleza.Controls.IStandardButton
    ''' <summary>
    ''' The three TxtDokladDodavatele/CboDokladDodavatele pairs, numbered 1 to 3, are each paired
    ''' with one of the btnCisDokDod buttons by number.
    ''' </summary>
    Friend WithEvents CboDokladDodavatele_1 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents btnCisDokDod1 As Ixleza.Controls.IStandardButton
    Friend WithEvents TxtDokladDodavatele_1 As Ixleza.Controls.ITextEditor
    Friend WithEvents TxtDokladDodavatele_3 As Ixleza.Controls.ITextEditor
    Friend WithEvents Label24 As Ixleza.Controls.ILabel
    Friend WithEvents CboDokladDodavatele_3 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents CboDokladDodavatele_2 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Label25 As Ixleza.Controls.ILabel
    Friend WithEvents TxtDokladDodavatele_2 As Ixleza.Controls.ITextEditor
    ''' <summary>
    ''' Visual Basic identifiers are not case-sensitive, so IxleZa and Ixleza name the same
    ''' namespace here and in the type names below.
    ''' </summary>
    Friend WithEvents CtlOdberatel1 As IxleZa.Vydej.ctlOdberatel
    Friend WithEvents UltraTabPageControl8 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Zalohy1 As IxleZa.Vydej.Zalohy
    ''' <summary>
    ''' TextBox4 is a plain System.Windows.Forms.TextBox and is Public, unlike the Ixleza
    ''' ITextEditor fields used for the other text inputs.
    ''' </summary>
    Public WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents UltraTabPageControl10 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents nText2 As Ixleza.Controls.ITextEditor
    Friend WithEvents Label26 As Ixleza.Controls.ILabel
    Friend WithEvents nText1 As Ixleza.Controls.ITextEditor
    Friend WithEvents Label27 As Ixleza.Controls.ILabel
    Friend WithEvents ItemsList_Panel As System.Windows.Forms.Panel
    Friend WithEvents btnsCRM As Ixleza.Controls.IStandardButton
    Friend WithEvents btnsPrilohy As Ixleza.Controls.IStandardButton
    Friend WithEvents tbItems As Ixleza.Controls.ITabControl
    ''' <summary>
    ''' UltraTabSharedControlsPage holds controls that appear on every tab of its tab control, in
    ''' addition to the controls on each UltraTabPageControl.
    ''' </summary>
    Friend WithEvents UltraTabSharedControlsPage3 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabSharedControlsPage4 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    ''' <summary>
    ''' These four dock areas correspond to the four edges (left, right, top, bottom) where an
    ''' Infragistics toolbars manager can dock toolbars. The set of four fields declared a few lines
    ''' further down names the same edges explicitly.
    ''' </summary>
    Friend WithEvents UltraToolbarsDockArea5 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsDockArea6 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsDockArea7 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsDockArea8 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl7 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents tbVydejky As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabSharedControlsPage8 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl26 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents _UltraTabPageControl2_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _UltraTabPageControl2_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _UltraTabPageControl2_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _UltraTabPageControl2_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraTabPageControl27 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents CtlPrijemce1 As IxleZa.Vydej.ctlPrijemce
    ''' <summary>
    ''' tbDefault, tbItems and tbVydejky are the three Ixleza ITabControl instances, and each one
    ''' has its own pair of shared-controls pages.
    ''' </summary>
    Friend WithEvents tbDefault As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabSharedControlsPage6 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraToolbarsDockArea1 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsDockArea2 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsDockArea3 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraToolbarsDockArea4 As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents TxtPoznamka As Ixleza.Controls.ITextEditor
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents btnZmeny As Ixleza.Controls.NButton
    Friend WithEvents IFormMainBar1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents InfoLabel1 As Core.InfoLabel
    Friend WithEvents BtnDenikDokladu As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnUhrady As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents Button1 As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    ''' <summary>
    ''' UltraCalendarCombo is an Infragistics date editor with a drop-down calendar. DT_Vystaveni
    ''' and DT_Splatnost are its only two instances in this form.
    ''' </summary>
    Friend WithEvents DT_Vystaveni As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents DT_Splatnost As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    ''' <summary>
    ''' Polozky and Rozpis_DPH1 are given without a namespace, so their type names resolve from
    ''' IxleZa.Vydej or from the project imports.
    ''' </summary>
    Friend WithEvents Polozky As ctlPolozkyDokladu
    ''' <summary>
    ''' Rozpis_DPH, like ctlPolozkyDokladu above, is referenced without a namespace. It therefore
    ''' resolves through the enclosing namespace or the project-level imports, and renaming either
    ''' of those would break the lookup.
    ''' </summary>
    Friend WithEvents Rozpis_DPH1 As Rozpis_DPH
End Class
