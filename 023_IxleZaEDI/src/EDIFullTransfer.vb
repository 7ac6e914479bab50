' Builds one stock order from the given products, sends it to a supplier's EDI web service, and
' books the resulting delivery notes as received, stocked documents. Progress is reported on the
' form's own labels and progress bar. The run starts as soon as the form is shown, and NButton2
' repeats it. SendFULLEDIRequest drives the steps in order: GetItemsToOrder builds the order
' lines, the service turns the order into delivery notes, and CreateDeliveryNote books each
' downloaded note. AddLog reports each step, and its finish types decide whether the form closes
' with OK or stays open with the options panel visible.
Imports InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem
Imports InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest
Imports InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.SupplierOrder3
Imports InterfaceDefinition.WSExchange.WSExchangeOrders
Imports Core.NETCore
Imports InterfaceDefinition.RALMETECInformation
Imports Core.Shared
Imports InterfaceDefinition.ClassesWS
Imports InterfaceDefinition

Public Class EDIFullTransfer
    ''' <summary>
    ''' _default adds a timestamped line and sets progress to the given value. The three finish
    ''' values end a run, and only _FinishOK closes the form.
    ''' </summary>
    Private Enum LogItemType
        _default = -1
        _FinishOK = 0
        _FinishWarning = 1
        _FinishError = 2
    End Enum

    ''' <summary>
    ''' Stays -1 until the constructor sets it. It selects the EDI login, region, VAT status and
    ''' exchange rate, and it is the partner on every created document.
    ''' </summary>
    Private IDDodavatel As Integer = -1
    ''' <summary>
    ''' Holds the caller's list by reference, so clearing it on FormClosing also empties the
    ''' caller's list.
    ''' </summary>
    Private iProducts As List(Of Core.NETCore.EDI.FullEDIProduct)
    Public Sub New(ByVal Products As List(Of Core.NETCore.EDI.FullEDIProduct), ByVal IDDodavatel As Integer)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        iProducts = Products
        Me.IDDodavatel = IDDodavatel
        ' Resets the log controls before the form is first shown.
        ClearLog()
    End Sub

    ''' <summary>
    ''' Maps each product to one order line, in product order. The group code is used as both the
    ''' department key and the supplier number, and the group brand as both the job key and the
    ''' supplier mark. Quantity comes from the product, and the step is fixed at -1. If a lookup
    ''' throws, the error handler is called and the lines built so far are returned, so the order
    ''' may hold only some of the products.
    ''' </summary>
    Private Function GetItemsToOrder() As List(Of OrderRequestItem)
        Dim Items As New List(Of OrderRequestItem)

        Try
            For Each Product As Core.NETCore.EDI.FullEDIProduct In iProducts
                Dim insertandorder As Boolean = False
                Dim SupplierDepartmentestimationkey As String = ""
                Dim SupplierJobestimationkey As String = ""

                ' Both values are looked up by the product's group id, once per product.
                Dim KodSkupiny As String = Produkty.Skupina.KodSkupiny(Product.IDSkupina)
                Dim GroupManufacturer As String = Produkty.Skupina.Znacka(Product.IDSkupina)

                SupplierDepartmentestimationkey = KodSkupiny
                SupplierJobestimationkey = GroupManufacturer
                ' vytvoření Collection položek objednávky
                Dim Step1 As Integer = -1
                Dim Quantity As Double = Product.Qty
                Dim Date1 As String = ""

                Dim itemsteplinkey As String = ""
                Dim itemmanufacturer As String = ""

                Dim SuppliernoforItem As String = KodSkupiny
                Dim SuppliermarkforItem As String = GroupManufacturer
                Dim Discount As Double = 0

                ' Arguments are positional: step, the two keys, quantity, an empty date, an empty
                ' manufacturer and step link, then the supplier number and mark.
                Dim Oritem As New InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem(Step1, SupplierDepartmentestimationkey, SupplierJobestimationkey, _
                                                                                                      Quantity, Date1, itemmanufacturer, itemsteplinkey, SuppliernoforItem, SuppliermarkforItem)
                Items.Add(Oritem)
            Next
        Catch ex As Exception
            ' The exception is not rethrown. The caller still sends whatever Items holds.
            UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

        Return Items
    End Function

    ''' <summary>
    ''' Runs the whole sequence again, including a fresh log and a new order.
    ''' </summary>
    Private Sub NButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NButton2.Click
        SendFULLEDIRequest()
    End Sub

    ''' <summary>
    ''' Order of steps: connect, insert one order, turn its supplier orders into delivery notes,
    ''' download them, then book each as a received note. Each step's result gates the next, and the
    ''' client is closed (aborted when faulted) in Finally on every exit path.
    ''' </summary>
    Private Sub SendFULLEDIRequest()
        ' Clears the previous run's log so each attempt starts empty.
        ClearLog()
        Dim WS As Web2WS.Web2WSClient = Nothing

        Dim Orders As New System.Collections.Generic.List(Of Integer)
        ' Progress values are fixed per step: 10 and 20 for connecting, 30 for the order, 40 to 60
        ' for delivery notes, 80 to 90 for booking, and 100 at any finish.
        AddLog("Příprava spojení s webovou službou...", 10, LogItemType._default)
        Try
            ' Gives the service URL and the Login/Pass pair that every service call below repeats.
            Dim login As Core.NETCore.Partneri.Dodavatel.Dodavatel.EDILoginData = Core.NETCore.Partneri.Dodavatel.Dodavatel.EDIGetLoginData(IDDodavatel)
            ' Vytvoření instance webové služby
            WS = New IxleZa.EDI.Web2WS.Web2WSClient()

            If login.URL.ToString.ToLower.StartsWith("https") Then
                ' nastavení spojení
                Dim binding As System.ServiceModel.BasicHttpBinding = CType(WS.Endpoint.Binding, System.ServiceModel.BasicHttpBinding)
                ' na https = s certifikatem
                binding.Security.Mode = System.ServiceModel.BasicHttpSecurityMode.Transport

                ' vytvoření spojení
                WS.Endpoint.Binding = binding
            End If

            WS.Endpoint.Address = New System.ServiceModel.EndpointAddress(String.Concat(login.URL, "/web2ws.svc"))

            ' Timeouts and address are set before Open, because WCF ignores binding changes once
            ' the channel is open.
            WS.Endpoint.Binding.SendTimeout = TimeSpan.FromSeconds(150)
            WS.Endpoint.Binding.ReceiveTimeout = TimeSpan.FromSeconds(300)
            WS.Open()
            ' The returned version is not used. Any exception from this first call ends the run in
            ' the Catch block as a connection error.
            WS.ServiceVersion()

            AddLog("Příprava spojení s webovou službou...OK", 20, LogItemType._default)

            AddLog("Odesílání objednávek...", 20, LogItemType._default)

            ' One order carries every product and is labelled with the current time.
            Dim NewOneOrder As New OrderRequest("Ixleza.EDI-Objednavka", "skupina", Now.ToString)
            NewOneOrder.Items = Me.GetItemsToOrder()
            Dim OrderCreatedStatus As InterfaceDefinition.ClassesWS.wsExchangeOrderRequestResponse3 = WS.InsertOrder3(login.Login, login.Pass, "FULL AUTO TRANSFER", InterfaceDefinition.Enums.DruhObjednavky.Sklad_CRATE, NewOneOrder, False, True)

            AddLog("Odesílání objednávek...OK", 30, LogItemType._default)
            If OrderCreatedStatus.Status.Status = wsReponseStatus.OK Then
                ' získání id vytvořených objednávek
                For Each sord As SupplierOrder3 In OrderCreatedStatus.Value.SupplierOrders
                    ' Only positive ids count as created supplier orders. If none remain, the run
                    ' ends with the warning at the outer Else.
                    If sord.SupplierOrderID > 0 Then Orders.Add(sord.SupplierOrderID)
                Next
            End If
            If Orders.Count > 0 Then
                AddLog("Vytváření dodacích listů v systému dodavatele...", 40, LogItemType._default)

                Dim DeliveryNotes As New List(Of Integer)
                ' The response value is the list of delivery-note ids created from these orders.
                Dim ConversionStatus As InterfaceDefinition.ClassesWS.wsExchangeOrdersToDeliveryNotesRequestResponse = WS.OrdersToDeliveryNotes(login.Login, login.Pass, Orders)
                If ConversionStatus.Status.Status = wsReponseStatus.OK Then
                    DeliveryNotes = ConversionStatus.Value
                    AddLog("Vytváření dodacích listů v systému dodavatele...OK", 50, LogItemType._default)
                Else
                    ' A failed conversion ends the run as an error. Finally still closes the
                    ' client.
                    AddLog(String.Concat(ConversionStatus.Status.Status.ToString, " (", ConversionStatus.Status.ErrText, ")"), 50, LogItemType._FinishError)
                    Exit Sub
                End If
                If DeliveryNotes.Count > 0 Then
                    ' Only the first id is inspected: a value below 1 means no note was created,
                    ' and the run stops with a warning.
                    If DeliveryNotes(0) < 1 Then
                        AddLog("EDI FULL TRANSPORT FINISHED WITH RESULT: ANY DELIVERY NOTE CREATED", 100, LogItemType._FinishWarning)
                        Exit Sub
                    End If

                    AddLog("Import dodacích listů ze systému dodavatele...", 60, LogItemType._default)
                    Dim newDeliveryNotes As New RALMETECInformation.DeliveryNoteList

                    ' The export is filtered by the ids returned above, after converting each
                    ' DeliveryNoteID with CInt, so only notes from this run are booked.
                    Dim jobdata As InterfaceDefinition.ClassesWS.wsExportDeliveryNotesResponse = WS.ExportDeliveryNotes(login.Login, login.Pass, Now, Now)
                    If jobdata.Status.Status = wsReponseStatus.OK Then
                        For Each dn As RALMETECInformation.DeliveryNote In jobdata.Value
                            If DeliveryNotes.Contains(CInt(dn.DeliveryNoteID)) Then newDeliveryNotes.Add(dn)
                        Next
                    Else
                        ' Goes to the Catch block, which reports it as an error at 100%.
                        Throw New Exception("Nelza načíst dodací listy pomocí EDI")
                    End If
                    AddLog("Import dodacích listů ze systému dodavatele...OK", 60, LogItemType._default)
                    AddLog("Vytvoření přijatých dodacích listů v systému...", 80, LogItemType._default)
                    For Each delvnote As Global.InterfaceDefinition.RALMETECInformation.DeliveryNote In newDeliveryNotes
                        ' True asks CreateDeliveryNote to stock and lock each note after its items
                        ' are created.
                        Me.CreateDeliveryNote(delvnote, True)
                    Next
                    AddLog("Vytvoření přijatých dodacích listů v systému...OK", 90, LogItemType._default)
                    ' _FinishOK closes the form with DialogResult OK. The Finally block still
                    ' closes the client afterwards.
                    AddLog("EDI FULL TRANSPORT FINISHED WITH RESULT:OK", 100, LogItemType._FinishOK)
                Else
                    AddLog("V systému dodavatele nebyl vytvořen žádný dodací list. Buď položka nebyla v systému dodavatele nalezena nebo neni skladem.", 100, LogItemType._FinishWarning)
                End If
            Else
                AddLog("V systému dodavatele nebyla vytvořena žádná objednávka. Buď položka nebyla v systému dodavatele nalezena nebo neni skladem.", 100, LogItemType._FinishWarning)
            End If
        Catch ex As Exception
            ' Any exception from any step, including one from CreateDeliveryNote, ends here and
            ' leaves the form open with the options panel.
            AddLog(String.Concat("EDI FULL TRANSPORT ERROR: ", ex.Message.ToString, ControlChars.NewLine), 100, LogItemType._FinishError)
        Finally
            If WS IsNot Nothing Then
                ' A faulted WCF channel throws on Close, so it is aborted instead.
                If WS.State = System.ServiceModel.CommunicationState.Faulted Then WS.Abort() Else WS.Close()
            End If
        End Try


    End Sub
    ''' <summary>
    ''' Vytvoření přijatého dodavacího listu v systému
    ''' </summary>
    Private Sub CreateDeliveryNote(ByVal DeliveryNote As DeliveryNote, ByVal PrijmoutNaSklad As Boolean)
        Dim _Default As Boolean = True
        Dim MinicrossUse As Boolean = False
        Dim UDPH, UDPHSK As Boolean
        UDPH = False : UDPHSK = False

        Dim ZobrazitDPH As Boolean = False

        ' Suppliers outside the CR region set UDPHSK when they are VAT payers. The flag is passed
        ' to the document header and to every item.
        If Core.NETCore.Partneri.Partner.Region(IDDodavatel).IDRegion <> Core.NETCore.WorldRegions.Region.Regions.CR Then
            ZobrazitDPH = True
            If Core.NETCore.Partneri.Partner.PlatceDPH(IDDodavatel) Then UDPHSK = True
        End If

        Dim codesup As String = ""
        Dim ciscis As Double = 0
        Dim cenabezdph, cenaSDPH As Double
        Dim iditem As Integer = 1

        Dim IDDoklad As Integer

        'zjistění zda doklad již neexistuje
        If Core.NETCore.Doklady.Prijate.Doklad.Exist(Core.NETCore.Doklady.Vydane.Enums.Druhy.Dodaci_list, IDDodavatel, DeliveryNote.Number) Then
            ' A note already booked for this supplier with the same number is logged and skipped,
            ' and nothing is created. The caller's loop continues with the next note.
            AddLog("Nepodařilo se vytvořit nový doklad v systému!", 95, LogItemType._default)
            AddLog("--------------------------------------------------------------------------------------------------------------------------------", 95, LogItemType._default)
            Exit Sub
        End If
        Dim CurrRate As Core.Shared.WorldRegions.ExchangeRates.ExchnageRate
        ' The supplier currency comes from the note's ISO code. An unknown code (-1) falls back to
        ' the local currency, which also sets the header's foreign-currency flag to False.
        Dim vIDMena As Integer = Core.NETCore.WorldRegions.Currency.Currency.ID
        Dim SupplierIDMena As Integer = Core.NETCore.WorldRegions.Currency.GetCurrencyByISO(DeliveryNote.CurrencyOfPayment)
        If SupplierIDMena = -1 Then SupplierIDMena = vIDMena
        ' The rate is fetched for sales use for this supplier and currency. Its buy rate is used
        ' for both rate arguments of the header and for every item.
        CurrRate = Core.Shared.WorldRegions.ExchangeRates.GetExchnageRate2(Core.Shared.WorldRegions.ExchangeRates.UsingTypes.Sales, SupplierIDMena, IDDodavatel)
        'Vytvoření Hlavičky dodacího listu
        IDDoklad = Core.NETCore.Doklady.Prijate.Doklad.Create(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, Core.NETCore.Doklady.Vydane.Enums.Druhy.Dodaci_list, IDDodavatel, Core.NETCore.Partneri.Partner.IDProstrednik(IDDodavatel), Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko, DeliveryNote.Number, DeliveryNote.DateCreated, DeliveryNote.DateCreated, DeliveryNote.DateCreated, DeliveryNote.DateCreated, CBool(IIf(vIDMena <> SupplierIDMena, True, False)), UDPHSK, False, DeliveryNote.DateCreated.Year, DeliveryNote.DateCreated.Month, SupplierIDMena, CurrRate.exRateBuy, CurrRate.exRateBuy)

        Dim cenaS As Double
        Dim cena, nazev As String
        Dim emsmessages As String = ""
        Dim IDSkupiny, IDPreklad As Integer
        Dim idminicross As Integer
        Dim Qty As Double
        Dim Disc As Double

        ' A 1-based item counter that feeds the main form's progress bar.
        Dim cnt As Integer = 1

        ' Projamae položky dokladu
        For Each itm As DeliveryNoteItem In DeliveryNote.Items.Values
            Core.NETCore.UserInterface.MainForm.GetNew().RaiseProgress(CInt(DeliveryNote.Count), cnt, "Probíhá import položky dokladu ...")
            'extrahování JobCardID 
            codesup = itm.GroupKey
            Qty = itm.Quantity
            IDSkupiny = -1
            If MinicrossUse = False Then
                ' Looks up the group by supplier group code and mark. It returns -1 when nothing
                ' is found.
                IDSkupiny = Produkty.Skupina.GetID(codesup, itm.Mark, False)
            ElseIf MinicrossUse = _Default Then
                'extrahování IDSkupiny z převodníku Minicross 
                Dim itemm As Core.NETCore.Prevodniky.Minicross.MinicrossItem = Core.NETCore.Prevodniky.Minicross.FindItem(codesup, IDDodavatel, itm.Mark, "", False)
                IDSkupiny = itemm.IDSkupina
            End If
            ' The internal-code fallback applies only when no group was found, the product key
            ' differs from the group key, and the supplier is set to use internal codes.
            If IDSkupiny = -1 And itm.ProductKey <> itm.GroupKey And Core.NETCore.Partneri.Dodavatel.Dodavatel.EDIUseSupplierInternalCode(IDDodavatel) Then IDSkupiny = Produkty.Skupina.GetIDInternalCode(itm.ProductKey)
            ' An unmatched item is still created below, with group id "-1".
            AddLog(CStr(String.Concat("Import položky : ", codesup) & IIf(IDSkupiny = -1, " Položka nenalezena v převodníku MiniCROSS", "")), 95, LogItemType._default)

            'Čistění ceny dodavatele o slevu
            If itm.UnitPriceAfterDiscount = 0 And Not CDbl(itm.TotalPriceAfterDiscount) = 0 And Not itm.Quantity = 0 Then
                itm.UnitPriceAfterDiscount = CDbl(itm.TotalPriceAfterDiscount) / itm.Quantity
                itm.UnitPriceAfterDiscountWithVAT = itm.TotalPriceAfterDiscountWithVAT / itm.Quantity
            End If

            'Čistění ceny dodavatele o slevu
            If CDbl(itm.TotalPriceAfterDiscount) = 0 And Not itm.UnitPriceAfterDiscount = 0 And Not itm.Quantity = 0 Then
                itm.TotalPriceAfterDiscount = CDec(itm.UnitPriceAfterDiscount * itm.Quantity)
                itm.TotalPriceAfterDiscountWithVAT = itm.UnitPriceAfterDiscountWithVAT * itm.Quantity
            End If


            ' The first price passed on is the unit price after discount. The second is the line
            ' total after discount without VAT, not a VAT-inclusive price.
            cenabezdph = itm.UnitPriceAfterDiscount
            cenaSDPH = CDbl(itm.TotalPriceAfterDiscount)

            ' A negative quantity forces both prices negative whatever sign the supplier sent. For
            ' example, quantity -2 with unit price 30 gives -30 and the negated total.
            If Qty < 0 Then
                cenabezdph = Math.Abs(cenabezdph) * -1
                cenaSDPH = Math.Abs(cenaSDPH) * -1
            End If

            ' The group id is passed as text, and the item uses the same VAT flag and buy rate as
            ' the header.
            Core.NETCore.Doklady.Prijate.Doklad.CreateItem(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, IDDoklad, Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.Skupiny, UDPHSK, CurrRate.exRateBuy, Qty, CStr(IDSkupiny), codesup, itm.Text, itm.Mark, cenabezdph, cenaSDPH, 0.0, 0.0, 0.0, "", True)

            cnt = cnt + 1
        Next

        AddLog("--------------------------------------------------------------------------------------------------------------------------------" & ControlChars.NewLine, 95, LogItemType._default)
        ' Totals are recalculated once, after all items exist.
        Core.NETCore.Doklady.Prijate.Doklad.PrepocetCastek(IDDoklad)
        ' pokud se má na skladu přijmout
        If PrijmoutNaSklad = True Then
            ' Stocks the document into the session's warehouse and centre, then recalculates the
            ' totals again and fully locks the document.
            Core.NETCore.Doklady.Prijate.Doklad.NaskladnitDoklad(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, IDDoklad, Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.Skupiny, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko, True, Core.NETCore.EDI.EDIAutomaterErrBehavior.OnEmptyProductReturnError, True, False)
            'nastavení statusu dokladu
            Core.NETCore.Doklady.Prijate.Doklad.PrepocetCastek(IDDoklad)
            Core.NETCore.Doklady.UniversalController.Obsah(IDDoklad, True) = Core.NETCore.Doklady.UniversalController.Obsah(IDDoklad, True)
            Core.NETCore.Doklady.UniversalController.StavObsahu(IDDoklad, True) = Core.NETCore.Doklady.UniversalController.StavObsahu(IDDoklad, True)
            Core.NETCore.Doklady.Prijate.Doklad.FullDocumentLock(IDDoklad)
        End If

    End Sub

    Private Sub EDIFullTransfer_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Because the list is shared, this also empties the caller's product list.
        If iProducts IsNot Nothing Then iProducts.Clear()
    End Sub
    ''' <summary>
    ''' Hides the options panel so it appears only after an error or warning finish.
    ''' </summary>
    Private Sub ClearLog()
        lblText.Text = ""
        PG1.Value = 0
        lblInfo.Text = ""
        pnOptions.Visible = False
    End Sub
    ''' <summary>
    ''' Default lines go at the top with a timestamp, so the newest entry shows first. DoEvents
    ''' repaints the form, because the whole run is synchronous on the UI thread.
    ''' </summary>
    Private Sub AddLog(ByVal Text As String, ByVal ProgressPercent As Integer, ByVal Type As LogItemType)
        Select Case Type
            Case LogItemType._default

                lblText.Text = String.Concat(Format(Now, "dd.MM.yyyy HH:mm:ss"), " ", Text, ControlChars.NewLine, lblText.Text)

                lblInfo.Text = String.Concat(Text, "...")
                PG1.Maximum = 100
                PG1.Value = ProgressPercent
                PG1.FillAppearance.BackColor = Color.DodgerBlue
                PG1.Appearance.BorderColor = Color.DodgerBlue
                lblText.Appearance.ForeColor = Color.DimGray
                Application.DoEvents()
            Case LogItemType._FinishOK
                lblInfo.Text = "Hotovo."

                lblText.Text = String.Concat(Format(Now, "dd.MM.yyyy HH:mm:ss"), " ", Text, ControlChars.NewLine, lblText.Text)

                PG1.Maximum = 100
                PG1.Value = 100
                lblText.Appearance.ForeColor = Color.DimGray
                Application.DoEvents()
                ' Closing the form happens inside SendFULLEDIRequest, before its Finally block
                ' closes the client.
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            Case LogItemType._FinishError
                lblInfo.Text = "Hotovo."
                ' Error and warning finishes replace the whole log with just the final message.
                lblText.Text = Text
                PG1.Maximum = 100
                PG1.Value = 100
                PG1.FillAppearance.BackColor = Color.Crimson
                PG1.Appearance.BorderColor = Color.Crimson
                lblText.Appearance.ForeColor = Color.Crimson
                Application.DoEvents()
                ' The options panel lets the user close the form after a run that did not finish
                ' OK.
                pnOptions.Visible = True
            Case LogItemType._FinishWarning
                lblInfo.Text = "Hotovo."
                lblText.Text = Text
                PG1.Maximum = 100
                PG1.Value = 100
                PG1.FillAppearance.BackColor = Color.DarkOrange
                PG1.Appearance.BorderColor = Color.DarkOrange
                lblText.Appearance.ForeColor = Color.DarkOrange
                Application.DoEvents()
                pnOptions.Visible = True
        End Select
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Closing by hand returns Cancel, so only a completed run returns OK.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub EDIFullTransfer_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' The run starts as soon as the form is displayed, with no user action needed.
        SendFULLEDIRequest()
    End Sub

End Class
