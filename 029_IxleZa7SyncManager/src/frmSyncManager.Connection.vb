' Drives the sync manager form's control states and its connection to the central sync server.
' SetTlacitka is the single place that recomputes which controls are enabled or visible, from bg,
' the option checkboxes, the supplier selection and the chosen profile, so handlers call it after
' any change. ConnectToSyncServer locks the UI and starts BGConnect. BGConnect_DoWork then tests
' the connection, verifies the user into iConnectResult and calls LoadLists, which needs that
' value. Failures come back as a message in e.Result and a negative iConnectResult, and status
' text reaches the form through BGConnect_ProgressChanged.
Imports Ixleza.Controls.TSaver
Imports Infragistics.Shared
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports Ixleza.Controls.UI
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports Ixleza.Classes
Imports Infragistics.Win.UltraWinListView
Imports Core.NETCore
Imports Core

Partial Public Class frmSyncManager
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Recomputes every dependent Enabled and Visible flag from current state instead of toggling
    ''' flags, so the result does not depend on the order in which handlers fired. Each nested block
    ''' disables its sub-options whenever the parent option is off.
    ''' </summary>
    Private Sub SetTlacitka()
        ' With no bg object, the buttons fall back to the idle layout, the same as when bg is not
        ' working.
        If Not bg Is Nothing Then
            If bg.IsWorking Then
                tbProfiles.Enabled = False
                btnStart.Enabled = False
                btnStart.Enabled = False
                ' Stop stays disabled once bg.CancelPending is set, so a cancel request cannot be
                ' sent a second time.
                If bg.CancelPending Then
                    btnStop.Enabled = False
                Else
                    btnStop.Enabled = True
                End If
            Else
                tbProfiles.Enabled = True
                btnStart.Enabled = True
                btnStart.Enabled = True
                btnStop.Enabled = False
            End If
        Else
            tbProfiles.Enabled = True
            btnStart.Enabled = True
            btnStart.Enabled = True
            btnStop.Enabled = False
        End If

        lstALLFilterBrands.Enabled = chkALLFilterBrands.Checked

        ' Sub-options of the primary supplier only apply when its price list is updated. Clearing
        ' chkPrimarniAktualizovatCenik greys them out but keeps their checked values.
        If chk_PrimarniDodavatel.Checked Then
            pnPrimarySupplier.Enabled = True
            If chkPrimarniAktualizovatCenik.Checked Then
                chkPrimarniResetCenik.Enabled = True
                chkPrimarniImportRealPrices.Enabled = True
                nmPrimarySupplierPercentAdd.Enabled = True
                chkPrimarniImportMinicross.Enabled = True
                chkPrimarniImportOnlyOnStock.Enabled = True
            Else
                chkPrimarniResetCenik.Enabled = False
                chkPrimarniImportRealPrices.Enabled = False
                nmPrimarySupplierPercentAdd.Enabled = False
                chkPrimarniImportMinicross.Enabled = False
                chkPrimarniImportOnlyOnStock.Enabled = False
            End If
        Else
            pnPrimarySupplier.Enabled = False
        End If


        ' Visibility here is independent of the enable logic above, so the control can be hidden
        ' while enabled, or shown while disabled.
        chkPrimarniImportRealPrices.Visible = chkPrimarySPD10.Checked
        chkPrimarniImportRealPricesLabel.Visible = chkPrimarySPD10.Checked

        If chkOmezitZnacky.Checked Then
            lstFilterBrands.Enabled = True
        Else
            lstFilterBrands.Enabled = False
        End If

        If chkOmezitDodavatele.Checked Then
            lstFilterSupplier.Enabled = True
        Else
            lstFilterSupplier.Enabled = False
        End If

        If chkPrimaryOmezitVyrobce.Checked Then
            lstPrimaryFilterBrands.Enabled = True
        Else
            lstPrimaryFilterBrands.Enabled = False
        End If

        ' The supplier toolbar tools are only touched once iLoaded is set.
        If iLoaded Then
            If lstDodavatele.SelectedItems.Count = 1 Then
                tbSuppliers.Tools("ConnectSupplier").SharedProps.Enabled = True
                ' Tag & "" turns a Nothing Tag into a string before Val. A Tag of 15 enables
                ' ManageSupplier, while a missing or non-numeric Tag gives 0 and disables it.
                ' ConnectSupplier only needs exactly one selected row.
                If Val(lstDodavatele.SelectedItems(0).Tag & "") > 0 Then
                    tbSuppliers.Tools("ManageSupplier").SharedProps.Enabled = True
                Else
                    tbSuppliers.Tools("ManageSupplier").SharedProps.Enabled = False
                End If
            Else
                tbSuppliers.Tools("ConnectSupplier").SharedProps.Enabled = False
                tbSuppliers.Tools("ManageSupplier").SharedProps.Enabled = False
            End If
        End If

        ' The tab control is enabled while at least one of the four sync options is checked.
        ' Clearing all four disables the whole tab set.
        If chkSynchronizovatSkupiny.Checked Or chkNahrady.Checked Or chkSyncImages.Checked Or chkSyncTecDocOther.Checked Then
            ITabControl1.Enabled = True
        Else
            ITabControl1.Enabled = False
        End If

        If chkSynchronizovatSkupiny.Checked Then
            chkSkupiny_Vytvorit.Enabled = True
            chkSkupiny_Aktualizovat.Enabled = True
            chkSkupiny_MOC.Enabled = True
            chkSkupiny_Identifikatory.Enabled = True
            chkSkupiny_RefCeny.Enabled = True
            If chkSkupiny_MOC.Checked Then
                chkSkupiny_PrepocetPC.Enabled = True
                chkSkupiny_PrepsatZamcene.Enabled = True
            Else
                chkSkupiny_PrepocetPC.Enabled = False
                chkSkupiny_PrepsatZamcene.Enabled = False
            End If
            If chkSkupiny_Identifikatory.Checked Then
                chkSkupiny_IdentifikatorySloucit.Enabled = True
                If chkSkupiny_IdentifikatorySloucit.Checked Then
                    nmSkupiny_IdentifikatorySloucitCislo.Enabled = True
                Else
                    nmSkupiny_IdentifikatorySloucitCislo.Enabled = False
                End If
            Else
                chkSkupiny_IdentifikatorySloucit.Enabled = False
                nmSkupiny_IdentifikatorySloucitCislo.Enabled = False
            End If
            If chkSkupiny_Aktualizovat.Checked Then
                chkSkupiny_PrepsatNazev.Enabled = True
                chkSkupiny_PrepsatNazev2.Enabled = True
            Else
                chkSkupiny_PrepsatNazev.Enabled = False
                chkSkupiny_PrepsatNazev2.Enabled = False
            End If
        Else

            chkSkupiny_Vytvorit.Enabled = False
            chkSkupiny_Aktualizovat.Enabled = False
            chkSkupiny_MOC.Enabled = False
            chkSkupiny_PrepocetPC.Enabled = False
            chkSkupiny_PrepsatZamcene.Enabled = False
            chkSkupiny_Identifikatory.Enabled = False
            chkSkupiny_IdentifikatorySloucit.Enabled = False
            nmSkupiny_IdentifikatorySloucitCislo.Enabled = False
            chkSkupiny_RefCeny.Enabled = False
            chkSkupiny_PrepsatNazev.Enabled = False
            chkSkupiny_PrepsatNazev2.Enabled = False

        End If

        If chkSkupiny_UniDily.Checked Then
            chkSkupiny_UniDily_Doplnit.Enabled = True
            chkSkupiny_UniDily_Nahradit.Enabled = True
        Else
            chkSkupiny_UniDily_Doplnit.Enabled = False
            chkSkupiny_UniDily_Nahradit.Enabled = False
        End If

        If chkSynchronizovatDodavatele.Checked Then
            pnDodavatele.Enabled = True
            chkDodavatele_Cenik.Enabled = True
            chkDodavatele_Prevodnik.Enabled = True
            chkDodavatele_Dostupnost.Enabled = True
            If Me.chkDodavatele_Cenik.Checked Then
                Me.chkDodavatele_Cenik_ResetOld.Enabled = True
            Else
                Me.chkDodavatele_Cenik_ResetOld.Enabled = False
            End If
        Else
            pnDodavatele.Enabled = False
            chkDodavatele_Cenik.Enabled = False
            chkDodavatele_Prevodnik.Enabled = False
            chkDodavatele_Dostupnost.Enabled = False
            Me.chkDodavatele_Cenik_ResetOld.Enabled = False
        End If


        ' With no profile selected, Delete and Edit keep whatever state they last had. A profile
        ' whose DataValue is -1 cannot be deleted or edited.
        If Not CType(tbProfiles.Tools("cboKonfigurace"), Infragistics.Win.UltraWinToolbars.ComboBoxTool).SelectedItem Is Nothing Then
            If CType(tbProfiles.Tools("cboKonfigurace"), Infragistics.Win.UltraWinToolbars.ComboBoxTool).SelectedItem.DataValue = -1 Then
                tbProfiles.Tools("Delete").SharedProps.Enabled = False
                tbProfiles.Tools("Edit").SharedProps.Enabled = False
            Else
                tbProfiles.Tools("Delete").SharedProps.Enabled = True
                tbProfiles.Tools("Edit").SharedProps.Enabled = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Blocks closing the form while bg reports work in progress, by setting e.Cancel after telling
    ''' the user.
    ''' </summary>
    Private Sub frmSyncConfig_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Not bg Is Nothing Then
            If bg.IsWorking Then
                MsgboxTranslated("Probíhá synchronizace. Nejprve zastavte synchronizaci.", MsgBoxStyle.Information)
                e.Cancel = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Switches to the first tab, refreshes control states, and then hides the button itself.
    ''' </summary>
    Private Sub btnConfig_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnConfig.Click
        UltraTabControl1.Tabs(0).Selected = True
        SetTlacitka()
        btnConfig.Visible = False
    End Sub

    Private Sub chkOmezitZnacky_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkOmezitZnacky.CheckedChanged
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Changes take effect only when the dialog returns OK. The new setting is stored, saved and
    ''' then used to reconnect, so a cancelled dialog leaves the current connection untouched.
    ''' </summary>
    Private Sub btnConnectionConfig_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnConnectionConfig.Click

        Dim fm As New frmConectionConfig(SyncMan.Configuration.ConnectionSetting)
        Dim r As DialogResult = fm.ShowDialog()
        If r = Windows.Forms.DialogResult.OK Then
            SyncMan.Configuration.ConnectionSetting = fm.Configuration
            SaveConfiguration(False)
            ConnectToSyncServer()
        End If
        fm.Dispose()

    End Sub

    ''' <summary>
    ''' Puts the form into a "connecting" state and starts BGConnect. The controls disabled here are
    ''' not re-enabled by this method. Any exception, including starting BGConnect while it is still
    ''' busy, goes to the error handler.
    ''' </summary>
    Private Sub ConnectToSyncServer()

        Try

            tbSyncOptions.Enabled = False
            pnControl.Enabled = False
            btnConnectionConfig.Enabled = False
            lblStateInfo.Text = TranslateObject("UNIMESSAGE", "ConfigureConnectionToSyncServer", "Probíhá konfigurace spojení s centrálním serverem....")
            imgState.Image = My.Resources.Resources.loading
            pnStateInfo.Appearance.BackColor = Color.White
            pnStateInfo.Appearance.BorderColor = Color.LightGray
            ' ReportProgress in DoWork throws unless WorkerReportsProgress is true, so it is set
            ' before the worker starts.
            BGConnect.WorkerReportsProgress = True
            BGConnect.RunWorkerAsync()
            tbProfiles.Enabled = False

        Catch ex As Exception
            UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub


    ''' <summary>
    ''' Runs on the BackgroundWorker thread, so it touches no controls and passes status through
    ''' ReportProgress. The result contract: e.Result holds an error message on failure and stays
    ''' unset on success. iConnectResult is -7 when the server is missing or unreachable, and -9
    ''' when verification or list loading throws. Otherwise it holds VerifyUser's value.
    ''' </summary>
    Private Sub BGConnect_DoWork(ByVal sender As Object, ByVal e As ComponentModel.DoWorkEventArgs) Handles BGConnect.DoWork

        Dim cm As New SqlClient.SqlCommand

        ' An empty server name fails at once without opening a connection. Database.Close is not
        ' reached on this path, because the command was never used.
        If SyncMan.Configuration.ConnectionSetting.Server.Length = 0 Then
            e.Result = TranslateObject("UNIMESSAGE", "NotConfiguredConnectionToCentralServer", "Není nastaveno připojení ke centrálnímu serveru.")
            iConnectResult = -7
            Exit Sub
        Else
            Try

                cm.CommandText = "SELECT GetDate() "
                cm.Connection = SyncMan.Configuration.ConnectionSetting.Connection
                ' A trivial query that only proves the server answers. Any connection or login
                ' error is caught and reported as the message.
                cm.ExecuteNonQuery()
            Catch ex As Exception
                e.Result = ex.Message.ToString
                iConnectResult = -7
                Exit Sub
            Finally
                ' Runs on the exit paths too, so the test command's connection is closed before
                ' verification starts.
                Database.Close(cm)
            End Try
        End If

        Try
            ' Its value is later bound as @ID_Customer in LoadLists, so LoadLists must only run
            ' after this succeeds.
            iConnectResult = SyncMan.VerifyUser()
        Catch ex As Exception
            e.Result = ex.Message.ToString
            iConnectResult = -9
            Exit Sub
        End Try

        Try
            BGConnect.ReportProgress(0, TranslateObject("UNIMESSAGE", "LoadingSyncConnectionConfiguration", "Probíhá konfigurace spojení s centrálním serverem...."))
            LoadLists()
        Catch ex As Exception
            e.Result = ex.Message.ToString
            iConnectResult = -9
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Opens two data readers and leaves them open in List_Brands and List_Suppliers. Exceptions
    ''' propagate to DoWork, which turns them into a -9 result.
    ''' </summary>
    Private Sub LoadLists()

        List_cm_Brands.Connection = SyncMan.Configuration.ConnectionSetting.Connection
        List_cm_Suppliers.Connection = SyncMan.Configuration.ConnectionSetting.Connection

        Try

            ' Returns each distinct TecDoc brand name once, read without taking shared locks
            ' (nolock).
            List_cm_Brands.CommandText = "SELECT Distinct TecDoc_BrandName as Vyrobce FROM SKLAD_Produkty with (nolock) "
            List_Brands = List_cm_Brands.ExecuteReader

            ' Lists goods suppliers with a positive ID that the customer is allowed to use, where
            ' ID_Typ is null or 0, ordered by name. The WHERE test on PovoleniDodavatele.ID not
            ' being null drops the unmatched rows of that LEFT JOIN, so it acts as an inner join,
            ' and Povoleno is always 1 in the results.
            List_cm_Suppliers.CommandText = "SELECT " & _
      "         SYSTEM_Kontakty.ID as ID ," & _
      "                        v_KONTAKTY_Nazev.Nazev," & _
      "                        SYSTEM_Kontakty.JeDodavatel_Zkratka ," & _
      "                        CASE WHEN PovoleniDodavatele.ID is null THEN 0 ELSE 1 END as Povoleno " & _
      " FROM             SYSTEM_Kontakty" & _
      "                        LEFT JOIN" & _
      "                        v_KONTAKTY_Nazev" & _
      "                        ON v_KONTAKTY_Nazev.ID=SYSTEM_Kontakty.ID" & _
      "                        LEFT JOIN" & _
      "                        (SELECT ID, ID_Supplier FROM SYSTEM_Kontakty_AllowSupplier with (nolock) WHERE ID_Customer=@ID_Customer AND isnull(ID_Typ,0)=0) PovoleniDodavatele" & _
      "                        ON PovoleniDodavatele.ID_Supplier=SYSTEM_Kontakty.ID WHERE " & _
      "         SYSTEM_Kontakty.JeDodavatel_Zbozi=1 AND" & _
      "                        SYSTEM_Kontakty.ID > 0 AND" & _
      "                        PovoleniDodavatele.ID is not null ORDER BY" & _
      "       v_KONTAKTY_Nazev.Nazev "
            ' Clearing first keeps repeated connects from adding a second @ID_Customer parameter
            ' to the reused command.
            List_cm_Suppliers.Parameters.Clear()
            List_cm_Suppliers.Parameters.AddWithValue("@ID_Customer", iConnectResult)
            List_Suppliers = List_cm_Suppliers.ExecuteReader

        Catch ex As Exception
            Throw ex
        Finally

        End Try

    End Sub

    ''' <summary>
    ''' Raised on the UI thread, so the label can be updated directly. Appending "" turns a Nothing
    ''' UserState into an empty text.
    ''' </summary>
    Private Sub BGConnect_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles BGConnect.ProgressChanged
        lblStateInfo.Text = e.UserState & ""
    End Sub

End Class
