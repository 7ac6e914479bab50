' Handles the end of the background connect and the actions that follow it. The value in
' iConnectResult picks a coloured status message, and any value not listed as a failure fills the
' brand and supplier lists from the readers List_Brands and List_Suppliers, ticking entries from
' SyncMan.Configuration. Each supplier item is keyed by its central ID and keeps the local partner
' ID in Tag. The toolbar and check handlers read that Tag, so only suppliers linked to a local
' partner can stay ticked. The flags iLoaded and iIsPopulatingList keep changes made in code from
' starting prompts or button refreshes.
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinListView
Imports Core.IxlezaSyncManagerConfiguration
Imports Ixleza.Controls.TSaver
Imports Ixleza.Controls.UI
Imports Core.NETCore
Imports Core.NETCore.Partneri

Partial Public Class frmSyncManager
    Inherits Ixleza.Controls.IForm


    Private Sub BGConnect_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BGConnect.RunWorkerCompleted
        ' The connection button (in the control panel) and the profiles come back for every
        ' result, so a failed connect can be configured again. The option tabs and Start are
        ' enabled only on the success and load-error paths.
        btnConnectionConfig.Enabled = True
        pnControl.Enabled = True
        tbProfiles.Enabled = True
        ' SetTlacitka runs before Start is forced off, so on the failure codes Start stays
        ' disabled whatever SetTlacitka set.
        SetTlacitka()
        btnStart.Enabled = False
        ' Only -1, -2, -3, -4, -7 and -9 are failures. Any other value, including 0 or an unlisted
        ' negative such as -5, goes to Case Else and is treated as a connection.
        Select Case iConnectResult
            Case -1
                ' Each translated message is built by TranslateObject from a key and a Czech
                ' default text. Codes -1 and -2 also show the login from the connection settings.
                lblStateInfo.Text = TranslateObject("UNIMESSAGE", "SyncUser", "Uživatel: ") & SyncMan.Configuration.ConnectionSetting.SyncServerLogin & " " & TranslateObject("UNIMESSAGE", "SyncNotRegisteredInCentralServer", "není v centrálním serveru registrován.")
                imgState.Image = My.Resources.Warning_32
                pnStateInfo.Appearance.BackColor = Color.Cornsilk
                pnStateInfo.Appearance.BorderColor = Color.Gold
            Case -2
                lblStateInfo.Text = TranslateObject("UNIMESSAGE", "SyncUser", "Uživatel: ") & SyncMan.Configuration.ConnectionSetting.SyncServerLogin & " " & TranslateObject("UNIMESSAGE", "SyncNotAllowedInCentralServer", "nemá v centrálním serveru povolenu centrální synchronizaci")
                imgState.Image = My.Resources.Warning_32
                pnStateInfo.Appearance.BackColor = Color.Cornsilk
                pnStateInfo.Appearance.BorderColor = Color.Gold
            Case -3
                lblStateInfo.Text = TranslateObject("UNIMESSAGE", "SyncNotSetLoginInfo", "Není zadáno jméno uživatele pro přihlášení k centrálnímu serveru.")
                imgState.Image = My.Resources.Warning_32
                pnStateInfo.Appearance.BackColor = Color.Cornsilk
                pnStateInfo.Appearance.BorderColor = Color.Gold
            Case -4
                lblStateInfo.Text = TranslateObject("UNIMESSAGE", "SyncNotSetLoginPWD", "Není zadáno heslo uživatele pro přihlášení k centrálnímu serveru.")
                imgState.Image = My.Resources.Warning_32
                pnStateInfo.Appearance.BackColor = Color.Cornsilk
                pnStateInfo.Appearance.BorderColor = Color.Gold
            Case -7
                ' Messages -7 and -9 are not translated. They append e.Result as text, so whatever
                ' the worker returned is shown after the prefix.
                lblStateInfo.Text = "Nelze se připojit k serveru: " & SyncMan.Configuration.ConnectionSetting.Server & "." & vbNewLine & " Error: " & e.Result & ""
                imgState.Image = My.Resources.Warning_32
                pnStateInfo.Appearance.BackColor = Color.Cornsilk
                pnStateInfo.Appearance.BorderColor = Color.Gold
            Case -9
                lblStateInfo.Text = "Jiná chyba: " & vbNewLine & " " & e.Result & ""
                imgState.Image = My.Resources.Warning_32
                pnStateInfo.Appearance.BackColor = Color.Cornsilk
                pnStateInfo.Appearance.BorderColor = Color.Gold
            Case Else
                Try
                    ' While this flag is True, lstDodavatele_ItemCheckStateChanging returns at
                    ' once. Ticks set from the saved configuration below therefore never open the
                    ' "assign supplier" prompt.
                    iIsPopulatingList = True

                    'Načtení značek dodavatelů
                    If Not List_Brands Is Nothing Then
                        ' The three brand lists get the same setup: cleared, check boxes on and no
                        ' image space.
                        lstFilterBrands.Items.Clear()
                        lstFilterBrands.ViewSettingsDetails.CheckBoxStyle = CheckBoxStyle.CheckBox
                        lstFilterBrands.ViewSettingsDetails.ImageSize = Drawing.Size.Empty
                        lstALLFilterBrands.Items.Clear()
                        lstALLFilterBrands.ViewSettingsDetails.CheckBoxStyle = CheckBoxStyle.CheckBox
                        lstALLFilterBrands.ViewSettingsDetails.ImageSize = Drawing.Size.Empty

                        lstPrimaryFilterBrands.Items.Clear()
                        lstPrimaryFilterBrands.ViewSettingsDetails.CheckBoxStyle = CheckBoxStyle.CheckBox
                        lstPrimaryFilterBrands.ViewSettingsDetails.ImageSize = Drawing.Size.Empty

                        While List_Brands.Read
                            ' Appending "" turns a null field into text before trimming, so rows
                            ' with a blank or missing Vyrobce add nothing to any list.
                            If Trim(List_Brands("Vyrobce") & "").Length > 0 Then
                                ' The item key is the trimmed name, and Exists checks that key, so
                                ' repeated rows add one item. For example, "ABC " and "ABC" both
                                ' become the key "ABC".
                                If Not lstFilterBrands.Items.Exists(Trim(List_Brands("Vyrobce") & "")) Then
                                    Dim li As UltraListViewItem = New UltraListViewItem(Trim(List_Brands("Vyrobce") & ""))
                                    lstFilterBrands.Items.Add(li)
                                    li.Value = Trim(List_Brands("Vyrobce") & "")
                                    ' The item is ticked when its value equals any entry in
                                    ' FilterBrands. Configuration entries that match no row from
                                    ' the server are simply not shown.
                                    For Each Item As String In SyncMan.Configuration.FilterBrands
                                        If li.Value = Item Then
                                            li.CheckState = CheckState.Checked
                                        End If
                                    Next
                                End If

                                ' This repeats the same step for the second list against
                                ' ALLFilterBrands. Each list removes duplicates on its own, so all
                                ' three end with the same names but their own ticks.
                                If Not lstALLFilterBrands.Items.Exists(Trim(List_Brands("Vyrobce") & "")) Then
                                    Dim li As UltraListViewItem = New UltraListViewItem(Trim(List_Brands("Vyrobce") & ""))
                                    lstALLFilterBrands.Items.Add(li)
                                    li.Value = Trim(List_Brands("Vyrobce") & "")
                                    For Each Item As String In SyncMan.Configuration.ALLFilterBrands
                                        If li.Value = Item Then
                                            li.CheckState = CheckState.Checked
                                        End If
                                    Next
                                End If

                                ' The third list takes its ticks from PrimarySupplierFilterBrands.
                                If Not lstPrimaryFilterBrands.Items.Exists(Trim(List_Brands("Vyrobce") & "")) Then
                                    Dim li As UltraListViewItem = New UltraListViewItem(Trim(List_Brands("Vyrobce") & ""))
                                    lstPrimaryFilterBrands.Items.Add(li)
                                    li.Value = Trim(List_Brands("Vyrobce") & "")
                                    For Each Item As String In SyncMan.Configuration.PrimarySupplierFilterBrands
                                        If li.Value = Item Then
                                            li.CheckState = CheckState.Checked
                                        End If
                                    Next
                                End If
                            End If
                        End While
                        ' The reader is closed only after every row has been read. The command is
                        ' closed on the next line, whether or not a reader existed.
                        List_Brands.Close()
                    End If
                    Database.Close(List_cm_Brands)

                    'Načtení dodavatelů
                    If Not List_Suppliers Is Nothing Then
                        ' Two supplier lists are filled from one pass over List_Suppliers.
                        ' lstDodavatele holds the links to local partners, and lstFilterSupplier
                        ' holds only the filter ticks.
                        lstDodavatele.Items.Clear()
                        lstDodavatele.ViewSettingsDetails.CheckBoxStyle = CheckBoxStyle.CheckBox
                        lstDodavatele.ViewSettingsDetails.ImageSize = Drawing.Size.Empty

                        lstFilterSupplier.Items.Clear()
                        lstFilterSupplier.ViewSettingsDetails.CheckBoxStyle = CheckBoxStyle.CheckBox
                        lstFilterSupplier.ViewSettingsDetails.ImageSize = Drawing.Size.Empty
                        While List_Suppliers.Read
                            ' Rows without a JeDodavatel_Zkratka value are left out of both lists.
                            If Trim(List_Suppliers("JeDodavatel_Zkratka") & "").Length > 0 Then
                                ' Val turns the ID into a number before it becomes the key, so
                                ' "12" gives key "12". A non-numeric ID gives "0".
                                Dim li As UltraListViewItem = New UltraListViewItem(CStr(Val(List_Suppliers("ID") & "")))
                                lstDodavatele.Items.Add(li)
                                li.Value = Trim(List_Suppliers("Nazev") & "")
                                li.SubItems("Zkratka").Value = Trim(List_Suppliers("JeDodavatel_Zkratka") & "")
                                li.SubItems("ID").Value = Val(List_Suppliers("ID") & "")
                                ' Every item starts as unassigned, with a warning icon and Tag -1,
                                ' until a matching supplier config says otherwise.
                                li.SubItems("Stav").Value = TranslateObject("UNIMESSAGE", "SyncNotAttached", "<nepřiřazeno>")
                                li.SubItems("Stav").Appearance.Image = My.Resources.Warning_16
                                li.Tag = -1
                                ' Every config whose IDOnCentral matches is applied in turn, so
                                ' the last match wins. Example: IDOnCentral 12, IDOnLocal 0,
                                ' Selected True gives Tag 0 and a tick, but the status stays
                                ' unassigned because 0 is not above 0.
                                For Each sc As SupplierConfig In SyncMan.Configuration.Suppliers
                                    If sc.IDOnCentral = Val(List_Suppliers("ID") & "") Then
                                        li.Tag = sc.IDOnLocal
                                        li.CheckState = IIf(sc.Selected, CheckState.Checked, CheckState.Unchecked)
                                        If sc.IDOnLocal > 0 Then
                                            li.SubItems("Stav").Value = Partner.Nazev(sc.IDOnLocal)
                                            li.SubItems("Stav").Appearance.Image = My.Resources.ok_16_2
                                        End If
                                    End If
                                Next

                                ' Every listed supplier gets a filter item, whether or not it is
                                ' linked to a local partner.
                                Dim lis As UltraListViewItem = New UltraListViewItem(CStr(Val(List_Suppliers("ID") & "")))
                                lstFilterSupplier.Items.Add(lis)
                                lis.Value = Trim(List_Suppliers("Nazev") & "")
                                lis.SubItems("Zkratka").Value = Trim(List_Suppliers("JeDodavatel_Zkratka") & "")
                                ' The key is turned back into an integer and looked up in
                                ' FilterSuppliers. Key "12" is ticked only if 12 is in that
                                ' collection.
                                lis.CheckState = IIf(SyncMan.Configuration.FilterSuppliers.Contains(CInt(lis.Key)), CheckState.Checked, CheckState.Unchecked)
                            End If
                        End While
                        List_Suppliers.Close()
                    End If
                    Database.Close(List_cm_Suppliers)

                Catch ex As Exception
                    ' On a loading error the panel turns red but the options and Start are still
                    ' enabled. Exit Sub skips the connected status, and the Finally block still
                    ' runs first.
                    If Not List_Brands Is Nothing Then List_Brands.Close()
                    ' On error both readers and both commands are closed, whichever stage failed.
                    Database.Close(List_cm_Brands)
                    If Not List_Suppliers Is Nothing Then List_Suppliers.Close()
                    Database.Close(List_cm_Suppliers)
                    lblStateInfo.Text = "Error: " & ex.Message.ToString
                    imgState.Image = My.Resources.Database_Online_32
                    pnStateInfo.Appearance.BackColor = Color.LavenderBlush
                    pnStateInfo.Appearance.BorderColor = Color.Crimson
                    tbSyncOptions.Enabled = True
                    SetTlacitka()
                    Exit Sub
                Finally
                    ' This runs on both the success path and the Exit Sub path, so the check
                    ' handler works normally afterwards.
                    iIsPopulatingList = False
                End Try

                ' The connected status is shown only after both lists loaded without an exception.
                lblStateInfo.Text = TranslateObject("UNIMESSAGE", "SyncConnectedToServer", "Připojeno k serveru:") & SyncMan.Configuration.ConnectionSetting.Server & " "
                imgState.Image = My.Resources.Database_Online_32
                pnStateInfo.Appearance.BackColor = Color.Honeydew
                pnStateInfo.Appearance.BorderColor = Color.LawnGreen
                tbSyncOptions.Enabled = True
                pnControl.Enabled = True
                SetTlacitka()
        End Select

    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles tbSuppliers.ToolClick
        Select Case e.Tool.Key
            Case "ConnectSupplier"
                ' The key of the first selected item is the central supplier ID used to find the
                ' item again in ConnectSupplier.
                ConnectSupplier(CInt(lstDodavatele.SelectedItems(0).Key))
            Case "SelectAll"
                For Each Item As UltraListViewItem In lstDodavatele.Items
                    ' Only items with a positive Tag (a linked local partner) are ticked. Val(Tag
                    ' & "") reads a missing Tag as 0, so unlinked items are skipped.
                    If Val(Item.Tag & "") > 0 Then
                        Item.CheckState = CheckState.Checked
                    End If
                Next
            Case "DeselectAll"
                ' Unticking also skips unlinked items, so their state is left as loaded.
                For Each Item As UltraListViewItem In lstDodavatele.Items
                    If Val(Item.Tag & "") > 0 Then
                        Item.CheckState = CheckState.Unchecked
                    End If
                Next
            Case "ManageSupplier"
                ' Supplier settings open only for a linked partner, using the local ID kept in
                ' Tag.
                If Val(lstDodavatele.SelectedItems(0).Tag & "") > 0 Then
                    Partner.GetNew.ShowSetting_Supplier(CInt(Val(lstDodavatele.SelectedItems(0).Tag & "")))
                End If
        End Select
        ' Buttons are refreshed after any tool once the form has loaded, since the ticks and the
        ' selection may have changed.
        If iLoaded Then SetTlacitka()
    End Sub

    ''' <summary>
    ''' Partner.GetNew.List() returns a local partner ID, and only a positive value counts as a
    ''' choice. On success the item keyed by the central ID gets the partner name, the OK icon and
    ''' the new Tag. The return value lets the check handler cancel a tick when nothing was chosen.
    ''' </summary>
    Private Function ConnectSupplier(ByVal CentralServerSupplierID As Integer) As Boolean

        Dim NewID As Integer = Partner.GetNew.List()
        If (NewID > 0) Then
            lstDodavatele.Items(CentralServerSupplierID.ToString).SubItems("Stav").Value = Partner.Nazev(NewID)
            lstDodavatele.Items(CentralServerSupplierID.ToString).SubItems("Stav").Appearance.Image = My.Resources.ok_16_2
            lstDodavatele.Items(CentralServerSupplierID.ToString).Tag = NewID
            Return True
        Else
            Return False
        End If

    End Function

    Private Sub lstDodavatele_ItemCheckStateChanging(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinListView.ItemCheckStateChangingEventArgs) Handles lstDodavatele.ItemCheckStateChanging
        ' Check changes are ignored until the form is loaded and while lists are being filled in
        ' code.
        If Not iLoaded Then Exit Sub
        If iIsPopulatingList Then Exit Sub
        ' Only ticking an unlinked item (Tag below 1) needs action. Unticking, or ticking a linked
        ' item, goes ahead unchanged.
        If e.NewValue = CheckState.Checked And Val(e.Item.Tag & "") < 1 Then
            ' The flag is set for the time of the prompt, so any check change raised while it is
            ' open is not handled a second time.
            iIsPopulatingList = True
            ' Example: the item has Tag -1, the user answers Yes and picks partner 57. Tag becomes
            ' 57 and the tick stays. Answering No, or picking nothing, cancels the tick.
            If MsgboxTranslated("Není přiřazen dodavatel. Chcete nejdříve přiřadit dodavatele?", MsgBoxStyle.YesNo, Nothing, "") = vbYes Then
                ' The item is selected first, so the supplier buttons work on the item being
                ' linked.
                lstDodavatele.SelectedItems.Add(e.Item)
                If Not ConnectSupplier(CInt(e.Item.Key)) Then e.Cancel = True
            Else
                e.Cancel = True
            End If
            iIsPopulatingList = False
        End If
    End Sub

    Private Sub lstDodavatele_ItemSelectionChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinListView.ItemSelectionChangedEventArgs) Handles lstDodavatele.ItemSelectionChanged
        ' Both the changing and the changed selection events refresh the buttons.
        If iLoaded Then SetTlacitka()
    End Sub

    Private Sub lstDodavatele_ItemSelectionChanging(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinListView.ItemSelectionChangingEventArgs) Handles lstDodavatele.ItemSelectionChanging
        If iLoaded Then SetTlacitka()
    End Sub

    ''' <summary>
    ''' Each option checkbox handler from here down refreshes the buttons only once iLoaded is True,
    ''' so values set while the form loads do not call SetTlacitka.
    ''' </summary>
    Private Sub chkImportovatSkupiny_CheckedChanged(sender As Object, e As EventArgs) Handles chkSynchronizovatSkupiny.CheckedChanged
        If iLoaded Then SetTlacitka()
    End Sub

    Private Sub chkPrepsatZamcene_CheckedChanged(sender As Object, e As EventArgs) Handles chkSkupiny_PrepsatZamcene.CheckedChanged
        If iLoaded Then SetTlacitka()
    End Sub

    Private Sub chkUpdateMOC_CheckedChanged(sender As Object, e As EventArgs) Handles chkSkupiny_MOC.CheckedChanged
        If iLoaded Then SetTlacitka()
    End Sub

    Private Sub chkSkupiny_IdentifikatorySloucit_CheckedChanged(sender As Object, e As EventArgs) Handles chkSkupiny_IdentifikatorySloucit.CheckedChanged
        If iLoaded Then SetTlacitka()
    End Sub

    Private Sub chkSkupiny_Identifikatory_CheckedChanged(sender As Object, e As EventArgs) Handles chkSkupiny_Identifikatory.CheckedChanged
        If iLoaded Then SetTlacitka()
    End Sub

    Private Sub chkSynchronizovatDodavatele_CheckedChanged(sender As Object, e As EventArgs) Handles chkSynchronizovatDodavatele.CheckedChanged
        If iLoaded Then SetTlacitka()
    End Sub

    Private Sub chkSkupiny_UniDily_CheckedChanged(sender As Object, e As EventArgs) Handles chkSkupiny_UniDily.CheckedChanged
        If iLoaded Then SetTlacitka()
    End Sub

    Private Sub chkSkupiny_UniDily_Doplnit_CheckedChanged(sender As Object, e As EventArgs) Handles chkSkupiny_UniDily_Doplnit.CheckedChanged
        If iLoaded Then SetTlacitka()
    End Sub

    Private Sub chkSkupiny_UniDily_Nahradit_CheckedChanged(sender As Object, e As EventArgs) Handles chkSkupiny_UniDily_Nahradit.CheckedChanged
        If iLoaded Then SetTlacitka()
    End Sub

    Private Sub UltraToolbarsManager2_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles tbProfiles.ToolClick
        Select Case e.Tool.Key
            Case "Save"
                SaveConfiguration(False)
            Case "SaveAs"
                SaveConfiguration(True)
            Case "Delete"
                ConfigurationDelete()
            Case "Edit"
                ' The editor gets the live SyncMan.Configuration. Only an OK result saves it and
                ' then reloads the profile list with the current configuration's ID.
                With (New frmEditConfiguration(SyncMan.Configuration))
                    If .ShowDialog = Windows.Forms.DialogResult.OK Then
                        SaveConfiguration(False)
                        LoadProfiles(SyncMan.Configuration.ID)
                    End If
                End With
        End Select
    End Sub

End Class
