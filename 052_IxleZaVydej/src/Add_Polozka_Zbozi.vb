' A dialog for editing one goods item of an issued document, backed by a single DOKLADY_Polozky
' row identified by iID. The constructor stores the caller's context, loads the row through Nacist
' and Set_Zaruka, locks or unlocks controls, and only then sets Loaded so product-change events
' are acted on. Closing with OK or Retry runs ValidateForm and then Ulozit, which updates the
' existing row and reports failure through iUlozitChyba. Closing any other way in add mode deletes
' the row. The "minus" checkbox switches the item to negative quantity with a purchase price, and
' SetButtonLayout keeps the related controls in step with it.
Imports InterfaceDefinition.RALMETEC

''' <summary>
''' Formulář pro zadávání položky vydaného dokladu (typ: zboží)
''' </summary>
''' <remarks></remarks>
Public Class Add_Polozka_Zbozi
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' True when the row behind iID is new; it is deleted again if the dialog is not confirmed.
    ''' BtnPredkontace and BtnCleneniDPH clear it after an early save.
    ''' </summary>
    Private AddNewMode As Boolean = False
    ''' <summary>
    ''' Stays False until the constructor finishes, so CtlProductGroup1_ev_IDCahnge ignores product
    ''' changes raised while the form is being filled.
    ''' </summary>
    Private Loaded As Boolean = False
    Private iIDDoklad As Integer = -1
    Private iID As Integer = -1
    ''' <summary>
    ''' Exchange rate passed in by the caller, but Nacist replaces it with the Kurz stored on the
    ''' row before the price control is loaded.
    ''' </summary>
    Private iKurz As Double = 1.0
    Private iIDMenaCizi As Integer = -1
    Private iIDMena As Integer = -1
    Private iIDKontakt As Integer = -1
    Private iIDPrijemce As Integer = -1
    ''' <summary>
    ''' Set by Ulozit on each call, so callers can abort closing or opening follow-up editors when
    ''' the save threw.
    ''' </summary>
    Private iUlozitChyba As Boolean = False
    'Update 14/04/2010 - Pridani: Pri editaci dokladu
    Dim iReadOnly As Boolean = False
    Private iReadOnlyMsg As String = ""
    ''' <summary>
    ''' Marks a credit-note item; the constructor then forces the minus checkbox on and hides it.
    ''' </summary>
    Dim iJeDobropis As Boolean = False

    Sub New(ByVal ID As Integer, ByVal IDDoklad As Integer, ByVal IDMena As Integer, ByVal IDMenaCizi As Integer, ByVal IDKontakt As Integer, ByVal IDPrijemce As Integer, ByVal Kurz As Double, ByVal AddNewMode As Boolean, ByVal isReadOnly As Boolean, ByVal isReadOnlyMsg As String, ByVal JeDobropis As Boolean)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Core.NETCore.SystemResources.ResourceManager.RegisterForm(Me)

        iID = ID
        iIDDoklad = IDDoklad
        iKurz = Kurz
        iIDMena = IDMena
        iIDMenaCizi = IDMenaCizi
        iIDKontakt = IDKontakt
        iIDPrijemce = IDPrijemce
        Me.AddNewMode = AddNewMode
        iReadOnly = isReadOnly
        iReadOnlyMsg = isReadOnlyMsg

        ' The warehouse must be set before Nacist, because the product control's data depends on
        ' it.
        CtlProductGroup1.IDSklad = Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad
        iJeDobropis = JeDobropis

        ' Nacist runs before the lock logic below, because it sets CtlProductGroup1.isReadOnly
        ' from the row's PrijmutoNaSklad flag, which the else branch reads.
        Call Nacist()

        If iReadOnly Then
            'Update 14/06/2010 - Pridani: Pri editaci dokladu
            If Core.CurrentConnection.mdCurrent.User.IsSupervisor = True Then
                ' Only a supervisor gets the unlock button, which raises OnUlock and re-enables
                ' the main controls.
                Me.InfoLabel1.UnlockButton = True
            End If

            Me.InfoLabel1.InfoType = Core.InfoLabel.InfoLabelType.ReadOnly
            Me.InfoLabel1.SetInfoText(iReadOnlyMsg, Me.Height)

            Me.pnContent.Enabled = False
            Me.BtnOK.Enabled = False
            Me.BtnRetry.Enabled = False
            Me.BtnPredkontace.Enabled = False
            Me.BtnCleneniDPH.Enabled = False

            Me.CtlProductGroup1.isReadOnly = True
            Me.nmCenaNakupni.Enabled = False
            Me.chkMinusem.Enabled = False
            Me.btnNacenitRC.Enabled = False
            Me.cboRefCena.Enabled = False
            Me.chkVzdyPravidlem.Enabled = False
        Else
            ' A product already received into stock keeps its product control, minus checkbox and
            ' info text as Nacist left them.
            If Not Me.CtlProductGroup1.isReadOnly Then Me.chkMinusem.Enabled = True
            Me.pnContent.Enabled = True
            If Not Me.CtlProductGroup1.isReadOnly Then Me.InfoLabel1.ResetInfoText()
            Me.BtnOK.Enabled = True
            Me.BtnRetry.Enabled = True
            Me.BtnPredkontace.Enabled = True
            Me.BtnCleneniDPH.Enabled = True
            Me.btnNacenitRC.Enabled = True
            Me.cboRefCena.Enabled = True
            Me.chkVzdyPravidlem.Enabled = True
            ' Passing -1 fills the reference-price rule list without the configured preselection
            ' that btnPravidla_Click uses.
            Core.NETCore.Ceny.Nakupni.Skupinove.GetList_RCRules(Me.cboRefCena, -1, True)
        End If

        If iJeDobropis Then
            Me.chkMinusem.Checked = True
            Me.chkMinusem.Visible = False
        Else
            ' Outside credit notes, the minus option is only offered when the rights check passes.
            If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(16201, False) Then Me.chkMinusem.Visible = False
        End If

        'Mod zobrazeni tlacitek mines-pos
        SetButtonLayout()

        ' Set last, so earlier property changes on the product control do not reload prices.
        Loaded = True
    End Sub

    ''' <summary>
    ''' Re-enables the panel and the main buttons only. The product control, purchase price and
    ''' reference-price controls keep the state set earlier.
    ''' </summary>
    Private Sub InfoLabel1_OnUlock() Handles InfoLabel1.OnUlock
        Me.pnContent.Enabled = True
        Me.InfoLabel1.ResetInfoText()
        Me.BtnOK.Enabled = True
        Me.BtnRetry.Enabled = True
        Me.BtnPredkontace.Enabled = True
        Me.BtnCleneniDPH.Enabled = True
    End Sub

    ''' <summary>
    ''' Fills the controls from the DOKLADY_Polozky row with ID iID, then always loads the price
    ''' control, even when no row was found. Any exception is passed to the error handler and the
    ''' form still opens.
    ''' </summary>
    Private Sub Nacist()
        Dim SQLAdapter As New SqlClient.SqlCommand
        Dim SQLReader As SqlClient.SqlDataReader
        Try
            'a nacist cely item
            SQLAdapter.CommandText = ("SELECT * from DOKLADY_Polozky where ID=" & iID)
            SQLAdapter.Connection = Core.NETCore.Database.Connection
            SQLReader = SQLAdapter.ExecuteReader

            If SQLReader.Read Then
                Me.CtlProductGroup1.IDPodprodukt = Val(SQLReader.Item("ID_Produkt") & "")
                Me.AX_Doklad1.IDDoklad = Val(SQLReader.Item("ID_Doklad_2") & "")
                ' The stored issued quantity is kept in OriginValue; Ulozit later hands it to
                ' CreateItem_DeletedList together with the new quantity.
                OriginValue = Core.NETCore.Database.cSysnum(SQLReader.Item("Mnozstvi_Vydej") & "")
                ' A negative stored quantity means the item was entered in minus mode, so the
                ' checkbox is restored. For example, -3 checks it.
                If OriginValue < 0 Then
                    Me.chkMinusem.Checked = True
                End If
                Me.nmCenaNakupni.Value = Core.NETCore.Database.cSysnum(SQLReader.Item("Cena_MJ_Nakupni") & "")

                ' The row's own rate replaces the constructor's value and is what CtlCeny1.Nacist
                ' and Ulozit use.
                iKurz = Core.NETCore.Database.cSysnum(SQLReader.Item("Kurz") & "")

                ' Computes the warranty end date from the same row and the document date.
                Call Set_Zaruka()

                Me.TxtPoznamka.Text = Trim(SQLReader.Item("Poznamka") & "")

                Me.txtAlternativniText.Text = Trim(SQLReader.Item("Nazev_2") & "")

                ' The deposit flag is stored as 1 or 0; any other value leaves the checkbox
                ' unchecked.
                If Val(SQLReader.Item("AST_Zaloha_Dodano") & "") = 1 Then
                    Me.ChkStaryKus.Checked = True
                Else
                    Me.ChkStaryKus.Checked = False
                End If

                'Update 14/04/2010 - Pridani: Pri editaci dokladu
                If Val(SQLReader.Item("PrijmutoNaSklad") & "") = 1 Then
                    Me.CtlProductGroup1.isReadOnly = True
                    Me.InfoLabel1.SetInfoText(Translator.LocalizedString(1051), Me.Height)
                    Me.chkMinusem.Enabled = False
                    Me.nmCenaNakupni.Enabled = False
                Else
                    Me.CtlProductGroup1.isReadOnly = False
                    Me.InfoLabel1.ResetInfoText()
                End If

                CtlVozidlo1.Nacist(Val(SQLReader.Item("ID_Vozidlo") & ""), iIDKontakt, True)

            End If

            SQLReader.Close()

            Me.CtlCeny1.Nacist(iID, True, iIDMena, iIDMenaCizi, iKurz, AddNewMode, Core.Setting.SettingForMenaKurz.RateDivide, iIDKontakt, iIDPrijemce, CtlProductGroup1.IDPodprodukt, Core.NETCore.Doklady.Vydane.Enums.TypPolozky.PolozkaZbozi)

            ' A new item starts with quantity 1, so ValidateForm's zero-quantity check does not
            ' fail immediately.
            If AddNewMode Then Me.CtlCeny1.Mnozstvi = 1

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            Call Core.NETCore.Database.Close(SQLReader, SQLAdapter)
        End Try

    End Sub

    ''' <summary>
    ''' Saves prices through CtlCeny1 first, then overwrites the item row. The UPDATE only affects
    ''' an existing row, so the row with iID must already exist, including in add mode.
    ''' </summary>
    Private Sub Ulozit()
        Dim Cmd As New Core.IxlezaSQLCommand
        iUlozitChyba = False

        Try

            'Ulozeni ceny
            Me.CtlCeny1.Ulozit(iID, Me.chkMinusem.Checked, Me.nmCenaNakupni.Value)

            'Ulozit Polozku
            Cmd.CommandText = _
                "UPDATE     DOKLADY_Polozky " & _
                "SET        ID_Doklad=" & iIDDoklad & ", " & _
                "           ID_Produkt=" & CtlProductGroup1.IDPodprodukt & ", " & _
                "           ID_DruhPohybu=" & 2 & ", " & _
                "           ID_Vozidlo=" & CtlVozidlo1.IDVozidlo & ", " & _
                "                    " & _
                "           Kurz=" & Core.NETCore.Database.cSQLnum(iKurz) & ", " & _
                "           " & IIf(chkMinusem.Checked, " Cena_MJ_Nakupni=" & Core.NETCore.Database.cSQLnum(nmCenaNakupni.Value) & ", ", "") & " " & _
                "           PrijmoutNaSklad=" & 1 & ", " & _
                "           Poznamka='" & Replace(Me.TxtPoznamka.Text, "'", "''") & "' , " & _
                "           Nazev_2='" & Replace(Trim(Me.txtAlternativniText.Text), "'", "''") & "' , " & _
                "           Je_Zaokrouhleni=0 , " & _
                "           ID_Typ=" & Core.NETCore.Doklady.Vydane.Enums.TypPolozky.PolozkaZbozi & ", " & _
                "           AST_Zaloha_Dodano=" & IIf(ChkStaryKus.Checked = True, 1, 0) & " " & _
                "WHERE      ID=" & iID

            Cmd.ExecuteNonQuery(3)

            ' For existing items, the original and new quantities are passed to the warehouse
            ' issue-note logic. For example, going from 2 to 5 passes 2 and 5.
            If Not AddNewMode Then
                Core.NETCore.Warehouse.Vydejka.CreateItem_DeletedList(iID, Me.OriginValue, Me.CtlCeny1.Mnozstvi)
            End If

        Catch ex As Exception
            iUlozitChyba = True
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            Call Core.NETCore.Database.Close(Cmd)
        End Try

    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnRetry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRetry.Click
        Me.DialogResult = Windows.Forms.DialogResult.Retry
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Checks run in a fixed order and stop at the first failure, each showing its own message. The
    ''' checks are: a product is chosen (-1 means none), quantity is not zero, unit price is not
    ''' zero, minus mode has a positive purchase price, and finally the price control's own rules.
    ''' </summary>
    Private Function ValidateForm() As Boolean

        If Me.CtlProductGroup1.IDPodprodukt = -1 Then
            Call Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(1047), MsgBoxStyle.Information, Nothing, "")
            Return False
        End If

        If Me.CtlCeny1.Mnozstvi = 0 Then
            Call Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(1048), MsgBoxStyle.Information, Nothing, "")
            Me.CtlCeny1.nmeMnozstvi.Focus()
            Return False
        End If

        If Me.CtlCeny1.CenaMO = 0 Then
            Call Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(1049), MsgBoxStyle.Information, Nothing, "")
            Return False
        End If

        ' Without a positive purchase price, a minus item would be stocked at no price.
        If (Me.chkMinusem.Checked = True And Me.nmCenaNakupni.Value <= 0) Then
            Call Ixleza.Controls.UI.MsgboxTranslated("Při zavádění položky mínusem je potřeba vyplnit nákupní/skladovou cenu za kterou se položka naskladní.", MsgBoxStyle.Exclamation, Nothing, "")
            Return False
        End If

        If CtlCeny1.ValidatePrices() = False Then Return False

        'Vse ok
        Return True

    End Function

    ''' <summary>
    ''' Removes the row created for a new item when the user does not confirm it.
    ''' </summary>
    Private Sub DeleteOnCancelNew()
        Call Core.NETCore.Doklady.Vydane.Polozka.DeleteByID(iID, False)
    End Sub

#Region "Form-events"

    ''' <summary>
    ''' Validation or a failed save cancels closing, so the user can correct the data. Any result
    ''' other than OK or Retry in add mode discards the new row.
    ''' </summary>
    Private Sub Add_Polozka_text_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If Me.DialogResult = DialogResult.OK Or Me.DialogResult = DialogResult.Retry Then
            If ValidateForm() = True Then
                Call Ulozit()
                If iUlozitChyba Then e.Cancel = True
            Else
                e.Cancel = True
            End If
        Else
            If AddNewMode = True Then
                Call DeleteOnCancelNew()
            End If
        End If

    End Sub

    ''' <summary>
    ''' The warranty end is the document date moved forward by the stored years, then months, then
    ''' days. For example, 1 year, 0 months and 30 days gives one year on plus 30 days. AddMonths
    ''' clamps to the month's end, so adding a month to the 31st can land on the 30th.
    ''' </summary>
    Private Sub Set_Zaruka()
        Dim cmd As New SqlClient.SqlCommand
        Dim SQLReader As SqlClient.SqlDataReader = Nothing
        Dim DatumZarukyDo As Date

        cmd.Connection = Core.NETCore.Database.Connection

        Try

            'a nacist cely item
            cmd.CommandText = ("SELECT * from DOKLADY_Polozky where ID=" & iID)
            SQLReader = cmd.ExecuteReader

            If SQLReader.Read Then
                ' The base date comes from the document, not from the item row.
                DatumZarukyDo = Core.NETCore.Doklady.Vydane.Doklad.Datum(iIDDoklad)
                DatumZarukyDo = DatumZarukyDo.AddYears(Val(SQLReader.Item("Zaruka_Roky") & ""))
                DatumZarukyDo = DatumZarukyDo.AddMonths(Val(SQLReader.Item("Zaruka_Mesice") & ""))
                DatumZarukyDo = DatumZarukyDo.AddDays(Val(SQLReader.Item("Zaruka_Dny") & ""))
                Me.txeZakukaDo.Text = Format(DatumZarukyDo, "dd.MM.yyyy")

            End If
            SQLReader.Close()

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            Call Core.NETCore.Database.Close(SQLReader, cmd)
        End Try


    End Sub

    ''' <summary>
    ''' Focus goes to the product picker when it is editable, otherwise to the quantity if it can be
    ''' changed, otherwise to Storno.
    ''' </summary>
    Private Sub Add_Polozka_Zbozi_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Try
            If Me.CtlProductGroup1.isReadOnly = False Then
                Me.CtlProductGroup1.Focus()
            ElseIf (Me.CtlCeny1.nmeMnozstvi.Enabled And Not CtlCeny1.nmeMnozstvi.ReadOnly) Then
                Me.CtlCeny1.Focus()
            Else
                Me.BtnStorno.Focus()
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' After the user picks another product, reloads the unit and VAT rate from the product group
    ''' and the customer-specific price and discount, then moves focus to quantity.
    ''' </summary>
    Private Sub CtlProductGroup1_ev_IDCahnge(ByVal NewID As Integer) Handles CtlProductGroup1.OnIDCahnge
        Try

            If Not Loaded Then Exit Sub

            Me.CtlCeny1.Nacist(Core.NETCore.Produkty.Skupina.MernaJednotka_Zakladni(CtlProductGroup1.IDSkupina), Core.NETCore.Produkty.Skupina.DPHSazba(CtlProductGroup1.IDSkupina, iIDKontakt).IDSazba, Core.NETCore.Produkty.Skupina.DPHSazba(CtlProductGroup1.IDSkupina, iIDKontakt).Sazba, Core.Setting.SettingForMenaKurz.RateDivide, iIDKontakt, iIDPrijemce, CtlProductGroup1.IDPodprodukt, Core.NETCore.Doklady.Vydane.Enums.TypPolozky.PolozkaZbozi)

            Dim ItemPrice As InterfaceDefinition.RALMETEC.CatalogItemPrice

            ItemPrice = Core.Shared.NETCore.Ceny.Prodejni.Zakaznika.Cena(iIDKontakt, iIDPrijemce, CtlProductGroup1.IDPodprodukt, False)
            Me.CtlCeny1.CenaMO = ItemPrice.CenaPultova
            Me.CtlCeny1.DiscountPercent = ItemPrice.RabatCelkem

            Me.CtlCeny1.nmeMnozstvi.Focus()

            ' The old-part deposit checkbox is only usable for products whose deposit is
            ' accounted.
            If Core.ASTZalohy.ASTProdukt.UctovatZalohu(NewID) = True Then
                Me.ChkStaryKus.Enabled = True
            Else
                Me.ChkStaryKus.Enabled = False
            End If

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The accounting editor works on a saved row, so a new item is validated and saved first after
    ''' the user agrees. Clearing AddNewMode means a later cancel no longer deletes it.
    ''' </summary>
    Private Sub BtnPredkontace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPredkontace.Click

        If AddNewMode Then
            If Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(848), MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
                If Not ValidateForm() Then Exit Sub
                Call Ulozit()
                If iUlozitChyba Then Exit Sub
                AddNewMode = False
            Else
                Exit Sub
            End If
        End If

        Call Core.NETCore.Accounting.UI.EditPredkontace_PolozkaDokladu(iID)

    End Sub

    ''' <summary>
    ''' Follows the same save-before-edit sequence as BtnPredkontace_Click, for the VAT breakdown
    ''' editor.
    ''' </summary>
    Private Sub BtnCleneniDPH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCleneniDPH.Click
        If AddNewMode Then
            If Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(849), MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
                If Not ValidateForm() Then Exit Sub
                Call Ulozit()
                If iUlozitChyba Then Exit Sub
                AddNewMode = False
            Else
                Exit Sub
            End If
        End If

        Call Core.NETCore.Accounting.VAT.UI.EditCleneniDPH_PolozkaDokladu(iID)
    End Sub

    ''' <summary>
    ''' Only the "Set" editor button opens the warranty dialog; after OK the end date is recomputed
    ''' from the row.
    ''' </summary>
    Private Sub txeZakukaDo_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txeZakukaDo.EditorButtonClick
        If CStr(e.Button.Key) = "Set" Then
            Using frmDIs As New Zaruka(iID)
                If frmDIs.ShowDialog() = DialogResult.OK Then
                    Call Set_Zaruka()
                End If
            End Using
        End If
    End Sub


#End Region

    ''' <summary>
    ''' For new items outside minus mode, quantity cannot exceed what is available in the session's
    ''' warehouse. For example, with 5 available and 8 entered, the edit is cancelled and the value
    ''' reset to 5.
    ''' </summary>
    Private Sub CtlCeny1_ValidateMnozstvi(ByRef Cancel As Boolean, ByRef Value As Double) Handles CtlCeny1.ValidateMnozstvi
        If AddNewMode = True Then
            ' Na novych nesmim zadat mnozstvi vetsi nez je dostupne
            If Not Me.chkMinusem.Checked Then
                Dim SkladoveKartyZustatek As Core.Shared.NETCore.Sklad.SkladoveKarty.ZustatekSkladoveKarty = Core.NETCore.Warehouse.SkladoveKarty.Karta.MJZustatek(CtlProductGroup1.IDPodprodukt, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad)
                If CtlCeny1.Mnozstvi > SkladoveKartyZustatek.MJDispozice Then
                    Cancel = True
                    Value = SkladoveKartyZustatek.MJDispozice
                    Call Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(850), MsgBoxStyle.Information, Nothing, "")
                End If
            End If
        End If
    End Sub

    Private Sub txeZakukaDo_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txeZakukaDo.ValueChanged

    End Sub

    ''' <summary>
    ''' Computes the purchase price from the selected reference-price rule at product-group level
    ''' for the session warehouse. Nothing happens when no rule is selected.
    ''' </summary>
    Private Sub btnNacenitRC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNacenitRC.Click
        If CtlProductGroup1.IDPodprodukt > 0 Then
            If Me.cboRefCena.SelectedItem Is Nothing Then Exit Sub
            Me.nmCenaNakupni.Value = Core.NETCore.Ceny.Nakupni.Skupinove.GetRCPrice(CtlProductGroup1.IDSkupina, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, CInt(Me.cboRefCena.SelectedItem.DataValue), Me.chkVzdyPravidlem.Checked, Core.Shared.NETCore.Ceny.Enums.RefferencePriceLevel.Skupina)
        Else
            Call Ixleza.Controls.UI.MsgboxTranslated("Pokud není nalezena karta, nelze určit nákupní/referenční cenu.", MsgBoxStyle.Information, Nothing, "")
        End If
    End Sub

    ''' <summary>
    ''' After the rules dialog closes, the list is reloaded so new or changed rules appear, with the
    ''' configured group-level rule passed in.
    ''' </summary>
    Private Sub btnPravidla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPravidla.Click
        Core.NETCore.Ceny.UI.GetInterface.ShowUI_RCPravidla()
        Core.NETCore.Ceny.Nakupni.Skupinove.GetList_RCRules(cboRefCena, Core.Setting.SettingForSkladProdukty.PravidloReferencniCenySkupiny(Core.Shared.NETCore.Ceny.Enums.RefferencePriceLevel.Skupina), True)
    End Sub

    ''' <summary>
    ''' This also fires when the constructor or Nacist set the checkbox, keeping the layout
    ''' consistent from the start.
    ''' </summary>
    Private Sub chkMinusem_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMinusem.CheckedChanged
        Me.SetButtonLayout()
    End Sub

    ''' <summary>
    ''' Issued quantity as loaded from the row; it stays 0 when no row was read.
    ''' </summary>
    Private OriginValue As Double = 0

    ''' <summary>
    ''' Purchase-price and linked-document controls are shown only in minus mode. When the product
    ''' is locked they are also disabled, except that supervisors may still edit the purchase price
    ''' here.
    ''' </summary>
    Private Sub SetButtonLayout()
        If Not Me.chkMinusem.Checked Then
            Me.lblNC.Visible = False
            Me.nmCenaNakupni.Visible = False
            Me.cboRefCena.Visible = False
            Me.chkVzdyPravidlem.Visible = False
            Me.btnNacenitRC.Visible = False
            Me.lblPD.Visible = False
            Me.AX_Doklad1.Visible = False
        Else
            Me.lblNC.Visible = True
            Me.nmCenaNakupni.Visible = True
            Me.cboRefCena.Visible = True
            Me.chkVzdyPravidlem.Visible = True
            Me.btnNacenitRC.Visible = True
            Me.lblPD.Visible = True
            Me.AX_Doklad1.Visible = True
        End If

        If Me.CtlProductGroup1.isReadOnly Then
            If Not Core.CurrentConnection.mdCurrent.User.IsSupervisor Then Me.nmCenaNakupni.Enabled = False
            Me.chkMinusem.Enabled = False

            Me.chkVzdyPravidlem.Enabled = False
            Me.btnNacenitRC.Enabled = False
            Me.AX_Doklad1.IsReadOnly = True
        End If
    End Sub

    ''' <summary>
    ''' Once a product is chosen, Enter and Down move to the next control and Up to the previous
    ''' one. The arrows are suppressed so the focused control does not also react to them.
    ''' </summary>
    Private Sub Add_Polozka_Zbozi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim VybraneID As Integer = Me.CtlProductGroup1.IDPodprodukt
        If VybraneID > 0 Then
            Select Case e.KeyCode
                Case Keys.Enter
                    System.Windows.Forms.SendKeys.Send("{TAB}")
                Case Keys.Up
                    e.SuppressKeyPress = True
                    SendKeys.Send("+{TAB}")
                Case Keys.Down
                    e.SuppressKeyPress = True
                    SendKeys.Send("{TAB}")
            End Select
        End If
    End Sub

End Class
