' Handles events and price calculations for a dialog that edits one received-goods document item,
' including its serial numbers. Choosing a product through the cross-item control or the product
' group control runs GetInfo, which fills the VAT rate, a starting foreign-currency unit price and
' the unit of measure. Leaving a price field runs Prepocet_Cizi, which recomputes the
' foreign-currency amounts, converts them with iKurz and iDivide, and ends in Prepocet_DPH.
' Closing with OK or Retry validates and saves the item, and the close is cancelled if either step
' fails. Cancelling while AddNewMode is still set deletes the item row.
Imports System.Data.SqlClient
Imports Ixleza.Controls.UI
Imports IxleZa.EDI
Imports Core.CoreOld
Imports Core.NETCore
Imports Core.NETCore.Ciselniky
Imports Core.NETCore.Database
Imports Core.NETCore.Produkty
Imports Core.NETCore.Doklady.Prijate.UI

Partial Public Class Polozka_ZboziSN
    Inherits Ixleza.Controls.IForm

#Region "Ciselniky"

    ''' <summary>
    ''' The Get button opens the unit-of-measure code list, passing the currently selected unit's
    ''' ID. A returned cn_ID of -1 means nothing was picked, so the combo is left unchanged. Any
    ''' other ID refills the combo and selects the returned entry.
    ''' </summary>
    Private Sub cboMJednotky_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles cboMJednotky.EditorButtonClick
        If e.Button.Key = "Get" Then
            Dim PN As New Core.Ciselniky.Ciselnik
            Dim PomCsR As Core.CoreOld.structure_CntrResponse = Core.Ciselniky.Ciselnik.GetCiselnik(CType(enums_CntCis.Mernejednotky, Integer), CInt(Val(cboMJednotky.SelectedItem.DataValue)), Me, "")
            If PomCsR.cn_ID <> -1 Then
                Ciselnik.FillList(enums_CntCis.Mernejednotky, Me.cboMJednotky, enums_CntrValue.cn_Text, PomCsR.cn_ID, False, " ", CType(-1, Core.CoreOld.enums_CntrSortType), CType(1, Core.CoreOld.enums_CntrSortOrder))
            End If
        End If
    End Sub

    ''' <summary>
    ''' The Zaruka dialog receives the item ID in Tag and loads its data before it is shown. The
    ''' warranty end date is recalculated only after that dialog is confirmed with OK.
    ''' </summary>
    Private Sub txtZarukaDo_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtZarukaDo.EditorButtonClick
        If e.Button.Key = "Set" Then
            Dim FZ As New Zaruka
            FZ.Tag = iID
            FZ.Nacist()
            If FZ.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Set_Zaruka()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reads the warranty years, months and days stored on the item row and adds them to the server
    ''' date, not the local date. DateSerial rolls over out-of-range parts, so a month 11 plus 3
    ''' months becomes 14 and is shown as February of the following year. A null column becomes an
    ''' empty string, and Val of that is 0.
    ''' </summary>
    Private Sub Set_Zaruka()
        Dim Cmd As New SqlCommand
        Dim Rd As SqlDataReader = Nothing
        Cmd.Connection = Database.Connection
        Try
            Cmd.CommandText = "SELECT * from DOKLADY_Polozky WITH (NOLOCK) WHERE ID=@ID"
            Cmd.Parameters.AddWithValue("@ID", iID)
            Rd = Cmd.ExecuteReader
            If Rd.Read Then
                Dim DT As DateTime = Core.DateTime.ServerDateTime.ServerDate
                Me.txtZarukaDo.Text = Format(DateSerial(CInt(DT.Year + Val(Rd.Item("Zaruka_Roky") & "")), CInt(DT.Month + Val(Rd.Item("Zaruka_Mesice") & "")), CInt(DT.Day + Val(Rd.Item("Zaruka_Dny") & ""))), "dd.MM.yyyy")
            End If
        Catch ex As Exception
            Call Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Closes the reader and the command whether the query succeeds or fails.
            Database.Close(Rd, Cmd)
        End Try
    End Sub

#End Region

#Region "Events"

    ''' <summary>
    ''' Runs only for subproducts that track serial numbers. The quantity is set to the number of
    ''' entered serial numbers and saved at once. Clearing AddNewMode after that first save means a
    ''' later Cancel no longer deletes the row. Recalculation runs in both cases, and any exception
    ''' is silently swallowed.
    ''' </summary>
    Private Sub AX_SerialNum1_event_ItemsCountChange(ByVal Items As Int32)
        Try
            If Produkt.EvidovatSerioveCisla(CtlProductGroup1.IDPodprodukt) Then
                Me.nmeMnozstvi.Value = Items
                Ulozit()
                If AddNewMode Then
                    AddNewMode = False
                End If
            End If
            Prepocet_Cizi(DruhVypoctuPolozek.Kus)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Ignored before the form is loaded and in read-only mode. An ID of -1 clears the product
    ''' group, and GetInfo then exits early.
    ''' </summary>
    Private Sub ctlMinicrossItem1_ev_IDCahnge(IDSkupina As Integer, Match As Boolean)
        If Not Loaded Or iReadOnly Then Exit Sub

        If IDSkupina <> -1 Then
            CtlProductGroup1.IDSkupina = IDSkupina
            Me.nmeMnozstvi.Focus()
            Me.nmeMnozstvi.SelectAll()
        Else
            Me.CtlProductGroup1.Delete()
        End If

        GetInfo()
    End Sub

    Private Sub CtlProductGroup1_OnClear() Handles CtlProductGroup1.OnClear
        ' Zeroing the foreign unit price lets the next GetInfo fill in a price for the newly
        ' chosen product.
        nm_Cena_MJ_Cizi.Value = 0
        AX_SerialNum1.Nacist(iID, CtlProductGroup1.IDSkupina, iIDDoklad, iIDKontakt)
    End Sub

    Private Sub ctlProductGroup1_ev_IDCahnge(NewID As Integer) Handles CtlProductGroup1.OnIDCahnge
        ' Non-positive IDs and changes raised during loading are ignored.
        If NewID <= 0 OrElse Not Loaded Then Exit Sub
        AX_SerialNum1.Nacist(iID, CtlProductGroup1.IDSkupina, iIDDoklad, iIDKontakt)
        Me.nmeMnozstvi.Focus()
        Me.nmeMnozstvi.SelectAll()
        Me.GetInfo()
    End Sub

    ''' <summary>
    ''' Only runs once a product is chosen. Items without VAT get the rate whose value is 0.
    ''' </summary>
    Private Sub GetInfo()
        If CtlProductGroup1.IDSkupina = -1 Then Exit Sub
        If Not iJeBezDPH Then
            Accounting.VAT.UI.FillListOfVATTaxes(cboSazbaDPH, Skupina.DPHSazba(CtlProductGroup1.IDSkupina, iIDKontakt).IDSazba)
        Else
            Accounting.VAT.UI.FillListOfVATTaxes(cboSazbaDPH, Accounting.VAT.UI.GetDPHIDByValue(0))
        End If
        Dim Cena As Double = 0
        ' The price comes either from the supplier's price list or from the pricing rule for the
        ' session's warehouse. A rule price is converted into the foreign currency. For example, a
        ' rule price of 250 with iKurz 25 and iDivide False gives 10, and with iDivide True it
        ' gives 6250.
        If Not iOcenitPravidlem Then
            Cena = NETCore.Partneri.Dodavatel.Cenik.Cena(CtlProductGroup1.IDSkupina, iIDKontakt)
        Else
            Cena = Ceny.Nakupni.Skupinove.GetRCPrice(CtlProductGroup1.IDSkupina, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, iIDPRavidlo, iVzdyPouzitPravidlo, Core.Shared.NETCore.Ceny.Enums.RefferencePriceLevel.NCSk)
            If iKurz <> 1 Then
                If Not iDivide Then
                    Cena = Cena / iKurz
                Else
                    Cena = Cena * iKurz
                End If
            End If
        End If
        ' A price the user has already entered is never overwritten, and a price of zero is never
        ' filled in. The discount percentage is set to iPercentAdd only together with a filled
        ' price.
        If nm_Cena_MJ_Cizi.Value = 0.0 And Cena <> 0 Then
            nm_Cena_MJ_Cizi.Value = Cena
            nm_Sleva_Procenta.Value = iPercentAdd
            Prepocet_Cizi(DruhVypoctuPolozek.Kus)
        End If

        Ciselnik.FillList(enums_CntCis.Mernejednotky, Me.cboMJednotky, enums_CntrValue.cn_ID, Skupina.MernaJednotka_Zakladni(CtlProductGroup1.IDSkupina), False, " ", CType(-1, Core.CoreOld.enums_CntrSortType), CType(1, Core.CoreOld.enums_CntrSortOrder))
        Me.nmeMnozstvi.Focus()
        Me.nmeMnozstvi.SelectAll()
    End Sub

    ''' <summary>
    ''' Checks run in order and stop at the first failure, moving focus to the offending field.
    ''' Quantity only has to be non-zero, so negative quantities pass.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        If Me.CtlProductGroup1.IDSkupina < 1 Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(1231), MsgBoxStyle.Information, Nothing, "")
            Me.CtlProductGroup1.Focus()
            Return False
        End If

        If nmeMnozstvi.Value = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(1232), MsgBoxStyle.Information, Nothing, "")
            Me.nmeMnozstvi.Focus()
            Me.nmeMnozstvi.SelectAll()
            Return False
        End If

        If CtlProductGroup1.IDSkupina > 0 Then
            ' The user may reactivate an archived card. Declining the reactivation blocks saving.
            If Skupina.Archived(CtlProductGroup1.IDSkupina) Then
                If Ixleza.Controls.UI.MsgboxTranslated("Karta je archivována. Přejete si tuto kartu znovu aktivovat?", MsgBoxStyle.YesNo, Nothing, "") = vbYes Then
                    Skupina.Aktivovat(CtlProductGroup1.IDSkupina)
                Else
                    Return False
                End If
            End If
        End If

        ' If the card still reports archived after the first prompt, the user is asked whether to
        ' receive onto it anyway.
        If Skupina.Archived(CtlProductGroup1.IDSkupina) Then
            Dim msgRetval As MsgBoxResult = Ixleza.Controls.UI.MsgboxTranslated("Snažíte se udělat příjem na archivovanou položku. Pokračovat?", MsgBoxStyle.YesNo, Nothing, "")
            If msgRetval = MsgBoxResult.No Then Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' Removes the item row identified by iID.
    ''' </summary>
    Private Sub DeleteOnCancelNew()
        DeleteRecord("DOKLADY_Polozky", Me.iID, False, "")
    End Sub

    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles BtnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnRetry_Click(sender As Object, e As EventArgs) Handles BtnRetry.Click
        Me.DialogResult = Windows.Forms.DialogResult.Retry
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(sender As Object, e As EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' OK and Retry follow the same validate-then-save path and differ only in the DialogResult
    ''' returned to the caller. The iUlozeniSelhalo flag checked after Ulozit keeps the dialog open
    ''' when saving fails.
    ''' </summary>
    Private Sub Add_Polozka_Zbozi_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If DialogResult = Windows.Forms.DialogResult.OK Then
            If ValidateForm() Then
                Ulozit()
                If iUlozeniSelhalo Then e.Cancel = True
            Else
                e.Cancel = True
            End If
        End If

        If DialogResult = Windows.Forms.DialogResult.Retry Then
            If ValidateForm() Then
                Ulozit()
                If iUlozeniSelhalo Then e.Cancel = True
            Else
                e.Cancel = True
            End If
        End If

        If DialogResult = Windows.Forms.DialogResult.Cancel Then
            If AddNewMode Then DeleteOnCancelNew()
        End If
    End Sub

#End Region

#Region "Calculations"

    ''' <summary>
    ''' In Kus mode the unit price drives the total. In Celkem mode the total is divided by the
    ''' quantity to get the unit price. Example: unit price 100, quantity 3 and a 10 % discount give
    ''' a total of 300, a discounted unit price of 90, a discounted total of 270 plus surcharges,
    ''' and a discount amount of 30.
    ''' </summary>
    Private Sub Prepocet_Cizi(ByVal druh As DruhVypoctuPolozek)
        Try
            If Not Loaded Then Exit Sub
            If druh = DruhVypoctuPolozek.Kus Then
                nm_Cena_MJ_Cizi.Value = Math.Round(nm_Cena_MJ_Cizi.Value, RoundDigits)
                nm_Cena_Celkem_Cizi.Value = Math.Round(nm_Cena_MJ_Cizi.Value * nmeMnozstvi.Value, RoundDigits)
                nm_Cena_MJ_PoSleve_Cizi.Value = Math.Round(nm_Cena_MJ_Cizi.Value - ((nm_Cena_MJ_Cizi.Value / 100) * nm_Sleva_Procenta.Value), RoundDigits)
                nm_Cena_PoSleve_Cizi.Value = Math.Round((nm_Cena_MJ_PoSleve_Cizi.Value * nmeMnozstvi.Value) + nmPriplatkyCizi.Value, RoundDigits)
                nm_Sleva_Castka_Cizi.Value = Math.Round(nm_Cena_Celkem_Cizi.Value - (nm_Cena_MJ_PoSleve_Cizi.Value * nmeMnozstvi.Value), RoundDigits)
            ElseIf druh = DruhVypoctuPolozek.Celkem Then
                nm_Cena_MJ_Cizi.Value = Math.Round((nm_Cena_Celkem_Cizi.Value / nmeMnozstvi.Value), RoundDigits)
                nm_Cena_MJ_PoSleve_Cizi.Value = Math.Round(nm_Cena_MJ_Cizi.Value - (nm_Cena_MJ_Cizi.Value / 100) * nm_Sleva_Procenta.Value, RoundDigits)
                nm_Cena_PoSleve_Cizi.Value = Math.Round((nm_Cena_MJ_PoSleve_Cizi.Value * nmeMnozstvi.Value) + nmPriplatkyCizi.Value, RoundDigits)
                nm_Sleva_Castka_Cizi.Value = Math.Round(nm_Cena_Celkem_Cizi.Value - ((nm_Cena_MJ_PoSleve_Cizi.Value * nmeMnozstvi.Value)), RoundDigits)
            End If

            ' Home-currency values are derived from the rounded foreign unit prices and then
            ' multiplied by the quantity. They are not derived from the foreign totals, so
            ' rounding can differ slightly between the two currencies. This conversion is the
            ' inverse of the one in GetInfo: multiply when iDivide is False, divide when it is
            ' True.
            If iDivide = False Then
                nmPriplatky.Value = Math.Round(nmPriplatkyCizi.Value * iKurz, RoundDigits)
                nm_Cena_MJ.Value = Math.Round(nm_Cena_MJ_Cizi.Value * iKurz, RoundDigits)
                nm_Cena_Celkem.Value = Math.Round(nm_Cena_MJ.Value * nmeMnozstvi.Value, RoundDigits)
                nm_Cena_MJ_PoSleve.Value = Math.Round(nm_Cena_MJ_PoSleve_Cizi.Value * iKurz, RoundDigits)
                nm_Cena_PoSleve.Value = Math.Round((nm_Cena_MJ_PoSleve.Value * nmeMnozstvi.Value) + nmPriplatky.Value, RoundDigits)
                nm_Sleva_Castka.Value = Math.Round(nm_Cena_Celkem.Value - (nm_Cena_MJ_PoSleve.Value * nmeMnozstvi.Value), RoundDigits)
            Else
                nmPriplatky.Value = Math.Round(nmPriplatkyCizi.Value / iKurz, RoundDigits)
                nm_Cena_MJ.Value = Math.Round(nm_Cena_MJ_Cizi.Value / iKurz, RoundDigits)
                nm_Cena_Celkem.Value = Math.Round(nm_Cena_MJ.Value * nmeMnozstvi.Value, RoundDigits)
                nm_Cena_MJ_PoSleve.Value = Math.Round(nm_Cena_MJ_PoSleve_Cizi.Value / iKurz, RoundDigits)
                nm_Cena_PoSleve.Value = Math.Round((nm_Cena_MJ_PoSleve.Value * nmeMnozstvi.Value) + nmPriplatky.Value, RoundDigits)
                nm_Sleva_Castka.Value = Math.Round(nm_Cena_Celkem.Value - (nm_Cena_MJ_PoSleve.Value * nmeMnozstvi.Value), RoundDigits)
            End If
            Prepocet_DPH()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Calculates the gross amounts from the discounted totals, including surcharges, in both
    ''' currencies, using the same VAT percentage.
    ''' </summary>
    Private Sub Prepocet_DPH()
        Dim DPH As Core.CoreOld.structure_DPH
        DPH = NUMERIC_DPH_Vypocet(nm_Cena_PoSleve_Cizi.Value, nmDPHProcenta.Value)
        nm_Cena_PoSleve_SDPH_Cizi.Value = Math.Round(DPH.Celkem, RoundDigits)
        DPH = NUMERIC_DPH_Vypocet(nm_Cena_PoSleve.Value, nmDPHProcenta.Value)
        nm_Cena_PoSleve_SDPH.Value = Math.Round(DPH.Celkem, RoundDigits)
    End Sub

    Private Sub Prepocet_Vlastni()
        Try

        Catch

        End Try
    End Sub

#End Region

#Region "Change event"

    Private Sub cboSazbaDPH_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSazbaDPH.ValueChanged
        If Not Loaded Then Exit Sub
        ' The percentage depends on both the selected rate and the contact.
        nmDPHProcenta.Value = Accounting.VAT.UI.GetDPHValue(cboSazbaDPH.SelectedItem.DataValue, iIDKontakt)
        Prepocet_DPH()
    End Sub

    ''' <summary>
    ''' Bound to Leave rather than ValueChanged, so recalculation happens when focus leaves the
    ''' field, not on every keystroke.
    ''' </summary>
    Private Sub nmeMnozstvi_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles nmeMnozstvi.Leave
        Prepocet_Cizi(DruhVypoctuPolozek.Kus)
    End Sub

    Private Sub nm_Cena_MJ_Cizi_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles nm_Cena_MJ_Cizi.Leave
        Prepocet_Cizi(DruhVypoctuPolozek.Kus)
    End Sub

    ''' <summary>
    ''' Only the total field recalculates in Celkem mode, so here the typed total sets the unit
    ''' price.
    ''' </summary>
    Private Sub nm_Cena_Celkem_Cizi_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles nm_Cena_Celkem_Cizi.Leave
        Prepocet_Cizi(DruhVypoctuPolozek.Celkem)
    End Sub

    Private Sub nm_Sleva_Procenta_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles nm_Sleva_Procenta.Leave
        Prepocet_Cizi(DruhVypoctuPolozek.Kus)
    End Sub

    ''' <summary>
    ''' This and the following derived fields recalculate in Kus mode from the unit price and
    ''' discount percentage, so a value typed into them is replaced rather than used as input.
    ''' </summary>
    Private Sub nm_Sleva_Castka_Cizi_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles nm_Sleva_Castka_Cizi.Leave
        Prepocet_Cizi(DruhVypoctuPolozek.Kus)
    End Sub

    Private Sub nm_Cena_MJ_PoSleve_Cizi_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles nm_Cena_MJ_PoSleve_Cizi.Leave
        Prepocet_Cizi(DruhVypoctuPolozek.Kus)
    End Sub

    Private Sub nm_Cena_PoSleve_Cizi_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles nm_Cena_PoSleve_Cizi.Leave
        Prepocet_Cizi(DruhVypoctuPolozek.Kus)
    End Sub

#End Region

End Class
