Partial Class Polozka_Cenina
    Inherits Ixleza.Controls.IForm

    Private AddNewMode As Boolean = False
    Private Loaded As Boolean = False
    Private iReadOnly As Boolean = False
    Private iReadOnlyMsg As String = ""
    Private iKurz As Double = 1
    Private iIDMena As Integer = -1
    Private iIDMenaCizi As Integer = -1
    Private iIDKontakt As Integer = -1
    Private iID As Integer = -1
    Private iIDDoklad As Integer = -1
    Private iTypZobrazeni As Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek = Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.Standardni
    Private iJeBezDPH As Boolean = False
    Private iJeZahranicni As Boolean = False
    Public WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents AX_ObchodniPripad1 As Core.AX_ObchodniPripad
    Friend WithEvents Polozka_Cenina_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents InboxControlStyler1 As Infragistics.Win.AppStyling.Runtime.InboxControlStyler
    Public WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents nmDPHProcenta As Ixleza.Controls.INumericEditor
    Private iJeDobropis As Boolean = False
    Private iDivide As Boolean = False

    Public Sub New(ByVal ID As Integer, ByVal IDDoklad As Integer, ByVal Kurz As Double, ByVal IDMena As Integer, ByVal IDMenaCizi As Integer, ByVal IDKontakt As Integer, ByVal AddNewMode As Boolean, ByVal JeZahranicni As Boolean, ByVal JeDobropis As Boolean, ByVal JeBezDPH As Boolean, ByVal TypZobrazeni As Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek, ByVal IsReadOnly As Boolean, ByVal IsReadOnlyMSg As String, ByVal ExRateDivide As Boolean)
        InitializeComponent()
        iDivide = ExRateDivide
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
        Nacist()
        If iReadOnly Then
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
            InfoLabel1.SetInfoText(iReadOnlyMsg, Me.Height)
            BtnOK.Enabled = False
            BtnRetry.Enabled = False
            BtnPredkontace.Enabled = False
            BtnCleneniDPH.Enabled = False
            nmDPHProcenta.ReadOnly = True
        Else
            InfoLabel1.SetInfoText(iReadOnlyMsg, Me.Height)
        End If
        Loaded = True
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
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
    Friend WithEvents btnCiselnikMJ As Ixleza.Controls.IStandardButton
    Public WithEvents cboMJednotky As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents TxtPoznamka As Ixleza.Controls.ITextEditor
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabSharedControlsPage3 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl8 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents TbMain As Ixleza.Controls.ITabControl
    Friend WithEvents TbPoznamka As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabControl1 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents nm_Cena_PoSleve_Cizi As Ixleza.Controls.INumericEditor
    Friend WithEvents nm_Cena_MJ_Cizi As Ixleza.Controls.INumericEditor
    Friend WithEvents nm_Sleva_Castka_Cizi As Ixleza.Controls.INumericEditor
    Friend WithEvents nm_Sleva_Procenta As Ixleza.Controls.INumericEditor
    Friend WithEvents nm_Cena_Celkem_Cizi As Ixleza.Controls.INumericEditor
    Friend WithEvents nm_Cena_PoSleve_SDPH_Cizi As Ixleza.Controls.INumericEditor
    Friend WithEvents nm_Cena_MJ As Ixleza.Controls.INumericEditor
    Friend WithEvents nm_Cena_Celkem As Ixleza.Controls.INumericEditor
    Friend WithEvents nm_Cena_PoSleve As Ixleza.Controls.INumericEditor
    Friend WithEvents nm_Sleva_Castka As Ixleza.Controls.INumericEditor
    Friend WithEvents nm_Cena_PoSleve_SDPH As Ixleza.Controls.INumericEditor
    Friend WithEvents nm_Cena_MJ_PoSleve_Cizi As Ixleza.Controls.INumericEditor
    Friend WithEvents nm_Cena_MJ_PoSleve As Ixleza.Controls.INumericEditor
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents LblKurz_1 As Ixleza.Controls.ILabel
    Friend WithEvents LblKurz_3 As Ixleza.Controls.ILabel
    Friend WithEvents LblKurz_4 As Ixleza.Controls.ILabel
    Friend WithEvents LblKurz_5 As Ixleza.Controls.ILabel
    Friend WithEvents LblKurz_6 As Ixleza.Controls.ILabel
    Friend WithEvents LblKurz_2 As Ixleza.Controls.ILabel
    Friend WithEvents BtnStorno As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnRetry As Ixleza.Controls.IStandardButton
    Friend WithEvents Label13 As Ixleza.Controls.ILabel
    Friend WithEvents BtnCiSluzby As Ixleza.Controls.IStandardButton
    Friend WithEvents BtnPredkontace As Ixleza.Controls.IStandardButton
    Friend WithEvents ChkMinusem As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents InfoLabel1 As Core.InfoLabel
    Friend WithEvents BtnCleneniDPH As Ixleza.Controls.IStandardButton
End Class
