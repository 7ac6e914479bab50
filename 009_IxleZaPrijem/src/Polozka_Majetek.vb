' An editing form for a single asset line item. The constructor first copies the amounts, currency
' IDs, exchange rate and flags it receives into private fields. It then writes the two currencies'
' names into their label sets and loads the item through Nacist. After that it locks the editors
' and action buttons when the item is read-only, and sets Loaded only at the very end. Dispose
' releases the designer's component container before handing off to the base form.
Imports Ixleza.Controls
Partial Public Class Polozka_Majetek
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Set from the constructor argument of the same name, which shadows this field inside the
    ''' constructor, so the assignment there needs the Me qualifier.
    ''' </summary>
    Private AddNewMode As Boolean = False

    ''' <summary>
    ''' Stays False through field setup, Nacist and the read-only locking, and becomes True only as
    ''' the constructor's last step.
    ''' </summary>
    Private Loaded As Boolean = False
    ''' <summary>
    ''' When True, the constructor makes the quantity, price, discount, unit and VAT editors
    ''' read-only and disables the OK, retry and two accounting buttons.
    ''' </summary>
    Private iReadOnly As Boolean = False
    ''' <summary>
    ''' Passed to InfoLabel1 whether or not the form is read-only, together with the form's height.
    ''' </summary>
    Private iReadOnlyMsg As String = ""
    ''' <summary>
    ''' Defaults to 1 and is always replaced by the Kurz argument.
    ''' </summary>
    Private iKurz As Double = 1
    ''' <summary>
    ''' The -1 ID defaults are placeholders, because the constructor overwrites every one of them
    ''' before Nacist runs.
    ''' </summary>
    Private iIDMena As Int32 = -1
    Private iIDMenaCizi As Int32 = -1
    Private iIDKontakt As Int32 = -1
    Private iID As Int32 = -1
    Private iIDDoklad As Int32 = -1
    ''' <summary>
    ''' Defaults to the foreign-currency display, but the TypZobrazeni argument always replaces it.
    ''' </summary>
    Private iTypZobrazeni As Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek = Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.ZobrazitCizimena
    Private iJeBezDPH As Boolean = False
    Private iJeZahranicni As Boolean = False
    Private iJeDobropis As Boolean = False
    ''' <summary>
    ''' Holds the ExRateDivide argument as given.
    ''' </summary>
    Private iDivide As Boolean = False
    ''' <summary>
    ''' Disposed in Dispose only when the designer actually created it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Polozka_Majetek_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents InboxControlStyler1 As Infragistics.Win.AppStyling.Runtime.InboxControlStyler
    Public WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents nmDPHProcenta As Ixleza.Controls.INumericEditor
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

    Public Sub New(ByVal ID As Integer, ByVal IDDoklad As Integer, ByVal Kurz As Double, ByVal IDMena As Integer, ByVal IDMenaCizi As Integer, ByVal IDKontakt As Integer, ByVal AddNewMode As Boolean, ByVal JeZahranicni As Boolean, ByVal JeDobropis As Boolean, ByVal JeBezDPH As Boolean, ByVal TypZobrazeni As Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek, ByVal IsReadOnly As Boolean, ByVal IsReadOnlyMSg As String, ExRateDivide As Boolean)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Assigned straight after InitializeComponent, before the other context fields.
        iDivide = ExRateDivide
        ' Add any initialization after the InitializeComponent() call.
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
        ' The foreign currency name is fetched once here, and the other five foreign-currency
        ' labels copy this label's text instead of looking it up again.
        lblMena_Cizi1.Text = Core.NETCore.Ciselniky.Ciselnik.GetItem(iIDMenaCizi, 2)
        lblMena_Cizi2.Text = lblMena_Cizi1.Text
        lblMena_Cizi3.Text = lblMena_Cizi1.Text
        lblMena_Cizi4.Text = lblMena_Cizi1.Text
        lblMena_Cizi5.Text = lblMena_Cizi1.Text
        lblMena_Cizi6.Text = lblMena_Cizi1.Text
        ' The second currency name is resolved the same way, with one lookup copied into the other
        ' five labels.
        lblMena_1.Text = Core.NETCore.Ciselniky.Ciselnik.GetItem(iIDMena, 2)
        lblMena_2.Text = lblMena_1.Text
        lblMena_3.Text = lblMena_1.Text
        lblMena_4.Text = lblMena_1.Text
        lblMena_5.Text = lblMena_1.Text
        lblMena_6.Text = lblMena_1.Text

        ' Called only after every context field above has been assigned, and before the read-only
        ' locking, so that locking applies to whatever Nacist loaded.
        Nacist()

        ' Both branches call SetInfoText with the same message and height; only the read-only
        ' branch additionally locks the inputs and buttons.
        If iReadOnly Then
            nmeMnozstvi.ReadOnly = True
            CboMajetek.ReadOnly = True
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
            InfoLabel1.SetInfoText(iReadOnlyMsg, Me.Height)
            BtnOK.Enabled = False
            BtnRetry.Enabled = False
            BtnPredkontace.Enabled = False
            BtnCleneniDPH.Enabled = False
            nmDPHProcenta.ReadOnly = True
        Else
            InfoLabel1.SetInfoText(iReadOnlyMsg, Me.Height)
        End If
        ' Set last, so the form counts as loaded only once the data and any locking are in place.
        Loaded = True
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The disposing check restricts the release to an explicit Dispose call, and the null
        ' check covers a form whose container was never created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
