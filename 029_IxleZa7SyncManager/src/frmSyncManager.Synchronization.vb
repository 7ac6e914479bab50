' Form logic of the sync manager. ReadConfiguration copies every control into
' SyncMan.Configuration, which SaveConfiguration stores as a profile and btnStart_Click hands to
' the background worker. bg_DoWork runs SyncMan.Synchronize on the worker thread. Its
' AppendProtocol and SetProgress events are forwarded with BeginInvoke to AppendText and
' ShowProgress on the UI thread. JustDoWorkCompleted writes the closing line, and SetTlacitka is
' called after each start, stop and finish.
Imports Core
Imports Ixleza.Controls.TSaver
Imports Infragistics.Win.UltraWinListView

Partial Public Class frmSyncManager
    Inherits Ixleza.Controls.IForm

#Region "Ulozeni profilu"
    ''' <summary>
    ''' Prenese nastaveni z ovladacich prvku do SyncMan.Configuration (opak
    ''' LoadConfigurationAndConnect). Seznamy dodavatelu a znacek se prebiraji jen kdyz jsou
    ''' naplneny z centralniho serveru, jinak zustane ulozeny vyber.
    ''' </summary>
    Private Sub ReadConfiguration()
        ' Each control goes to exactly one configuration member; a control left out here is never
        ' saved or passed to the synchronisation.
        With SyncMan.Configuration
            .chkSynchronizovatSkupiny = chkSynchronizovatSkupiny.Checked
            .chkSkupiny_Vytvorit = chkSkupiny_Vytvorit.Checked
            .chkSkupiny_Aktualizovat = chkSkupiny_Aktualizovat.Checked
            .ReplaceName = chkSkupiny_PrepsatNazev.Checked
            .ReplaceName2 = chkSkupiny_PrepsatNazev2.Checked
            .chkSkupiny_MOC = chkSkupiny_MOC.Checked
            .chkSkupiny_PrepocetPC = chkSkupiny_PrepocetPC.Checked
            .chkSkupiny_PrepsatZamcene = chkSkupiny_PrepsatZamcene.Checked
            .SyncRefferencePrice = chkSkupiny_RefCeny.Checked
            .chkSkupiny_Identifikatory = chkSkupiny_Identifikatory.Checked
            .chkSkupiny_IdentifikatorySloucit = chkSkupiny_IdentifikatorySloucit.Checked
            ' Concatenating with "" and using Val turns an empty or null editor value into 0
            ' instead of throwing.
            .nmSkupiny_IdentifikatorySloucitCislo = CInt(Val(nmSkupiny_IdentifikatorySloucitCislo.Value & ""))
            .FilterBrandsEnabled = chkOmezitZnacky.Checked
            .FilterSuppliersEnabled = chkOmezitDodavatele.Checked
            .ProductNewsInfo = chkSyncNews.Checked
            .SyncBarCode = chkSyncBarCode.Checked
            .ClearBarCode = chkCleanBarCode.Checked
            .RemoveSpaces = chkRemoveSpace.Checked
            .chkSkupiny_UniDily = chkSkupiny_UniDily.Checked
            .chkSkupiny_UniDily_Doplnit = chkSkupiny_UniDily_Doplnit.Checked
            .chkSkupiny_UniDily_Nahradit = chkSkupiny_UniDily_Nahradit.Checked
            .chkSynchronizovatDodavatele = chkSynchronizovatDodavatele.Checked
            .chkDodavatele_Prevodnik = chkDodavatele_Prevodnik.Checked
            .chkDodavatele_Cenik = chkDodavatele_Cenik.Checked
            .chkDodavatele_CenikNulovat = chkPouzeNulovatCenik.Checked
            .SupplierPriceListDelete = chkDodavatele_Cenik_ResetOld.Checked
            .chkDodavatele_Dostupnost = chkDodavatele_Dostupnost.Checked
            .chkTabLock = chkTabLock.Checked
            .chkReindex = chkReindex.Checked
            ' Same conversion: an empty batch size is stored as 0.
            .nmBatchSize = CInt(Val(nmBatchSize.Value & ""))
            .PrimarySupplierSync = chk_PrimarniDodavatel.Checked
            ' Kept as a Double so the percentage keeps any decimal places.
            .PrimarySupplierPercentAdd = Val(nmPrimarySupplierPercentAdd.Value & "")
            .PrimarySupplierSyncPrice = chkPrimarniAktualizovatCenik.Checked
            .PrimarySupplierUpdateMinicross = chkPrimarniImportMinicross.Checked
            .PrimarySupplierClearPrice = chkPrimarniResetCenik.Checked
            .PrimarySupplierFilterBrandsEnabled = chkPrimaryOmezitVyrobce.Checked
            .PrimarySupplierImportRealPrices = chkPrimarniImportRealPrices.Checked
            .PrimarySupplierImportOnStock = chkPrimarniImportOnlyOnStock.Checked
            ' The combo's value is the sync type as a number; no selection is stored as 0.
            .PrimarySupplierSyncType = CInt(Val(cboPrimarySyncType.Value & ""))
            .PrimarySupplierSyncStockStates = chkPrimarniImportStavy.Checked
            .PrimarySupplier_UseSPD_1_0 = chkPrimarySPD10.Checked
            .SyncReplacing = chkNahrady.Checked
            .SyncImages = chkSyncImages.Checked
            .SyncTecDocOther = chkSyncTecDocOther.Checked
            .SyncTecDocOtherTecDoc = chkSyncTecDocOtherTecDoc.Checked
            .SyncTecDocOtherLaximo = chkSyncTecDocOtherLaximo.Checked
            ' Anything other than the differential option, including neither option being checked,
            ' is stored as full download.
            .SyncType = IIf(optSyncTypeDifferential.Checked, IxlezaSyncManagerConfiguration.SyncTypes.Differential, IxlezaSyncManagerConfiguration.SyncTypes.fullDownload)
            .ALLSTSync = chkALLSync.Checked
            .ALLSTRewriteExisting = chkALLRewrite.Checked
            .ALLSTSyncEndPrice = chkALLUpdateEndPrice.Checked
            .ALLSTUpdateDiscount = chkALLUpdateDiscount.Checked
            .ALLSTBrandID = txtALLBrandID.Text
            .ALLSTBrandGroup = txtALLBrandGroup.Text
            .ALLSTSyncTecDocOthers = chkALLSyncTecDocOthers.Checked
            .ALLSTSyncReplacing = chkALLSyncReplacing.Checked
            .ALLSTSyncStockStates = chkALLSyncStockState.Checked
            .ALLSTSyncStockStatesOther = chkALLSyncStockStateOther.Checked
            .ALLSTSyncStockStatesDelete = chkALLSyncStockStateDelete.Checked
            .ALLFilterBrandsEnabled = chkALLFilterBrands.Checked

            ' Only the count of lstFilterBrands is checked, yet all three brand lists are taken
            ' over together when it has items; otherwise the three stored lists stay as they were.
            If lstFilterBrands.Items.Count > 0 Then
                .FilterBrands = CheckedValues(lstFilterBrands)
                .ALLFilterBrands = CheckedValues(lstALLFilterBrands)
                .PrimarySupplierFilterBrands = CheckedValues(lstPrimaryFilterBrands)
            End If
            If lstDodavatele.Items.Count > 0 Then
                ' Rebuilt from scratch: the item key is the central ID, the Tag is the local ID (0
                ' when empty), and the check state is Selected; a non-numeric key makes CInt
                ' throw, which SaveConfiguration then reports.
                .Suppliers.Clear()
                For Each Item As UltraListViewItem In lstDodavatele.Items
                    .Suppliers.Add(New IxlezaSyncManagerConfiguration.SupplierConfig With {.IDOnCentral = CInt(Item.Key), .IDOnLocal = CInt(Val(Item.Tag & "")), .Selected = (Item.CheckState = CheckState.Checked)})
                Next
                ' Also guarded by the count of lstDodavatele, so an unfilled supplier list leaves
                ' both the suppliers and the supplier filter as they were.
                .FilterSuppliers.Clear()
                For Each Item As UltraListViewItem In lstFilterSupplier.Items
                    If Item.CheckState = CheckState.Checked Then .FilterSuppliers.Add(CInt(Item.Key))
                Next
            End If
        End With
    End Sub

    ''' <summary>
    ''' Returns the Value text of the checked items in list order; the list is empty when nothing is
    ''' checked.
    ''' </summary>
    Private Function CheckedValues(ByVal lst As UltraListView) As List(Of String)
        Dim l As New List(Of String)
        For Each Item As UltraListViewItem In lst.Items
            If Item.CheckState = CheckState.Checked Then l.Add(Item.Value & "")
        Next
        Return l
    End Function

    ''' <summary>
    ''' Ulozi aktualni profil; SaveAs se nejdriv zepta na nazev a popis noveho profilu.
    ''' </summary>
    Private Sub SaveConfiguration(ByVal SaveAs As Boolean)
        Try
            ' Read before the dialog, so frmEditConfiguration works with the current control
            ' values.
            ReadConfiguration()
            If SaveAs Then
                ' On cancel nothing is saved, but Configuration in memory already holds the
                ' control values.
                If New frmEditConfiguration(SyncMan.Configuration).ShowDialog <> DialogResult.OK Then Exit Sub
            End If
            SyncMan.Configuration.Save(SaveAs)
            ' Only a new profile changes the profile list; it is reloaded with the new profile's
            ' ID.
            If SaveAs Then LoadProfiles(SyncMan.Configuration.ID)
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
#End Region

#Region "Synchronizace"
    ''' <summary>
    ''' Spusti synchronizaci podle nastaveni na formulari; prubeh jde na zalozku s vysledky.
    ''' </summary>
    Private Sub btnStart_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnStart.Click
        ' A second click while the worker is running is ignored.
        If bg.IsWorking Then Exit Sub
        ' Taken before the worker starts, so the synchronisation sees the form's current settings.
        ReadConfiguration()
        txtResults.Text = ""
        ' Moves to the results tab, where the protocol and progress are shown.
        UltraTabControl1.Tabs(1).Selected = True
        btnConfig.Visible = True
        bg.Start()
        SetTlacitka()
    End Sub

    Private Sub btnStop_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnStop.Click
        bg.Cancel()
        SetTlacitka()
    End Sub

    Private Sub bg_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bg.DoWork
        ' Runs on the worker thread; Synchronize's return value becomes the Result passed to the
        ' completion handler.
        e.Result = SyncMan.Synchronize(bg)
    End Sub

    ''' <summary>
    ''' The result is shown as the number of processed records unless the run was cancelled.
    ''' </summary>
    Private Sub bg_JustDoWorkCompleted(ByVal Result As Object, ByVal Canceled As Boolean) Handles bg.JustDoWorkCompleted
        If Canceled Then
            AppendText(TranslateObject("UNIMESSAGE", "SyncCanceled", "Synchronizace byla zastavena."))
        Else
            AppendText(TranslateObject("UNIMESSAGE", "SyncFinished", "Synchronizace dokončena, zpracováno záznamů: ") & Result)
        End If
        SetTlacitka()
    End Sub

    Private Sub SyncMan_AppendProtocol(ByVal Text As String) Handles SyncMan.AppendProtocol
        ' These events can arrive from the worker thread; BeginInvoke posts the update to the UI
        ' thread without blocking the worker, and the lines keep the order in which they were
        ' posted.
        If InvokeRequired Then
            BeginInvoke(New AppendProtocol_CallBack(AddressOf AppendText), Text)
        Else
            AppendText(Text)
        End If
    End Sub

    Private Sub AppendText(ByVal Text As String)
        ' Rebuilds the whole string on each line, so every protocol line costs more as the log
        ' grows.
        txtResults.Text &= Text & vbCrLf
    End Sub

    Private Sub SyncMan_SetProgress(ByVal TotalSteps As Integer, ByVal TotalStepsIndex As Integer, ByVal TotalStepsText As String, ByVal StepMax As Integer, ByVal StepValue As Integer, ByVal StepText As String) Handles SyncMan.SetProgress
        If InvokeRequired Then
            BeginInvoke(New SetProgress_CallBack(AddressOf ShowProgress), TotalSteps, TotalStepsIndex, TotalStepsText, StepMax, StepValue, StepText)
        Else
            ShowProgress(TotalSteps, TotalStepsIndex, TotalStepsText, StepMax, StepValue, StepText)
        End If
    End Sub

    Private Sub ShowProgress(ByVal TotalSteps As Integer, ByVal TotalStepsIndex As Integer, ByVal TotalStepsText As String, ByVal StepMax As Integer, ByVal StepValue As Integer, ByVal StepText As String)
        ' At least 1, so a zero or negative step count still gives a valid maximum; the value is
        ' capped at the maximum, e.g. StepValue 150 with StepMax 100 shows 100.
        UPGTotal.Maximum = Math.Max(1, TotalSteps)
        UPGTotal.Value = Math.Min(TotalStepsIndex, UPGTotal.Maximum)
        lblTotatlStepsText.Text = TotalStepsText
        UPGCurrent.Maximum = Math.Max(1, StepMax)
        UPGCurrent.Value = Math.Min(StepValue, UPGCurrent.Maximum)
        lblCurrentStepText.Text = StepText
    End Sub
#End Region

End Class
