' Edits one line of a customer order stored in OBJEDNAVKY_Polozky: the constructor stores the
' order context, loads the row and its prices through Nacist, then locks the form if the line is
' already ordered from a supplier or the user lacks rights 389 or 459. Saving happens only in the
' Closing handler. OK and Retry run ValidateForm and then Ulozit, which updates the row, writes a
' change-log entry and lets the price control save its own data. The Loaded flag is False until
' the constructor finishes, so the product-change handler keeps the stored prices during loading
' instead of fetching fresh ones.
Imports InterfaceDefinition
Imports System.Data.SqlClient
Imports Ixleza.Controls
Imports IxleZa
Imports Core.NETCore

Partial Class Add_Polozka

    ''' <summary>
    ''' Chooses the change-log text in Ulozit and whether closing without OK or Retry deletes the
    ''' row for this ID.
    ''' </summary>
    Private AddNewMode As Boolean = False
    Private iIDObjednavka As Integer = -1
    Private iIDKontakt As Integer = -1
    Private iIDPrijemce As Integer = -1
    ''' <summary>
    ''' Set by any of the three checks in the constructor, applied to the controls by SetTlacitka,
    ''' and used to choose which field gets focus after a product change.
    ''' </summary>
    Private iReadOnly As Boolean = False
    ''' <summary>
    ''' False while the constructor fills the controls, so the product-change handler skips
    ''' refreshing stock and prices; nmeMnozstvi_ValueChanged also clears it for a moment while it
    ''' updates the price control.
    ''' </summary>
    Private Loaded As Boolean = False
    ''' <summary>
    ''' Each failing check overwrites this text, so the panel shows only the last one; with a
    ''' supplier link and no right 459, the 459 message is shown.
    ''' </summary>
    Private iReadOnlyMsg As String = ""
    ''' <summary>
    ''' Written by Ulozit and read by the Closing handler to decide whether the form may close.
    ''' </summary>
    Private iUlozeno As Boolean = False
    Private iIDMena As Integer = -1
    Private iIDMenaCizi As Integer = -1
    ''' <summary>
    ''' Exchange rate handed to the price control and used to convert prices whose payment currency
    ''' is not iIDMenaCizi.
    ''' </summary>
    Private iKurz As Double = 1.0

    Public Sub New(ByVal ID As Integer, ByVal IDObjednavka As Integer, ByVal IDKontakt As Integer, ByVal IDPrijemce As Integer, ByVal AddNewMode As Boolean, ByVal IDMena As Integer, ByVal IDMenaCizi As Integer, ByVal Kurz As Double)

        InitializeComponent()
        Me.AddNewMode = AddNewMode
        Me.ID = ID
        Me.iIDObjednavka = IDObjednavka
        Me.iIDKontakt = IDKontakt
        Me.iIDPrijemce = IDPrijemce
        Me.iIDMena = IDMena
        Me.iIDMenaCizi = IDMenaCizi
        Me.iKurz = Kurz

        ' Nacist also loads the supplier-link grid, so it must run before the grid's row count is
        ' checked below.
        Call Nacist()

        ' Any linked supplier order locks the line, including the product picker.
        If Me.Vazby_Objednavky_Dodavatele1.Grd.Rows.Count > 0 Then

            Me.iReadOnly = True
            Me.iReadOnlyMsg = "Položka je objednána u dodavatele a nelze ji měnit."
            Me.CtlProductGroup1.isReadOnly = True

        End If

        ' Without right 389 the whole fill panel and both saving buttons are disabled, so the user
        ' can only cancel.
        If Core.NETCore.Users.AccessRightManager.OveritOpravneni(389, False) = False Then
            Me.iReadOnly = True
            Me.iReadOnlyMsg = "Nemáte oprávnění pro provádění změn. Oprávnění č. 389."
            Me.Add_Polozka_Fill_Panel.Enabled = False
            Me.BtnOK.Enabled = False
            Me.BtnRetry.Enabled = False
            Me.btnRefreshPrice.Enabled = False
        End If

        ' Right 459 disables only the price control and the price refresh; other fields stay
        ' editable unless another check locked them.
        If Core.NETCore.Users.AccessRightManager.OveritOpravneni(459, False) = False Then
            Me.iReadOnly = True
            Me.iReadOnlyMsg = "Nemáte oprívnění pro změnu cen. Oprávnění č. 459."
            Me.CtlCeny1.Enabled = False
            Me.btnRefreshPrice.Enabled = False
        End If

        If Me.iReadOnly = True Then

            IxlezaInfoPanel1.InitInfoPanel("Uzamčeno", Me.iReadOnlyMsg, Core.IxlezaInfoPanel.LabelTypes.Warning, False)

        Else

            IxlezaInfoPanel1.CloseInfoPanel()

        End If

        ' Runs after all three checks so it sees the final iReadOnly; when locked it disables the
        ' price refresh again, even if the user has right 459.
        Call SetTlacitka()

        ' Set last so that handlers fired while the constructor fills the controls skip their
        ' refresh logic.
        Me.Loaded = True

    End Sub

    ''' <summary>
    ''' Reads the row for ID into the controls; if no row matches, the fields keep their designer
    ''' defaults, but the VAT rate, the price control and the supplier grid are still loaded.
    ''' </summary>
    Private Sub Nacist()
        Dim ocmd As New SqlCommand
        ocmd.Connection = Database.Connection
        Dim odr As SqlDataReader = Nothing

        Try
            ocmd.CommandText = "SELECT * from OBJEDNAVKY_Polozky where ID=" & Me.ID
            odr = ocmd.ExecuteReader()

            If odr.Read() Then
                ' Appending "" turns a DBNull column into an empty string before Val or cSysnum,
                ' so a null product id becomes 0.
                Me.CtlProductGroup1.IDPodprodukt = Val(odr("ID_Produkt") & "")
                Me.nmeMnozstvi.Value = Database.cSysnum(odr("Mnozstvi") & "")
                Me.CtlCeny1.Mnozstvi = Database.cSysnum(odr("Mnozstvi") & "")
                Me.nm_Zruseno.Value = Database.cSysnum(odr("Mnozstvi_Zruseno") & "")
                Me.nmDodano.Value = Database.cSysnum(odr("Mnozstvi_Dodano") & "")
                Me.nmExpedovat.Value = Database.cSysnum(odr("Mnozstvi_Expedovat") & "")
                ' Quantity still open on the line; for example, ordered 10, delivered 3 and
                ' cancelled 2 gives 5.
                Me.OriginMJ = Me.nmeMnozstvi.Value - Me.nmDodano.Value - Me.nm_Zruseno.Value

                ' On load this shows MJDispozice, the same as a product change or a price
                ' refresh.
                Me.nmDispozice.Value = Warehouse.SkladoveKarty.Karta.MJZustatek(Val(odr("ID_Produkt") & ""), Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo().IDSklad).MJDispozice
                ' Fills the unit combo from code list 20 and selects the stored unit id.
                Ciselniky.Ciselnik.FillList(20, cboMJednotky, 1, Val(odr("ID_MJednotka") & ""), False, " ", CType(-1, Core.CoreOld.enums_CntrSortType), CType(1, Core.CoreOld.enums_CntrSortOrder))
                ' Only a stored value of exactly 1 checks this box, while any non-zero value
                ' checks Nerezervovat below; a stored 2 leaves this one unchecked and that one
                ' checked.
                Me.chkNeobjednavat.Checked = IIf(Val(odr("Neobjednavat") & "") = 1, True, False)
                Me.chkNerezervovat.Checked = IIf(Val(odr("Nerezervovat") & "") = 0, False, True)
                Me.TxtPoznamka.Text = Trim(odr("Poznamka") & "")
                Me.txtCi1.Text = Trim(odr("CustomerInfo1") & "")
                Me.txtCi2.Text = Trim(odr("CustomerInfo2") & "")
                Me.txtCi3.Text = Trim(odr("CustomerInfo3") & "")
                Me.txtKodOdberatele.Text = Trim(odr("CustomerCode") & "")
                Me.txtKodOdberateleVyrobce.Text = Trim(odr("CustomerCodeBrand") & "")
                Me.CtlVozidlo1.Nacist(Val(odr("ID_Vozidlo") & ""), Me.iIDKontakt, True)

                Core.NETCore.Objednavky.Odberatele.UI.FillListOfOrderWorkStates(Me.cboStavZpracovani, Val(odr("WorkStateID") & ""))
                Me.chkEnforceRelease.Checked = IIf(Val(odr("ForceRelease") & "") = 1, True, False)

            End If

            ' The reader is closed before the VAT, price and grid loads below, which can run their
            ' own queries on the shared connection.
            odr.Close()

            ' The VAT rate comes from the product group and the contact, and it is set before
            ' CtlCeny1.Nacist loads the stored prices.
            Me.CtlCeny1.DPHSazba = Produkty.Skupina.DPHSazba(Me.CtlProductGroup1.IDSkupina, iIDKontakt).Sazba
            Me.CtlCeny1.Nacist(ID, iIDMena, iIDMenaCizi, iKurz, False, Core.Setting.SettingForMenaKurz.RateDivide, iIDKontakt, iIDPrijemce, Me.CtlProductGroup1.IDPodprodukt, (Core.NETCore.Doklady.Vydane.Enums.TypPolozky.Produkt))
            Me.Vazby_Objednavky_Dodavatele1.Nacist(Me.ID)

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())

        Finally
            ' Closes the reader and command on both the success and the error path; odr may still
            ' be Nothing if ExecuteReader failed.
            Database.Close(odr, ocmd)

        End Try

    End Sub
    ''' <summary>
    ''' This only updates an existing row, so the line must already be in OBJEDNAVKY_Polozky,
    ''' even in add mode. Exceptions are reported and not rethrown; iUlozeno stays False, so the
    ''' closing handler keeps the form open.
    ''' </summary>
    Private Sub Ulozit()

        Me.iUlozeno = False
        Try

            ' Numeric values are written into the SQL text through cSQLnum, while the free-text
            ' fields are passed as parameters; ID_Pripad is always written as -1.
            Dim ocmd As SqlCommand = New SqlCommand( _
        "UPDATE		OBJEDNAVKY_Polozky " & _
        " SET " & _
        "			ID_Objednavka=" & Me.iIDObjednavka & _
        ", " & _
        "			ID_TypPolozky=" & Core.NETCore.Doklady.Vydane.Enums.TypPolozky.Produkt & _
        ", " & _
        "			ID_Produkt=" & Me.CtlProductGroup1.IDPodprodukt & _
        ", " & _
        "			ID_MJednotka=" & Me.cboMJednotky.SelectedItem.DataValue & _
        ", " & _
        "			ID_Vozidlo=" & Me.CtlVozidlo1.IDVozidlo & _
        ", " & _
        "			WorkStateID=" & Me.cboStavZpracovani.SelectedItem.DataValue & _
        ", " & _
        "			Mnozstvi=" & Database.cSQLnum(Me.nmeMnozstvi.Value) & _
        ", " & _
        "			Mnozstvi_Dodano=" & Database.cSQLnum(Me.nmDodano.Value) & _
        ", " & _
        "			Mnozstvi_Zruseno=" & Database.cSQLnum(Me.nm_Zruseno.Value) & _
        ", " & _
        "			Mnozstvi_Expedovat=" & Database.cSQLnum(Me.nmExpedovat.Value) & _
        ", " & _
        "			Poznamka=@Poznamka" & _
        ", " & _
        "			ID_Pripad=" & -1 & _
        ", " & _
        "			Neobjednavat=" & IIf(Me.chkNeobjednavat.Checked = True, 1, 0) & _
        ", " & _
        "			Nerezervovat=" & IIf(Me.chkNerezervovat.Checked = True, 1, 0) & _
        ", " & _
        "			ForceRelease=" & IIf(Me.chkEnforceRelease.Checked = True, 1, 0) & _
        ", " & _
        "			CustomerInfo1=@CustomerInfo1" & _
        ", " & _
        "			CustomerInfo2=@CustomerInfo2" & _
        ", " & _
        "			CustomerInfo3=@CustomerInfo3 ," & _
        "			CustomerCode=@CustomerCode, " & _
        "			CustomerCodeBrand=@CustomerCodeBrand " & _
        "where		ID = " & Val(Me.ID), Database.Connection)

            ' Text is cut to 400 characters for the note and to 50 for the customer fields before
            ' it is bound.
            ocmd.Parameters.AddWithValue("@Poznamka", Strings.Left(Me.TxtPoznamka.Text, 400))
            ocmd.Parameters.AddWithValue("@CustomerInfo1", Strings.Left(Me.txtCi1.Text, 50))
            ocmd.Parameters.AddWithValue("@CustomerInfo2", Strings.Left(Me.txtCi2.Text, 50))
            ocmd.Parameters.AddWithValue("@CustomerInfo3", Strings.Left(Me.txtCi3.Text, 50))
            ocmd.Parameters.AddWithValue("@CustomerCode", Strings.Left(Me.txtKodOdberatele.Text, 50))
            ocmd.Parameters.AddWithValue("@CustomerCodeBrand", Strings.Left(Me.txtKodOdberateleVyrobce.Text, 50))

            ocmd.ExecuteNonQuery()
            Database.Close(ocmd)

            ' Both branches log the change type Update; only the message text tells an added line
            ' from an edited one.
            If Me.AddNewMode = False Then

                ChangeLog.Logger.WriteLog(ID, ChangeLog.Enums.RecordTypes.ItemOfOrder, ChangeLog.Enums.RecordChangeTypes.Update, "Úprava položky objednávky: " & Core.NETCore.Objednavky.UniveraslController.ItemText(ID, True))

            Else

                ChangeLog.Logger.WriteLog(ID, ChangeLog.Enums.RecordTypes.ItemOfOrder, ChangeLog.Enums.RecordChangeTypes.Update, "Přidání položky objednávky: " & Core.NETCore.Objednavky.UniveraslController.ItemText(ID, True))

            End If

            ' Prices are saved after the row update and the log entry, so if this call throws, the
            ' row is already updated but iUlozeno stays False and the form stays open.
            Me.CtlCeny1.Ulozit(Me.ID)
            Me.iUlozeno = True

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())

        End Try

    End Sub
    ''' <summary>
    ''' Arrow keys move between the product picker, the quantity and OK; Enter also jumps to OK.
    ''' </summary>
    Private Sub nmeMnozstvi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles nmeMnozstvi.KeyDown

        Select Case e.KeyCode
            Case Keys.Up
                Me.CtlProductGroup1.Focus()

            Case Keys.Down, Keys.Enter
                BtnOK.Focus()

        End Select

    End Sub
    Private Sub nmeCenaMJ_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        Select Case e.KeyCode
            Case Keys.Up
                Me.nmeMnozstvi.Focus()

            Case Keys.Down, Keys.Enter
                SendKeys.Send("{TAB}")

        End Select

    End Sub
    Private Sub nmeSlevaCastka_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        Select Case e.KeyCode
            Case Keys.Up
                SendKeys.Send("+{TAB}")

            Case Keys.Down, Keys.Enter
                SendKeys.Send("{TAB}")

        End Select

    End Sub
    Private Sub nmeCenaPoSleve_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        Select Case e.KeyCode
            Case Keys.Up
                SendKeys.Send("+{TAB}")

            Case Keys.Down, Keys.Enter
                If Me.AddNewMode = True Then
                    Me.BtnRetry.Focus()
                Else
                    Me.BtnOK.Focus()
                End If

        End Select

    End Sub
    ''' <summary>
    ''' Selects the whole quantity on entry so that typing replaces the value.
    ''' </summary>
    Private Sub nmeCenaCelkem_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmeMnozstvi.Enter
        sender.SelectAll()
    End Sub
    Private Sub BtnOK_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Up Then
            Me.nmeMnozstvi.Focus()
        End If
    End Sub
    Private Sub AX_Minicross_Polozka1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Down Then
            Me.nmeMnozstvi.Focus()
        End If
    End Sub
    ''' <summary>
    ''' The buttons only set DialogResult and close; validation and saving happen in the Closing
    ''' handler, which can cancel the close.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Private Sub BtnRetry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRetry.Click
        Me.DialogResult = Windows.Forms.DialogResult.Retry
        Me.Close()
    End Sub
    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    ''' <summary>
    ''' Checks run in order and the first failure shows a message and returns False; the price
    ''' control's own validation runs last.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        If CtlProductGroup1.IDSkupina < 1 Then
            Ixleza.Controls.UI.MsgboxTranslated("Skladové číslo musí být určeno.", MsgBoxStyle.Exclamation, Nothing, "")
            Return (False)
        End If

        ' Only a quantity equal to zero is rejected here.
        If Me.nmeMnozstvi.Value = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated("Množství musí být větší než 0.", MsgBoxStyle.Exclamation, Nothing, "")
            Call Me.nmeMnozstvi.Focus()
            Call Me.nmeMnozstvi.SelectAll()
            Return False
        End If

        ' The quantity to dispatch may not exceed the open quantity; for example, ordered 10,
        ' cancelled 2 and delivered 5 allow at most 3, so 4 fails.
        If Me.nmExpedovat.Value > (Me.nmeMnozstvi.Value - Me.nm_Zruseno.Value - Me.nmDodano.Value) Then

            Ixleza.Controls.UI.MsgboxTranslated("Součet množství k expedici, dodaného množství a zrušeného množství nemůže být větší než množství objednané.", MsgBoxStyle.Exclamation, Nothing, "")
            Me.nmExpedovat.Focus()
            Me.nmExpedovat.SelectAll()
            Return False
        End If

        If CtlCeny1.ValidatePrices = False Then
            Return False
        End If

        Return True

    End Function
    ''' <summary>
    ''' OK and Retry both validate and save, and a failed validation or save cancels the close so
    ''' the user can correct the input. Any other result in add mode removes the row that already
    ''' exists for the new line.
    ''' </summary>
    Private Sub Add_Polozka_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        Select Case Me.DialogResult

            Case System.Windows.Forms.DialogResult.OK
                If ValidateForm() = True Then
                    Call Ulozit()
                    If Me.iUlozeno = False Then e.Cancel = True
                Else
                    e.Cancel = True
                End If

            Case System.Windows.Forms.DialogResult.Retry
                If ValidateForm() = True Then
                    Call Ulozit()
                    If Me.iUlozeno = False Then e.Cancel = True
                Else
                    e.Cancel = True
                End If

            ' Cancel and any other result end up here; outside add mode nothing is written.
            Case Else
                If Me.AddNewMode = True Then
                    DeleteOnCancelNew()
                End If

        End Select

    End Sub
    ''' <summary>
    ''' Deletes the row for this ID through the shared database helper.
    ''' </summary>
    Private Sub DeleteOnCancelNew()

        Database.DeleteRecord("OBJEDNAVKY_Polozky", Val(ID), False, "")

    End Sub
    Private Sub btnCiselnikMJ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' Each time the form is activated, focus returns to the product picker if it is editable;
    ''' errors from Focus are ignored.
    ''' </summary>
    Private Sub Add_Polozka_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        Try
            If Me.CtlProductGroup1.isReadOnly = False Then Me.CtlProductGroup1.Focus()

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Applies iReadOnly to the product picker, the quantity, the unit combo and the price refresh
    ''' button, making them editable again when the form is not locked.
    ''' </summary>
    Private Sub SetTlacitka()
        If iReadOnly = True Then
            Me.CtlProductGroup1.isReadOnly = True
            Me.nmeMnozstvi.ReadOnly = True
            Me.cboMJednotky.ReadOnly = True
            Me.btnRefreshPrice.Enabled = False
        Else
            Me.CtlProductGroup1.isReadOnly = False
            Me.nmeMnozstvi.ReadOnly = False
            Me.cboMJednotky.ReadOnly = False
            Me.btnRefreshPrice.Enabled = True

        End If
    End Sub
    Private OriginMJ As Double = 0.0
    ''' <summary>
    ''' Passes the new quantity to the price control; Loaded is cleared during the assignment so
    ''' that handlers here reached from it exit early.
    ''' </summary>
    Private Sub nmeMnozstvi_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmeMnozstvi.ValueChanged
        If Me.Loaded = False Then Exit Sub
        Loaded = False
        Me.CtlCeny1.Mnozstvi = Me.nmeMnozstvi.Value
        Loaded = True
    End Sub
    Private Sub nmExpedovat_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmExpedovat.ValueChanged
        If Me.Loaded = False Then Exit Sub
    End Sub
    ''' <summary>
    ''' With a valid product group, gives the price control the sub-product and moves focus to the
    ''' quantity, or to the cancelled quantity when locked; with no group it sets the price product
    ''' to -1.
    ''' </summary>
    Private Sub CtlProductGroup1_onIDCahnge(ByVal NewID As Integer) Handles CtlProductGroup1.OnIDCahnge

        If Me.CtlProductGroup1.IDSkupina > 0 Then
            Me.CtlCeny1.IDProdukt = Me.CtlProductGroup1.IDPodprodukt
            If Me.iReadOnly = False Then
                Me.nmeMnozstvi.Focus()
                Me.nmeMnozstvi.SelectAll()
            Else
                Me.nm_Zruseno.Focus()
                Me.nm_Zruseno.SelectAll()
            End If

            ' Skipped during loading so that the stored prices stay; after loading, a new product
            ' refreshes stock on hand in the session's warehouse, the VAT rate and the customer
            ' prices.
            If Me.Loaded = True Then
                Me.nmDispozice.Value = Warehouse.SkladoveKarty.Karta.MJZustatek(Me.CtlProductGroup1.IDPodprodukt, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo().IDSklad).MJDispozice
                Me.CtlCeny1.DPHSazba = Produkty.Skupina.DPHSazba(Me.CtlProductGroup1.IDSkupina, iIDKontakt).Sazba
                Dim Cena As InterfaceDefinition.RALMETEC.CatalogItemPrice = Core.[Shared].NETCore.Ceny.Prodejni.Zakaznika.Cena(Me.iIDKontakt, Me.iIDPrijemce, Me.CtlProductGroup1.IDPodprodukt, False)

                ' If the price is already in the order's foreign currency, its values are taken as
                ' they are; otherwise the overloads taking iKurz convert them.
                If Cena.IDCurrencyPayment = Me.iIDMenaCizi Then
                    Me.CtlCeny1.CenaMO = Cena.CenaPultovaCizi
                    Me.CtlCeny1.Sleva_Procenta = Cena.RabatCelkem
                    Me.CtlCeny1.CenaPC = Cena.CenaProdejniCizi
                Else
                    Me.CtlCeny1.CenaMO = Cena.CenaPultovaCizi(iKurz)
                    Me.CtlCeny1.Sleva_Procenta = Cena.RabatCelkem
                    Me.CtlCeny1.CenaPC = Cena.CenaProdejniCizi(iKurz)
                End If
            End If

        Else
            Me.CtlCeny1.IDProdukt = -1
        End If

    End Sub
    ''' <summary>
    ''' Does the same refresh as a product change after loading, but does not update the VAT rate or
    ''' check the product group.
    ''' </summary>
    Private Sub btnRefreshPrice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshPrice.Click
        Try
            Me.nmDispozice.Value = Warehouse.SkladoveKarty.Karta.MJZustatek(Me.CtlProductGroup1.IDPodprodukt, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo().IDSklad).MJDispozice
            Dim Cena As InterfaceDefinition.RALMETEC.CatalogItemPrice = Core.[Shared].NETCore.Ceny.Prodejni.Zakaznika.Cena(Me.iIDKontakt, Me.iIDPrijemce, Me.CtlProductGroup1.IDPodprodukt, False)

            If Cena.IDCurrencyPayment = Me.iIDMenaCizi Then
                Me.CtlCeny1.CenaMO = Cena.CenaPultovaCizi
                Me.CtlCeny1.Sleva_Procenta = Cena.RabatCelkem
                Me.CtlCeny1.CenaPC = Cena.CenaProdejniCizi
            Else
                Me.CtlCeny1.CenaMO = Cena.CenaPultovaCizi(iKurz)
                Me.CtlCeny1.Sleva_Procenta = Cena.RabatCelkem
                Me.CtlCeny1.CenaPC = Cena.CenaProdejniCizi(iKurz)
            End If

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)

        End Try

    End Sub
    ''' <summary>
    ''' The "Get" button opens the picker for code list 20; a returned id of -1 means nothing was
    ''' chosen, otherwise the combo is refilled with the chosen unit selected.
    ''' </summary>
    Private Sub cboMJednotky_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles cboMJednotky.EditorButtonClick

        If e.Button.Key = "Get" Then
            Dim okartycky As Core.Ciselniky.Ciselnik = New Core.Ciselniky.Ciselnik
            Dim rsp As Core.CoreOld.structure_CntrResponse = Core.Ciselniky.Ciselnik.GetCiselnik(20, Val(Me.cboMJednotky.SelectedItem.DataValue), Me, "")

            If rsp.cn_ID <> -1 Then
                Ciselniky.Ciselnik.FillList(20, Me.cboMJednotky, 1, rsp.cn_ID, False, " ", CType(-1, Core.CoreOld.enums_CntrSortType), CType(1, Core.CoreOld.enums_CntrSortOrder))
            End If
        End If

    End Sub
    ''' <summary>
    ''' Shows the change-log entries for this order line, the same record type Ulozit writes.
    ''' </summary>
    Private Sub btnZmeny_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZmeny.Click
        Core.NETCore.ChangeLog.UI.ShowChangeLog(ChangeLog.Enums.RecordTypes.ItemOfOrder, ID, Me)
    End Sub
    Private Sub CtlProductGroup1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles CtlProductGroup1.Load

    End Sub
    ''' <summary>
    ''' The expedition history is loaded each time its tab is selected, not once in the constructor.
    ''' </summary>
    Private Sub tbPhones_Customer_SelectedTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles tbPhones_Customer.SelectedTabChanged

        Select Case DirectCast(DirectCast(e, Infragistics.Win.UltraWinTabControl.TabEventArgs), Infragistics.Win.UltraWinTabControl.TabEventArgs).Tab.Key

            Case "Expedition"
                Me.CtlExpeditionHistory1.Nacist(Me.ID)

        End Select


    End Sub
End Class
