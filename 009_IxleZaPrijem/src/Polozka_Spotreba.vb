' An edit form for a single item of a received document, with editors for quantity, unit price,
' discount, total in domestic and foreign currency, VAT rate, cost centre, dates and a note. The
' constructor takes the whole context from the caller: IDs, exchange rate, document flags and a
' read-only flag with its message. It stores these in private fields, fills the currency labels
' and calls Nacist. Only after that does it apply the read-only lock and set Loaded, so that order
' must be kept.
Imports Ixleza.Controls
Imports Core.NETCore.Doklady.Prijate.Enums
Imports InterfaceDefinition
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports

Partial Public Class Polozka_Spotreba
    Inherits Ixleza.Controls.IForm

    Private AddNewMode As Boolean = False
    ''' <summary>
    ''' Becomes True only as the constructor's final step, so it stays False while Nacist and the
    ''' read-only locking run.
    ''' </summary>
    Private Loaded As Boolean = False
    ''' <summary>
    ''' When True, the constructor disables or makes read-only every editor and the OK, Retry,
    ''' Predkontace and CleneniDPH buttons, and shows iReadOnlyMsg in the info panel.
    ''' </summary>
    Private iReadOnly As Boolean = False
    Private iReadOnlyMsg As String = ""

    ''' <summary>
    ''' The 1.0 and -1 defaults below are placeholders; the constructor overwrites each of them with
    ''' its arguments.
    ''' </summary>
    Private iKurz As Double = 1.0
    Private iIDMena As Integer = -1
    Private iIDMenaCizi As Integer = -1
    Private iIDKontakt As Integer = -1
    Private iID As Integer = -1
    Private iIDDoklad As Integer = -1

    ''' <summary>
    ''' Defaults to Reklamace but is always replaced by the TypZobrazeni argument.
    ''' </summary>
    Private iTypZobrazeni As Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek = TypZobrazeniPolozek.Reklamace
    Private iJeBezDPH As Boolean = False
    Private iJeZahranicni As Boolean = False
    Private iJeDobropis As Boolean = False

    ''' <summary>
    ''' Holds the ExRateDivide argument as passed; the constructor only stores it.
    ''' </summary>
    Private iDivide As Boolean = False

    Friend WithEvents Polozka_Spotreba_Fill_Panel As System.Windows.Forms.Panel
    Public WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents nmDPHProcenta As Ixleza.Controls.INumericEditor
    Public WithEvents cboStredisko As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents ILabel2 As Ixleza.Controls.ILabel
    Public WithEvents ILabel1 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel4 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel3 As Ixleza.Controls.ILabel
    Friend WithEvents DTTo As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents DTFrom As Infragistics.Win.UltraWinEditors.UltraDateTimeEditor
    Friend WithEvents IxlezaInfoPanel1 As Core.IxlezaInfoPanel
    Private components As System.ComponentModel.IContainer
    Public WithEvents Label5 As Ixleza.Controls.ILabel
    Friend WithEvents nmeMnozstvi As Ixleza.Controls.INumericEditor
    Public WithEvents lblCenaPoSleve As Ixleza.Controls.ILabel
    Public WithEvents lblSlevaProc As Ixleza.Controls.ILabel
    Public WithEvents lblSlevaCastka As Ixleza.Controls.ILabel
    Public WithEvents lblCenaCelkem As Ixleza.Controls.ILabel
    Public WithEvents lblCenaMJ As Ixleza.Controls.ILabel
    Public WithEvents Label3 As Ixleza.Controls.ILabel
    Public WithEvents cboSazbaDPH As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents cboMJednotky As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents TxtPoznamka As Ixleza.Controls.ITextEditor
    Public WithEvents Label1 As Ixleza.Controls.ILabel
    Public WithEvents Label4 As Ixleza.Controls.ILabel
    Friend WithEvents nm_Cena_PoSleve_Cizi As Ixleza.Controls.INumericEditor
    Friend WithEvents nm_Cena_MJ_Cizi As Ixleza.Controls.INumericEditor
    Friend WithEvents nm_Sleva_Castka_Cizi As Ixleza.Controls.INumericEditor
    Friend WithEvents nm_Sleva_Procenta As Ixleza.Controls.INumericEditor
    Friend WithEvents nm_Cena_Celkem_Cizi As Ixleza.Controls.INumericEditor
    Friend WithEvents nm_Cena_PoSleve_SDPH_Cizi As Ixleza.Controls.INumericEditor

    ''' <summary>
    ''' Every argument is copied into a matching private field before Nacist is called. The form's
    ''' state therefore depends entirely on what the caller passes.
    ''' </summary>
    Public Sub New(ByVal ID As Integer, _
                   ByVal IDDoklad As Integer, _
                   ByVal Kurz As Double, _
                   ByVal IDMena As Integer, _
                   ByVal IDMenaCizi As Integer, _
                   ByVal IDKontakt As Integer, _
                   ByVal AddNewMode As Boolean, _
                   ByVal JeZahranicni As Boolean, _
                   ByVal JeDobropis As Boolean, _
                   ByVal JeBezDPH As Boolean, _
                   ByVal TypZobrazeni As TypZobrazeniPolozek, _
                   ByVal IsReadOnly As Boolean, _
                   ByVal IsReadOnlyMSg As String, _
                   ByVal ExRateDivide As Boolean)

        ' This call is required by the Windows Form Designer.
        Me.InitializeComponent()

        ' Assigned right after InitializeComponent, before the other context fields.
        iDivide = ExRateDivide

        ' Add any initialization after the InitializeComponent() call.

        Me.AddNewMode = AddNewMode
        ' These assignments must come before the currency lookups and Nacist, which read iIDMena,
        ' iIDMenaCizi and the other fields.
        Me.iKurz = Kurz
        Me.iIDMena = IDMena
        Me.iIDMenaCizi = IDMenaCizi
        Me.iJeZahranicni = JeZahranicni
        Me.iJeBezDPH = JeBezDPH
        Me.iIDKontakt = IDKontakt
        Me.iIDDoklad = IDDoklad
        Me.iTypZobrazeni = TypZobrazeni
        Me.iID = ID

        Me.iJeDobropis = JeDobropis
        Me.iReadOnly = IsReadOnly
        Me.iReadOnlyMsg = IsReadOnlyMSg

        ' The foreign-currency text is fetched once from the Ciselnik lookup and copied to all six
        ' foreign-currency labels.
        Me.lblMena_Cizi1.Text = Core.NETCore.Ciselniky.Ciselnik.GetItem(Me.iIDMenaCizi, 2)
        Me.lblMena_Cizi2.Text = Me.lblMena_Cizi1.Text
        Me.lblMena_Cizi3.Text = Me.lblMena_Cizi1.Text
        Me.lblMena_Cizi4.Text = Me.lblMena_Cizi1.Text
        Me.lblMena_Cizi5.Text = Me.lblMena_Cizi1.Text
        Me.lblMena_Cizi6.Text = Me.lblMena_Cizi1.Text

        ' The same lookup is done for the domestic currency and shared by its six labels.
        Me.lblMena_1.Text = Core.NETCore.Ciselniky.Ciselnik.GetItem(Me.iIDMena, 2)
        Me.lblMena_2.Text = Me.lblMena_1.Text
        Me.lblMena_3.Text = Me.lblMena_1.Text
        Me.lblMena_4.Text = Me.lblMena_1.Text
        Me.lblMena_5.Text = Me.lblMena_1.Text
        Me.lblMena_6.Text = Me.lblMena_1.Text

        ' Called after all context fields are set and before the read-only lock, so loading fills
        ' the editors while they are still editable.
        Me.Nacist()


        ' The lock is applied after Nacist, so loaded values stay visible but cannot be changed.
        If iReadOnly Then
            Me.nmeMnozstvi.ReadOnly = True
            Me.CboSluzba.Enabled = False
            Me.ChkMinusem.Enabled = False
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
            Me.cboMJednotky.Enabled = False
            Me.cboSazbaDPH.ReadOnly = True
            Me.BtnOK.Enabled = False
            Me.BtnRetry.Enabled = False
            Me.BtnPredkontace.Enabled = False
            Me.BtnCleneniDPH.Enabled = False
            Me.nmDPHProcenta.ReadOnly = True
            Me.cboStredisko.Enabled = False
            Me.DTFrom.Enabled = False
            Me.DTTo.Enabled = False

            ' Shows a warning titled "Uzamčeno" with the caller's message; the final False
            ' argument is passed through unchanged.
            Me.IxlezaInfoPanel1.InitInfoPanel("Uzamčeno", iReadOnlyMsg, Core.IxlezaInfoPanel.LabelTypes.Warning, False)
        Else
            ' Without a lock, the info panel is closed instead of shown.
            Me.IxlezaInfoPanel1.CloseInfoPanel()
        End If
        Loaded = True
    End Sub

    ''' <summary>
    ''' Disposes the designer's component container when it exists, then lets the base form release
    ''' its own resources.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
