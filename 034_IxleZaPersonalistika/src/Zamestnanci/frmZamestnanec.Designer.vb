Namespace Zamestnanci
Partial Class frmZamestnanec
    Inherits Ixleza.Controls.IForm

    Friend WithEvents UltraGroupBox9 As Ixleza.Controls.IGroupBox
    Friend WithEvents UltraGroupBox8 As Ixleza.Controls.IGroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Public WithEvents UltraLabel6 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel9 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel8 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel10 As Ixleza.Controls.ILabel
    Friend WithEvents btnKartaUzivatele As Core.DescButtonVertical
    Friend WithEvents btnZamestnanec As Core.DescButtonVertical
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Uzivatele_BankUcty1 As Uzivatele_BankUcty

    Public Sub New(ByVal IDZamestnanec As Integer, ByVal AddNewMode As Boolean)
        ' Toto volání je vyžadováno Návrhářem.
        InitializeComponent()

        ' Přidat kód inicializace po volání InitializeComponent
        iID = IDZamestnanec
        iIDPracovniPomer = Core.NETCore.Employees.Employee.IDAktivniPracovniPomer(iID)
        Me.AddNewMode = AddNewMode
        Nacist()
        Loaded = True
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Public WithEvents Label11 As Ixleza.Controls.ILabel
    Public WithEvents Label10 As Ixleza.Controls.ILabel
    Public WithEvents Label9 As Ixleza.Controls.ILabel
    Public WithEvents Label8 As Ixleza.Controls.ILabel
    Public WithEvents Label4 As Ixleza.Controls.ILabel
    Public WithEvents Label1 As Ixleza.Controls.ILabel
    Public WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents cboTitulPred As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents Label6 As Ixleza.Controls.ILabel
    Friend WithEvents tJmeno As Ixleza.Controls.ITextEditor
    Public WithEvents Label2 As Ixleza.Controls.ILabel
    Public WithEvents Label7 As Ixleza.Controls.ILabel
    Friend WithEvents tPrijmeni As Ixleza.Controls.ITextEditor
    Friend WithEvents cboTitulZa As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents Label14 As Ixleza.Controls.ILabel
    Public WithEvents Label15 As Ixleza.Controls.ILabel
    Public WithEvents Label16 As Ixleza.Controls.ILabel
    Public WithEvents Label17 As Ixleza.Controls.ILabel
    Public WithEvents Label18 As Ixleza.Controls.ILabel
    Public WithEvents Label19 As Ixleza.Controls.ILabel
    Public WithEvents Label20 As Ixleza.Controls.ILabel
    Public WithEvents Label26 As Ixleza.Controls.ILabel
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Public WithEvents Label27 As Ixleza.Controls.ILabel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Public WithEvents Label12 As Ixleza.Controls.ILabel
    Friend WithEvents tZPCisloUctu As Ixleza.Controls.ITextEditor
    Public WithEvents Label13 As Ixleza.Controls.ILabel
    Friend WithEvents GroupBox15 As System.Windows.Forms.GroupBox
    Public WithEvents Label52 As Ixleza.Controls.ILabel
    Public WithEvents Label53 As Ixleza.Controls.ILabel
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Public WithEvents Label54 As Ixleza.Controls.ILabel
    Public WithEvents Label55 As Ixleza.Controls.ILabel
    Public WithEvents Label56 As Ixleza.Controls.ILabel
    Friend WithEvents GroupBox17 As System.Windows.Forms.GroupBox
    Public WithEvents Label57 As Ixleza.Controls.ILabel
    Public WithEvents Label45 As Ixleza.Controls.ILabel
    Public WithEvents Label46 As Ixleza.Controls.ILabel
    Public WithEvents Label47 As Ixleza.Controls.ILabel
    Friend WithEvents tRodne As Ixleza.Controls.ITextEditor
    Friend WithEvents cboNarozeniDatum As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents tStatniPrislusnost As Ixleza.Controls.ITextEditor
    Friend WithEvents tNarozeniMisto As Ixleza.Controls.ITextEditor
    Friend WithEvents cboNarozeniStat As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents cboTBStat As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents tTBPSC As Ixleza.Controls.ITextEditor
    Friend WithEvents tTBMisto As Ixleza.Controls.ITextEditor
    Friend WithEvents tTBUlice As Ixleza.Controls.ITextEditor
    Friend WithEvents cboPBStat As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents tPBPSC As Ixleza.Controls.ITextEditor
    Friend WithEvents tPBMisto As Ixleza.Controls.ITextEditor
    Friend WithEvents tPBUlice As Ixleza.Controls.ITextEditor
    Friend WithEvents cboOPDatumVydani As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents tOPVydanKym As Ixleza.Controls.ITextEditor
    Friend WithEvents tOPEvid As Ixleza.Controls.ITextEditor
    Friend WithEvents tOPPoradCislo As Ixleza.Controls.ITextEditor
    Friend WithEvents cboZPNazev As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents tZdravStavPopis As Ixleza.Controls.ITextEditor
    Friend WithEvents tDuchodVyse As Ixleza.Controls.ITextEditor
    Friend WithEvents cboDuchodDatumVymeru As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents cboInvalidDatumVymeru As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents cboInvalidOd As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents tPracSocUrad As Ixleza.Controls.ITextEditor
    Friend WithEvents tSoudniRizeni As Ixleza.Controls.ITextEditor
    Friend WithEvents tSnatekRozvod As Ixleza.Controls.ITextEditor
    Friend WithEvents cboDuchodMena As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents tDuchodDruh As Ixleza.Controls.ITextEditor
    Friend WithEvents btnTBPSC As Ixleza.Controls.IStandardButton
    Friend WithEvents btnPBPSC As Ixleza.Controls.IStandardButton
    Friend WithEvents tOdbZnalosti As Ixleza.Controls.ITextEditor
    Public WithEvents Label58 As Ixleza.Controls.ILabel
    Friend WithEvents btnCisDuchMena As Ixleza.Controls.IStandardButton
    Friend WithEvents btnCisZdrav As Ixleza.Controls.IStandardButton
End Class
End Namespace
