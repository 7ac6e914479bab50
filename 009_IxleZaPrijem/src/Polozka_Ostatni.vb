' Edits one item line in a form whose constructor receives the whole context: item and document
' IDs, exchange rate, home and foreign currency, contact, and flags for new, foreign, credit-note,
' VAT-free and read-only states, plus a price display mode. The constructor copies these into
' private fields, fills the currency captions, calls Nacist to load the item, and then locks the
' editors when the form is read-only. Loaded becomes True only as the final step of construction.
Imports Core.NETCore.Ciselniky
Imports Core.NETCore.Doklady.Prijate

Imports Core

Partial Public Class Polozka_Ostatni
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' AddNewMode has the same name as the constructor parameter, so the constructor writes it
    ''' through Me to reach the field instead of the parameter.
    ''' </summary>
    Private AddNewMode As Boolean = False
    Private Loaded As Boolean = False
    Private iReadOnly As Boolean = False
    Private iReadOnlyMsg As String = ""
    ''' <summary>
    ''' These defaults (rate 1, IDs -1) last only until the constructor runs, because every one of
    ''' them is assigned from an argument before Nacist is called.
    ''' </summary>
    Private iKurz As Double = 1
    Private iIDMena As Integer = -1
    Private iIDMenaCizi As Integer = -1
    Private iIDKontakt As Integer = -1
    Private iID As Integer = -1
    Private iIDDoklad As Integer = -1
    Private iTypZobrazeni As Enums.TypZobrazeniPolozek = Enums.TypZobrazeniPolozek.CeleCeny
    Private iJeBezDPH As Boolean = False
    Private iJeZahranicni As Boolean = False
    Public WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents AX_ObchodniPripad1 As Core.AX_ObchodniPripad
    Friend WithEvents Polozka_Ostatni_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents InboxControlStyler1 As Infragistics.Win.AppStyling.Runtime.InboxControlStyler
    Private iJeDobropis As Boolean = False
    ''' <summary>
    ''' iDivide holds the ExRateDivide argument exactly as passed.
    ''' </summary>
    Private iDivide As Boolean = False

    Public Sub New(ByVal ID As Integer, ByVal IDDoklad As Integer, ByVal Kurz As Double, ByVal IDMena As Integer, ByVal IDMenaCizi As Integer, ByVal IDKontakt As Integer, ByVal AddNewMode As Boolean, ByVal JeZahranicni As Boolean, ByVal JeDobropis As Boolean, ByVal JeBezDPH As Boolean, ByVal TypZobrazeni As Enums.TypZobrazeniPolozek, ByVal IsReadOnly As Boolean, ByVal IsReadOnlyMSg As String, ByVal ExRateDivide As Boolean)

        ' Toto volání je vyžadováno Návrhářem.
        InitializeComponent()
        iDivide = ExRateDivide
        ' Přidejte jakoukoli inicializaci po volání InitializeComponent().
        Me.AddNewMode = AddNewMode
        iKurz = Kurz
        iIDMena = IDMena
        iIDMenaCizi = IDMenaCizi

        iJeZahranicni = JeZahranicni
        iJeBezDPH = JeBezDPH

        iIDKontakt = IDKontakt
        iIDDoklad = IDDoklad
        iTypZobrazeni = TypZobrazeni
        iID = ID

        iJeDobropis = JeDobropis


        iReadOnly = IsReadOnly
        iReadOnlyMsg = IsReadOnlyMSg

        lblMena_Cizi1.Text = Core.NETCore.Ciselniky.Ciselnik.GetItem(iIDMenaCizi, 2)
        lblMena_Cizi2.Text = lblMena_Cizi1.Text
        lblMena_Cizi3.Text = lblMena_Cizi1.Text
        lblMena_Cizi4.Text = lblMena_Cizi1.Text
        lblMena_Cizi5.Text = lblMena_Cizi1.Text
        lblMena_Cizi6.Text = lblMena_Cizi1.Text

        lblMena_1.Text = Core.NETCore.Ciselniky.Ciselnik.GetItem(iIDMena, 2)
        lblMena_2.Text = lblMena_1.Text
        lblMena_3.Text = lblMena_1.Text
        lblMena_4.Text = lblMena_1.Text
        lblMena_5.Text = lblMena_1.Text
        lblMena_6.Text = lblMena_1.Text

        ' Nacist runs only after every field has been assigned, so it sees the real IDs, rate and
        ' flags. Calling it earlier would leave it working with the defaults.
        Nacist()

        ' Read-only mode sets ReadOnly on the quantity, service, price, discount, unit and VAT
        ' editors and disables the minus checkbox, so none of the item's values can be changed.
        If (iReadOnly) Then

            nmeMnozstvi.ReadOnly = True
            CboSluzba.ReadOnly = True
            ChkMinusem.Enabled = False

            nm_Cena_Celkem.ReadOnly = True
            nm_Cena_Celkem_Cizi.ReadOnly = True
            nm_Cena_MJ.ReadOnly = True
            nm_Cena_MJ_Cizi.ReadOnly = True
            nm_Cena_MJ_PoSleve.ReadOnly = True
            nm_Cena_MJ_PoSleve_Cizi.ReadOnly = True
            nm_Cena_PoSleve.ReadOnly = True
            nm_Cena_PoSleve_Cizi.ReadOnly = True
            nm_Cena_PoSleve_SDPH.ReadOnly = True
            nm_Sleva_Castka.ReadOnly = True
            nm_Sleva_Castka_Cizi.ReadOnly = True
            nm_Sleva_Procenta.ReadOnly = True

            cboMJednotky.ReadOnly = True
            cboSazbaDPH.ReadOnly = True

            Me.InfoLabel1.SetInfoText(iReadOnlyMsg, Me.Height)
        Else

            ' Both branches pass iReadOnlyMsg to SetInfoText together with the form height, so an
            ' editable form also shows whatever message the caller supplied.
            Me.InfoLabel1.SetInfoText(iReadOnlyMsg, Me.Height)
        End If
        ' Loaded is set last, after loading and locking, so a True value means construction has
        ' fully finished.
        Loaded = True
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components can be Nothing, so it is checked before it is disposed. MyBase.Dispose runs
        ' whether or not disposing is set.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents on these control fields lets Handles clauses attach event handlers to the
    ''' controls.
    ''' </summary>
    Public WithEvents Label5 As Ixleza.Controls.ILabel
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As Ixleza.Controls.ILabel
    Friend WithEvents nmeMnozstvi As Ixleza.Controls.INumericEditor
    Public WithEvents lblCenaPoSleve As Ixleza.Controls.ILabel
    Public WithEvents lblSlevaProc As Ixleza.Controls.ILabel
    Public WithEvents lblSlevaCastka As Ixleza.Controls.ILabel
    Public WithEvents lblCenaCelkem As Ixleza.Controls.ILabel
    Public WithEvents lblCenaMJ As Ixleza.Controls.ILabel
    Public WithEvents Label3 As Ixleza.Controls.ILabel
    Public WithEvents cboSazbaDPH As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents btnCiselnikMJ As Ixleza.Controls.IStandardButton
    Friend WithEvents btnZaruka As Ixleza.Controls.IStandardButton
    Public WithEvents cboMJednotky As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents txeZakukaDo As Ixleza.Controls.ITextEditor
    Friend WithEvents TxtPoznamka As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl7 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabSharedControlsPage3 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl8 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents TbMain As Ixleza.Controls.ITabControl
    Friend WithEvents TbPoznamka As Ixleza.Controls.ITabControl
End Class
