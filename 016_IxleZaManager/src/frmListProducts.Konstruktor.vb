' Sets up a product dialog for a given contact, recipient, product, warehouse, quantity and
' foreign currency. The constructor applies user-dependent layout and price settings.
' NewExternalInit stores the call's parameters in the form fields, then calls Nacist and
' AdditionalInit. The loaders in AdditionalInit read iIDProdukt and the contact fields, so
' NewExternalInit must run before them.
Imports Core
Imports Core.Settings.User
Imports Core.Settings
Imports InterfaceDefinition.RALMETEC
Imports Core.NETCore.Users
Imports IxleZa.Produkty

Partial Public Class frmListProducts
    Inherits Ixleza.Controls.NForm
    Implements IListProducts

    ''' <summary>
    ''' A value of -1 means no value is set. For example, iIDLevel2Product stays -1 for a top-level
    ''' product.
    ''' </summary>
    Dim iIDProdukt As Integer = -1
    Dim iIDKontakt As Integer = -1
    Dim iIDPrijemce As Integer = -1
    Dim iMnozstvi As Double = 1
    Dim iIDMenaCizi As Integer = -1
    Dim iIDSklad As Integer = -1
    Dim iIDLevel As Integer = 1
    Dim iIDLevel2Product As Integer = -1
    Dim iIDArea As Integer = -1
    Dim PriplatekVCene As Boolean = True
    Dim PriceViewConfig As New NETCore.Users.User.RolePriceViewConfig
    Dim Loaded As Boolean = False

    ''' <summary>
    ''' The decimal precision comes from the currency setting that is current when the form is
    ''' created.
    ''' </summary>
    Dim iCeny As New CatalogItemPriceResult(Setting.SettingForMenaKurz.CurrencyDigits)
    Dim NejlevnejsiID As Integer = -1
    Dim NejlevnejsiCena As Double = 0

    Public Sub New()

        InitializeComponent()

        LayoutConfig = New ConatactCenter.SupplierDialogLayoutConfiguration

        ' Users without right 7560 get the buy price hidden in the layout.
        If NETCore.Users.AccessRightManager.OveritOpravneni(7560, False) = False Then
            LayoutConfig.BuyPriceView = False
        End If

        ' Replaces the default instance from the field initializer with the current user's role
        ' configuration.
        PriceViewConfig = Core.NETCore.Users.User.RolePriceView(Core.CurrentConnection.mdCurrent.User.ID)

        tbMain.SelectedTab = tbMain.Tabs(0)

        PriplatekVCene = Settings.User.ConatactCenter.PriplatekvCene(CurrentConnection.mdCurrent.User.ID)
        Panel2.BringToFront()

    End Sub


    Public Sub NewExternalInit(ByVal IDKontakt As Integer, ByVal IDPrijemce As Integer, ByVal IDProdukt As Integer, ByVal IDSklad As Integer, ByVal Mnozstvi As Double, ByVal IDMenaCizi As Integer, ByVal MenaCizi As String) Implements IListProducts.NewExternalInit
        iIDMenaCizi = IDMenaCizi
        Me.lblMena.Text = MenaCizi


        tbMain.SelectedTab = tbMain.Tabs(0)

        'load default partner area
        If IDKontakt > 1 Then
            ' With IDKontakt of 1 or less, iIDArea is reset to -1, also when the dialog is reused.
            iIDArea = NETCore.Partneri.Partner.CenovaOblast(IDKontakt)
        Else
            iIDArea = -1
        End If

        ' For a sub-product, the original ID is kept in iIDLevel2Product and iIDProdukt becomes
        ' its group. So sub-product 512 in group 40 gives iIDLevel2Product=512 and iIDProdukt=40,
        ' and every later loader works on group 40.
        If NETCore.Produkty.UI.IsSubProduct(IDProdukt) Then
            iIDLevel = 2
            iIDLevel2Product = IDProdukt
            iIDProdukt = NETCore.Produkty.Produkt.IDSkupina(IDProdukt)
        Else
            iIDLevel = 1
            iIDLevel2Product = -1
            iIDProdukt = IDProdukt
        End If

        Me.iIDKontakt = IDKontakt
        Me.iIDPrijemce = IDPrijemce
        Me.iMnozstvi = Mnozstvi
        Me.iIDSklad = IDSklad

        ' All fields are assigned before this call, so a reused dialog loads with the current
        ' call's values.
        Nacist()

        CtlReplacing1.IsInitialized = False

        AdditionalInit()

    End Sub

    ''' <summary>
    ''' Runs a fixed sequence of loaders, all keyed on iIDProdukt.
    ''' </summary>
    Private Sub AdditionalInit()

        GetMinMax()

        Manager_MJVeSkladech1.Nacist(iIDProdukt)

        VyznacNejlepsiCenu()
        SetNahrady()
        SetRozklad()

        NacistRezervace()
        SetObrazky()
        CtlReplacing2.Nacist(iIDProdukt, iIDKontakt, iIDPrijemce, LayoutConfig)

    End Sub

    Private Sub NacistRezervace()
        Dim mjObj As Double
        Dim mjRez = Core.NETCore.Warehouse.SkladoveKarty.Skupina.MJRezervace(iIDProdukt)
        lblRezervace.Text = Format(NETCore.Database.cSysnum(mjRez), "#0.0")
        ' The ordered quantity is limited to the current session's center.
        mjObj = Core.NETCore.Warehouse.SkladoveKarty.Skupina.MJObjednanoUDodavatele(iIDProdukt, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko)
        lblObjednanouDodavatele.Text = Format(mjObj, "#0.0")

        ' Both unit labels show the product's base unit item.
        lblMJ_4.Text = NETCore.Ciselniky.Ciselnik.GetItem(Core.NETCore.Produkty.Skupina.MernaJednotka_Zakladni(iIDProdukt), 3)
        lblMJ_6.Text = lblMJ_4.Text

        If mjRez > 0 Then
            btnUkazRezervace.Enabled = True
        Else
            btnUkazRezervace.Enabled = False
        End If

        If mjObj > 0 Then
            btnUkazObjednavky.Enabled = True
        Else
            btnUkazObjednavky.Enabled = False
        End If

        ' This check repeats the previous ones against the one-decimal label text. A raw value of
        ' 0.04 shows "0.0" and so leaves the button disabled.
        If CDbl(Me.lblRezervace.Text) > 0 Then
            btnUkazRezervace.Enabled = True
        Else
            btnUkazRezervace.Enabled = False
        End If
        If CDbl(Me.lblObjednanouDodavatele.Text) > 0 Then
            btnUkazObjednavky.Enabled = True
        Else
            btnUkazObjednavky.Enabled = False
        End If
    End Sub


End Class
