' Keeps a document service line's prices consistent in two currency sets and controls how its
' dialog saves or discards the line. Leaving a foreign-currency field runs Prepocet_Cizi, and
' leaving an own-currency field runs Prepocet_Vlastni. Each one recomputes the totals and discount
' from quantity, unit price and discount percent, converts them to the other set through iKurz,
' and then calls Prepocet_DPH for the VAT-inclusive price. Closing with OK or Retry validates and
' saves, and the close is cancelled if either fails; Cancel in add-new mode deletes the line's
' row. The Loaded flag keeps the recalculations idle until the form is ready.
Imports System.Data.SqlClient
Imports Ixleza.Controls
Imports System.Reflection.Assembly

Partial Public Class Polozka_Sluzba
    Inherits Ixleza.Controls.IForm

#Region "Events"
    ''' <summary>
    ''' Shows the serial-number count in the VC tab caption, for example "(3)" after the localized
    ''' label; any error, such as a missing tab, is ignored.
    ''' </summary>
    Private Sub AX_SerialNum1_event_ItemsCountChange(ByVal Items As Integer)
        Try

            TbMain.Tabs.Item("VC").Text = Translator.LocalizedString(1228) + " (" + CStr(Items) + ")"
        Catch

        End Try
    End Sub
    ''' <summary>
    ''' The note tab caption switches between two localized texts and turns crimson whenever the
    ''' note contains more than whitespace, so a filled note is visible without opening the tab.
    ''' </summary>
    Private Sub TxtPoznamka_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtPoznamka.ValueChanged
        If Trim(TxtPoznamka.Text) = "" Then
            TbPoznamka.Tabs.Item("POZ").Text = Translator.LocalizedString(1230)
            TbPoznamka.Tabs.Item("POZ").Appearance.ForeColor = Color.Black
        Else
            TbPoznamka.Tabs.Item("POZ").Text = Translator.LocalizedString(1229)
            TbPoznamka.Tabs.Item("POZ").Appearance.ForeColor = Color.Crimson
        End If
    End Sub
#End Region
#Region "Functions"
    ''' <summary>
    ''' Checks two rules in order and stops at the first failure, focusing the offending control. A
    ''' negative quantity passes, because only exactly zero is rejected.
    ''' </summary>
    Private Function ValidateForm() As Boolean
        ' Appending an empty string turns a Nothing text into an empty string, so Trim does not
        ' fail.
        If Trim(CboSluzba.Text & "") = "" Then
            UI.MsgboxTranslated(Translator.LocalizedString(1234), MsgBoxStyle.Information, Nothing, "")
            CboSluzba.Focus()
            Return False
        ElseIf nmeMnozstvi.Value = 0 Then
            UI.MsgboxTranslated(Translator.LocalizedString(1232), MsgBoxStyle.Information, Nothing, "")
            nmeMnozstvi.Focus()
            nmeMnozstvi.SelectAll()
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Used only when an add-new dialog is cancelled: the line row identified by iID already exists
    ''' by then and is removed from DOKLADY_Polozky.
    ''' </summary>
    Private Sub DeleteOnCancelNew()
        Core.NETCore.Database.DeleteRecord("DOKLADY_Polozky", iID, False, "")
    End Sub
#End Region
#Region "Button Click"
    ''' <summary>
    ''' The buttons only set DialogResult and close; validation and saving happen in the Closing
    ''' handler, which can still cancel the close.
    ''' </summary>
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
#End Region
#Region "Closing"
    ''' <summary>
    ''' A modal form closed by its close box reaches this handler with DialogResult Cancel, so it
    ''' follows the same discard path as Storno.
    ''' </summary>
    Private Sub Add_Polozka_Zbozi_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            ' A validation failure or a save that sets iUlozeniSelhalo sets e.Cancel, which keeps
            ' the dialog open so the user can correct the values.
            If ValidateForm() Then
                Ulozit()
                If iUlozeniSelhalo Then e.Cancel = True
            Else
                e.Cancel = True
            End If
        End If
        ' Retry is saved exactly like OK; the caller tells the two apart only through the returned
        ' DialogResult.
        If Me.DialogResult = Windows.Forms.DialogResult.Retry Then
            If ValidateForm() Then
                Ulozit()
                If iUlozeniSelhalo Then e.Cancel = True
            Else
                e.Cancel = True
            End If
        End If
        If Me.DialogResult = Windows.Forms.DialogResult.Cancel Then
            ' In edit mode Cancel leaves the stored row as it is, but in add-new mode the row
            ' created for this dialog is deleted.
            If AddNewMode Then
                DeleteOnCancelNew()
            End If
        End If
    End Sub
#End Region
    ''' <summary>
    ''' Treats the foreign-currency unit price, quantity and discount percent as the inputs and
    ''' derives all other values from them. For example, quantity 3, unit price 100 and 10 % give a
    ''' total of 300, a discounted unit price of 90, a discounted total of 270 and a discount amount
    ''' of 30. Because the total is always recomputed as quantity times unit price, a value typed
    ''' into a derived field is overwritten when its Leave event fires.
    ''' </summary>
    Private Sub Prepocet_Cizi()
        Try
            ' Before loading finishes, the control values are not yet consistent, so recalculation
            ' is skipped.
            If Not Loaded Then Exit Sub
            nm_Cena_Celkem_Cizi.Value = nmeMnozstvi.Value * nm_Cena_MJ_Cizi.Value
            nm_Cena_MJ_PoSleve_Cizi.Value = nm_Cena_MJ_Cizi.Value - (nm_Cena_MJ_Cizi.Value / 100 * nm_Sleva_Procenta.Value)
            nm_Cena_PoSleve_Cizi.Value = nm_Cena_Celkem_Cizi.Value - (nm_Cena_Celkem_Cizi.Value / 100 * nm_Sleva_Procenta.Value)
            nm_Sleva_Castka_Cizi.Value = nm_Cena_Celkem_Cizi.Value - nm_Cena_PoSleve_Cizi.Value
            ' iDivide decides the direction of the rate. With iDivide False and iKurz 25, the 100
            ' unit price above becomes 2500 and the 270 total becomes 6750; with iDivide True, the
            ' same values are divided by 25 instead.
            If Not iDivide Then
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
            ' Runs after the conversion, so the VAT result is based on the freshly computed
            ' discounted foreign total.
            Prepocet_DPH()
        Catch

        End Try
    End Sub
    ''' <summary>
    ''' Works out the VAT-inclusive discounted price from the foreign discounted total and the VAT
    ''' percent, then converts it to own currency with the same rate direction as the other prices.
    ''' It has no Loaded check and no error handling, so it also runs when called directly by the
    ''' VAT handlers.
    ''' </summary>
    Private Sub Prepocet_DPH()
        Dim Tmp As structure_DPH
        ' The VAT percent is passed through CInt, so a fractional rate is rounded to a whole
        ' number before the calculation.
        Tmp = NUMERIC_DPH_Vypocet(CDbl(nm_Cena_PoSleve_Cizi.Value), CInt(nmDPHProcenta.Value))
        nm_Cena_PoSleve_SDPH_Cizi.Value = Tmp.Celkem
        If Not iDivide Then
            nm_Cena_PoSleve_SDPH.Value = nm_Cena_PoSleve_SDPH_Cizi.Value * iKurz
        Else
            nm_Cena_PoSleve_SDPH.Value = nm_Cena_PoSleve_SDPH_Cizi.Value / iKurz
        End If
    End Sub
    ''' <summary>
    ''' Mirrors Prepocet_Cizi with the own-currency unit price as the input. The conversion
    ''' direction is the reverse: when iDivide is False, own values are divided by iKurz to get
    ''' foreign ones, so going from one set to the other and back gives the starting value again.
    ''' </summary>
    Private Sub Prepocet_Vlastni()
        Try
            If Not Loaded Then Exit Sub
            nm_Cena_Celkem.Value = nmeMnozstvi.Value * nm_Cena_MJ.Value
            nm_Cena_MJ_PoSleve.Value = nm_Cena_MJ.Value - (nm_Cena_MJ.Value / 100 * nm_Sleva_Procenta.Value)
            nm_Cena_PoSleve.Value = nm_Cena_Celkem.Value - (nm_Cena_Celkem.Value / 100 * nm_Sleva_Procenta.Value)
            nm_Sleva_Castka.Value = nm_Cena_Celkem.Value - nm_Cena_PoSleve.Value
            If Not iDivide Then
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
            Prepocet_DPH()
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Looks up the percent for the selected VAT rate and the document's contact iIDKontakt. The
    ''' explicit recalculation also covers the case where the new rate has the same percent as the
    ''' old one.
    ''' </summary>
    Private Sub cboSazbaDPH_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSazbaDPH.ValueChanged
        If Not Loaded Then Exit Sub
        nmDPHProcenta.Value = Core.NETCore.Accounting.VAT.UI.GetDPHValue(CInt(cboSazbaDPH.SelectedItem.DataValue), iIDKontakt)
        Prepocet_DPH()
    End Sub
    ''' <summary>
    ''' Although named ValueChanged, these handlers are attached to Leave, so prices are
    ''' recalculated only when focus moves away from a field, not on every keystroke. Quantity,
    ''' discount percent and every foreign-currency field drive the foreign-based calculation.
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
    ''' Editing any own-currency price field makes the own-currency values the source and
    ''' recalculates the foreign ones from them.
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
    ''' being inserted into it.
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
    ''' The arrow and Enter keys move focus through a fixed chain: service, quantity, foreign unit
    ''' price, foreign total, discount percent, foreign discount amount, then the confirm button.
    ''' KeyData includes modifier keys, so Shift+Enter or Ctrl+Down does not match.
    ''' </summary>
    Private Sub nmeMnozstvi_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles nmeMnozstvi.KeyDown
        Select Case e.KeyData
            Case Keys.Up
                CboSluzba.Focus()
                CboSluzba.SelectAll()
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
                ' In add-new mode the chain ends on Retry, so the line can be saved and the next
                ' one entered; in edit mode it ends on OK.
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
    ''' Runs on every activation, not only the first: a new line starts at the service choice, and
    ''' an existing line starts at the quantity with its content selected.
    ''' </summary>
    Private Sub Add_Polozka_Zbozi_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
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
    Private Sub CboSluzba_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CboSluzba.KeyPress
        Try
            ' Character code 13 is Enter, which moves from the service combo to the quantity
            ' field.
            If Asc(e.KeyChar) = 13 Then
                nmeMnozstvi.Focus()
                nmeMnozstvi.SelectAll()
            End If
        Catch

        End Try
    End Sub
    ''' <summary>
    ''' Editing the account assignment needs a stored row. In add-new mode the user is asked first;
    ''' Yes saves the line and clears AddNewMode, so a later Cancel no longer deletes it, while No
    ''' leaves without opening the editor.
    ''' </summary>
    Private Sub BtnPredkontace_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPredkontace.Click
        If AddNewMode Then
            If UI.MsgboxTranslated(Translator.LocalizedString(867), MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
                Ulozit()
                AddNewMode = False
            Else
                Exit Sub
            End If
        End If
        Core.NETCore.Accounting.UI.EditPredkontace_PolozkaDokladu(iID)
    End Sub
    ''' <summary>
    ''' Follows the same confirm, save and leave-add-mode sequence as the account assignment button
    ''' before opening the VAT breakdown editor for iID.
    ''' </summary>
    Private Sub BtnCleneniDPH_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCleneniDPH.Click
        If AddNewMode Then
            If UI.MsgboxTranslated(Translator.LocalizedString(868), MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
                Ulozit()
                AddNewMode = False
            Else
                Exit Sub
            End If
        End If
        Core.NETCore.Accounting.VAT.UI.EditCleneniDPH_PolozkaDokladu(iID)
    End Sub
    ''' <summary>
    ''' Any change to the VAT percent, whether typed or set by the rate lookup, immediately
    ''' recomputes only the VAT-inclusive prices; the net prices are not touched.
    ''' </summary>
    Private Sub nmDPHProcenta_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmDPHProcenta.ValueChanged
        Prepocet_DPH()
    End Sub
End Class
