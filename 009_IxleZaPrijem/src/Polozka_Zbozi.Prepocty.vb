' Recalculates the prices of one goods line whenever the user leaves one of its numeric fields.
' Foreign-currency amounts are derived from unit price, quantity and discount percentage, then
' converted into own currency with the rate iKurz, and finally gross amounts with VAT are added.
' Prepocet_Cizi does nothing until Loaded is set, whereas Prepocet_DPH runs whenever the VAT
' percentage changes. Arrow and Enter keys move focus down a fixed chain of fields, so moving on
' also fires the Leave handlers that recalculate. The buttons save a new item before opening its
' posting or VAT breakdown editors, or store a new counter price and refresh the price info.
Imports Core
Imports Core.NETCore.Doklady.Prijate.UI

Partial Public Class Polozka_Zbozi
    Inherits Ixleza.Controls.IForm

#Region " Přepočty na cizí měně "

    ''' <summary>
    ''' Derives every dependent foreign and own-currency price field from the edited one. Kus treats
    ''' the unit price as the source, and Celkem treats the line total as the source. Example with
    ''' Kus: unit 10.00, quantity 3, discount 15 gives total 30.00, discounted unit 10 - 0.10*15 =
    ''' 8.50, discounted total 25.50 and discount amount 30.00 - 25.50 = 4.50.
    ''' </summary>
    Private Sub Prepocet_Cizi(ByVal druh As DruhVypoctuPolozek)

        ' Any exception ends the recalculation silently, so fields assigned before the failure
        ' keep their new values and the later ones keep their old values.
        Try
            If Not Loaded Then Exit Sub

            ' Each intermediate result is rounded to RoundDigits before the next step uses it, so
            ' totals are built from the rounded unit price and not from the raw input.
            If druh = DruhVypoctuPolozek.Kus Then

                nm_Cena_MJ_Cizi.Value = System.Math.Round(nm_Cena_MJ_Cizi.Value, RoundDigits)
                nm_Cena_Celkem_Cizi.Value = System.Math.Round((nm_Cena_MJ_Cizi.Value * nmeMnozstvi.Value), RoundDigits)

                ' The discount is a percentage of the unit price, so a percentage of 100 brings
                ' the discounted price to zero and one above 100 makes it negative.
                nm_Cena_MJ_PoSleve_Cizi.Value = System.Math.Round((nm_Cena_MJ_Cizi.Value - ((nm_Cena_MJ_Cizi.Value / 100) * nm_Sleva_Procenta.Value)), RoundDigits)
                nm_Cena_PoSleve_Cizi.Value = System.Math.Round((nm_Cena_MJ_PoSleve_Cizi.Value * nmeMnozstvi.Value), RoundDigits)

                ' The discount amount is the total minus the discounted total. A value typed into
                ' the discount amount field is therefore overwritten, because its Leave handler
                ' also recalculates from the unit price and the percentage.
                nm_Sleva_Castka_Cizi.Value = System.Math.Round((nm_Cena_Celkem_Cizi.Value - (nm_Cena_MJ_PoSleve_Cizi.Value * nmeMnozstvi.Value)), RoundDigits)

            ElseIf druh = DruhVypoctuPolozek.Celkem Then

                ' The unit price is the total divided by quantity and then rounded, so the total
                ' is not rebuilt from it. A total of 10.00 for 3 pieces leaves 10.00 in place and
                ' sets the unit price to 3.33 at two digits.
                nm_Cena_MJ_Cizi.Value = System.Math.Round((nm_Cena_Celkem_Cizi.Value / nmeMnozstvi.Value), RoundDigits)

                nm_Cena_MJ_PoSleve_Cizi.Value = System.Math.Round((nm_Cena_MJ_Cizi.Value - ((nm_Cena_MJ_Cizi.Value / 100) * nm_Sleva_Procenta.Value)), RoundDigits)
                nm_Cena_PoSleve_Cizi.Value = System.Math.Round((nm_Cena_MJ_PoSleve_Cizi.Value * nmeMnozstvi.Value), RoundDigits)

                nm_Sleva_Castka_Cizi.Value = System.Math.Round((nm_Cena_Celkem_Cizi.Value - (nm_Cena_MJ_PoSleve_Cizi.Value * nmeMnozstvi.Value)), RoundDigits)

            End If

            ' iDivide selects whether iKurz is the own-currency value of one foreign unit
            ' (multiply) or the reverse (divide). With iKurz 25 and multiplication, a unit price
            ' of 8.50 becomes 212.50.
            If Not iDivide Then

                nmPriplatky.Value = System.Math.Round((nmPriplatkyCizi.Value * iKurz), RoundDigits)

                nm_Cena_MJ.Value = System.Math.Round((nm_Cena_MJ_Cizi.Value * iKurz), RoundDigits)
                ' Own-currency totals are recomputed from the converted unit prices, not converted
                ' from the foreign totals, so rounding can make them differ slightly from the
                ' foreign total times the rate.
                nm_Cena_Celkem.Value = System.Math.Round((nm_Cena_MJ.Value * nmeMnozstvi.Value), RoundDigits)

                nm_Cena_MJ_PoSleve.Value = System.Math.Round((nm_Cena_MJ_PoSleve_Cizi.Value * iKurz), RoundDigits)
                nm_Cena_PoSleve.Value = System.Math.Round((nm_Cena_MJ_PoSleve.Value * nmeMnozstvi.Value), RoundDigits)

                nm_Sleva_Castka.Value = System.Math.Round((nm_Cena_Celkem.Value - (nm_Cena_MJ_PoSleve.Value * nmeMnozstvi.Value)), RoundDigits)

            Else

                ' Unlike the multiply branch, this divides by iKurz, so a zero rate ends up in the
                ' empty Catch.
                nmPriplatky.Value = System.Math.Round((nmPriplatkyCizi.Value / iKurz), RoundDigits)

                nm_Cena_MJ.Value = System.Math.Round((nm_Cena_MJ_Cizi.Value / iKurz), RoundDigits)
                nm_Cena_Celkem.Value = System.Math.Round((nm_Cena_MJ.Value * nmeMnozstvi.Value), RoundDigits)

                nm_Cena_MJ_PoSleve.Value = System.Math.Round((nm_Cena_MJ_PoSleve_Cizi.Value / iKurz), RoundDigits)
                nm_Cena_PoSleve.Value = System.Math.Round((nm_Cena_MJ_PoSleve.Value * nmeMnozstvi.Value), RoundDigits)

                nm_Sleva_Castka.Value = System.Math.Round((nm_Cena_Celkem.Value - (nm_Cena_MJ_PoSleve.Value * nmeMnozstvi.Value)), RoundDigits)

            End If

            ' VAT and the price info depend on the freshly set after-discount totals, so these
            ' calls must come after the conversion.
            Call Prepocet_DPH()
            Call GetMOCInfo(False)
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Computes the gross price in both currencies from the after-discount totals. Only the Celkem
    ''' member of the result is used. The percentage goes through CInt, so a fractional rate is
    ''' rounded to a whole number first.
    ''' </summary>
    Private Sub Prepocet_DPH()
        Dim iDPHCizi As New CoreOld.structure_DPH
        Dim iDPH As New CoreOld.structure_DPH

        iDPHCizi = CoreOld.NUMERIC_DPH_Vypocet(CDbl(nm_Cena_PoSleve_Cizi.Value), CInt(nmDPHProcenta.Value))
        nm_Cena_PoSleve_SDPH_Cizi.Value = System.Math.Round(iDPHCizi.Celkem, RoundDigits)

        iDPH = CoreOld.NUMERIC_DPH_Vypocet(CDbl(nm_Cena_PoSleve.Value), CInt(nmDPHProcenta.Value))
        nm_Cena_PoSleve_SDPH.Value = System.Math.Round(iDPH.Celkem, RoundDigits)
    End Sub

    Private Sub Prepocet_Vlastni()
        Try

        Catch
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Runs only after loading. It looks up the percentage for the chosen rate and this contact,
    ''' then recomputes the gross amounts.
    ''' </summary>
    Private Sub cboSazbaDPH_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSazbaDPH.ValueChanged
        If Not Loaded Then Exit Sub

        ' Setting nmDPHProcenta can also fire its own ValueChanged handler. The explicit call
        ' below keeps the gross fields current either way.
        nmDPHProcenta.Value = NETCore.Accounting.VAT.UI.GetDPHValue(CInt(cboSazbaDPH.SelectedItem.DataValue), iIDKontakt)

        Call Prepocet_DPH()
    End Sub

    ''' <summary>
    ''' Wired to Leave, not ValueChanged, so the recalculation happens once when focus leaves the
    ''' field rather than on every keystroke.
    ''' </summary>
    Private Sub nmeMnozstvi_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmeMnozstvi.Leave
        Call Prepocet_Cizi(DruhVypoctuPolozek.Kus)
    End Sub

    Private Sub nm_Cena_MJ_Cizi_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Cena_MJ_Cizi.Leave
        Call Prepocet_Cizi(DruhVypoctuPolozek.Kus)
    End Sub

    Private Sub nm_Cena_Celkem_Cizi_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Cena_Celkem_Cizi.Leave
        Call Prepocet_Cizi(DruhVypoctuPolozek.Celkem)
    End Sub

    Private Sub nm_Sleva_Procenta_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Sleva_Procenta.Leave
        Call Prepocet_Cizi(DruhVypoctuPolozek.Kus)
    End Sub

    ''' <summary>
    ''' Like the discounted price fields below, an edit here is recalculated as Kus, so the typed
    ''' value is replaced by the one derived from unit price and percentage.
    ''' </summary>
    Private Sub nm_Sleva_Castka_Cizi_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Sleva_Castka_Cizi.Leave
        Call Prepocet_Cizi(DruhVypoctuPolozek.Kus)
    End Sub

    Private Sub nm_Cena_MJ_PoSleve_Cizi_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Cena_MJ_PoSleve_Cizi.Leave
        Call Prepocet_Cizi(DruhVypoctuPolozek.Kus)
    End Sub

    Private Sub nm_Cena_PoSleve_Cizi_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Cena_PoSleve_Cizi.Leave
        Call Prepocet_Cizi(DruhVypoctuPolozek.Kus)
    End Sub

#Region " Přepočty bez cizí měny "

    Private Sub nm_Cena_MJ_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Cena_MJ.Leave
        Call Prepocet_Vlastni()
    End Sub

    Private Sub nm_Cena_Celkem_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Cena_Celkem.Leave
        Call Prepocet_Vlastni()
    End Sub

    Private Sub nm_Sleva_Castka_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Sleva_Castka.Leave
        Call Prepocet_Vlastni()
    End Sub

    Private Sub nm_Cena_MJ_PoSleve_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Cena_MJ_PoSleve.Leave
        Call Prepocet_Vlastni()
    End Sub

    Private Sub nm_Cena_PoSleve_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Cena_PoSleve.Leave
        Call Prepocet_Vlastni()
    End Sub

#End Region

    Private Sub Polozka_Cross1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
    End Sub

    Private Sub Polozka_Cross1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    End Sub

    ''' <summary>
    ''' Selecting the whole content on focus lets a typed number replace the old value. Every
    ''' GotFocus handler below does the same for its field.
    ''' </summary>
    Private Sub nmeMnozstvi_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmeMnozstvi.GotFocus
        With nmeMnozstvi
            .SelectAll()
        End With
    End Sub

    Private Sub nm_Cena_MJ_Cizi_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Cena_MJ_Cizi.GotFocus
        With nm_Cena_MJ_Cizi
            .SelectAll()
        End With
    End Sub

    Private Sub nm_Cena_Celkem_Cizi_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Cena_Celkem_Cizi.GotFocus
        With nm_Cena_Celkem_Cizi
            .SelectAll()
        End With
    End Sub

    Private Sub nm_Sleva_Castka_Cizi_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Sleva_Castka_Cizi.GotFocus
        With nm_Sleva_Castka_Cizi
            .SelectAll()
        End With
    End Sub

    Private Sub nm_Cena_MJ_PoSleve_Cizi_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Cena_MJ_PoSleve_Cizi.GotFocus
        With nm_Cena_MJ_PoSleve_Cizi
            .SelectAll()
        End With
    End Sub

    Private Sub nm_Cena_PoSleve_Cizi_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Cena_PoSleve_Cizi.GotFocus
        With nm_Cena_PoSleve_Cizi
            .SelectAll()
        End With
    End Sub

    Private Sub nm_Cena_PoSleve_SDPH_Cizi_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Cena_PoSleve_SDPH_Cizi.GotFocus
        With nm_Cena_PoSleve_SDPH_Cizi
            .SelectAll()
        End With
    End Sub

    Private Sub nm_Cena_MJ_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Cena_MJ.GotFocus
        With nm_Cena_MJ
            .SelectAll()
        End With
    End Sub

    Private Sub nm_Cena_Celkem_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Cena_Celkem.GotFocus
        With nm_Cena_Celkem
            .SelectAll()
        End With
    End Sub

    Private Sub nm_Sleva_Procenta_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Sleva_Procenta.GotFocus
        With nm_Sleva_Procenta
            .SelectAll()
        End With
    End Sub

    Private Sub nm_Sleva_Castka_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Sleva_Castka.GotFocus
        With nm_Sleva_Castka
            .SelectAll()
        End With
    End Sub

    Private Sub nm_Cena_MJ_PoSleve_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Cena_MJ_PoSleve.GotFocus
        With nm_Cena_MJ_PoSleve
            .SelectAll()
        End With
    End Sub

    Private Sub nm_Cena_PoSleve_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Cena_PoSleve.GotFocus
        With nm_Cena_PoSleve
            .SelectAll()
        End With
    End Sub

    Private Sub nm_Cena_PoSleve_SDPH_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Cena_PoSleve_SDPH.GotFocus
        With nm_Cena_PoSleve_SDPH
            .SelectAll()
        End With
    End Sub

    ''' <summary>
    ''' e.KeyData includes modifier keys, so only plain Up, Down and Enter move focus. Enter and
    ''' Down go to the same next field in each handler of this chain.
    ''' </summary>
    Private Sub nmeMnozstvi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles nmeMnozstvi.KeyDown
        Select Case e.KeyData
            Case Keys.Up

                With CtlProductGroup1
                    .Focus()
                End With

            Case Keys.Down

                With nm_Cena_MJ_Cizi
                    .Focus()
                End With

            Case Keys.Enter

                With nm_Cena_MJ_Cizi
                    .Focus()
                End With

        End Select
    End Sub

    Private Sub nm_Cena_MJ_Cizi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles nm_Cena_MJ_Cizi.KeyDown
        Select Case e.KeyData
            Case Keys.Up

                With nmeMnozstvi
                    .Focus()
                End With

            Case Keys.Down

                With nm_Cena_Celkem_Cizi
                    .Focus()
                End With

            Case Keys.Enter

                With nm_Cena_Celkem_Cizi
                    .Focus()
                End With

        End Select
    End Sub

    Private Sub nm_Cena_Celkem_Cizi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles nm_Cena_Celkem_Cizi.KeyDown
        Select Case e.KeyData
            Case Keys.Up

                With nm_Cena_MJ_Cizi
                    .Focus()
                End With

            Case Keys.Down

                With nm_Sleva_Procenta
                    .Focus()
                End With

            Case Keys.Enter

                With nm_Sleva_Procenta
                    .Focus()
                End With

        End Select
    End Sub

    Private Sub nm_Sleva_Procenta_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles nm_Sleva_Procenta.KeyDown
        Select Case e.KeyData
            Case Keys.Up

                With nm_Cena_Celkem_Cizi
                    .Focus()
                End With

            Case Keys.Down

                With nm_Sleva_Castka_Cizi
                    .Focus()
                End With

            Case Keys.Enter

                With nm_Sleva_Castka_Cizi
                    .Focus()
                End With

        End Select
    End Sub

    Private Sub nm_Sleva_Castka_Cizi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles nm_Sleva_Castka_Cizi.KeyDown
        Select Case e.KeyData
            Case Keys.Up

                With nm_Sleva_Procenta
                    .Focus()
                End With

            Case Keys.Down

                ' The last field in the chain jumps to BtnRetry while adding a new item and to
                ' BtnOK while editing one.
                If AddNewMode Then
                    BtnRetry.Focus()
                Else
                    BtnOK.Focus()
                End If

            Case Keys.Enter

                If AddNewMode Then
                    BtnRetry.Focus()
                Else
                    BtnOK.Focus()
                End If

        End Select
    End Sub

    ''' <summary>
    ''' When adding, focus starts on the item picker. When editing, it starts on the quantity with
    ''' its text selected, and any focus error is ignored.
    ''' </summary>
    Private Sub Add_Polozka_Zbozi_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Try

            If AddNewMode Then
                CtlMinicrossItem1.Focus()
            Else
                nmeMnozstvi.Focus()
                nmeMnozstvi.SelectAll()
            End If

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' While adding, the user must confirm saving first. Declining cancels the whole action, and
    ''' accepting saves the item and leaves add mode before the editor opens for iID.
    ''' </summary>
    Private Sub BtnPredkontace_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnPredkontace.Click
        If AddNewMode Then
            If Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(871), MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub
            Call Ulozit()
            ' Clearing AddNewMode means later clicks open the editor directly without asking or
            ' saving again.
            AddNewMode = False
        End If

        NETCore.Accounting.UI.EditPredkontace_PolozkaDokladu(iID)
    End Sub

    ''' <summary>
    ''' Same save-then-open sequence as the posting button, but with its own prompt text and the VAT
    ''' breakdown editor.
    ''' </summary>
    Private Sub BtnCleneniDPH_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnCleneniDPH.Click
        If AddNewMode Then
            If Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(872), MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub
            Call Ulozit()
            AddNewMode = False
        End If

        NETCore.Accounting.VAT.UI.EditCleneniDPH_PolozkaDokladu(iID)
    End Sub

    Private Sub ChkMinusem_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Fires for both typed changes and values set by cboSazbaDPH_ValueChanged, and it does not
    ''' check Loaded.
    ''' </summary>
    Private Sub nmDPHProcenta_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmDPHProcenta.ValueChanged
        Call Prepocet_DPH()
    End Sub

    ''' <summary>
    ''' Asks for a new counter price and stores it either for the product or for its group,
    ''' depending on the customer's pricing policy, then lets the price routines propose dependent
    ''' prices.
    ''' </summary>
    Private Sub btnEditPrice_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEditPrice.Click
        Dim NewPrice As Double = NETCore.Database.cSysnum(InputBox("Zadejte MOC", "Zadání MOC", "0"))
        ' Zero and negative values abort, and so does NaN, because any comparison with it is
        ' false.
        If Not (NewPrice > 0) Then Exit Sub

        ' The product ID is resolved from the selected group and the contact, and it is used only
        ' in the non-global branch.
        Dim iIDProdukt As Integer = NETCore.Produkty.Produkt.GetID(CtlProductGroup1.IDSkupina, iIDKontakt, True)

        'nejdřív si uložíme novou cenu
        If Not Core.Shared.NETCore.Ceny.Prodejni.Zakaznika.GlobalniCenovaPolitika(iIDKontakt) Then
            ' Without a global pricing policy, the price is written to the specific product and
            ' its prices are proposed from it.
            NETCore.Ceny.Prodejni.Produktove.PultovaCena(iIDProdukt, -1) = NewPrice
            NETCore.Ceny.Prodejni.Produktove.NavrhnoutCenyProduktu(iIDProdukt, -1)
        Else

            ' With a global pricing policy, the group ID is passed instead, so the price applies
            ' to the whole group.
            NETCore.Ceny.Prodejni.Produktove.PultovaCena(CtlProductGroup1.IDSkupina, -1) = NewPrice
            NETCore.Ceny.Prodejni.Produktove.NavrhnoutCenySkupiny(CtlProductGroup1.IDSkupina, -1)

        End If

        ' True here, unlike the False passed after a recalculation, refreshes the price info after
        ' the new price has been stored.
        Call GetMOCInfo(True)
    End Sub
End Class
