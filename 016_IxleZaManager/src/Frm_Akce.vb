' Holds the state of a form that edits one record, given by an ID, together with a partner ID and
' a recipient ID. The constructor builds the designer controls, reads the current user's settings
' and price-view role, and sets whether the price checkbox may be used. It then stores the IDs,
' calls Nacist, and takes the card type from the product that Nacist read. The class also keeps
' the line's currency, exchange rates and catalog price, plus flags that start False.
Imports Ixleza.Partneri
Imports Ixleza.Produkty

Partial Public Class Frm_Akce
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' The three IDs hold -1 until the constructor assigns the values passed in.
    ''' </summary>
    Dim iID As Integer = -1
    Dim iIDPartner As Integer = -1
    Dim iIDPrijemce As Integer = -1
    ''' <summary>
    ''' Stays False while Nacist runs and becomes True only as the last step of the constructor.
    ''' </summary>
    Dim iLoaded As Boolean = False
    ''' <summary>
    ''' Starts as -1 cast to the enum, which need not match any named member, until the constructor
    ''' sets it after Nacist.
    ''' </summary>
    Dim iIDTypKarty As Core.NETCore.Produkty.Enums.TypKarty = CType(-1, Core.NETCore.Produkty.Enums.TypKarty)
    ''' <summary>
    ''' Read when the field is initialized, which happens before the constructor body runs.
    ''' </summary>
    Dim PriceAccess As Core.NETCore.Users.AccessRightManager.PriceChangeAcces = Core.NETCore.Users.AccessRightManager.PriceAccess

    Dim iPrepocetDPH1 As Integer = 0
    Dim iPrepocetDPH2 As Integer = 0
    Dim iVypnoutAutoVydej As Boolean = False
    Dim iVypnoutVydej As Boolean = False
    Dim iIDProdukt As Integer = -1
    Dim iDPHSazba As Double = 0

    ''' <summary>
    ''' ID měny položky
    ''' </summary>
    ''' <remarks></remarks>
    Dim IDMenaPolozky As Integer = -1
    ''' <summary>
    ''' Hodnota kurzu zvolené položky
    ''' </summary>
    ''' <remarks></remarks>
    Dim KurzPolozky As Double = 1.0
    ''' <summary>
    ''' Aktuální systémový kurz
    ''' </summary>
    ''' <remarks></remarks>
    Dim KurzSystemovy As Double = 1.0
    ''' <summary>
    ''' Info ohledně ceníkové ceny
    ''' </summary>
    ''' <remarks></remarks>
    Dim ZakladniCena As New InterfaceDefinition.Ralmetec.CatalogItemPrice(-1)
    ''' <summary>
    ''' aktuálně nastaveno v systému na dělit
    ''' </summary>
    ''' <remarks></remarks>
    Dim ExRateDivide As Boolean = False

    ''' <summary>
    ''' This default instance is replaced in the constructor by the configuration for the current
    ''' user's role.
    ''' </summary>
    Dim PriceViewConfig As New Core.NETCore.Users.User.RolePriceViewConfig

    Friend WithEvents lblMarzeCastka As Ixleza.Controls.ILabel
    Public WithEvents ILabel2 As Ixleza.Controls.ILabel
    Friend WithEvents lblMena_0 As Ixleza.Controls.ILabel
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel

    Public Sub New(ID As Integer, IDPartner As Integer, IDPrijemce As Integer)

        ' This call is required by the Windows Form Designer.
        Me.InitializeComponent()

        ' The user's settings are read before Nacist runs, so they are already in place while it
        ' loads.
        iVypnoutAutoVydej = Core.Settings.User.WelcomePage.VypnoutAutomatickyVydej(Core.CurrentConnection.mdCurrent.User.ID)
        iVypnoutVydej = Core.Settings.User.WelcomePage.VypnoutVydej(Core.CurrentConnection.mdCurrent.User.ID)
        PriceViewConfig = Core.NETCore.Users.User.RolePriceView(Core.CurrentConnection.mdCurrent.User.ID)

        'Budu načítat nastavení zobrazení ceníkových cen

        If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(7560, False) Then
            ' Without the permission the box is cleared and disabled, so the user cannot switch it
            ' on. Otherwise the user's saved preference sets it.
            Me.chkZobrazitNC.Checked = False
            Me.chkZobrazitNC.Enabled = False
        Else
            Me.chkZobrazitNC.Checked = Core.Settings.User.ConatactCenter.ViewSellPrice(Core.CurrentConnection.mdCurrent.User.ID)
        End If

        'Add any initialization after the InitializeComponent() call.
        'Podle nastavení kurzu, jestli máme přepočítávat násobíním nebo dělením
        ExRateDivide = Core.Setting.SettingForMenaKurz.RateDivide

        ' The IDs are assigned before Nacist is called, so they are already set when it runs.
        iID = ID
        iIDPartner = IDPartner
        iIDPrijemce = IDPrijemce

        Me.Nacist()
        ' The card type is that of the line's product, which Nacist reads into iIDProdukt.
        iIDTypKarty = Core.NETCore.Produkty.UI.Typ(iIDProdukt)
        ' Set last, after the card type is known, so True means the whole constructor has
        ' finished.
        iLoaded = True

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose call, not on the finalizer path.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base form is disposed in both cases.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents OptRezervace As Ixleza.Controls.IStandardOption
    Friend WithEvents dtRezervace As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
    Friend WithEvents nmRezervaceMinuty As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents nmRezervaceHodiny As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents OptRezervaceUkoncena As Ixleza.Controls.IStandardOption
    Friend WithEvents IxlezaInfoPanel1 As Core.IxlezaInfoPanel
    Friend WithEvents txtPoznamka As Ixleza.Controls.ITextEditor
    Friend WithEvents btnSetPevna As Ixleza.Controls.IStandardButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnParagon As Ixleza.Controls.NButton
    Friend WithEvents btnFullEdi As Ixleza.Controls.NButton
    Friend WithEvents CtlVozidlo1 As Ixleza.Partneri.ctlVozidlo

    Friend WithEvents gb1 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents gb1b As System.Windows.Forms.Panel
    Friend WithEvents gb1a As Infragistics.Win.Misc.UltraPanel
    Friend WithEvents gb2 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents gb3 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents lblCaption As Ixleza.Controls.ILabelEmboss
    Friend WithEvents UltraLabel6 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents optNB_NeniSklademb As Ixleza.Controls.IStandardOption
    Friend WithEvents optNB_VysokaCenab As Ixleza.Controls.IStandardOption
    Friend WithEvents optZpracovat As Ixleza.Controls.IStandardOption
    Friend WithEvents optOzveSe As Ixleza.Controls.IStandardOption

    ''' <summary>
    ''' Has no initializer, so it starts False.
    ''' </summary>
    Dim Zpracovano As Boolean
    ''' <summary>
    ''' Both flags start False.
    ''' </summary>
    Dim UpdateValueInProgress As Boolean = False
    Dim RecountInProgress As Boolean = False
End Class
