' Event handlers for a product-group entry form: they look up a TecDoc brand, pick a supplier,
' keep the price fields in step, and drive keyboard navigation. Picking a supplier sets the
' currency label and the exchange rate in nmKurz. nmNakupniCena, nmKurz and nmCenaPevna recompute
' one another through their ValueChanged handlers, and the Divide flag chooses whether the rate
' multiplies or divides. On the group side, nmNakupniCenaSkupiny, nmMarzeSkupiny and nmMOCSkupiny
' form a second loop, while setButtonLayout enables or disables the margin and MOC editors using
' the auto-calc checkbox and the CP profile. Enter and Up act like Tab and Shift+Tab across the
' form, and Ctrl+S runs BtnOK_Click.
Imports System.Reflection
Imports Core.NETCore.UI
Imports Core.NETCore.Produkty.UI
Imports Core.NETCore.Produkty
Imports Core.NETCore.Produkty.SkupinaProduktu.UI
Imports Core.NETCore.Partneri.UI
Imports Core.NETCore.Partneri
Imports Core.NETCore.Interfaces
Imports Core.Shared.Interfaces
Imports Core.Enums
Imports Core.Shared.WorldRegions
Imports Core.NETCore
Imports Core.NETCore.WorldRegions

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors

Partial Public Class frmAddGroup_Fast
    Inherits Ixleza.Controls.IForm

#Region "EVENTS - GENERAL"
    Private Sub txtTecDocBrandID_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtTecDocBrandID.EditorButtonClick
        Try
            ' Only the "Get" editor button is handled here; any other button on this editor does
            ' nothing.
            If e.Button.Key = "Get" Then
                Dim br As Core.NETCore.Catalogs.Tecdoc.UI.TecDocBrand
                ' Val reads the leading number of the text, so "12abc" gives 12 and "abc" gives 0.
                ' A positive number is looked up directly by ID, and CInt rounds it, so "3.6"
                ' becomes 4. Anything else opens a search with empty text using
                ' MetodaHledani.Obsahuje.
                If Val(txtTecDocBrandID.Text) > 0 Then
                    br = Core.NETCore.Catalogs.Tecdoc.UI.GetBrand(CInt(Val(txtTecDocBrandID.Text)))
                Else
                    br = Core.NETCore.Catalogs.Tecdoc.UI.GetBrand("", Core.Enums.MetodaHledani.Obsahuje)
                End If

                ' An ID of -1 is treated as no choice, so the typed text is left as it was.
                If br.ID <> -1 Then
                    txtTecDocBrandID.Text = br.ID
                End If

            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub txtTecDocBrandID_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtTecDocBrandID.KeyDown
        ' F1 runs the same lookup as the "Get" button, so the two handlers must be kept in step
        ' when either changes.
        If e.KeyCode = Keys.F1 Then
            Try
                Dim br As Core.NETCore.Catalogs.Tecdoc.UI.TecDocBrand
                If Val(txtTecDocBrandID.Text) > 0 Then
                    br = Core.NETCore.Catalogs.Tecdoc.UI.GetBrand(CInt(Val(txtTecDocBrandID.Text)))
                Else
                    br = Core.NETCore.Catalogs.Tecdoc.UI.GetBrand("", Core.Enums.MetodaHledani.Obsahuje)
                End If

                If br.ID <> -1 Then
                    txtTecDocBrandID.Text = br.ID
                End If

            Catch ex As Exception
                Core.NETCore.UI.ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod())
            End Try
        End If
    End Sub
#End Region

#Region "EVENTS - SKUPINA"
    Private Sub TxtSkupina_LostFocus(sender As Object, e As System.EventArgs) Handles TxtSkupina.LostFocus
        Try
            ' Copies the group text into an empty TecDoc code when focus leaves the group field. A
            ' code the user has already typed is never overwritten, and any exception is ignored.
            If txtTecDocKod.Text.Length = 0 And TxtSkupina.Text.Length > 0 Then
                txtTecDocKod.Text = TxtSkupina.Text
            End If
        Catch

        End Try
    End Sub
#End Region

#Region "EVENTS - KARTA PRODUKTU"
    Private Sub cboDodavatel_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles cboDodavatel.EditorButtonClick
        Try
            If e.Button.Key = "Get" Then
                ' VyberDodavatele returns the chosen supplier's ID, and a value of 0 or less means
                ' nothing was picked. On a pick, GetList_Dodavatele refills the combo with that ID
                ' selected, which raises cboDodavatel_ValueChanged and sets the currency and rate.
                Dim ID As Integer = Core.NETCore.Produkty.UI.GetNew.VyberDodavatele("")
                If ID > 0 Then
                    Core.NETCore.Partneri.Dodavatel.UI.GetList_Dodavatele(cboDodavatel, ID, True, True)
                End If
            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub cboDodavatel_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles cboDodavatel.KeyDown
        ' F1 opens the supplier picker. It then falls through to the arrow-key block below, which
        ' does nothing for F1.
        If e.KeyCode = Keys.F1 Then
            Try
                Dim ID As Integer = Core.NETCore.Produkty.UI.GetNew.VyberDodavatele("")
                If ID > 0 Then
                    Core.NETCore.Partneri.Dodavatel.UI.GetList_Dodavatele(cboDodavatel, ID, True, True)
                End If
            Catch ex As Exception
                Core.NETCore.UI.ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod())
            End Try
        End If
        Try
            Dim cbo As UltraComboEditor = sender
            ' With the list closed, Up moves focus back one field instead of changing the
            ' selection. The form-level handler skips Up when this combo has focus, so this is the
            ' only place that handles it.
            If e.KeyCode = Keys.Up Then
                'Scrollování v kombu
                If cbo.DroppedDown = False Then
                    e.SuppressKeyPress = True
                    SendKeys.Send("+{TAB}")
                End If
            ElseIf e.KeyCode = Keys.Down Then
                ' With the list closed, Down opens the supplier picker instead of dropping down
                ' the list, and the keypress is suppressed so the combo does not step to the next
                ' item.
                If cbo.DroppedDown = False Then
                    e.SuppressKeyPress = True
                    Try
                        Dim ID As Integer = Core.NETCore.Produkty.UI.GetNew.VyberDodavatele("")
                        If ID > 0 Then
                            Core.NETCore.Partneri.Dodavatel.UI.GetList_Dodavatele(cboDodavatel, ID, True, True)
                        End If
                    Catch ex As Exception
                        Core.NETCore.UI.ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod())
                    End Try
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cboDodavatel_ValueChanged(sender As Object, e As System.EventArgs) Handles cboDodavatel.ValueChanged
        Try
            ' No selection, or a DataValue of 0 or less, falls back to the default currency's
            ' abbreviation with a rate of 1. Setting nmKurz raises nmKurz_ValueChanged, so the
            ' fixed price is recomputed in every branch.
            If cboDodavatel.SelectedItem IsNot Nothing Then
                If cboDodavatel.SelectedItem.DataValue > 0 Then
                    ' The currency is taken from the supplier's price list. The rate is the
                    ' purchase-price rate for that currency.
                    Dim id_cur As Integer = Core.NETCore.Partneri.Partner.IDCurrencyPriceList(CInt(cboDodavatel.SelectedItem.DataValue))
                    lblMena.Text = Core.NETCore.WorldRegions.Currency.Currency(id_cur).Zkratka

                    nmKurz.Value = Core.Shared.WorldRegions.ExchangeRates.GetExchnageRate2(Core.Shared.WorldRegions.ExchangeRates.UsingTypes.PurchasePrice, id_cur, -1).exRate

                    ' lblInfo is shown only when GlobalniCenovaPolitika returns True for the
                    ' selected supplier.
                    If Not Core.Shared.NETCore.Ceny.Prodejni.Zakaznika.GlobalniCenovaPolitika(CInt(cboDodavatel.SelectedItem.DataValue)) Then 'Vypočet cen a dopočet kurzu
                        lblInfo.Visible = False
                    Else
                        lblInfo.Visible = True
                    End If
                Else
                    lblMena.Text = Core.NETCore.WorldRegions.Currency.Currency.Zkratka
                    nmKurz.Value = 1
                End If
            Else
                lblMena.Text = Core.NETCore.WorldRegions.Currency.Currency.Zkratka
                nmKurz.Value = 1
            End If

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub nmNakupniCena_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles nmNakupniCena.KeyDown
        ' Suppressing Up and Down stops the arrow keys from stepping the number. The same pattern
        ' is repeated on every numeric editor in this file.
        Select Case e.KeyCode
            Case Keys.Up
                e.SuppressKeyPress = True
            Case Keys.Down
                e.SuppressKeyPress = True
        End Select
    End Sub

    Private Sub nmNakupniCena_ValueChanged(sender As Object, e As System.EventArgs) Handles nmNakupniCena.ValueChanged
        Try
            ' Example: with Divide False, a price of 4 and a rate of 25 give a fixed price of 100.
            ' nmCenaPevna_ValueChanged then applies the inverse operation, 100 / 25 = 4, so the
            ' pair stays consistent. Errors such as dividing by a zero rate are swallowed, which
            ' leaves the fixed price unchanged.
            If Divide = False Then
                nmCenaPevna.Value = nmNakupniCena.Value * nmKurz.Value
            Else
                nmCenaPevna.Value = nmNakupniCena.Value / nmKurz.Value
            End If

        Catch
        End Try
    End Sub

    Private Sub nmKurz_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles nmKurz.KeyDown
        Select Case e.KeyCode
            Case Keys.Up
                e.SuppressKeyPress = True
            Case Keys.Down
                e.SuppressKeyPress = True
        End Select
    End Sub

    Private Sub nmKurz_ValueChanged(sender As Object, e As System.EventArgs) Handles nmKurz.ValueChanged
        Try
            ' Same formula as nmNakupniCena_ValueChanged, so changing the rate recomputes the
            ' fixed price from the current purchase price.
            If Divide = False Then
                nmCenaPevna.Value = nmNakupniCena.Value * nmKurz.Value
            Else
                nmCenaPevna.Value = nmNakupniCena.Value / nmKurz.Value
            End If
        Catch
        End Try
    End Sub
#End Region

#Region "EVENTS - CENY A MARŽE"
    Private Sub btnGetNazev_Click(sender As System.Object, e As System.EventArgs) Handles btnGetNazev.Click
        Try
            ' GetList returns the chosen name's ID, and 0 or less means the pick was cancelled.
            Dim id As Integer = Nazev.GetList("")
            If id > 0 Then
                cboNazev.Text = Nazev.Nazev(id, False)
                ' The hierarchy is walked upward, from sortiment to podskupina to skupina. Each ID
                ' comes from the one before it, so the order of these calls matters. The three
                ' combos are then filled by name text, not by value.
                Dim sorti As Integer = Struktura.IDSortiment(id)
                Dim id_PodSk As Integer = Struktura.IDPodskupina(sorti)
                Dim id_Sk As Integer = Struktura.IDSkupina(id_PodSk)
                cboProdSkupina.Text = Struktura.NazevSkupiny(id_Sk)
                cboProdPodskupina.Text = Struktura.NazevPodskupiny(id_PodSk)
                cboSortiment.Text = Struktura.NazevSortimentu(sorti)

                chkKartaProduktu.Focus()
            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub
#End Region

#Region "EVENTS - CENY SKUPINY"
    Private Sub chkVypocetCen_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkVypocetCen.CheckedChanged
        setButtonLayout()
    End Sub

    ''' <summary>
    ''' Shared by both checkbox handlers and by the group purchase price handler. Setting
    ''' chkVypocetCenSkupiny.Checked here can raise its CheckedChanged, which calls this method
    ''' again.
    ''' </summary>
    Private Sub setButtonLayout()
        ' With a positive group price, the MOC and margin editors are enabled only while auto-calc
        ' is unchecked. With a price of 0 or less, auto-calc is forced off and disabled, MOC stays
        ' editable, and margin is disabled.
        If nmNakupniCenaSkupiny.Value > 0 Then
            ' A ProfileID above 0 means an existing record is being edited. If
            ' CP.AutoCountEndPrice is set, auto-calc is checked and locked.
            If CP.ProfileID > 0 Then
                'záznam sa opravuje, nie pridáva
                chkVypocetCenSkupiny.Enabled = IIf(CP.AutoCountEndPrice, False, True)
                If CP.AutoCountEndPrice Then chkVypocetCenSkupiny.Checked = True
            Else
                'záznam sa pridáva, nie opravuje
                chkVypocetCenSkupiny.Enabled = True
            End If
            nmMOCSkupiny.Enabled = False
            nmMarzeSkupiny.Enabled = False
            If chkVypocetCenSkupiny.Checked Then
                nmMOCSkupiny.Enabled = False
                nmMarzeSkupiny.Enabled = False
            Else
                nmMOCSkupiny.Enabled = True
                nmMarzeSkupiny.Enabled = True
            End If
        Else
            nmMOCSkupiny.Enabled = True
            chkVypocetCenSkupiny.Checked = False
            chkVypocetCenSkupiny.Enabled = False
            nmMarzeSkupiny.Enabled = False
        End If
        ' The recalc button is usable only while auto-calc is checked, whichever branch ran above.
        If chkVypocetCenSkupiny.Checked = True Then
            btnReCalc.Enabled = True
        Else
            btnReCalc.Enabled = False
        End If
    End Sub

    Private Sub chkVypocetCenSkupiny_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkVypocetCenSkupiny.CheckedChanged
        setButtonLayout()
    End Sub

    Private Sub nmNakupniCenaSkupiny_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles nmNakupniCenaSkupiny.KeyDown
        Select Case e.KeyCode
            Case Keys.Up
                e.SuppressKeyPress = True
            Case Keys.Down
                e.SuppressKeyPress = True
        End Select
    End Sub

    Private Sub nmNakupniCenaSkupiny_ValueChanged(sender As Object, e As System.EventArgs) Handles nmNakupniCenaSkupiny.ValueChanged
        setButtonLayout()

        ' Copying the group price into nmCenaPevna raises nmCenaPevna_ValueChanged, which then
        ' updates nmNakupniCena through the exchange rate.
        nmCenaPevna.Value = nmNakupniCenaSkupiny.Value

    End Sub

#Region "Cislo dodavatele"
    Private Sub txtCisloDodavatele_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtCisloDodavatele.EditorButtonClick
        ' The "copy" button fills the supplier number from the group field.
        If e.Button.Key = "copy" Then
            txtCisloDodavatele.Text = TxtSkupina.Text
        End If

    End Sub

    Private Sub txtCisloDodavatele_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtCisloDodavatele.KeyDown
        ' Ctrl+V is replaced by copying the group text, so the clipboard is not pasted.
        ' Ctrl+Alt+V, which AltGr also produces, is left to the control.
        If e.Control = True And e.KeyCode = Keys.V And e.Alt = False Then
            e.SuppressKeyPress = True
            txtCisloDodavatele.Text = TxtSkupina.Text
        End If

    End Sub
#End Region

#Region "MARZE"
    Private Sub nmMarzeSkupiny_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles nmMarzeSkupiny.KeyDown
        Select Case e.KeyCode
            Case Keys.Up
                e.SuppressKeyPress = True
            Case Keys.Down
                e.SuppressKeyPress = True
        End Select
    End Sub

    Private Sub AktualizaceMOCSkupiny()
        Try
            ' Example: a price of 200 and a margin of 25 give 200 * 1.25 = 250. On any error MOC
            ' is set to 0, which nmMOCSkupiny_ValueChanged turns into a margin of 0.
            nmMOCSkupiny.Value = nmNakupniCenaSkupiny.Value * (1 + nmMarzeSkupiny.Value / 100)
        Catch ex As Exception
            nmMOCSkupiny.Value = 0
        End Try
    End Sub

    Private Sub nmMarzeSkupiny_ValueChanged(sender As Object, e As System.EventArgs) Handles nmMarzeSkupiny.ValueChanged
        Try
            AktualizaceMOCSkupiny()
        Catch
        End Try
    End Sub

    Private Sub nmMOCSkupiny_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles nmMOCSkupiny.KeyDown
        Select Case e.KeyCode
            Case Keys.Up
                e.SuppressKeyPress = True
            Case Keys.Down
                e.SuppressKeyPress = True
        End Select
    End Sub

    Private Sub nmMOCSkupiny_ValueChanged(sender As Object, e As System.EventArgs) Handles nmMOCSkupiny.ValueChanged
        Try
            If nmMOCSkupiny.Value > 0 Then
                ' Inverse of AktualizaceMOCSkupiny. Example: 100 / 200 * (250 - 200) = 25. With a
                ' group price of 0 the division can fail, and the empty catch then leaves the
                ' margin as it was.
                nmMarzeSkupiny.Value = (100 / nmNakupniCenaSkupiny.Value) * (nmMOCSkupiny.Value - nmNakupniCenaSkupiny.Value)
            Else
                nmMarzeSkupiny.Value = 0
            End If
        Catch
        End Try
    End Sub

    Private Sub nmCenaPevna_ValueChanged(sender As Object, e As System.EventArgs) Handles nmCenaPevna.ValueChanged
        Try
            ' Reverses nmNakupniCena_ValueChanged, so editing the fixed price converts it back
            ' into the purchase currency. Example: with Divide False, 100 / 25 = 4.
            If Divide = False Then
                nmNakupniCena.Value = nmCenaPevna.Value / nmKurz.Value
            Else
                nmNakupniCena.Value = nmCenaPevna.Value * nmKurz.Value
            End If
        Catch
        End Try
    End Sub


#End Region
#End Region

#Region "KEYDOWN EVENTS"
    Private Sub frmAddGroup_Fast_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            ' SendKeys moves focus to the next control, so Enter acts as Tab throughout the form.
            Case Keys.Enter
                SendKeys.Send("{TAB}")
            Case Keys.Up
                ' Up acts as Shift+Tab except while a combo has focus, because the combos decide
                ' for themselves whether Up scrolls the list or moves focus.
                If cboDodavatel.Focused = False And cboNazev.Focused = False And cboSortiment.Focused = False And cboProdPodskupina.Focused = False And cboProdSkupina.Focused = False Then SendKeys.Send("+{TAB}")
        End Select

        ' Ctrl+Alt combinations are excluded so that AltGr+S, which Windows reports as Ctrl+Alt,
        ' does not save.
        If e.Control = True And e.Alt = False Then
            If e.KeyCode = Keys.S Then
                BtnOK_Click(sender, New EventArgs)
            End If
        End If
    End Sub

    Private Sub cboSortiment_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles cboSortiment.KeyDown
        Dim cbo As UltraComboEditor = sender
        If e.KeyCode = Keys.Up Then
            'Scrollování v kombu
            If cbo.DroppedDown = False Then
                e.SuppressKeyPress = True
                e.Handled = False
                SendKeys.Send("+{TAB}")
            End If
        ElseIf e.KeyCode = Keys.Down Then
            ' With the list closed, Down opens this combo's dropdown instead of stepping the
            ' selection.
            If cbo.DroppedDown = False Then
                e.SuppressKeyPress = True
                cbo.DropDown()
            End If
        End If
    End Sub
    Private Sub nmMin_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles nmMin.KeyDown
        Select Case e.KeyCode
            Case Keys.Up
                e.SuppressKeyPress = True
            Case Keys.Down
                e.SuppressKeyPress = True
        End Select
    End Sub

    Private Sub nmMax_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles nmMax.KeyDown
        Select Case e.KeyCode
            Case Keys.Up
                e.SuppressKeyPress = True
            Case Keys.Down
                e.SuppressKeyPress = True
        End Select
    End Sub
#End Region

    Private Sub btnReCalc_Click(sender As Object, e As System.EventArgs) Handles btnReCalc.Click
        Try
            ' Each ID defaults to -1 and keeps that value if reading the combo's Value as a Double
            ' throws. The three IDs are then passed to GetMarginForNew.
            Dim id_sk As Double = -1
            Try
                id_sk = cboProdSkupina.Value
            Catch ex As Exception
            End Try

            Dim id_pod As Double = -1
            Try
                id_pod = cboProdPodskupina.Value
            Catch ex As Exception
            End Try

            Dim id_sor As Double = -1
            Try
                id_sor = cboSortiment.Value
            Catch ex As Exception
            End Try

            nmMarzeSkupiny.Value = Core.NETCore.Ceny.Prodejni.Produktove.GetMarginForNew(id_sk, id_pod, id_sor)
            ' MOC is recomputed explicitly here, in addition to the margin's own ValueChanged
            ' handler. This covers a returned margin equal to the current one, where that handler
            ' may not fire.
            AktualizaceMOCSkupiny()

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod())
        End Try
    End Sub
End Class
