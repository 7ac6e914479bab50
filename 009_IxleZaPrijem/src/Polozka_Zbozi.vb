' Sets up an item editing form that shows prices side by side in a home and a foreign currency.
' The constructor copies its arguments into private fields, labels the price editors with both
' currency abbreviations, and calls Nacist. Only after that does it apply either the read-only
' lockdown or the pricing-rule notice, then the add-mode discount default. Because Loaded becomes
' True only as the last step, it stays False during Nacist and during every programmatic value
' change that follows.
Imports Core.NETCore
Imports Core.NETCore.Register
Imports Core.NETCore.Doklady.Prijate
Imports Core.NETCore.Doklady.Prijate.Enums
Imports Core.NETCore.Login
Imports Core.NETCore.Ciselniky
Imports System.ComponentModel


Partial Public Class Polozka_Zbozi
    Inherits Ixleza.Controls.IForm

#Region "Promenne"

    ''' <summary>
    ''' Every field in this group except Loaded and iPrijatoNaSklad is overwritten from a
    ''' constructor argument, so these initial values last only until the constructor body runs, for
    ''' example during InitializeComponent.
    ''' </summary>
    Private AddNewMode As Boolean = False
    Private Loaded As Boolean = False
    Private iReadOnly As Boolean = False
    Private iReadOnlyMsg As String = ""
    Private iKurz As Double = 1.0
    Private iIDMena As Integer = -1
    Private iIDMenaCizi As Integer = -1
    Private iIDKontakt As Integer = -1
    Private iID As Integer = -1
    Private iIDDoklad As Integer = -1
    Private iTypZobrazeni As TypZobrazeniPolozek = TypZobrazeniPolozek.Mnozstvi_MJ_Cena_MJ_Cena_Celkem
    Private iJeBezDPH As Boolean = False
    Private iJeZahranicni As Boolean = False
    Private iJeDobropis As Boolean = False
    Private iOcenitPravidlem As Boolean = False
    Private iIDPRavidlo As Integer = -1
    Private iVzdyPouzitPravidlo As Boolean = False
    Private iPercentAdd As Double = 0
    Private iDivide As Boolean = False
    Private iPrijatoNaSklad As Boolean = False

    Friend WithEvents bg As New BackgroundWorker

    Dim iItem As New ItemInfo

    ''' <summary>
    ''' Zaevidovaná skupina
    ''' </summary>
    Dim iZarazeniSkupiny As New Produkty.Skupina.ZarazeniSkupiny


#End Region

    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnSerCisla As Ixleza.Controls.IStandardButton
    Public WithEvents ILabel2 As Ixleza.Controls.ILabel
    Friend WithEvents lblSklad As Ixleza.Controls.ILabel
    Public WithEvents ILabel1 As Ixleza.Controls.ILabel
    Public WithEvents LblMnozstviInfo As Ixleza.Controls.ILabel
    Friend WithEvents Polozka_Zbozi_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents optMinusem As Ixleza.Controls.IStandardOption
    Friend WithEvents optPlusem As Ixleza.Controls.IStandardOption
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Public WithEvents UltraLabel3 As Ixleza.Controls.ILabel

    Sub New(ByVal ID As Integer, ByVal IDDoklad As Integer,
            ByVal Kurz As Double, ByVal IDMena As Integer,
            ByVal IDMenaCizi As Integer, ByVal IDKontakt As Integer,
            ByVal AddNewMode As Boolean,
            ByVal JeZahranicni As Boolean,
            ByVal JeBezDPH As Boolean,
            ByVal Material As Boolean, ByVal JeDobropis As Boolean,
            ByVal TypZobrazeni As TypZobrazeniPolozek,
            ByVal IsReadOnly As Boolean, ByVal IsReadOnlyMSg As String,
            ByVal OcenitPravidlem As Boolean, ByVal IDPRavidlo As Integer, ByVal VzdyPouzitPravidlo As Boolean,
            ByVal PercentAdd As Double, ByVal ExRateDivide As Boolean)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        iDivide = ExRateDivide

        ' The three pricing-rule settings are stored before Nacist runs, so they are already in
        ' place when loading happens.
        iOcenitPravidlem = OcenitPravidlem
        iIDPRavidlo = IDPRavidlo
        iVzdyPouzitPravidlo = VzdyPouzitPravidlo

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

        iPercentAdd = PercentAdd



        ' The foreign currency abbreviation is looked up once and copied to seven labels, and the
        ' home one below to eleven, so each label shows the same code without a repeated lookup.
        lblMena_Cizi1.Text = Core.NETCore.Ciselniky.Ciselnik.GetItem(iIDMenaCizi, Enums.Sloupce.ZKRATKA)
        lblMena_Cizi2.Text = lblMena_Cizi1.Text
        lblMena_Cizi3.Text = lblMena_Cizi1.Text
        lblMena_Cizi4.Text = lblMena_Cizi1.Text
        lblMena_Cizi5.Text = lblMena_Cizi1.Text
        lblMena_Cizi6.Text = lblMena_Cizi1.Text
        lblMena_Cizi7.Text = lblMena_Cizi1.Text

        lblMena_1.Text = Core.NETCore.Ciselniky.Ciselnik.GetItem(iIDMena, Enums.Sloupce.ZKRATKA)
        lblMena_2.Text = lblMena_1.Text
        lblMena_3.Text = lblMena_1.Text
        lblMena_4.Text = lblMena_1.Text
        lblMena_5.Text = lblMena_1.Text
        lblMena_6.Text = lblMena_1.Text
        lblMena_10.Text = lblMena_1.Text
        lblMena_11.Text = lblMena_1.Text
        lblMena_12.Text = lblMena_1.Text
        lblMena_13.Text = lblMena_1.Text
        lblMena_7.Text = lblMena_1.Text

        ' The product group control receives the contact as its supplier before Nacist, so any
        ' loading that relies on it already sees that supplier.
        CtlProductGroup1.IDDodavatel = IDKontakt

        Nacist()


        'ponechat tyto řádky pod tímto Nacist
        If iReadOnly = True Then
            ' Read-only mode locks the quantity, the product controls, the plus and minus options,
            ' every price and discount editor, the unit and VAT rate choices, and the VAT
            ' percentage.
            Me.nmeMnozstvi.ReadOnly = True
            Me.CtlProductGroup1.isReadOnly = True
            Me.CtlMinicrossItem1.isReadOnly = True

            optPlusem.Enabled = False
            optMinusem.Enabled = False

            ' Both the home and foreign currency editors are locked, so no price can be changed
            ' from either side, including nm_Cena_PoSleve_SDPH_Cizi.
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
            nmPriplatky.ReadOnly = True
            nmPriplatkyCizi.ReadOnly = True
            cboMJednotky.ReadOnly = True
            cboSazbaDPH.ReadOnly = True


            ' The caller's read-only message is shown in the info label and sized using the form
            ' height. It replaces the pricing-rule notice, which is shown only when the form is
            ' editable.
            InfoLabel1.SetInfoText(iReadOnlyMsg, Me.Height)

            ' Disabling OK, retry and both dialog buttons prevents any action on this item beyond
            ' viewing the locked values.
            BtnOK.Enabled = False
            BtnRetry.Enabled = False
            BtnPredkontace.Enabled = False
            BtnCleneniDPH.Enabled = False


            nmDPHProcenta.ReadOnly = True
        Else
            ' On an editable form, the info label is either cleared or switched to a
            ' validation-style notice saying that rule-based pricing is on.
            If iOcenitPravidlem = False Then
                InfoLabel1.ResetInfoText()
            Else
                InfoLabel1.InfoType = Core.InfoLabel.InfoLabelType.Validation
                InfoLabel1.SetInfoText("Je zapnuto oceňování pravidlem.", 0)
            End If
        End If

        If Me.AddNewMode = True Then
            ' Only a new item gets PercentAdd as its default discount percentage. Because this
            ' runs after Nacist, it is the value the field holds when construction ends; in edit
            ' mode the field keeps whatever it held after loading.
            nm_Sleva_Procenta.Value = PercentAdd
        End If

        ' Set last so that it is True only once loading, locking and the discount default have all
        ' been applied.
        Loaded = True
    End Sub

End Class
