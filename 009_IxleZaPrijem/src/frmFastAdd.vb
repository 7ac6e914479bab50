' Quickly receives one product into the current session's warehouse. One constructor finds the
' product from a group and supplier, the other reads the group and supplier from a given product,
' and both fill the descriptive labels. The user enters quantity and price, or fetches a price
' from a reference price rule. Closing with OK validates the input, then creates an internal
' receipt with one item line; a validation or creation failure cancels the close and keeps the
' dialog open.
Imports Core.NETCore.Produkty
Imports Core.NETCore.Ceny

Public Class frmFastAdd
    ''' <summary>
    ''' The -1 defaults are replaced in either constructor; btnNacenitRC_Click treats only values
    ''' above zero as a found product.
    ''' </summary>
    Private iIDSkupina As Int32 = -1
    Private iIDProdukt As Int32 = -1
    Private iIDDodavatel As Int32 = -1
    Public Sub New(ByVal IDSkupina As Int32, ByVal IDDodavatel As Int32)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        iIDSkupina = IDSkupina
        iIDDodavatel = IDDodavatel

        'vyhledam produkt dle zadanych parametru
        iIDProdukt = Produkt.GetID(IDSkupina, IDDodavatel, True)
        lblPolozka.Text = Skupina.KodSkupiny(iIDSkupina) & " | " & Skupina.Znacka(iIDSkupina) & " (" & Produkt.KodProduktu(iIDProdukt) & ")"
        lblNazev.Text = Skupina.Nazev(iIDSkupina, False, True)
        ' The base measure unit ID is turned into display text by reading column 3 of its code
        ' list entry.
        lblMJ.Text = Core.NETCore.Ciselniky.Ciselnik.GetItem(Core.NETCore.Produkty.Skupina.MernaJednotka_Zakladni(iIDSkupina), 3)
    End Sub

    ''' <summary>
    ''' Unlike the other constructor, this one also fills the currency label and loads the reference
    ''' price rules into cboRefCena.
    ''' </summary>
    Public Sub New(ByVal IDProdukt As Int32)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        iIDSkupina = Core.NETCore.Produkty.Produkt.IDSkupina(IDProdukt)
        iIDDodavatel = Core.NETCore.Produkty.Produkt.IDDodavatel(IDProdukt)

        iIDProdukt = IDProdukt
        lblPolozka.Text = Skupina.KodSkupiny(iIDSkupina) & " | " & Skupina.Znacka(iIDSkupina) & " (" & Produkt.KodProduktu(iIDProdukt) & ")"
        lblNazev.Text = Skupina.Nazev(iIDSkupina, False, True)
        lblMena.Text = Core.NETCore.WorldRegions.Currency.Currency.Zkratka
        Nakupni.Skupinove.GetList_RCRules(cboRefCena, -1, True)
        lblMJ.Text = Core.NETCore.Ciselniky.Ciselnik.GetItem(Core.NETCore.Produkty.Skupina.MernaJednotka_Zakladni(iIDSkupina), 3)
    End Sub

    Private Sub BtnOK_Click(sender As Object, e As System.EventArgs) Handles BtnOK.Click
        ' Setting the result before Close lets FormClosing tell a confirm from a cancel.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub BtnStorno_Click(sender As Object, e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub frmFastAdd_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Any close carrying an OK result runs this path, so validation and receipt creation
        ' happen here rather than in BtnOK_Click.
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            If Me.ValidateForm Then
                ' The receipt is created for the stored supplier in the session's warehouse; only
                ' an ID above zero counts as success.
                Dim iIDPrij As Int32 = Core.NETCore.Warehouse.Prijemka.CreateInternal(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo(), iIDDodavatel, Core.NETCore.Warehouse.Enums.DruhPrijmu.OstatniPrijmy, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo().IDSklad, False)
                If iIDPrij > 0 Then
                    ' The stock card for this product and warehouse is looked up before the item
                    ' line is written.
                    Dim iIDKarta As Int32 = Core.NETCore.Warehouse.SkladoveKarty.Karta.GetID(iIDProdukt, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo().IDSklad, True)
                    Dim iMJ As Int32 = Skupina.MernaJednotka_Zakladni(iIDSkupina)
                    ' The same nmCena value is passed for both price arguments of the item.
                    Core.NETCore.Warehouse.Prijemka.CreateItem(iIDPrij, iIDProdukt, iIDKarta, iMJ, CDbl(nmPozadavek.Value), "Fast add items", CDbl(nmCena.Value), CDbl(nmCena.Value), 0)
                Else
                    Ixleza.Controls.UI.MsgboxTranslated("Příjemku se nepodařilo vytvořit.", MsgBoxStyle.Information, Nothing, "")
                    ' Resetting DialogResult together with e.Cancel keeps the form open, so the
                    ' user can retry or cancel.
                    Me.DialogResult = Windows.Forms.DialogResult.None
                    e.Cancel = True
                End If
            Else
                Me.DialogResult = Windows.Forms.DialogResult.None
                e.Cancel = True
            End If
        End If
    End Sub

    Private Function ValidateForm() As Boolean
        ' Only an exact zero is rejected; each failed check shows a message and returns at once.
        If nmPozadavek.Value = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated("Množství je povinné.", MsgBoxStyle.Information, Nothing, "")
            Return False
        End If

        If nmCena.Value = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated("Nákupní/skladová cena je povinná.", MsgBoxStyle.Information, Nothing, "")
            Return False
        End If

        Return True
    End Function
    Private Sub btnNacenitRC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNacenitRC.Click
        ' A price can only be looked up once a product ID above zero has been resolved.
        If iIDProdukt > 0 Then

            If cboRefCena.SelectedItem Is Nothing Then
                Ixleza.Controls.UI.MsgboxTranslated("Vyberte pravidlo referenční ceny.", MsgBoxStyle.Information, Nothing, "")
                Exit Sub
            End If
            ' The selected item's DataValue is used as the rule ID, and the price is computed at
            ' group level for the session's warehouse.
            nmCena.Value = Nakupni.Skupinove.GetRCPrice(iIDSkupina, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo().IDSklad, CInt(cboRefCena.SelectedItem.DataValue), chkVzdyPravidlem.Checked, Core.Shared.NETCore.Ceny.Enums.RefferencePriceLevel.SkupinovaCena)
        Else
            Ixleza.Controls.UI.MsgboxTranslated("Pokud není nalezena karta, nelze určit nákupní/referenční cenu.", MsgBoxStyle.Information, Nothing, "")
        End If
    End Sub

    Private Sub btnPravidla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPravidla.Click
        Core.NETCore.Ceny.UI.GetInterface.ShowUI_RCPravidla()
        ' The list is reloaded after the rules window closes so that edited rules appear, passing
        ' the configured group-level rule setting instead of the -1 used in the constructor.
        Nakupni.Skupinove.GetList_RCRules(cboRefCena, Core.Setting.SettingForSkladProdukty.PravidloReferencniCenySkupiny(Core.Shared.NETCore.Ceny.Enums.RefferencePriceLevel.SkupinovaCena), True)
    End Sub


End Class
