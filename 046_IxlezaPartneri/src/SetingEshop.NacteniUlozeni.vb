' Loads and saves a partner's e-shop settings, both on the SYSTEM_Kontakty row and through the
' Core.NETCore.Eshop configuration properties. Nacist fills the controls from the row whose ID is
' iIDProvozovna and from the per-partner configuration getters, sets which controls are enabled
' through SetTlacitka, and loads shop visits for iIDKontakt. Saving happens only in the Closing
' handler: BtnOK checks the e-mail addresses, sets DialogResult to OK and closes, and Closing then
' runs ValidateForm and Ulozit, cancelling the close if either fails. iJeProvozovna is set by
' Nacist and read by Ulozit, so Ulozit depends on Nacist having run first.
Partial Public Class SetingEshop
    Inherits Ixleza.Controls.IForm

    Private Sub Nacist()
        Try
            ' The ID is concatenated straight into the SQL text. If no row has this ID, Read
            ' returns False and every field keeps its designer value, but the configuration lists
            ' below still load.
            Dim Cmd As New SqlClient.SqlCommand("SELECT * FROM SYSTEM_Kontakty where ID=" & iIDProvozovna, Core.NETCore.Database.Connection)
            Dim rd As SqlClient.SqlDataReader

            rd = Cmd.ExecuteReader
            If rd.Read Then
                ' Appending "" turns a DBNull column into an empty string rather than throwing.
                TxtEshop_Jmeno.Text = rd("EshopZak_Login") & ""
                TxtEshopHeslo.Text = rd("EshopZak_Heslo") & ""
                TxtEshopHeslo2.Text = rd("EshopZak_2Heslo") & ""

                ' Val of the string treats NULL or empty as 0, so only a stored 1 checks the box;
                ' 2 or -1 leave it unchecked.
                If Val(rd("EshopZak_emailSend") & "") = 1 Then
                    ChkZasilatPotvrzeni.Checked = True
                Else
                    ChkZasilatPotvrzeni.Checked = False
                End If
                TxtEmail.Text = rd("EshopZak_email") & ""

                If Val(rd("EshopZak_OrderIfNot") & "") = 1 Then
                    ChkOrderZbozi.Checked = True
                Else
                    ChkOrderZbozi.Checked = False
                End If

                ' The active-account checkbox is visible only when ID_Zavedl is exactly -55. For
                ' any other value it is hidden, but Ulozit still writes its Checked state to
                ' Web_OverenaRegistrace.
                If Val(rd("ID_Zavedl") & "") = -55 Then
                    chkEshopUcetAktivni.Visible = True
                    If Val(rd("Web_OverenaRegistrace") & "") = 1 Then
                        chkEshopUcetAktivni.Checked = True
                    Else
                        chkEshopUcetAktivni.Checked = False
                    End If
                Else
                    chkEshopUcetAktivni.Visible = False
                End If

                txtPoznamka.Text = rd("Eshop_Poznamka") & ""

                'Dodané hodnoty pro eshop
                Core.NETCore.Strediska.UI.FillListOfStrediska(Me.cboStredisko, Val(rd("Eshop_IDStredisko") & ""))
                ' SelectID falls back to 0 when Eshop_IDSklad is NULL. NullValue and NullText add
                ' a blank entry whose caption comes from the saved translation, defaulting to
                ' "-není-", and JenHlavni limits the list to main warehouses.
                Core.NETCore.Warehouse.UI.SeznamSkladu(Me.cboSklad, New Core.NETCore.Warehouse.UI.WarehouseListOptions() With {.SelectID = Val(rd("Eshop_IDSklad") & ""), .NullValue = True, .NullText = Ixleza.Controls.TSaver.LoadObject(Me, "SeznamSkladu", "-není-"), .JenHlavni = True})

                'Export faktur
                Me.chkAllowExportInvoices.Checked = rd("WsExportInvoices")

                'Export dodacích listů
                Me.chkAllowExportDeliveryNotes.Checked = rd("WsExportDeliveryNotes")

                'Import objednávek
                Me.chkAllowImportOrders.Checked = rd("WsImportOrders")

                ' The four bit columns from here are assigned directly. A NULL value cannot
                ' convert to Boolean, so it throws, the Catch reports it, and everything after
                ' this point, including the view settings and visits, is skipped.
                Me.chkAdminMode.Checked = rd("Eshop_Supervisor")

            End If
            ' The reader is closed before the configuration getters below, which may issue their
            ' own commands on the same connection.
            Core.NETCore.Database.Close(rd, Cmd)

            ' This runs before chkIndividualniUzamykaniUctu gets its stored value further down.
            ' When that assignment changes the box, its CheckedChanged handler calls SetTlacitka
            ' again, so the search-limit field ends up enabled correctly.
            SetTlacitka()


            '--- Načtení pozastavení zobrazení různých polože ---
            Core.NETCore.Eshop.Configuration.Customer.LoadList_StockViewTypes(cboZpusobZobrazeniStavuSkladu, Core.NETCore.Eshop.Configuration.Customer.ViewTypeStock(iIDProvozovna))
            ' Each tab combo is filled with the same view-type list and preselected with this
            ' partner's stored value for that tab.
            Core.NETCore.Eshop.Configuration.Customer.LoadList_TabViewTypes(Me.CboViewSleva, Core.NETCore.Eshop.Configuration.Customer.Eshop_ViewDiscount(iIDProvozovna))
            Core.NETCore.Eshop.Configuration.Customer.LoadList_TabViewTypes(Me.cboViewOrders, Core.NETCore.Eshop.Configuration.Customer.Eshop_ViewOrders(iIDProvozovna))
            Core.NETCore.Eshop.Configuration.Customer.LoadList_TabViewTypes(Me.cboViewInvoices, Core.NETCore.Eshop.Configuration.Customer.Eshop_ViewInvoices(iIDProvozovna))
            Core.NETCore.Eshop.Configuration.Customer.LoadList_TabViewTypes(Me.cboViewSellInfo, Core.NETCore.Eshop.Configuration.Customer.Eshop_ViewSellInfo(iIDProvozovna))
            Core.NETCore.Eshop.Configuration.Customer.LoadList_TabViewTypes(Me.cboViewMechanicalItemsDetail, Core.NETCore.Eshop.Configuration.Customer.Eshop_ViewMechanicalItemsDetail(iIDProvozovna))
            Core.NETCore.Eshop.Configuration.Customer.LoadList_TabViewTypes(Me.cboViewBonusInfo, Core.NETCore.Eshop.Configuration.Customer.Eshop_ViewBonusInfo(iIDProvozovna))
            '--- Načtení práv na uzavírání měsíců na zpětné listy ---
            Core.NETCore.Eshop.Configuration.Customer.LoadList_EshopZpetneListyRights(cboZpetneListy, Core.NETCore.Eshop.Configuration.Customer.Eshop_ZpetneListyRights(iIDProvozovna))

            '--- Individuální uzavírání účtu - evidence počtu hledání (na middleware) ---
            chkIndividualniUzamykaniUctu.Checked = Core.NETCore.Eshop.Configuration.Customer.Eshop_IndividualZamykaniUctu(iIDProvozovna)

            '--- Zobrazit čísla skupin ---
            chkViewGroupNumbers.Checked = Core.NETCore.Eshop.Configuration.Customer.Eshop_ZobrazitCislaSkupin(iIDProvozovna)

            '--- Počet hledání ---
            nmLimitDennihoPoctuHledani.Value = Core.NETCore.Eshop.Configuration.Customer.Eshop_IndividualZamykaniUctu_PocetHledani(iIDProvozovna)

            '--- Zablokovat denní slevy ---
            chkLockDayDiscount.Checked = Core.NETCore.Eshop.Configuration.Customer.Eshop_ZablokovatDenniSlevy(iIDProvozovna)

            '--- Povolené registrace podřízených pracovníků ---
            chkChildRegistration.Checked = Core.NETCore.Eshop.Configuration.Customer.Eshop_EnableChildRegistration(iIDProvozovna)

            '-- Nastavení rozšířených služeb zákazníka --
            Core.NETCore.Eshop.Configuration.CustomerAdvancedServices.FillListOfAdvancedServiceOptions(cboAdvanced_Laximo, Core.NETCore.Eshop.Configuration.CustomerAdvancedServices.LAXIMO(iIDProvozovna), False, True, True, True, True)
            ' The same option list and the same flags are used for all four advanced services;
            ' only the preselected stored value differs.
            Core.NETCore.Eshop.Configuration.CustomerAdvancedServices.FillListOfAdvancedServiceOptions(cboAdvanced_Mechanic, Core.NETCore.Eshop.Configuration.CustomerAdvancedServices.Mechanic(iIDProvozovna), False, True, True, True, True)
            Core.NETCore.Eshop.Configuration.CustomerAdvancedServices.FillListOfAdvancedServiceOptions(cboAdvanced_Subshop, Core.NETCore.Eshop.Configuration.CustomerAdvancedServices.Subshop(iIDProvozovna), False, True, True, True, True)
            Core.NETCore.Eshop.Configuration.CustomerAdvancedServices.FillListOfAdvancedServiceOptions(cboAdvanced_TecRMI, Core.NETCore.Eshop.Configuration.CustomerAdvancedServices.TecRMI(iIDProvozovna), False, True, True, True, True)

            '-- zjistí kontakt je provozovna
            iJeProvozovna = Core.NETCore.Partneri.Partner.JeProvozovna(iIDProvozovna)
            ' For a branch, the admin panel is hidden, and Ulozit then forces the admin and
            ' web-service columns to 0.
            If iJeProvozovna Then
                pnAdminMode.Visible = False
            Else
                pnAdminMode.Visible = True
            End If

            ' Visits are loaded for iIDKontakt, whereas everything else above is keyed on
            ' iIDProvozovna.
            Me.CtlShopVisits1.Nacist(Me.iIDKontakt)

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Enables each dependent control only while its checkbox is ticked, and shows the EDI tab only
    ''' when the partner is not a branch. It queries the branch status itself rather than reading
    ''' iJeProvozovna, so it also works before Nacist sets that field.
    ''' </summary>
    Public Sub SetTlacitka()
        If chkFakturyNaEmail.Checked = True Then
            cboFakturyNaEmail.Enabled = True
        Else
            cboFakturyNaEmail.Enabled = False
        End If

        If chkNaklListyNaEmail.Checked = True Then
            cboNaklListyNaEmail.Enabled = True
        Else
            cboNaklListyNaEmail.Enabled = False
        End If

        If chkIndividualniUzamykaniUctu.Checked = True Then
            Me.nmLimitDennihoPoctuHledani.Enabled = True
        Else
            Me.nmLimitDennihoPoctuHledani.Enabled = False
        End If

        If Core.NETCore.Partneri.Partner.JeProvozovna(iIDProvozovna) Then
            Me.ITab1.Tabs("EDI").Visible = False
        Else
            Me.ITab1.Tabs("EDI").Visible = True
        End If


    End Sub

    ''' <summary>
    ''' Appends to cbox without clearing it, so calling it twice lists each contact twice. Each item
    ''' stores the contact row ID as its value and ObsahKontaktu as its text, and only contacts of
    ''' type 424 belonging to iIDKontakt are listed.
    ''' </summary>
    Public Sub FillCombo(ByVal cbox As Infragistics.Win.UltraWinEditors.UltraComboEditor)
        Dim Cmd As New SqlClient.SqlCommand("SELECT ID,ObsahKontaktu FROM SYSTEM_Kontakty_SeznamKontaktu WHERE TypKontaktuID = 424 and KontaktID=" & iIDKontakt, Core.NETCore.Database.Connection)
        Dim rd As SqlClient.SqlDataReader

        rd = Cmd.ExecuteReader
        While rd.Read
            cbox.Items.Add(rd("ID"), rd("ObsahKontaktu"))
        End While
        Core.NETCore.Database.Close(rd, Cmd)
    End Sub

    ''' <summary>
    ''' Any exception, including a NullReferenceException when a combo has no selected item, is
    ''' reported and sets DialogResult to None. The Closing handler reads that and keeps the form
    ''' open. The UPDATE and each property setter run separately, so a failure partway through
    ''' leaves the earlier writes stored.
    ''' </summary>
    Private Sub Ulozit()
        Try
            Dim Cmd As SqlClient.SqlCommand
            Dim Aktivni As Integer
            Dim lCheck As Integer
            Dim lVkladatOrder As Integer


            ' The checkboxes are turned into 1 or 0 and concatenated as numbers into the SQL,
            ' while the user-entered text goes in through parameters.
            lCheck = IIf(ChkZasilatPotvrzeni.Checked = True, 1, 0)
            lVkladatOrder = IIf(ChkOrderZbozi.Checked = True, 1, 0)
            Aktivni = IIf(chkEshopUcetAktivni.Checked = True, 1, 0)

            ' The branch flag overrides the four checkboxes. For example, if iJeProvozovna is True
            ' and chkAdminMode is ticked, Eshop_Supervisor is still written as 0. Eshop_VIP is
            ' reset to 0 on every save.
            Cmd = New SqlClient.SqlCommand("UPDATE SYSTEM_Kontakty SET " _
            & "EshopZak_Login=@Login, " _
            & "EshopZak_Heslo=@Heslo, " _
            & "EshopZak_2Heslo=@Heslo2, " _
            & "EshopZak_emailSend=" & lCheck & ", " _
            & "EshopZak_email=@Email, " _
            & "EshopZak_OrderIfNot=" & lVkladatOrder & ", " _
            & "Web_OverenaRegistrace=" & Aktivni & ", " _
            & "Eshop_IDStredisko=" & Me.cboStredisko.SelectedItem.DataValue & ", " _
            & "Eshop_IDSklad=" & Me.cboSklad.SelectedItem.DataValue & ", " _
            & "Eshop_IDProvozovna=1, " _
            & "Eshop_Poznamka=@Poznamka, " _
            & "WsExportInvoices=" & IIf(iJeProvozovna, 0, IIf(chkAllowExportInvoices.Checked, 1, 0)) & ", " _
            & "WsExportDeliveryNotes=" & IIf(iJeProvozovna, 0, IIf(chkAllowExportDeliveryNotes.Checked, 1, 0)) & ", " _
            & "WsImportOrders=" & IIf(iJeProvozovna, 0, IIf(chkAllowImportOrders.Checked, 1, 0)) & ", " _
            & "Eshop_Supervisor=" & IIf(iJeProvozovna, 0, IIf(chkAdminMode.Checked, 1, 0)) & ", " _
            & "Eshop_VIP=0 where ID = " & iIDProvozovna, Core.NETCore.Database.Connection)
            ' Login, password and e-mail are trimmed and then cut to 50, 50, 25 and 100
            ' characters; a 60-character login keeps only its first 50. The note is cut to 80
            ' characters but not trimmed.
            Cmd.Parameters.AddWithValue("@Login", Strings.Left(Trim(Me.TxtEshop_Jmeno.Text), 50))
            Cmd.Parameters.AddWithValue("@Heslo", Strings.Left(Trim(Me.TxtEshopHeslo.Text), 50))
            Cmd.Parameters.AddWithValue("@Heslo2", Strings.Left(Trim(Me.TxtEshopHeslo2.Text), 25))
            Cmd.Parameters.AddWithValue("@Email", Strings.Left(Trim(Me.TxtEmail.Text), 100))
            Cmd.Parameters.AddWithValue("@Poznamka", Strings.Left(Me.txtPoznamka.Text & "", 80))
            Cmd.ExecuteNonQuery()
            Core.NETCore.Database.Close(Cmd)

            '--- uloží nastavení z pohledů ---
            Core.NETCore.Eshop.Configuration.Customer.ViewTypeStock(iIDProvozovna) = cboZpusobZobrazeniStavuSkladu.SelectedItem.DataValue
            Core.NETCore.Eshop.Configuration.Customer.ViewTypeStock(iIDProvozovna) = cboZpusobZobrazeniStavuSkladu.SelectedItem.DataValue
            Core.NETCore.Eshop.Configuration.Customer.Eshop_ViewDiscount(iIDProvozovna) = Me.CboViewSleva.SelectedItem.DataValue
            Core.NETCore.Eshop.Configuration.Customer.Eshop_ViewOrders(iIDProvozovna) = Me.cboViewOrders.SelectedItem.DataValue
            Core.NETCore.Eshop.Configuration.Customer.Eshop_ViewInvoices(iIDProvozovna) = Me.cboViewInvoices.SelectedItem.DataValue
            Core.NETCore.Eshop.Configuration.Customer.Eshop_ViewSellInfo(iIDProvozovna) = Me.cboViewSellInfo.SelectedItem.DataValue
            Core.NETCore.Eshop.Configuration.Customer.Eshop_ViewBonusInfo(iIDProvozovna) = Me.cboViewBonusInfo.SelectedItem.DataValue
            Core.NETCore.Eshop.Configuration.Customer.Eshop_ViewMechanicalItemsDetail(iIDProvozovna) = Me.cboViewMechanicalItemsDetail.SelectedItem.DataValue
            Core.NETCore.Eshop.Configuration.Customer.Eshop_ZablokovatDenniSlevy(iIDProvozovna) = Me.chkLockDayDiscount.Checked
            Core.NETCore.Eshop.Configuration.Customer.Eshop_ZobrazitCislaSkupin(iIDProvozovna) = Me.chkViewGroupNumbers.Checked
            Core.NETCore.Eshop.Configuration.Customer.Eshop_IndividualZamykaniUctu(iIDProvozovna) = Me.chkIndividualniUzamykaniUctu.Checked
            Core.NETCore.Eshop.Configuration.Customer.Eshop_IndividualZamykaniUctu_PocetHledani(iIDProvozovna) = Me.nmLimitDennihoPoctuHledani.Value
            Core.NETCore.Eshop.Configuration.Customer.Eshop_ZpetneListyRights(iIDProvozovna) = cboZpetneListy.SelectedItem.DataValue
            Core.NETCore.Eshop.Configuration.Customer.Eshop_EnableChildRegistration(iIDProvozovna) = Me.chkChildRegistration.Checked
            '-- Uložení a nastavení rozšířených služb zákazníka --
            Core.NETCore.Eshop.Configuration.CustomerAdvancedServices.LAXIMO(iIDProvozovna) = cboAdvanced_Laximo.SelectedItem.DataValue
            ' A combo with no selected item throws here, after the earlier settings have already
            ' been written.
            Core.NETCore.Eshop.Configuration.CustomerAdvancedServices.Mechanic(iIDProvozovna) = cboAdvanced_Mechanic.SelectedItem.DataValue
            Core.NETCore.Eshop.Configuration.CustomerAdvancedServices.Subshop(iIDProvozovna) = cboAdvanced_Subshop.SelectedItem.DataValue
            Core.NETCore.Eshop.Configuration.CustomerAdvancedServices.TecRMI(iIDProvozovna) = cboAdvanced_TecRMI.SelectedItem.DataValue

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
            Me.DialogResult = DialogResult.None
        End Try
    End Sub

    ''' <summary>
    ''' Validates e-mails only for the delivery options that are ticked, and shows message 104 on
    ''' the first invalid address without closing. Setting DialogResult to OK is what makes the
    ''' Closing handler save.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        'Zkontroluje zadani mailu
        If chkFakturyNaEmail.Checked = True And Core.Utils.UtilsString.ValidateEmail(cboFakturyNaEmail.Text) = False Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(104), MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        End If
        If chkNaklListyNaEmail.Checked = True And Core.Utils.UtilsString.ValidateEmail(cboNaklListyNaEmail.Text) = False Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(104), MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        End If
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Cancel makes the Closing handler skip validation and saving.
    ''' </summary>
    Private Sub BtnStorno_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Every close passes through here, including the window's close box, but only a close with
    ''' DialogResult OK saves. After a failed validation, DialogResult is reset to None, so the next
    ''' close made any other way does not save.
    ''' </summary>
    Private Sub SetingEshop_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If Me.DialogResult = DialogResult.OK Then
            If ValidateForm() Then
                Ulozit()
                ' Ulozit signals failure only by setting DialogResult to None, so this check must
                ' come after the call.
                If Me.DialogResult = DialogResult.None Then e.Cancel = True
            Else
                e.Cancel = True
                Me.DialogResult = DialogResult.None
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rejects a login and password pair that another row already uses; the row being edited is
    ''' excluded by its ID. The check is skipped when the login is empty after trimming. If the
    ''' query throws, the error is reported and the function still returns True.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        Dim Cmd As New SqlClient.SqlCommand, lPocet As Integer
        Cmd.Connection = Core.NETCore.Database.Connection
        Try
            If Not Core.NETCore.Database.CorrectSQLString(Trim(Me.TxtEshop_Jmeno.Text), 50) = "" Then
                Cmd.CommandText = "SELECT Count(ID) FROM SYSTEM_Kontakty with (nolock) WHERE " _
                & "EshopZak_Login=@Login AND " _
                & "EshopZak_Heslo=@Heslo AND " _
                & "ID !=" & iIDProvozovna & " "
                Cmd.Parameters.AddWithValue("@Login", Strings.Left(Trim(Me.TxtEshop_Jmeno.Text), 50))
                Cmd.Parameters.AddWithValue("@Heslo", Strings.Left(Trim(Me.TxtEshopHeslo.Text), 50))
                ' Val of the scalar plus "" turns a NULL result into 0, so it counts as no
                ' duplicate.
                lPocet = Val(Cmd.ExecuteScalar & "")
                If lPocet > 0 Then
                    Ixleza.Controls.UI.MsgboxTranslated("Nelze uložit stejný login a heslo pro eshop více zákazníkům.", MsgBoxStyle.Information, Nothing, "")
                    Return False
                End If
            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(Cmd)
        End Try
        Return True
    End Function

    ''' <summary>
    ''' The confirmation e-mail address can be edited only while confirmations are switched on; its
    ''' text is saved either way.
    ''' </summary>
    Private Sub ChkZasilatPotvrzeni_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkZasilatPotvrzeni.CheckedChanged
        If ChkZasilatPotvrzeni.Checked = True Then
            TxtEmail.Enabled = True
        Else
            TxtEmail.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Writes the current user's ID and the server time from getdate() into the row for iIDKontakt,
    ''' not iIDProvozovna.
    ''' </summary>
    Private Sub Ulozit_nastaveni_VIP()
        Dim Cmd As New SqlClient.SqlCommand("UPDATE SYSTEM_Kontakty " _
             & " SET Eshop_VIP_IDPovolil=" & Core.CurrentConnection.mdCurrent.User.ID & ", Eshop_VIP_Datum=getdate() where ID = " & Me.iIDKontakt, Core.NETCore.Database.Connection)
        Cmd.ExecuteNonQuery()
        Core.NETCore.Database.Close(Cmd)

    End Sub

    ''' <summary>
    ''' All three checkbox handlers rerun SetTlacitka, which updates the enabled state of every
    ''' dependent control at once.
    ''' </summary>
    Private Sub chkFakturyNaEmail_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkFakturyNaEmail.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub chkNaklListyNaEmail_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkNaklListyNaEmail.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub chkIndividualniUzamykaniUctu_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkIndividualniUzamykaniUctu.CheckedChanged
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Opens brand configuration for iIDKontakt through the e-shop interface; the settings on this
    ''' form are neither saved nor reloaded here.
    ''' </summary>
    Private Sub btnTecDoc_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnTecDoc.Click
        Core.NETCore.Eshop.EshopInterface.GetInterface.BrandConfiguration(Me.iIDKontakt)
    End Sub

End Class
