' Runs the buttons, closing, focus movement and price recalculation of a dialog that edits one
' document item priced in both a foreign and the home currency. Leaving a price field runs
' Prepocet_Cizi or Prepocet_Vlastni, depending on which currency group the field belongs to. Each
' derives totals and discount from quantity, unit price and discount percent, mirrors them into
' the other currency through iKurz, and ends in Prepocet_DPH. Closing with OK or Retry validates
' and saves, and the form stays open on failure. Cancel in add-new mode deletes the row iID.
Imports Core.CoreOld
Imports Core.NETCore

Partial Public Class Polozka_Cenina
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Called only from the Closing handler, for Cancel while AddNewMode is still True. The row iID
    ''' is removed from DOKLADY_Polozky.
    ''' </summary>
    Private Sub DeleteOnCancelNew()
        Database.DeleteRecord("DOKLADY_Polozky", iID, False, "")
    End Sub

#Region "Tlacitka"

    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnRetry_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnRetry.Click
        Me.DialogResult = Windows.Forms.DialogResult.Retry
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

#End Region

    ''' <summary>
    ''' OK and Retry take the same path: validate, save, then check iUlozeniSelhalo. Setting
    ''' e.Cancel keeps the dialog open so the user can correct the input, and the caller never
    ''' receives OK or Retry for an unsaved item.
    ''' </summary>
    Private Sub Add_Polozka_Zbozi_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            If ValidateForm() Then
                Call Ulozit()
                If iUlozeniSelhalo Then e.Cancel = True

            Else
                e.Cancel = True
            End If

        End If

        If Me.DialogResult = Windows.Forms.DialogResult.Retry Then
            If ValidateForm() Then
                Call Ulozit()
                If iUlozeniSelhalo Then e.Cancel = True

            Else
                e.Cancel = True
            End If

        End If

        ' Only add-new mode deletes on Cancel. When editing an existing item, Cancel just closes
        ' and leaves the stored row untouched.
        If Me.DialogResult = Windows.Forms.DialogResult.Cancel Then
            If AddNewMode = True Then
                Call DeleteOnCancelNew()
            End If

        End If

    End Sub

#Region "Prepocty"

    ''' <summary>
    ''' Treats the foreign-currency unit price as the source. Example: quantity 3, unit 200,
    ''' discount 10 %. This gives total 600, unit after discount 200 − 2·10 = 180, total after
    ''' discount 600 − 60 = 540, and discount amount 60. Any exception from the control updates is
    ''' discarded.
    ''' </summary>
    Private Sub Prepocet_Cizi()
        Try
            ' Loaded gates all recalculation, so Leave events that fire while the form is still
            ' being filled do nothing.
            If Loaded = False Then Exit Sub
            ' Only quantity, unit price and discount percent are read. Totals, discount amounts
            ' and discounted prices are always rewritten from these three.
            nm_Cena_Celkem_Cizi.Value = nmeMnozstvi.Value * nm_Cena_MJ_Cizi.Value

            nm_Cena_MJ_PoSleve_Cizi.Value = nm_Cena_MJ_Cizi.Value - ((nm_Cena_MJ_Cizi.Value / 100) * nm_Sleva_Procenta.Value)
            nm_Cena_PoSleve_Cizi.Value = nm_Cena_Celkem_Cizi.Value - ((nm_Cena_Celkem_Cizi.Value / 100) * nm_Sleva_Procenta.Value)
            nm_Sleva_Castka_Cizi.Value = nm_Cena_Celkem_Cizi.Value - nm_Cena_PoSleve_Cizi.Value

            ' iDivide picks the direction of the rate. With iKurz 25 and a foreign unit price of
            ' 200, False gives 5000 at home and True gives 8.
            If iDivide = False Then
                nm_Cena_MJ.Value = nm_Cena_MJ_Cizi.Value * iKurz
                nm_Cena_Celkem.Value = nm_Cena_Celkem_Cizi.Value * iKurz
                nm_Sleva_Castka.Value = nm_Sleva_Castka_Cizi.Value * iKurz
                nm_Cena_MJ_PoSleve.Value = nm_Cena_MJ_PoSleve_Cizi.Value * iKurz
                nm_Cena_PoSleve.Value = nm_Cena_PoSleve_Cizi.Value * iKurz
            Else
                nm_Cena_MJ.Value = nm_Cena_MJ_Cizi.Value / iKurz
                nm_Cena_Celkem.Value = nm_Cena_Celkem_Cizi.Value / iKurz
                nm_Sleva_Castka.Value = nm_Sleva_Castka_Cizi.Value / iKurz
                nm_Cena_MJ_PoSleve.Value = nm_Cena_MJ_PoSleve_Cizi.Value / iKurz
                nm_Cena_PoSleve.Value = nm_Cena_PoSleve_Cizi.Value / iKurz

            End If

            ' The VAT total must be derived last, because it reads nm_Cena_PoSleve_Cizi, which is
            ' set above.
            Call Prepocet_DPH()
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Computes the VAT-inclusive discounted price from the foreign discounted total and the VAT
    ''' percent, converted to Integer by CInt. It then converts the result to the home currency in
    ''' the same direction as Prepocet_Cizi. There is no Loaded check or Try here, so exceptions
    ''' reach the caller.
    ''' </summary>
    Private Sub Prepocet_DPH()
        Dim DPH As structure_DPH
        DPH = NUMERIC_DPH_Vypocet(CDbl(nm_Cena_PoSleve_Cizi.Value), CInt(nmDPHProcenta.Value))
        nm_Cena_PoSleve_SDPH_Cizi.Value = DPH.Celkem

        If iDivide = False Then
            nm_Cena_PoSleve_SDPH.Value = nm_Cena_PoSleve_SDPH_Cizi.Value * iKurz
        Else
            nm_Cena_PoSleve_SDPH.Value = nm_Cena_PoSleve_SDPH_Cizi.Value / iKurz
        End If
    End Sub

    ''' <summary>
    ''' Unlike the foreign side, the conversion uses the opposite operation for each iDivide value.
    ''' This keeps a round trip through both methods consistent: with iKurz 25 and iDivide False,
    ''' 5000 at home becomes 200 foreign.
    ''' </summary>
    Private Sub Prepocet_Vlastni()
        Try
            If Loaded = False Then Exit Sub
            ' Home-currency counterpart of Prepocet_Cizi. It uses the same percentage discount
            ' rule, then writes the foreign fields and, like Prepocet_Cizi, calls Prepocet_DPH.
            nm_Cena_Celkem.Value = nmeMnozstvi.Value * nm_Cena_MJ.Value

            nm_Cena_MJ_PoSleve.Value = nm_Cena_MJ.Value - ((nm_Cena_MJ.Value / 100) * nm_Sleva_Procenta.Value)
            nm_Cena_PoSleve.Value = nm_Cena_Celkem.Value - ((nm_Cena_Celkem.Value / 100) * nm_Sleva_Procenta.Value)
            nm_Sleva_Castka.Value = nm_Cena_Celkem.Value - nm_Cena_PoSleve.Value


            If iDivide = False Then
                nm_Cena_MJ_Cizi.Value = nm_Cena_MJ.Value / iKurz
                nm_Cena_Celkem_Cizi.Value = nm_Cena_Celkem.Value / iKurz
                nm_Sleva_Castka_Cizi.Value = nm_Sleva_Castka.Value / iKurz
                nm_Cena_MJ_PoSleve_Cizi.Value = nm_Cena_MJ_PoSleve.Value / iKurz
                nm_Cena_PoSleve_Cizi.Value = nm_Cena_PoSleve.Value / iKurz
            Else
                nm_Cena_MJ_Cizi.Value = nm_Cena_MJ.Value * iKurz
                nm_Cena_Celkem_Cizi.Value = nm_Cena_Celkem.Value * iKurz
                nm_Sleva_Castka_Cizi.Value = nm_Sleva_Castka.Value * iKurz
                nm_Cena_MJ_PoSleve_Cizi.Value = nm_Cena_MJ_PoSleve.Value * iKurz
                nm_Cena_PoSleve_Cizi.Value = nm_Cena_PoSleve.Value * iKurz
            End If

            Call Prepocet_DPH()
        Catch

        End Try
    End Sub

#End Region

#Region "Zmeny"

    ''' <summary>
    ''' Looks up the rate for the selected VAT class and the contact iIDKontakt. Only the VAT total
    ''' is then recalculated, because prices and discounts do not depend on the rate.
    ''' </summary>
    Private Sub cboSazbaDPH_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSazbaDPH.ValueChanged
        If Loaded = False Then Exit Sub
        nmDPHProcenta.Value = Accounting.VAT.UI.GetDPHValue(CInt(cboSazbaDPH.SelectedItem.DataValue), iIDKontakt)
        Call Prepocet_DPH()
    End Sub

#Region "Cizi"

    ''' <summary>
    ''' These handlers are wired to Leave, not ValueChanged. Recalculation runs once when focus
    ''' leaves a field, including moves made by the arrow-key handlers below, rather than on each
    ''' keystroke.
    ''' </summary>
    Private Sub nmeMnozstvi_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmeMnozstvi.Leave
        Call Prepocet_Cizi()
    End Sub

    Private Sub nm_Cena_MJ_Cizi_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Cena_MJ_Cizi.Leave
        Call Prepocet_Cizi()
    End Sub

    ''' <summary>
    ''' The field's own value is not read. Prepocet_Cizi recomputes it from quantity, unit price and
    ''' discount percent.
    ''' </summary>
    Private Sub nm_Cena_Celkem_Cizi_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Cena_Celkem_Cizi.Leave
        Call Prepocet_Cizi()
    End Sub

    ''' <summary>
    ''' The discount percent is shared by both currencies, but leaving it recalculates from the
    ''' foreign side.
    ''' </summary>
    Private Sub nm_Sleva_Procenta_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Sleva_Procenta.Leave
        Call Prepocet_Cizi()
    End Sub

    Private Sub nm_Sleva_Castka_Cizi_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Sleva_Castka_Cizi.Leave
        Call Prepocet_Cizi()
    End Sub

    Private Sub nm_Cena_MJ_PoSleve_Cizi_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Cena_MJ_PoSleve_Cizi.Leave
        Call Prepocet_Cizi()
    End Sub

    Private Sub nm_Cena_PoSleve_Cizi_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Cena_PoSleve_Cizi.Leave
        Call Prepocet_Cizi()
    End Sub

#End Region

#Region "Vlastni"

    ''' <summary>
    ''' Home-currency fields drive Prepocet_Vlastni, so the edited home unit price becomes the
    ''' source and the foreign fields follow.
    ''' </summary>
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

#End Region

#Region "Zmena vse"

    ''' <summary>
    ''' Selecting the whole content on focus lets the user overwrite a number by typing, instead of
    ''' inserting digits into it.
    ''' </summary>
    Private Sub nmeMnozstvi_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmeMnozstvi.GotFocus
        nmeMnozstvi.SelectAll()
    End Sub

#Region "Cizi"

    Private Sub nm_Cena_MJ_Cizi_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Cena_MJ_Cizi.GotFocus
        nm_Cena_MJ_Cizi.SelectAll()
    End Sub

    Private Sub nm_Cena_Celkem_Cizi_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Cena_Celkem_Cizi.GotFocus
        nm_Cena_Celkem_Cizi.SelectAll()
    End Sub

    Private Sub nm_Sleva_Castka_Cizi_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Sleva_Castka_Cizi.GotFocus
        nm_Sleva_Castka_Cizi.SelectAll()
    End Sub

    Private Sub nm_Cena_MJ_PoSleve_Cizi_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Cena_MJ_PoSleve_Cizi.GotFocus
        nm_Cena_MJ_PoSleve_Cizi.SelectAll()
    End Sub

    Private Sub nm_Cena_PoSleve_Cizi_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Cena_PoSleve_Cizi.GotFocus
        nm_Cena_PoSleve_Cizi.SelectAll()
    End Sub

    Private Sub nm_Cena_PoSleve_SDPH_Cizi_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Cena_PoSleve_SDPH_Cizi.GotFocus
        nm_Cena_PoSleve_SDPH_Cizi.SelectAll()
    End Sub

#End Region

#Region "Vlastni"

    Private Sub nm_Cena_MJ_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Cena_MJ.GotFocus
        nm_Cena_MJ.SelectAll()
    End Sub

    Private Sub nm_Cena_Celkem_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Cena_Celkem.GotFocus
        nm_Cena_Celkem.SelectAll()
    End Sub

    Private Sub nm_Sleva_Procenta_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Sleva_Procenta.GotFocus
        nm_Sleva_Procenta.SelectAll()

    End Sub

    Private Sub nm_Sleva_Castka_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Sleva_Castka.GotFocus
        nm_Sleva_Castka.SelectAll()
    End Sub

    Private Sub nm_Cena_MJ_PoSleve_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Cena_MJ_PoSleve.GotFocus
        nm_Cena_MJ_PoSleve.SelectAll()
    End Sub

    Private Sub nm_Cena_PoSleve_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Cena_PoSleve.GotFocus
        nm_Cena_PoSleve.SelectAll()
    End Sub

    Private Sub nm_Cena_PoSleve_SDPH_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Cena_PoSleve_SDPH.GotFocus
        nm_Cena_PoSleve_SDPH.SelectAll()
    End Sub

#End Region

#End Region

#Region "Sipky nahoru dolu enter"

    ''' <summary>
    ''' Up, Down and Enter walk a fixed chain: CboSluzba, quantity, foreign unit price, foreign
    ''' total, discount percent, foreign discount amount, then a button. KeyData includes modifiers,
    ''' so for example Shift+Down does not match.
    ''' </summary>
    Private Sub nmeMnozstvi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles nmeMnozstvi.KeyDown
        Select Case e.KeyData
            Case Keys.Up : CboSluzba.Focus() : CboSluzba.SelectAll()
            Case Keys.Down : nm_Cena_MJ_Cizi.Focus()
            Case Keys.Enter : nm_Cena_MJ_Cizi.Focus()
        End Select
    End Sub

    Private Sub nm_Cena_MJ_Cizi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles nm_Cena_MJ_Cizi.KeyDown
        Select Case e.KeyData
            Case Keys.Up : nmeMnozstvi.Focus()
            Case Keys.Down : nm_Cena_Celkem_Cizi.Focus()
            Case Keys.Enter : nm_Cena_Celkem_Cizi.Focus()
        End Select

    End Sub

    Private Sub nm_Cena_Celkem_Cizi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles nm_Cena_Celkem_Cizi.KeyDown
        Select Case e.KeyData
            Case Keys.Up : nm_Cena_MJ_Cizi.Focus()
            Case Keys.Down : nm_Sleva_Procenta.Focus()
            Case Keys.Enter : nm_Sleva_Procenta.Focus()
        End Select

    End Sub

    Private Sub nm_Sleva_Procenta_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles nm_Sleva_Procenta.KeyDown
        Select Case e.KeyData
            Case Keys.Up : nm_Cena_Celkem_Cizi.Focus()
            Case Keys.Down : nm_Sleva_Castka_Cizi.Focus()
            Case Keys.Enter : nm_Sleva_Castka_Cizi.Focus()
        End Select
    End Sub

    Private Sub nm_Sleva_Castka_Cizi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles nm_Sleva_Castka_Cizi.KeyDown
        Select Case e.KeyData
            Case Keys.Up : nm_Sleva_Procenta.Focus()
            Case Keys.Down
                ' A new item leads to Retry, so that it can be saved and another entered; an
                ' existing item leads to OK.
                If AddNewMode = True Then BtnRetry.Focus() Else BtnOK.Focus()
            Case Keys.Enter
                If AddNewMode = True Then BtnRetry.Focus() Else BtnOK.Focus()
        End Select

    End Sub

#End Region

#Region "Activated"

    ''' <summary>
    ''' Activated fires each time the form regains activation, so focus returns to the first field
    ''' for the mode. For a new item that is the service combo; for an existing item it is the
    ''' quantity field with its content selected.
    ''' </summary>
    Private Sub Add_Polozka_Zbozi_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Try
            If AddNewMode = True Then
                CboSluzba.Focus()
            Else
                nmeMnozstvi.Focus()
                nmeMnozstvi.SelectAll()
            End If
        Catch

        End Try
    End Sub

#End Region

#Region "Neaktivni"

    Private Sub CboSluzba_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CboSluzba.KeyPress
        Try
            ' Character code 13 is Enter. It moves from the service combo to the quantity field,
            ' continuing the keyboard chain.
            If Asc(e.KeyChar) = 13 Then
                nmeMnozstvi.Focus()
                nmeMnozstvi.SelectAll()
            End If
        Catch

        End Try
    End Sub

#End Region

    ''' <summary>
    ''' The pre-posting editor works on the stored row iID, so a new item must be saved first, after
    ''' confirmation and validation. Clearing AddNewMode means a later Cancel no longer deletes the
    ''' row that was just saved.
    ''' </summary>
    Private Sub BtnPredkontace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPredkontace.Click
        If AddNewMode = True Then
            If Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(857), MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub
            If Not ValidateForm() Then Exit Sub
            Call Ulozit()
            AddNewMode = False
        End If

        Accounting.UI.EditPredkontace_PolozkaDokladu(iID)
    End Sub

    ''' <summary>
    ''' Uses the same save-first sequence as BtnPredkontace, with its own confirmation text, before
    ''' opening the VAT breakdown editor for iID.
    ''' </summary>
    Private Sub BtnCleneniDPH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCleneniDPH.Click
        If AddNewMode = True Then
            If Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(858), MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub
            If Not ValidateForm() Then Exit Sub
            Call Ulozit()
            AddNewMode = False
        End If

        Accounting.VAT.UI.EditCleneniDPH_PolozkaDokladu(iID)
    End Sub

    ''' <summary>
    ''' Unlike the price fields, this one reacts to ValueChanged and has no Loaded guard.
    ''' Prepocet_DPH runs for each change of the rate, including changes set from code.
    ''' </summary>
    Private Sub nmDPHProcenta_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmDPHProcenta.ValueChanged
        Call Prepocet_DPH()
    End Sub

End Class
