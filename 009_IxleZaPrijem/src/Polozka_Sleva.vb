' A form for one discount item of a received document. Its constructor takes the item, document,
' currency, contact and display settings, stores them in private fields, fills the currency
' labels, loads the item through Nacist and, when read-only, locks every price, quantity, unit and
' tax editor. The Loaded flag is set only as the last step of construction. The designer-declared
' controls are used by the form's other code.
Imports Core.NETCore.Doklady.Prijate.Enums

Partial Public Class Polozka_Sleva
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Defaults here hold only until the constructor assigns every one of these fields from its
    ''' parameters.
    ''' </summary>
    Private AddNewMode As Boolean = False
    Private Loaded As Boolean = False
    Private iReadOnly As Boolean = False
    Private iReadOnlyMsg As String = ""
    ''' <summary>
    ''' The rate starts at 1 and the IDs at -1, so a field read before the constructor sets it gets
    ''' these values.
    ''' </summary>
    Private iKurz As Double = 1
    Private iIDMena As Integer = -1
    Private iIDMenaCizi As Integer = -1
    Private iIDKontakt As Integer = -1
    Private iID As Integer = -1
    Private iIDDoklad As Integer = -1
    Private iTypZobrazeni As TypZobrazeniPolozek = TypZobrazeniPolozek.TypIS
    Private iJeBezDPH As Boolean = False

    Public WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents AX_ObchodniPripad1 As Core.AX_ObchodniPripad
    Friend WithEvents Polozka_Sleva_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents InboxControlStyler1 As Infragistics.Win.AppStyling.Runtime.InboxControlStyler
    Public WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents nmDPHProcenta As Ixleza.Controls.INumericEditor

    ''' <summary>
    ''' Both flags are fed from constructor parameters, with ExRateDivide stored in iDivide.
    ''' </summary>
    Private iJeZahranicni As Boolean = False
    Private iDivide As Boolean = False

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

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
    Friend WithEvents UltraTabSharedControlsPage3 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl8 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl

    ''' <summary>
    ''' The designer components must exist before any label or editor is touched, which is why
    ''' InitializeComponent comes first.
    ''' </summary>
    Public Sub New(ByVal ID As Integer, ByVal IDDoklad As Integer, ByVal Kurz As Double, ByVal IDMena As Integer,
                   ByVal IDMenaCizi As Integer, ByVal IDKontakt As Integer, ByVal AddNewMode As Boolean,
                   ByVal JeZahranicni As Boolean, ByVal JeBezDPH As Boolean, ByVal TypZobrazeni As TypZobrazeniPolozek,
                   ByVal IsReadOnly As Boolean, ByVal IsReadOnlyMSg As String, ByVal ExRateDivide As Boolean)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        iDivide = ExRateDivide
        ' Me is needed because the parameter of the same name would otherwise be assigned to
        ' itself, leaving the field False.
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
        iReadOnly = IsReadOnly
        iReadOnlyMsg = IsReadOnlyMSg


        ' The text for the foreign currency is looked up once and then copied, so all six labels
        ' show the same value.
        lblMena_Cizi1.Text = Core.NETCore.Ciselniky.Ciselnik.GetItem(iIDMenaCizi, 2)
        lblMena_Cizi2.Text = lblMena_Cizi1.Text
        lblMena_Cizi3.Text = lblMena_Cizi1.Text
        lblMena_Cizi4.Text = lblMena_Cizi1.Text
        lblMena_Cizi5.Text = lblMena_Cizi1.Text
        lblMena_Cizi6.Text = lblMena_Cizi1.Text

        ' The same single lookup and copy is done for the iIDMena currency across its six labels.
        lblMena_1.Text = Core.NETCore.Ciselniky.Ciselnik.GetItem(iIDMena, 2)
        lblMena_2.Text = lblMena_1.Text
        lblMena_3.Text = lblMena_1.Text
        lblMena_4.Text = lblMena_1.Text
        lblMena_5.Text = lblMena_1.Text
        lblMena_6.Text = lblMena_1.Text

        ' Loading runs before the read-only lock, so Nacist can still fill the editors that are
        ' locked afterwards.
        Nacist()
        ' In read-only mode each price, quantity, discount, unit and tax-rate editor is locked, so
        ' the loaded values can only be viewed.
        If iReadOnly Then

            Me.nmeMnozstvi.ReadOnly = True
            Me.CboSluzba.ReadOnly = True
            Me.nm_Cena_Celkem.ReadOnly = True
            Me.nm_Cena_Celkem_Cizi.ReadOnly = True
            Me.nm_Cena_MJ.ReadOnly = True
            Me.nm_Cena_MJ_Cizi.ReadOnly = True
            Me.nm_Cena_MJ_PoSleve.ReadOnly = True
            Me.nm_Cena_MJ_PoSleve_Cizi.ReadOnly = True
            Me.nm_Cena_PoSleve.ReadOnly = True
            Me.nm_Cena_PoSleve_Cizi.ReadOnly = True
            Me.nm_Cena_PoSleve_SDPH.ReadOnly = True
            Me.nm_Sleva_Castka.ReadOnly = True
            Me.nm_Sleva_Castka_Cizi.ReadOnly = True
            Me.nm_Sleva_Procenta.ReadOnly = True
            Me.cboMJednotky.ReadOnly = True
            Me.cboSazbaDPH.ReadOnly = True
            Me.InfoLabel1.SetInfoText(iReadOnlyMsg, Me.Height)
        Else
            ' Both branches pass the same message to the info label, so iReadOnlyMsg is shown
            ' whether or not the form is read-only.
            Me.InfoLabel1.SetInfoText(iReadOnlyMsg, Me.Height)
        End If
        ' This is the last step of construction, so Loaded stays False for everything Nacist and
        ' the read-only setup trigger.
        Loaded = True
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only a non-null container is disposed, and only on an explicit dispose, before the base
        ' form releases its own resources.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
