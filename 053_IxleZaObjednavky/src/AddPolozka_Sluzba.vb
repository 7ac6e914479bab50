' Edits one service line of an order, stored as a row of OBJEDNAVKY_Polozky and keyed by iID. The
' constructor stores the order, contact, recipient and currency context, loads the row with
' Nacist, then applies two permission checks: one locks the whole form, the other locks only the
' prices. CtlCeny1 holds the price part: the form gives it the quantity, VAT rate and product, and
' it loads and saves its own data for the same row ID. Data is written only from the Closing
' handler: OK or Retry validate and call Ulozit, and a failed save keeps the dialog open. In add
' mode any other result deletes the row, so the row must already exist before the form opens,
' because Ulozit only updates it.
Imports IxleZa.Partneri
Imports Ixleza.Controls
Imports Core
Imports System.ComponentModel
Imports Core.NETCore.ChangeLog
Imports Core.NETCore.Objednavky

Public Class AddPolozka_Sluzba
    ''' <summary>
    ''' When True, the row counts as newly created: closing without OK or Retry deletes it, and the
    ''' change log text says the line was added.
    ''' </summary>
    Private AddNewMode As Boolean = False
    Private iIDObjednavka As Integer = -1
    Private iIDKontakt As Integer = -1
    Private iIDPrijemce As Integer = -1

    ''' <summary>
    ''' Key of the row used by every load, update, delete and change log call here, and passed on to
    ''' CtlCeny1.
    ''' </summary>
    Private iID As Integer = -1
    ''' <summary>
    ''' Set only in the constructor, when the first permission check fails; SetTlacitka and the item
    ''' change handler read it.
    ''' </summary>
    Private iReadOnly As Boolean = False
    ''' <summary>
    ''' Stays False until the constructor ends, so handlers fired while Nacist fills the controls do
    ''' not push values or reprice; nmeMnozstvi_ValueChanged also uses it as a re-entry guard.
    ''' </summary>
    Private Loaded As Boolean = False
    Private iReadOnlyMsg As String = ""
    ''' <summary>
    ''' Outcome of the last Ulozit call; the Closing handler cancels the close when it is False.
    ''' </summary>
    Private iUlozeno As Boolean = False

    Private iIDMena As Integer = -1
    Private iIDMenaCizi As Integer = -1
    ''' <summary>
    ''' Rate used with iIDMena and iIDMenaCizi; it defaults to 1 and is passed to CtlCeny1.Nacist
    ''' and to the catalog price conversions.
    ''' </summary>
    Private iKurz As Double = 1

    Public Sub New(ByVal ID As Integer, ByVal IDObjednavka As Integer, ByVal IDKontakt As Integer, ByVal IDPrijemce As Integer, ByVal AddNewMode As Boolean, ByVal IDMena As Integer, ByVal IDMenaCizi As Integer, ByVal Kurz As Double)

        InitializeComponent()
        Me.AddNewMode = AddNewMode
        Me.iID = ID
        Me.iIDObjednavka = IDObjednavka
        Me.iIDKontakt = IDKontakt
        Me.iIDPrijemce = IDPrijemce
        Me.iIDMena = IDMena
        Me.iIDMenaCizi = IDMenaCizi
        Me.iKurz = Kurz

        ' Runs while Loaded is still False, so filling the service, quantity and unit controls
        ' does not trigger repricing.
        Nacist()

        If Not NETCore.Users.AccessRightManager.OveritOpravneni(389, False) Then
            iReadOnly = True
            iReadOnlyMsg = "Nemáte oprávnění pro provádění změn."

            Add_Polozka_Fill_Panel.Enabled = False
            btnSave.Enabled = False
            btnRefreshPrice.Enabled = False


        End If

        If iReadOnly Then
            IxlezaInfoPanel1.InitInfoPanel("Uzamčeno", iReadOnlyMsg, IxlezaInfoPanel.LabelTypes.Uzamceno, False)
        Else
            IxlezaInfoPanel1.CloseInfoPanel()
        End If

        ' Separate from the read-only check: it can lock the price control and the refresh button
        ' even when the rest of the form stays editable.
        If Not NETCore.Users.AccessRightManager.OveritOpravneni(459, False) Then
            CtlCeny1.Enabled = False
            btnRefreshPrice.Enabled = False
        End If

        ' Must run after iReadOnly is settled, because it switches the input controls on that
        ' flag.
        SetTlacitka()

        ' From here on, quantity and service changes are passed to the price control.
        Loaded = True
    End Sub

    ''' <summary>
    ''' Reads the row by iID. If no row matches, the controls keep their defaults, but the VAT rate
    ''' and price control are still loaded with the current IDSluzba. Errors are passed to HandleErr
    ''' rather than rethrown, and Finally closes the reader and command.
    ''' </summary>
    Private Sub Nacist()
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = NETCore.Database.Connection
        Dim dr As SqlClient.SqlDataReader = Nothing

        Try
            cmd.CommandText = ("SELECT * from OBJEDNAVKY_Polozky where ID=" & iID)
            dr = cmd.ExecuteReader
            If dr.Read Then
                ' Appending "" turns a DBNull into an empty string, so Val yields 0 instead of
                ' failing.
                CtlServiceItem1.IDSluzba = Val(dr.Item("ID_Produkt") & "")
                nmeMnozstvi.Value = NETCore.Database.cSysnum(CStr(dr.Item("Mnozstvi") & ""))
                nm_Zruseno.Value = NETCore.Database.cSysnum(CStr(dr.Item("Mnozstvi_Zruseno") & ""))
                nmDodano.Value = NETCore.Database.cSysnum(CStr(dr.Item("Mnozstvi_Dodano") & ""))
                ' Given to the price control directly because nmeMnozstvi_ValueChanged ignores
                ' changes while Loaded is False.
                CtlCeny1.Mnozstvi = NETCore.Database.cSysnum(CStr(dr.Item("Mnozstvi") & ""))

                ' Fills the unit list and preselects the unit stored in the row.
                NETCore.Ciselniky.Ciselnik.FillList(CoreOld.CntrTypes.MJ, cboMJednotky, 1, Val(dr.Item("ID_MJednotka") & ""), False, " ", CoreOld.enums_CntrSortType.Default, CoreOld.enums_CntrSortOrder.Ascending)
                TxtPoznamka.Text = Trim(dr.Item("Poznamka") & "")

                CtlVozidlo1.Nacist(Val(dr.Item("ID_Vozidlo") & ""), iIDKontakt, True)

            End If
            ' Closed before the VAT and price loading that follows.
            dr.Close()

            ' The VAT rate depends on both the service and the contact and is set before
            ' CtlCeny1.Nacist loads the prices.
            CtlCeny1.DPHSazba = NETCore.Produkty.Skupina.DPHSazba(CtlServiceItem1.IDSluzba, iIDKontakt).Sazba
            CtlCeny1.Nacist(iID, iIDMena, iIDMenaCizi, iKurz, False, Setting.SettingForMenaKurz.RateDivide, iIDKontakt, iIDPrijemce, CtlServiceItem1.IDSluzba, NETCore.Doklady.Vydane.Enums.TypPolozky.Sluzba)

        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)

        Finally
            NETCore.Database.Close(dr, cmd)
        End Try

    End Sub

    ''' <summary>
    ''' The flag is cleared first so that any exception leaves it False. The UPDATE writes the form
    ''' fields and fixed values into the existing row: item type 2, zero dispatch quantity, -1 for
    ''' ID_Pripad, 1 for both Neobjednavat and Nerezervovat, and empty customer fields.
    ''' </summary>
    Private Sub Ulozit()
        iUlozeno = False
        Try
            ' With no unit selected, SelectedItem is Nothing and the exception reaches the Catch,
            ' so iUlozeno stays False and the dialog stays open.
            Dim cmd As New SqlClient.SqlCommand("UPDATE		OBJEDNAVKY_Polozky  SET " & _
                                                "			ID_Objednavka=" & iIDObjednavka & ", " & _
                                                "			ID_TypPolozky=" & 2 & ", " & _
                                                "			ID_Produkt=" & CtlServiceItem1.IDSluzba & ", " & _
                                                "			ID_MJednotka=" & cboMJednotky.SelectedItem.DataValue & ", " & _
                                                "			ID_Vozidlo=" & CtlVozidlo1.IDVozidlo & ", " & _
                                                "			WorkStateID=" & 0 & ", " & _
                                                "			Mnozstvi=" & NETCore.Database.cSQLnum((nmeMnozstvi.Value)) & ", " & _
                                                "			Mnozstvi_Dodano=" & NETCore.Database.cSQLnum((nmDodano.Value)) & ", " & _
                                                "			Mnozstvi_Zruseno=" & NETCore.Database.cSQLnum((nm_Zruseno.Value)) & ", " & _
                                                "			Mnozstvi_Expedovat=" & NETCore.Database.cSQLnum(0) & ", " & _
                                                "			Poznamka=@Poznamka, " & _
                                                "			ID_Pripad=" & -1 & ", " & _
                                                "			Neobjednavat=" & 1 & ", " & _
                                                "			Nerezervovat=" & 1 & ", " & _
                                                "			CustomerInfo1='" & NETCore.Database.CorrectSQLString((""), 50) & "', " & _
                                                "			CustomerInfo2='" & NETCore.Database.CorrectSQLString((""), 50) & "', " & _
                                                "			CustomerInfo3='" & NETCore.Database.CorrectSQLString((""), 50) & "' ," & _
                                                "			CustomerCode='" & NETCore.Database.CorrectSQLString((""), 50) & "', " & _
                                                "			CustomerCodeBrand='" & NETCore.Database.CorrectSQLString((""), 50) & "' " & _
                                                "where		ID = " & Val(iID), NETCore.Database.Connection)
            ' The note is cut to its first 400 characters before being bound to the parameter.
            cmd.Parameters.AddWithValue("@Poznamka", Strings.Left(TxtPoznamka.Text, 400))

            cmd.ExecuteNonQuery()
            NETCore.Database.Close(cmd)

            ''--------------------------------------------- ChangeLog
            If AddNewMode = False Then
                ' Both branches log a Modifikace change; only the text tells an edit apart from an
                ' addition.
                Logger.WriteLog(iID, Enums.RecordTypes.Objednavky_Polozka, Enums.RecordChangeTypes.Modifikace, "Úprava položky objednávky: " & UniveraslController.ItemText(iID, True))
            Else
                Logger.WriteLog(iID, Enums.RecordTypes.Objednavky_Polozka, Enums.RecordChangeTypes.Modifikace, "Přidání položky objednávky: " & UniveraslController.ItemText(iID, True))
            End If

            ' The price part is saved after the row update, and iUlozeno becomes True only when
            ' both succeed.
            CtlCeny1.Ulozit(iID)
            iUlozeno = True


        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

#Region "EVENT"
    ''' <summary>
    ''' Enter or Down jumps to the save button; Up goes back to the service picker.
    ''' </summary>
    Private Sub nmeMnozstvi_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles nmeMnozstvi.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter, Keys.Down
                btnSave.Focus()
            Case Keys.Up
                CtlServiceItem1.Focus()
        End Select
    End Sub

    Private Sub nmeCenaMJ_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Select Case e.KeyCode
            Case Keys.Enter, Keys.Down
                ' Sends a Tab keystroke so focus moves to the next control in tab order.
                SendKeys.Send("{TAB}")
            Case Keys.Up
                nmeMnozstvi.Focus()
        End Select
    End Sub

    Private Sub nmeSlevaCastka_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Select Case e.KeyCode
            Case Keys.Enter, Keys.Down
                SendKeys.Send("{TAB}")
            Case Keys.Up
                ' "+{TAB}" is Shift+Tab in SendKeys syntax, moving focus back.
                SendKeys.Send("+{TAB}")
        End Select
    End Sub

    Private Sub nmeCenaPoSleve_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Select Case e.KeyCode
            Case Keys.Enter, Keys.Down
                btnSave.Focus()
            Case Keys.Up
                SendKeys.Send("+{TAB}")
        End Select
    End Sub


    ''' <summary>
    ''' Attached to nmeMnozstvi.Enter; selecting all lets typed digits replace the current quantity.
    ''' The call is late-bound because sender is Object.
    ''' </summary>
    Private Sub nmeCenaCelkem_Enter(ByVal sender As Object, ByVal e As EventArgs) Handles nmeMnozstvi.Enter
        sender.SelectAll()
    End Sub

    Private Sub BtnOK_KeyUp(ByVal sender As Object, ByVal e As KeyEventArgs)
        If e.KeyCode = Keys.Up Then
            nmeMnozstvi.Focus()
        End If
    End Sub

    Private Sub AX_Minicross_Polozka1_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Down Then
            nmeMnozstvi.Focus()
        End If
    End Sub

#End Region

#Region "Validace"
    ''' <summary>
    ''' Validace uživatelského rozhraní
    ''' </summary>
    ''' <returns>Vrací True v případě že nedošlo k chybě, jinak False</returns>
    Private Function ValidateForm() As Boolean
        ' validace čísla služby
        If CtlServiceItem1.IDSluzba < 1 Then
            Ixleza.Controls.UI.MsgboxTranslated("Číslo služby musí být určeno.", MsgBoxStyle.Exclamation, Nothing, "")
            Return False
        End If

        ' Only an exact 0 is rejected here; any other range limit comes from the control itself.
        If nmeMnozstvi.Value = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated("Množství musí být větší než 0.", MsgBoxStyle.Exclamation, Nothing, "")
            nmeMnozstvi.Focus()
            nmeMnozstvi.SelectAll()
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' OK and Retry are handled the same way. Cancel, Abort and any other result write nothing, but
    ''' in add mode they delete the pre-created row.
    ''' </summary>
    Private Sub Add_Polozka_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Select Case DialogResult
            Case DialogResult.OK
                If ValidateForm() Then
                    Ulozit()
                    ' Cancelling the close after a failed save keeps the user's input on screen.
                    If Not iUlozeno Then e.Cancel = True
                Else
                    e.Cancel = True
                End If
            Case DialogResult.Retry
                If ValidateForm() Then
                    Ulozit()
                    If Not iUlozeno Then e.Cancel = True
                Else
                    e.Cancel = True
                End If
            Case DialogResult.Cancel, DialogResult.Abort
                If AddNewMode Then
                    DeleteOnCancelNew()
                End If
            Case Else
                If AddNewMode Then
                    DeleteOnCancelNew()
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Deletes by iID; the Closing handler calls it only in add mode.
    ''' </summary>
    Private Sub DeleteOnCancelNew()
        NETCore.Database.DeleteRecord("OBJEDNAVKY_Polozky", Val(iID), False, "")
    End Sub
#End Region

    Private Sub Add_Polozka_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Try
            ' Puts focus on the service picker each time the form is activated, unless it is
            ' locked; any exception is ignored.
            If CtlServiceItem1.isReadOnly = False Then CtlServiceItem1.Focus()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Read-only locks the service, quantity and unit inputs; otherwise the refresh button follows
    ''' the same price permission check as the constructor.
    ''' </summary>
    Private Sub SetTlacitka()

        If iReadOnly = True Then
            CtlServiceItem1.isReadOnly = True

            nmeMnozstvi.ReadOnly = True

            cboMJednotky.ReadOnly = True

            btnRefreshPrice.Enabled = False
        Else
            CtlServiceItem1.isReadOnly = False
            nmeMnozstvi.ReadOnly = False
            cboMJednotky.ReadOnly = False
            btnRefreshPrice.Enabled = NETCore.Users.AccessRightManager.OveritOpravneni(459, False)
        End If

    End Sub


    ''' <summary>
    ''' Clearing Loaded while CtlCeny1.Mnozstvi is set stops a change raised in return from
    ''' re-entering this handler.
    ''' </summary>
    Private Sub nmeMnozstvi_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles nmeMnozstvi.ValueChanged
        If Loaded = False Then Exit Sub
        Loaded = False
        CtlCeny1.Mnozstvi = nmeMnozstvi.Value
        Loaded = True

    End Sub

#Region "cena služby"
    ''' <summary>
    ''' Fires when the chosen service changes. A positive ID is passed to the price control;
    ''' anything else resets it to -1.
    ''' </summary>
    Private Sub CtlProductGroup1_onIDCahnge(ByVal NewID As Integer) Handles CtlServiceItem1.OnItemChange
        If CtlServiceItem1.IDSluzba > 0 Then
            CtlCeny1.IDProdukt = CtlServiceItem1.IDSluzba

            If iReadOnly = False Then
                nmeMnozstvi.Focus()
                nmeMnozstvi.SelectAll()
            End If

            ' Skipped during construction so the stored prices loaded by Nacist are not
            ' overwritten by catalog prices.
            If Loaded = True Then
                CtlCeny1.DPHSazba = NETCore.Produkty.Skupina.DPHSazba(CtlServiceItem1.IDSluzba, iIDKontakt).Sazba
                Dim Cena As InterfaceDefinition.RALMETEC.CatalogItemPrice = [Shared].NETCore.Ceny.Prodejni.Zakaznika.Cena(iIDKontakt, iIDPrijemce, CtlServiceItem1.IDSluzba, False)
                ' When the catalog payment currency matches iIDMenaCizi, the prices are taken as
                ' they are; otherwise the overloads taking iKurz convert them.
                If Cena.IDCurrencyPayment = iIDMenaCizi Then
                    CtlCeny1.CenaMO = Cena.CenaPultovaCizi
                    CtlCeny1.Sleva_Procenta = Cena.RabatCelkem
                    CtlCeny1.CenaPC = Cena.CenaProdejniCizi
                Else
                    CtlCeny1.CenaMO = Cena.CenaPultovaCizi(iKurz)
                    CtlCeny1.Sleva_Procenta = Cena.RabatCelkem
                    CtlCeny1.CenaPC = Cena.CenaProdejniCizi(iKurz)
                End If
            End If

        Else
            CtlCeny1.IDProdukt = -1
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Reloads the customer catalog price for the current service, using the same currency rule as
    ''' the item change handler but without updating the VAT rate.
    ''' </summary>
    Private Sub btnRefreshPrice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshPrice.Click
        Try
            Dim Cena As InterfaceDefinition.RALMETEC.CatalogItemPrice = [Shared].NETCore.Ceny.Prodejni.Zakaznika.Cena(iIDKontakt, iIDPrijemce, CtlServiceItem1.IDSluzba, False)
            If Cena.IDCurrencyPayment = iIDMenaCizi Then
                CtlCeny1.CenaMO = Cena.CenaPultovaCizi
                CtlCeny1.Sleva_Procenta = Cena.RabatCelkem
                CtlCeny1.CenaPC = Cena.CenaProdejniCizi
            Else
                CtlCeny1.CenaMO = Cena.CenaPultovaCizi(iKurz)
                CtlCeny1.Sleva_Procenta = Cena.RabatCelkem
                CtlCeny1.CenaPC = Cena.CenaProdejniCizi(iKurz)
            End If

        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

#Region "Editor - seznam jednotek"
    Private Sub cboMJednotky_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles cboMJednotky.EditorButtonClick
        ' Only the "Get" editor button opens the unit list, starting at the current unit.
        If e.Button.Key = "Get" Then
            Dim ciselnikInstance As New Ciselniky.Ciselnik
            Dim retCiselnik As CoreOld.structure_CntrResponse = Ciselniky.Ciselnik.GetCiselnik(CoreOld.CntrTypes.MJ, Val(cboMJednotky.SelectedItem.DataValue), Me, "")

            ' A returned ID of -1 means nothing was chosen, so the list stays as it was.
            If retCiselnik.cn_ID <> -1 Then
                NETCore.Ciselniky.Ciselnik.FillList(CoreOld.CntrTypes.MJ, cboMJednotky, 1, retCiselnik.cn_ID, False, " ", CoreOld.enums_CntrSortType.Default, CoreOld.enums_CntrSortOrder.Ascending)
            End If
        End If
    End Sub
#End Region

    Private Sub btnZmeny_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditInfo.Click
        ' Shows the change log entries recorded for this order line.
        NETCore.ChangeLog.UI.ShowChangeLog(Enums.RecordTypes.Objednavky_Polozka, iID, Me)
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Same effect as btnSave: the Closing handler validates and saves.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' In add mode, the Closing handler deletes the new row.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' Validation and saving happen in the Closing handler, which can cancel this close.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub


End Class
