' Loads one order row from OBJEDNAVKY into the form's controls, writes the edited values back with
' a single UPDATE, and handles the form's buttons. Nacist fills the customer and recipient
' controls, reads the row, fills in default currencies and rate, and builds the transport lists.
' It then loads the items and finally the totals through NacistCastky, which also runs after every
' item edit. Ulozit updates the row, may align the items' Nerezervovat flag with the order type
' after asking the user, and saves the recipient. It sets Ulozeno only when all of that succeeds,
' and the OK and print handlers rely on that flag. The fields iID, iIDMena, iIDMenaCizi, iKurz and
' iIDDopravaPoddoprava carry state between loading, saving and the handlers.
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports Ixleza.Controls
Imports Core.NETCore
Imports Core.NETCore.UI
Imports Core.NETCore.Database
Imports Core.NETCore.WorldRegions
Imports Core.NETCore.Dopravy
Imports Core.NETCore.Objednavky.Odberatele
Imports Core.NETCore.UserInterface

Partial Public Class Objednavka_Odberatel
    Inherits IForm


    ''' <summary>
    ''' Val(iID) puts iID into the SQL text as a number, so the query always selects by a numeric
    ''' ID.
    ''' </summary>
    Private Sub Nacist()
        Dim cnn As New SqlClient.SqlCommand("SELECT * from OBJEDNAVKY where ID=" & Val(iID), Database.Connection)
        Dim objDataReader As SqlClient.SqlDataReader = Nothing

        Try

            ' Customer and recipient load first because the item load further down takes their
            ' IDOdberatel and IDPrijemce.
            CtlOdberatel1.Nacist(iID, ctlOdberatel.TableEnum.OBJEDNAVKY)
            CtlPrijemce1.Nacist(iID, ctlPrijemce.TableEnum.OBJEDNAVKY)

            objDataReader = cnn.ExecuteReader

            ' With no matching row only the customer and recipient controls are filled, and the
            ' items still load with whatever the currency and rate fields held before.
            If objDataReader.Read Then
                ' načítají se data z klasické objednávky
                If Val("" & objDataReader("Meziskladova")) = 0 Then
                    iMeziskladova = False
                    Me.tbSupplier.Tabs(0).Selected = True
                    ICaptionEditForm1.Text = "Objednávka"

                Else 'načítají se data z meziskladové objednávky
                    iMeziskladova = True
                    Me.lblStrediskoZdroj.Text = Core.NETCore.Strediska.Stredisko.Nazev(CInt(Val("" & objDataReader("ID_StrediskoZdroj"))), True)
                    Me.lblSkladZdroj.Text = Core.NETCore.Warehouse.Sklady.Name(CInt(Val("" & objDataReader("ID_SkladZdroj"))), True)
                    iIDSkladZdroj = Val("" & objDataReader("ID_SkladZdroj"))
                    Me.tbSupplier.Tabs(1).Selected = True
                    ICaptionEditForm1.Text = "Meziskladová objednávka"
                End If

                LblInterniCislo.Text = Trim("" & objDataReader("Cislo_Objednavky"))
                LblDatumZavedeni.Text = Format$(objDataReader("Datum"), "dd.MM.yyyy - HH:mm")
                LblUzivatel.Text = Core.NETCore.Users.User.JmenoUzivatele(CInt(Val("" & objDataReader("ID_Uzivatel"))), "")
                lblStredisko.Text = Core.NETCore.Strediska.Stredisko.Nazev(CInt(Val("" & objDataReader("ID_Stredisko"))), True)
                ICaptionEditForm1.Description = Trim$("" & objDataReader("Cislo_Objednavky_Odberatele"))
                TxtObjedOdberatel.Text = Trim("" & objDataReader("Cislo_Objednavky_Odberatele"))
                TxtPoznamka.Text = Trim("" & objDataReader("Poznamka"))
                iIDMena = CInt(Val("" & objDataReader("ID_Mena")))
                iIDMenaCizi = CInt(Val("" & objDataReader("ID_MenaCizi")))
                iKurz = cSysnum("" & objDataReader("Kurz"))

                ' A stored -1 means no currency was set; the home currency from
                ' Currency.Currency.ID is used instead.
                If iIDMena = -1 Then
                    iIDMena = Currency.Currency.ID
                End If
                ' The foreign currency falls back to the supplier's currency from ID_Dodavatel,
                ' and then to the home currency. For example, ID_MenaCizi -1 with a supplier
                ' currency ID of 0 ends with iIDMenaCizi equal to iIDMena.
                If iIDMenaCizi = -1 Then
                    iIDMenaCizi = Core.NETCore.Partneri.Partner.Currency(CInt(Val("" & objDataReader("ID_Dodavatel")))).ID
                    If iIDMenaCizi < 1 Then
                        iIDMenaCizi = iIDMena
                    End If
                End If

                ' A stored rate of 0 is replaced with 1 before it reaches the items and the rate
                ' label.
                If iKurz = 0 Then
                    iKurz = 1
                End If


                Doprava.ListOfDopravniSluzby(CboDoprava, CInt(Val("" & objDataReader("ID_Doprava"))), False, False, True, Core.NETCore.Payments.Enums.PaymentTypes.Hotove, " ", False)

                ' The stored branch ID is read before the branch below, so
                ' ListOfZasilkovnaBranches can preselect it.
                iIDDopravaPoddoprava = CInt(Val("" & objDataReader("ID_Doprava_Poddoprava")))

                If Doprava.IsZasilkovna(CInt(CboDoprava.SelectedItem.DataValue)) Then
                    Doprava.ListOfZasilkovnaBranches(cboDopravaPoddoprava, iIDDopravaPoddoprava)
                    cboDopravaPoddoprava.Enabled = True
                Else
                    ' For any other transport the sub-combo holds one item "---" with value -1,
                    ' which Ulozit writes back to ID_Doprava_Poddoprava.
                    iIDDopravaPoddoprava = -1
                    cboDopravaPoddoprava.Items.Clear()
                    cboDopravaPoddoprava.Items.Add(-1, "---")
                    cboDopravaPoddoprava.SelectedIndex = 0
                    cboDopravaPoddoprava.Enabled = False
                End If

                DT_Termin.Value = objDataReader("Termin")
                ' Odeslani 1 selects Opt_ExpIhned and any other value selects Opt_ExpKompletni,
                ' the same 1/2 mapping Ulozit uses for iTyp.
                If Val("" & objDataReader("Odeslani")) = 1 Then
                    Opt_ExpIhned.Checked = True
                Else
                    Opt_ExpKompletni.Checked = True
                End If

                ' CheckState.Checked is 1, so only a stored 1 ticks the box; 0, null or any other
                ' number leaves it clear.
                If Val("" & objDataReader("Je_Vyrizeno")) = CheckState.Checked Then Chk_Closed.Checked = True Else Chk_Closed.Checked = False
                Me.chkBlockExpedition.Checked = IIf(Val("" & objDataReader("LockRelease")) = CheckState.Checked, True, False)

                Core.NETCore.Objednavky.Odberatele.UI.FillListOfOrderFinalDocument(cboTypDokladu, CInt(Val("" & objDataReader("FinalDocumentType"))), CInt(Val("" & objDataReader("ID_Kontakt"))))
                Me.chkSamostatnyDoklad.Checked = IIf(Val("" & objDataReader("FinalDocumentSeparate")) = CheckState.Checked, True, False)
                Core.NETCore.Objednavky.Odberatele.UI.FillListOfOrderTypes(cboDruhObjednavky, CInt(Val("" & objDataReader("ID_OdeslaniZpusob"))))

                chkWaitForNextOrder.Checked = IIf(Val("" & objDataReader("WaitForNextOrder")) = CheckState.Checked, True, False)

            End If

            ' The Finally block closes the reader again on every path, including after an
            ' exception.
            objDataReader.Close()

            ' Items receive the currencies and rate after the -1 and 0 defaults above have been
            ' applied.
            Synaptic_Objednavky_Prijate_Polozky1.Nacist(iID, CtlOdberatel1.IDOdberatel,
                                                        CtlPrijemce1.IDPrijemce, iIDMena, iIDMenaCizi, iKurz)
            NacistCastky()

        Catch ex As Exception
            ' Errors are reported and not rethrown, so the form can stay open with only part of
            ' its controls filled.
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            Database.Close(objDataReader, cnn)
        End Try

    End Sub

    ''' <summary>
    ''' Amounts and margin come from Objednavka calls by iID, so they show the stored order and not
    ''' unsaved header edits. For example, a rate of 25.5 shows as "(Kurz: 25.5000)".
    ''' </summary>
    Private Sub NacistCastky()
        lblKurz.Text = "(Kurz: " & Format$(iKurz, "#0.0000") & ")"
        lblMena.Text = Currency.Currency(iIDMena).Zkratka
        lblMaCizi.Text = Currency.Currency(iIDMenaCizi).Zkratka

        lblCastka.Text = Format$(Objednavka.Castka(iID), "# ### ##0.00")
        lblCastkaCizi.Text = Format$(Objednavka.CastkaCizi(iID), "# ### ##0.00")
        lblMarze.Text = "(Marže: " & Format$(Objednavka.ProfitInfo(iID).ProfitPercent, "#0.0") & " %) "

    End Sub

    ''' <summary>
    ''' Ulozeno is reset before the work starts, so any exception leaves it False for the callers.
    ''' The DoEvents calls let the wait cursor paint before the blocking database work.
    ''' </summary>
    Public Sub Ulozit()

        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()

        Dim cnn As New Core.IxlezaSQLCommand
        Ulozeno = False

        Try
            ' If neither shipping option is checked, iTyp stays 1.
            Dim iTyp As Integer = 1

            If Opt_ExpIhned.Checked Then
                iTyp = 1
            ElseIf Opt_ExpKompletni.Checked Then
                iTyp = 2
            End If

            Dim retw As String = ""

            ' Apostrophes in the internal number are doubled for the SQL literal, and the two text
            ' fields pass through CorrectSQLString with limits 80 and 600. The CASE keeps Termin
            ' no earlier than the row's Datum, so a term one day before Datum stores Datum itself.
            cnn.CommandText = "UPDATE OBJEDNAVKY SET ID_Kontakt=" & CtlOdberatel1.IDOdberatel & ", " &
                    "ID_Prijemce=" & CtlPrijemce1.IDPrijemce & ", " &
                    "Cislo_Objednavky='" & LblInterniCislo.Text.Replace("'", "''") & "', " &
                    "Cislo_Objednavky_Odberatele='" & CorrectSQLString(TxtObjedOdberatel.Text, 80) & "', " &
                    "Poznamka='" & CorrectSQLString(TxtPoznamka.Text, 600) & "', " &
                    "ID_Doprava=" & CboDoprava.SelectedItem.DataValue & ", " &
                    "ID_Doprava_Poddoprava=" & cboDopravaPoddoprava.SelectedItem.DataValue & ", " &
                    "Termin= CASE WHEN " & cSQLDat(DT_Termin.Value) & " > Datum THEN " & cSQLDat(DT_Termin.Value) & " ELSE Datum END, " &
                    "Odeslani=" & iTyp & ", " &
                    "ID_OdeslaniZpusob=" & cboDruhObjednavky.SelectedItem.DataValue & ", " &
                    "Je_Vyrizeno=" & IIf(Chk_Closed.Checked, 1, 0) & ", " &
                    "WaitForNextOrder=" & IIf(chkWaitForNextOrder.Checked, 1, 0) & ", " &
                    "LockRelease=" & IIf(chkBlockExpedition.Checked, 1, 0) & ", " &
                    "FinalDocumentSeparate=" & IIf(chkSamostatnyDoklad.Checked, 1, 0) & ", " &
                    "FinalDocumentType=" & cboTypDokladu.SelectedItem.DataValue & " " &
                    "    " &
                    "where ID = " & Val(iID)

            cnn.ExecuteNonQuery()

            ' The item flag check runs only when the grid shows at least one item, and it runs
            ' after the order row is already updated.
            If Synaptic_Objednavky_Prijate_Polozky1.Grd.Rows.Count > 0 Then

                ' For the Skladova and Programovani types the user may set Nerezervovat=1 on every
                ' item. Declining leaves the items unchanged while the header change stays saved.
                If cboDruhObjednavky.SelectedItem.DataValue = InterfaceDefinition.Enums.DruhObjednavky.Skladova Or
                   cboDruhObjednavky.SelectedItem.DataValue = InterfaceDefinition.Enums.DruhObjednavky.Programovani Then

                    If Ixleza.Controls.UI.MsgboxTranslated("Objednávka je nastavena jako skladová." & vbCrLf & "Nastavit u položek status 'neblokovat sklad'?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.Yes Then

                        cnn.CommandText = "UPDATE OBJEDNAVKY_Polozky SET Nerezervovat=1 WHERE ID_Objednavka=" & iID
                        cnn.ExecuteNonQuery()

                    End If
                Else

                    ' ISNULL counts null flags as 0, so the sum is above zero exactly when at
                    ' least one item has Nerezervovat set.
                    Dim cnn2 As New Core.IxlezaSQLCommand("SELECT SUM(ISNULL(Nerezervovat, 0)) FROM OBJEDNAVKY_Polozky WHERE ID_Objednavka = " & iID)
                    Dim neblokovat As Boolean = cSysnum("" & cnn2.ExecuteScalar) > 0

                    If neblokovat Then

                        If Ixleza.Controls.UI.MsgboxTranslated("Objednávka není nastavena jako skladová, přesto má položky neblokující sklad." & vbCrLf & "Nastavit u položek status 'blokovat sklad'?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.Yes Then

                            cnn.CommandText = "UPDATE OBJEDNAVKY_Polozky SET Nerezervovat=0 WHERE ID_Objednavka=" & iID
                            cnn.ExecuteNonQuery()

                        End If

                    End If

                End If

            End If

            ' The recipient is saved last. If this throws, Ulozeno stays False even though the
            ' order row and item flags were already written.
            CtlPrijemce1.UlozitPrijemce()
            Ulozeno = True

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Database.Close(cnn)
        End Try

        ' Cursor restoration sits after the Try block, so it also runs after a handled error.
        Application.DoEvents()
        Me.Cursor = Cursors.Default
        MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()

    End Sub 'Uloží záznam

    ''' <summary>
    ''' The form closes only after a successful save; the save reports its own errors.
    ''' </summary>
    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles BtnOK.Click

        Ulozit()
        If Ulozeno Then Close()

    End Sub

    ''' <summary>
    ''' In add mode the order with iID is deleted before closing, so cancelling a new order discards
    ''' its record.
    ''' </summary>
    Private Sub BtnStorno_Click(sender As Object, e As EventArgs) Handles BtnStorno.Click
        If AddNewMode Then
            Objednavka.Delete(iID, True)
        End If
        Close()
    End Sub

    Private Sub TxtPoznamka_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPoznamka.ValueChanged
        Try
            ' A note made only of spaces counts as empty and gives the "NE" caption in black.
            If Trim(Me.TxtPoznamka.Text) <> "" Then
                Me.tbDefault.Tabs("POZ").Text = "Poznámka (ANO)"
                Me.tbDefault.Tabs("POZ").Appearance.ForeColor = Color.Crimson
            Else
                Me.tbDefault.Tabs("POZ").Text = "Poznámka (NE)"
                Me.tbDefault.Tabs("POZ").Appearance.ForeColor = Color.Black
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub BtnPrint_Click(sender As Object, e As EventArgs) Handles BtnPrint.Click

        ' A disabled OK button means the order cannot be saved; the user may still print the
        ' stored data.
        If BtnOK.Enabled = False Then
            If Not Ixleza.Controls.UI.MsgboxTranslated("Objednávku nelze uložit. Pokračovat v tisku?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then Exit Sub

        Else
            ' A new order must be saved successfully before printing. Clearing AddNewMode
            ' afterwards stops a later Storno from deleting the now-saved record.
            If AddNewMode Then
                If Not (Ixleza.Controls.UI.MsgboxTranslated("Objednávka není uložena. " &
                                "Přejete si nyní objenávku uložit?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes) Then _
                                                                                Exit Sub
                Ulozit()
                If Not Ulozeno Then Exit Sub
                AddNewMode = False
            Else
                ' An existing order is saved and printing follows whatever value Ulozeno ends
                ' with.
                Ulozit()
            End If
        End If

        Core.Printing.UI.PrintDialog(90, iID, "Tisk objednávky odběratele", Me, Core.Printing.UI.PrintedDocumentType.Order, iID, CtlOdberatel1.IDOdberatel)
    End Sub

    Private Sub btnOrderInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOrderInfo.Click
        Dim orderInfo As InterfaceDefinition.WSExchange.WSExchangeOrders.OrderInfo
        Dim wsExchange As New Core.NETCore.EDI.WSExchange
        ' Order info is built for iID from stored data and handed to ExportToCSV.
        orderInfo = wsExchange.GetOrderInfo(iID)
        Core.NETCore.EDI.WSExchange.ExportToCSV(orderInfo)
    End Sub

    Private Sub Synaptic_Objednavky_Prijate_Polozky1_OnEdit(ItemsCount As Integer) Handles Synaptic_Objednavky_Prijate_Polozky1.OnEdit
        ' Totals are re-queried after every item edit so the labels follow the item grid.
        NacistCastky()
    End Sub

    Private Sub UltraButton1_Click(sender As System.Object, e As System.EventArgs) Handles UltraButton1.Click

        ' Currency and rate can change only while Objednavka.Stav reports Editable; otherwise the
        ' user just gets an explanation.
        If Objednavka.Stav(iID) = InterfaceDefinition.WSExchange.WSExchangeOrders.OrderInfo.OrderState.Editable Then

            Dim frm As New frmZmenaKurzu(iID)

            If frm.ShowDialog() = DialogResult.OK Then
                ' After an accepted change the whole form reloads, so currencies, rate, items and
                ' totals pick up the new values.
                Nacist()
            End If

            If frm IsNot Nothing Then
                frm.Dispose()
                frm = Nothing
            End If

        Else

            Ixleza.Controls.UI.MsgboxTranslated("Objednávka je již částečně nebo kompletně zpracovaná a nelze u ní měnit měnu ani kurz.", MsgBoxStyle.Information)

        End If

    End Sub

    Private Sub btnZmeny_Click(sender As System.Object, e As System.EventArgs) Handles btnZmeny.Click
        Core.NETCore.ChangeLog.UI.ShowChangeLog(Core.NETCore.ChangeLog.Enums.RecordTypes.Objednavka_Odberatel, iID, Me)
    End Sub

    Private Sub btnTiskProforma_Click(sender As System.Object, e As System.EventArgs) Handles btnTiskProforma.Click

        Dim frm As New Tisk_ProformaDL(iID)
        frm.ShowDialog()
        frm.Dispose()

    End Sub

    Private Sub optIntradenni_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub optSkladovaObjednavka_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub btnExpedice_Click(sender As System.Object, e As System.EventArgs) Handles btnExpedice.Click
        ' The order is added to fast release, an event is logged, and the user gets a
        ' confirmation.
        Objednavka.AddToFastRelease(iID, True)
        Core.NETCore.Events.UI.UIPublic.AddEvent(Core.NETCore.Events.Enums.Events.CustomerOrderAddingToQuickRelease)
        Ixleza.Controls.UI.MsgboxTranslated("Hotovo.", MsgBoxStyle.Information)

    End Sub

    Private Sub btnOrder_Click(sender As System.Object, e As System.EventArgs) Handles btnOrder.Click
        Dim objednavkyAutomation As New Core.NETCore.Objednavky.Automation.Warehouse()
        ' Starts automated order creation based on the order iID.
        objednavkyAutomation.CreateAutomatedOrderByOrder(iID)

    End Sub

    Private Sub CboDoprava_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboDoprava.ValueChanged

        ' This repeats the loading logic. Moving to a non-Zasilkovna transport resets
        ' iIDDopravaPoddoprava to -1, so switching back preselects nothing rather than the branch
        ' that was stored earlier.
        If Doprava.IsZasilkovna(CInt(CboDoprava.SelectedItem.DataValue)) Then
            Doprava.ListOfZasilkovnaBranches(cboDopravaPoddoprava, iIDDopravaPoddoprava)
            cboDopravaPoddoprava.Enabled = True
        Else
            iIDDopravaPoddoprava = -1
            cboDopravaPoddoprava.Items.Clear()
            cboDopravaPoddoprava.Items.Add(-1, "---")
            cboDopravaPoddoprava.SelectedIndex = 0
            cboDopravaPoddoprava.Enabled = False
        End If
    End Sub


    Private Sub IStandardCheckBox1_CheckedChanged(sender As Object, e As EventArgs)

    End Sub
End Class
