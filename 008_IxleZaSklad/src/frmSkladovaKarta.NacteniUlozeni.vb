' Loads and saves a stock card identified by iID and handles the form's buttons, toolbar and tabs.
' Nacist resolves the product, group, supplier and warehouse IDs into shared fields, fills the
' labels and min/max editors from the SKLAD_Karty row, then runs Get_Sumy, NacistZamekMinim and
' the movements control. Ulozit writes min/max and the location text back, and the OK button runs
' it before closing. Supervisor toolbar actions change a selected movement row, rerun the FIFO
' consistency check, recompute the document's amounts and reload through Nacist. Most handlers use
' the ID fields, so Nacist has to run first.
Imports System.Data.SqlClient
Imports core_db = Core.NETCore.Database
Imports setting = Core.Setting

Partial Public Class frmSkladovaKarta
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Sets the wait cursor on this form and on the main form, then does all loading inside one
    ''' Try. Any exception goes to HandleErr and is swallowed there, so the cursor reset after the
    ''' Try always runs.
    ''' </summary>
    Private Sub Nacist()

        ' DoEvents before and after each cursor change lets the cursor repaint before the blocking
        ' database calls start and after they end.
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()

        Try
            ' These four fields are shared with Ulozit and the handlers. The group and supplier
            ' come from the product, not from the card row, so the product ID must be resolved
            ' first.
            IDProdukt = Core.NETCore.Warehouse.SkladoveKarty.Karta.IDProdukt(iID)
            IDSkupina = Core.NETCore.Produkty.Produkt.IDSkupina(IDProdukt)
            IDDodavatel = Core.NETCore.Produkty.Produkt.IDDodavatel(IDProdukt)
            IDSklad = Core.NETCore.Warehouse.SkladoveKarty.Karta.IDSklad(iID)


            Dim cmdNum As New SqlCommand("SELECT * from SKLAD_Karty with (nolock) where ID=@ID", core_db.Connection)
            cmdNum.Parameters.AddWithValue("@ID", iID)
            Dim rdNum As SqlDataReader = cmdNum.ExecuteReader
            ' The inner Finally closes the reader and command even when filling a control throws;
            ' the exception then still reaches the outer Catch.
            Try

            ' When no row matches iID, this block is skipped: the editors, value label and
            ' location control keep what they had, but the rest of Nacist still runs.
            If rdNum.Read Then
                ' Card-level min/max are loaded only for priority settings 2 and 3. The Enabled
                ' values set in the Else branch are overwritten later by NacistZamekMinim.
                If setting.SettingForSkladProdukty.PrioritaMinMaxZustatkuSkladovaKarta = 2 Or _
                   setting.SettingForSkladProdukty.PrioritaMinMaxZustatkuSkladovaKarta = 3 Then
                    ' Appending "" turns a DBNull column into a string, so cSysnum always receives
                    ' text.
                    nm_Minimum.Value = core_db.cSysnum(rdNum("Minimum_MJ") & "")
                    nm_Maximum.Value = core_db.cSysnum(rdNum("Maximum_MJ") & "")
                Else
                    nm_Minimum.Enabled = False
                    nm_Maximum.Enabled = False
                End If

                LblMena1.Text = Core.NETCore.Ciselniky.Ciselnik.GetItem(setting.SettingForMenaKurz.HlavniObchodniMena, 2)
                ' The format's spaces are literal group separators; for example, 1234567.5 shows
                ' as "1 234 567.50" followed by the currency label text.
                LblHodnota.Text = Format(core_db.cSysnum(rdNum("FIFO_Hodnota") & ""), "# ### ##0.00") & " " & LblMena1.Text

                ' For a warehouse whose location level is Jednoduche_Umisteni_SKrizenim, the
                ' location control is hidden and never loaded. Otherwise it loads for this card.
                If setting.SettingForSkladProdukty.LocationLevel(IDSklad) = setting.SettingForSkladProdukty.WHLocationLevel.Jednoduche_Umisteni_SKrizenim Then
                    Me.Umisteni1.Visible = False
                Else
                    Umisteni1.Nacist(Me.iID)
                End If
            End If

            Finally
            core_db.Close(rdNum, cmdNum)
            End Try

            lblKodProduktu.Text = Core.NETCore.Produkty.Produkt.KodProduktu(IDProdukt)
            lblKodSkupiny.Text = Core.NETCore.Produkty.Produkt.KodProduktu(IDSkupina)

            LblDodavatel.Text = Core.NETCore.Partneri.Partner.ZkratkaDodavatele(IDDodavatel) & " - " & Core.NETCore.Partneri.Partner.Nazev(IDDodavatel)

            ' The caption description is built from the group code label and the supplier
            ' abbreviation.
            ICaptionEditForm1.Description = Me.lblKodSkupiny.Text & " " & Core.NETCore.Partneri.Partner.ZkratkaDodavatele(IDDodavatel)

            LblNazev.Text = Core.NETCore.Produkty.Skupina.Nazev(IDSkupina, False, True)
            LblSklad.Text = Core.NETCore.Warehouse.Sklady.Name(IDSklad, True)
            lblZnacka.Text = Core.NETCore.Produkty.Skupina.Znacka(IDSkupina)

            ' The base unit is looked up once and copied to the other unit labels.
            LblMJ_1.Text = Core.NETCore.Ciselniky.Ciselnik.GetItem(Core.NETCore.Produkty.Skupina.MernaJednotka_Zakladni(IDSkupina), 3)
            LblMJ_2.Text = LblMJ_1.Text
            LblMJ_3.Text = LblMJ_1.Text
            LblMJ_4.Text = LblMJ_1.Text
            LblMJ_5.Text = LblMJ_1.Text
            LblMJ_7.Text = LblMJ_1.Text
            LblMJ_8.Text = LblMJ_1.Text

            ' A group archive message takes precedence. The product archive message appears only
            ' when the group is active. Both only fill the info panel.
            If Core.NETCore.Produkty.Skupina.Archived(IDSkupina) = False Then
                If Core.NETCore.Produkty.Produkt.IsArchived(IDProdukt) = True Then
                    Me.IxlezaInfoPanel1.InitInfoPanel("Neaktivní karta", "Karta není aktivní, protože jí nadřízená karta produktu je archivována. " & _
                                                     "V kartě nelze provádět změny.", Core.IxlezaInfoPanel.LabelTypes.Warning, False)
                End If
            Else
                Me.IxlezaInfoPanel1.InitInfoPanel("Neaktivní karta", "Karta není aktivní, protože jí nadřízená karta skupiny je archivována. " & _
                                                 "V kartě nelze provádět změny.", Core.IxlezaInfoPanel.LabelTypes.Warning, False)
            End If

            ' Order matters: the sums fill the quantity labels and button states, and
            ' NacistZamekMinim then decides the editors' final Enabled state.
            Get_Sumy()
            Me.NacistZamekMinim()
            CtlPohyb_Karta1.Nacist(iID)

            ' Example: product "A1", group "G2" and brand "X" give "A1 (G2 X)".
            TextDescription = lblKodProduktu.Text + " (" & lblKodSkupiny.Text + " " + lblZnacka.Text + ")"

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

        Application.DoEvents()
        Me.Cursor = Cursors.Default
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Writes min/max with a fourth argument of 0. It then sets the simplified location text
    ''' according to the warehouse's location type; other types leave the location untouched. It
    ''' relies on IDSklad being set by Nacist.
    ''' </summary>
    Public Sub Ulozit()
        ' Min and max are written only when the priority setting let Nacist load them, whatever
        ' the editors' Enabled state.
        If setting.SettingForSkladProdukty.PrioritaMinMaxZustatkuSkladovaKarta = 2 Or _
           setting.SettingForSkladProdukty.PrioritaMinMaxZustatkuSkladovaKarta = 3 Then
            Core.NETCore.Warehouse.SkladoveKarty.Karta.SetMinimumMaximum(iID, nm_Minimum.Value, nm_Maximum.Value, 0)
        End If

        ' This uses TypUmisteniVeSkladu, not the LocationLevel that Nacist checks. For
        ' Zjednodusene, the text is derived from the card's base position; for JednoduchoSeZonami,
        ' it is copied from the location control's label.
        If setting.SettingForSkladProdukty.TypUmisteniVeSkladu(IDSklad) = setting.SettingForSkladProdukty.TypyUmisteniVeSkladu.Zjednodusene Then
            Core.NETCore.Warehouse.SkladoveKarty.Karta.UmisteniZjednodusene(iID) = Core.NETCore.Warehouse.SkladoveKarty.Karta.ZakladniPoziceDoZjednodusenePozice(iID)
        ElseIf setting.SettingForSkladProdukty.TypUmisteniVeSkladu(IDSklad) = setting.SettingForSkladProdukty.TypyUmisteniVeSkladu.JednoduchoSeZonami Then
            Core.NETCore.Warehouse.SkladoveKarty.Karta.UmisteniZjednodusene(iID) = Umisteni1.lblUmisteni.Text
        End If
    End Sub

    '
    ' Event tlacitka ulozit
    '
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        ' Ulozit has no Catch, so an exception from saving leaves the handler before Close and the
        ' form stays open.
        Me.Ulozit()
        Me.Close()
    End Sub

    '
    ' Event tlacitka storno
    '
    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        ' In add-new mode, cancelling deletes the SKLAD_Karty row with this iID before closing.
        If AddNewMode = True Then
            core_db.DeleteRecord("SKLAD_Karty", iID)
        End If
        Me.Close()
    End Sub


    Private Sub Set_Tlacitka()

    End Sub

    '
    ' Kontrola aktualni hodnoty
    '
    Private Sub nm_Maximum_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nm_Maximum.ValueChanged

        Try
            ' The two ValueChanged handlers keep min ≤ max by moving the other editor. For
            ' example, with min 20, lowering max to 12 sets min to 12. Min's handler then sees 12
            ' > 12 as false and stops, so there is no loop.
            If nm_Maximum.Value < nm_Minimum.Value Then
                nm_Minimum.Value = nm_Maximum.Value
            End If
        Catch
        End Try

    End Sub

    '
    ' Kontrola aktualni hodnoty
    '
    Private Sub nm_Minimum_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nm_Minimum.ValueChanged
        Try
            ' Mirror of the max handler: with max 10, entering min 15 raises max to 15. Any
            ' exception is silently ignored.
            If nm_Minimum.Value > nm_Maximum.Value Then
                nm_Maximum.Value = nm_Minimum.Value
            End If
        Catch
        End Try
    End Sub

    Private Sub Get_Sumy()
        ' One balance call supplies the in-stock, reserved and available quantities. "#0.0" shows
        ' one decimal, so 3.14 shows as "3.1" and 0.04 as "0.0".
        Dim MJSklademZustatek As Core.NETCore.Warehouse.SkladoveKarty.ZustatekSkladoveKarty = Core.NETCore.Warehouse.SkladoveKarty.Karta.MJZustatek(iID)

        Lbl_AktualniMn.Text = Format(MJSklademZustatek.MJSkladem, "#0.0")
        Lbl_Rezervace.Text = Format(MJSklademZustatek.MJRezervace, "#0.0")
        Lbl_KDispozici.Text = Format(MJSklademZustatek.MJDispozice, "#0.0")

        Dim aktMJ_OstatniSklady As Double = Core.NETCore.Warehouse.SkladoveKarty.Karta.MJSklademOstatniSklady(iID)
        Lbl_AktualniMn_OstSklady.Text = Format(aktMJ_OstatniSklady, "#0.0")

        Dim dblObjednanoDodavatel As Double = Core.NETCore.Warehouse.SkladoveKarty.Karta.MJObjednano(iID, Core.NETCore.Objednavky.Enums.TypObjednavky.ObjednanoDodavatel)
        Me.lblObjednanoDodavatel.Text = Format(dblObjednanoDodavatel, "#0.0")

        ' The reservations and orders buttons are enabled only for a positive quantity. The
        ' other-warehouses button is always enabled.
        If MJSklademZustatek.MJRezervace > 0 Then
            btnRezervace.Enabled = True
        Else
            btnRezervace.Enabled = False
        End If

        If dblObjednanoDodavatel > 0 Then
            btnObjednavky.Enabled = True
        Else
            btnObjednavky.Enabled = False
        End If

        btnOstSklady.Enabled = True
    End Sub

	''' <summary>
	''' Two Select Case blocks test the same key, and their keys do not overlap, so at most one
	''' branch runs per click. Exit Sub appears only in the second block.
	''' </summary>
	Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick

		Select Case e.Tool.Key
			Case "OpenPK"
				Core.NETCore.Produkty.Skupina.GetNew.Open(IDSkupina)


            Case "OpenSK"
                Core.NETCore.Warehouse.SkladoveKarty.Skupina.GetNew.Open(Me.IDSkupina)

            Case "OpenPPK"
                Core.NETCore.Produkty.Produkt.GetNew.Open(Me.IDProdukt)

            ' Both recalculation keys only reload the card through Nacist here.
            Case "PrepocetCen"
                Nacist()

            Case "PrepocetStavu"

                Nacist()

            Case "Tisk"
                ' Same steps as BtnPrint: the card ID goes in Tag, and the report's Nacist runs
                ' before the dialog is shown.
                Dim frm As New Tisk_SkladovaKarta
                frm.Tag = iID
                frm.Nacist()
                frm.ShowDialog()
        End Select

        Select Case e.Tool.Key
            Case "tools_FIFO_Recount"
                ' Only supervisors can run the FIFO consistency check for this card; afterwards
                ' the card is reloaded to show the new values.
                If Core.CurrentConnection.mdCurrent.User.IsSupervisor Then
                    Core.NETCore.ServiceTools.UIServiceTools.ShowFIFOConsistencyCheck(True, iID)
                    Nacist()
                Else
                    Ixleza.Controls.UI.MsgboxTranslated("Nemáte oprávnění skupiny SUPERVISOR.", MsgBoxStyle.Information, Nothing, "")
                End If
            Case "tools_DELETE_Item"
                ' Requires a selection and supervisor rights. The document ID is looked up before
                ' DeleteItemRaw runs. The FIFO check and reload follow, and amounts are recomputed
                ' only when the ID is positive.
                If CtlPohyb_Karta1.IxleZaGrid1.Selected.Rows.Count > 0 Then
                    If Core.CurrentConnection.mdCurrent.User.IsSupervisor Then
                        Dim IDDoklad As Integer = Core.NETCore.Doklady.Vydane.Polozka.IDDoklad(CtlPohyb_Karta1.IxleZaGrid1.SelectedID)
                        Core.NETCore.ServiceTools.FIFOConsistencyChecker.DeleteItemRaw(CtlPohyb_Karta1.IxleZaGrid1.SelectedID("ID"))
                        Core.NETCore.ServiceTools.UIServiceTools.ShowFIFOConsistencyCheck(True, iID)
                        If IDDoklad > 0 Then
                            Core.NETCore.Doklady.Prijate.Doklad.PrepocetCastek(IDDoklad)
                        End If
                        Nacist()
                    Else
                        Ixleza.Controls.UI.MsgboxTranslated("Nemáte oprávnění skupiny SUPERVISOR.", MsgBoxStyle.Information, Nothing, "")
                    End If
                Else
                    Ixleza.Controls.UI.MsgboxTranslated("Není označen žádný řádek.", MsgBoxStyle.Information, Nothing, "")
                End If
            Case "EditValue"
                ' Value editing needs exactly one selected row with a nonzero Mnozstvi_Prijem. A
                ' zero receipt quantity is refused outright.
                If CtlPohyb_Karta1.IxleZaGrid1.Selected.Rows.Count <> 1 Then
                    Ixleza.Controls.UI.MsgboxTranslated("Musí být označen pouze jeden záznam.", MsgBoxStyle.Information, Nothing, "")
                    Exit Sub
                End If
                If core_db.cSysnum(CtlPohyb_Karta1.IxleZaGrid1.SelectedID("Mnozstvi_Prijem") & "") = 0 Then
                    Ixleza.Controls.UI.MsgboxTranslated("Označený záznam není příjemka.", MsgBoxStyle.Information, Nothing, "")
                    Exit Sub
                End If

                If Core.CurrentConnection.mdCurrent.User.IsSupervisor Then

                    Dim frm As New frmChangeItem
                    If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                        ' The quantity chosen in frmChangeItem is written to the selected row.
                        ' Unlike the delete branch, the document ID is looked up after the change.
                        Core.NETCore.ServiceTools.FIFOConsistencyChecker.AktualizaceMnozstvi_Prijem(CtlPohyb_Karta1.IxleZaGrid1.SelectedID, frm.nm_Mnozstvi.Value)
                        Core.NETCore.ServiceTools.UIServiceTools.ShowFIFOConsistencyCheck(True, iID)

                        Dim IDDoklad As Integer = Core.NETCore.Doklady.Vydane.Polozka.IDDoklad(CtlPohyb_Karta1.IxleZaGrid1.SelectedID)
                        If IDDoklad > 0 Then
                            Core.NETCore.Doklady.Prijate.Doklad.PrepocetCastek(IDDoklad)
                        End If
                        Nacist()
                    End If

                Else
                    Ixleza.Controls.UI.MsgboxTranslated("Nemáte oprávnění skupiny SUPERVISOR.", MsgBoxStyle.Information, Nothing, "")
                End If

            ' Same single-row rule as EditValue, but a row with zero Mnozstvi_Prijem only triggers
            ' a Yes/No question. Any answer other than Yes stops.
            Case "EditNC"
                If CtlPohyb_Karta1.IxleZaGrid1.Selected.Rows.Count <> 1 Then
                    Ixleza.Controls.UI.MsgboxTranslated("Musí být označen pouze jeden záznam.", MsgBoxStyle.Information, Nothing, "")
                    Exit Sub
                End If
                If core_db.cSysnum(CtlPohyb_Karta1.IxleZaGrid1.SelectedID("Mnozstvi_Prijem") & "") = 0 Then
                    If Ixleza.Controls.UI.MsgboxTranslated("Označený záznam není příjemka. Přejete si pokračovat?", MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then
                        Exit Sub
                    End If
                End If

                If Core.CurrentConnection.mdCurrent.User.IsSupervisor Then

                    Dim frm As New frmChangeItemPrice
                    If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                        ' The value the dialog exposes as nm_Mnozstvi is written as the unit
                        ' purchase price of the selected row.
                        SetNC(CtlPohyb_Karta1.IxleZaGrid1.SelectedID, frm.nm_Mnozstvi.Value)
                        Core.NETCore.ServiceTools.UIServiceTools.ShowFIFOConsistencyCheck(True, iID)

                        Dim IDDoklad As Integer = Core.NETCore.Doklady.Vydane.Polozka.IDDoklad(CtlPohyb_Karta1.IxleZaGrid1.SelectedID)
                        If IDDoklad > 0 Then
                            Core.NETCore.Doklady.Prijate.Doklad.PrepocetCastek(IDDoklad)
                        End If
                        Nacist()
                    End If

                Else
                    Ixleza.Controls.UI.MsgboxTranslated("Nemáte oprávnění skupiny SUPERVISOR.", MsgBoxStyle.Information, Nothing, "")
                End If

        End Select

    End Sub

    ''' <summary>
    ''' Updates Cena_MJ_Nakupni of the DOKLADY_Polozky row with the given ID on the shared
    ''' connection. Errors go to HandleErr, and the command is closed in Finally either way.
    ''' </summary>
    Private Function SetNC(ByVal ID As Integer, ByVal NC As Double) As Boolean
        Dim cmd2 As New SqlCommand
        Try
            cmd2.CommandText = "UPDATE DOKLADY_Polozky SET Cena_MJ_Nakupni=@NC WHERE ID=@ID"
            cmd2.Parameters.AddWithValue("@NC", NC)
            cmd2.Parameters.AddWithValue("@ID", ID)
            cmd2.Connection = core_db.Connection
            cmd2.ExecuteNonQuery()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            core_db.Close(cmd2)
        End Try
    End Function

	Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
		Dim frm As New Tisk_SkladovaKarta
		frm.Tag = iID
		frm.Nacist()
		frm.ShowDialog()
	End Sub

	Private Sub btnRezervace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRezervace.Click
		' Reservations are shown for the product, not for this card.
		Core.NETCore.Warehouse.SkladoveKarty.Karta.GetNew.ShowUI_Rezervace(IDProdukt)
	End Sub

    Private Sub btnObjednavky_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnObjednavky.Click
        Dim frm As New Frm_Objednavky(-1, IDProdukt)
        Core.NETCore.UserInterface.FormManager.Show(frm, Me)
    End Sub

    Private Sub btnOstSklady_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOstSklady.Click
        ' The preview is built from the card ID and shown with this form as its parent.
        Dim frm As New frmOtherStockPreview(Me.iID)
        Core.NETCore.UserInterface.FormManager.Show(frm, Me)

    End Sub


    ''' <summary>
    ''' The tabs load lazily: each control loads on its first selection only, guarded by
    ''' IsInitialized. Nacist loads the movements control directly as well.
    ''' </summary>
    Private Sub tbDefault_SelectedTabChanged(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles tbPhones_Customer.SelectedTabChanged
        Select Case e.Tab.Key
            Case "Pohyby"
                If CtlPohyb_Karta1.IsInitialized = False Then
                    CtlPohyb_Karta1.Nacist(iID)
                End If
            Case "Deleted"
                If CtlDeletedItems1.IsInitialized = False Then
                    CtlDeletedItems1.Nacist(iID)
                End If
        End Select

    End Sub

    Private Sub btnPrintStitek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintStitek.Click

        Try
            ' Any exception from the print dialog goes to the error handler.
            Core.Printing.UI.PrintDialog(203, iID, "Štítek na zboží", Me, -1)
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub

    Private Sub btnHistorie_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHistorie.Click
        Dim frm As New frmChangeHistory(iID)
        Core.NETCore.UserInterface.FormManager.Show(frm, Me)
    End Sub

    ''' <summary>
    ''' The lock state is reread only when the dialog returns OK. The dialog is disposed explicitly
    ''' because a form shown with ShowDialog is not disposed when it closes.
    ''' </summary>
    Private Sub btnZamek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZamek.Click
        Dim frm As New frmMinMaxLock(Me.iID)
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            NacistZamekMinim()
        End If
        frm.Dispose()
    End Sub

    Private Sub NacistZamekMinim()
        ' A locked card disables both editors and marks them with a lock image. Unlocked editors
        ' are enabled only when the access check passes, and the image is cleared either way.
        If Core.NETCore.Warehouse.SkladoveKarty.Karta.MinMaxLocked(Me.iID) = True Then
            nm_Maximum.Enabled = False
            nm_Minimum.Enabled = False
            Me.nm_Maximum.Appearance.Image = My.Resources.lock_16
            Me.nm_Minimum.Appearance.Image = My.Resources.lock_16
        Else
            If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(7807, False) Then
                Me.nm_Minimum.Enabled = False
                Me.nm_Maximum.Enabled = False
            Else
                Me.nm_Maximum.Enabled = True
                Me.nm_Minimum.Enabled = True
            End If
            Me.nm_Maximum.Appearance.Image = Nothing
            Me.nm_Minimum.Appearance.Image = Nothing
        End If
    End Sub

    Private Sub frmSkladovaKarta_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Focus moves to the tab control every time the form is activated.
        tbPhones_Customer.Focus()
    End Sub

	Private Sub NButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NButton1.Click
		' These IDs are read fresh from the card instead of from the fields filled by Nacist, and
		' are passed on with False.
		Dim iProdukt As Integer = Core.NETCore.Warehouse.SkladoveKarty.Karta.IDProdukt(Me.iID)
		Dim iSklad As Integer = Core.NETCore.Warehouse.SkladoveKarty.Karta.IDSklad(Me.iID)
		Dim iSkupina As Integer = Core.NETCore.Produkty.Produkt.IDSkupina(iProdukt)
		Dim iPartner As Integer = Core.NETCore.Produkty.Produkt.IDDodavatel(iProdukt)

        Core.NETCore.BI.IUI.IFC.ShowUIStockItemInfo(iSkupina, iSklad, iPartner, False)
	End Sub
End Class
