' A dialog for viewing and editing one product group's counter price, margin and margin-lock flag
' within a price area, in either the home currency (ID -1) or a foreign currency. The constructor
' stores the IDs and calls Nacist. Nacist fills the editors from the NETCore pricing properties,
' converts reference, stock and last-purchase prices by the exchange rate for display, and loads
' who last changed the record and when. Changing the margin recalculates the counter price from
' the displayed reference price. OK writes the three edited values back through the same
' properties in Ulozit.
Imports Ixleza.Controls
Imports Core
Imports Core.NETCore
Imports Core.NETCore.Ceny
Imports Core.Shared.NETCore.Ceny.Enums

Public Class frmEditGroupEndPrice

    Private iIDArea As Int32 = -1
    ''' <summary>
    ''' iIDArea -1 matches stored rows whose ID_Area is null, because the query compares
    ''' isnull(ID_Area,-1).
    ''' </summary>
    Private iIDSkupina As Int32 = -1
    ''' <summary>
    ''' -1 selects the home currency: no exchange rate, the default currency code and the
    ''' SKLAD_Produkty_Ceny table.
    ''' </summary>
    Private iIDMena As Int32 = -1
    ''' <summary>
    ''' Stays False while the constructor's first Nacist assigns editor values, so the ValueChanged
    ''' handlers do not run Prepocet during the initial load.
    ''' </summary>
    Private Loaded As Boolean = False
    Private iTypSlevy As TypSlevy = CType(0, TypSlevy)
#Region "Konstruktory"
    ''' <summary>
    ''' The IDs must be stored before Nacist runs because it reads them. Loaded is set last so that
    ''' only user edits after construction trigger recalculation.
    ''' </summary>
    Public Sub New(ByVal IDSkupina As Int32, ByVal IDArea As Int32, ByVal DisableWizards As Boolean, ByVal TypSlevy As TypSlevy, ByVal IDMena As Int32)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        iIDSkupina = IDSkupina
        iIDArea = IDArea
        iIDMena = IDMena
        iTypSlevy = TypSlevy
        ' Add any initialization after the InitializeComponent() call.
        Nacist()
        nm_Pultova_Cena.ReadOnly = False
        nmMarze.ReadOnly = False
        chkZamekMarze.Enabled = True
        Loaded = True
    End Sub


#End Region

    Private Sub Nacist()
        Me.lblArea.Text = NETCore.PriceAreas.PriceArea.Name(iIDArea)
        ' Appending "" turns a null or DBNull scalar into an empty string before Trim.
        Dim cmd As New SqlClient.SqlCommand("SELECT Nazev from GLOBAL_Cenovehladiny with (nolock) where ID=0 ", Core.NETCore.Database.Connection)
        Me.Text = Translator.LocalizedString(942) & ": " & Trim(cmd.ExecuteScalar & "")
        NETCore.Database.Close(cmd)
        nm_Pultova_Cena.Value = NETCore.Ceny.Prodejni.Produktove.PultovaCena(iIDSkupina, iIDArea, iIDMena)
        Me.nmMarze.Value = NETCore.Ceny.Prodejni.Produktove.PultovaMarze(iIDSkupina, iIDArea, iIDMena)
        Me.chkZamekMarze.Checked = NETCore.Ceny.Prodejni.Produktove.ZamekMOCMarze(iIDSkupina)
        Dim Kurz As Double
        Dim KurzDivide As Boolean
        Dim Mena As String = ""
        If iIDMena = -1 Then
            Mena = NETCore.WorldRegions.Currency.Currency.Zkratka
        Else
            Mena = NETCore.WorldRegions.Currency.Currency(iIDMena).Zkratka
        End If
        Kurz = 1.0
        KurzDivide = False
        Dim TextKurzu As String = ""
        Dim JeKurz As Boolean = False
        ' For a foreign currency, GetExchnageRate2 is called twice with the same arguments, once
        ' for the rate and once for the Divide flag. The home currency keeps Kurz at 1, so the
        ' conversions below leave prices unchanged.
        If iIDMena = -1 Then
            JeKurz = False
            Kurz = 1.0
            Me.lblKurz.Visible = False
            Me.lblKurzLabel.Visible = False
        Else
            JeKurz = True
            Kurz = Core.Shared.WorldRegions.ExchangeRates.GetExchnageRate2(100, iIDMena, -1).exRate
            KurzDivide = Core.Shared.WorldRegions.ExchangeRates.GetExchnageRate2(100, iIDMena, -1).Divide
            Me.lblKurz.Visible = True
            Me.lblKurzLabel.Visible = True
            Me.lblKurz.Text = Format(Kurz, "#0.0000")
        End If
        ' The Divide flag decides the direction of conversion. For example, with a reference price
        ' of 250 and Kurz 25, the label shows 10.00, or 6 250.00 when Divide is set. The format
        ' groups digits with spaces and always shows two decimals.
        If KurzDivide = False Then
            Me.lblCena_Cenikova.Text = Format(NETCore.Ceny.Nakupni.Skupinove.ReferencePrice1(iIDSkupina) / Kurz, "# ### ##0.00")
            ' A stock card is looked up for the current session's warehouse. A negative ID means
            ' there is no card, so the stock and last-purchase labels show "---" and their
            ' currency labels are cleared.
            Dim iIDkarty As Int32 = NETCore.Warehouse.SkladoveKarty.Karta.GetID(iIDSkupina, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, False)
            If iIDkarty >= 0 Then
                Me.lblSkladovaCena.Text = Format(NETCore.Warehouse.SkladoveKarty.Karta.Cena_Skladova(iIDkarty) / Kurz, "# ### ##0.00")
                Me.lblPosledniNakup.Text = Format(NETCore.Warehouse.SkladoveKarty.Karta.Cena_PosledniNakupni(iIDkarty) / Kurz, "# ### ##0.00")
                Me.lblMena4.Text = Mena
                Me.lblMena5.Text = Mena
            Else
                Me.lblSkladovaCena.Text = "---"
                Me.lblPosledniNakup.Text = "---"
                Me.lblMena4.Text = ""
                Me.lblMena5.Text = ""
            End If
        Else
            Me.lblCena_Cenikova.Text = Format(NETCore.Ceny.Nakupni.Skupinove.ReferencePrice1(iIDSkupina) * Kurz, "# ### ##0.00")
            Dim iIDkarty As Int32 = NETCore.Warehouse.SkladoveKarty.Karta.GetID(iIDSkupina, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, False)
            If iIDkarty >= 0 Then
                Me.lblSkladovaCena.Text = Format(NETCore.Warehouse.SkladoveKarty.Karta.Cena_Skladova(iIDkarty) * Kurz, "# ### ##0.00")
                Me.lblPosledniNakup.Text = Format(NETCore.Warehouse.SkladoveKarty.Karta.Cena_PosledniNakupni(iIDkarty) * Kurz, "# ### ##0.00")
                Me.lblMena4.Text = Mena
                Me.lblMena5.Text = Mena
            Else
                Me.lblSkladovaCena.Text = "---"
                Me.lblPosledniNakup.Text = "---"
                Me.lblMena4.Text = ""
                Me.lblMena5.Text = ""
            End If
        End If
        Me.lblMena1.Text = Mena
        Me.lblMena2.Text = Mena
        Me.lblMena3.Text = Mena
        NacistZmenoveInformace()
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Picks the foreign or home price table by currency and filters on level 0, the product group
    ''' and the area. The currency filter applies only to the foreign table, and only the first
    ''' returned row is used.
    ''' </summary>
    Private Sub NacistZmenoveInformace()
        Dim Tabulka As String = ""
        If iIDMena = -1 Then
            Tabulka = "SKLAD_Produkty_Ceny"
        Else
            Tabulka = "SKLAD_Produkty_Ceny_Cizi"
        End If
        Dim cmd As New SqlClient.SqlCommand("SELECT     *  FROM       " & Tabulka & " with (nolock) " &
                                              "WHERE      ID_Hladina=" & 0 & " AND " &
                                                       "           ID_Produkt=" & Me.iIDSkupina & " AND " &
                                                       "           isnull(ID_Area,-1)=" & Me.iIDArea & " " &
                                                       "			" & IIf(iIDMena = -1, "", " AND ID_Mena=" & iIDMena) & " " & _
                                                       "", Core.NETCore.Database.Connection)
        Dim reader As SqlClient.SqlDataReader
        reader = cmd.ExecuteReader
        If reader.Read Then
            Me.lblEditace_Datum.Text = reader.Item("Zmena_Datum") & ""
            ' When the user column is null, Val of "" gives 0.
            Me.lblEditace_Uzivatel.Text = NETCore.Users.User.JmenoUzivatele(CInt(Val(reader.Item("Zmena_IDUzivatel") & "")), "")
            ' Change-method codes 1 and 2 map to localized texts, and any other value shows "?".
            Select Case Val(reader.Item("Zmena_Zpusob") & "")
                Case 2
                    Me.lblEditace_Zpusob.Text = Translator.LocalizedString(943)
                Case 1
                    Me.lblEditace_Zpusob.Text = Translator.LocalizedString(944)
                Case Else
                    Me.lblEditace_Zpusob.Text = "?"
            End Select
        Else
            ' With no stored price row, all three change fields show "?".
            Me.lblEditace_Datum.Text = "?"
            Me.lblEditace_Uzivatel.Text = "?"
            Me.lblEditace_Zpusob.Text = "?"
        End If
        NETCore.Database.Close(reader, cmd)
    End Sub


    ''' <summary>
    ''' Writes the editor values back through the same properties Nacist reads from. It is public,
    ''' so callers can save without going through the OK button.
    ''' </summary>
    Public Sub Ulozit()
        NETCore.Ceny.Prodejni.Produktove.PultovaCena(iIDSkupina, iIDArea, iIDMena) = nm_Pultova_Cena.Value
        NETCore.Ceny.Prodejni.Produktove.PultovaMarze(iIDSkupina, iIDArea, iIDMena) = nmMarze.Value
        NETCore.Ceny.Prodejni.Produktove.ZamekMOCMarze(iIDSkupina) = chkZamekMarze.Checked
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Ulozit()
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub Set_Tlacitka()
    End Sub
    Private Sub ChkIndividual_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Set_Tlacitka()
    End Sub


    ''' <summary>
    ''' The "Set" button asks the pricing layer to propose the group's counter price with factor 1.0
    ''' and then its prices. Nacist then reloads every field so the editors show the stored results.
    ''' </summary>
    Private Sub nm_Pultova_Cena_EditorButtonClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles nm_Pultova_Cena.EditorButtonClick

        If e.Button.Key = "Set" Then
            NETCore.Ceny.Prodejni.Produktove.NavrhnoutPultovouCenuSkupiny(iIDSkupina, 1.0, iIDArea, True)
            NETCore.Ceny.Prodejni.Produktove.NavrhnoutCenySkupiny(iIDSkupina, iIDArea)
            Nacist()
        End If
    End Sub
    Private Sub nm_Pultova_Cena_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles nm_Pultova_Cena.Enter
        ' Any error from SelectAll is ignored so focusing the editor never raises one.
        On Error Resume Next
        nm_Pultova_Cena.SelectAll()
    End Sub

    Private Sub nm_ProdejniCena_EditorButtonClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs)
        If e.Button.Key = "Set" Then
            NETCore.Ceny.Prodejni.Produktove.NavrhnoutCenySkupiny(iIDSkupina, iIDArea)
            Nacist()
        End If
    End Sub

    ''' <summary>
    ''' Sets counter price = reference + reference / 100 * margin, using the reference price parsed
    ''' from its label, which is already currency-converted. For example, a reference of 1 000.00
    ''' and a margin of 20 gives 1 200. It acts only when the margin editor has focus and the
    ''' reference is above zero. Editing the counter price does not change the margin. Errors go to
    ''' the shared error handler.
    ''' </summary>
    Private Sub Prepocet()
        Try
            If Me.ActiveControl Is Nothing Or Loaded = False Then
                Exit Sub
            End If
            Select Case Me.ActiveControl.Name
                Case Me.nmMarze.Name.ToString
                    If NETCore.Database.cSysnum(Me.lblCena_Cenikova.Text) > 0 Then
                        nm_Pultova_Cena.Value = NETCore.Database.cSysnum(Me.lblCena_Cenikova.Text) + (NETCore.Database.cSysnum(Me.lblCena_Cenikova.Text) / 100 * nmMarze.Value)
                    End If
            End Select
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Both editors route here, but Prepocet acts only for the margin editor, so values assigned by
    ''' Nacist or by this recalculation do not start a loop.
    ''' </summary>
    Private Sub nm_Pultova_Cena_ValueChanged(sender As Object, e As EventArgs) Handles nm_Pultova_Cena.ValueChanged
        Prepocet()
    End Sub

    Private Sub nmMarze_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nmMarze.ValueChanged
        Prepocet()
    End Sub
End Class
