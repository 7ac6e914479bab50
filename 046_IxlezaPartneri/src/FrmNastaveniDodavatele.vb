' Builds the settings form for one supplier partner. Each constructor runs the designer setup,
' stores the partner ID and titles the form with the partner's name. It then loads data through
' Nacist, shows the currency abbreviation in two labels and finally sets Loaded. The section
' constructor also picks the starting tab from a SupllierSection value and passes any exception to
' ErrorHandler. The ID-only constructor instead adds a non-dropdown custom menu named after the
' partner.
Imports Ixleza.Controls
Imports Core.NETCore
Imports Core.NETCore.UI
Imports Core.NETCore.Partneri
Imports Core.NETCore.Partneri.UI
Imports Core.NETCore.WorldRegions.Currency
Imports Core.NETCore.Technicke.Cenik
Imports Core.NETCore.Sklady
Imports Ixleza.Ares

Partial Public Class FrmNastaveniDodavatele
    Inherits IForm

    ''' <summary>
    ''' Stays False during construction and becomes True only as the last step of a constructor,
    ''' after Nacist and the label setup. A form built in design mode returns early and never sets
    ''' it.
    ''' </summary>
    Private Loaded As Boolean = False

#Region "Load"

    Friend WithEvents nmDodaniHodiny As Infragistics.Win.UltraWinEditors.UltraNumericEditor
    Friend WithEvents ILabel4 As Ixleza.Controls.ILabel
    Friend WithEvents chkPreferovany As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents CtlPriceListEP1 As ctlPriceListEP
    Friend WithEvents ICheckBox1 As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents IFormMainBar1 As Ixleza.Controls.IFormMainBar
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents CtlSupplierStatsPriceTrend1 As ctlSupplierStatsPriceTrend
    Friend WithEvents IFormNavigator1 As Ixleza.Controls.IFormNavigator
    Friend WithEvents UltraTabPageControl10 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl11 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraSplitter1 As Infragistics.Win.Misc.UltraSplitter
    Friend WithEvents CtlSuppplierStatsReclamation1 As ctlSuppplierStatsReclamation
    Friend WithEvents CtlSupplierStatsOrderFill1 As ctlSupplierStatsOrderFill
    Friend WithEvents chkHideWhsOnEshop As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents btnRegCEniky As Ixleza.Controls.IStandardButton
    Friend WithEvents UltraLabel9 As Ixleza.Controls.ILabel
    Friend WithEvents UltraLabel21 As Ixleza.Controls.ILabel
    Friend WithEvents txtZkratka_Eshop As Ixleza.Controls.ITextEditor
    Friend WithEvents chkSkrytKdyzNeni As Ixleza.Controls.IStandardCheckBox
    Friend WithEvents btnPrioritaDodavatele As Ixleza.Controls.IStandardButton
    Public Sub New(ByVal ID As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If Me.DesignMode Then Return

        ' ID is assigned first because the name lookups below read Me.ID.
        Me.ID = ID
        Dim mnu As New IFormMainBarCustomMenu()
        mnu.Key = "Dodavatel"
        mnu.IsDropDown = False
        mnu.Text = Partner.Nazev(Me.ID)
        IFormMainBar1.CustomMenus.Add(mnu)

        TextDescription = Partner.Nazev(Me.ID)
        Nacist()
        Me.lblMena1.Text = Currency.Zkratka
        Me.lblMena2.Text = Me.lblMena1.Text
        Loaded = True
    End Sub

    ''' <summary>
    ''' Unlike the ID-only constructor, this one adds no custom menu to IFormMainBar1.
    ''' </summary>
    Public Sub New(ByVal IDKontakt As Integer, ByVal Sekce As SupllierSection)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        If Me.DesignMode Then Return
        ' Everything after the design-mode check is guarded, so a failed load or an unknown tab
        ' key is reported instead of stopping construction.
        Try


            ID = IDKontakt

            TextDescription = Partner.Nazev(ID)


            Nacist()
            ' Maps each section to a tab key in tbDefault; for example, SupllierSection.EDI
            ' selects the tab keyed "EDI". A value with no matching Case leaves the default tab
            ' selected.
            Select Case Sekce
                Case SupllierSection.Základní
                    Me.tbDefault.Tabs("DF").Selected = True
                Case SupllierSection.Nástroje
                    Me.tbDefault.Tabs("TOOL").Selected = True
                Case SupllierSection.Ceník
                    Me.tbDefault.Tabs("PriceList").Selected = True
                Case SupllierSection.CenikOE
                    Me.tbDefault.Tabs("PriceListOE").Selected = True
                Case SupllierSection.Statistiky
                    Me.tbDefault.Tabs("SS").Selected = True
                Case SupllierSection.Množstevní_ceny
                    Me.tbDefault.Tabs("MC").Selected = True
                Case SupllierSection.Grafy_reakce_dodávek
                    Me.tbDefault.Tabs("DeliveryTimes").Selected = True
                Case SupllierSection.EDI
                    Me.tbDefault.Tabs("EDI").Selected = True
                Case SupllierSection.OtherSettings
                    Me.tbDefault.Tabs("OtherSet").Selected = True

                Case SupllierSection.PriceListEP
                    Me.tbDefault.Tabs("PriceListEP").Selected = True
            End Select

            'Zobrazení jednotky
            Me.lblMena1.Text = Currency.Zkratka
            ' Both labels show the same currency abbreviation.
            Me.lblMena2.Text = Me.lblMena1.Text
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)

        End Try

        ' This runs after the Try block, so Loaded becomes True even when loading raised an
        ' exception.
        Loaded = True
    End Sub
#End Region


    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer


End Class
