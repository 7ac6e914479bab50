' Saves or discards an order line when its dialog closes, recalculates the foreign-currency
' prices, and moves focus between the numeric editors. Changes to own or customer quantity rebuild
' the total quantity in nmeCelkem, whose ValueChanged runs Prepocet_Cizi. Prepocet_Cizi derives
' the line total, the discounted prices and the discount amount from total quantity, unit price
' and discount percent. Changing the product group reloads the customer links and cross-reference
' panel. Editing those links re-reads the customer quantity from the database and locks the
' product group while any link rows exist.
Imports Core.NETCore
Imports Infragistics.Win

Partial Public Class Polozka_Zbozi
    Inherits Ixleza.Controls.IForm

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        ' Setting Cancel before Close routes the Closing handler into its Cancel branch, so a new
        ' line is deleted.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Both OK and Retry validate and save. If validation or the save fails, the close is cancelled
    ''' and the dialog stays open. For a new line, Cancel deletes it. Any other result neither saves nor
    ''' deletes.
    ''' </summary>
    Private Sub Add_Polozka_Zbozi_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            If ValidateForm() Then
                Ulozit()
                ' Whether the save worked is read from iUlozeno after Ulozit returns, so Ulozit
                ' must set it; cancelling the event keeps the dialog open with the user's input.
                If Not iUlozeno Then e.Cancel = True
            Else
                e.Cancel = True
            End If
        End If
        ' In add-new mode, keyboard navigation leads to BtnRetry rather than BtnOK.
        If Me.DialogResult = Windows.Forms.DialogResult.Retry Then
            If ValidateForm() Then
                Ulozit()
                If Not iUlozeno Then e.Cancel = True
            Else
                e.Cancel = True
            End If
        End If
        If Me.DialogResult = Windows.Forms.DialogResult.Cancel Then
            If AddNewMode Then
                DeleteOnCancelNew()
            End If
        End If
    End Sub

    Private Sub Prepocet_Cizi()
        Try
            ' Handlers fire while controls are filled during load; until Loaded is set nothing is
            ' recalculated.
            If Not Loaded Then Exit Sub
            ' Example: total quantity 10 at unit price 25 gives a line total of 250.
            nm_Cena_Celkem_Cizi.Value = nmeCelkem.Value * nm_Cena_MJ_Cizi.Value
            'Cena za 1MJ po slevě
            nm_Cena_MJ_PoSleve_Cizi.Value = nm_Cena_MJ_Cizi.Value - ((nm_Cena_MJ_Cizi.Value / 100) * nm_Sleva_Procenta.Value)
            'Celkem po slevě
            nm_Cena_PoSleve_Cizi.Value = nm_Cena_Celkem_Cizi.Value - ((nm_Cena_Celkem_Cizi.Value / 100) * nm_Sleva_Procenta.Value)
            'spočítat slevu
            nm_Sleva_Castka_Cizi.Value = nm_Cena_Celkem_Cizi.Value - nm_Cena_PoSleve_Cizi.Value
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Wired to Leave, not ValueChanged, so recalculation happens once the user leaves the editor.
    ''' Totals, discounted prices and discount amount are always recomputed from quantity, unit
    ''' price and percent, so values typed into them are replaced.
    ''' </summary>
    Private Sub nmeMnozstvi_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nmeMnozstvi.Leave
        Prepocet_Cizi()
    End Sub

    Private Sub nm_Cena_MJ_Cizi_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nm_Cena_MJ_Cizi.Leave
        Prepocet_Cizi()
    End Sub

    Private Sub nm_Cena_Celkem_Cizi_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nm_Cena_Celkem_Cizi.Leave
        Prepocet_Cizi()
    End Sub

    Private Sub nm_Sleva_Procenta_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nm_Sleva_Procenta.Leave
        Prepocet_Cizi()
    End Sub

    Private Sub nm_Sleva_Castka_Cizi_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nm_Sleva_Castka_Cizi.Leave
        Prepocet_Cizi()
    End Sub

    Private Sub nm_Cena_MJ_PoSleve_Cizi_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nm_Cena_MJ_PoSleve_Cizi.Leave
        Prepocet_Cizi()
    End Sub

    Private Sub nm_Cena_PoSleve_Cizi_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nm_Cena_PoSleve_Cizi.Leave
        Prepocet_Cizi()
    End Sub


    ''' <summary>
    ''' Selecting all on focus lets typing replace the old value instead of appending to it.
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

    Private Sub nm_Sleva_Procenta_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Sleva_Procenta.GotFocus
        nm_Sleva_Procenta.SelectAll()
    End Sub

    ''' <summary>
    ''' Up, Down and Enter walk a fixed chain: product group, quantity, unit price, line total,
    ''' discount percent, discount amount, then the confirm button.
    ''' </summary>
    Private Sub nmeMnozstvi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles nmeMnozstvi.KeyDown
        Select Case e.KeyData
            Case Keys.Up
                CtlProductGroup1.Focus()
            Case Keys.Down
                nm_Cena_MJ_Cizi.Focus()
            Case Keys.Enter
                nm_Cena_MJ_Cizi.Focus()
        End Select
    End Sub

    Private Sub nm_Cena_MJ_Cizi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles nm_Cena_MJ_Cizi.KeyDown
        Select Case e.KeyData
            Case Keys.Up
                nmeMnozstvi.Focus()
            Case Keys.Down
                nm_Cena_Celkem_Cizi.Focus()
            Case Keys.Enter
                nm_Cena_Celkem_Cizi.Focus()
        End Select
    End Sub

    Private Sub nm_Cena_Celkem_Cizi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles nm_Cena_Celkem_Cizi.KeyDown
        Select Case e.KeyData
            Case Keys.Up
                nm_Cena_MJ_Cizi.Focus()
            Case Keys.Down
                nm_Sleva_Procenta.Focus()
            Case Keys.Enter
                nm_Sleva_Procenta.Focus()
        End Select
    End Sub

    Private Sub nm_Sleva_Procenta_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles nm_Sleva_Procenta.KeyDown
        Select Case e.KeyData
            Case Keys.Up
                nm_Cena_Celkem_Cizi.Focus()
            Case Keys.Down
                nm_Sleva_Castka_Cizi.Focus()
            Case Keys.Enter
                nm_Sleva_Castka_Cizi.Focus()
        End Select
    End Sub

    Private Sub nm_Sleva_Castka_Cizi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles nm_Sleva_Castka_Cizi.KeyDown
        Select Case e.KeyData
            Case Keys.Up
                nm_Sleva_Procenta.Focus()
            Case Keys.Down
                ' A new line gets Retry, which saves like OK; an existing line gets OK.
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
    ''' Activated fires on every reactivation, so focus is reset each time the dialog comes back to
    ''' the front.
    ''' </summary>
    Private Sub Add_Polozka_Zbozi_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Try
            If AddNewMode Then
                CtlProductGroup1.Focus()
            Else
                nmeMnozstvi.Focus()
                nmeMnozstvi.SelectAll()
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Runs after the customer links are edited: it refreshes the customer quantity, which cascades
    ''' into total quantity and prices.
    ''' </summary>
    Private Sub Vazby_Objednavky_Odberatele1_OdEdit() Handles Vazby_Objednavky_Odberatele1.OdEdit
        nmeMnozstviZak.Value = GetMnozstviNaZakazniky()
        ' The product group cannot be changed while customer link rows exist, and is unlocked once
        ' there are none.
        If Vazby_Objednavky_Odberatele1.Grd.Rows.Count > 0 Then
            CtlProductGroup1.isReadOnly = True

        Else
            CtlProductGroup1.isReadOnly = False
        End If

    End Sub
    Private Function GetMnozstviNaZakazniky() As Double
        ' Sums link quantities for this line; ISNULL yields 0 when there are no links.
        Dim cmd As New Data.SqlClient.SqlCommand("SELECT isnull(SUM(Mnozstvi),0) as Mnozstvi FROM OBJEDNAVKY_Polozky_Vazby WHERE ID_Polozka=@ID_Polozka", Core.NETCore.Database.Connection)
        cmd.Parameters.AddWithValue("@ID_Polozka", iID)
        ' Appending an empty string turns a null scalar into text before cSysnum converts it to a
        ' number.
        Dim dResult As Double = Core.NETCore.Database.cSysnum(cmd.ExecuteScalar() & "")
        Database.Close(cmd)
        Return dResult
    End Function

    Private Sub nmeMnozstvi_ValueChanged_1(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmeMnozstvi.ValueChanged
        ' Total quantity = own + customer - deduction, for example 5 + 8 - 3 = 10. Assigning
        ' nmeCelkem raises its ValueChanged, which runs Prepocet_Cizi.
        nmeCelkem.Value = (nmeMnozstvi.Value + nmeMnozstviZak.Value) - nmOdecet.Value
    End Sub

    Private Sub nmeMnozstviZak_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nmeMnozstviZak.ValueChanged
        ' Same formula as for own quantity, so either input keeps the total in step.
        nmeCelkem.Value = (nmeMnozstvi.Value + nmeMnozstviZak.Value) - nmOdecet.Value
    End Sub

    Private Sub nmeCelkem_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nmeCelkem.ValueChanged
        Prepocet_Cizi()
    End Sub

    ''' <summary>
    ''' Skipped during load. After that, a new product group reloads links and cross-references for
    ''' it, returns focus to quantity and refreshes the info panel.
    ''' </summary>
    Private Sub CtlProductGroup1_onIDCahnge(NewID As Integer) Handles CtlProductGroup1.OnIDCahnge
        If Not Loaded Then Exit Sub
        Vazby_Objednavky_Odberatele1.Nacist(iIDObjednavka, iID, iIDDodavatel, NewID)
        Polozka_Minicross1.Init(NewID, iIDDodavatel)
        nmeMnozstvi.Focus()
        nmeMnozstvi.SelectAll()
        GetInfo()
    End Sub

    ''' <summary>
    ''' Forwards the info panel's unlock click to OnUnlock.
    ''' </summary>
    Private Sub IxlezaInfoPanel1_OnUnlockClick() Handles IxlezaInfoPanel1.OnUnlockClick
        OnUnlock()
    End Sub
End Class
