' Handles barcode entry for the import form. Keystrokes on the barcode box are buffered rather
' than typed. On Enter, the buffer becomes a supplier-adjusted code, which is used to look up the
' product group and fill the supplier code, group label, VAT rate and price. The quantity field's
' Enter or the OK button then saves the line and resets the form for the next scan. iStr,
' iIDSkupina and iIDKontakt are shared state, and an iIDSkupina above zero marks a found product
' and gates saving.
Imports Ixleza.Controls
Imports Ixleza.Controls.UI
Imports Core
Imports Core.NETCore
Imports Core.NETCore.UI
Imports Core.NETCore.ThreadSafeObjects
Imports Core.NETCore.Partneri
Imports Core.NETCore.Produkty
Imports Core.NETCore.Skupiny
Imports Core.NETCore.Accounting
Imports System.Drawing.Drawing2D

Partial Public Class Import_CarKod
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Every key except Enter is suppressed and appended to iStr from its key code, so the box text
    ''' changes only when Enter rebuilds it. Enter passes through, so KeyPress receives character
    ''' 13.
    ''' </summary>
    Private Sub TxtCarKod_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtCarKod.KeyDown
        If e.KeyData = Keys.Enter Then Exit Sub
        e.SuppressKeyPress = True
        iStr = iStr & Char.ConvertFromUtf32(e.KeyValue)
    End Sub

    Private Sub TxtCarKod_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TxtCarKod.KeyPress
        Try

            ' Before Loaded is set, Enter is ignored and iStr keeps its buffered keys.
            If Loaded = False Then Exit Sub

            If Asc(e.KeyChar) = 13 Then

                Me.TxtCarKod.Text = Dodavatel.Dodavatel.BarCodes.UpravitKod(iStr, iIDKontakt)
                iStr = ""
                ' Resetting to -1 before the lookup means that if the lookup throws, the form
                ' holds no product and saving stays blocked.
                iIDSkupina = -1

                iIDSkupina = Minicross.GetIDProduktByBarCode(Me.TxtCarKod.Text, iIDKontakt)

                ' Only ids above zero count as found. A zero or negative result clears the fields
                ' and plays the click sound instead of the vibration.
                If iIDSkupina > 0 Then
                    ' Ziskej ciziKod
                    Me.TxtCiziKod.Text = Minicross.GetSupplierCodeByBarCode(Me.TxtCarKod.Text, iIDKontakt).CiziKod
                    txtKodSkupiny.Text = String.Concat(Skupina.KodSkupiny(iIDSkupina), " - ", Skupina.Znacka(iIDSkupina))

                    GetInfo()
                    nmMnozstvi.Focus()
                    nmMnozstvi.SelectAll()
                    SoundPlayerControl1.PlaySoundEvent(Multimedia.Enums.SoundEvents.Vibration)

                Else

                    Me.TxtCiziKod.Text = ""
                    Me.txtKodSkupiny.Text = ""
                    SoundPlayerControl1.PlaySoundEvent(Multimedia.Enums.SoundEvents.Kliknuti)

                End If
            End If

        Catch ex As Exception

            SoundPlayerControl1.PlaySoundEvent(Multimedia.Enums.SoundEvents.Kliknuti)
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())

        End Try
    End Sub
    Private Sub GetInfo()

        If iIDSkupina = -1 Then Exit Sub

        ' Items without VAT get the rate whose value is 0. Otherwise the group's rate for this
        ' supplier is preselected.
        If iJeBezDPH = False Then
            VAT.UI.FillListOfVATTaxes(cboSazbaDPH, Skupina.DPHSazba(iIDSkupina, iIDKontakt).IDSazba)
        Else
            VAT.UI.FillListOfVATTaxes(cboSazbaDPH, VAT.UI.GetDPHIDByValue(0))

        End If
        nm_Cena_MJ_Cizi.Value = Dodavatel.Cenik.Cena(iIDSkupina, iIDKontakt)

        ' Discount starts at zero and totals are recomputed per piece for the loaded price.
        nm_Sleva_Procenta.Value = 0

        Prepocet_Cizi(Import_CarKod.DruhVypoctuPolozek.Kus)

    End Sub
    Private Sub nmMnozstvi_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles nmMnozstvi.KeyPress
        If Asc(e.KeyChar) = 13 Then
            If iIDSkupina > 0 Then
                ' The form is cleared only when Ulozit reports success, so a failed save leaves
                ' the entered data in place.
                If Ulozit() Then ClearFields()
            Else
                MsgboxTranslated(Translator.LocalizedString(849), vbInformation)
            End If

        End If

    End Sub

    ''' <summary>
    ''' Returns the form to the scanning state with quantity 1, no discount, zero price, no product
    ''' and focus on the barcode box, then recomputes totals for these defaults.
    ''' </summary>
    Private Sub ClearFields()

        TxtCarKod.Text = ""
        nmMnozstvi.Value = 1
        nm_Sleva_Procenta.Value = 0.0
        TxtCarKod.Focus()
        TxtCarKod.SelectAll()

        Me.txtKodSkupiny.Text = ""
        Me.TxtCiziKod.Text = ""
        iIDSkupina = -1
        nm_Cena_MJ_Cizi.Value = 0.0
        Prepocet_Cizi(Import_CarKod.DruhVypoctuPolozek.Kus)
    End Sub

    Private Sub Import_CarKod_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        TxtCarKod.Focus()
    End Sub

    Private Sub BtnObchodni_Dodavatel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnObchodni_Dodavatel.Click
        Partner.GetNew.ShowSetting_Supplier(iIDKontakt, Core.NETCore.Partneri.UI.SupllierSection.ObchodniPodminky)
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        If iIDSkupina > 0 Then
            If Ulozit() Then ClearFields()
        Else
            MsgboxTranslated(Translator.LocalizedString(850), vbInformation)
        End If
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click

        ' Closing reports OK to the caller, even from the cancel button.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

End Class
