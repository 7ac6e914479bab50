' Implements a dialog that creates a new product card for a given product group and supplier. It
' shows the supplier's price-list currency next to the base currency, and it keeps the foreign
' price, the base price and the exchange rate in step. When the dialog closes with OK, the handler
' saves the supplier code mapping, the supplier price list entry and the purchase price. It can
' then propose selling prices for one price area or for all of them. The constructor must finish
' before the price handlers react, which the Loaded flag enforces.
Imports Core.Setting
Imports Core.NETCore
Imports Core.NETCore.Partneri
Imports Core.NETCore.Produkty

Public Class frmAddProdukt

    Private iID As Integer = -1
    Private iIDSkupina As Integer = -1
    Private iIDDodavatel As Integer = -1
    ''' <summary>
    ''' When True, the exchange rate divides the foreign price instead of multiplying it; it is read
    ''' once from the currency settings in the constructor.
    ''' </summary>
    Private Divide As Boolean = False
    ''' <summary>
    ''' Stays False while the constructor assigns nmKurz, so the ValueChanged handlers do not
    ''' recompute prices from a half-initialised form.
    ''' </summary>
    Private Loaded As Boolean = False

    Public Sub New(ByVal ID As Integer, ByVal IDSkupina As Integer, ByVal IDDodavatel As Integer)
        InitializeComponent()
        iID = ID
        iIDSkupina = IDSkupina
        iIDDodavatel = IDDodavatel
        Divide = SettingForMenaKurz.RateDivide
        Me.lblDodavatel.Text = Partner.ZkratkaDodavatele(iIDDodavatel) & " - " & Partner.Nazev(iIDDodavatel)
        Me.lblSkupina.Text = Skupina.KodSkupiny(iIDSkupina)
        Me.lblSkupinaNazev.Text = Skupina.Nazev(iIDSkupina, False, False)
        Me.lblMenaZakladni.Text = Core.NETCore.WorldRegions.Currency.Currency.Zkratka

        ' The rate field is filled from the currency of the supplier's price list, not from the
        ' base currency.
        Dim mena As Integer = Partner.IDCurrencyPriceList(IDDodavatel)
        Me.lblMenaCizi.Text = Core.NETCore.WorldRegions.Currency.Currency(mena).Zkratka

        ' With the same currency the rate is set to 1.0, so both price fields hold equal values.
        If mena <> Core.NETCore.WorldRegions.Currency.Currency.ID Then
            Me.nmKurz.Value = Core.Shared.WorldRegions.ExchangeRates.GetExchnageRate2(Core.Shared.WorldRegions.ExchangeRates.UsingTypes.GlobalniMena, mena, -1).exRateBuy
        Else
            Me.nmKurz.Value = 1.0
        End If
        Me.Text = "Nová karta produktu (skupina: " & lblSkupina.Text & ")"

        ' Pokud je pouzita globalni cen. politika, pak nelze zadavat ani pocitat prodejni ceny, to dela sama spolecnost
        ' Pokud je pouzita globalni cen. politika, musi byt zobrazena zprava
        If Core.Shared.NETCore.Ceny.Prodejni.Zakaznika.GlobalniCenovaPolitika(iIDDodavatel) Then
            ' Under a global price policy, price computation is switched off and locked.
            Me.chkJenVybranyRegionalniCenik.Checked = False
            Me.chkVypocetCen.Checked = False
            Me.cboRegionalniCenik.Enabled = False
            Me.chkJenVybranyRegionalniCenik.Enabled = False
            Me.chkVypocetCen.Enabled = False
            Me.lblGlobalInfo.Enabled = True
        Else
            Me.lblGlobalInfo.Visible = False
        End If

        ' Naplnim ceniky
        PriceAreas.UI.FillListOfPriceAreas(Me.cboRegionalniCenik, -1)

        ' Runs after the global-policy block, so under that policy the price area combo also ends
        ' up disabled.
        SetTlacitka()

        Me.Loaded = True
    End Sub

    Private Sub chkJenVybranyRegionalniCenik_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkJenVybranyRegionalniCenik.CheckedChanged
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' The single-area checkbox is usable only while price computation is on, and the combo only
    ''' while both checkboxes are checked; turning computation off also clears the single-area
    ''' choice.
    ''' </summary>
    Private Sub SetTlacitka()
        If Not Me.chkVypocetCen.Checked() Then
            Me.chkJenVybranyRegionalniCenik.Enabled = False
            Me.chkJenVybranyRegionalniCenik.Checked = False
            Me.cboRegionalniCenik.Enabled = False
        Else
            Me.chkJenVybranyRegionalniCenik.Enabled = True
            If Me.chkJenVybranyRegionalniCenik.Checked() Then
                Me.cboRegionalniCenik.Enabled = True
            Else
                Me.cboRegionalniCenik.Enabled = False
            End If
        End If
    End Sub

    Private Sub chkVypocetCen_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkVypocetCen.CheckedChanged
        SetTlacitka()
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub frmAddProdukt_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' All saving happens here, so closing with Storno, which sets Cancel, writes nothing.
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            ' Je vybrana nejaka skupina produktu a byla zadana hodnota
            If Me.TxtCiziKod.Text.Length > 0 Then
                ' The code mapping is created only when a foreign code was entered.
                Prevodniky.Minicross.Add(Me.iIDDodavatel, Me.iIDSkupina, Me.TxtCiziKod.Text, Me.TxtCiziNazev.Text, "", 0, Me.txtZnacka.Text, Me.txtPrefix.Text, Me.nmMJvBaleni.Value)
            End If

            ' Forces at least one unit per package, because the purchase price is divided by this
            ' value; for example, 120 for a pack of 12 gives 10 per unit.
            If Me.nmMJvBaleni.Value = 0 Then Me.nmMJvBaleni.Value = 1

            ' Pokud je zadana cena vetsi nez nula, pak se jedna o relevantni cenu
            If Me.nmCenaZakladni.Value > 0 Then
                ' Nejprve zaznamenam ceny dodavatele
                Core.NETCore.Partneri.Dodavatel.Cenik.Create(Me.iIDDodavatel, Me.TxtCiziKod.Text, Me.txtZnacka.Text, _
                                    Me.txtPrefix.Text, "", Me.nmCenaCizi.Value, True)

                ' Nastavim nakupni cenu
                Ceny.Nakupni.Produktove.NakupniCena(Me.iID) = Core.NETCore.Database.cSysnum(Me.nmCenaZakladni.Value) / Me.nmMJvBaleni.Value

                ' Selling prices are proposed only for a positive base price and with computation
                ' enabled.
                If Me.chkVypocetCen.Checked Then
                    If Me.chkJenVybranyRegionalniCenik.Checked Then
                        ' Cenik pro jednu cenovou oblast
                        Ceny.Prodejni.Produktove.NavrhnoutPultovouCenuProduktu(Me.iID, 1, Me.cboRegionalniCenik.SelectedItem.DataValue)
                        ' Uses the DataValue of the selected combo item as the price area ID.
                        Ceny.Prodejni.Produktove.NavrhnoutCenyProduktu(Me.iID, Me.cboRegionalniCenik.SelectedItem.DataValue)
                    Else
                        ' ceniky pro vsechny cenove oblasti
                        Dim clst As Microsoft.VisualBasic.Collection = PriceAreas.UI.GetAreaList
                        ' GetAreaList returns a 1-based VB Collection; each item is parsed with
                        ' Val and then CInt into an area ID.
                        For i As Integer = 1 To clst.Count
                            Ceny.Prodejni.Produktove.NavrhnoutPultovouCenuProduktu(Me.iID, 1, CInt(Val(clst(i))))
                            Ceny.Prodejni.Produktove.NavrhnoutCenyProduktu(Me.iID, CInt(Val(clst(i))))
                        Next
                    End If


                End If
            End If
        End If
    End Sub


    Private Sub nmCenaCizi_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmCenaCizi.ValueChanged
        If Not Me.Loaded Then Exit Sub
        ' Without Divide the base price is foreign price times rate (10 × 25 = 250); with Divide
        ' it is foreign price divided by rate (10 / 0.04 = 250).
        If Divide = False Then
            Me.nmCenaZakladni.Value = Me.nmCenaCizi.Value * Me.nmKurz.Value
        Else
            Me.nmCenaZakladni.Value = Me.nmCenaCizi.Value / Me.nmKurz.Value
        End If
    End Sub

    Private Sub nmCenaZakladni_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmCenaZakladni.ValueChanged
        If Not Me.Loaded Then Exit Sub
        ' Applies the inverse of the conversion used for the foreign price, so editing either
        ' field keeps the pair consistent.
        If Divide = False Then
            Me.nmCenaCizi.Value = Me.nmCenaZakladni.Value / Me.nmKurz.Value
        Else
            Me.nmCenaCizi.Value = Me.nmCenaZakladni.Value * Me.nmKurz.Value
        End If
    End Sub

    Private Sub frmAddProdukt_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter is turned into Tab, which moves focus to the next field.
            SendKeys.Send("{TAB}")
        End If
    End Sub

    ''' <summary>
    ''' A rate change recomputes the base price from the foreign price; the foreign price stays as
    ''' entered.
    ''' </summary>
    Private Sub nmKurz_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nmKurz.ValueChanged
        If Not Me.Loaded Then Exit Sub
        If Divide = False Then
            Me.nmCenaZakladni.Value = Me.nmCenaCizi.Value * Me.nmKurz.Value
        Else
            Me.nmCenaZakladni.Value = Me.nmCenaCizi.Value / Me.nmKurz.Value
        End If
    End Sub
End Class
