' Keeps the foreign-currency and home-currency price fields of a document line item in step with
' each other, and saves or discards the item when the dialog closes. Leaving a foreign-currency
' field runs Prepocet_Cizi, and leaving a home-currency field runs Prepocet_Vlastni. Each first
' works out totals and discounts in its own currency, converts them with iKurz and iDivide, and
' then calls Prepocet_DPH to add VAT. The closing handler validates the form and calls Ulozit for
' OK and Retry. For Cancel in AddNewMode it deletes the row iID. The two accounting buttons also
' save a new item before they open their editors.
Imports System.ComponentModel

Partial Public Class Polozka_Ostatni
    Inherits Ixleza.Controls.IForm

#Region "Polozka_Ostatni Variables"
#End Region

#Region "Polozka_Ostatni Controls"
#End Region

#Region "Polozka_Ostatni Functions"
    ''' <summary>
    ''' Checks only the two fields a line item cannot do without, and puts focus on the first one
    ''' that fails. Appending "" turns a Nothing text into an empty string before Trim. A quantity
    ''' of exactly zero is rejected, but a negative quantity passes.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        If Trim(CboSluzba.Text & "") = "" Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(1234), MsgBoxStyle.Information, Nothing, "")
            CboSluzba.Focus()
            Return False
        End If
        If nmeMnozstvi.Value = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(1232), MsgBoxStyle.Information, Nothing, "")
            nmeMnozstvi.Focus()
            nmeMnozstvi.SelectAll()
            Return False
        End If

        Return True
    End Function

    ''' <summary>
    ''' In AddNewMode the row iID already exists in DOKLADY_Polozky before the user confirms, so
    ''' cancelling has to remove it.
    ''' </summary>
    Private Sub DeleteOnCancelNew()
        'delete new
        Core.NETCore.Database.DeleteRecord("DOKLADY_Polozky", iID, False, "")
    End Sub
#End Region

#Region "Polozka_Ostatni Events"
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' OK and Retry take the same validate-and-save path in the closing handler. The only
    ''' difference is the DialogResult the caller receives.
    ''' </summary>
    Private Sub BtnRetry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRetry.Click
        Me.DialogResult = Windows.Forms.DialogResult.Retry
        Me.Close()
    End Sub


    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Setting e.Cancel keeps the dialog open, so a failed validation or a save that sets
    ''' iUlozeniSelhalo leaves the user's input in place for correction. Closing a modal form with
    ''' its close box also yields Cancel, so that too deletes a new row.
    ''' </summary>
    Private Sub Add_Polozka_Zbozi_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles MyBase.Closing
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            If ValidateForm() = True Then
                Ulozit()
                ' The save itself is not wrapped here. The form relies on Ulozit reporting failure
                ' through iUlozeniSelhalo.
                If iUlozeniSelhalo Then e.Cancel = True
            Else
                e.Cancel = True
            End If
        End If

        If Me.DialogResult = Windows.Forms.DialogResult.Retry Then
            If ValidateForm() = True Then
                Ulozit()
                If iUlozeniSelhalo Then e.Cancel = True
            Else
                e.Cancel = True
            End If
        End If

        ' When an existing item is cancelled, nothing is written, and earlier saves stay as they
        ' are.
        If Me.DialogResult = Windows.Forms.DialogResult.Cancel Then
            If AddNewMode = True Then
                DeleteOnCancelNew()
            End If
        End If
    End Sub

#Region "Prepocet"
    ''' <summary>
    ''' Inputs are quantity, foreign unit price and discount percent. Every other foreign field is
    ''' overwritten, so leaving a total or discount amount field recomputes it instead of using the
    ''' typed value. Example: quantity 3, unit price 200 and discount 10 give total 600, discounted
    ''' unit price 180, discounted total 540 and discount amount 60.
    ''' </summary>
    Private Sub Prepocet_Cizi()
        Try
            ' Loaded guards against Leave events that fire while the form is still being filled,
            ' before all inputs hold real values.
            If Loaded = False Then Exit Sub
            '########################
            nm_Cena_Celkem_Cizi.Value = nmeMnozstvi.Value * nm_Cena_MJ_Cizi.Value
            nm_Cena_MJ_PoSleve_Cizi.Value = nm_Cena_MJ_Cizi.Value - ((nm_Cena_MJ_Cizi.Value / 100) * nm_Sleva_Procenta.Value)
            nm_Cena_PoSleve_Cizi.Value = nm_Cena_Celkem_Cizi.Value - ((nm_Cena_Celkem_Cizi.Value / 100) * nm_Sleva_Procenta.Value)
            ' The discount amount is derived as a difference, so it always equals total minus
            ' discounted total, with no separate rounding.
            nm_Sleva_Castka_Cizi.Value = nm_Cena_Celkem_Cizi.Value - nm_Cena_PoSleve_Cizi.Value
            '########################
            If iDivide = True Then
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
            '########################
            Prepocet_DPH()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' VAT is always computed from the foreign discounted total and then converted to home currency
    ''' with the same iKurz and iDivide rule. This means a home-side edit reaches VAT only through
    ''' the foreign fields it has just updated. This method has no Loaded check of its own.
    ''' </summary>
    Private Sub Prepocet_DPH()
        Dim DPH As Core.CoreOld.structure_DPH

        ' The rate depends on both the selected VAT category and the contact iIDKontakt. CInt
        ' rounds it to a whole number before it is passed on.
        Dim _dphValue As Double = Core.NETCore.Accounting.VAT.UI.GetDPHValue(CInt(cboSazbaDPH.SelectedItem.DataValue), iIDKontakt)

        DPH = Core.CoreOld.NUMERIC_DPH_Vypocet(CDbl(nm_Cena_PoSleve_Cizi.Value), CInt(_dphValue))
        DPH = Core.CoreOld.NUMERIC_DPH_Vypocet(CDbl(nm_Cena_PoSleve_Cizi.Value), CInt(_dphValue))
        ' Only the Celkem member of the returned structure is used, as the gross amount including
        ' VAT.
        nm_Cena_PoSleve_SDPH_Cizi.Value = DPH.Celkem
        If iDivide = True Then
            nm_Cena_PoSleve_SDPH.Value = nm_Cena_PoSleve_SDPH_Cizi.Value * iKurz
        Else
            nm_Cena_PoSleve_SDPH.Value = nm_Cena_PoSleve_SDPH_Cizi.Value / iKurz
        End If
    End Sub

    ''' <summary>
    ''' Mirror of Prepocet_Cizi for the home-currency fields. Only quantity, home unit price and
    ''' discount percent are inputs. It then recalculates the VAT amounts.
    ''' </summary>
    Private Sub Prepocet_Vlastni()
        Try
            ' Uses the same Loaded guard as Prepocet_Cizi.
            If Loaded = False Then Exit Sub
            '########################
            nm_Cena_Celkem.Value = nmeMnozstvi.Value * nm_Cena_MJ.Value
            nm_Cena_MJ_PoSleve.Value = nm_Cena_MJ.Value - ((nm_Cena_MJ.Value / 100) * nm_Sleva_Procenta.Value)
            nm_Cena_PoSleve.Value = nm_Cena_Celkem.Value - ((nm_Cena_Celkem.Value / 100) * nm_Sleva_Procenta.Value)
            nm_Sleva_Castka.Value = nm_Cena_Celkem.Value - nm_Cena_PoSleve.Value
            '########################
            If iDivide = False Then
                nm_Cena_MJ_Cizi.Value = nm_Cena_MJ.Value * iKurz
                nm_Cena_Celkem_Cizi.Value = nm_Cena_Celkem.Value * iKurz
                nm_Sleva_Castka_Cizi.Value = nm_Sleva_Castka.Value * iKurz
                nm_Cena_MJ_PoSleve_Cizi.Value = nm_Cena_MJ_PoSleve.Value * iKurz
                nm_Cena_PoSleve_Cizi.Value = nm_Cena_PoSleve.Value * iKurz
            Else
                nm_Cena_MJ_Cizi.Value = nm_Cena_MJ.Value / iKurz
                nm_Cena_Celkem_Cizi.Value = nm_Cena_Celkem.Value / iKurz
                nm_Sleva_Castka_Cizi.Value = nm_Sleva_Castka.Value / iKurz
                nm_Cena_MJ_PoSleve_Cizi.Value = nm_Cena_MJ_PoSleve.Value / iKurz
                nm_Cena_PoSleve_Cizi.Value = nm_Cena_PoSleve.Value / iKurz
            End If
            '########################
            Prepocet_DPH()
        Catch
        End Try
    End Sub
#End Region


    ''' <summary>
    ''' Changing the rate recomputes only the two VAT-inclusive fields. Net amounts do not depend on
    ''' the rate.
    ''' </summary>
    Private Sub cboSazbaDPH_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSazbaDPH.ValueChanged
        Prepocet_DPH()
    End Sub

    ''' <summary>
    ''' Despite the ValueChanged names, these handlers run on Leave, so recalculation happens once
    ''' per field exit rather than on every keystroke. Quantity belongs to the foreign chain, which
    ''' also refreshes the home fields.
    ''' </summary>
    Private Sub nmeMnozstvi_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmeMnozstvi.Leave
        Prepocet_Cizi()
    End Sub

    Private Sub nm_Cena_MJ_Cizi_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Cena_MJ_Cizi.Leave
        Prepocet_Cizi()
    End Sub

    Private Sub nm_Cena_Celkem_Cizi_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Cena_Celkem_Cizi.Leave
        Prepocet_Cizi()
    End Sub

    Private Sub nm_Sleva_Procenta_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Sleva_Procenta.Leave
        Prepocet_Cizi()
    End Sub

    Private Sub nm_Sleva_Castka_Cizi_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Sleva_Castka_Cizi.Leave
        Prepocet_Cizi()
    End Sub

    Private Sub nm_Cena_MJ_PoSleve_Cizi_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Cena_MJ_PoSleve_Cizi.Leave
        Prepocet_Cizi()
    End Sub

    Private Sub nm_Cena_PoSleve_Cizi_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Cena_PoSleve_Cizi.Leave
        Prepocet_Cizi()
    End Sub

    ''' <summary>
    ''' Home-currency field exits drive Prepocet_Vlastni. Their foreign counterparts are then
    ''' overwritten from the home values.
    ''' </summary>
    Private Sub nm_Cena_MJ_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Cena_MJ.Leave
        Prepocet_Vlastni()
    End Sub

    Private Sub nm_Cena_Celkem_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Cena_Celkem.Leave
        Prepocet_Vlastni()
    End Sub

    Private Sub nm_Sleva_Castka_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Sleva_Castka.Leave
        Prepocet_Vlastni()
    End Sub

    Private Sub nm_Cena_MJ_PoSleve_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Cena_MJ_PoSleve.Leave
        Prepocet_Vlastni()
    End Sub

    Private Sub nm_Cena_PoSleve_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Cena_PoSleve.Leave
        Prepocet_Vlastni()
    End Sub

    ''' <summary>
    ''' Selecting the whole content on focus lets a typed number replace the old value instead of
    ''' being inserted into it. The same pattern repeats for each numeric field below.
    ''' </summary>
    Private Sub nmeMnozstvi_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmeMnozstvi.GotFocus
        nmeMnozstvi.SelectAll()
    End Sub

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

    ''' <summary>
    ''' Up, Down and Enter move through a fixed chain: service combo, quantity, foreign unit price,
    ''' foreign total, discount percent, foreign discount amount, then a button. KeyData includes
    ''' modifier keys, so Shift+Enter or Ctrl+Down does not match.
    ''' </summary>
    Private Sub nmeMnozstvi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles nmeMnozstvi.KeyDown
        Dim KeyData As Keys = e.KeyData
        If KeyData = Keys.Up Then
            CboSluzba.Focus()
            CboSluzba.SelectAll()
        ElseIf KeyData = Keys.Down Then
            nm_Cena_MJ_Cizi.Focus()
        ElseIf KeyData = Keys.Enter Then
            nm_Cena_MJ_Cizi.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Moving focus away triggers the Leave handler, so arrow navigation also recalculates the
    ''' fields.
    ''' </summary>
    Private Sub nm_Cena_MJ_Cizi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles nm_Cena_MJ_Cizi.KeyDown
        Dim KeyData As Keys = e.KeyData
        If KeyData = Keys.Up Then
            nmeMnozstvi.Focus()
        ElseIf KeyData = Keys.Down Then
            nm_Cena_Celkem_Cizi.Focus()
        ElseIf KeyData = Keys.Enter Then
            nm_Cena_Celkem_Cizi.Focus()
        End If
    End Sub

    Private Sub nm_Cena_Celkem_Cizi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles nm_Cena_Celkem_Cizi.KeyDown
        Dim KeyData As Keys = e.KeyData
        If KeyData = Keys.Up Then
            nm_Cena_MJ_Cizi.Focus()
        ElseIf KeyData = Keys.Down Then
            nm_Sleva_Procenta.Focus()
        ElseIf KeyData = Keys.Enter Then
            nm_Sleva_Procenta.Focus()
        End If
    End Sub

    Private Sub nm_Sleva_Procenta_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles nm_Sleva_Procenta.KeyDown
        Dim KeyData As Keys = e.KeyData
        If KeyData = Keys.Up Then
            nm_Cena_Celkem_Cizi.Focus()
        ElseIf KeyData = Keys.Down Then
            nm_Sleva_Castka_Cizi.Focus()
        ElseIf KeyData = Keys.Enter Then
            nm_Sleva_Castka_Cizi.Focus()
        End If
    End Sub

    ''' <summary>
    ''' At the end of the chain a new item lands on BtnRetry and an existing item on BtnOK. Pressing
    ''' that button is then the natural next key.
    ''' </summary>
    Private Sub nm_Sleva_Castka_Cizi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles nm_Sleva_Castka_Cizi.KeyDown
        Dim KeyData As Keys = e.KeyData
        If KeyData = Keys.Up Then
            nm_Sleva_Procenta.Focus()
        ElseIf KeyData = Keys.Down Then
            If AddNewMode Then
                BtnRetry.Focus()
            Else
                BtnOK.Focus()
            End If
        ElseIf KeyData = Keys.Enter Then
            If AddNewMode Then
                BtnRetry.Focus()
            Else
                BtnOK.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Activated is raised each time the form becomes active again, so focus returns to the first
    ''' relevant field after any other window closes. A new item starts at the service combo, and an
    ''' existing one at its quantity.
    ''' </summary>
    Private Sub Add_Polozka_Zbozi_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        Try
            If AddNewMode Then
                CboSluzba.Focus()
            Else
                nmeMnozstvi.Focus()
                nmeMnozstvi.SelectAll()
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Character code 13 is the Enter key. Enter in the combo jumps to quantity, continuing the
    ''' chain used by the KeyDown handlers.
    ''' </summary>
    Private Sub CboSluzba_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CboSluzba.KeyPress
        Try
            If Asc(e.KeyChar) = 13 Then
                nmeMnozstvi.Focus()
                nmeMnozstvi.SelectAll()
            End If
        Catch
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' The editor works on a saved row iID, so a new item must first pass validation and be saved
    ''' with the user's consent. A No answer aborts without opening the editor.
    ''' </summary>
    Private Sub BtnPredkontace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPredkontace.Click
        If AddNewMode = True Then
            If ValidateForm() = False Then Exit Sub
            If Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(863), MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
                Ulozit()
                ' Once the item is saved, clearing AddNewMode stops a later Cancel from deleting
                ' the saved row. It also sends keyboard navigation to BtnOK.
                AddNewMode = False
            Else
                Exit Sub
            End If
        End If
        Core.NETCore.Accounting.UI.EditPredkontace_PolozkaDokladu(iID)
    End Sub

    ''' <summary>
    ''' Uses the same save-before-edit sequence as BtnPredkontace_Click, with its own confirmation
    ''' text, before opening the VAT breakdown editor for row iID.
    ''' </summary>
    Private Sub BtnCleneniDPH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCleneniDPH.Click
        If AddNewMode = True Then
            If ValidateForm() = False Then Exit Sub
            If Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(864), MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
                Ulozit()
                AddNewMode = False
            Else
                Exit Sub
            End If
        End If
        Core.NETCore.Accounting.VAT.UI.EditCleneniDPH_PolozkaDokladu(iID)
    End Sub
End Class
