' Dialog that loads, edits and saves one product's prices for the price level iIDHladina and the
' PriceArea iIDArea, both passed to the constructor. The constructor stores the keys, calls Nacist
' to fill the editors from Core price properties and two queries, then sets which editors can be
' changed depending on whether iIDHladina is 0, and only after that sets Loaded. Every
' ValueChanged handler calls Prepocet, which recalculates the related editors from whichever
' editor has focus; Loaded keeps it idle while values are being loaded. BtnOK calls Ulozit, which
' writes back the same group of values that was left editable.
Partial Class Edit_Skupina

    ''' <summary>
    ''' The -1 defaults are replaced in the constructor before any method reads them.
    ''' </summary>
    Private iIDArea As Integer = -1
    Private iIDProdukt As Integer = -1
    Private iIDHladina As Integer = -1
    ''' <summary>
    ''' Stays False until the constructor has finished, so the ValueChanged events raised while
    ''' Nacist fills the editors do not reach Prepocet and overwrite the loaded values.
    ''' </summary>
    Private Loaded As Boolean = False
    Dim iTypSlevy As Core.Shared.NETCore.Ceny.Enums.TypSlevy = Core.Shared.NETCore.Ceny.Enums.TypSlevy.SlevaProdej

    ''' <summary>
    ''' The keys must be stored before Nacist runs, because every load in Nacist reads them. Loaded
    ''' is set last, so none of the steps in between trigger recalculation.
    ''' </summary>
    Public Sub New(ByVal IDProdukt As Integer, ByVal IDHladina As Integer, ByVal IDArea As Integer, ByVal DisableWizards As Boolean, ByVal TypSlevy As Core.Shared.NETCore.Ceny.Enums.TypSlevy)
        ' Calls the New sub in the parent class
        MyBase.New()

        ' This method is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call below.

        ' Register the form 
        Core.NETCore.SystemResources.ResourceManager.RegisterForm(Me)

        '-----------------------------------------------------------------------------------------------------------------
        ' Set the IDs of the foreign keys
        Me.iIDProdukt = IDProdukt
        Me.iIDHladina = IDHladina
        Me.iIDArea = IDArea
        Me.iTypSlevy = TypSlevy
        '-----------------------------------------------------------------------------------------------------------------
        ' Perform the NACIST method to load the data.
        Call Me.Nacist()


        ' For SlevaKupni the amount and selling price editors are hidden, together with their
        ' labels and currency labels. Ulozit still writes their values when iIDHladina is not 0.
        If Me.iTypSlevy = Core.Shared.NETCore.Ceny.Enums.TypSlevy.SlevaKupni Then
            With Me
                Me.Label4.Text = "Podíl marže (firma) %"
                Me.Label6.Visible = False
                Me.Label5.Visible = False
                Me.lblMena3.Visible = False
                Me.lblMena4.Visible = False

                Me.nm_Rabat_Castka.Visible = False
                Me.nm_ProdejniCena.Visible = False
            End With
        End If

        ' Level 0 edits the base values: nm_Pultova_Cena, nmMarze and chkZamekMarze. Any other
        ' level edits only the selling price and the Rabat fields. Ulozit uses the same split, so
        ' only the values the user could change are saved.
        If iIDHladina = 0 Then
            ' pokud marže
            ' a) vyplnit pultovou cenu,
            ' b) vyplní se procento marže
            nm_Pultova_Cena.ReadOnly = False
            nm_ProdejniCena.ReadOnly = True
            nm_Rabat_Castka.ReadOnly = True
            nm_Rabat_Procenta.ReadOnly = True

            nmMarze.ReadOnly = False
            chkZamekMarze.Enabled = True
        Else
            ' pokud marže
            ' a) nemění se pultová cena,
            ' b) vyplní se procento marže
            nm_Pultova_Cena.ReadOnly = True
            nm_ProdejniCena.ReadOnly = False
            nm_Rabat_Castka.ReadOnly = False
            nm_Rabat_Procenta.ReadOnly = False

            nmMarze.ReadOnly = True
            chkZamekMarze.Enabled = False
        End If

        Me.Loaded = True
    End Sub

#Region " Funkce - Metody "

    ''' <summary>
    ''' Fills every editor and label from the current keys. It is called again by both "Set" editor
    ''' buttons after Core has produced suggested prices.
    ''' </summary>
    Private Sub Nacist()
        '-----------------------------------------------------------------------------------------------------------------
        ' Nacíst PriceArea
        lblArea.Text = Core.NETCore.PriceAreas.PriceArea.Name(Me.iIDArea)

        '-----------------------------------------------------------------------------------------------------------------
        ' Nacíst cenovou hladinu
        Dim cmCommand As System.Data.SqlClient.SqlCommand
        ' The nolock hint reads the level name without waiting for locks held by other sessions.
        cmCommand = New System.Data.SqlClient.SqlCommand("SELECT Nazev from GLOBAL_Cenovehladiny with (nolock) where ID=@ID", Core.NETCore.Database.Connection)
        cmCommand.Parameters.AddWithValue("@ID", Me.iIDHladina)
        ' Appending "" turns a missing row or a null Nazev into an empty string, so the title then
        ' ends with ": ".
        Me.Text = Translator.LocalizedString(942) & ": " & Trim(cmCommand.ExecuteScalar() & "")
        Core.NETCore.Database.Close(cmCommand)


        '-----------------------------------------------------------------------------------------------------------------
        ' Nacist báze
        Me.nm_Pultova_Cena.Value = Core.NETCore.Ceny.Prodejni.Produktove.PultovaCena(Me.iIDProdukt, Me.iIDArea)

        ' nmMarze is filled right after nm_Pultova_Cena. During the constructor Loaded is still
        ' False, so the Marze branch of Prepocet does not recompute nm_Pultova_Cena here.
        Me.nmMarze.Value = Core.NETCore.Ceny.Prodejni.Produktove.PultovaMarze(Me.iIDProdukt, Me.iIDArea)
        chkZamekMarze.Checked = Core.NETCore.Ceny.Prodejni.Produktove.ZamekMOCMarze(Me.iIDProdukt)

        ' Nacist aktualní marží danné cenove hladiny
        Me.nm_ProdejniCena.Value = Core.NETCore.Ceny.Prodejni.Produktove.ProdejniCena(Me.iIDProdukt, Me.iIDHladina, Me.iIDArea)
        Me.nm_Rabat_Procenta.Value = Core.NETCore.Ceny.Prodejni.Produktove.ProdejniCena_RabatProcenta(Me.iIDProdukt, Me.iIDHladina, Me.iIDArea)
        Me.nm_Rabat_Castka.Value = Core.NETCore.Ceny.Prodejni.Produktove.ProdejniCena_RabatCastka(Me.iIDProdukt, Me.iIDHladina, Me.iIDArea)

        ' The warehouse card is looked up for the warehouse of the current session. A negative ID
        ' means no card, and both cost labels then show "<není>".
        Dim IDSkladovKarta As Integer = Core.NETCore.Warehouse.SkladoveKarty.Karta.GetID(Me.iIDProdukt, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, False)
        If IDSkladovKarta >= 0 Then
            lblSkladovaCena.Text = Format(Core.NETCore.Warehouse.SkladoveKarty.Karta.Cena_Skladova(IDSkladovKarta), "# ### ##0.00")
            lblPosledniNakup.Text = Format(Core.NETCore.Warehouse.SkladoveKarty.Karta.Cena_PosledniNakupni(IDSkladovKarta), "# ### ##0.00")

            lblCena_PosledniNakup_Mena.Text = Core.NETCore.WorldRegions.Currency.Currency.Zkratka
            lblCena_SkladovaCena_Mena.Text = Core.NETCore.WorldRegions.Currency.Currency.Zkratka
        Else
            lblSkladovaCena.Text = "<není>"
            lblPosledniNakup.Text = "<není>"

            lblCena_PosledniNakup_Mena.Text = ""
            lblCena_SkladovaCena_Mena.Text = ""
        End If

        lblCena_Cenikova.Text = Format(Core.NETCore.Ceny.Nakupni.Produktove.NakupniCena(Me.iIDProdukt), "# ### ##0.00")

        ' All currency labels copy lblCena_PosledniNakup_Mena. When there is no warehouse card,
        ' that label is empty, so every currency label ends up blank.
        nmPevnyNakup_Mena.Text = lblCena_PosledniNakup_Mena.Text
        lblMena1.Text = lblCena_PosledniNakup_Mena.Text
        lblMena2.Text = lblCena_PosledniNakup_Mena.Text
        lblMena3.Text = lblCena_PosledniNakup_Mena.Text
        lblMena4.Text = lblCena_PosledniNakup_Mena.Text

        Me.NacistZmenoveInformace()
        '-----------------------------------------------------------------------------------------------------------------
        ' nastavit tlacitka
        Me.Set_Tlacitka()

    End Sub


    Private Sub NacistZmenoveInformace()
        Dim cmCommand As System.Data.SqlClient.SqlCommand
        Dim rsData As System.Data.SqlClient.SqlDataReader

        ' isnull(ID_Area,-1) lets an iIDArea of -1 match rows whose ID_Area is null. Only the
        ' first returned row is read.
        cmCommand = New System.Data.SqlClient.SqlCommand("SELECT     *  FROM       SKLAD_Produkty_Ceny with (nolock) WHERE      ID_Hladina=@IDHladina AND            ID_Produkt=@IDProdukt AND            isnull(ID_Area,-1)=@IDArea ", Core.NETCore.Database.Connection)
        cmCommand.Parameters.AddWithValue("@IDHladina", Me.iIDHladina)
        cmCommand.Parameters.AddWithValue("@IDProdukt", Me.iIDProdukt)
        cmCommand.Parameters.AddWithValue("@IDArea", Me.iIDArea)
        rsData = cmCommand.ExecuteReader
        If rsData.Read = True Then
            Me.lblEditace_Datum.Text = rsData.Item("Zmena_Datum") & ""
            Me.lblEditace_Uzivatel.Text = Core.NETCore.Users.User.JmenoUzivatele(CInt(Val(rsData.Item("Zmena_IDUzivatel") & "")), "")
            ' Val of a null value plus "" gives 0, which matches neither known method, so the
            ' label falls through to "?".
            Dim dZmenaZpusob As Double = Val(rsData.Item("Zmena_Zpusob") & "")
            If dZmenaZpusob = Core.eZmenyZpusob.zzAutomatickeStazeni Then
                Me.lblEditace_Zpusob.Text = Translator.LocalizedString(943)
            ElseIf dZmenaZpusob = Core.eZmenyZpusob.zzManualniEditaceUzivatelem Then
                Me.lblEditace_Zpusob.Text = Translator.LocalizedString(944)
            Else
                Me.lblEditace_Zpusob.Text = "?"
            End If
        Else
            Me.lblEditace_Datum.Text = "?"
            Me.lblEditace_Uzivatel.Text = "?"
            Me.lblEditace_Zpusob.Text = "?"
        End If
        Core.NETCore.Database.Close(rsData, cmCommand)
    End Sub

    ''' <summary>
    ''' Writes through Core property setters for the keys held by the form. The ElseIf covers
    ''' exactly the remaining case, level 0.
    ''' </summary>
    Public Sub Ulozit()
        '-----------------------------------------------------------------------------------------------------------------
        ' Uložit slevy pro nar.cenové hladiny
        If Me.iIDHladina <> 0 Then
            Core.NETCore.Ceny.Prodejni.Produktove.ProdejniCena(Me.iIDProdukt, Me.iIDHladina, Me.iIDArea) = nm_ProdejniCena.Value
            Core.NETCore.Ceny.Prodejni.Produktove.ProdejniCena_RabatProcenta(Me.iIDProdukt, Me.iIDHladina, Me.iIDArea) = nm_Rabat_Procenta.Value
            Core.NETCore.Ceny.Prodejni.Produktove.ProdejniCena_RabatCastka(Me.iIDProdukt, Me.iIDHladina, Me.iIDArea) = nm_Rabat_Castka.Value
        ElseIf Me.iIDHladina = 0 Then
            '-----------------------------------------------------------------------------------------------------------------
            ' Inicializace marže a nastavení pultové ceny pro prodejní variantu
            Core.NETCore.Ceny.Prodejni.Produktove.PultovaCena(Me.iIDProdukt, Me.iIDArea) = Me.nm_Pultova_Cena.Value
            Core.NETCore.Ceny.Prodejni.Produktove.PultovaMarze(Me.iIDProdukt, Me.iIDArea) = Me.nmMarze.Value
            Core.NETCore.Ceny.Prodejni.Produktove.ZamekMOCMarze(Me.iIDProdukt) = chkZamekMarze.Checked
        End If


    End Sub


#End Region

#Region " Reakce na události - Control events (tlacitka a jina ovladaci prvky) "

    ''' <summary>
    ''' Ulozit runs before DialogResult is set. If it throws, the dialog stays open and does not
    ''' return OK.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Call Me.Ulozit()
        '-----------------------------------------------------------------------------------------------------------------
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel

        Me.Close()

    End Sub

    Private Sub Set_Tlacitka()
        Exit Sub


    End Sub

    Private Sub ChkIndividual_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Call Me.Set_Tlacitka()
    End Sub


#End Region

#Region " Reakce na události - GotFocus, Enter, Exit, Validated, Changed "

    ''' <summary>
    ''' Selecting all text on entry lets typing replace the whole value. On Error Resume Next
    ''' ignores any error from the selection.
    ''' </summary>
    Private Sub nm_Rabat_Procenta_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nm_Rabat_Procenta.Enter
        On Error Resume Next
        nm_Rabat_Procenta.SelectAll()
    End Sub

    Private Sub nm_Pultova_Cena_EditorButtonClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles nm_Pultova_Cena.EditorButtonClick
        If e.Button.Key = "Set" Then
            ' The suggestions are written through Core, and Nacist reloads them. Loaded is set to
            ' False during the reload, so the reloaded values do not pass through Prepocet.
            Core.NETCore.Ceny.Prodejni.Produktove.NavrhnoutPultovouCenuProduktu(Me.iIDProdukt, 1, Me.iIDArea)
            Core.NETCore.Ceny.Prodejni.Produktove.NavrhnoutCenyProduktu(Me.iIDProdukt, Me.iIDArea)
            Me.Loaded = False
            Try
                Call Me.Nacist()
            Finally
                Me.Loaded = True
            End Try
        End If
    End Sub

    Private Sub nm_Pultova_Cena_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nm_Pultova_Cena.Enter
        On Error Resume Next
        nm_Pultova_Cena.SelectAll()
    End Sub

    ''' <summary>
    ''' Despite its name, this handler is attached to nm_Rabat_Castka.
    ''' </summary>
    Private Sub nm_Marze_Procenta_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nm_Rabat_Castka.Enter
        On Error Resume Next
        nm_Rabat_Castka.SelectAll()
    End Sub

    Private Sub nm_ProdejniCena_EditorButtonClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles nm_ProdejniCena.EditorButtonClick
        If e.Button.Key = "Set" Then
            ' Loaded stays True during this reload, so the ValueChanged event of each reloaded
            ' editor reaches Prepocet while nm_ProdejniCena has focus.
            Core.NETCore.Ceny.Prodejni.Produktove.NavrhnoutCenyProduktu(Me.iIDProdukt, Me.iIDArea)
            Call Me.Nacist()
        End If
    End Sub

    Private Sub nm_ProdejniCena_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nm_ProdejniCena.Enter
        On Error Resume Next
        nm_ProdejniCena.SelectAll()
    End Sub

    ''' <summary>
    ''' Only the branch named after the focused control runs. Values it writes into other editors
    ''' raise their ValueChanged again, but focus has not moved, so those editors' own branches do
    ''' not run. Any exception, such as one from dividing by a zero nm_Pultova_Cena, is passed to
    ''' HandleErr.
    ''' </summary>
    Private Sub Prepocet()
        Try
            ' Without focus, or while loading, nothing is recalculated, so values set by code are
            ' kept as they are.
            If Me.ActiveControl Is Nothing Or Me.Loaded = False Then Exit Sub

            Select Case Me.ActiveControl.Name
                Case Me.nm_Pultova_Cena.Name.ToString
                    ' A new base price becomes the selling price with no discount, for example 200
                    ' gives a selling price of 200, 0 % and 0.
                    Me.nm_ProdejniCena.Value = Me.nm_Pultova_Cena.Value
                    Me.nm_Rabat_Procenta.Value = 0
                    Me.nm_Rabat_Castka.Value = 0

                Case Me.nm_ProdejniCena.Name.ToString
                    ' Example: base 200 and selling price 150 give Rabat_Castka 50 and
                    ' Rabat_Procenta (100/200)*50 = 25.
                    Me.nm_Rabat_Castka.Value = Me.nm_Pultova_Cena.Value - Me.nm_ProdejniCena.Value
                    Me.nm_Rabat_Procenta.Value = (100 / Me.nm_Pultova_Cena.Value) * (Me.nm_Pultova_Cena.Value - Me.nm_ProdejniCena.Value)

                Case Me.nm_Rabat_Procenta.Name.ToString
                    ' Example: base 200 and 10 % give a selling price of 200 - (2*10) = 180 and
                    ' Rabat_Castka 20.
                    Me.nm_ProdejniCena.Value = Me.nm_Pultova_Cena.Value - ((Me.nm_Pultova_Cena.Value / 100) * Me.nm_Rabat_Procenta.Value)
                    Me.nm_Rabat_Castka.Value = Me.nm_Pultova_Cena.Value - Me.nm_ProdejniCena.Value

                Case Me.nm_Rabat_Castka.Name.ToString
                    ' Example: base 200 and amount 30 give a selling price of 170 and (100/200)*30
                    ' = 15 %.
                    Me.nm_ProdejniCena.Value = Me.nm_Pultova_Cena.Value - Me.nm_Rabat_Castka.Value
                    Me.nm_Rabat_Procenta.Value = (100 / Me.nm_Pultova_Cena.Value) * (Me.nm_Pultova_Cena.Value - Me.nm_ProdejniCena.Value)

                Case Me.nmMarze.Name.ToString
                    ' The price-list purchase price is read back from the formatted label text
                    ' through cSysnum. Only a positive price changes nm_Pultova_Cena. Example: 100
                    ' with a margin of 25 gives 100 + 1*25 = 125. Because focus stays on nmMarze,
                    ' the selling price and Rabat fields are not reset.
                    If Core.NETCore.Database.cSysnum(Me.lblCena_Cenikova.Text) > 0 Then _
                        Me.nm_Pultova_Cena.Value = Core.NETCore.Database.cSysnum(Me.lblCena_Cenikova.Text) + _
                                                  ((Core.NETCore.Database.cSysnum(Me.lblCena_Cenikova.Text) / 100) * Me.nmMarze.Value)

            End Select
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Despite its name, this handler is attached to nm_Rabat_Castka.ValueChanged.
    ''' </summary>
    Private Sub nm_Marze_Procenta_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nm_Rabat_Castka.ValueChanged
        Call Me.Prepocet()
    End Sub

    Private Sub nm_MarzeCastka_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call Me.Prepocet()


    End Sub

    Private Sub nm_ProdejniCena_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nm_ProdejniCena.ValueChanged
        Call Me.Prepocet()
    End Sub

    Private Sub nm_Pultova_Cena_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nm_Pultova_Cena.ValueChanged
        Call Me.Prepocet()
    End Sub

    Private Sub nm_Rabat_Procenta_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nm_Rabat_Procenta.ValueChanged
        Call Me.Prepocet()
    End Sub

    Private Sub nmMarze_ValueChanged(sender As Object, e As System.EventArgs) Handles nmMarze.ValueChanged
        Call Me.Prepocet()
    End Sub
#End Region

End Class
