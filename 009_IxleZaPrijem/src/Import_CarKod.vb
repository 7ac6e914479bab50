' Imports System sets up a partial form class, Import_CarKod, that takes its working context
' entirely through its constructor: document and contact IDs, iKurz, two currency IDs, the
' foreign, without-VAT and credit-note flags, an item display mode and the Divide setting. The
' constructor stores these in private fields first. It then fills two groups of currency labels
' from Ciselnik lookups on those IDs, resets the entry controls and finally sets Loaded. The
' WithEvents control fields declared after it let handler methods attach to the editors, buttons
' and labels.
Imports System
Imports System.ComponentModel
Imports System.Windows.Forms

Imports IxleZa.InterfaceDef


Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid

Imports Core.NetCore.Ciselniky
Imports Core.NETCore.Doklady

Imports Core.NetCore

Imports Ixleza


Imports Core.Login.NFWSec
Imports Core.Login.NFWSec.AuthorizationTypeEnum

Imports IxleZa.Prijem.Enums


Partial Public Class Import_CarKod
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Stays False until the last statement of the constructor, so it is True only once every field
    ''' and control below has been initialized.
    ''' </summary>
    Private Loaded As Boolean = False

    ''' <summary>
    ''' Defaults to 1 until the constructor replaces it with its Kurz argument.
    ''' </summary>
    Private iKurz As Double = 1
    ''' <summary>
    ''' The -1 defaults for these ID fields hold only until the constructor, which overwrites each
    ''' of them.
    ''' </summary>
    Private iIDMena As Integer = -1
    Private iIDMenaCizi As Integer = -1
    Private iIDKontakt As Integer = -1
    Private iIDDoklad As Integer = -1
    Private iTypZobrazeni As Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek = Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.Normal
    Private iJeBezDPH As Boolean = False
    Private iJeZahranicni As Boolean = False
    Private iJeDobropis As Boolean = False
    ''' <summary>
    ''' Starts from the global RateDivide setting, but the constructor replaces it with
    ''' ExRateDivide, so after construction the argument decides.
    ''' </summary>
    Private Divide As Boolean = Core.Setting.SettingForMenaKurz.RateDivide

    ''' <summary>
    ''' The constructor does not set these three fields, so they keep these starting values: 0,
    ''' empty string and -1.
    ''' </summary>
    Private iSavedItems As Integer = 0
    Private iStr As String = ""
    Private iIDSkupina As Integer = -1


    ''' <summary>
    ''' Arguments are copied into fields before any label is filled, because the label lookups read
    ''' iIDMenaCizi and iIDMena rather than the parameters.
    ''' </summary>
    Public Sub New(ByVal IDDoklad As Integer, ByVal Kurz As Double, ByVal IDMena As Integer, ByVal IDMenaCizi As Integer, ByVal IDKontakt As Integer, ByVal JeZahranicni As Boolean, ByVal JeBezDPH As Boolean, ByVal JeDobropis As Boolean, ByVal TypZobrazeni As Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek, ByVal ExRateDivide As Boolean)

        InitializeComponent()

        iKurz = Kurz
        iIDMena = IDMena
        iIDMenaCizi = IDMenaCizi
        iJeZahranicni = JeZahranicni
        iJeBezDPH = JeBezDPH
        iIDKontakt = IDKontakt
        iIDDoklad = IDDoklad
        iTypZobrazeni = TypZobrazeni
        iJeDobropis = JeDobropis
        Divide = ExRateDivide

        ' Ciselnik.GetItem is called once with iIDMenaCizi and column 2. The other five labels
        ' copy that text, so all six show the same value. lblMena_Cizi7 is not filled here.
        lblMena_Cizi1.Text = Ciselnik.GetItem(iIDMenaCizi, 2)
        lblMena_Cizi2.Text = lblMena_Cizi1.Text
        lblMena_Cizi3.Text = lblMena_Cizi1.Text
        lblMena_Cizi4.Text = lblMena_Cizi1.Text
        lblMena_Cizi5.Text = lblMena_Cizi1.Text
        lblMena_Cizi6.Text = lblMena_Cizi1.Text

        ' The same single lookup pattern fills lblMena_1 to lblMena_6 from iIDMena. lblMena_7 is
        ' left as designed.
        lblMena_1.Text = Ciselnik.GetItem(iIDMena, 2)
        lblMena_2.Text = lblMena_1.Text
        lblMena_3.Text = lblMena_1.Text
        lblMena_4.Text = lblMena_1.Text
        lblMena_5.Text = lblMena_1.Text
        lblMena_6.Text = lblMena_1.Text

        ' Focus is given first, then the text is cleared and selected, so the editor starts empty
        ' and ready for typing.
        TxtCarKod.Focus()
        TxtCarKod.Text = ""
        TxtCarKod.SelectAll()

        ' The quantity editor starts at 1 for each new form.
        nmMnozstvi.Value = 1

        Loaded = True
    End Sub

    ''' <summary>
    ''' Declaring controls WithEvents lets methods of this class bind to their events through
    ''' Handles clauses.
    ''' </summary>
    Friend WithEvents nmMnozstvi As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents BtnObchodni_Dodavatel As Ixleza.Controls.IStandardButton
    Friend WithEvents TxtCiziKod As Ixleza.Controls.ITextEditor
    Friend WithEvents BtnOK As Ixleza.Controls.IStandardButton
    Friend WithEvents SoundPlayerControl1 As Core.Multimedia.SoundPlayerControl

    Friend WithEvents Import_CarKod_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents nmPriplatky As Ixleza.Controls.INumericEditor
    Public WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Public WithEvents lblMena_7 As Ixleza.Controls.ILabel
    Public WithEvents lblMena_Cizi7 As Ixleza.Controls.ILabel
    Friend WithEvents nmPriplatkyCizi As Ixleza.Controls.INumericEditor
    Public WithEvents lblMena_Cizi6 As Ixleza.Controls.ILabel
    Public WithEvents lblMena_Cizi2 As Ixleza.Controls.ILabel
    Public WithEvents lblMena_3 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents nm_Sleva_Castka As Ixleza.Controls.INumericEditor
    Friend WithEvents nm_Cena_PoSleve_SDPH_Cizi As Ixleza.Controls.INumericEditor
    Public WithEvents lblMena_Cizi1 As Ixleza.Controls.ILabel
    Public WithEvents Label4 As Ixleza.Controls.ILabel
    Friend WithEvents nmDPHProcenta As Ixleza.Controls.INumericEditor
    Public WithEvents lblMena_1 As Ixleza.Controls.ILabel
    Public WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents nm_Cena_PoSleve As Ixleza.Controls.INumericEditor
    Public WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Public WithEvents lblMena_4 As Ixleza.Controls.ILabel
    Public WithEvents lblCenaPoSleve As Ixleza.Controls.ILabel
    Friend WithEvents nm_Cena_PoSleve_SDPH As Ixleza.Controls.INumericEditor
    Friend WithEvents TxtPoznamka As Ixleza.Controls.ITextEditor
    Public WithEvents lblMena_5 As Ixleza.Controls.ILabel
    Public WithEvents lblMena_Cizi3 As Ixleza.Controls.ILabel
    Friend WithEvents nm_Cena_Celkem As Ixleza.Controls.INumericEditor
    Friend WithEvents nm_Cena_MJ_PoSleve As Ixleza.Controls.INumericEditor
    Public WithEvents lblSlevaProc As Ixleza.Controls.ILabel
    Public WithEvents lblMena_6 As Ixleza.Controls.ILabel
    Friend WithEvents optMinusem As Ixleza.Controls.IStandardOption
    Public WithEvents cboSazbaDPH As Infragistics.Win.UltraWinEditors.UltraComboEditor
    Public WithEvents lblMena_Cizi5 As Ixleza.Controls.ILabel
    Public WithEvents lblMena_2 As Ixleza.Controls.ILabel
    Public WithEvents Label9 As Ixleza.Controls.ILabel
    Friend WithEvents nm_Sleva_Castka_Cizi As Ixleza.Controls.INumericEditor
    Public WithEvents Label1 As Ixleza.Controls.ILabel

End Class
