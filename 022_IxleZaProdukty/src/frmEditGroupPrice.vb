' A dialog for editing the selling price of one product group within one price level, price area
' and optional currency. The constructor stores the keys, reads the price level option and calls
' Nacist, which loads the counter price (MOC), the stored price, the discount percent and amount,
' the converted purchase prices and the last-change details. The constructor then adapts the
' controls to the discount type and the option, and only afterwards sets Loaded. Every
' ValueChanged handler that is wired routes to Prepocet. Prepocet keeps the price, discount amount
' and discount percent consistent against MOC, then PrepocetMarze refreshes the margin against NC.
' OK calls Ulozit, which writes the values back through the Ceny properties.
Imports Ixleza
Imports Ixleza.Controls
Imports Ixleza.Forms

Imports Core.NETCore
Imports Core.Shared.NETCore
Imports System.Data.SqlClient
Imports System.Reflection

Public Class frmEditGroupPrice
    ''' <summary>
    ''' A value of -1 matches rows whose ID_Area is NULL, because the query in
    ''' NacistZmenoveInformace compares isnull(ID_Area,-1).
    ''' </summary>
    Private iIDArea As Integer = -1
    Private iIDSkupina As Integer = -1
    Private iIDHladina As Integer = -1
    ''' <summary>
    ''' -1 selects the home currency: the default currency abbreviation, no exchange rate (Kurz 1)
    ''' and the SKLAD_Produkty_Ceny table instead of SKLAD_Produkty_Ceny_Cizi.
    ''' </summary>
    Private iIDMena As Integer = -1


    ''' <summary>
    ''' Stays False until the constructor has loaded and configured everything, so that Prepocet
    ''' ignores the ValueChanged events raised while Nacist fills the editors.
    ''' </summary>
    Private Loaded As Boolean = False
    Private iTypSlevy As Ceny.Enums.TypSlevy = 0
    Private iPriceLevelOptions As Ceny.Enums.PriceLevelOption = 0

    ''' <summary>
    ''' MOC is the counter price that all discount arithmetic is based on. NC is the reference
    ''' purchase price, converted to the dialog's currency and rounded to 2 decimals, and is the
    ''' base for the margin.
    ''' </summary>
    Private MOC As Double = 0
    Private NC As Double = 0

    Public Sub New(ByVal IDSkupina As Integer, ByVal IDHladina As Integer, ByVal IDArea As Integer, ByVal DisableWizards As Boolean, ByVal TypSlevy As Ceny.Enums.TypSlevy, ByVal IDMena As Integer)
        InitializeComponent()

        iIDSkupina = IDSkupina
        iIDHladina = IDHladina
        iIDArea = IDArea
        iIDMena = IDMena
        iTypSlevy = TypSlevy

        ' The option decides which editors are editable, which derived values Nacist recomputes
        ' and which value Ulozit persists besides the discount amount.
        iPriceLevelOptions = PriceLevels.PriceLevel.PriceLevelOptions(IDHladina)

        'load data controlelry
        Nacist()

        ' In company-share mode, the percent editor is relabelled as the company's share of the
        ' margin, the price, amount and margin fields are hidden, and the share bar with its two
        ' labels is shown instead.
        If (iTypSlevy = Ceny.Enums.TypSlevy.PodilFirma) Then
            Label4.Text = TSaver.TranslateObject("Podíl marže (firma) %")
            Label6.Visible = False
            Label5.Visible = False
            lblMena3.Visible = False
            lblMena4.Visible = False
            nm_Rabat_Castka.Visible = False
            nm_ProdejniCena.Visible = False
            lblMarze.Visible = False
            lblMarzeLabel1.Visible = False
            lblMarzeLabel2.Visible = False

            PGPodil.Visible = True
            PGPodilLabel1.Visible = True
            PGPodilLabel2.Visible = True
        Else
            PGPodil.Visible = False
            PGPodilLabel1.Visible = False
            PGPodilLabel2.Visible = False
        End If


        ' Rabaty edits by percent or amount, with the price derived from them. ProdejniCeny edits
        ' by price or amount, with the percent locked. Any other option leaves the designer's
        ' Enabled states.
        Select Case iPriceLevelOptions
            Case Ceny.Enums.PriceLevelOption.Rabaty

                nm_ProdejniCena.Enabled = False

                nm_Rabat_Castka.Enabled = True
                nm_Rabat_Procenta.Enabled = True

            Case Ceny.Enums.PriceLevelOption.ProdejniCeny

                nm_ProdejniCena.Enabled = True

                nm_Rabat_Castka.Enabled = True
                nm_Rabat_Procenta.Enabled = False

        End Select

        Me.Loaded = True
    End Sub
    Private Sub Nacist()

        lblArea.Text = PriceAreas.PriceArea.Name(iIDArea)

        Dim comm = New SqlClient.SqlCommand("SELECT Nazev from GLOBAL_Cenovehladiny with (nolock) where ID=" & iIDHladina, Database.Connection)
        ' Appending "" turns a missing result into text, so a missing level only leaves the
        ' caption without a name.
        Me.Text = Translator.LocalizedString(942) & ": " & Microsoft.VisualBasic.Trim(comm.ExecuteScalar & "")
        Database.Close(comm)

        MOC = Ceny.Prodejni.Produktove.PultovaCena(iIDSkupina, iIDArea, iIDMena)
        lblMOC.Text = Format(MOC, " # ### ##0.00")
        nm_ProdejniCena.Value = Ceny.Prodejni.Produktove.ProdejniCena(iIDSkupina, iIDHladina, iIDArea, iIDMena)
        nm_Rabat_Procenta.Value = Ceny.Prodejni.Produktove.ProdejniCena_RabatProcenta(iIDSkupina, iIDHladina, iIDArea, iIDMena)
        nm_Rabat_Castka.Value = Ceny.Prodejni.Produktove.ProdejniCena_RabatCastka(iIDSkupina, iIDHladina, iIDArea, iIDMena)


        'cena nakupni
        ' cenik nakupni
        Dim zkratkaMeny As String = ""
        ' The abbreviation chosen here labels all amounts in the dialog, including the purchase
        ' prices after conversion.
        If (iIDMena = -1) Then
            zkratkaMeny = WorldRegions.Currency.Currency.Zkratka
        Else
            zkratkaMeny = WorldRegions.Currency.Currency(iIDMena).Zkratka
        End If
        Dim Kurz As Double = 1
        Dim Divide As Boolean = False
        Dim komentar As String = ""
        Dim maKurz As Boolean = False
        If (iIDMena = -1) Then
            maKurz = False
            Kurz = 1
            lblKurz.Visible = False
            lblKurzLabel.Visible = False
        Else
            maKurz = True
            ' Divide decides the direction of conversion below. When it is False, home-currency
            ' purchase prices are divided by Kurz; when it is True, they are multiplied by it.
            Kurz = Core.Shared.WorldRegions.ExchangeRates.GetExchnageRate2(Core.Shared.WorldRegions.ExchangeRates.UsingTypes.ProNakupniCenik, iIDMena, -1).exRate
            Divide = Core.Shared.WorldRegions.ExchangeRates.GetExchnageRate2(Core.Shared.WorldRegions.ExchangeRates.UsingTypes.ProNakupniCenik, iIDMena, -1).Divide
            lblKurz.Visible = True
            lblKurzLabel.Visible = True
            lblKurz.Text = Format(Kurz, "#0.0000")
        End If

        If (Divide = False) Then
            ' Example: a reference price of 250 with Kurz 25 gives NC = 10.00 here; with Divide
            ' True, the other branch gives 6250.00. For the home currency Kurz is 1, so the value
            ' is unchanged.
            NC = Math.Round(Ceny.Nakupni.Skupinove.ReferencePrice1(iIDSkupina) / Kurz, 2)
            lblCena_Cenikova.Text = Format(NC, "# ### ##0.00")

            ' Looks up the group's stock card in the session's current warehouse. A negative ID
            ' means there is no card, so the stock and last-purchase prices show "---" without a
            ' currency.
            Dim skladova_karta As Integer = Warehouse.SkladoveKarty.Karta.GetID(iIDSkupina, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad)

            If (skladova_karta >= 0) Then
                lblSkladovaCena.Text = Format(Warehouse.SkladoveKarty.Karta.Cena_Skladova(skladova_karta) / Kurz, "# ### ##0.00")
                lblPosledniNakup.Text = Format(Warehouse.SkladoveKarty.Karta.Cena_PosledniNakupni(skladova_karta) / Kurz, "# ### ##0.00")
                lblCena_PosledniNakup_Mena.Text = zkratkaMeny
                lblCena_SkladovaCena_Mena.Text = zkratkaMeny
            Else
                lblSkladovaCena.Text = "---"
                lblPosledniNakup.Text = "---"
                lblCena_PosledniNakup_Mena.Text = ""
                lblCena_SkladovaCena_Mena.Text = ""

            End If
        Else

            NC = Math.Round(Ceny.Nakupni.Skupinove.ReferencePrice1(iIDSkupina) * Kurz, 2)
            lblCena_Cenikova.Text = Format(NC, "# ### ##0.00")

            Dim skladova_karta As Integer = Warehouse.SkladoveKarty.Karta.GetID(iIDSkupina, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad)

            If (skladova_karta >= 0) Then
                lblSkladovaCena.Text = Format(Warehouse.SkladoveKarty.Karta.Cena_Skladova(skladova_karta) * Kurz, "# ### ##0.00")
                lblPosledniNakup.Text = Format(Warehouse.SkladoveKarty.Karta.Cena_PosledniNakupni(skladova_karta) * Kurz, "# ### ##0.00")
                lblCena_PosledniNakup_Mena.Text = zkratkaMeny
                lblCena_SkladovaCena_Mena.Text = zkratkaMeny
            Else
                lblSkladovaCena.Text = "---"
                lblPosledniNakup.Text = "---"
                lblCena_PosledniNakup_Mena.Text = ""
                lblCena_SkladovaCena_Mena.Text = ""

            End If

        End If
        ' Makes the loaded values consistent with the current MOC. For Rabaty, MOC 200 and 15 %
        ' give a price of 170 and an amount of 30. For ProdejniCeny, MOC 200 and a price of 150
        ' give an amount of 50 and 25 %. With MOC not above 0, the price and amount are zeroed,
        ' which avoids dividing by MOC.
        Select Case iPriceLevelOptions
            Case Ceny.Enums.PriceLevelOption.Rabaty
                If MOC > 0 Then
                    nm_ProdejniCena.Value = MOC - (MOC / 100 * nm_Rabat_Procenta.Value)
                    nm_Rabat_Castka.Value = MOC - nm_ProdejniCena.Value
                Else
                    nm_ProdejniCena.Value = 0
                    nm_Rabat_Castka.Value = 0

                End If


            Case Ceny.Enums.PriceLevelOption.ProdejniCeny
                If MOC > 0 Then
                    nm_Rabat_Castka.Value = MOC - nm_ProdejniCena.Value
                    nm_Rabat_Procenta.Value = (100 / MOC) * (MOC - nm_ProdejniCena.Value)

                Else
                    nm_ProdejniCena.Value = 0
                    nm_Rabat_Castka.Value = 0

                End If

        End Select


        nmPevnyNakup_Mena.Text = zkratkaMeny
        lblMena1.Text = zkratkaMeny
        lblMena2.Text = zkratkaMeny
        lblMena3.Text = zkratkaMeny
        lblMena4.Text = zkratkaMeny


        ' Runs last because PrepocetMarze reads the NC and price values that were set above.
        NacistZmenoveInformace()
        Set_Tlacitka()
        PrepocetMarze()

    End Sub
    ''' <summary>
    ''' Shows who last changed the price, when and how, taken from the first matching price row. The
    ''' foreign-currency table is also filtered by ID_Mena. Zmena_Zpusob 2 and 1 map to localized
    ''' texts, and any other value shows "?". If no row exists, all three labels show "?".
    ''' </summary>
    Private Sub NacistZmenoveInformace()

        Dim comm As SqlClient.SqlCommand
        Dim reader As SqlClient.SqlDataReader
        Dim tabulkaCen As String = ""
        If (iIDMena = -1) Then
            tabulkaCen = "SKLAD_Produkty_Ceny"
        Else
            tabulkaCen = "SKLAD_Produkty_Ceny_Cizi"
        End If

        comm = New SqlClient.SqlCommand( _
        "SELECT     * " & _
        " FROM       " & tabulkaCen & " with (nolock) " & _
        "WHERE      ID_Hladina=" & iIDHladina & " AND " & _
        "           ID_Produkt=" & iIDSkupina & " AND " & _
        "           isnull(ID_Area,-1)=" & iIDArea & " " & _
        "			" & IIf(iIDMena = -1, "", " AND ID_Mena=" & iIDMena) & " " & _
        "", Database.Connection)
        reader = comm.ExecuteReader()

        If (reader.Read) Then
            lblEditace_Datum.Text = reader("Zmena_Datum") & ""
            ' Val of an empty or NULL field gives 0, so a missing user ID is looked up as user 0.
            lblEditace_Uzivatel.Text = Users.User.JmenoUzivatele(CInt(Microsoft.VisualBasic.Val(reader("Zmena_IDUzivatel") & "")))
            Dim Zmena_Zpusob As Double = Microsoft.VisualBasic.Val(reader("Zmena_Zpusob") & "")
            If Zmena_Zpusob = 2 Then
                lblEditace_Zpusob.Text = Translator.LocalizedString(943)
            ElseIf Zmena_Zpusob = 1 Then
                lblEditace_Zpusob.Text = Translator.LocalizedString(944)
            Else
                lblEditace_Zpusob.Text = "?"
            End If
        Else
            lblEditace_Datum.Text = "?"
            lblEditace_Uzivatel.Text = "?"
            lblEditace_Zpusob.Text = "?"
        End If

        Database.Close(reader, comm)
    End Sub

    ''' <summary>
    ''' The discount amount is always written. Either the percent (Rabaty) or the price
    ''' (ProdejniCeny) is written too, matching the editor that the option leaves as the user's
    ''' primary input. For any other option, only the amount is stored.
    ''' </summary>
    Public Sub Ulozit()

        Ceny.Prodejni.Produktove.ProdejniCena_RabatCastka(iIDSkupina, iIDHladina, iIDArea, iIDMena) = nm_Rabat_Castka.Value

        Select Case iPriceLevelOptions
            Case Ceny.Enums.PriceLevelOption.Rabaty
                Ceny.Prodejni.Produktove.ProdejniCena_RabatProcenta(iIDSkupina, iIDHladina, iIDArea, iIDMena) = nm_Rabat_Procenta.Value

            Case Ceny.Enums.PriceLevelOption.ProdejniCeny
                Ceny.Prodejni.Produktove.ProdejniCena(iIDSkupina, iIDHladina, iIDArea, iIDMena) = nm_ProdejniCena.Value

        End Select
    End Sub
    ''' <summary>
    ''' Saves before closing, so the caller sees DialogResult.OK only after the values have been
    ''' written.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Ulozit()
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
    Private Sub Set_Tlacitka()
    End Sub
    Private Sub ChkIndividual_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Selects the whole value on entry, so typing replaces it instead of appending.
    ''' </summary>
    Private Sub nm_Rabat_Procenta_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nm_Rabat_Procenta.Enter
        On Error Resume Next
        Me.nm_Rabat_Procenta.SelectAll()
    End Sub

    ''' <summary>
    ''' On its "Set" button, proposes a new counter price for the group and then new selling prices
    ''' for the area, and reloads the dialog so MOC and every derived value reflect them.
    ''' </summary>
    Private Sub nm_Pultova_Cena_EditorButtonClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs)
        If e.Button.Key = "Set" Then
            Ceny.Prodejni.Produktove.NavrhnoutPultovouCenuSkupiny(iIDSkupina, 1, iIDArea, True)
            Ceny.Prodejni.Produktove.NavrhnoutCenySkupiny(iIDSkupina, iIDArea)
            Nacist()
        End If
    End Sub

    Private Sub nm_Marze_Procenta_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nm_Rabat_Castka.Enter
        On Error Resume Next
        Me.nm_Rabat_Castka.SelectAll()
    End Sub

    ''' <summary>
    ''' Regenerates the suggested prices for the group and area, then reloads everything. Because
    ''' Loaded is already True, the values set by Nacist can pass through Prepocet based on
    ''' whichever editor is active.
    ''' </summary>
    Private Sub nm_ProdejniCena_EditorButtonClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles nm_ProdejniCena.EditorButtonClick
        If e.Button.Key = "Set" Then
            Ceny.Prodejni.Produktove.NavrhnoutCenySkupiny(iIDSkupina, iIDArea)
            Nacist()
        End If
    End Sub


    Private Sub nm_ProdejniCena_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nm_ProdejniCena.Enter
        On Error Resume Next
        Me.nm_ProdejniCena.SelectAll()
    End Sub

    ''' <summary>
    ''' The editor that has focus is treated as the source, and the other two values are derived
    ''' from it. Exiting when nothing is active or before Loaded stops values set by code from
    ''' cascading.
    ''' </summary>
    Private Sub Prepocet()
        Try
            If (Me.ActiveControl Is Nothing) Or (Me.Loaded = False) Then Exit Sub

            ' With no counter price, neither a discount amount nor a percent can be derived, so
            ' both are reset to 0 and MOC is never used as a divisor.
            If MOC = 0 Then
                nm_Rabat_Castka.Value = 0
                nm_Rabat_Procenta.Value = 0

            Else

                ' Setting the derived editors raises their ValueChanged events again, but
                ' ActiveControl is unchanged, so the re-entrant calls recompute the same values.
                ' Example for the amount branch: MOC 200 and an amount of 40 give a price of 160
                ' and 20 %.
                Select Case Me.ActiveControl.Name
                    Case nm_ProdejniCena.Name.ToString
                        nm_Rabat_Castka.Value = MOC - nm_ProdejniCena.Value
                        nm_Rabat_Procenta.Value = (100 / MOC) * (MOC - nm_ProdejniCena.Value)

                    Case nm_Rabat_Procenta.Name.ToString
                        nm_ProdejniCena.Value = MOC - (MOC / 100 * nm_Rabat_Procenta.Value)
                        nm_Rabat_Castka.Value = MOC - nm_ProdejniCena.Value

                    Case nm_Rabat_Castka.Name.ToString
                        nm_ProdejniCena.Value = MOC - nm_Rabat_Castka.Value
                        nm_Rabat_Procenta.Value = (100 / MOC) * (MOC - nm_ProdejniCena.Value)


                End Select
            End If
            PrepocetMarze()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
        End Try
    End Sub
    ''' <summary>
    ''' The margin is the percentage over NC: NC 100 and a price of 130 give 30.00. If NC is not
    ''' positive or the price is 0, 100.00 is shown.
    ''' </summary>
    Private Sub PrepocetMarze()

        If NC > 0 And nm_ProdejniCena.Value <> 0 Then
            lblMarze.Text = Format(100 / NC * (nm_ProdejniCena.Value - NC), "#0.00")
        Else
            lblMarze.Text = Format(100, "#0.00")
        End If


        ' The share bar is capped at 100. The labels split the percent between company and
        ' customer, so 30 shows Firma 30% and Zákazník 70%.
        If iTypSlevy = Ceny.Enums.TypSlevy.PodilFirma Then

            If (nm_Rabat_Procenta.Value <= 100) Then
                PGPodil.Value = nm_Rabat_Procenta.Value
            Else
                PGPodil.Value = 100
            End If

            PGPodilLabel1.Text = TSaver.TranslateObject("Firma") & " " & Format(nm_Rabat_Procenta.Value, "#0") & "%"
            PGPodilLabel2.Text = TSaver.TranslateObject("Zákazník") & " " & Format(100 - nm_Rabat_Procenta.Value, "#0") & "%"
        End If


    End Sub

    ''' <summary>
    ''' Despite its name, this handler is wired to the discount amount editor.
    ''' </summary>
    Private Sub nm_Marze_Procenta_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nm_Rabat_Castka.ValueChanged
        Prepocet()
    End Sub

    Private Sub nm_MarzeCastka_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Prepocet()
    End Sub

    Private Sub nm_ProdejniCena_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nm_ProdejniCena.ValueChanged
        Prepocet()
    End Sub

    Private Sub nm_Pultova_Cena_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Prepocet()
    End Sub

    Private Sub nm_Rabat_Procenta_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nm_Rabat_Procenta.ValueChanged
        Prepocet()
    End Sub

    Private Sub nmMarze_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Prepocet()
    End Sub

    ''' <summary>
    ''' Focuses the primary editor for the option, which also makes it the ActiveControl that
    ''' Prepocet uses as the source.
    ''' </summary>
    Private Sub frmEditGroupPrice_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        Select Case iPriceLevelOptions
            Case Ceny.Enums.PriceLevelOption.Rabaty
                nm_Rabat_Procenta.Focus()

            Case Ceny.Enums.PriceLevelOption.ProdejniCeny
                nm_ProdejniCena.Focus()

        End Select

    End Sub
End Class
