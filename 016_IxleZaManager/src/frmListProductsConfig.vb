' Edits a supplier dialog layout settings object, mostly on/off flags for quantity, buy-price,
' sell-price and replacement columns plus one numeric replacement level. The constructor loads
' every setting into its checkbox or numeric box, then applies an access-right check that can
' force three buy-price and profit boxes off and lock them. The OnSaveForm handler copies every
' control back into the same settings object held in ic and then calls SaveConfiguration on it.
Imports Ixleza.Controls
Public Class frmListProductsConfig

    Public Sub New(ByVal c As Core.Settings.User.ConatactCenter.SupplierDialogLayoutConfiguration)
        ' InitializeComponent has to run first because it creates the controls that the
        ' assignments below set.
        Call InitializeComponent()
        ' The save handler writes into this same object, so edits go into the instance the caller
        ' passed in.
        ic = c
        Me.chkBase_MJSkladem.Checked = ic.BaseQty
        Me.chkBase_MJRezervace.Checked = ic.BaseQtyReserved
        Me.chkBase_MJDispozice.Checked = ic.BaseQtyAvailable
        Me.chkBase_DispozicePobocky.Checked = ic.BaseQtyAvailableBranch
        Me.chkBase_MJDispoziceDodavatel.Checked = ic.BaseQtyAvailableSupplier
        Me.chkBase_MJDispoziceDodavatelSlouceny.Checked = ic.BaseQtyAvailableSupplierConnected
        Me.chkBase_CasObjednavky.Checked = ic.BaseSupplierOrderTiem
        Me.chkNC_View.Checked = ic.BuyPriceView
        Me.chkNC_NakupniCena.Checked = ic.BuyPrice
        Me.chkNC_MarzekMOCCastka.Checked = ic.BuyPriceProfitEndPrice
        Me.chkNC_MarzekMOCProcenta.Checked = ic.BuyPriceProfitEndPricePercent
        Me.chkNC_MarzekPCCastka.Checked = ic.BuyPriceProfitCustomerPrice
        Me.chkPC_DPHSazba.Checked = ic.SellPriceVATValue
        Me.chkPC_Priplatky.Checked = ic.SellPriceCharges
        Me.chkPC_MOCBezDPH.Checked = ic.SellPriceEndPrice
        Me.chkPC_MOCsDPH.Checked = ic.SellPriceEndPriceIncVAT
        Me.chkPC_SlevaProcenta.Checked = ic.SellPriceDiscountPercent
        Me.chkPC_PCbezDPH.Checked = ic.SellPriceCustomerPrice
        Me.chkPC_PCsDPH.Checked = ic.SellPriceCustomerPriceIncVAT
        Me.chkNahrady_RefCenaBezDPH.Checked = ic.ReplacingBuyPrice
        Me.chkNahrady_MOCbezDPH.Checked = ic.ReplacingEndPrice
        Me.chkNahrady_MOCsDPH.Checked = ic.ReplacingEndPriceIncVAT
        Me.chkNahrady_MarzekMOC.Checked = ic.ReplacingEndPriceProfitPercent
        Me.chkNahrady_PCbezDPH.Checked = ic.ReplacingCustomerPrice
        Me.chkNahrady_PCsDPH.Checked = ic.ReplacingCustomerPriceIncVAT
        Me.chkNahrady_MarzekPC.Checked = ic.ReplacingCustomerPriceProfitPercent
        Me.chkNahrady_MJDispoziceDodavatel.Checked = ic.ReplacingQtyAvailableSupplier
        ' ReplacingLevels is the only setting shown in the numeric box and not in a checkbox. It
        ' is turned back into an Integer with CInt on save.
        Me.nmNahrady.Value = ic.ReplacingLevels
        Me.chkNahrady_JenSkladem.Checked = ic.ReplacingAvailableOnly

        ' The check runs after loading, so it overrides stored values. If the right is missing,
        ' chkNC_View, chkNahrady_MarzekMOC and chkNahrady_MarzekPC are forced unchecked and
        ' disabled, whatever the settings held.
        If Core.NETCore.Users.AccessRightManager.OveritOpravneni(7560, False) = False Then
            Me.chkNC_View.Checked = False
            Me.chkNC_View.Enabled = False
            Me.chkNC_View.Appearance.Image = My.Resources.lock_16
            Me.chkNahrady_MarzekMOC.Checked = False
            Me.chkNahrady_MarzekMOC.Enabled = False
            Me.chkNahrady_MarzekMOC.Appearance.Image = My.Resources.lock_16
            Me.chkNahrady_MarzekPC.Checked = False
            Me.chkNahrady_MarzekPC.Enabled = False
            Me.chkNahrady_MarzekPC.Appearance.Image = My.Resources.lock_16
            ' Only the tab header gets the lock icon; the other buy-price boxes on that tab stay
            ' usable.
            Me.ITabControl1.Tabs.Item("NakupCeny").Appearance.Image = My.Resources.lock_16
        Else
            ' When the right is granted, the three boxes are re-enabled and the tab icon is
            ' cleared, so neither depends on designer defaults.
            Me.chkNC_View.Enabled = True
            Me.chkNahrady_MarzekMOC.Enabled = True
            Me.chkNahrady_MarzekPC.Enabled = True
            Me.ITabControl1.Tabs.Item("NakupCeny").Appearance.Image = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Settings object shared between the constructor, which reads it, and the save handler, which
    ''' writes it.
    ''' </summary>
    Private ic As Core.Settings.User.ConatactCenter.SupplierDialogLayoutConfiguration

    ''' <summary>
    ''' The save handler reads the controls as they stand, including any that are locked. For
    ''' example, a user without the right whose stored BuyPriceView was True sees that box forced
    ''' off, and saving then stores False.
    ''' </summary>
    Private Sub frmListProductsConfig_OnSaveForm() Handles Me.OnSaveForm
        ic.BaseQty = Me.chkBase_MJSkladem.Checked
        ic.BaseQtyReserved = Me.chkBase_MJRezervace.Checked
        ic.BaseQtyAvailable = Me.chkBase_MJDispozice.Checked
        ic.BaseQtyAvailableBranch = Me.chkBase_DispozicePobocky.Checked
        ic.BaseQtyAvailableSupplier = Me.chkBase_MJDispoziceDodavatel.Checked
        ic.BaseQtyAvailableSupplierConnected = Me.chkBase_MJDispoziceDodavatelSlouceny.Checked
        ic.BaseSupplierOrderTiem = Me.chkBase_CasObjednavky.Checked
        ic.BuyPriceView = Me.chkNC_View.Checked
        ic.BuyPrice = Me.chkNC_NakupniCena.Checked
        ic.BuyPriceProfitEndPrice = Me.chkNC_MarzekMOCCastka.Checked
        ic.BuyPriceProfitEndPricePercent = Me.chkNC_MarzekMOCProcenta.Checked
        ic.BuyPriceProfitCustomerPrice = Me.chkNC_MarzekPCCastka.Checked
        ic.SellPriceVATValue = Me.chkPC_DPHSazba.Checked
        ic.SellPriceCharges = Me.chkPC_Priplatky.Checked
        ic.SellPriceEndPrice = Me.chkPC_MOCBezDPH.Checked
        ic.SellPriceEndPriceIncVAT = Me.chkPC_MOCsDPH.Checked
        ic.SellPriceDiscountPercent = Me.chkPC_SlevaProcenta.Checked
        ic.SellPriceCustomerPrice = Me.chkPC_PCbezDPH.Checked
        ic.SellPriceCustomerPriceIncVAT = Me.chkPC_PCsDPH.Checked
        ic.ReplacingEndPrice = Me.chkNahrady_MOCbezDPH.Checked
        ic.ReplacingEndPriceIncVAT = Me.chkNahrady_MOCsDPH.Checked
        ic.ReplacingEndPriceProfitPercent = Me.chkNahrady_MarzekMOC.Checked
        ic.ReplacingCustomerPrice = Me.chkNahrady_PCbezDPH.Checked
        ic.ReplacingCustomerPriceIncVAT = Me.chkNahrady_PCsDPH.Checked
        ic.ReplacingCustomerPriceProfitPercent = Me.chkNahrady_MarzekPC.Checked
        ' CInt rounds a fractional value to the nearest integer, with halves going to the even
        ' number, so 2.5 becomes 2.
        ic.ReplacingLevels = CInt(Me.nmNahrady.Value)
        ic.ReplacingAvailableOnly = Me.chkNahrady_JenSkladem.Checked
        ic.ReplacingBuyPrice = Me.chkNahrady_RefCenaBezDPH.Checked
        ic.ReplacingQtyAvailableSupplier = Me.chkNahrady_MJDispoziceDodavatel.Checked
        ' SaveConfiguration is called only after every property has been assigned, so the stored
        ' configuration gets the complete set of values.
        ic.SaveConfiguration()
    End Sub

End Class
