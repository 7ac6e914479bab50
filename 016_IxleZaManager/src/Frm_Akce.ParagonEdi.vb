' Handles two buttons on the item action form, both working through shared form fields
' (Zpracovano, nmVydat, nm_Objednat, iIDProdukt, iIDPartner). The receipt button saves the form,
' counts the partner's delivery-only basket items and closes the form with a DialogResult that
' tells the caller whether to issue this item alone (Retry) or the whole basket (Yes). The EDI
' button requests transport of the ordered quantity from the product's supplier. On success it
' refreshes stock and turns the ordered quantity into the quantity to issue.
Imports Core.NETCore.Interface.Data.CRUD
Imports Ixleza.Controls
Imports Core.NETCore.Warehouse
Imports Core.NETCore.Warehouse.SkladoveKarty
Partial Public Class Frm_Akce
    Inherits Ixleza.Controls.IForm

    Private Sub btnParagon_Click(sender As Object, e As EventArgs) Handles btnParagon.Click
        If Zpracovano Then
            Ixleza.Controls.UI.MsgboxTranslated("Položka je již zpracována. Nelze ji pracovat znovu.", MsgBoxStyle.Information)
        ElseIf nmVydat.Value = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated("Položka není nastavena k výdeji. Položku nelze vydat.", MsgBoxStyle.Information)
        Else
            ' Ulozit runs before the basket is read and before any Close, so the form's current
            ' values are stored whichever branch follows.
            Ulozit()
            Dim b As New BasketFinisher(iIDPartner, iIDPartner, -1, Me.ParentForm, True)
            Dim bi = b.GetListOfBasketItems(BasketFinisher.ListOfItemsOptions.DeliveryOnly)

            ' With one item the result is Retry. With more than one the user is asked. With zero a
            ' message is shown and the form stays open.
            If bi.Count = 1 Then
                'muzeme pracovat jen s jednim vydejem - jednoduchy pripad, vydame jeden vydej
                Me.DialogResult = System.Windows.Forms.DialogResult.Retry
                Me.Close()
            ElseIf bi.Count > 1 Then
                'zde se otazeme zda vydat jednotlive produkty nebo vsechny produkty
                Select Case Ixleza.Controls.UI.MsgboxTranslated("Košík obsahuje více položek. Přejete si vydat všechny položky v košíku?", MsgBoxStyle.YesNoCancel)
                    Case MsgBoxResult.Yes
                        Me.DialogResult = System.Windows.Forms.DialogResult.Yes
                        Me.Close()

                    Case MsgBoxResult.No
                        Me.DialogResult = System.Windows.Forms.DialogResult.Retry
                        Me.Close()
                End Select

            Else
                'v kosiku neni nic, co je mozne prodat
                Ixleza.Controls.UI.MsgboxTranslated("Košík neobsahuje položky které je možné ihned prodat.", MsgBoxStyle.Information)

            End If
        End If

    End Sub


    'Jedná se o pokus do verze 1. 4. 2016 umožnit přestavit objednávky EDI kompletně bez stavu na skladě.
    Private Sub NButton1_Click(sender As Object, e As EventArgs) Handles btnFullEdi.Click
        ' A zero order quantity stops here, before any EDI request is built.
        If nm_Objednat.Value = 0R Then
            Ixleza.Controls.UI.MsgboxTranslated("Pro přenos z distribučního skladu pomocí EDI je potřeba zadat požadované množství do pole 'Objednat' a dodavatel položky musí tuto možnost podporovat.", MsgBoxStyle.Information)
            Exit Sub
        End If
        Dim oProdukt As New Core.NETCore.EDI.FullEDIProduct
        oProdukt.IDSkupina = Core.NETCore.Produkty.Produkt.IDSkupina(iIDProdukt)
        oProdukt.Qty = nm_Objednat.Value

        Dim aProdukty As New List(Of Core.NETCore.EDI.FullEDIProduct)
        aProdukty.Add(oProdukt)

        ' The request holds one product, sent for the product's supplier. If it returns False, no
        ' field on the form changes.
        If Core.NETCore.EDI.EDIOnline.GetInterface.FullEDITransport(aProdukty, Core.NETCore.Produkty.Produkt.IDDodavatel(iIDProdukt)) Then
            Dim oKartaSkladova As ZustatekSkladoveKarty = Core.NETCore.Warehouse.SkladoveKarty.Karta.MJZustatek(iIDProdukt, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad)
            ' A negative available quantity is shown as 0. For example, MJDispozice of -2 displays
            ' 0.
            nm_Skladem.Value = IIf(oKartaSkladova.MJDispozice > 0R, oKartaSkladova.MJDispozice, 0R)
            ' The ordered amount moves into the quantity to issue and the order field is cleared,
            ' so a repeat click stops at the zero check above.
            nmVydat.Value = nm_Objednat.Value
            nm_Objednat.Value = 0R
        End If

    End Sub

End Class
