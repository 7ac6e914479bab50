' A product detail form that a product list opens through the IListProducts interface and fills
' for one product. NewExternalInit stores the caller's contact, recipient, warehouse, quantity and
' foreign currency in private fields, resolves a sub-product to its parent group, runs Nacist, and
' then runs AdditionalInit. AdditionalInit calls a fixed series of loaders that read the same
' fields. NacistRezervace is one of them: it shows reserved and supplier-ordered quantities and
' enables their buttons. The fields must be set before the loaders run, because the loaders key
' their queries on iIDProdukt.
Imports Core
Imports IxleZa.Cross
Imports IxleZa.Produkty
Imports IxleZa.Sklad
Imports Ixleza.Controls


Partial Public Class GetPodProdukt
    Inherits Ixleza.Controls.IForm

    Implements IListProducts

#Region "Promenne"

    ''' <summary>
    ''' For a sub-product this holds the parent group ID, not the ID passed in, so the loaders
    ''' always query at group level.
    ''' </summary>
    Private iIDProdukt As Integer = -1
    Private iIDKontakt As Integer = -1
    Private iIDPrijemce As Integer = -1
    ''' <summary>
    ''' Defaults to 1 until NewExternalInit stores the caller's quantity.
    ''' </summary>
    Private iMnozstvi As Double = 1
    Private iIDMenaCizi As Integer = -1
    Private iIDSklad As Integer = -1
    ''' <summary>
    ''' 1 for an ordinary product and 2 when NewExternalInit was given a sub-product.
    ''' </summary>
    Private iIDLevel As Integer = 1
    ''' <summary>
    ''' The original sub-product ID when iIDLevel is 2, and -1 otherwise.
    ''' </summary>
    Private iIDLevel2Product As Integer = -1
    ''' <summary>
    ''' Stays -1 unless the contact ID is above 1.
    ''' </summary>
    Private iIDArea As Integer = -1
    Private Loaded As Boolean = False
    ''' <summary>
    ''' Built when the form is created, with the currency digit count read from settings at that
    ''' moment.
    ''' </summary>
    Private iCeny As New InterfaceDefinition.RALMETEC.CatalogItemPriceResult(Setting.SettingForMenaKurz.CurrencyDigits)


    Private NejlevnejsiID As Integer = -1
    Private NejlevnejsiCena As Double = 0
#End Region

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' NewExternalInit repeats the tab and checkbox reset, so a reused form starts in the same
    ''' state as a new one.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.tbMain.SelectedTab = Me.tbMain.Tabs(0)
        Me.chkNakupniCeny.Checked = False
    End Sub

    ''' <summary>
    ''' Can be called again on an existing form, and each call overwrites every stored ID. For
    ''' example, if IDProdukt is sub-product 500 whose group is 120, then iIDLevel = 2,
    ''' iIDLevel2Product = 500 and iIDProdukt = 120.
    ''' </summary>
    Public Sub NewExternalInit(ByVal IDKontakt As Integer, ByVal IDPrijemce As Integer, ByVal IDProdukt As Integer, ByVal IDSklad As Integer, ByVal Mnozstvi As Double, ByVal IDMenaCizi As Integer, ByVal MenaCizi As String) Implements IListProducts.NewExternalInit
        Me.iIDMenaCizi = IDMenaCizi
        Me.lblMena.Text = MenaCizi

        Me.tbMain.SelectedTab = Me.tbMain.Tabs(0)
        Me.chkNakupniCeny.Checked = False

        ' The price area is looked up only for contact IDs above 1. Otherwise iIDArea is reset to
        ' -1, also when the form is reused.
        If (IDKontakt > 1) Then
            Me.iIDArea = NETCore.Partneri.Partner.CenovaOblast(IDKontakt)
        Else
            Me.iIDArea = -1
        End If

        ' Check for params
        If (NETCore.Produkty.UI.IsSubProduct(IDProdukt)) Then
            Me.iIDLevel = 2
            Me.iIDLevel2Product = IDProdukt
            Me.iIDProdukt = NETCore.Produkty.Produkt.IDSkupina(IDProdukt)
        Else
            Me.iIDLevel = 1
            Me.iIDLevel2Product = -1
            Me.iIDProdukt = IDProdukt
        End If

        ' These are assigned before Nacist and AdditionalInit, so the later steps see this call's
        ' values rather than those left from an earlier use.
        Me.iIDKontakt = IDKontakt
        Me.iIDPrijemce = IDPrijemce
        Me.iMnozstvi = Mnozstvi
        Me.iIDSklad = IDSklad

        Me.Nacist()

        ' The replacement controls are set up after Nacist and before AdditionalInit calls
        ' SetNahrady.
        Me.CtlTecDocReplacement1.IDPArtner = Me.iIDKontakt
        Me.CtlReplacing1.IsInitialized = False

        AdditionalInit()

    End Sub

    ''' <summary>
    ''' Every loader here receives or reads iIDProdukt, which is the group ID. The order fixes which
    ''' panels are filled first.
    ''' </summary>
    Private Sub AdditionalInit()
        Me.GetMinMax()
        Me.Manager_MJVeSkladech1.Nacist(Me.iIDProdukt)

        Me.VyznacNejlepsiCenu()

        Me.SetNahrady()

        Me.SetRozklad()

        Me.NacistRezervace()

        Me.SetObrazky()

    End Sub

    Private Sub NacistRezervace()

        ' The amount goes through a string and cSysnum before formatting. "#0.0" keeps one
        ' decimal, so 3.26 shows as "3.3".
        Dim amount = NETCore.Warehouse.SkladoveKarty.Skupina.MJRezervace(iIDProdukt)
        Me.lblRezervace.Text = Format(NETCore.Database.cSysnum(CStr(amount)), "#0.0")

        ' The supplier-ordered quantity is limited to the IDStredisko of the current session.
        Dim omount = NETCore.Warehouse.SkladoveKarty.Skupina.MJObjednanoUDodavatele(iIDProdukt, CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko)
        Me.lblObjednanouDodavatele.Text = Format(omount, "#0.0")

        ' Both unit labels show item 3 of the code-list entry for the group's base unit.
        Me.lblMJ_4.Text = NETCore.Ciselniky.Ciselnik.GetItem(NETCore.Produkty.Skupina.MernaJednotka_Zakladni(iIDProdukt), 3)
        Me.lblMJ_6.Text = Me.lblMJ_4.Text

        ' Set from the raw amounts first. The label-based checks below decide the final state.
        If amount > 0 Then
            Me.btnRezervace.Enabled = True
        Else
            Me.btnRezervace.Enabled = False
        End If

        If omount > 0 Then
            Me.btnObjednavky.Enabled = True
        Else
            Me.btnObjednavky.Enabled = False
        End If

        ' These two checks overwrite the ones above and read the rounded label text, not the raw
        ' amounts. An amount of 0.04 shows as "0.0", CDbl gives 0 and the button stays disabled.
        If CDbl(Me.lblRezervace.Text) > 0 Then
            Me.btnRezervace.Enabled = True
        Else
            Me.btnRezervace.Enabled = False
        End If
        If CDbl(Me.lblObjednanouDodavatele.Text) > 0 Then
            Me.btnObjednavky.Enabled = True
        Else
            Me.btnObjednavky.Enabled = False
        End If

    End Sub

#Region "Komponenty noveho designu"

    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents LblKodZbozi As Ixleza.Controls.ILabel
    Friend WithEvents LblKatalogStrana As Ixleza.Controls.ILabel
    Friend WithEvents LblKatalog As Ixleza.Controls.ILabel
    Friend WithEvents Label12 As Ixleza.Controls.ILabel
    Friend WithEvents Label9 As Ixleza.Controls.ILabel
    Friend WithEvents LblSleva_Celkem As Ixleza.Controls.ILabel
    Friend WithEvents LblSleva_Special As Ixleza.Controls.ILabel
    Friend WithEvents LblSleva_Mnozstevni As Ixleza.Controls.ILabel
    Friend WithEvents LblSleva_Dodatecna As Ixleza.Controls.ILabel
    Friend WithEvents LblSleva_Zaklad As Ixleza.Controls.ILabel
    Friend WithEvents Label7 As Ixleza.Controls.ILabel
    Friend WithEvents Label6 As Ixleza.Controls.ILabel
    Friend WithEvents Label5 As Ixleza.Controls.ILabel
    Friend WithEvents Label4 As Ixleza.Controls.ILabel
    Friend WithEvents Label3 As Ixleza.Controls.ILabel
    Friend WithEvents UltraDropDownButton1 As IStandardDropdownButton
    Friend WithEvents tbMain As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraGroupBox2 As IGroupBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents MenuSplitterV1 As MenuSplitterV
    Friend WithEvents MenuSplitterV2 As MenuSplitterV
    Friend WithEvents MenuSplitterV3 As MenuSplitterV
    Friend WithEvents UltraToolTipManager1 As Infragistics.Win.UltraWinToolTip.UltraToolTipManager
    Friend WithEvents lblSupplierInfo As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents LblMinProdukt As Ixleza.Controls.ILabel
    Friend WithEvents LblMaxProdukty As Ixleza.Controls.ILabel

#End Region

End Class
