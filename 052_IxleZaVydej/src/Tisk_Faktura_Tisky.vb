' Partial code of an invoice print form: it declares the form's controls and state and builds the
' form for one document. The constructor stores the document ID and the current user, loads that
' document's amount, calls Nacist, then fills the print checkbox, the total and currency labels
' from that data. When the fiscal settings enable the fiscal module, the receipt document options
' are hidden.
Imports Core
Imports Core.NETCore.Payments.Enums

Imports System.ComponentModel

Imports Ixleza.Controls

Imports Core.NETCore.Doklady.UniversalController.CastkaDokladu

Partial Public Class Tisk_Faktura
    Inherits Ixleza.Controls.IForm

    Friend WithEvents ChkFakturasPoukazkou As Ixleza.Controls.IStandardCheckBox
    ''' <summary>
    ''' Starts at -1; the constructor always sets it to 3.
    ''' </summary>
    Public PrintGroup As Integer = -1
    Friend WithEvents Tisk_Faktura_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel1 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel2 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel3 As Ixleza.Controls.ILabel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel7 As Ixleza.Controls.ILabel
    Friend WithEvents UltraTabPageControl19 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Public WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents UltraPictureBox2 As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents UltraPictureBox1 As Infragistics.Win.UltraWinEditors.UltraPictureBox
    Friend WithEvents UltraLabel9 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel4 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel5 As Ixleza.Controls.ILabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents UltraLabel11 As Ixleza.Controls.ILabel
    Friend WithEvents lblCelkemsDPH As Ixleza.Controls.ILabel
    Friend WithEvents lblMena As Ixleza.Controls.ILabel
    ''' <summary>
    ''' These three stay at -1 and empty until the constructor fills them from its argument and the
    ''' current connection's user.
    ''' </summary>
    Private iIDDoklad As Integer = -1
    Private iIDUser As Integer = -1
    Private iUserName As String = ""
    Friend WithEvents ICaptionEditForm1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents tbPhones_Customer As Ixleza.Controls.ITabControl
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabSharedControlsPage4 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl6 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents UltraTabPageControl8 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents ILabel1 As Ixleza.Controls.ILabel

    Private components As IContainer

    Public Sub New(ByVal IDDoklad As Integer)

        ' Toto volání je vyžadováno návrhářem.
        InitializeComponent()

        NETCore.SystemResources.ResourceManager.RegisterForm(Me)

        Me.PrintGroup = 3

        Me.iIDDoklad = IDDoklad
        Me.iIDUser = CurrentConnection.mdCurrent.User.ID
        Me.iUserName = CurrentConnection.mdCurrent.User.UserName

        ' Castka has to be loaded here, before lblCelkemsDPH and lblMena are filled from it
        ' further down.
        Castka = Core.NETCore.Doklady.UniversalController.Castka(Me.iIDDoklad)

        'Vylepseni možnosti netisknout faktury účetní
        Nacist()

        'Nastavované checkboxu podle roličky
        Me.chkNetisDokladProUcetnictvi.Checked = Setting.SettingForPrint.DisableAccountPrint_Faktura
        ' The literal spaces in the pattern split the digits into groups of three, and two decimal
        ' places always show.
        Me.lblCelkemsDPH.Text = Format(Castka.Castka_Cizi, "# ### ##0.00")
        Me.lblMena.Text = Core.NETCore.WorldRegions.Currency.Currency(Castka.IDMenaCizi).Zkratka

        Dim objSetting As Core.NETCore.Hardware.FiscalRegister.FiskalSettings = Core.NETCore.Hardware.FiscalRegister.LoadFiskalSettings()
        ' With the fiscal module on, both the receipt combo and its checkbox are hidden together.
        ' Otherwise they keep their designer visibility.
        If objSetting.PouzivatFiskalniModul Then
            Me.CboDocPrijmovyDoklad.Visible = False
            Me.ChkPoklDoklad.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' The usual designer disposal: the component container is disposed only on explicit disposal,
    ''' before the base form.
    ''' </summary>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents Label1 As Ixleza.Controls.ILabel
    Friend WithEvents Label2 As Ixleza.Controls.ILabel
    Friend WithEvents Label3 As Ixleza.Controls.ILabel

    ''' <summary>
    ''' Starts as -1 converted to PaymentMethods. CType does not check the value against the enum's
    ''' named members.
    ''' </summary>
    Private iZpusobPlatby As PaymentMethods = CType(-1, PaymentMethods)
End Class
