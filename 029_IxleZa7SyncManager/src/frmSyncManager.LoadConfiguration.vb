' Sets up the sync manager form and fills its controls from a stored configuration profile. The
' constructor creates a cancellable background LocalProcess, marks the form as loaded and calls
' SetTlacitka. On Load, the profile list is filled with the default profile, and the ID of the
' item selected in the toolbar combo is passed to LoadConfigurationAndConnect. That method reads
' an IxlezaSyncManagerConfiguration for the ID, copies its values into checkboxes, numeric
' editors, labels and option buttons, builds a new IxlezaSyncManager from it, connects, and
' finally calls SetTlacitka again.
Imports Ixleza.Controls, Core
Imports Infragistics.Shared
Imports Core.NETCore.Partneri
Imports System.Windows.Forms
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports Core.NETCore.ThreadProcessing
Imports Core.NETCore

Partial Public Class frmSyncManager
    Inherits Ixleza.Controls.IForm

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()
        ' The process returns a DataTable, is flagged Expensive, and takes its caption from
        ' TSaver.TranslateObject keyed by the form name and "UNIMESSAGE".
        bg = New Core.NETCore.ThreadProcessing.LocalProcess(String.Empty, 1000, LocalProcess.ResultTypes.DataTable, True, True,
            NETCore.ThreadProcessing.Enums.ProcessExpensiveLevels.Expensive, TSaver.TranslateObject(Me.Name.ToString, "UNIMESSAGE", "Centrální synchronizace"))
        bg.AllowCancel = True
        ' iLoaded is set to True before SetTlacitka runs, so any check of it inside that call
        ' already sees the form as loaded.
        iLoaded = True
        SetTlacitka()
        ' Add any initialization after the InitializeComponent() call.


    End Sub

    Private iLoaded As Boolean = False
    Private iConnectResult As Integer = -1

    ''' <summary>
    ''' Declared WithEvents, so handlers for bg, SyncMan and BGConnect attach to whatever instance
    ''' the field currently holds.
    ''' </summary>
    Private WithEvents bg As LocalProcess
    Private WithEvents SyncMan As IxlezaSyncManager
    Private WithEvents BGConnect As New BackgroundWorker
    Private List_cm_Brands As New SqlClient.SqlCommand
    Private List_cm_Suppliers As New SqlClient.SqlCommand
    Private iIsPopulatingList As Boolean = False
    Private IsPopulatingProfiles As Boolean = False
    Private Sub frmSyncConfig_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadProfiles(IDDefaultProfile)
        ' LoadProfiles must leave an item selected in "cboKonfigurace", because SelectedItem is
        ' cast to ValueListItem and its DataValue is read without a check. CInt then turns that
        ' DataValue into the profile ID.
        LoadConfigurationAndConnect(CInt(CType(CType(tbProfiles.Tools("cboKonfigurace"), Infragistics.Win.UltraWinToolbars.ComboBoxTool).SelectedItem, Infragistics.Win.ValueListItem).DataValue))
    End Sub
    Private Sub LoadConfigurationAndConnect(ByVal ID As Integer)

        ' Each call builds a fresh configuration for the given ID, so switching profiles reloads
        ' every control from that profile's values.
        Dim iConfig As New IxlezaSyncManagerConfiguration(ID)
        ' Centrální synchronizace - Sync skupin
        chkSynchronizovatSkupiny.Checked = iConfig.chkSynchronizovatSkupiny
        chkSkupiny_Vytvorit.Checked = iConfig.chkSkupiny_Vytvorit
        chkSkupiny_Aktualizovat.Checked = iConfig.chkSkupiny_Aktualizovat
        chkSkupiny_PrepsatNazev.Checked = iConfig.ReplaceName
        chkSkupiny_PrepsatNazev2.Checked = iConfig.ReplaceName2
        chkSkupiny_MOC.Checked = iConfig.chkSkupiny_MOC
        chkSkupiny_PrepocetPC.Checked = iConfig.chkSkupiny_PrepocetPC
        chkSkupiny_PrepsatZamcene.Checked = iConfig.chkSkupiny_PrepsatZamcene
        chkSkupiny_RefCeny.Checked = iConfig.SyncRefferencePrice
        chkSkupiny_Identifikatory.Checked = iConfig.chkSkupiny_Identifikatory
        chkSkupiny_IdentifikatorySloucit.Checked = iConfig.chkSkupiny_IdentifikatorySloucit
        nmSkupiny_IdentifikatorySloucitCislo.Value = iConfig.nmSkupiny_IdentifikatorySloucitCislo
        chkOmezitZnacky.Checked = iConfig.FilterBrandsEnabled

        chkOmezitDodavatele.Checked = iConfig.FilterSuppliersEnabled
        chkSyncNews.Checked = iConfig.ProductNewsInfo
        ' Centrální synchronizace - Sync produktů
        chkSyncBarCode.Checked = iConfig.SyncBarCode
        chkCleanBarCode.Checked = iConfig.ClearBarCode
        chkRemoveSpace.Checked = iConfig.RemoveSpaces


        chkSkupiny_UniDily.Checked = iConfig.chkSkupiny_UniDily
        chkSkupiny_UniDily_Doplnit.Checked = iConfig.chkSkupiny_UniDily_Doplnit
        chkSkupiny_UniDily_Nahradit.Checked = iConfig.chkSkupiny_UniDily_Nahradit
        ' Centrální synchronizace - Sync dodavatelů
        chkSynchronizovatDodavatele.Checked = iConfig.chkSynchronizovatDodavatele
        chkDodavatele_Prevodnik.Checked = iConfig.chkDodavatele_Prevodnik
        chkDodavatele_Cenik.Checked = iConfig.chkDodavatele_Cenik
        chkPouzeNulovatCenik.Checked = iConfig.chkDodavatele_CenikNulovat
        chkDodavatele_Cenik_ResetOld.Checked = iConfig.SupplierPriceListDelete
        chkDodavatele_Dostupnost.Checked = iConfig.chkDodavatele_Dostupnost
        ' Globální nastavení
        chkTabLock.Checked = iConfig.chkTabLock
        chkReindex.Checked = iConfig.chkReindex
        nmBatchSize.Value = iConfig.nmBatchSize
        ' Assigning a WithEvents field detaches the handlers from the previous SyncMan and
        ' attaches them to the new one, which holds this iConfig.
        SyncMan = New IxlezaSyncManager(iConfig)
        ' The connection is started only after SyncMan exists. The primary supplier and ALLST
        ' fields below are filled after this call returns.
        ConnectToSyncServer()
        chk_PrimarniDodavatel.Checked = iConfig.PrimarySupplierSync
        ' The label joins two Partner lookups on the same supplier ID. For example, an
        ' abbreviation "AB" and a name "Alpha" give "AB - Alpha".
        lblPrimarniDodavatel.Text = Partner.ZkratkaDodavatele(iConfig.PrimarySupplierID) & " - " & Partner.Nazev(iConfig.PrimarySupplierID)
        nmPrimarySupplierPercentAdd.Value = iConfig.PrimarySupplierPercentAdd
        chkPrimarniAktualizovatCenik.Checked = iConfig.PrimarySupplierSyncPrice
        chkPrimarniImportMinicross.Checked = iConfig.PrimarySupplierUpdateMinicross
        chkPrimarniResetCenik.Checked = iConfig.PrimarySupplierClearPrice
        chkPrimaryOmezitVyrobce.Checked = iConfig.PrimarySupplierFilterBrandsEnabled
        chkPrimarniImportRealPrices.Checked = iConfig.PrimarySupplierImportRealPrices
        chkPrimarniImportOnlyOnStock.Checked = iConfig.PrimarySupplierImportOnStock
        ' Fills cboPrimarySyncType and passes in the configured primary sync type.
        IxlezaSyncManagerUI.FillListOfSyncTypes(cboPrimarySyncType, iConfig.PrimarySupplierSyncType)
        chkPrimarniImportStavy.Checked = iConfig.PrimarySupplierSyncStockStates
        chkPrimarySPD10.Checked = iConfig.PrimarySupplier_UseSPD_1_0

        chkNahrady.Checked = iConfig.SyncReplacing
        chkSyncImages.Checked = iConfig.SyncImages
        chkSyncTecDocOther.Checked = iConfig.SyncTecDocOther
        chkSyncTecDocOtherTecDoc.Checked = iConfig.SyncTecDocOtherTecDoc
        chkSyncTecDocOtherLaximo.Checked = iConfig.SyncTecDocOtherLaximo
        ' Updating tlačítek to je celé
        optSyncTypeFull.Checked = IIf(SyncMan.Configuration.SyncType = IxlezaSyncManagerConfiguration.SyncTypes.fullDownload, True, False)
        optSyncTypeDifferential.Checked = IIf(SyncMan.Configuration.SyncType = IxlezaSyncManagerConfiguration.SyncTypes.Differential, True, False)
        '---------------------------
        chkALLSync.Checked = iConfig.ALLSTSync
        chkALLRewrite.Checked = iConfig.ALLSTRewriteExisting
        chkALLUpdateEndPrice.Checked = iConfig.ALLSTSyncEndPrice
        chkALLUpdateDiscount.Checked = iConfig.ALLSTUpdateDiscount

        ' The brand ID and brand group are written to the text boxes as they are, with no
        ' formatting.
        txtALLBrandID.Text = iConfig.ALLSTBrandID
        txtALLBrandGroup.Text = iConfig.ALLSTBrandGroup

        chkALLSyncTecDocOthers.Checked = iConfig.ALLSTSyncTecDocOthers
        chkALLSyncReplacing.Checked = iConfig.ALLSTSyncReplacing
        chkALLSyncStockState.Checked = iConfig.ALLSTSyncStockStates
        chkALLSyncStockStateOther.Checked = iConfig.ALLSTSyncStockStatesOther
        chkALLSyncStockStateDelete.Checked = iConfig.ALLSTSyncStockStatesDelete
        lblAllstardodavatel.Text = Partner.ZkratkaDodavatele(iConfig.ALLSTIDSupplier) & " - " & Partner.Nazev(iConfig.ALLSTIDSupplier)

        chkALLFilterBrands.Checked = iConfig.ALLFilterBrandsEnabled
        ' SetTlacitka is called again here so that it works from the fully populated controls of
        ' the newly loaded profile.
        SetTlacitka()
    End Sub
End Class
