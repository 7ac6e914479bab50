' Keeps a discounted line item's prices consistent across home currency, foreign currency and VAT.
' Leaving a home-currency price field runs Prepocet_Vlastni. Leaving quantity, discount percent or
' any foreign-currency field runs Prepocet_Cizi. Prepocet_Vlastni acts only once Loaded is True
' and converts with iKurz in the direction set by iDivide. Changes to the VAT rate or percent
' rerun Prepocet_DPH. Focus handlers select a field's whole text, arrow and Enter keys step
' through a fixed field order, and the two editor buttons make a new item be saved before they
' open.
Partial Public Class Polozka_Sleva
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Rebuilds every home-currency field from quantity, unit price and discount percent, then
    ''' converts each to foreign currency and refreshes the VAT. Example: quantity 2, unit price
    ''' 150, discount 10 gives total 300, unit after discount 135, total after discount 270 and
    ''' discount amount 30. Any exception stops the remaining assignments silently, so fields can
    ''' be left partly updated.
    ''' </summary>
    Private Sub Prepocet_Vlastni()
        Try
            ' Returns without touching any field until Loaded is True, so Leave events raised
            ' before then leave the values as they are.
            If Loaded = False Then Exit Sub
            ' The total is always rebuilt from quantity and unit price, so a value typed straight
            ' into nm_Cena_Celkem is replaced here rather than used to derive anything.
            Me.nm_Cena_Celkem.Value = Me.nmeMnozstvi.Value * Me.nm_Cena_MJ.Value
            ' The percent is applied to the unit price and the total separately, not by
            ' multiplying the discounted unit price by quantity. At 100 percent both become 0, and
            ' above 100 they turn negative.
            Me.nm_Cena_MJ_PoSleve.Value = Me.nm_Cena_MJ.Value - ((Me.nm_Cena_MJ.Value / 100) * Me.nm_Sleva_Procenta.Value)
            Me.nm_Cena_PoSleve.Value = Me.nm_Cena_Celkem.Value - ((Me.nm_Cena_Celkem.Value / 100) * Me.nm_Sleva_Procenta.Value)
            ' The discount amount is derived and never read back: total 300 and discounted total
            ' 270 give 30, whatever was typed into nm_Sleva_Castka.
            Me.nm_Sleva_Castka.Value = Me.nm_Cena_Celkem.Value - Me.nm_Cena_PoSleve.Value

            ' The inverse of Prepocet_Cizi: iKurz divides when iDivide is False and multiplies when
            ' True. With iKurz 25, a unit price of 150 becomes 6 in the first case and 3750 in the
            ' second.
            If iDivide = False Then
                Me.nm_Cena_MJ_Cizi.Value = Me.nm_Cena_MJ.Value / iKurz
                Me.nm_Cena_Celkem_Cizi.Value = Me.nm_Cena_Celkem.Value / iKurz
                Me.nm_Sleva_Castka_Cizi.Value = Me.nm_Sleva_Castka.Value / iKurz
                Me.nm_Cena_MJ_PoSleve_Cizi.Value = Me.nm_Cena_MJ_PoSleve.Value / iKurz
                Me.nm_Cena_PoSleve_Cizi.Value = Me.nm_Cena_PoSleve.Value / iKurz
            Else
                Me.nm_Cena_MJ_Cizi.Value = Me.nm_Cena_MJ.Value * iKurz
                Me.nm_Cena_Celkem_Cizi.Value = Me.nm_Cena_Celkem.Value * iKurz
                Me.nm_Sleva_Castka_Cizi.Value = Me.nm_Sleva_Castka.Value * iKurz
                Me.nm_Cena_MJ_PoSleve_Cizi.Value = Me.nm_Cena_MJ_PoSleve.Value * iKurz
                Me.nm_Cena_PoSleve_Cizi.Value = Me.nm_Cena_PoSleve.Value * iKurz
            End If
            ' Runs only after every price field is assigned, so the VAT step sees this pass's
            ' values. It is skipped whenever an earlier assignment throws.
            Prepocet_DPH()

        Catch
        End Try
    End Sub

    Private Sub cboSazbaDPH_ValueChanged(sender As Object, e As System.EventArgs) Handles cboSazbaDPH.ValueChanged
        If Loaded = False Then Exit Sub
        ' The percent is looked up from the selected rate's DataValue, converted to Integer,
        ' together with iIDKontakt. Assigning it also raises nmDPHProcenta.ValueChanged when the
        ' number differs.
        Me.nmDPHProcenta.Value = Core.NETCore.Accounting.VAT.UI.GetDPHValue(CInt(Me.cboSazbaDPH.SelectedItem.DataValue), iIDKontakt)
        Prepocet_DPH()
    End Sub
    ''' <summary>
    ''' These handlers are named ValueChanged but are bound to Leave, so recalculation happens once
    ''' when focus leaves a field, not on every keystroke. Quantity and discount percent go through
    ''' Prepocet_Cizi like the foreign-currency fields.
    ''' </summary>
    Private Sub nmeMnozstvi_ValueChanged(sender As Object, e As System.EventArgs) Handles nmeMnozstvi.Leave
        Prepocet_Cizi()
    End Sub
    Private Sub nm_Cena_MJ_Cizi_ValueChanged(sender As Object, e As System.EventArgs) Handles nm_Cena_MJ_Cizi.Leave
        Prepocet_Cizi()
    End Sub
    Private Sub nm_Cena_Celkem_Cizi_ValueChanged(sender As Object, e As System.EventArgs) Handles nm_Cena_Celkem_Cizi.Leave
        Prepocet_Cizi()
    End Sub
    Private Sub nm_Sleva_Procenta_ValueChanged(sender As Object, e As System.EventArgs) Handles nm_Sleva_Procenta.Leave
        Prepocet_Cizi()
    End Sub
    Private Sub nm_Sleva_Castka_Cizi_ValueChanged(sender As Object, e As System.EventArgs) Handles nm_Sleva_Castka_Cizi.Leave
        Prepocet_Cizi()
    End Sub
    Private Sub nm_Cena_MJ_PoSleve_Cizi_ValueChanged(sender As Object, e As System.EventArgs) Handles nm_Cena_MJ_PoSleve_Cizi.Leave
        Prepocet_Cizi()
    End Sub
    Private Sub nm_Cena_PoSleve_Cizi_ValueChanged(sender As Object, e As System.EventArgs) Handles nm_Cena_PoSleve_Cizi.Leave
        Prepocet_Cizi()
    End Sub

    Private Sub nm_Cena_MJ_ValueChanged(sender As Object, e As System.EventArgs) Handles nm_Cena_MJ.Leave
        Prepocet_Vlastni()
    End Sub
    ''' <summary>
    ''' Prepocet_Vlastni reads only quantity, nm_Cena_MJ and the discount percent, so an edit made
    ''' in this field or the other derived home fields below is overwritten on leaving.
    ''' </summary>
    Private Sub nm_Cena_Celkem_ValueChanged(sender As Object, e As System.EventArgs) Handles nm_Cena_Celkem.Leave
        Prepocet_Vlastni()
    End Sub
    Private Sub nm_Sleva_Castka_ValueChanged(sender As Object, e As System.EventArgs) Handles nm_Sleva_Castka.Leave
        Prepocet_Vlastni()
    End Sub
    Private Sub nm_Cena_MJ_PoSleve_ValueChanged(sender As Object, e As System.EventArgs) Handles nm_Cena_MJ_PoSleve.Leave
        Prepocet_Vlastni()
    End Sub
    Private Sub nm_Cena_PoSleve_ValueChanged(sender As Object, e As System.EventArgs) Handles nm_Cena_PoSleve.Leave
        Prepocet_Vlastni()
    End Sub

    ''' <summary>
    ''' Selecting the whole content on focus lets a typed number replace the old value instead of
    ''' being inserted into it. The same holds for each GotFocus handler below, including the SDPH
    ''' fields, which have no Leave handler here.
    ''' </summary>
    Private Sub nmeMnozstvi_GotFocus(sender As Object, e As System.EventArgs) Handles nmeMnozstvi.GotFocus
        Me.nmeMnozstvi.SelectAll()
    End Sub
    Private Sub nm_Cena_MJ_Cizi_GotFocus(sender As Object, e As System.EventArgs) Handles nm_Cena_MJ_Cizi.GotFocus
        Me.nm_Cena_MJ_Cizi.SelectAll()
    End Sub
    Private Sub nm_Cena_Celkem_Cizi_GotFocus(sender As Object, e As System.EventArgs) Handles nm_Cena_Celkem_Cizi.GotFocus
        Me.nm_Cena_Celkem_Cizi.SelectAll()
    End Sub
    Private Sub nm_Sleva_Castka_Cizi_GotFocus(sender As Object, e As System.EventArgs) Handles nm_Sleva_Castka_Cizi.GotFocus
        Me.nm_Sleva_Castka_Cizi.SelectAll()
    End Sub
    Private Sub nm_Cena_MJ_PoSleve_Cizi_GotFocus(sender As Object, e As System.EventArgs) Handles nm_Cena_MJ_PoSleve_Cizi.GotFocus
        Me.nm_Cena_MJ_PoSleve_Cizi.SelectAll()
    End Sub
    Private Sub nm_Cena_PoSleve_Cizi_GotFocus(sender As Object, e As System.EventArgs) Handles nm_Cena_PoSleve_Cizi.GotFocus
        Me.nm_Cena_PoSleve_Cizi.SelectAll()
    End Sub
    Private Sub nm_Cena_PoSleve_SDPH_Cizi_GotFocus(sender As Object, e As System.EventArgs) Handles nm_Cena_PoSleve_SDPH_Cizi.GotFocus
        Me.nm_Cena_PoSleve_SDPH_Cizi.SelectAll()
    End Sub

    Private Sub nm_Cena_MJ_GotFocus(sender As Object, e As System.EventArgs) Handles nm_Cena_MJ.GotFocus
        Me.nm_Cena_MJ.SelectAll()
    End Sub
    Private Sub nm_Cena_Celkem_GotFocus(sender As Object, e As System.EventArgs) Handles nm_Cena_Celkem.GotFocus
        Me.nm_Cena_Celkem.SelectAll()
    End Sub
    Private Sub nm_Sleva_Procenta_GotFocus(sender As Object, e As System.EventArgs) Handles nm_Sleva_Procenta.GotFocus
        Me.nm_Sleva_Procenta.SelectAll()
    End Sub
    Private Sub nm_Sleva_Castka_GotFocus(sender As Object, e As System.EventArgs) Handles nm_Sleva_Castka.GotFocus
        Me.nm_Sleva_Castka.SelectAll()
    End Sub
    Private Sub nm_Cena_MJ_PoSleve_GotFocus(sender As Object, e As System.EventArgs) Handles nm_Cena_MJ_PoSleve.GotFocus
        Me.nm_Cena_MJ_PoSleve.SelectAll()
    End Sub
    Private Sub nm_Cena_PoSleve_GotFocus(sender As Object, e As System.EventArgs) Handles nm_Cena_PoSleve.GotFocus
        Me.nm_Cena_PoSleve.SelectAll()
    End Sub
    Private Sub nm_Cena_PoSleve_SDPH_GotFocus(sender As Object, e As System.EventArgs) Handles nm_Cena_PoSleve_SDPH.GotFocus
        Me.nm_Cena_PoSleve_SDPH.SelectAll()
    End Sub

    ''' <summary>
    ''' Up, Down and Enter move focus along a fixed chain: service combo, quantity, foreign unit
    ''' price, foreign total, discount percent, foreign discount amount, then a button. Down and
    ''' Enter go the same way. KeyData includes modifier keys, so Shift+Enter or Ctrl+Down match no
    ''' case and leave focus alone.
    ''' </summary>
    Private Sub nmeMnozstvi_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles nmeMnozstvi.KeyDown
        Select Case e.KeyData
            Case Keys.Up
                Me.CboSluzba.Focus()
                ' Only this step also selects the combo's text, so typing replaces it.
                Me.CboSluzba.SelectAll()
            Case Keys.Down
                Me.nm_Cena_MJ_Cizi.Focus()
            Case Keys.Enter
                Me.nm_Cena_MJ_Cizi.Focus()
        End Select
    End Sub
    Private Sub nm_Cena_MJ_Cizi_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles nm_Cena_MJ_Cizi.KeyDown
        Select Case e.KeyData
            Case Keys.Up
                Me.nmeMnozstvi.Focus()
            Case Keys.Down
                Me.nm_Cena_Celkem_Cizi.Focus()
            Case Keys.Enter
                Me.nm_Cena_Celkem_Cizi.Focus()
        End Select
    End Sub
    Private Sub nm_Cena_Celkem_Cizi_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles nm_Cena_Celkem_Cizi.KeyDown
        Select Case e.KeyData
            Case Keys.Up
                Me.nm_Cena_MJ_Cizi.Focus()
            Case Keys.Down
                Me.nm_Sleva_Procenta.Focus()
            Case Keys.Enter
                Me.nm_Sleva_Procenta.Focus()
        End Select
    End Sub
    Private Sub nm_Sleva_Procenta_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles nm_Sleva_Procenta.KeyDown
        Select Case e.KeyData
            Case Keys.Up
                Me.nm_Cena_Celkem_Cizi.Focus()
            Case Keys.Down
                Me.nm_Sleva_Castka_Cizi.Focus()
            Case Keys.Enter
                Me.nm_Sleva_Castka_Cizi.Focus()
        End Select
    End Sub
    Private Sub nm_Sleva_Castka_Cizi_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles nm_Sleva_Castka_Cizi.KeyDown
        Select Case e.KeyData
            Case Keys.Up
                Me.nm_Sleva_Procenta.Focus()
            Case Keys.Down
                ' The last field leads out to BtnRetry while AddNewMode is set and to BtnOK
                ' otherwise, so clearing AddNewMode in the button handlers below changes this
                ' target.
                If Me.AddNewMode Then
                    Me.BtnRetry.Focus()
                Else
                    Me.BtnOK.Focus()
                End If
            Case Keys.Enter
                If Me.AddNewMode Then
                    Me.BtnRetry.Focus()
                Else
                    Me.BtnOK.Focus()
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Runs on every activation, not just the first, so returning to the form from another window
    ''' moves focus back to the start field. A new item starts at CboSluzba, and an existing one at
    ''' the selected quantity.
    ''' </summary>
    Private Sub Add_Polozka_Zbozi_Activated(sender As Object, e As System.EventArgs) Handles Me.Activated
        Try
            If AddNewMode Then
                Me.CboSluzba.Focus()
            Else
                Me.nmeMnozstvi.Focus()
                Me.nmeMnozstvi.SelectAll()
            End If

        Catch
        End Try
    End Sub

    Private Sub CboSluzba_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles CboSluzba.KeyPress
        Try
            ' KeyPress supplies a character, so its code is compared with Keys.Enter, whose value
            ' 13 equals the carriage return that Enter produces.
            If Asc(e.KeyChar) = Keys.Enter Then
                Me.nmeMnozstvi.Focus()
                Me.nmeMnozstvi.SelectAll()
            End If
        Catch
        End Try
    End Sub


    Private Sub BtnPredkontace_Click(sender As System.Object, e As System.EventArgs) Handles BtnPredkontace.Click
        ' For a new item the user must confirm with localized text 865. Yes saves through Ulozit
        ' before the editor opens with iID, and No returns without opening anything. An existing
        ' item opens the editor directly.
        If AddNewMode Then
            If Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(865), MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub

            Me.Ulozit()
            ' Cleared only after Ulozit returns, so later clicks on either button skip the prompt,
            ' and key navigation and Activated treat the form as holding an existing item.
            AddNewMode = False
        End If

        Core.NETCore.Accounting.UI.EditPredkontace_PolozkaDokladu(iID)
    End Sub
    Private Sub BtnCleneniDPH_Click(sender As System.Object, e As System.EventArgs) Handles BtnCleneniDPH.Click
        ' Follows the same confirm, save and open sequence as BtnPredkontace_Click, with prompt
        ' 866, ending in EditCleneniDPH_PolozkaDokladu for iID.
        If AddNewMode Then
            If Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(866), MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub

            Me.Ulozit()
            AddNewMode = False
        End If

        Core.NETCore.Accounting.VAT.UI.EditCleneniDPH_PolozkaDokladu(iID)
    End Sub

    ''' <summary>
    ''' Fires on any actual change of the percent, whether typed or written by
    ''' cboSazbaDPH_ValueChanged. Unlike that handler, it has no Loaded check here.
    ''' </summary>
    Private Sub nmDPHProcenta_ValueChanged(sender As System.Object, e As System.EventArgs) Handles nmDPHProcenta.ValueChanged
        Prepocet_DPH()
    End Sub
End Class
