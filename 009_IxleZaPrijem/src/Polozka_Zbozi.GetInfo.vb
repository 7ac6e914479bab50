' Drives the goods-receipt item dialog: choosing a product, loading its price, VAT rate and unit,
' and showing price history and stock figures. Picking a product through CtlMinicrossItem1 or
' CtlProductGroup1 triggers GetSerNumInfo, GetMOCInfo and GetInfo in turn. GetMOCInfo starts the
' bg worker, which fills the shared iItem from the database; RefreshItemInfo then renders those
' values and the margin and price change against the current price. Closing with OK or Retry
' validates and saves the row identified by iID. Cancelling while AddNewMode is still set deletes
' that row.
Imports Core.NETCore
Imports Ixleza.Controls
Imports System.Data.SqlClient
Imports InterfaceDefinition
Imports Core.Shared.NETCore.Ceny
Imports System.ComponentModel
Imports Core.NETCore.Accounting

Partial Public Class Polozka_Zbozi
    Inherits IForm

    '----------------------------------------------------------------------------------------------------


    Private Sub cboMJednotky_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles cboMJednotky.EditorButtonClick
        ' The "Get" button opens the code list editor for list 20, starting at the current unit. A
        ' result of cn_ID -1 means nothing was picked, so the combo is left alone; otherwise it is
        ' refilled with the returned ID selected.
        If e.Button.Key = "Get" Then
            Dim ciselnik As New Core.Ciselniky.Ciselnik
            Dim result = ciselnik.GetCiselnik(20, Val(cboMJednotky.SelectedItem.DataValue), Me, "")
            If Not result.cn_ID = -1 Then
                Core.NETCore.Ciselniky.Ciselnik.FillList(20, cboMJednotky, 2, result.cn_ID)
            End If
        End If
    End Sub

    Private Sub txtZarukaDo_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtZarukaDo.EditorButtonClick
        ' The Zaruka dialog gets the row ID through Tag. After OK the due date is rebuilt from the
        ' warranty values read back from the row.
        If e.Button.Key = "Set" Then
            Dim fo As New Zaruka
            fo.Tag = iID
            fo.Nacist()
            If fo.ShowDialog = Windows.Forms.DialogResult.OK Then
                Set_Zaruka()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Computes the warranty end date as the server's current date plus the row's stored years,
    ''' months and days.
    ''' </summary>
    Private Sub Set_Zaruka()
        Dim rs As SqlCommand = New SqlCommand
        rs.Connection = Database.Connection
        Dim rsRead As SqlDataReader = Nothing
        Try
            rs.CommandText = "SELECT * from DOKLADY_Polozky WITH (NOLOCK) WHERE ID=@ID"
            rs.Parameters.AddWithValue("@ID", iID)

            rsRead = rs.ExecuteReader()
            If rsRead.Read() Then
                Dim dnesniDatum = Core.DateTime.ServerDateTime.ServerDate
                ' Appending "" turns a database null into an empty string, which Val reads as 0.
                ' DateSerial rolls overflowing parts forward: month 11 plus 3 warranty months
                ' gives 14, which becomes February of the next year.
                txtZarukaDo.Text = Format(DateSerial(dnesniDatum.Year + Val(rsRead("Zaruka_Roky") & ""), dnesniDatum.Month + Val(rsRead("Zaruka_Mesice") & ""), dnesniDatum.Day + Val(rsRead("Zaruka_Dny") & "")), "dd.MM.yyyy")
            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' The reader and the command are closed on every path, including after an error.
            Database.Close(rsRead, rs)
        End Try
    End Sub

    ''' <summary>
    ''' Runs only for products with serial-number tracking. The quantity is forced to the number of
    ''' scanned serial numbers and the row is saved at once; any error here is swallowed.
    ''' </summary>
    Private Sub AX_SerialNum1_event_ItemsCountChange(ByVal Items As Integer)
        If Not Produkty.Produkt.EvidovatSerioveCisla(CtlProductGroup1.IDPodprodukt) Then Exit Sub
        Try

            nmeMnozstvi.Value = Items
            Ulozit()

            ' Clearing AddNewMode means a later Cancel no longer deletes the saved row.
            If AddNewMode = True Then
                AddNewMode = False

            End If
            Prepocet_Cizi(DruhVypoctuPolozek.Kus)

        Catch
        End Try
    End Sub
    '////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////
    Private Sub ctlMinicrossItem1_ev_IDCahnge(ByVal IDSkupina As Integer, ByVal Match As Boolean) Handles CtlMinicrossItem1.OnSearch
        ' Ignored while the form is loading or read-only, so initial population does not trigger
        ' lookups.
        If Not Loaded Then Exit Sub
        If iReadOnly Then Exit Sub
        If IDSkupina <> -1 Then
            CtlProductGroup1.IDSkupina = IDSkupina
            nmeMnozstvi.Focus()
            nmeMnozstvi.SelectAll()
        Else
            CtlProductGroup1.Delete()
            CtlProductGroup1.IDDodavatel = iIDKontakt
            If CtlMinicrossItem1.Kod.Length > 0 Then
                CtlProductGroup1.Focus()
                CtlProductGroup1.GroupCode = CtlMinicrossItem1.Kod
                CtlProductGroup1.Hledat()

            End If
        End If

        ' Serial-number state, stock and price info, and the default price are refreshed for
        ' whatever is now selected.
        GetSerNumInfo()
        GetMOCInfo(True)
        GetInfo()
    End Sub
    ''' <summary>
    ''' Resetting the price to 0 lets the next GetInfo fill in a fresh price, because GetInfo only
    ''' writes into an empty price.
    ''' </summary>
    Private Sub CtlProductGroup1_OnClear() Handles CtlProductGroup1.OnClear
        CtlMinicrossItem1.IDSkupina = -1
        GetSerNumInfo()
        GetMOCInfo(True)
        nm_Cena_MJ_Cizi.Value = 0
    End Sub
    Private Sub ctlProductGroup1_ev_IDCahnge(ByVal NewID As Integer) Handles CtlProductGroup1.OnIDCahnge
        If Loaded Then
            ' Keeps the minicross control in step with the product chosen here.
            CtlMinicrossItem1.Init(NewID, iIDKontakt)
            If NewID > 0 Then
                nmeMnozstvi.Focus()
                nmeMnozstvi.SelectAll()
                GetInfo()
            End If
            GetSerNumInfo()
            GetMOCInfo(True)
        End If


    End Sub
    '////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////
    Private Sub GetInfo()
        ' Nothing is loaded until a product group is chosen.
        If CtlProductGroup1.IDSkupina = -1 Then
            Exit Sub
        End If
        ' Items without VAT always get the rate whose value is 0; otherwise the group's rate for
        ' this partner is selected.
        If Not iJeBezDPH Then
            VAT.UI.FillListOfVATTaxes(cboSazbaDPH, Core.NETCore.Produkty.Skupina.DPHSazba(CtlProductGroup1.IDSkupina, iIDKontakt).IDSazba)
        Else
            VAT.UI.FillListOfVATTaxes(cboSazbaDPH, VAT.UI.GetDPHIDByValue(0))
        End If


        Dim iCena As Double = 0
        ' Without a pricing rule, the supplier price list is used, falling back to the last
        ' foreign purchase price on the current warehouse card.
        If Not iOcenitPravidlem Then
            iCena = Core.NETCore.Partneri.Dodavatel.Cenik.Cena(CtlProductGroup1.IDSkupina, iIDKontakt)
            If iCena = 0 Then
                Dim IDP As Integer
                IDP = Core.NETCore.Produkty.Produkt.GetID(CtlProductGroup1.IDSkupina, iIDKontakt)
                If IDP > 0 Then
                    'ziskat predchozi cenu
                    iCena = Core.NETCore.Warehouse.SkladoveKarty.Karta.Cena_PosledniNakupniCizi(IDP, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad)
                End If
            End If

        Else
            ' With a rule, the rule price is converted by the rate. For example, a price of 500
            ' with iKurz 25 becomes 20 when iDivide is False, or 12500 when it is True.
            iCena = Core.NETCore.Ceny.Nakupni.Skupinove.GetRCPrice(CtlProductGroup1.IDSkupina, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, iIDPRavidlo, iVzdyPouzitPravidlo)
            If iKurz <> 1 Then
                If iDivide = False Then
                    iCena = iCena / iKurz
                Else
                    iCena = iCena * iKurz
                End If
            End If

        End If

        ' A price the user already entered is never overwritten, and a zero lookup result does not
        ' replace anything. The default discount is applied only together with a newly filled
        ' price.
        If Me.nm_Cena_MJ_Cizi.Value = 0 And iCena <> 0 Then
            Me.nm_Cena_MJ_Cizi.Value = iCena
            Me.nm_Sleva_Procenta.Value = iPercentAdd
            Prepocet_Cizi(DruhVypoctuPolozek.Kus)
        End If
        ' The unit combo is refilled with the group's base unit selected.
        Core.NETCore.Ciselniky.Ciselnik.FillList(20, cboMJednotky, 1, Core.NETCore.Produkty.Skupina.MernaJednotka_Zakladni(CtlProductGroup1.IDSkupina))

        nmeMnozstvi.Focus()
        nmeMnozstvi.SelectAll()
    End Sub
    '////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////
    ' Nastaveni evidence serioveho cisla
    Private Sub GetSerNumInfo()
        ' In read-only mode the serial-number button stays usable for viewing, but quantity and
        ' product selection are locked.
        If iReadOnly Then
            btnSerCisla.Enabled = True
            nmeMnozstvi.ReadOnly = True

            CtlProductGroup1.isReadOnly = True
            CtlMinicrossItem1.isReadOnly = True
        Else
            'POUZE KDYZ NEMA PREDCHOZI SERIOVE CISLO
            If Produkty.Skupina.EvidovatSerioveCisla(CtlProductGroup1.IDSkupina) = False Then
                btnSerCisla.Enabled = False
                nmeMnozstvi.ReadOnly = False
            Else
                ' Tracking applies only once a real group is chosen. Until then the quantity can
                ' be typed.
                If CtlProductGroup1.IDSkupina < 1 Then
                    btnSerCisla.Enabled = False
                    nmeMnozstvi.ReadOnly = False
                Else

                    ' For tracked products the quantity comes only from serial numbers. Once it is
                    ' non-zero, the product can no longer be changed, so the numbers stay tied to
                    ' it.
                    btnSerCisla.Enabled = True
                    nmeMnozstvi.ReadOnly = True
                    If Not nmeMnozstvi.Value = 0 Then
                        CtlProductGroup1.isReadOnly = True
                        CtlMinicrossItem1.isReadOnly = True
                    Else
                        CtlProductGroup1.isReadOnly = False
                        CtlMinicrossItem1.isReadOnly = False
                    End If
                End If
            End If
        End If

    End Sub

    '////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////////
    Private Sub GetMOCInfo(ByVal ReloadMOC As Boolean)
        Try
            ' With no product selected, every info label shows "?" and the price and structure
            ' buttons are disabled, so no stale figures remain.
            If CtlProductGroup1.IDSkupina < 1 Then
                lblMOC.Text = "?"
                lblMarze.Text = "?"
                LblPredchoziCena.Text = "?"
                lblPokles.Text = "?"
                lblMinCena.Text = "?"
                lblMaxCena.Text = "?"
                lblMarze.Appearance.Image = Nothing
                btnMinMax.Enabled = False
                btnMinMaxDodavatel.Enabled = False
                btnEditPrice.Enabled = False
                btnEditMarze.Enabled = False
                btnZmenitZarazeni.Enabled = False
                lblMaximum.Text = "?"
                lblMinimum.Text = "?"
                lblSortiment.Text = ""
                lblPodskupina.Text = ""
                lblSkupina.Text = ""
                lblSklad.Text = "?"
                iZarazeniSkupiny = Nothing
                Exit Sub
            Else
                btnMinMax.Enabled = True
                btnMinMaxDodavatel.Enabled = True
                btnEditPrice.Enabled = True
                btnEditMarze.Enabled = True
            End If


            ' Without a reload, the figures already held in iItem are only redrawn. In either case
            ' nothing happens while the worker is still running.
            If Not ReloadMOC Then
                If Not bg.IsBusy Then
                    RefreshItemInfo()
                End If
            Else
                If Not bg.IsBusy Then

                    UA1.Visible = True
                    UA1.Start(True)
                    ' DoEvents lets the busy animation appear before the worker starts.
                    Application.DoEvents()
                    bg.RunWorkerAsync(iItem)

                End If
            End If
        Catch
        End Try
    End Sub

#Region "/// Workes ///"
    Private Sub bg_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles bg.DoWork
        ' The worker fills the fields of the object taken from iItem. RefreshItemInfo reads iItem
        ' again after completion.
        Dim item As ItemInfo = CType(iItem, ItemInfo)
        Dim idProdukt = Core.NETCore.Produkty.Produkt.GetID(CtlProductGroup1.IDSkupina, iIDKontakt, True)
        Dim cenaZakaznika = Core.NETCore.Partneri.Dodavatel.Cenik.Cena(CtlProductGroup1.IDSkupina, iIDKontakt)
        item.MOC = cenaZakaznika


        ''''''''''''Last PC  Predchozi cena 
        Dim rsCD As New SqlClient.SqlCommand
        rsCD.Connection = Database.Connection
        Try
            With rsCD
                .Parameters.AddWithValue("@IDProdukt", idProdukt)
                .Parameters.AddWithValue("@ID", iID)
                ' All three queries share the same parameters. Only earlier rows (ID<@ID) for this
                ' product with a positive purchase price and received quantity count. TOP 1
                ' ordered by ID descending gives the most recent such price.
                .CommandText = "SELECT TOP 1 Cena_MJ_Nakupni FROM DOKLADY_Polozky with (nolock) " & _
                    " WHERE ID_Produkt=@IDProdukt AND ID<@ID AND Cena_MJ_Nakupni > 0 AND Mnozstvi_Prijem > 0 ORDER BY ID Desc "
                ' Appending "" turns a missing or null scalar into a string before conversion.
                item.NCLast = Database.cSysnum(rsCD.ExecuteScalar & "")
                .CommandText = "SELECT Min(Cena_MJ_Nakupni) FROM DOKLADY_Polozky with (nolock) " & _
                    " WHERE ID_Produkt=@IDProdukt AND ID<@ID AND Cena_MJ_Nakupni > 0 AND Mnozstvi_Prijem > 0 "
                item.NCMin = Database.cSysnum(rsCD.ExecuteScalar & "")
                .CommandText = "SELECT Max(Cena_MJ_Nakupni) FROM DOKLADY_Polozky with (nolock) " & _
                    " WHERE ID_Produkt=@IDProdukt AND ID<@ID AND Cena_MJ_Nakupni > 0  AND Mnozstvi_Prijem > 0 "
                item.NCMax = Database.cSysnum(rsCD.ExecuteScalar & "")

            End With
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' The command is closed even if a query fails. The stock figures below are still read
            ' afterwards.
            Database.Close(rsCD)
        End Try

        item.Min = Core.NETCore.Warehouse.SkladoveKarty.Skupina.Minimum(CtlProductGroup1.IDSkupina, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad)
        item.Max = Core.NETCore.Warehouse.SkladoveKarty.Skupina.Maximum(CtlProductGroup1.IDSkupina, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad)
        item.Sklad = Core.NETCore.Warehouse.SkladoveKarty.Skupina.MJSkladem(CtlProductGroup1.IDSkupina, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad)
        item = Nothing
    End Sub
    ''' <summary>
    ''' Runs after the worker finishes: the new values are drawn and the busy animation is hidden.
    ''' </summary>
    Private Sub bg_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bg.RunWorkerCompleted
        RefreshItemInfo()
        Me.UA1.Visible = False
        Me.UA1.Stop()
    End Sub
    Private Sub RefreshItemInfo()
        Dim item As ItemInfo = CType(iItem, ItemInfo)
        ' The "#.00" formats below show a zero value as ".00", while "#0.00" shows "0.00".
        lblMOC.Text = Format(item.MOC, "# ### ##0.00")


        lblMinimum.Text = Format(item.Min, "#0.00")
        lblMaximum.Text = Format(item.Max, "#.00")
        lblSklad.Text = Format(item.Sklad, "#.00")


        Dim marze As Double
        ' The margin is taken relative to the entered price: with a price of 80 and MOC 100,
        ' (100/80)*(100-80) = 25. A zero or negative margin shows a warning icon.
        If nm_Cena_MJ_PoSleve.Value > 0 And item.MOC > 0 Then
            marze = ((100 / Me.nm_Cena_MJ_PoSleve.Value) * (item.MOC - Me.nm_Cena_MJ_PoSleve.Value))

            lblMarze.Text = Format(marze, "#.00")
            If marze <= 0 Then
                lblMarze.Appearance.Image = My.Resources.Warning_16
            Else
                lblMarze.Appearance.Image = Nothing
            End If
        Else
            lblMarze.Text = "?"

        End If

        ' A value of 0 means no earlier receipt was found, so "?" is shown instead of a number.
        If item.NCLast > 0 Then
            LblPredchoziCena.Text = Format(item.NCLast, "# ### ##0.00")
        Else
            LblPredchoziCena.Text = "?"
        End If

        If item.NCMax > 0 Then
            lblMaxCena.Text = Format(item.NCMax, "# ### ##0.00")
        Else
            lblMaxCena.Text = "?"
        End If

        If item.NCMin > 0 Then
            lblMinCena.Text = Format(item.NCMin, "# ### ##0.00")
        Else
            lblMinCena.Text = "?"
        End If

        Dim zmena As Double

        ' The change is the percentage of the current price against the last purchase price. Last
        ' 50 and current 55 gives (100/50)*5 = 10, captioned "Nárust:" in crimson.
        If item.NCLast > 0 And Me.nm_Cena_MJ_PoSleve.Value > 0 Then

            zmena = 0
            If Me.nm_Cena_MJ_PoSleve.Value > item.NCLast Then
                zmena = ((100 / item.NCLast) * (Me.nm_Cena_MJ_PoSleve.Value - item.NCLast))

                lblPoklesNarustCaption.Text = "Nárust:"

                lblPoklesNarustCaption.Appearance.ForeColor = System.Drawing.Color.Crimson

            Else
                ' A drop uses the same formula and gives a negative value. Only its absolute value
                ' is displayed.
                zmena = ((100 / item.NCLast) * (Me.nm_Cena_MJ_PoSleve.Value - item.NCLast))
                lblPoklesNarustCaption.Text = "Pokles:"
                lblPoklesNarustCaption.Appearance.ForeColor = System.Drawing.Color.Black
            End If
            lblPokles.Text = Format(Math.Abs(zmena), "#0.00")
            ' Differences below 0.009 percent are treated as no change, and the neutral caption
            ' replaces the rise or drop caption.
            If Math.Abs(zmena) < 0.009 Then
                lblPoklesNarustCaption.Text = "Změna NC:"
                lblPoklesNarustCaption.Appearance.ForeColor = System.Drawing.Color.Black
            End If

        Else
            lblPokles.Text = "?"
        End If
        item = Nothing
        ' The group, subgroup and assortment labels are refreshed together with the price info.
        RefreshStructureInfo()

    End Sub

    Private Sub RefreshStructureInfo()
        ' With a group selected, its classification is loaded and the classification button is
        ' enabled.
        If CtlProductGroup1.IDSkupina > 0 Then
            iZarazeniSkupiny = Produkty.Skupina.Zarazeni(CtlProductGroup1.IDSkupina)

            lblSkupina.Text = iZarazeniSkupiny.TextPSkupina
            lblPodskupina.Text = iZarazeniSkupiny.TextPPodskupina
            lblSortiment.Text = iZarazeniSkupiny.TextSortiment
            btnZmenitZarazeni.Enabled = True
        Else
            iZarazeniSkupiny = Nothing
            lblSkupina.Text = iZarazeniSkupiny.TextPSkupina
            lblPodskupina.Text = iZarazeniSkupiny.TextPPodskupina
            lblSortiment.Text = iZarazeniSkupiny.TextSortiment
            btnZmenitZarazeni.Enabled = False
        End If
    End Sub


#End Region


#Region "/// ValidateForm ///"
    Private Function ValidateForm() As Boolean
        ' A product group and a non-zero quantity are required before saving.
        If CtlProductGroup1.IDSkupina < 1 Then
            Ixleza.Controls.UI.MsgboxTranslated("Nastala chyba. Není vybraná skladová karta.", MsgBoxStyle.Information)
            CtlProductGroup1.Focus()
            Return False
        End If
        If nmeMnozstvi.Value = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated("Musíte naskenovat množství", MsgBoxStyle.Information)
            nmeMnozstvi.Focus()
            nmeMnozstvi.SelectAll()
            Return False
        End If
        If CtlProductGroup1.IDSkupina > 0 Then
            ' An archived card can be reactivated on the spot. Refusing stops the save.
            If Produkty.Skupina.Archived(CtlProductGroup1.IDSkupina) Then
                If Ixleza.Controls.UI.MsgboxTranslated("Karta je archivována. Přejete si tuto kartu znovu aktivovat?",
                                    MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    Produkty.Skupina.Aktivovat(CtlProductGroup1.IDSkupina)
                Else
                    Return False
                End If
            End If
        End If
        ' If the card still reports archived, the user is asked once more whether to continue.
        If Produkty.Skupina.Archived(CtlProductGroup1.IDSkupina) Then
            If Ixleza.Controls.UI.MsgboxTranslated("Snažíte se udělat příjem na archivovanou položku. Pokračovat?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Return False


        End If
        Return True
    End Function
#End Region


    Private Sub DeleteOnCancelNew()
        ' Removes the item row identified by iID.
        Core.NETCore.Database.DeleteRecord("DOKLADY_Polozky", iID)
    End Sub

    '/////////////////////////////////////////////////
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        ' Saving happens in the Closing handler, so a failed validation or save keeps the dialog
        ' open.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    ''' <summary>
    ''' Retry validates and saves exactly like OK; only the returned dialog result differs.
    ''' </summary>
    Private Sub BtnRetry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnRetry.Click
        Me.DialogResult = Windows.Forms.DialogResult.Retry
        Me.Close()
    End Sub
    '/////////////////////////////////////////////////
    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' OK and Retry both validate and then save, and the close is cancelled if validation fails or
    ''' iUlozeniSelhalo is set after Ulozit.
    ''' </summary>
    Private Sub Add_Polozka_Zbozi_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles Me.Closing
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            If ValidateForm() = True Then
                Ulozit()
                If iUlozeniSelhalo Then e.Cancel = True
            Else
                e.Cancel = True
            End If
        End If

        If Me.DialogResult = Windows.Forms.DialogResult.Retry Then
            If ValidateForm() = True Then
                Ulozit()
                If iUlozeniSelhalo Then e.Cancel = True
            Else
                e.Cancel = True
            End If
        End If

        ' Closing the dialog with the window's close box also yields Cancel, so an unsaved new row
        ' is deleted in that case too.
        If Me.DialogResult = Windows.Forms.DialogResult.Cancel Then
            If AddNewMode = True Then
                DeleteOnCancelNew()
            End If

        End If

    End Sub
End Class
