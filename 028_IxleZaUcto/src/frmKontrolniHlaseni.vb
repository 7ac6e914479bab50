' Declares the designer-side half of a form deriving from Ixleza.Controls.IForm: the control
' fields and the disposal override that releases the designer's component container. The form
' mixes Ixleza wrapper controls (labels, text editors, date editors, group box, buttons, check
' box) with raw Infragistics editors (combo editors, numeric editors, progress bar, panel) and one
' IxleZa.Ucto.ctlHlavni control. Each control is held in a Friend WithEvents field, so event
' handlers declared with Handles clauses on these fields bind automatically and rebind whenever a
' field is reassigned.
Imports ADODB
Imports Core.Ciselniky
Imports Ixleza.Controls
Imports Infragistics.Win.UltraWinGrid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmKontrolniHlaseni
    Inherits Ixleza.Controls.IForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base class still disposes even if releasing the component
        ' container throws.
        Try
            ' When disposing is False, Dispose was reached from finalization, and managed objects
            ' such as the container must not be touched. The container stays Nothing when no
            ' components needing it were created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Passes the same disposing flag to IForm so that the base class's own cleanup runs
            ' after the container is released.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend access makes each control reachable from other code in the same assembly, not only
    ''' from this form.
    ''' </summary>
    Friend WithEvents ILabel30 As Ixleza.Controls.ILabel
    Friend WithEvents Cislo_Orientacni13 As Ixleza.Controls.ITextEditor
    Friend WithEvents Prijmeni_Fyz_Osoby26 As Ixleza.Controls.ITextEditor
    Friend WithEvents Prijmeni_Oprav_Osoby25 As Ixleza.Controls.ITextEditor
    ''' <summary>
    ''' The declared type lives in the IxleZa.Ucto namespace, while the other wrappers come from
    ''' Ixleza.Controls; VB resolves both regardless of letter case.
    ''' </summary>
    Friend WithEvents CtlHlavni As IxleZa.Ucto.ctlHlavni
    ''' <summary>
    ''' The combo fields use UltraComboEditor directly rather than an Ixleza wrapper, so code
    ''' working with them uses the Infragistics editor API.
    ''' </summary>
    Friend WithEvents Uzemni_Pracoviste15 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Cislo_Fin_Uradu17 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Odpoved_Na_Vyzvu10 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ILabel31 As Ixleza.Controls.ILabel
    Friend WithEvents Druh_Kont_Hlaseni7 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ILabel32 As Ixleza.Controls.ILabel
    Friend WithEvents Typ_Dan_Subj33 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents Jmeno_Prav_Osoby40 As Ixleza.Controls.ITextEditor
    Friend WithEvents ILabel35 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel34 As Ixleza.Controls.ILabel
    Friend WithEvents Prijmeni_Pod_Osoby41 As Ixleza.Controls.ITextEditor
    Friend WithEvents ILabel33 As Ixleza.Controls.ILabel
    ''' <summary>
    ''' Date fields use the Ixleza IDateTimeEditor wrapper, unlike the numeric fields below, which
    ''' are plain Infragistics editors.
    ''' </summary>
    Friend WithEvents Datum_Narozeni35 As Ixleza.Controls.IDateTimeEditor
    Friend WithEvents ILabel36 As Ixleza.Controls.ILabel
    Friend WithEvents Cislo_Evid_Poradce36 As Ixleza.Controls.ITextEditor
    Friend WithEvents Vztah_Prav_Osobe24 As Ixleza.Controls.ITextEditor
    Friend WithEvents ILabel38 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel37 As Ixleza.Controls.ILabel
    Friend WithEvents Datum_Vyhotoveni3 As Ixleza.Controls.IDateTimeEditor
    Friend WithEvents ILabel39 As Ixleza.Controls.ILabel
    Friend WithEvents Typ_Pod_Osoby42 As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents IGroupBox9 As Ixleza.Controls.IGroupBox
    Friend WithEvents Tel_Sest_Osoby30 As Ixleza.Controls.ITextEditor
    Friend WithEvents ILabel41 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel42 As Ixleza.Controls.ILabel
    Friend WithEvents Prijmeni_Sest_Osoby29 As Ixleza.Controls.ITextEditor
    Friend WithEvents ILabel43 As Ixleza.Controls.ILabel
    Friend WithEvents Jmeno_Sest_Osoby28 As Ixleza.Controls.ITextEditor
    Friend WithEvents ILabel40 As Ixleza.Controls.ILabel
    ''' <summary>
    ''' A plain WinForms Panel, declared alongside the Infragistics UltraPanel further down.
    ''' </summary>
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents ILabel57 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel56 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel55 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel54 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel53 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel52 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel51 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel50 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel49 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel48 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel47 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel46 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel44 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel45 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel29 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel27 As Ixleza.Controls.ILabel
    ''' <summary>
    ''' These UltraNumericEditor fields are declared apart from the ITextEditor and IDateTimeEditor
    ''' fields. Code that reads them goes through the Infragistics editor's value, not the Ixleza
    ''' control wrappers.
    ''' </summary>
    Friend WithEvents nmZaklady_Dane_A4_A5_ZS As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    ''' <summary>
    ''' Fields with the _ZS and _SS suffixes come in pairs sharing one base name.
    ''' </summary>
    Friend WithEvents nmZaklady_Dane_A4_A5_SS As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents nmZaklady_Dane_B2_B3_ZS As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents nmZaklady_Dane_B2_B3_SS As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents nmZaklady_Dane_A1 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents nmZaklady_Dane_A2 As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents nmZaklady_Dane_B1_ZS As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents nmZaklady_Dane_B1_SS As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents UltraPanel1 As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents IStandardButton1 As Ixleza.Controls.IStandardButton
    Friend WithEvents ILabel59 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel58 As Ixleza.Controls.ILabel
    ''' <summary>
    ''' These four numeric editors repeat the base names of the A4_A5 and B2_B3 fields above with
    ''' "Rucni" appended, giving a second editor for each of those four values.
    ''' </summary>
    Friend WithEvents nmZaklady_Dane_B2_B3_SSRucni As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents nmZaklady_Dane_B2_B3_ZSRucni As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents nmZaklady_Dane_A4_A5_SSRucni As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents nmZaklady_Dane_A4_A5_ZSRucni As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents IStandardButton2 As Ixleza.Controls.IStandardButton
    ''' <summary>
    ''' pnProgress, lblTotatlStepsText and UPGTotal are declared together. The label's name is used
    ''' exactly as spelled, so any reference must keep that spelling.
    ''' </summary>
    Friend WithEvents pnProgress As System.Windows.Forms.Panel
    Friend WithEvents lblTotatlStepsText As Ixleza.Controls.ILabel
    ''' <summary>
    ''' An Infragistics UltraProgressBar, distinct from the Ixleza wrapper controls used for most
    ''' other fields.
    ''' </summary>
    Friend WithEvents UPGTotal As Infragistics.Win.UltraWinProgressBar.UltraProgressBar
    Friend WithEvents IStandardButton3 As Ixleza.Controls.IStandardButton
    ''' <summary>
    ''' chkVychozi is the form's only check box field, an Ixleza IStandardCheckBox.
    ''' </summary>
    Friend WithEvents chkVychozi As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents IStandardButton4 As Ixleza.Controls.IStandardButton

End Class
