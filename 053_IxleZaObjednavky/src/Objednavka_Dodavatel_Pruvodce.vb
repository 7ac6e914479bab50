' Sets up a wizard form for creating a supplier order, declaring its tabs, options, checkboxes,
' currency combo and exchange-rate editor. Each of the two constructors runs the designer setup,
' calls Nacist, fills the CboMena currency list through the shared code-list helper, sets nm_Kurz
' and only then sets Loaded. Given a supplier ID, the currency comes from that partner's price
' list and its rate is looked up. Without one, Nacist gets -1, the main trading currency is
' preselected and the rate is 1.0. Dispose releases the designer component container.
#Region " INCLUDES "

Option Explicit On
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinEditors
Imports Ixleza.Controls
Imports System.Windows.Forms
Imports i = Core.Shared.WorldRegions.ExchangeRates

#End Region ' INCLUDES
Partial Class Objednavka_Dodavatel_Pruvodce
    Inherits Ixleza.Controls.IForm

#Region " FIELDS "
    Friend WithEvents chkZobrazitVsechnyStrediska As IStandardCheckBox
    Friend WithEvents lstSklady As IListView
    Friend WithEvents ICaptionEditForm1 As IFormMainBar

#End Region ' FIELDS

#Region " PRIVATE VARIABLES "
    ''' <summary>
    ''' Becomes True only as the last step of either constructor, after the currency list and rate
    ''' have been filled.
    ''' </summary>
    Private Loaded As Boolean = False
#End Region

#Region " PUBLIC METHODS "
    Sub New(ByVal IDDodavatel As Integer)

        ' Toto volání je vyžadováno návrhářem.
        InitializeComponent()

        ' Přidejte jakoukoli inicializaci po volání funkce InitializeComponent().
        Me.Nacist(IDDodavatel)

        ' Preselects the currency of the supplier's price list, which the rate lookup on the next
        ' line reads back.
        Core.NETCore.Ciselniky.Ciselnik.FillList(19, CboMena, 2, Core.NETCore.Partneri.Partner.IDCurrencyPriceList(IDDodavatel))
        ' CInt on SelectedItem.DataValue relies on FillList having left an item selected; the
        ' exRate of the returned result becomes the editor value.
        Me.nm_Kurz.Value = i.GetExchnageRate2(i.UsingTypes.MenaIS, CInt(CboMena.SelectedItem.DataValue), IDDodavatel).exRate
        Loaded = True
    End Sub

    Sub New()

        ' Toto volání je vyžadováno návrhářem.
        InitializeComponent()
        ' Only the parameterless constructor registers the form with the resource manager.
        Core.NETCore.SystemResources.ResourceManager.RegisterForm(Me)
        ' Přidejte jakoukoli inicializaci po volání funkce InitializeComponent().
        Me.Nacist(-1)

        ' With no supplier, the combo starts on the main trading currency instead of a partner
        ' price-list currency.
        Core.NETCore.Ciselniky.Ciselnik.FillList(19, CboMena, 2, Core.Setting.SettingForMenaKurz.HlavniObchodniMena)
        ' Fixed at 1.0 without a lookup, matching the main trading currency chosen above.
        Me.nm_Kurz.Value = 1.0
        Loaded = True
    End Sub

#End Region ' PUBLIC METHODS

#Region " PROTECTED METHODS "
    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on explicit disposal, when disposing is True; the base
        ' Dispose runs in either case.
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

#End Region ' PROTECTED METHODS

#Region " CONTROLS "
    Friend WithEvents AX_Zakaznik1 As Partneri.ctlPartner
    Friend WithEvents OptMaxPodMinim As IStandardOption
    Friend WithEvents OptDoplnitDo_Minima As IStandardOption
    Friend WithEvents OptDoplnitDo_Maxima As IStandardOption
    Friend WithEvents ChkSloucit As IStandardCheckBox
    Friend WithEvents ChkObjOdberatelu As IStandardCheckBox
    Friend WithEvents ChkObjSkladu As IStandardCheckBox
    Friend WithEvents UltraTabControl1 As ITabControl
    Friend WithEvents UltraTabSharedControlsPage1 As UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As UltraTabPageControl
    Friend WithEvents UltraTabPageControl4 As UltraTabPageControl
    Friend WithEvents BtnCancel As IStandardButton
    Friend WithEvents BtnNext As IStandardButton
    Friend WithEvents BtnPrev As IStandardButton
    Friend WithEvents UltraTabPageControl6 As UltraTabPageControl
    Friend WithEvents Label1 As ILabel
    Friend WithEvents Label2 As ILabel
    Friend WithEvents OptPrazdna As IStandardOption
    Friend WithEvents OptPruvodce As IStandardOption
    Friend WithEvents Label3 As ILabel
    Friend WithEvents Label4 As ILabel
    Friend WithEvents OptObjOdber_Neobjednane As IStandardOption
    Friend WithEvents OptObjOdber_Vsechny As IStandardOption
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As ILabel
    Friend WithEvents nm_Kurz As INumericEditor
    Public WithEvents lblSlevaProc As ILabel
    Friend WithEvents Objednavka_Dodavatel_Pruvodce_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents UltraTabPageControl9 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents chkRozdilovaObjednavka As IStandardCheckBox
    Friend WithEvents Panel6 As Panel
    Friend WithEvents UltraLabel7 As ILabel
    Public WithEvents UltraLabel1 As ILabel
    Public WithEvents UltraLabel2 As ILabel
    Public WithEvents UltraLabel3 As ILabel
#End Region

#Region " PRIVATE METHODS "
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

#End Region ' PRIVATE METHODS

End Class
