' Sets up an edit form for one line item, with quantity, unit-price, discount and VAT controls
' shown in both a foreign and a domestic currency. The constructor copies its arguments into
' private fields and fills the currency captions from a code-list lookup. It then calls Nacist
' and, when the item is read-only, locks the editing controls. Loaded is set last, so it stays
' False for that whole sequence. Dispose releases the designer component container before passing
' control to the base form.
Imports Ixleza.Controls
Imports Infragistics.Win.UltraWinTabControl
Imports Core.NETCore.Doklady.Prijate.Enums

Partial Public Class Polozka_Sluzba
    Inherits Ixleza.Controls.IForm

#Region "Property"
    ''' <summary>
    ''' These fields keep the constructor arguments for the life of the form; the -1 ids, the rate
    ''' of 1 and the False flags are only the values in place before the constructor overwrites
    ''' them.
    ''' </summary>
    Dim AddNewMode As Boolean = False
    ''' <summary>
    ''' Stays False through field assignment, Nacist and the read-only locking, and becomes True
    ''' only as the constructor's last step.
    ''' </summary>
    Dim Loaded As Boolean = False
    Dim iReadOnly As Boolean = False
    Dim iReadOnlyMsg As String = ""
    Dim iKurz As Double = 1
    Dim iIDMena As Integer = -1
    Dim iIDMenaCizi As Integer = -1
    Dim iIDKontakt As Integer = -1
    Dim iID As Integer = -1
    Dim iIDDoklad As Integer = -1
    Dim iTypZobrazeni As TypZobrazeniPolozek = TypZobrazeniPolozek.Vychozi
    Dim iJeBezDPH As Boolean = False
    Dim iJeZahranicni As Boolean = False
    Dim iJeDobropis As Boolean = False
    ''' <summary>
    ''' Taken from the ExRateDivide argument; it is the first field assigned after
    ''' InitializeComponent.
    ''' </summary>
    Dim iDivide As Boolean = False
#End Region

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components can be Nothing when the designer created no non-visual components, so it is
        ' checked first; the base Dispose runs on both paths.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These WithEvents fields are the designer-created controls; the ones declared Public are also
    ''' reachable by code outside the form.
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
    Friend WithEvents UltraTabSharedControlsPage3 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl8 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents TbMain As Ixleza.Controls.ITabControl
    Friend WithEvents TbPoznamka As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabControl1 As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents Label4 As Ixleza.Controls.ILabel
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
    Friend WithEvents Label9 As Ixleza.Controls.ILabel
    Friend WithEvents nm_Cena_MJ_PoSleve As Ixleza.Controls.INumericEditor
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents lblMena_Cizi4 As Ixleza.Controls.ILabel
    Friend WithEvents lblMena_4 As Ixleza.Controls.ILabel
    Friend WithEvents lblMena_Cizi6 As Ixleza.Controls.ILabel
    Friend WithEvents lblMena_6 As Ixleza.Controls.ILabel
    Friend WithEvents lblMena_Cizi5 As Ixleza.Controls.ILabel
    Friend WithEvents lblMena_Cizi3 As Ixleza.Controls.ILabel
    Friend WithEvents lblMena_Cizi2 As Ixleza.Controls.ILabel
    Friend WithEvents lblMena_Cizi1 As Ixleza.Controls.ILabel
    Friend WithEvents lblMena_2 As Ixleza.Controls.ILabel
    Friend WithEvents lblMena_3 As Ixleza.Controls.ILabel
    Friend WithEvents lblMena_1 As Ixleza.Controls.ILabel
    Friend WithEvents lblMena_5 As Ixleza.Controls.ILabel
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
    Friend WithEvents CboSluzba As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Friend WithEvents BtnPredkontace As Ixleza.Controls.IStandardButton
    Friend WithEvents ChkMinusem As Ixleza.Controls.IStandardCheckBox
    Public WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Public WithEvents Label2 As Ixleza.Controls.ILabel
#If Not PocketPC Then
    ''' <summary>
    ''' InfoLabel1 exists only when PocketPC is not defined, so every use of it sits inside the same
    ''' conditional block.
    ''' </summary>
    Friend WithEvents InfoLabel1 As Core.InfoLabel
#End If
    Friend WithEvents AX_ObchodniPripad1 As Core.AX_ObchodniPripad
    Friend WithEvents Polozka_Sluzba_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents InboxControlStyler1 As Infragistics.Win.AppStyling.Runtime.InboxControlStyler
    Friend WithEvents nmDPHProcenta As Ixleza.Controls.INumericEditor
    Friend WithEvents BtnCleneniDPH As Ixleza.Controls.IStandardButton

#Region "Novy add"
    ''' <summary>
    ''' The caller supplies every value the form works from; InitializeComponent must run first
    ''' because the steps below write to controls it creates.
    ''' </summary>
    Public Sub New(ByVal ID As Integer, ByVal IDDoklad As Integer, ByVal Kurz As Double, ByVal IDMena As Integer, ByVal IDMenaCizi As Integer, ByVal IDKontakt As Integer, ByVal AddNewMode As Boolean, _
                   ByVal JeZahranicni As Boolean, ByVal JeDobropis As Boolean, ByVal JeBezDPH As Boolean, ByVal TypZobrazeni As TypZobrazeniPolozek, ByVal IsReadOnly As Boolean, ByVal IsReadOnlyMSg As String, ByVal ExRateDivide As Boolean)

        ' Toto volání je vyžadováno Návrhářem Windows Form.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        iDivide = ExRateDivide
        ' The AddNewMode parameter hides the field of the same name, so Me is needed here; without
        ' it the parameter would just be assigned to itself and the field would stay False.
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

        ' The foreign-currency text is looked up once from Ciselnik.GetItem with iIDMenaCizi and
        ' 2, then copied to the other five labels so all six show the same text.
        lblMena_Cizi1.Text = Core.NETCore.Ciselniky.Ciselnik.GetItem(iIDMenaCizi, 2)
        lblMena_Cizi2.Text = lblMena_Cizi1.Text
        lblMena_Cizi3.Text = lblMena_Cizi1.Text
        lblMena_Cizi4.Text = lblMena_Cizi1.Text
        lblMena_Cizi5.Text = lblMena_Cizi1.Text
        lblMena_Cizi6.Text = lblMena_Cizi1.Text

        ' The domestic captions repeat the same pattern, using iIDMena for one lookup whose result
        ' is shared by all six labels.
        lblMena_1.Text = Core.NETCore.Ciselniky.Ciselnik.GetItem(iIDMena, 2)
        lblMena_2.Text = lblMena_1.Text
        lblMena_3.Text = lblMena_1.Text
        lblMena_4.Text = lblMena_1.Text
        lblMena_5.Text = lblMena_1.Text
        lblMena_6.Text = lblMena_1.Text

        ' Nacist runs after every field and caption is set and before any locking, so it works
        ' with controls that are still editable.
        Nacist()
        ' In read-only mode every quantity, price, discount, unit and VAT editor becomes ReadOnly,
        ' and ChkMinusem is disabled instead because it is a checkbox. BtnStorno, btnCiselnikMJ,
        ' btnZaruka, BtnCiSluzby, TxtPoznamka, txeZakukaDo and AX_ObchodniPripad1 are left
        ' unchanged.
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
            nm_Cena_PoSleve_SDPH_Cizi.ReadOnly = True
            nm_Sleva_Castka.ReadOnly = True
            nm_Sleva_Castka_Cizi.ReadOnly = True
            nm_Sleva_Procenta.ReadOnly = True
            cboMJednotky.ReadOnly = True
            cboSazbaDPH.ReadOnly = True
#If Not PocketPC Then
            ' The message passed in is shown, sized against the form's current height.
            Me.InfoLabel1.SetInfoText(iReadOnlyMsg, Me.Height)
#End If
            ' The OK, Retry, Predkontace and CleneniDPH buttons are disabled as well, so in this
            ' mode the locked values cannot be confirmed or sent on through those buttons.
            BtnOK.Enabled = False
            BtnRetry.Enabled = False
            BtnPredkontace.Enabled = False
            BtnCleneniDPH.Enabled = False
            nmDPHProcenta.ReadOnly = True
        Else
#If Not PocketPC Then
            ' Both branches make the same call with the same message and height, so the caller's
            ' message text is shown whether or not the item is read-only.
            Me.InfoLabel1.SetInfoText(iReadOnlyMsg, Me.Height)
#End If
        End If
        ' Set only after Nacist and the locking have finished, so during those steps Loaded is
        ' still False.
        Loaded = True
    End Sub
#End Region
End Class
