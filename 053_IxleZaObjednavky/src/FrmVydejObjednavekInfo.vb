' Shows a confirmation dialog for fulfilling one partner's customer order lines. It lists a
' per-line check of price, markup and stock. On the chosen button it records shipped quantities
' and then does one of four things: prints expedition orders, builds an issue slip, creates a
' receipt or invoice, or attaches the slip to an existing document. The nested OrderFinisher
' carries the selected lines in a sorted list and supplies recipient and transport defaults taken
' from the first line's order. The constructor fills the controls from those defaults and from
' settings, then calls Nacist to build the check list. Each action button runs its own partner
' checks, calls ZpracovatZakaznika with an action and usually closes the form; closing always runs
' OrderFinisher.UnlockItems through FormClosing.
Imports IxleZa.Vydej
Imports Ixleza.Controls
Imports Core

Partial Public Class FrmVydejObjednavekInfo

    ''' <summary>
    ''' Holds the order lines chosen for fulfilment for one partner (IDPartner) and derives
    ''' order-level defaults from them; Items is a SortedList, so "first line" below means the line
    ''' with the lowest key.
    ''' </summary>
    Public Class OrderFinisher
        Public Property IDPartner As Integer = -1
        ''' <summary>
        ''' Returns the recipient of the order behind the first line, because the loop returns on
        ''' its first pass; with no lines it falls back to IDPartner.
        ''' </summary>
        Public ReadOnly Property IDPrijemce As Integer
            Get
                For Each Item In Items.Values
                    Return NETCore.Objednavky.Odberatele.Objednavka.IDPrijemce(Item.IDOrder)
                Next
                Return IDPartner
            End Get
        End Property
        Public ReadOnly Property IDDoprava As Integer
            Get
                ' As in IDPrijemce, the loop returns on its first pass, so only the lowest-keyed
                ' line's order decides the transport; lines from other orders are not consulted.
                For Each Item In Items.Values
                    Return NETCore.Objednavky.Odberatele.Objednavka.IDDoprava(Item.IDOrder)
                Next
                Return IDPartner
            End Get
        End Property

        ''' <summary>
        ''' Branch of the first line's order, or -1 when Items is empty; the constructor passes this
        ''' to ListOfZasilkovnaBranches as the value to preselect.
        ''' </summary>
        Public ReadOnly Property IDDopravaPoddoprava As Integer
            Get
                For Each Item In Items.Values
                    Return NETCore.Objednavky.Odberatele.Objednavka.IDDopravaPoddoprava(Item.IDOrder)
                Next
                Return -1
            End Get
        End Property

        ''' <summary>
        ''' Lines to fulfil, iterated in key order by Nacist and ZpracovatZakaznika; quantities such
        ''' as QtyAvailable and QtyRemain are read from these objects, not reloaded from the
        ''' database, and processing sets IsFinished on them.
        ''' </summary>
        Public Property Items As New SortedList(Of Integer, NETCore.Objednavky.AutoFinisher.OrderFinisherItem)

        Public Sub New(ByVal IDPartner As Integer)
            Me.IDPartner = IDPartner
        End Sub

        Public ReadOnly Property HasItemsToFinish As Boolean
            Get
                Return False
            End Get
        End Property

        ''' <summary>
        ''' Distinct line IDs in the order first met; several entries sharing an ID give one entry,
        ''' so each record is locked or unlocked once.
        ''' </summary>
        Public ReadOnly Property IDs As List(Of Integer)
            Get
                Dim re As New List(Of Integer)
                For Each Item In Items.Values
                    If Not re.Contains(Item.ID) Then re.Add(Item.ID)
                Next

                Return re
            End Get
        End Property

        ''' <summary>
        ''' Takes a record lock on each order-line row of tOBJEDNAVKY_POLOZKY; the form releases
        ''' them through UnlockItems in FormClosing.
        ''' </summary>
        Public Sub LockItems()
            For Each Id As Integer In IDs
                NETCore.SystemRecordLocking.RecordLock.Lock(NETCore.GlobalEnums.Tables.tOBJEDNAVKY_POLOZKY, Id)
            Next
        End Sub

        ''' <summary>
        ''' Releases the locks for the IDs computed now, so Items must hold the same lines as when
        ''' LockItems ran, or other rows would be released.
        ''' </summary>
        Public Sub UnlockItems()
            For Each Id As Integer In IDs
                NETCore.SystemRecordLocking.RecordLock.Unlock(NETCore.GlobalEnums.Tables.tOBJEDNAVKY_POLOZKY, Id)
            Next

        End Sub

    End Class


    ''' <summary>
    ''' The finisher given to the constructor; every handler reads partner, lines and defaults from
    ''' it, and FormClosing unlocks through it.
    ''' </summary>
    Private iItems As OrderFinisher = Nothing
    ''' <summary>
    ''' The four checkboxes start from the global price-update setting and the current user's
    ''' preferences. The recipient combo lists the partner's establishments with the first order's
    ''' recipient selected. Transport services are filtered by the partner's payment type. The
    ''' finisher object is shared with the caller, so the IsFinished flags set during processing are
    ''' visible to it afterwards.
    ''' </summary>
    Sub New(ByRef Items As OrderFinisher)

        ' Toto volání je vyžadováno návrhářem.
        InitializeComponent()

        ' Header caption shows the partner's name.
        Me.ICaptionEditForm1.Description = NETCore.Partneri.Partner.Nazev(Items.IDPartner)

        iItems = Items

        Me.chkUpdatePrice.Checked = Config.Global.Documents.Output.O.UpdateCustomerPriceOnDelivery
        Me.chkPrint.Checked = Core.Settings.User.Orders.Realizace_NabizetTisk(CurrentConnection.mdCurrent.User.ID)
        Me.chkOpen.Checked = Core.Settings.User.Orders.Realizace_NabizetOtevreniDokladu(CurrentConnection.mdCurrent.User.ID)
        Me.chkNezbozoveKarty.Checked = Core.Settings.User.UserInterface.ShowAddServiceDialog(CurrentConnection.mdCurrent.User.ID)

        'Příjemce
        NETCore.Partneri.UI.FillListOfProvozovny(Me.CboPrijemce, Me.iItems.IDPartner, iItems.IDPrijemce, True)

        'Doprava
        NETCore.Dopravy.Doprava.ListOfDopravniSluzby(CboDoprava, iItems.IDDoprava, True, False, True, NETCore.Partneri.Partner.PaymentType(iItems.IDPartner), " ", False)
        NETCore.Dopravy.Doprava.ListOfZasilkovnaBranches(cboZasilkovnaBranch, iItems.IDDopravaPoddoprava)

        'Dopsat text
        Select Case NETCore.Partneri.Partner.TypFakturace(iItems.IDPartner).Typ
            ' When the invoicing type matches neither Dodaci_list nor Matersky_doklad, no case
            ' applies and the label keeps its designer text.
            Case NETCore.Partneri.Partner.TypyFakturace.Dodaci_list
                Me.lblZakaznikPreferuje.Text = "Zákazník preferuje: DODACÍ LIST"
            Case NETCore.Partneri.Partner.TypyFakturace.Matersky_doklad
                Select Case NETCore.Partneri.Partner.TypFakturaceDruhDokladu(iItems.IDPartner)
                    Case NETCore.Doklady.Vydane.Enums.Druhy.FAKTURA
                        Me.lblZakaznikPreferuje.Text = "Zákazník preferuje: FAKTURA"
                    Case NETCore.Doklady.Vydane.Enums.Druhy.PARAGON
                        Me.lblZakaznikPreferuje.Text = "Zákazník preferuje: PARAGON"
                    Case Else
                        Me.lblZakaznikPreferuje.Text = "Zákazník preferuje: DOKLAD (není určen druh)"
                End Select
        End Select

        'Určit zda nabízet selectbox z dispozici "Přidat do existujícího dokladu"
        Dim xCount As Integer = 0
        ' Counts the partner's documents for the first order's recipient from midnight today until
        ' now, in two calls that differ only in the fourth argument; adding to an existing
        ' document is enabled only when the sum is above zero.
        xCount += NETCore.Partneri.Partner.PocetDokladu(Items.IDPartner, Items.IDPrijemce, 2, 1, Now.Date, Now)
        xCount += NETCore.Partneri.Partner.PocetDokladu(Items.IDPartner, Items.IDPrijemce, 2, 6, Now.Date, Now)
        Me.btnPridatDoDokladu.Enabled = IIf(xCount > 0, True, False)
        ' Runs after the combos are set; Nacist also resets the wait cursor on this form and the
        ' main form.
        Nacist()


    End Sub


#Region "Nacist"
    ''' <summary>
    ''' Rebuilds lstOvereni with one row per line showing number, brand, markup and a status with
    ''' colour and icon. The checks run in a fixed order and each later hit overwrites the earlier
    ''' text. Status priority is therefore: stock or supplier notice, then selling below cost, then
    ''' low markup, then missing selling price, then "V pořádku".
    ''' </summary>
    Private Sub Nacist()
        Try

            Me.lstOvereni.Items.Clear()
            For Each Item As NETCore.Objednavky.AutoFinisher.OrderFinisherItem In Me.iItems.Items.Values
                ' Cost basis is the stock price of the product's card in the session's warehouse.
                ' If that is zero or below, the product's purchase price is used, and if still
                ' zero or below, the same purchase-price lookup is made with IDSkupina.
                Dim KalkPC As Double = NETCore.Warehouse.SkladoveKarty.Karta.Cena_Skladova(NETCore.Warehouse.SkladoveKarty.Karta.GetID(Item.IDProdukt, CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, False))
                If KalkPC <= 0 Then KalkPC = NETCore.Produkty.Produkt.NakupniCena(Item.IDProdukt)
                If KalkPC <= 0 Then KalkPC = NETCore.Produkty.Produkt.NakupniCena(Item.IDSkupina)

                Dim Marze As Double = 0
                ' Markup on cost in percent: cost 80 and unit price 100 give 100 / 80 * 20 = 25.
                ' When no positive cost is found, Marze stays 0, so a katPolozka line is then also
                ' caught by the low-markup check below.
                If KalkPC > 0 Then Marze = 100 / KalkPC * (Item.UnitPrice - KalkPC)

                ' The row key is the line ID; the row's Value shows the line number.
                Dim i As Infragistics.Win.UltraWinListView.UltraListViewItem = New Infragistics.Win.UltraWinListView.UltraListViewItem(Item.ID)
                Me.lstOvereni.Items.Add(i)
                i.Value = Item.Cislo
                i.SubItems.Item("Znacka").Value = Item.BrandName

                ' Only katPolozka lines with a known cost show a percentage; every other line
                ' shows "není".
                If KalkPC > 0 And Item.ItemType = NETCore.Doklady.Vydane.Enums.TypPolozky.katPolozka Then
                    i.SubItems.Item("Marze").Value = Format(Marze, "#0.00") & "%"
                Else
                    i.SubItems.Item("Marze").Value = "není"
                End If
                ' Default state before the checks below; each check that hits replaces the text,
                ' colour and icon.
                i.SubItems.Item("Nazev").Value = "V pořádku"
                i.Appearance.ForeColor = Color.Black
                i.Appearance.Image = My.Resources.Resources.ok_16

                ' A final unit price of zero or below marks the line, but later checks on
                ' katPolozka lines can overwrite this message.
                If Item.EndUnitPrice <= 0 Then
                    i.SubItems.Item("Nazev").Value = "Není prodejní  cena"
                    i.Appearance.ForeColor = Color.Crimson
                    i.Appearance.Image = My.Resources.Resources.Warning_16
                End If

                If Item.ItemType = NETCore.Doklady.Vydane.Enums.TypPolozky.katPolozka Then

                    ' Threshold is 5 percent markup: cost 100 and price 104 give 4 and trigger
                    ' this.
                    If Marze < 5 Then
                        i.SubItems.Item("Nazev").Value = "Nízká marže"
                        i.Appearance.ForeColor = Color.Crimson
                        i.Appearance.Image = My.Resources.Resources.Warning_16
                    End If

                    ' Any line that reaches this also had a negative Marze above; this text wins
                    ' because it is written later.
                    If KalkPC > Item.UnitPrice Then
                        i.SubItems.Item("Nazev").Value = "Prodej pod cenu"
                        i.Appearance.ForeColor = Color.Crimson
                        i.Appearance.Image = My.Resources.Resources.Warning_16
                    End If

                    ' Partial stock. With QtyRemain 10, QtyAvailable 6 and QtyAvailableDirect 4 it
                    ' shows "pouze 4.00"; with QtyAvailableDirect 8 it shows "Bude vydáno 6.00". A
                    ' positive available quantity with no direct quantity asks for a supplier
                    ' change, and nothing available gives the red out-of-stock state.
                    If Item.QtyAvailable < Item.QtyRemain Then
                        If Item.QtyAvailable > 0 Then
                            If Item.QtyAvailableDirect > 0 Then

                                If Item.QtyAvailableDirect >= Item.QtyAvailable Then
                                    i.SubItems.Item("Nazev").Value = "Bude vydáno v množství: " & Format(Item.QtyAvailable, "#0.00")
                                Else
                                    i.SubItems.Item("Nazev").Value = "Položka bude vydána pouze v množství: " & Format(Item.QtyAvailableDirect, "#0.00")
                                End If
                                i.Appearance.ForeColor = Color.DarkOrange
                                i.Appearance.Image = My.Resources.Resources.Info_16
                            Else
                                i.SubItems.Item("Nazev").Value = "U položky je potřeba zaměnit dodavatele"
                                i.Appearance.ForeColor = Color.DarkOrange
                                i.Appearance.Image = My.Resources.Resources.Info_16
                            End If
                        Else
                            i.SubItems.Item("Nazev").Value = "Položka není na skladě k dispozici"
                            i.Appearance.ForeColor = Color.Red
                            i.Appearance.Image = My.Resources.Resources.Warning_16
                        End If
                    End If

                    ' Full stock, exclusive with the branch above. The text changes only when the
                    ' direct quantity is positive but lower than the available one (available 10,
                    ' direct 7 shows 7.00) or is zero or below (supplier change); otherwise the
                    ' earlier status stands.
                    If Item.QtyAvailable >= Item.QtyRemain Then
                        If Item.QtyAvailableDirect > 0 Then
                            If Item.QtyAvailableDirect < Item.QtyAvailable Then
                                i.SubItems.Item("Nazev").Value = "Bude vydáno v množství: " & Format(Item.QtyAvailableDirect, "#0.00")
                                i.Appearance.ForeColor = Color.DarkOrange
                                i.Appearance.Image = My.Resources.Resources.Info_16
                            End If
                        Else
                            i.SubItems.Item("Nazev").Value = "U položky je potřeba zaměnit dodavatele"
                            i.Appearance.ForeColor = Color.DarkOrange
                            i.Appearance.Image = My.Resources.Resources.Info_16
                        End If
                    End If
                End If

            Next

            ' The global setting can switch off the expedition-only action; nothing here enables
            ' the button again.
            If Config.Global.Documents.Output.O.DisableIntermediateExpedition Then
                Me.btnExpedice.Enabled = False
            End If

        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
        End Try
        ' Sits after the Try, so the cursor is reset even when building the list failed; DoEvents
        ' lets pending repaints run around the reset.
        Windows.Forms.Application.DoEvents()
        Me.Cursor = Cursors.Default
        NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
        Windows.Forms.Application.DoEvents()
    End Sub
#End Region


    ''' <summary>
    ''' Cancel path; FormClosing still unlocks the lines.
    ''' </summary>
    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Reads the order's note with a NOLOCK scalar query; appending "" turns a Nothing result into
    ''' empty text, and any exception yields an empty string.
    ''' </summary>
    Private Function GetPoznamkaZObjednavky(IDObjednavka As Integer) As String
        Dim re As String
        Try
            Dim cmd = New SqlClient.SqlCommand("SELECT Poznamka FROM OBJEDNAVKY with (nolock) where ID=@ID", NETCore.Database.Connection)
            cmd.Parameters.AddWithValue("@ID", IDObjednavka)
            re = Trim(cmd.ExecuteScalar & "")
            NETCore.Database.Close(cmd)
        Catch
            re = ""
        End Try
        Return re
    End Function

    Private Sub btnExpedice_Click(sender As Object, e As EventArgs) Handles btnExpedice.Click
        ' Records shipped quantities and prints expedition orders without creating any document;
        ' DialogResult becomes OK only on success, and the form closes either way.
        If Me.ZpracovatZakaznika(iItems.IDPartner, CboDoprava.SelectedItem.DataValue, BasketFinisher.FinishAction.Expedice) Then
            Me.DialogResult = DialogResult.OK
        End If
        Me.Close()

    End Sub

    Private Sub btnVydejka_Click(sender As Object, e As EventArgs) Handles btnVydejka.Click

        ' Partners blocked for delivery notes because of exceeded credit get a message, and the
        ' form closes without processing.
        If NETCore.Partneri.Partner.BlokovatDodaciListy(iItems.IDPartner) Then
            UI.MsgboxTranslated("Zákazník má blokován výdej na dodací list nebo převodním příkazem protože má překročen kredit. Zákazníkovi je možné vystavit pouze doklad za hotové (paragon, faktura za hotové).", MsgBoxStyle.Information, Nothing, "")
            Close()
            Exit Sub
        End If

        If Me.ZpracovatZakaznika(iItems.IDPartner, CboDoprava.SelectedItem.DataValue, BasketFinisher.FinishAction.Vydejka) Then
            Me.DialogResult = DialogResult.OK
        End If
        Me.Close()

    End Sub

    ''' <summary>
    ''' Invoice path. A customer set to delivery notes, or whose preferred kind is PARAGON, must
    ''' confirm, and No closes the form. A transfer-order customer over credit may switch to a cash
    ''' invoice (FakturaHotove); otherwise a normal invoice is made.
    ''' </summary>
    Private Sub btnFaktura_Click(sender As Object, e As EventArgs) Handles btnFaktura.Click
        Dim Result As Boolean = False

        'Kontrola zda uživatel nechce opravdu vystavit fakturu
        If NETCore.Partneri.Partner.TypFakturace(iItems.IDPartner).Typ = NETCore.Partneri.Partner.TypyFakturace.Dodaci_list Then
            If UI.MsgboxTranslated("Tento zákazník má nastaven odběr na dodací listy. Přejete si přesto vystavit fakturu?", MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then
                Me.Close()
                Exit Sub
            End If
        End If

        If NETCore.Partneri.Partner.TypFakturaceDruhDokladu(iItems.IDPartner) = NETCore.Doklady.Vydane.Enums.Druhy.PARAGON Then
            If UI.MsgboxTranslated("Tento zákazník má nastaven odběr na paragon. Přejete si přesto vystavit fakturu?", MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then
                Me.Close()
                Exit Sub
            End If
        End If

        ' Only the transfer-order payment type is checked for blocking; any other type goes
        ' straight to a normal invoice, whose cash limit ZpracovatZakaznika checks for cash-paying
        ' customers.
        If NETCore.Partneri.Partner.PaymentType(iItems.IDPartner) = NETCore.Payments.Enums.PaymentTypes.Prevodni_prikaz Then
            If NETCore.Partneri.Partner.BlokovatPrevod(iItems.IDPartner) Then
                If UI.MsgboxTranslated("Zákazník má blokován výdej na dodací list nebo převodním příkazem protože má překročen kredit. Zákazníkovi je možné vystavit pouze doklad za hotové (paragon, faktura za hotové). Přejete si vystavit fakturu za hotové?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
                    Result = Me.ZpracovatZakaznika(iItems.IDPartner, CboDoprava.SelectedItem.DataValue, BasketFinisher.FinishAction.FakturaHotove)
                Else
                    Me.Close()
                    Exit Sub
                End If
            Else
                Result = Me.ZpracovatZakaznika(iItems.IDPartner, CboDoprava.SelectedItem.DataValue, BasketFinisher.FinishAction.Faktura)
            End If
        Else
            Result = Me.ZpracovatZakaznika(iItems.IDPartner, CboDoprava.SelectedItem.DataValue, BasketFinisher.FinishAction.Faktura)
        End If

        If Result Then
            Me.DialogResult = DialogResult.OK
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' Adds the lines to an existing tax document. Unlike the other buttons, declining the first
    ''' confirmation returns without closing, so the user can pick another action.
    ''' </summary>
    Private Sub btnPridatDoDokladu_Click(sender As Object, e As EventArgs) Handles btnPridatDoDokladu.Click
        Dim res As Boolean = False
        'Kontrola zda uživatel nechce opravdu vystavit fakturu
        If NETCore.Partneri.Partner.TypFakturace(iItems.IDPartner).Typ = NETCore.Partneri.Partner.TypyFakturace.Dodaci_list Then
            If UI.MsgboxTranslated("Tento zákazník má nastaven odběr na dodací listy. Přejete si přesto přidat do již existujícího daňového dokladu?", MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then
                Exit Sub
            End If
        End If


        Dim UhrazenoVhotovosti As Boolean = False
        ' UhrazenoVhotovosti ends up True for every partner except a blocked transfer-order
        ' customer, who is stopped here.
        If NETCore.Partneri.Partner.PaymentType(iItems.IDPartner) = NETCore.Payments.Enums.PaymentTypes.Prevodni_prikaz Then
            If NETCore.Partneri.Partner.BlokovatPrevod(iItems.IDPartner) Then
                UI.MsgboxTranslated("Zákazník má blokován výdej na dodací list nebo převodním příkazem protože má překročen kredit. Zákazníkovi je možné vystavit pouze doklad za hotové.", MsgBoxStyle.Information, Nothing, "")
                Me.Close()
                Exit Sub
            Else
                UhrazenoVhotovosti = True
            End If
        Else
            UhrazenoVhotovosti = True
        End If


        If UhrazenoVhotovosti Then

            ' Lets the user pick the target document among the partner's documents from midnight
            ' today until now; a result below 1 means nothing was chosen and closes the form.
            Dim IDDoklad As Integer = NETCore.Doklady.UI.ListItem(iItems.IDPartner, 1, False, True, False, False, False, True, Now.Date, Now, -1, 2)
            If IDDoklad < 1 Then Me.Close() : Exit Sub

            'Vydat a do dokladu nastrkat linku
            res = Me.ZpracovatZakaznika(iItems.IDPartner, CboDoprava.SelectedItem.DataValue, BasketFinisher.FinishAction.PridatDoDokladu, IDDoklad)

        End If

        If res Then Me.DialogResult = DialogResult.OK
        Me.Close()

    End Sub

    ''' <summary>
    ''' Receipt path, mirroring the invoice checks: delivery-note customers and those preferring
    ''' FAKTURA must confirm, and No closes the form.
    ''' </summary>
    Private Sub btnParagon_Click(sender As Object, e As EventArgs) Handles btnParagon.Click

        'Kontrola zda uživatel nechce opravdu vystavit paragon
        If NETCore.Partneri.Partner.TypFakturace(iItems.IDPartner).Typ = NETCore.Partneri.Partner.TypyFakturace.Dodaci_list Then
            If UI.MsgboxTranslated("Tento zákazník má nastaven odběr na dodací listy. Přejete si přesto vystavit paragon?", MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then
                Me.Close()
                Exit Sub
            End If
        End If

        If NETCore.Partneri.Partner.TypFakturaceDruhDokladu(iItems.IDPartner) = NETCore.Doklady.Vydane.Enums.Druhy.FAKTURA Then
            If UI.MsgboxTranslated("Tento zákazník má nastaven odběr na fakturu. Přejete si přesto vystavit paragon?", MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then
                Me.Close()
                Exit Sub
            End If
        End If

        If Me.ZpracovatZakaznika(iItems.IDPartner, CboDoprava.SelectedItem.DataValue, BasketFinisher.FinishAction.Paragon) Then
            Me.DialogResult = DialogResult.OK
        End If
        Me.Close()

    End Sub

    ''' <summary>
    ''' Performs the fulfilment for one action and returns True only when the whole sequence ran
    ''' without exception; the credit block and the cash limits return False before anything is
    ''' written. Progress runs from 0 to 6, and Finally always sets 6 "Dokončeno.", also after a
    ''' refusal or error. Only PridatDoDokladu reads IDDoklad as input; the receipt and invoice
    ''' branches overwrite it with the new document.
    ''' </summary>
    Private Function ZpracovatZakaznika(IDZakaznik As Integer, IDDoprava As Integer, Akce As BasketFinisher.FinishAction, Optional IDDoklad As Integer = -1) As Boolean
        Me.pgProgress.Maximum = 6
        Me.lblProgressInfo.Visible = True
        Me.pgProgress.Visible = True
        Me.pgProgress.Value = 0
        Me.lblProgressInfo.Text = "Příprava..."
        'Zkontrolovat zda jsou položky na skladě
        Windows.Forms.Application.DoEvents()


        Try
            ' A client-level order block stops every action, expedition included.
            If NETCore.Partneri.Partner.BlokovatObjednavkyClient(IDZakaznik) Then
                UI.MsgboxTranslated("Zákazník má překročen kredit. Zpracování objednávek je blokováno.", MsgBoxStyle.Information, Nothing, "")
                Return False
            End If

            'Zjistit cenu položek k realizaci
            Dim aPrice As Double = 0

            For Each Item As NETCore.Objednavky.AutoFinisher.OrderFinisherItem In iItems.Items.Values
                ' Gross total of all lines: PriceTotal 1000 at VAT 21 adds 1210. It is used only
                ' for the cash limits below.
                aPrice = aPrice + (Item.PriceTotal * (1 + Item.VAT / 100))
            Next

            Select Case Akce
                Case BasketFinisher.FinishAction.Paragon
                    Dim Limit As Double = Config.Global.Documents.Output.O.CashDocLimitParagon
                    ' A limit of 0 or less disables the check; a limit of 10000 against a total of
                    ' 12100 refuses the receipt.
                    If Limit < aPrice And Limit > 0 Then
                        UI.MsgboxTranslated("Je překročen maximální limit pro vystavení paragonu." & vbNewLine & "Limit je " & Format(Limit, "# ### ##0.00") & NETCore.WorldRegions.Currency.Currency.Zkratka & vbNewLine & "Paragon nelze vystavit.", MsgBoxStyle.Information, Nothing, "")
                        Return False
                    End If
                ' Only this action is checked against the cash invoice limit. FakturaHotove
                ' does not reach this case.
                Case BasketFinisher.FinishAction.Faktura
                    ' Only cash-paying customers are limited here; a transfer-order invoice has no
                    ' amount cap in this method.
                    If NETCore.Partneri.Partner.PaymentType(IDZakaznik) = NETCore.Payments.Enums.PaymentTypes.Platba_v_hotovosti Then
                        Dim Limit As Double = Config.Global.Documents.Output.O.CashDocLimitIvoice
                        If Limit < aPrice And Limit > 0 Then
                            UI.MsgboxTranslated("Je překročen maximální limit pro vystavení faktury za hotové." & vbNewLine & "Limit je " & Format(Limit, "# ### ##0.00") & NETCore.WorldRegions.Currency.Currency.Zkratka & vbNewLine & "Fakturu nelze vystavit pokud neupravíte nastavení zákazníka na převodní příkaz.", MsgBoxStyle.Information, Nothing, "")
                            Return False
                        End If
                    End If
            End Select

            Dim pozn As String = ""
            For Each Item As NETCore.Objednavky.AutoFinisher.OrderFinisherItem In Me.iItems.Items.Values
                Dim nr As String = Item.OrderNumber
                Dim nD As String = Item.OrderDesc
                If nD <> "" And nr <> "" Then
                    If Not InStr(pozn, nr) And Not InStr(pozn, nD) Then
                        pozn &= nr & ":" & nD & "; "
                    End If
                End If
            Next

            Dim cltIDs As Collection = New Collection

            Me.pgProgress.Value = 1
            Me.lblProgressInfo.Text = "Realizace položek objednávek..."
            Windows.Forms.Application.DoEvents()
            ' Two settings decide how much of each line ships. When the centre ships only prepared
            ' quantity, QtyReleased is used, unless the second setting lets lines ordered from a
            ' supplier ship by availability.
            Dim ExpedovatPouzePripraveneMnozstvi As Boolean = Setting.SettingForObjednavky.ExpedovatPouzePripraveneMnozstvi(CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko)
            Dim ExpedovatObjednaneuDodavatele As Boolean = Setting.SettingForObjednavky.ExpedovatObjednaneuDodavatele


            For Each Item As NETCore.Objednavky.AutoFinisher.OrderFinisherItem In Me.iItems.Items.Values
                Dim QtyExp As Double = 0
                Dim QtyCancel As Double = 0
                ' Direct quantity at least the available one ships QtyAvailable. A smaller
                ' positive direct quantity ships that and, with ChkZrusitCoChybi checked, cancels
                ' the rest of QtyRemain: remain 10 and direct 4 ship 4 and cancel 6. No direct
                ' quantity ships nothing.
                If Not ExpedovatPouzePripraveneMnozstvi Or (ExpedovatObjednaneuDodavatele And Item.OrderedFromSupplier) Then
                    If Item.QtyAvailableDirect >= Item.QtyAvailable Then
                        QtyExp = Item.QtyAvailable
                    ElseIf Item.QtyAvailableDirect < Item.QtyAvailable And Item.QtyAvailableDirect > 0 Then
                        QtyExp = Item.QtyAvailableDirect
                        If Me.ChkZrusitCoChybi.Checked Then QtyCancel = Item.QtyRemain - Item.QtyAvailableDirect
                    Else : QtyExp = 0
                    End If
                Else
                    QtyExp = Item.QtyReleased
                End If

                ' Only lines that ship something record an expedition quantity and add their order
                ' to cltIDs. The key "ID_" plus the order ID keeps each order once, so the later
                ' steps run once per order, not per line.
                If QtyExp > 0 Then
                    NETCore.Objednavky.Odberatele.Polozka.AddMJExpedice(Item.ID, QtyExp)
                    If Not cltIDs.Contains("ID_" & Item.IDOrder) Then
                        cltIDs.Add(Item.IDOrder, "ID_" & Item.IDOrder, Nothing, Nothing)
                    End If
                    Item.IsFinished = -1
                End If

                ' The cancellation is recorded on its own, even for a line that shipped nothing.
                If QtyCancel > 0 Then
                    NETCore.Objednavky.Odberatele.Polozka.AddMJZruseno(Item.ID, QtyCancel)
                End If
            Next

            Me.pgProgress.Value = 2
            Me.lblProgressInfo.Text = "Aktualizace dopravy/příjemce..."
            Windows.Forms.Application.DoEvents()
            ' Writes the dialog's recipient, transport and branch onto every order that shipped at
            ' least one line; orders with nothing shipped keep their values.
            For Each Head As Integer In cltIDs
                NETCore.Objednavky.Odberatele.Objednavka.IDPrijemce(Head) = CboPrijemce.SelectedItem.DataValue
                NETCore.Objednavky.Odberatele.Objednavka.IDDoprava(Head) = CboDoprava.SelectedItem.DataValue
                NETCore.Objednavky.Odberatele.Objednavka.IDDopravaPoddoprava(Head) = Me.cboZasilkovnaBranch.SelectedItem.DataValue
            Next

            Select Case Akce
                Case BasketFinisher.FinishAction.Expedice

                    'Akce vytisknout expedici
                    Me.pgProgress.Value = 3
                    Me.lblProgressInfo.Text = "Tisk expedice..."
                    Windows.Forms.Application.DoEvents()

                    ' Prints one expedition order per touched order when printing is checked,
                    ' logging a print event each time, then logs one creation event when any order
                    ' was touched.
                    For Each Head As Integer In cltIDs
                        If Me.chkPrint.Checked Then

                            'Tisk hlavičky
                            Printing.UI.PrintDialogModal(90, Head, "Tisk příkazu k expedici", Me.ParentForm, Printing.UI.PrintedDocumentType.Objednavka, Head, IDZakaznik)
                            NETCore.Events.UI.UIPublic.AddEvent(NETCore.Events.Enums.Events.ExpedicniPrikaz_Tisk_Provedeno)
                        End If
                    Next
                    If cltIDs.Count > 0 Then
                        NETCore.Events.UI.UIPublic.AddEvent(NETCore.Events.Enums.Events.ExpedicniPrikaz_Vytvoren)
                    End If
                Case BasketFinisher.FinishAction.Vydejka
                    If cltIDs.Count = 0 Then
                        UI.MsgboxTranslated("Nejsou označeny žádné položky které by bylo možné zpracovat. Doklady nebyl vytvořen.", MsgBoxStyle.Information, Nothing, "")
                        Me.DialogResult = Windows.Forms.DialogResult.Cancel
                    Else
                        Dim IDVydejka As Integer = -1
                        Me.pgProgress.Value = 2
                        Me.lblProgressInfo.Text = "Vytváření výdejek..."
                        Windows.Forms.Application.DoEvents()

                        ' The first order creates the issue slip and every further order is merged
                        ' into it through UpdateFromOrder, so one slip covers all orders;
                        ' chkUpdatePrice is passed on each call.
                        For Each Head As Integer In cltIDs
                            'Vytvořit výpdejku
                            If IDVydejka = -1 Then
                                IDVydejka = NETCore.Warehouse.Vydejka.CreateFromOrder(CurrentConnection.mdCurrent.GetCurrentSessionInfo, Head, Me.chkUpdatePrice.Checked)
                            Else
                                IDVydejka = NETCore.Warehouse.Vydejka.UpdateFromOrder(CurrentConnection.mdCurrent.GetCurrentSessionInfo, Head, IDVydejka, Me.chkUpdatePrice.Checked)
                            End If
                        Next

                        ' Automatic items go onto the slip before the optional service dialog,
                        ' opening and printing, so those steps see the complete slip.
                        NETCore.Doklady.Vydane.AutomatedItems.PridatAutomatickePolozky(IDVydejka, frmAddService.DocumentType.Vydejka)
                        If Me.chkNezbozoveKarty.Checked Then NETCore.Doklady.Vydane.Doklad.AddServiceItemDialog(IDVydejka, frmAddService.DocumentType.Vydejka)
                        If Me.chkOpen.Checked Then
                            NETCore.Warehouse.Vydejka.GetNew.Open(IDVydejka)
                        End If
                        If Me.chkPrint.Checked Then
                            Me.pgProgress.Value = 3
                            Me.lblProgressInfo.Text = "Tisk výdejek..."
                            Windows.Forms.Application.DoEvents()
                            Dim tsk As Tisk_Vydejka = New Tisk_Vydejka(IDVydejka)
                            tsk.ShowDialog()
                        End If
                    End If
                ' Builds the combined issue slip as for Vydejka, then creates a PARAGON document
                ' with the dialog's recipient, transport and branch and the partner's payment
                ' type, and attaches the slip to it.
                Case BasketFinisher.FinishAction.Paragon
                    If cltIDs.Count = 0 Then
                        UI.MsgboxTranslated("Nejsou označeny žádné položky které by bylo možné zpracovat. Doklady nebyl vytvořen.", MsgBoxStyle.Information, Nothing, "")
                        Me.DialogResult = Windows.Forms.DialogResult.Cancel
                    Else
                        'Akce vytvořit paragon
                        Dim IDVydejka As Integer = -1
                        Me.pgProgress.Value = 2
                        Me.lblProgressInfo.Text = "Vytváření výdejky..."
                        Windows.Forms.Application.DoEvents()
                        For Each Head As Integer In cltIDs
                            'Vytvořit výpdejku
                            If IDVydejka = -1 Then
                                IDVydejka = NETCore.Warehouse.Vydejka.CreateFromOrder(CurrentConnection.mdCurrent.GetCurrentSessionInfo, Head, Me.chkUpdatePrice.Checked)
                            Else
                                IDVydejka = NETCore.Warehouse.Vydejka.UpdateFromOrder(CurrentConnection.mdCurrent.GetCurrentSessionInfo, Head, IDVydejka, Me.chkUpdatePrice.Checked)
                            End If
                        Next
                        NETCore.Doklady.Vydane.AutomatedItems.PridatAutomatickePolozky(IDVydejka, frmAddService.DocumentType.Vydejka)


                        Me.pgProgress.Value = 3
                        Me.lblProgressInfo.Text = "Vytváření dokladu..."
                        Windows.Forms.Application.DoEvents()
                        Dim OptDokladu As NETCore.Doklady.Vydane.Doklad.CreateOptions = New NETCore.Doklady.Vydane.Doklad.CreateOptions
                        With OptDokladu
                            .DruhDokladu = NETCore.Doklady.Vydane.Enums.Druhy.PARAGON
                            .IDPartner = IDZakaznik
                            .IDPrijemce = CboPrijemce.SelectedItem.DataValue
                            .IDFormaUhrady = NETCore.Partneri.Partner.PaymentType(IDZakaznik)
                            .IDDoprava = IDDoprava
                            .IDDopravaPoddoprava = Me.cboZasilkovnaBranch.SelectedItem.DataValue
                        End With
                        IDDoklad = NETCore.Doklady.Vydane.Doklad.Create(OptDokladu)
                        ' The tax point is set to now before the slip is attached and before
                        ' customer and recipient data are copied from the slip.
                        NETCore.Doklady.Vydane.Doklad.DUZP(IDDoklad) = Now
                        NETCore.Warehouse.Vydejka.VydejkaDoDokladu(IDDoklad, IDVydejka)
                        NETCore.Doklady.Vydane.Doklad.ImportInfoOdberatel_zVydejky(IDDoklad, IDZakaznik, IDVydejka)
                        NETCore.Doklady.Vydane.Doklad.ImportInfoPrijemce_zVydejky(IDDoklad, IDVydejka)

                        Me.pgProgress.Value = 4
                        Me.lblProgressInfo.Text = "Přepočet dokladu..."
                        Windows.Forms.Application.DoEvents()
                        ' The first recalculation totals the attached slip lines. Automatic,
                        ' chained and service items are added afterwards, and the second
                        ' PrepocetDokladu includes them.
                        NETCore.Doklady.Vydane.Doklad.PrepocetDokladu(IDDoklad)

                        NETCore.Doklady.Vydane.AutomatedItems.PridatAutomatickePolozky(IDDoklad, frmAddService.DocumentType.Doklad)

                        Me.pgProgress.Value = 5
                        Me.lblProgressInfo.Text = "Zpracování vázaných položek..."
                        Windows.Forms.Application.DoEvents()
                        NETCore.Doklady.Vydane.Polozka.AddChainedItems(CurrentConnection.mdCurrent.GetCurrentSessionInfo, IDDoklad)

                        If Me.chkNezbozoveKarty.Checked Then NETCore.Doklady.Vydane.Doklad.AddServiceItemDialog(IDDoklad, frmAddService.DocumentType.Doklad)
                        NETCore.Doklady.Vydane.Doklad.PrepocetDokladu(IDDoklad)
                        If Me.chkOpen.Checked Then NETCore.Doklady.UniversalController.Open(IDDoklad)

                        If Me.chkPrint.Checked Then
                            Dim tsk As Tisk_Paragon = New Tisk_Paragon(IDDoklad)
                            tsk.ShowDialog()
                        End If
                    End If

                ' Invoice and cash invoice share this branch; FakturaHotove differs only by the
                ' payment override right after creation.
                Case BasketFinisher.FinishAction.Faktura, BasketFinisher.FinishAction.FakturaHotove
                    If cltIDs.Count = 0 Then
                        UI.MsgboxTranslated("Nejsou označeny žádné položky které by bylo možné zpracovat. Doklady nebyl vytvořen.", MsgBoxStyle.Information, Nothing, "")
                        Me.DialogResult = Windows.Forms.DialogResult.Cancel
                    Else
                        'Akce vytvořit fakturu
                        Dim IDVydejka As Integer = -1
                        Me.pgProgress.Value = 2
                        Me.lblProgressInfo.Text = "Vytváření výdejky..."
                        Windows.Forms.Application.DoEvents()
                        For Each Head As Integer In cltIDs
                            'Vytvořit výpdejku
                            If IDVydejka = -1 Then
                                IDVydejka = NETCore.Warehouse.Vydejka.CreateFromOrder(CurrentConnection.mdCurrent.GetCurrentSessionInfo, Head, Me.chkUpdatePrice.Checked)
                            Else
                                IDVydejka = NETCore.Warehouse.Vydejka.UpdateFromOrder(CurrentConnection.mdCurrent.GetCurrentSessionInfo, Head, IDVydejka, Me.chkUpdatePrice.Checked)
                            End If
                        Next
                        NETCore.Doklady.Vydane.AutomatedItems.PridatAutomatickePolozky(IDVydejka, frmAddService.DocumentType.Vydejka)


                        Me.pgProgress.Value = 3
                        Me.lblProgressInfo.Text = "Vytváření dokladu..."
                        Windows.Forms.Application.DoEvents()
                        Dim OptDokladu As NETCore.Doklady.Vydane.Doklad.CreateOptions = New NETCore.Doklady.Vydane.Doklad.CreateOptions
                        With OptDokladu
                            .DruhDokladu = NETCore.Doklady.Vydane.Enums.Druhy.FAKTURA
                            .IDPartner = IDZakaznik
                            .IDPrijemce = CboPrijemce.SelectedItem.DataValue
                            .IDFormaUhrady = NETCore.Partneri.Partner.PaymentType(IDZakaznik)
                            .IDDoprava = IDDoprava
                            .IDDopravaPoddoprava = Me.cboZasilkovnaBranch.SelectedItem.DataValue
                        End With
                        IDDoklad = NETCore.Doklady.Vydane.Doklad.Create(OptDokladu)

                        ' Forces cash payment and a due date of now, replacing the partner's
                        ' payment type passed in OptDokladu.
                        If Akce = BasketFinisher.FinishAction.FakturaHotove Then
                            NETCore.Doklady.Vydane.Doklad.IDPaymentType(IDDoklad) = NETCore.Payments.Enums.PaymentMethods.Platba_v_hotovosti
                            NETCore.Doklady.Vydane.Doklad.DatumSplatnost(IDDoklad) = Date.Now
                        End If

                        NETCore.Doklady.Vydane.Doklad.DUZP(IDDoklad) = Now
                        NETCore.Warehouse.Vydejka.VydejkaDoDokladu(IDDoklad, IDVydejka)
                        NETCore.Doklady.Vydane.Doklad.ImportInfoOdberatel_zVydejky(IDDoklad, iItems.IDPartner, IDVydejka)
                        NETCore.Doklady.Vydane.Doklad.ImportInfoPrijemce_zVydejky(IDDoklad, IDVydejka)

                        Me.pgProgress.Value = 4
                        Me.lblProgressInfo.Text = "Přepočet dokladu..."
                        Windows.Forms.Application.DoEvents()
                        NETCore.Doklady.Vydane.Doklad.PrepocetDokladu(IDDoklad)

                        NETCore.Doklady.Vydane.AutomatedItems.PridatAutomatickePolozky(IDDoklad, frmAddService.DocumentType.Doklad)

                        Me.pgProgress.Value = 5
                        Me.lblProgressInfo.Text = "Zpracování vázaných položek..."
                        Windows.Forms.Application.DoEvents()
                        NETCore.Doklady.Vydane.Polozka.AddChainedItems(CurrentConnection.mdCurrent.GetCurrentSessionInfo, IDDoklad)

                        If Me.chkNezbozoveKarty.Checked Then NETCore.Doklady.Vydane.Doklad.AddServiceItemDialog(IDDoklad, frmAddService.DocumentType.Doklad)
                        NETCore.Doklady.Vydane.Doklad.PrepocetDokladu(IDDoklad)
                        If Me.chkOpen.Checked Then NETCore.Doklady.UniversalController.Open(IDDoklad)

                        If Me.chkPrint.Checked Then
                            'Tisknout fakturu
                            Dim tsk As Tisk_Faktura = New Tisk_Faktura(IDDoklad)
                            tsk.ShowDialog()
                        End If
                    End If
                ' Builds the slip the same way, attaches it to the IDDoklad picked in
                ' btnPridatDoDokladu, then recalculates, extends and recalculates again as in the
                ' invoice branch; printing uses the invoice print form.
                Case BasketFinisher.FinishAction.PridatDoDokladu

                    If cltIDs.Count = 0 Then
                        UI.MsgboxTranslated("Nejsou označeny žádné položky které by bylo možné zpracovat. Doklady nebyl vytvořen.", MsgBoxStyle.Information, Nothing, "")
                        Me.DialogResult = Windows.Forms.DialogResult.Cancel
                    Else
                        Dim IDVydejka As Integer = -1
                        Me.pgProgress.Value = 2
                        Me.lblProgressInfo.Text = "Vytváření výdejky..."
                        Windows.Forms.Application.DoEvents()
                        For Each Head As Integer In cltIDs
                            'Vytvořit výpdejku
                            If IDVydejka = -1 Then
                                IDVydejka = NETCore.Warehouse.Vydejka.CreateFromOrder(CurrentConnection.mdCurrent.GetCurrentSessionInfo, Head, Me.chkUpdatePrice.Checked)
                            Else
                                IDVydejka = NETCore.Warehouse.Vydejka.UpdateFromOrder(CurrentConnection.mdCurrent.GetCurrentSessionInfo, Head, IDVydejka, Me.chkUpdatePrice.Checked)
                            End If
                        Next

                        Me.pgProgress.Value = 3
                        Me.lblProgressInfo.Text = "Připojování do dokladu..."
                        Windows.Forms.Application.DoEvents()
                        NETCore.Warehouse.Vydejka.VydejkaDoDokladu(IDDoklad, IDVydejka)

                        Me.pgProgress.Value = 4
                        Me.lblProgressInfo.Text = "Přepočet dokladu..."
                        Windows.Forms.Application.DoEvents()
                        NETCore.Doklady.Vydane.Doklad.PrepocetDokladu(IDDoklad)

                        NETCore.Doklady.Vydane.AutomatedItems.PridatAutomatickePolozky(IDDoklad, frmAddService.DocumentType.Doklad)

                        Me.pgProgress.Value = 5
                        Me.lblProgressInfo.Text = "Zpracování vázaných položek..."
                        Windows.Forms.Application.DoEvents()
                        NETCore.Doklady.Vydane.Polozka.AddChainedItems(CurrentConnection.mdCurrent.GetCurrentSessionInfo, IDDoklad)

                        If Me.chkNezbozoveKarty.Checked Then NETCore.Doklady.Vydane.Doklad.AddServiceItemDialog(IDDoklad, frmAddService.DocumentType.Doklad)

                        NETCore.Doklady.Vydane.Doklad.PrepocetDokladu(IDDoklad)

                        If Me.chkOpen.Checked Then NETCore.Doklady.UniversalController.Open(IDDoklad)

                        If Me.chkPrint.Checked Then
                            'Tisknout fakturu
                            Dim tsk As Tisk_Faktura = New Tisk_Faktura(IDDoklad)
                            tsk.ShowDialog()
                        End If
                    End If

            End Select

            ' Orders are committed only after the action branch finished; an exception in any
            ' earlier step jumps to Catch and skips this loop.
            For Each Head As Integer In cltIDs
                NETCore.Objednavky.Odberatele.Objednavka.CommitOrderCreated(Head)
            Next
            Return True
        Catch ex As Exception
            ' Errors go to the shared handler and become False, so the calling button leaves
            ' DialogResult unchanged.
            NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
            Return False
        Finally
            Me.pgProgress.Value = 6
            Me.lblProgressInfo.Text = "Dokončeno."
            Windows.Forms.Application.DoEvents()

        End Try

    End Function

    Private Sub FrmVydejObjednavekInfo_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

    End Sub

    ''' <summary>
    ''' The branch combo is active only when IsZasilkovna accepts the chosen transport. For any
    ''' other transport it is reset to its first entry and disabled, so ZpracovatZakaznika writes
    ''' that entry's value as the branch.
    ''' </summary>
    Private Sub CboDoprava_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CboDoprava.ValueChanged
        If NETCore.Dopravy.Doprava.IsZasilkovna(CboDoprava.SelectedItem.DataValue) Then
            Me.cboZasilkovnaBranch.Enabled = True
        Else
            If Me.cboZasilkovnaBranch.Items.Count > 0 Then Me.cboZasilkovnaBranch.SelectedItem = Me.cboZasilkovnaBranch.Items(0)
            Me.cboZasilkovnaBranch.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Every close path, whether Cancel, a refusal or finished processing, passes here, so the row
    ''' locks on the lines are released when the dialog goes away.
    ''' </summary>
    Private Sub FrmVydejObjednavekInfo_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        iItems.UnlockItems()
    End Sub

End Class
