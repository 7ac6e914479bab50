' Pulls supplier documents over EDI for the supplier given to EDIAutomater's constructor and books
' them as received documents. ImportDeliveryNotes and ImportInvoices choose a route from the
' supplier's web-service type. The Motoprofil, Polcar and ACI fetchers turn each service's own
' format into DeliveryNote or Invoice lists per branch, while branch logins go through the Web2WS
' client. Each document then passes through CreateDeliveryNote, CreateInvoice or
' CreateInvoiceAsDeliveryNote, which skip numbers already booked, map items, create header and
' items, recalculate and, with iAutoCommit, stock and lock the result. ImportFromOrders instead
' turns the supplier's open sent orders into one delivery note per branch, and every step appends
' to one shared protocol and error flag.
Imports Core.NETCore.Doklady.Vydane
Imports Core.NETCore.Doklady
Imports Core.NETCore.EDI
Imports System.Xml

Partial Public Class PCL
    ''' <summary>
    ''' An instance is bound to one supplier and one configuration for its whole life. Every public
    ''' import method appends to the same Protocol text and may set HasError, and no method here
    ''' clears either one. A caller that wants a separate log and error result per pass therefore
    ''' creates a new instance for each pass, as EDIAutomatedImport does.
    ''' </summary>
    Public Class EDIAutomater

        ''' <summary>
        ''' Run log for this instance, written in Czech, one line per step. Methods only ever append
        ''' to it with &amp;=, so it grows across every call made on the instance, and it is exposed
        ''' read-only through Protocol.
        ''' </summary>
        Private iProtocol As String = ""
        ''' <summary>
        ''' Set to True by the failure paths: caught exceptions in the fetchers and Web2WS imports,
        ''' and refusals under ReceiveNothing. Nothing sets it back to False, so it answers whether
        ''' anything failed since construction, not just in the last call.
        ''' </summary>
        Private iHasError As Boolean = False
        ''' <summary>
        ''' Supplier partner ID. It is -1 only until the constructor stores the caller's value.
        ''' Every lookup of EDI settings, region, currency, exchange rate and existing documents
        ''' keys on it.
        ''' </summary>
        Private iIDPartner As Integer = -1
        ''' <summary>
        ''' Replaced by the constructor with the caller's configuration. Options such as iDaysBack,
        ''' IDStredisko, ImportBaseIDSklad, ImportNegative, iAutoCommit and the filters are read
        ''' from it while each import runs, not copied at construction.
        ''' </summary>
        Private iConfiguration As New EDIAutomaterConfiguration

        Public ReadOnly Property Configuration As EDIAutomaterConfiguration
            Get
                Return iConfiguration
            End Get
        End Property

        Public ReadOnly Property HasError As Boolean
            Get
                Return iHasError
            End Get
        End Property

        ''' <summary>
        ''' Read after a run. EDIAutomatedImport stores this text as a private event once the pass
        ''' has finished.
        ''' </summary>
        Public ReadOnly Property Protocol As String
            Get
                Return iProtocol
            End Get
        End Property

        ''' <summary>
        ''' No check happens here. A supplier without EDI shows up later, when ImportDeliveryNotes
        ''' or ImportInvoices asks EDIAvailability and logs a line instead of importing.
        ''' ImportFromOrders does not ask at all.
        ''' </summary>
        Public Sub New(ByVal IDPartner As Integer, ByVal Configuration As EDIAutomaterConfiguration)
            iIDPartner = IDPartner
            iConfiguration = Configuration
        End Sub

        Dim _mi As Core.NETCore.Prevodniky.Minicross.MinicrossItem
#Region " DODACI LISTY "

        ''' <summary>
        ''' ImportFromOrders declares its own local mi, so that method reads its MiniCross entry
        ''' from the local and not through this property.
        ''' </summary>
        Private Property mi As Core.NETCore.Prevodniky.Minicross.MinicrossItem
            Get
                Return _mi
            End Get
            Set(ByVal value As Core.NETCore.Prevodniky.Minicross.MinicrossItem)
                _mi = value
            End Set
        End Property


        ''' <summary>
        ''' Entry point for the delivery-note pass. The supplier's web-service type picks the route.
        ''' EdiWSTypes.Polcar and EdiWSTypes.Motoprofil are fetched per branch through their own
        ''' fetchers. EdiWSTypes.GALLENEX only logs a line. EdiWSTypes.None uses per-branch Web2WS
        ''' logins. A supplier without EDIAvailability gets only a log line, and HasError stays
        ''' False.
        ''' </summary>
        Public Sub ImportDeliveryNotes()
            ' EDIAvailability gates the whole pass. When it is False, only the closing Else line
            ' is logged, nothing is fetched and HasError is left unchanged.
            If Core.NETCore.Partneri.Dodavatel.Dodavatel.EDIAvailability(iIDPartner) Then
                iProtocol &= vbNewLine
                iProtocol &= "---------------------------------------------------------------------" & vbNewLine
                ' The header shows the window from iDaysBack days ago to today. With iDaysBack 3,
                ' a run on the 10th of a month prints the 7th to the 10th.
                iProtocol &= "EDI - DODACÍ LIST (" & Core.NETCore.Partneri.Partner.Nazev(iIDPartner) & ") za období " & Format(Now.AddDays(Me.Configuration.iDaysBack * -1), "dd.MM.yyyy") & " - " & Format(Now, "dd.MM.yyyy") & vbNewLine
                iProtocol &= "---------------------------------------------------------------------" & vbNewLine
                ' The outer Select only decides which loop runs. Inside the branch loop
                ' EDISupplierWSType is asked again to pick the fetcher for each branch.
                Select Case Core.NETCore.Partneri.Dodavatel.Dodavatel.EDISupplierWSType(iIDPartner)
                    Case EDIOnline.EdiWSTypes.Polcar, EDIOnline.EdiWSTypes.Motoprofil
                        For Each iIDSTr In Core.NETCore.Strediska.UI.BranchList
                            ' A positive IDStredisko narrows the run to that one branch, while 0
                            ' or less keeps every branch. For example, IDStredisko 4 skips every
                            ' branch except 4.
                            If iConfiguration.IDStredisko > 0 And iIDSTr <> iConfiguration.IDStredisko Then
                                Continue For
                            End If

                            iProtocol &= "Stažení dodacích listů pomocí webové služby pro středisko: " & Core.NETCore.Strediska.Stredisko.Nazev(iIDSTr, True) & vbNewLine
                            'načtení finálního skladu pro středisko, pokud není skald pro import nastaven

                            Dim Csi As New Core.CurrentConnection.CurrentSessionInfo(-1, -1)
                            ' A configured ImportBaseIDSklad is used for every branch. Otherwise
                            ' the branch's main warehouse from IDHlavniSkladStrediska is taken.
                            ' The Csi built here is the session and target warehouse for every
                            ' document of this branch.
                            If iConfiguration.ImportBaseIDSklad > 0 Then
                                Csi = New Core.CurrentConnection.CurrentSessionInfo(iIDSTr, iConfiguration.ImportBaseIDSklad)
                            Else
                                Csi = New Core.CurrentConnection.CurrentSessionInfo(iIDSTr, Core.NETCore.Warehouse.Sklady.IDHlavniSkladStrediska(iIDSTr))
                            End If

                            Dim Response As InterfaceDefinition.ClassesWS.wsExportDeliveryNotesResponse = Nothing
                            ' The outer Case admits only Motoprofil and Polcar, so one of these
                            ' two fetchers is expected to fill Response.
                            If Core.NETCore.Partneri.Dodavatel.Dodavatel.EDISupplierWSType(iIDPartner) = EDIOnline.EdiWSTypes.Motoprofil Then
                                Response = GetDeliveryNotes_MOTOPROFIL(iIDSTr)
                            ElseIf Core.NETCore.Partneri.Dodavatel.Dodavatel.EDISupplierWSType(iIDPartner) = EDIOnline.EdiWSTypes.Polcar Then
                                Response = GetDeliveryNotes_Polcar(iIDSTr)
                            End If

                            ' FAILED has no Case here, so for a failed fetch the protocol only
                            ' holds what the fetcher itself logged, such as the Polcar range or
                            ' login messages or a caught exception.
                            Select Case Response.Status.Status
                                Case InterfaceDefinition.ClassesWS.wsReponseStatus.SUCCESS
                                    ' An empty but successful list only logs that nothing was
                                    ' available for this branch.
                                    If Response.Value.Count > 0 Then
                                        For Each Faktura As InterfaceDefinition.RALMETECInformation.DeliveryNote In Response.Value
                                            With Faktura
                                                ' Value is the sum of line totals that the fetcher
                                                ' computed. A negative sum is imported only with
                                                ' ImportNegative, and a sum of exactly zero counts
                                                ' as non-negative and is always imported.
                                                If Faktura.Value < 0 Then
                                                    If Me.Configuration.ImportNegative Then
                                                        CreateDeliveryNote(Csi, Faktura)
                                                    End If
                                                Else
                                                    CreateDeliveryNote(Csi, Faktura)
                                                End If
                                            End With
                                        Next
                                    Else
                                        iProtocol &= "Pro středisko: " & Core.NETCore.Strediska.Stredisko.Nazev(iIDSTr, True) & " nejsou k dispozici žádné dodací listy ke stažení." & vbNewLine
                                    End If
                                ' Logs the ErrText carried by the fetcher's response.
                                Case 900
                                    iProtocol &= "CHYBA: Chyba při stažení dodacího listu pomocí webové služby (chyba:" & Response.Status.ErrText & ")" & vbNewLine
                                Case InterfaceDefinition.ClassesWS.wsReponseStatus.SERVICENOTCONFIGURED
                                    iProtocol &= "CHYBA: Pro středisko " & Core.NETCore.Strediska.Stredisko.Nazev(iIDSTr, True) & " služba není nakonfigurována." & vbNewLine
                            End Select

                            iProtocol &= "--------------------------------------------------------" & vbNewLine

                        Next
                    Case EDIOnline.EdiWSTypes.GALLENEX
                        iProtocol &= "INFO: Tato služba není v současné době podporována tímto dodavatelem." & vbNewLine

                    Case EDIOnline.EdiWSTypes.None
                        ' The login-based route needs logins per branch. Without
                        ' EDIUseStrediskoLogin, the Return leaves the whole pass after one log
                        ' line, and HasError is not set.
                        If Not Core.NETCore.Partneri.Dodavatel.Dodavatel.EDIUseStrediskoLogin(iIDPartner) Then
                            iProtocol &= "Pro tohoto dodavatele není dostupná konfigurace pro EDI v závislosti na středisku. Pro plně automatický import musí být přihlášení nastaveno na úrovni střediska." & vbNewLine
                            Return
                        End If

                        ' Each entry carries the branch, the service URL and the credentials that
                        ' the overload below uses for that branch.
                        Dim list = Core.NETCore.Partneri.Dodavatel.Dodavatel.EDILoginList(iIDPartner)
                        For Each Login In list
                            'pokud je zadán konkrétní filtr tak pokračujem až po středisko ve filtru
                            If iConfiguration.IDStredisko > 0 And iConfiguration.IDStredisko <> Login.IDStredisko Then
                                Continue For
                            End If
                            'načtení finálního skladu pro středisko, pokud není skald pro import nastaven

                            Dim Csi As New Core.CurrentConnection.CurrentSessionInfo(-1, -1)
                            If iConfiguration.ImportBaseIDSklad > 0 Then
                                Csi = New Core.CurrentConnection.CurrentSessionInfo(Login.IDStredisko, iConfiguration.ImportBaseIDSklad)
                            Else
                                Csi = New Core.CurrentConnection.CurrentSessionInfo(Login.IDStredisko, Core.NETCore.Warehouse.Sklady.IDHlavniSkladStrediska(Login.IDStredisko))
                            End If

                            ' This route refuses a branch whose resolved warehouse ID is 0 or
                            ' negative, logs that the main warehouse is not set, and moves on to
                            ' the next login.
                            If Csi.IDSklad <= 0 Then
                                iProtocol &= "Pro středisko: " & Core.NETCore.Strediska.Stredisko.Nazev(Login.IDStredisko, True) & " není nastaven hlavní sklad. Import pro toto středisko nelze provést." & vbNewLine
                                Continue For
                            End If

                            iProtocol &= "Import dodacích listů ze systému dodavatele pro středisko: " & Core.NETCore.Strediska.Stredisko.Nazev(Login.IDStredisko, True) & vbNewLine
                            ' Errors inside the overload are caught there and only set HasError,
                            ' so one failing login does not stop the remaining logins.
                            ImportDeliveryNotes(Login, Csi)

                        Next
                End Select
            Else
                iProtocol &= "Pro tohoto dodavatele není dostupná žádná konfigurace pro EDI." & vbNewLine
            End If
        End Sub

        ''' <summary>
        ''' Fetches delivery notes for one branch login from its Web2WS endpoint and creates a
        ''' received document for each. Any exception is logged, sets HasError and ends this branch.
        ''' That includes a connection still failing on the fifth attempt and a non-SUCCESS
        ''' response. The client is closed (aborted when faulted) in Finally on every path.
        ''' </summary>
        Public Sub ImportDeliveryNotes(ByVal Login As Core.NETCore.Partneri.Dodavatel.Dodavatel.EDILoginData, ByVal CSI As Core.CurrentConnection.CurrentSessionInfo)
            iProtocol &= "Příprava spojení s webovou službou" & vbNewLine
            Dim WS As IxleZa.EDI.Web2WS.Web2WSClient = Nothing
            ' failCount is both the attempt number and the loop guard. Attempts run from 1 to 5,
            ' and the exception from the fifth attempt is rethrown to the outer Catch.
            Dim failCount As Integer
            Try
                'Vytvoření spojení s webovou službou
                failCount = 1
                ' Five failures cost four 15-second pauses, 60 seconds in all, before the error is
                ' logged. The retry messages read attempt 2 to 5 of 5, because failCount is raised
                ' before the message is built.
                Do While failCount <= 5
                    Try
                        ' A fresh client is built for every attempt. A failed one is aborted in
                        ' the Catch first, because a faulted WCF channel cannot be reopened.
                        WS = New IxleZa.EDI.Web2WS.Web2WSClient()
                        ' For https URLs the binding is switched to Transport security. The cast
                        ' assumes the client's default endpoint binding is a BasicHttpBinding.
                        If Login.URL.ToString.ToLower.StartsWith("https") Then
                            Dim basicBinding As ServiceModel.BasicHttpBinding = WS.Endpoint.Binding
                            basicBinding.Security.Mode = ServiceModel.BasicHttpSecurityMode.Transport
                            WS.Endpoint.Binding = basicBinding
                        End If
                        ' The service path /web2ws.svc is appended to Login.URL, so the stored URL
                        ' has to be the base address without that suffix.
                        WS.Endpoint.Address = New System.ServiceModel.EndpointAddress(Login.URL & "/web2ws.svc")
                        ' Timeouts are 2 minutes 30 seconds for sending and 5 minutes for
                        ' receiving. They are set on the binding before Open is called.
                        WS.Endpoint.Binding.SendTimeout = New System.TimeSpan(0, 2, 30)
                        WS.Endpoint.Binding.ReceiveTimeout = New System.TimeSpan(0, 5, 00)
                        WS.Open()
                        ' Any exception from Open or from this first ServiceVersion call counts as
                        ' a failed attempt. A connection is therefore accepted only after a real
                        ' call has succeeded, not merely after the channel opened.
                        WS.ServiceVersion()
                        iProtocol &= "Příprava spojení s webovou službou...OK" & vbNewLine
                        Exit Do
                    Catch ex As Exception
                        If failCount < 5 Then
                            failCount += 1
                            iProtocol &= "Příprava spojení s webovou službou...Neúspěšný pokus " & failCount & " z 5 - (prodleva opakování 15 sec.)" & vbNewLine
                            If WS IsNot Nothing Then WS.Abort()
                            Threading.Thread.Sleep(15 * 1000)
                        Else
                            ' Rethrows to the outer Catch, which logs the message, sets HasError
                            ' and hands the exception to the shared error handler.
                            Throw ex
                        End If
                    End Try
                Loop
                iProtocol &= "Import dodacích listů ze systému dodavatele..." & vbNewLine
                'import dodacích listů   
                Dim Response As InterfaceDefinition.ClassesWS.wsExportDeliveryNotesResponse = WS.ExportDeliveryNotes(Login.Login, Login.Pass, Now.AddDays(Me.Configuration.iDaysBack * -1), Now)
                ' The window runs from iDaysBack days before now to now, times of day kept. With
                ' iDaysBack 2 at 14:00 it starts two days ago at 14:00. Any status other than
                ' SUCCESS is thrown and handled like a connection failure.
                If Response.Status.Status = InterfaceDefinition.ClassesWS.wsReponseStatus.SUCCESS Then
                    iProtocol &= "Import dodacích listů ze systému dodavatele...OK (celkem:" & Response.Value.Count & ")" & vbNewLine
                    For Each DeliveryNote As InterfaceDefinition.RALMETECInformation.DeliveryNote In Response.Value
                        iProtocol &= ">>> Zahájen import dodacího listu:" & DeliveryNote.Number & " ********************************* " & vbNewLine

                        ' An empty FilteredBranch or FilteredWhs list disables that filter. A
                        ' non-empty list keeps only notes whose IDStredisko or IDSklad it
                        ' contains, and skipped notes are logged but not treated as errors.
                        If Me.Configuration.FilteredBranch.Count > 0 AndAlso Not Me.Configuration.FilteredBranch.Contains(DeliveryNote.IDStredisko) Then
                            iProtocol &= "INFO: Dodací list:" & DeliveryNote.Number & " vynechán pomocí filtru střediska ********************************* " & vbNewLine
                            Continue For
                        End If

                        If Me.Configuration.FilteredWhs.Count > 0 AndAlso Not Me.Configuration.FilteredWhs.Contains(DeliveryNote.IDSklad) Then
                            iProtocol &= "INFO: Dodací list:" & DeliveryNote.Number & " vynechán pomocí filtru skladu ********************************* " & vbNewLine
                            Continue For
                        End If

                        ' Negative totals need ImportNegative. Skipped negatives are logged but do
                        ' not set HasError.
                        If DeliveryNote.Value < 0 Then
                            If iConfiguration.ImportNegative Then
                                ' CreateDeliveryNote reports its own problems in the protocol. An
                                ' exception thrown from it lands in the outer Catch and ends this
                                ' login, so the remaining notes of the response are not imported.
                                CreateDeliveryNote(CSI, DeliveryNote)
                                iProtocol &= ">>> Dokončen import dodacího listu:" & DeliveryNote.Number & " ********************************* " & vbNewLine
                            Else
                                iProtocol &= ">>> Import import dodacího listu:" & DeliveryNote.Number & " byl vynechán (záporný dodací list) ********************************* " & vbNewLine
                            End If
                        Else
                            CreateDeliveryNote(CSI, DeliveryNote)
                            iProtocol &= ">>> Dokončen import dodacího listu:" & DeliveryNote.Number & " ********************************* " & vbNewLine
                        End If
                    Next
                Else
                    Throw New Exception("Nelze načíst dodací listy pomocí EDI (response=" & Response.Status.Status.ToString & ")")
                End If
            Catch ex As Exception
                iProtocol &= "EDI TASK TRANSPORT FINISHED WITH ERROR: " & ex.Message.ToString & vbNewLine
                iHasError = True
                Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Finally
                If WS IsNot Nothing Then
                    ' A faulted client is aborted rather than closed, since Close on a faulted WCF
                    ' channel throws. This runs on success and failure alike.
                    If WS.State = System.ServiceModel.CommunicationState.Faulted Then WS.Abort() Else WS.Close()
                End If
            End Try
        End Sub

        ''' <summary>
        ''' Books one DeliveryNote as a received document of kind 15 for the supplier, unless that
        ''' number is already booked. Each item is mapped to a product group, missing unit or total
        ''' prices are back-filled, and the supplier's percent charge is applied before the items
        ''' are created and the document recalculated. With iAutoCommit it is then stocked, locked
        ''' when that succeeds, and optionally reinvoiced to a customer. Every outcome is reported
        ''' through the protocol only.
        ''' </summary>
        Public Sub CreateDeliveryNote(ByVal CSI As Core.CurrentConnection.CurrentSessionInfo, ByVal DeliveryNote As InterfaceDefinition.RALMETECInformation.DeliveryNote)
            ' Constant True. Comparing ImportPolozekDleMiniCross with it below means the MiniCross
            ' lookup runs whenever MiniCross is enabled for the supplier.
            Dim ETT As Boolean = True 'EXCHANGE TO TRANSPORT MODE

            ' Duplicate guard: the same number for the same supplier under kind 15 turns the whole
            ' note into an INFO line. Reruns over overlapping date windows therefore skip notes
            ' booked earlier.
            If Not Core.NETCore.Doklady.Prijate.Doklad.Exist(15, iIDPartner, DeliveryNote.Number) Then
                iProtocol &= "Import dokumentu: " & DeliveryNote.Number & vbNewLine
                ' True unless EDIDontUseMinicross is set for the supplier. It decides whether
                ' items map through the MiniCross converter or by group key and mark.
                Dim ImportPolozekDleMiniCross As Boolean = IIf(Core.NETCore.Partneri.Dodavatel.Dodavatel.EDIDontUseMinicross(iIDPartner), False, True)

                Dim _JePlatceDPH As Boolean = False
                Dim _MenovyDoklad As Boolean = False
                ' Both flags stay False for partners in region 1. Outside region 1 the currency
                ' flag is set, and the VAT flag is set only when the partner is a VAT payer.
                If Core.NETCore.Partneri.Partner.Region(iIDPartner).IDRegion <> 1 Then
                    _MenovyDoklad = True
                    If Core.NETCore.Partneri.Partner.PlatceDPH(iIDPartner) Then
                        _JePlatceDPH = True
                    End If
                End If

                ' Document currency is the home currency, and the payment currency comes from the
                ' note's ISO code. An unknown code gives -1 and falls back to the home currency,
                ' which makes the foreign-currency flag passed to Create False.
                Dim IDMenaDoklad As Integer = Core.NETCore.WorldRegions.Currency.Currency.ID
                Dim IDMenaPlatby As Integer = Core.NETCore.WorldRegions.Currency.GetCurrencyByISO(DeliveryNote.CurrencyOfPayment)
                If IDMenaPlatby = -1 Then IDMenaPlatby = IDMenaDoklad
                ' Purchase-invoice rate of the payment currency for this supplier. Its exRateBuy
                ' is used for both rates of the header and for every item.
                Dim ER = Core.Shared.WorldRegions.ExchangeRates.GetExchnageRate2(Core.Shared.WorldRegions.ExchangeRates.UsingTypes.NakupFaktur, IDMenaPlatby, iIDPartner)

                ' The foreign-currency flag here is the currency comparison above. DateCreated
                ' fills all four header dates and the accounting year and month. The return value
                ' is the new header ID, where 0 or less means no header was created.
                Dim DadList As Integer = Core.NETCore.Doklady.Prijate.Doklad.Create(CSI, 15, iIDPartner, Core.NETCore.Partneri.Partner.IDProstrednik(iIDPartner), CSI.IDStredisko, _
                                                                                DeliveryNote.Number, DeliveryNote.DateCreated, DeliveryNote.DateCreated, DeliveryNote.DateCreated, DeliveryNote.DateCreated, _
                                                                                IIf(IDMenaDoklad <> IDMenaPlatby, True, False), _JePlatceDPH, False, DeliveryNote.DateCreated.Year, DeliveryNote.DateCreated.Month, _
                                                                                IDMenaPlatby, ER.exRateBuy, ER.exRateBuy)


                ' Items, stocking and reinvoicing run only when the header exists. Otherwise one
                ' error line is logged and HasError stays as it was.
                If DadList > 0 Then
                    Dim lSkupina As String = ""
                    Dim lCena, lCelkemPoSlevach, lQty As Double
                    lSkupina = ""
                    lQty = 0 : lCena = 0 : lCelkemPoSlevach = 0

                    Dim Poradi As Integer = 1

                    Dim pIDCustom As Integer

                    ' Items are processed in the order of Items.Values. Poradi counts them only
                    ' for the progress display.
                    For Each DeliveryNoteItem In DeliveryNote.Items.Values
                        ' Progress goes to the main form only for interactive users, because a
                        ' Service session has no form to update.
                        If Core.CurrentConnection.mdCurrent.User.InterfaceType <> Core.Login.Enums.InterfaceTypes.Service Then
                            Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(DeliveryNote.Count, Poradi, "Probíhá import položky dokladu ...")
                        End If
                        Dim tDL As InterfaceDefinition.RALMETECInformation.DeliveryNoteItem = DeliveryNoteItem
                        lSkupina = tDL.GroupKey
                        lQty = tDL.Quantity


                        ' Reset for every item so a mapping or package factor from the previous
                        ' item never carries over. -1 means no group was found, and 1 means no
                        ' package conversion.
                        pIDCustom = -1
                        Dim _MJMn As Double = 1

                        ' Without MiniCross the group is looked up directly by group key and mark,
                        ' and the package factor stays 1.
                        If Not ImportPolozekDleMiniCross Then
                            pIDCustom = Core.NETCore.Produkty.Skupina.GetID(lSkupina, tDL.Mark, False)
                        Else
                            If ImportPolozekDleMiniCross = ETT Then
                                ' FindItem receives the mark twice. Its IDSkupina becomes the
                                ' group, and its UnitPerPackage becomes the factor applied to
                                ' quantity and unit price when the item is created.
                                Dim MItem As Core.NETCore.Prevodniky.Minicross.MinicrossItem = Core.NETCore.Prevodniky.Minicross.FindItem(lSkupina, iIDPartner, tDL.Mark, tDL.Mark, False)
                                pIDCustom = MItem.IDSkupina
                                _MJMn = MItem.UnitPerPackage
                            End If
                        End If

                        ' Fallback when nothing matched: if the supplier's product key differs
                        ' from its group key and EDIUseSupplierInternalCode is on, the product key
                        ' is tried as an internal code. With group key 1234, product key 1234-A
                        ' and no match, 1234-A is looked up.
                        If pIDCustom = -1 And tDL.ProductKey <> tDL.GroupKey And Core.NETCore.Partneri.Dodavatel.Dodavatel.EDIUseSupplierInternalCode(iIDPartner) Then
                            pIDCustom = Core.NETCore.Produkty.Skupina.GetIDInternalCode(tDL.ProductKey)
                        End If
                        ' GroupID and ProductID are written onto the item here. The reinvoicing
                        ' pass further down reads them back from DeliveryNote.Items instead of
                        ' repeating the mapping.
                        tDL.GroupID = pIDCustom
                        tDL.ProductID = Core.NETCore.Produkty.Produkt.GetID(pIDCustom, iIDPartner, True)

                        ' An unmapped item is still imported with group -1. The protocol marks it
                        ' so the MiniCross entry can be added later.
                        iProtocol &= "Import položky : " & lSkupina & IIf(pIDCustom = -1, " Položka nenalezena v převodníku MiniCROSS", "") & vbNewLine


                        ' Back-fills the unit price from the total: total 55.00, unit 0 and
                        ' quantity 2 give a unit price of 27.50, and the VAT prices are derived
                        ' the same way. Quantity 0 leaves both untouched, which avoids a division
                        ' by zero.
                        If tDL.UnitPriceAfterDiscount = 0 And tDL.TotalPriceAfterDiscount <> 0 And tDL.Quantity <> 0 Then tDL.UnitPriceAfterDiscount = tDL.TotalPriceAfterDiscount / tDL.Quantity : tDL.UnitPriceAfterDiscountWithVAT = tDL.TotalPriceAfterDiscountWithVAT / tDL.Quantity
                        ' Reverse case: unit 27.50, total 0 and quantity 2 give a total of 55.00.
                        ' At most one of the two lines acts on an item, because after the first
                        ' one the total and the unit price are both non-zero.
                        If tDL.TotalPriceAfterDiscount = 0 And tDL.UnitPriceAfterDiscount <> 0 And tDL.Quantity <> 0 Then tDL.TotalPriceAfterDiscount = CDec(tDL.UnitPriceAfterDiscount * tDL.Quantity) : tDL.TotalPriceAfterDiscountWithVAT = tDL.UnitPriceAfterDiscountWithVAT * tDL.Quantity

                        lCena = tDL.UnitPriceAfterDiscount
                        lCelkemPoSlevach = tDL.TotalPriceAfterDiscount

                        ' A positive EDIPercentCharge raises the unit price and rebuilds the total
                        ' from it. Unit 27.50 with charge 10 and quantity 2 gives 30.25 and 60.50.
                        ' Zero or negative charges leave the prices alone.
                        Dim pctCharge As Double = Core.NETCore.Partneri.Dodavatel.Dodavatel.EDIPercentCharge(iIDPartner)
                        If pctCharge > 0 Then
                            lCena = lCena * (1 + (pctCharge / 100))
                            lCelkemPoSlevach = lCena * lQty
                        End If

                        ' Negative quantities force both prices negative whatever sign the
                        ' supplier sent. Quantity -2 with unit 27.50 and total 55.00 yields -27.50
                        ' and -55.00.
                        If lQty < 0 Then
                            lCena = Math.Abs(lCena) * -1
                            lCelkemPoSlevach = Math.Abs(lCelkemPoSlevach) * -1
                        End If

                        ' Rounding to two decimals comes after the charge and sign steps, so
                        ' 30.254 becomes 30.25. The package division in CreateItem then works on
                        ' the rounded unit price.
                        lCena = Math.Round(lCena, 2)
                        lCelkemPoSlevach = Math.Round(lCelkemPoSlevach, 2)

                        ' Quantity is converted from supplier packages to pieces, and the unit price
                        ' is divided by the same factor, so the line total stays the same. Two
                        ' packages with UnitPerPackage 10 at 55.00 become 20 pieces at 5.50.
                        ' UnitPerPackage must be non-zero, because dividing a Double by 0 yields
                        ' Infinity or NaN instead of an exception.
                        Core.NETCore.Doklady.Prijate.Doklad.CreateItem(CSI, DadList, Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.Multi, _JePlatceDPH, ER.exRateBuy, lQty * _MJMn, pIDCustom, lSkupina, tDL.Text, tDL.Mark, lCena / _MJMn, lCelkemPoSlevach, 0, 0, 0, "", True)
                        Poradi += 1
                    Next

                    'prepocet po vytvoreni
                    Core.NETCore.Doklady.Prijate.Doklad.PrepocetCastek(DadList)

                    ' Without iAutoCommit the document stays unstocked and unlocked. Reinvoicing
                    ' is skipped as well, because it sits inside this block.
                    If Me.Configuration.iAutoCommit Then
                        iProtocol &= "Zahájen příjem na sklad" & vbNewLine

                        ' When every item can be received, a note with a negative total is first
                        ' redirected to ImportNegativeIDSklad if that warehouse is set. The
                        ' fallback modes in the Else branch keep the original warehouse.
                        If Core.NETCore.Doklady.Prijate.DodaciList.LzePrjmoutNaSklad(DadList) Then
                            If DeliveryNote.Value < 0 And Me.Configuration.ImportNegativeIDSklad > 0 Then
                                CSI = New Core.CurrentConnection.CurrentSessionInfo(CSI.IDStredisko, Me.Configuration.ImportNegativeIDSklad)
                            End If

                            ' The document is fully locked only after stocking succeeds. A False
                            ' result leaves it unlocked without any log line.
                            If Core.NETCore.Doklady.Prijate.Doklad.NaskladnitDoklad(CSI, DadList, Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.Multi, CSI.IDSklad, CSI.IDStredisko, True, Configuration.ErrorBehavior, Configuration.UpdateBuyPrice, Configuration.UpdateSellPrice) Then
                                iProtocol &= "Uzamčení dokladu" & vbNewLine
                                Core.NETCore.Doklady.Prijate.Doklad.FullDocumentLock(DadList)
                            End If
                        Else
                            ' When not every item can be received, ErrorBehavior decides.
                            ' ReceiveNothing logs and sets HasError. ReceiveOnlyOk and ReceiveAble
                            ' still call NaskladnitDoklad with their mode and log that the
                            ' document will not be locked.
                            Select Case Configuration.ErrorBehavior
                                Case EDIAutomaterErrBehavior.ReceiveNothing
                                    iProtocol &= "Doklad nelze přijmout protože některé položky nemají vazbu na kartu v systému nebo nemají nákupní cenu." & vbNewLine
                                    iHasError = True
                                    Exit Select
                                Case EDIAutomaterErrBehavior.ReceiveOnlyOk
                                    If Core.NETCore.Doklady.Prijate.Doklad.NaskladnitDoklad(CSI, DadList, Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.Multi, CSI.IDSklad, CSI.IDStredisko, True, Configuration.ErrorBehavior, Configuration.UpdateBuyPrice, Configuration.UpdateSellPrice) Then
                                        iProtocol &= ">>>>>POZOR: Doklad je přijmut na sklad v režimu přijmout na sklad položky které jsou v pořádku ostatní ne." & vbNewLine
                                        iProtocol &= ">>>>>Uzamčení dokladu nebude provedeno" & vbNewLine
                                    End If
                                    Exit Select
                                Case EDIAutomaterErrBehavior.ReceiveAble
                                    If Core.NETCore.Doklady.Prijate.Doklad.NaskladnitDoklad(CSI, DadList, Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.Multi, CSI.IDSklad, CSI.IDStredisko, True, Configuration.ErrorBehavior, Configuration.UpdateBuyPrice, Configuration.UpdateSellPrice) Then
                                        iProtocol &= ">>>>>POZOR: Doklad je přijmut na sklad v režimu přijmout na sklad všechny položky (mimo položek bez vazby na kartu v systému)." & vbNewLine
                                        iProtocol &= ">>>>>Uzamčení dokladu nebude provedeno" & vbNewLine
                                    End If
                            End Select
                        End If

                        ' Assigning each property to itself runs its setter with the value its
                        ' getter returns, once for Obsah and once for StavObsahu. This happens
                        ' after the stocking attempt, whatever its outcome.
                        Core.NETCore.Doklady.UniversalController.Obsah(DadList, True) = Core.NETCore.Doklady.UniversalController.Obsah(DadList, True)
                        Core.NETCore.Doklady.UniversalController.StavObsahu(DadList, True) = Core.NETCore.Doklady.UniversalController.StavObsahu(DadList, True)

                        'REFAKTURACE
                        If Configuration.AutoReinvoice Then
                            ' Reinvoicing needs a customer. With AutoReinvoiceIDPartner below 1
                            ' only a warning is logged, though the closing message after this If
                            ' is still written.
                            If Configuration.AutoReinvoiceIDPartner < 1 Then
                                iProtocol &= ">>>>>POZOR: Refakturaci nelze provést. Není nastaven odběratel)." & vbNewLine
                            Else
                                iProtocol &= ">>>>>Refakturace zahájena...." & vbNewLine

                                ' Creates an issue note of kind DodaciList for the customer and
                                ' its branch, using that branch's transport service. It draws on
                                ' the warehouse in CSI, which is ImportNegativeIDSklad when the
                                ' redirect above applied.
                                Dim IDDL As Integer = Core.NETCore.Warehouse.Vydejka.Create(CSI, Configuration.AutoReinvoiceIDPartner, Configuration.AutoReinvoiceIDPartnerBranch, Core.NETCore.Partneri.Partner.IDDopravniSluzba(Configuration.AutoReinvoiceIDPartnerBranch, Now), Now, Core.NETCore.Warehouse.Enums.DruhVydeje.DodaciList, CSI.IDSklad, False, -1, New Core.NETCore.Warehouse.Vydejka.CreateOptions())

                                'zjisteni menového kurzu pro refakturaci
                                Dim IDMencDL As Integer = IDMenaPlatby
                                ' Both currencies start as the received note's payment currency.
                                ' SameAsDL keeps that, while ByCustomerSettings replaces the
                                ' customer side with the issue note's foreign currency.
                                Dim IDMencCust As Integer = IDMenaPlatby

                                Select Case Configuration.AutoReinvoiceCurrencyOption
                                    Case EDIAutomaterConfiguration.AutoReinvoiceCurrencyOptions.SameAsDL
                                        IDMencCust = IDMenaPlatby
                                    Case EDIAutomaterConfiguration.AutoReinvoiceCurrencyOptions.ByCustomerSettings
                                        IDMencCust = Core.NETCore.Warehouse.Vydejka.IDMenaCizi(IDDL)
                                End Select

                                Dim Kurz As Double = 1
                                ' The received note's rate is copied onto the issue note only when
                                ' both sides share one currency that is not the home currency. For
                                ' example, both in the same foreign currency at 25.10 gives the
                                ' issue note 25.10. In every other case Kurz stays 1 and nothing
                                ' is written.
                                If IDMencCust = IDMencDL Then
                                    If IDMencDL <> Core.NETCore.WorldRegions.Currency.Currency.ID Then
                                        Kurz = Core.NETCore.Doklady.UniversalController.Castka(DadList).Kurz
                                        Core.NETCore.Warehouse.Vydejka.Kurz(IDDL) = Kurz
                                    End If
                                End If

                                ' Items are added only when the issue note was actually created.
                                If IDDL > 0 Then
                                    Dim itmVyrData As Integer
                                    Dim lGr As Integer

                                    ' Collects, without repeats, the IDs of every product chained
                                    ' to any product of the note. The next loop uses the list to
                                    ' leave such products off the issue note.
                                    Dim polLST As New List(Of Integer)

                                    Dim ChainedItems As SortedList(Of Integer, Core.NETCore.Produkty.Produkt.ChainedItem) = Nothing
                                    Dim ChainedItem As Core.NETCore.Produkty.Produkt.ChainedItem

                                    For Each DeliveryNoteItem In DeliveryNote.Items.Values
                                        With DeliveryNoteItem

                                            ' The earlier item loop assigned ProductID through
                                            ' tDL, and this pass reads it back from
                                            ' DeliveryNote.Items.
                                            ChainedItems = Core.NETCore.Produkty.Produkt.ChainedItems(.ProductID, True, iIDPartner, False)

                                            For Each ChainedItem In ChainedItems.Values
                                                If Not polLST.Contains(ChainedItem.IDProdukt) Then
                                                    polLST.Add(ChainedItem.IDProdukt)
                                                End If
                                            Next

                                        End With
                                    Next

                                    ' Reinvoicing settings for this customer and supplier. When
                                    ' Aktivni is False the customer's own catalogue price is used;
                                    ' otherwise a percentage markup on the supplier price.
                                    Dim InfoRefakt As Core.NETCore.Partneri.Partner.NastaveniRefakturace = Core.NETCore.Partneri.Partner.Refakturace(Configuration.AutoReinvoiceIDPartner, iIDPartner)

                                    For Each DeliveryNoteItem In DeliveryNote.Items.Values
                                        With DeliveryNoteItem

                                            ' Skips any item whose group or product is itself a
                                            ' chained product of some line of the note.
                                            If Not polLST.Contains(.GroupID) And Not polLST.Contains(.ProductID) Then

                                                'SUBDODAVKY
                                                itmVyrData = Core.NETCore.Warehouse.SkladoveKarty.Karta.GetID(.ProductID, CSI.IDSklad, True)

                                                'zjisteni mernych jednotek
                                                lGr = Core.NETCore.Produkty.Skupina.MernaJednotka_Zakladni(.GroupID)

                                                ' Catalogue path: sell price, counter price, payment
                                                ' currency and total discount all come from the
                                                ' customer's price for that branch and product.
                                                If InfoRefakt.Aktivni = False Then
                                                    Dim mpi As InterfaceDefinition.RALMETEC.CatalogItemPrice = Core.Shared.NETCore.Ceny.Prodejni.Zakaznika.Cena(Configuration.AutoReinvoiceIDPartner, Configuration.AutoReinvoiceIDPartnerBranch, .ProductID, False)
                                                    Core.NETCore.Warehouse.Vydejka.CreateItem(CSI, IDDL, .ProductID, itmVyrData, lGr, .Quantity, "", 0, mpi.CenaProdejniCizi, mpi.CenaPultovaCizi, mpi.IDCurrencyPayment, mpi.RabatCelkem, False, -1, True, -1, -1, -1, Core.CurrentConnection.mdCurrent.User.ID, -1, False, -1, -1, -1, -1, -1, -1)
                                                Else
                                                    Dim mpi As New InterfaceDefinition.RALMETEC.CatalogItemPrice(.ProductID)

                                                    ' Markup path on the supplier's unit price after
                                                    ' discount, without EDIPercentCharge. Unit 100.00
                                                    ' with Procenta 20 gives 120.00, used as both sell
                                                    ' and counter price, with all discounts cleared.
                                                    mpi.CenaProdejni = Core.NETCore.Database.cSysnum(CStr(.UnitPriceAfterDiscount * (1 + (InfoRefakt.Procenta / 100))))
                                                    mpi.CenaPultova = mpi.CenaProdejni
                                                    mpi.RabatClear()

                                                    Core.NETCore.Warehouse.Vydejka.CreateItem(CSI, IDDL, .ProductID, itmVyrData, lGr, .Quantity, "", 0, mpi.CenaProdejni, mpi.CenaPultova, mpi.IDCurrencyPayment, mpi.RabatCelkem, False, -1, True, -1, -1, -1, Core.CurrentConnection.mdCurrent.User.ID, -1, False, -1, -1, -1, -1, -1, -1)
                                                End If

                                            End If
                                        End With
                                    Next
                                End If
                            End If
                            iProtocol &= ">>>>>Refakturace dokončena...." & vbNewLine
                        End If
                    End If
                Else
                    ' Header creation returned 0 or less, so no items are attempted for this note.
                    iProtocol &= "CHYBA: Hlavičku faktury (" & DeliveryNote.Number & ") se nepodařilo vytvořit." & vbNewLine
                End If 'konec kontroly na vytvorení hlavičky dokumentu 
            Else
                iProtocol &= "INFO: Dokument s číslem " & DeliveryNote.Number & " již existuje a z importu bude vynechán." & vbNewLine
            End If

            ' The parameterless RaiseProgress runs on every path, including duplicates and failed
            ' headers, but only for non-Service sessions.
            If Core.CurrentConnection.mdCurrent.User.InterfaceType <> Core.Login.Enums.InterfaceTypes.Service Then
                Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress()
            End If
        End Sub


        ''' <summary>
        ''' převod dodacích listů ze systému MOTOPROFIL
        ''' </summary>
        Public Function GetDeliveryNotes_MOTOPROFIL(ByVal IDStredisko As Integer) As InterfaceDefinition.ClassesWS.wsExportDeliveryNotesResponse
            ' Reads the branch's Motoprofil settings and calls the service once per day, from
            ' today back iDaysBack days. Each listed note becomes a DeliveryNote with one item per
            ' priced line. It returns SUCCESS with every note, FAILED as soon as a listing line
            ' lacks a separator, and FAILED with the exception text on any error, which also sets
            ' HasError.
            Dim MotoResult As Core.OnlineWSSupplier.Motoprofil.WSMotoKlientSoapClient = Nothing

            Try
                iProtocol &= "Příprava spojení s webovou službou" & vbNewLine
                Dim fiks As String = "", nr_kont As String = ""
                'nacteni konfigurace

                Dim Configuration As String = Core.NETCore.Partneri.Dodavatel.Dodavatel.OnlineWSConfiguration(Me.iIDPartner, IDStredisko)
                ' The configuration is XML with attributes on a root element named Configuration.
                ' A missing element or attribute throws inside its own Try and leaves that value
                ' empty, and an empty configuration string skips parsing altogether.
                If Configuration.Length > 0 Then
                    Dim xmlConfig As New XmlDocument
                    xmlConfig.InnerXml = Configuration
                    Try
                        fiks = xmlConfig.SelectSingleNode("Configuration").Attributes("fiks").Value
                    Catch
                    End Try
                    Try
                        nr_kont = xmlConfig.SelectSingleNode("Configuration").Attributes("nr_kontrahenta_motonet").Value
                    Catch
                    End Try
                End If
                '/nacteni konfigurace

                Dim IDmena As Integer = Core.NETCore.Partneri.Partner.IDCurrency(Me.iIDPartner)

                MotoResult = New Core.OnlineWSSupplier.Motoprofil.WSMotoKlientSoapClient

                ' ServerCertificateValidationCallback is a process-wide setting, so this handler
                ' stays in force for every later HTTPS connection of the process, not just this
                ' client.
                Net.ServicePointManager.ServerCertificateValidationCallback = AddressOf AcceptAllCertifications

                Dim sFaktBase(100) As String
                Dim sFaktPol(1000) As String
                ' IDs of notes already taken. A note listed on several days is built only once.
                Dim lstDLID As New List(Of String)
                Dim ListDN As New InterfaceDefinition.RALMETECInformation.DeliveryNoteList

                Dim DD As Date, DNforDay As String

                ' Inclusive loop: iDaysBack 3 queries today and the three previous days, four
                ' calls in all. Each DD keeps the current time of day.
                For i As Integer = 0 To Me.Configuration.iDaysBack

                    DD = Now.AddDays(i * -1)
                    sFaktBase = MotoResult.ZwrocNumeryLZ(fiks, nr_kont, DD)
                    If sFaktBase.Length <> 0 Then
                        For fc As Integer = 0 To sFaktBase.Length - 1
                            DNforDay = sFaktBase(fc)
                            ' A listing line is expected in the form ID|number. A line without a
                            ' pipe aborts the whole fetch with FAILED and the raw line, and notes
                            ' collected from earlier days are dropped.
                            If DNforDay.Split(New Char() {"|"c}).Length > 1 Then
                                If Not lstDLID.Contains(DNforDay.Split(New Char() {"|"c})(0)) Then

                                    Dim DLID As String = DNforDay.Split(New Char() {"|"c})(0)
                                    lstDLID.Add(DLID)
                                    Dim DLnum As String = DNforDay.Split(New Char() {"|"c})(1)
                                    Dim total As Double = 0

                                    ' The header date is the day being queried. Currencies are
                                    ' given by short name: the home currency and the partner's
                                    ' currency.
                                    Dim DNh As New InterfaceDefinition.RALMETECInformation.DeliveryNote(-1, "", -1, DLnum, DD, "", "", "", 0, 0, 0, 0, False, Core.NETCore.WorldRegions.Currency.Currency.Zkratka, Core.NETCore.WorldRegions.Currency.Currency(IDmena).Zkratka, "", "")

                                    ' Lines are fetched by the note's ID, not by its number.
                                    sFaktPol = MotoResult.ZwrocPozycjeLZ(fiks, nr_kont, DLID)
                                    If sFaktPol.Length <> 0 Then

                                        Dim DNi As InterfaceDefinition.RALMETECInformation.DeliveryNoteItem
                                        Dim sPOl, sCizKend, sNAzev As String
                                        Dim qty, cena As Double
                                        For pi As Integer = 0 To sFaktPol.Length - 1
                                            sPOl = sFaktPol(pi)

                                            ' Item fields by position: 0 supplier code, 1 name, 3
                                            ' unit price, 5 quantity. ABC|Filter|-|12.50|-|4 gives
                                            ' code ABC, quantity 4, price 12.50 and a line total
                                            ' of 50.00. Fewer than six fields throws, and the
                                            ' Catch ends the whole fetch.
                                            sCizKend = Trim(sPOl.Split(New Char() {"|"c})(0) & "")
                                            sNAzev = Trim(sPOl.Split(New Char() {"|"c})(1) & "")
                                            qty = Core.NETCore.Database.cSysnum(sPOl.Split(New Char() {"|"c})(5) & "")
                                            ' A price field of * drops the line entirely: no item
                                            ' is created and nothing is added to the total.
                                            If sPOl.Split(New Char() {"|"c})(3) & "" <> "*" Then
                                                cena = Core.NETCore.Database.cSysnum(sPOl.Split(New Char() {"|"c})(3) & "")

                                                DNi = New InterfaceDefinition.RALMETECInformation.DeliveryNoteItem(-1, 1, -1, -1, sNAzev, sNAzev, sCizKend, qty, 0, cena, cena, cena * qty, cena * qty, cena * qty, CStr(qty), "", "", 0, "", "")
                                                DNh.Items.Add(Guid.NewGuid.ToString, DNi)

                                                total += cena * qty
                                            End If
                                        Next

                                    End If

                                    ' Value is the sum of the priced lines. ImportDeliveryNotes
                                    ' compares it with zero to apply ImportNegative.
                                    DNh.Value = total

                                    ListDN.Add(DNh)

                                    ' Reset so the next note starts its own sum.
                                    total = 0
                                    iProtocol &= "Stažení dodacího listu " & DLnum & " OK " & vbNewLine
                                End If
                            Else
                                Return New InterfaceDefinition.ClassesWS.wsExportDeliveryNotesResponse(New InterfaceDefinition.RALMETECInformation.DeliveryNoteList, New InterfaceDefinition.ClassesWS.wsResponse(InterfaceDefinition.ClassesWS.wsReponseStatus.FAILED, "WS RECEIVED CONTENT = " & DNforDay))
                            End If
                        Next
                    End If

                Next


                Return New InterfaceDefinition.ClassesWS.wsExportDeliveryNotesResponse(ListDN, New InterfaceDefinition.ClassesWS.wsResponse(InterfaceDefinition.ClassesWS.wsReponseStatus.SUCCESS, ""))
            Catch ex As Exception
                iProtocol &= "EDI TASK TRANSPORT FINISHED WITH ERROR: " & ex.Message.ToString & vbNewLine
                iHasError = True
                Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
                Return New InterfaceDefinition.ClassesWS.wsExportDeliveryNotesResponse(New InterfaceDefinition.RALMETECInformation.DeliveryNoteList, New InterfaceDefinition.ClassesWS.wsResponse(InterfaceDefinition.ClassesWS.wsReponseStatus.FAILED, ex.ToString))
            Finally
                If MotoResult IsNot Nothing Then MotoResult.Close()
            End Try
        End Function

        ''' <summary>
        ''' Fetches the branch's Polcar shipping notes for the window. Notes that are not yet booked
        ''' and whose address symbol is allowed become DeliveryNotes. Each line becomes an item,
        ''' plus a second _KAUCJA item when it carries an additional fee, and Value sums both.
        ''' Errors 191 and 24 are returned as FAILED, while other exceptions set HasError and return
        ''' FAILED with the exception text.
        ''' </summary>
        Public Function GetDeliveryNotes_Polcar(ByVal IDStredisko As Integer) As InterfaceDefinition.ClassesWS.wsExportDeliveryNotesResponse
            Dim PolcarResult As Core.wsPolcarEcarOrderService.SalesOrdersService = Nothing
            Try
                iProtocol &= "Příprava spojení s webovou službou" & vbNewLine
                Dim _PolcarLogin As String = "", _PolcarPassword As String = "", _PolcarCustom As String = "" _
                    , _IDDistribCode As String = ""
                Dim _IDLang As String = "", _AdressCode As String = "", _Comment As String = "", _Brand As String = ""
                Dim total As Double = 0
                'nacteni konfigurace
                Dim Configuration As String = Core.NETCore.Partneri.Dodavatel.Dodavatel.OnlineWSConfiguration(Me.iIDPartner, IDStredisko)
                ' Eight attributes are read from the Configuration element. Each missing one stays
                ' empty because of its own empty Catch.
                If Configuration.Length > 0 Then
                    Dim xmlConfig As New XmlDocument
                    xmlConfig.InnerXml = Configuration
                    Try
                        _PolcarLogin = xmlConfig.SelectSingleNode("Configuration").Attributes("PolcarLogin").Value
                    Catch
                    End Try
                    Try
                        _PolcarPassword = xmlConfig.SelectSingleNode("Configuration").Attributes("PolcarPassword").Value
                    Catch
                    End Try
                    Try
                        _PolcarCustom = xmlConfig.SelectSingleNode("Configuration").Attributes("PolcarWZCustomerNumber").Value
                    Catch
                    End Try
                    Try
                        _IDDistribCode = xmlConfig.SelectSingleNode("Configuration").Attributes("PolcarWZDistributorCode").Value
                    Catch
                    End Try
                    Try
                        _IDLang = xmlConfig.SelectSingleNode("Configuration").Attributes("PolcarWZLanguageID").Value
                    Catch
                    End Try
                    Try
                        _AdressCode = xmlConfig.SelectSingleNode("Configuration").Attributes("PolcarWZShippingAddressCode").Value
                    Catch
                    End Try
                    Try
                        _Comment = xmlConfig.SelectSingleNode("Configuration").Attributes("PolcarWZWriteComment").Value
                    Catch
                    End Try
                    Try
                        _Brand = xmlConfig.SelectSingleNode("Configuration").Attributes("PolcarBrand").Value
                    Catch
                    End Try
                End If
                '/nacteni konfigurace

                Dim IDmena As Integer = Core.NETCore.Partneri.Partner.IDCurrency(Me.iIDPartner)

                PolcarResult = New Core.wsPolcarEcarOrderService.SalesOrdersService
                Dim ListDN As New InterfaceDefinition.RALMETECInformation.DeliveryNoteList

                Dim PunitPrice, PtotalPrice, PtotalPrice2, addFees As Double

                Dim dFrom, dTo As DateTime
                Dim Result As Core.wsPolcarEcarOrderService.ShippingNoteResponse
                ' Both ends are cut to midnight by the yyyy-MM-dd round trip. With iDaysBack 3 the
                ' request runs from midnight three days ago to midnight ending today.
                dTo = Now.AddDays(1)
                dFrom = Now.AddDays(Me.Configuration.iDaysBack * -1)

                ' CInt of PolcarWZLanguageID throws when that attribute is missing or not numeric.
                ' The outer Catch turns this into FAILED and sets HasError.
                Result = PolcarResult.GetCustomersShippingNotes(_IDDistribCode, _PolcarCustom, CDate(Format(dFrom, "yyyy-MM-dd")), CDate(Format(dTo, "yyyy-MM-dd")), _PolcarLogin, _PolcarPassword, CInt(_IDLang))

                ' Error 191 is logged with the message that the range may be at most 7 days.
                ' Nothing is imported for the branch, and HasError is not set.
                If Result.ErrorCode = 191 Then
                    iProtocol &= "Maximální rozsah dat je 7 dnů." & vbNewLine
                    Return New InterfaceDefinition.ClassesWS.wsExportDeliveryNotesResponse(New InterfaceDefinition.RALMETECInformation.DeliveryNoteList, New InterfaceDefinition.ClassesWS.wsResponse(InterfaceDefinition.ClassesWS.wsReponseStatus.FAILED, "WS RECEIVED CONTENT = Maximální rozsah dat je 7 dnů."))
                End If

                ' Error 24 is logged as invalid login data and returned as FAILED, again without
                ' setting HasError.
                If Result.ErrorCode = 24 Then
                    iProtocol &= "Neplatné přihlašovací údaje." & vbNewLine
                    Return New InterfaceDefinition.ClassesWS.wsExportDeliveryNotesResponse(New InterfaceDefinition.RALMETECInformation.DeliveryNoteList, New InterfaceDefinition.ClassesWS.wsResponse(InterfaceDefinition.ClassesWS.wsReponseStatus.FAILED, "WS RECEIVED CONTENT = Neplatné přihlašovací údaje."))
                End If

                For Each dln In Result.ShippingNotes
                    ' Takes only notes whose trimmed AddressSymbol appears in the ;-separated
                    ' PolcarWZShippingAddressCode list and whose number is not yet booked as a
                    ' DodaciList for this supplier. CreateDeliveryNote checks for duplicates again
                    ' under kind 15.
                    If CheckAdressCode(Trim(dln.AddressSymbol), _AdressCode) And Not Core.NETCore.Doklady.Prijate.Doklad.Exist(Core.NETCore.Doklady.Vydane.Enums.Druhy.DodaciList, iIDPartner, dln.ShippingNoteNumber) Then

                        ' A missing ReleaseDate falls back to the current time.
                        Dim DLH As New InterfaceDefinition.RALMETECInformation.DeliveryNote(-1, "", -1, CStr(dln.ShippingNoteNumber), If(dln.ReleaseDate Is Nothing, Now, CType(dln.ReleaseDate, DateTime)), "", "", "", 0, 0, 0, 0, False, Core.NETCore.WorldRegions.Currency.Currency.Zkratka, Core.NETCore.WorldRegions.Currency.Currency(IDmena).Zkratka, "", "")
                        For Each dli In dln.ShippingNoteItems

                            ' The two branches differ only in passing _Brand, or an empty string,
                            ' in the same position of each item they create.
                            If _Brand.Length > 0 Then
                                PunitPrice = Core.NETCore.Database.cSysnum(CStr(dli.Price))
                                PtotalPrice = Core.NETCore.Database.cSysnum(CStr(dli.Price)) * Core.NETCore.Database.cSysnum(CStr(dli.QuantityOrdered))
                                Dim DLItem As New InterfaceDefinition.RALMETECInformation.DeliveryNoteItem(-1, 1, -1, -1, dli.PartNumber, dli.PartNumber, _Brand, CDbl(dli.QuantityOrdered), 0, PunitPrice, PunitPrice, PtotalPrice, PtotalPrice, PtotalPrice, CStr(Core.NETCore.Database.cSysnum(CStr(dli.QuantityOrdered))), "", "", 0, "", "")
                                DLH.Items.Add(Guid.NewGuid.ToString, DLItem)

                                ' A non-zero AdditionalFeeCode adds a deposit item named after the
                                ' part number plus _KAUCJA, with the fee as unit price and the
                                ' same quantity. Price 20, fee 5 and quantity 3 give items of 60
                                ' and 15 and add 75 to Value.
                                If dli.AdditionalFeeCode <> 0 Then
                                    addFees = Core.NETCore.Database.cSysnum(CStr(dli.AdditionalFeeValue))
                                    PtotalPrice2 = Core.NETCore.Database.cSysnum(CStr(dli.AdditionalFeeValue)) * Core.NETCore.Database.cSysnum(CStr(dli.QuantityOrdered))
                                    Dim DLI2 As New InterfaceDefinition.RALMETECInformation.DeliveryNoteItem(-1, 1, -1, -1, dli.PartNumber & "_KAUCJA", dli.PartNumber & "_KAUCJA", _Brand, CDbl(dli.QuantityOrdered), 0, addFees, addFees, PtotalPrice2, PtotalPrice2, PtotalPrice2, CStr(Core.NETCore.Database.cSysnum(CStr(dli.QuantityOrdered))), "", "", 0, "", "")
                                    DLH.Items.Add(Guid.NewGuid.ToString, DLI2)
                                    total += PtotalPrice2
                                End If
                            Else
                                PunitPrice = Core.NETCore.Database.cSysnum(CStr(dli.Price))
                                PtotalPrice = Core.NETCore.Database.cSysnum(CStr(dli.Price)) * Core.NETCore.Database.cSysnum(CStr(dli.QuantityOrdered))
                                Dim DLItem As New InterfaceDefinition.RALMETECInformation.DeliveryNoteItem(-1, 1, -1, -1, dli.PartNumber, dli.PartNumber, "", CDbl(dli.QuantityOrdered), 0, PunitPrice, PunitPrice, PtotalPrice, PtotalPrice, PtotalPrice, CStr(Core.NETCore.Database.cSysnum(CStr(dli.QuantityOrdered))), "", "", 0, "", "")
                                DLH.Items.Add(Guid.NewGuid.ToString, DLItem)

                                If dli.AdditionalFeeCode <> 0 Then
                                    addFees = Core.NETCore.Database.cSysnum(CStr(dli.AdditionalFeeValue))
                                    PtotalPrice2 = Core.NETCore.Database.cSysnum(CStr(dli.AdditionalFeeValue)) * Core.NETCore.Database.cSysnum(CStr(dli.QuantityOrdered))
                                    Dim DLI2 As New InterfaceDefinition.RALMETECInformation.DeliveryNoteItem(-1, 1, -1, -1, dli.PartNumber & "_KAUCJA", dli.PartNumber & "_KAUCJA", "", CDbl(dli.QuantityOrdered), 0, addFees, addFees, PtotalPrice2, PtotalPrice2, PtotalPrice2, CStr(Core.NETCore.Database.cSysnum(CStr(dli.QuantityOrdered))), "", "", 0, "", "")
                                    DLH.Items.Add(Guid.NewGuid.ToString, DLI2)
                                    total += PtotalPrice2
                                End If
                            End If

                            ' The base line total is added for every line, in addition to any fee
                            ' added above.
                            total += PtotalPrice

                        Next

                        DLH.Value = total
                        ListDN.Add(DLH)

                        ' Reset before the next shipping note so totals do not carry over between
                        ' notes.
                        total = 0
                        iProtocol &= "Stažení dodacího listu " & DLH.Number & " OK " & vbNewLine
                    End If
                Next

                Return New InterfaceDefinition.ClassesWS.wsExportDeliveryNotesResponse(ListDN, New InterfaceDefinition.ClassesWS.wsResponse(InterfaceDefinition.ClassesWS.wsReponseStatus.SUCCESS, ""))

            Catch ex As Exception
                iProtocol &= "EDI TASK TRANSPORT FINISHED WITH ERROR: " & ex.Message.ToString & vbNewLine
                iHasError = True
                Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
                Return New InterfaceDefinition.ClassesWS.wsExportDeliveryNotesResponse(New InterfaceDefinition.RALMETECInformation.DeliveryNoteList, New InterfaceDefinition.ClassesWS.wsResponse(InterfaceDefinition.ClassesWS.wsReponseStatus.FAILED, ex.ToString))
            End Try
        End Function

        Public Function GetDeliveryNotes_GALLENEX(ByVal IDStredisko As Integer) As InterfaceDefinition.ClassesWS.wsExportDeliveryNotesResponse

        End Function

        ''' <summary>
        ''' Exact, case-sensitive match against each ;-separated entry. The list A1;B2 accepts B2
        ''' and rejects b2 or C3. An empty list splits into one empty entry, so only an empty code
        ''' matches it.
        ''' </summary>
        Private Function CheckAdressCode(ByVal code As String, ByVal PolcarWZShippingAddressCode As String) As Boolean
            For Each cde In PolcarWZShippingAddressCode.Split(New Char() {CChar(";")})
                If cde = code Then Return True
            Next
            Return False
        End Function
#End Region
        ''' <summary>
        ''' Builds delivery notes from supplier orders instead of EDI data. For every branch, or
        ''' only IDStredisko when set, it resolves the target warehouse and calls the branch
        ''' overload. It does not check EDIAvailability first.
        ''' </summary>
        Public Function ImportFromOrders() As Boolean
            iProtocol &= vbNewLine
            iProtocol &= "---------------------------------------------------------------------" & vbNewLine
            iProtocol &= "EDI (z objednávek) - DODACÍ LISTY (" & Core.NETCore.Partneri.Partner.Nazev(iIDPartner) & ") za období " & Format(Now.AddDays(Me.Configuration.iDaysBack * -1), "dd.MM.yyyy") & " - " & Format(Now, "dd.MM.yyyy") & vbNewLine
            iProtocol &= "---------------------------------------------------------------------" & vbNewLine

            For Each iIDSTr In Core.NETCore.Strediska.UI.BranchList()
                If iConfiguration.IDStredisko > 0 And iIDSTr <> iConfiguration.IDStredisko Then
                    Continue For
                End If
                iProtocol &= "Import dodacích listů z objednávek pro středisko: " & Core.NETCore.Strediska.Stredisko.Nazev(iIDSTr, True) & vbNewLine
                'načtení finálního skladu pro středisko, pokud není skald pro import nastaven
                Dim Csi As New Core.CurrentConnection.CurrentSessionInfo(-1, -1)
                If iConfiguration.ImportBaseIDSklad > 0 Then
                    Csi = New Core.CurrentConnection.CurrentSessionInfo(iIDSTr, iConfiguration.ImportBaseIDSklad)
                Else
                    Csi = New Core.CurrentConnection.CurrentSessionInfo(iIDSTr, Core.NETCore.Warehouse.Sklady.IDHlavniSkladStrediska(iIDSTr))
                End If

                ' The overload's Integer result is not read here; outcomes reach only the
                ' protocol.
                ImportFromOrders(iIDSTr, Csi)
                iProtocol &= "--------------------------------------------------------" & vbNewLine
            Next
        End Function


        ''' <summary>
        ''' Collects the supplier's sent, unfinished orders for the branch within the window. All
        ''' their lines go into one new received document of kind 15, numbered from the current
        ''' time, which is recalculated and optionally stocked. Every collected order is then marked
        ''' closed. Errors go only to the shared error handler and neither reach the protocol nor
        ''' set HasError.
        ''' </summary>
        Public Function ImportFromOrders(ByVal IDStredisko As Integer, ByVal CSI As Core.CurrentConnection.CurrentSessionInfo) As Integer
            Dim cmdOBJ As New SqlClient.SqlCommand
            Dim rdrOBJ As SqlClient.SqlDataReader = Nothing
            Try
                Dim Polozka As Integer
                Dim Mnozstvi As Double, Cena_Mj As Double, Cena_Celkem As Double
                Dim IDProdukt As Integer, IDProduktSkupina As Integer
                Dim pNazev As String, kod As String

                Dim lstIDObjednavka As New List(Of Integer)
                'pokud je zaskrtnuto pouzije se, jinak jen .termin
                Dim jenkPoTerminu As Boolean = True
                ' Global switch: when it is set, each line's chained products are added as further
                ' items.
                Dim CreateChainedProducts As Boolean = Core.Config.Global.Documents.Input.O.CreateChainedItems
                ' Percentage added to every order price. 5 turns a unit price of 100.00 into
                ' 105.00, and the line total rises likewise.
                Dim pctAddPriceBuy As Double = Core.NETCore.Partneri.Dodavatel.Dodavatel.NavyseniNakupniCenyProcenta(iIDPartner)

                Dim doIDMena As Integer = Core.NETCore.Partneri.Partner.IDCurrency(iIDPartner)

                Dim platceDPH As Boolean = False
                Dim _MenovyDoklad As Boolean = False
                Dim doKurz As Double = 1

                ' The currency here is the partner's own currency, and the foreign-currency flag
                ' follows only the region. VAT payer status counts only outside region 1.
                If Core.NETCore.Partneri.Partner.Region(iIDPartner).IDRegion <> 1 Then
                    _MenovyDoklad = True
                    If Core.NETCore.Partneri.Partner.PlatceDPH(iIDPartner) Then
                        platceDPH = True
                    Else
                        platceDPH = False
                    End If
                Else
                    _MenovyDoklad = False
                    platceDPH = False
                End If
                ' This route uses exRate, not exRateBuy as the EDI routes do, for both header
                ' rates and for every item.
                doKurz = Core.Shared.WorldRegions.ExchangeRates.GetExchnageRate2(Core.Shared.WorldRegions.ExchangeRates.UsingTypes.NakupFaktur, doIDMena, iIDPartner).exRate

                iProtocol &= "Hledání neuzavřených objednávek" & vbNewLine
                ' Selects sent orders (Je_Odeslano = 1) that are not finished (Je_Vyrizeno 0 or
                ' NULL) for this supplier and the branch of CSI. The Datum bound steps back
                ' iDaysBack+1 days and then forward to the next midnight: at 14:25:10 with
                ' iDaysBack 3 it becomes 00:00:10 three days back.
                cmdOBJ.CommandText = "SELECT     OBJEDNAVKY.ID " & _
                                " FROM" & vbTab & vbTab & "OBJEDNAVKY WHERE      OBJEDNAVKY.ID_Kontakt=" & iIDPartner & " AND isnull(Je_Vyrizeno,0)=0 AND Je_Odeslano=1 " & _
                                "" & vbTab & vbTab & vbTab & "AND OBJEDNAVKY.ID_Stredisko=" & CSI.IDStredisko & " " & _
                                "" & vbTab & vbTab & vbTab & "AND OBJEDNAVKY.Datum >= dateadd(minute , 60 - datepart(minute,getdate()), DateAdd(hour, 23 - datepart(hour,getdate()),DATEADD(day," & (Me.Configuration.iDaysBack + 1) * -1 & ",GetDate()))) " & _
                                "" & vbTab & vbTab & vbTab & IIf(jenkPoTerminu, "", " AND OBJEDNAVKY.Termin <= dateadd(hour,24 - datepart(hour,GetDate()),GetDate()) ") & " " & _
                                "" & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab
                cmdOBJ.Connection = Core.NETCore.Database.Connection
                rdrOBJ = cmdOBJ.ExecuteReader
                While rdrOBJ.Read
                    ' Repeated IDs are skipped, so each order is added to the list, and later
                    ' closed, only once.
                    If Not lstIDObjednavka.Contains(rdrOBJ("ID")) Then
                        lstIDObjednavka.Add(rdrOBJ("ID"))
                    End If
                End While
                rdrOBJ.Close()

                ' When no order qualifies, no document is created and no order is closed.
                If lstIDObjednavka.Count > 0 Then

                    ' The document number is O_ followed by day, month, year, hour, minute and
                    ' second of the run.
                    Dim Nadpis As String = "O_" & Format(Now, "ddMMyyyyHHmmss")
                    iProtocol &= "Vytvoření dodacího listu číslo " & Nadpis & vbNewLine

                    ' All header dates, and the accounting year and month, come from the current
                    ' time.
                    Dim dListID As Integer = Core.NETCore.Doklady.Prijate.Doklad.Create(CSI, 15, iIDPartner, Core.NETCore.Partneri.Partner.IDProstrednik(iIDPartner), _
                                                                                    IDStredisko, Nadpis, Now, Now, Now, Now, _
                                                                                    _MenovyDoklad, platceDPH, False, Now.Year, Now.Month, _
                                                                                    doIDMena, doKurz, doKurz)

                    ' Builds the IN list from the collected IDs: orders 12, 15 and 19 give
                    ' (12,15,19).
                    Dim dadlsti As String = ""
                    For Each ado As Integer In lstIDObjednavka
                        If dadlsti.Length = 0 Then
                            dadlsti = ado
                        Else
                            dadlsti = dadlsti & "," & ado
                        End If
                    Next
                    dadlsti = "(" & dadlsti & ")"

                    ' Each order line yields its own quantity plus the summed quantity of its rows
                    ' in OBJEDNAVKY_Polozky_Vazby, or 0 when there are none. 4 ordered plus links
                    ' of 1 and 2 gives 7.
                    cmdOBJ.CommandText = "SELECT     isnull(OBJEDNAVKY_Polozky.Mnozstvi,0) +  isnull(OOD.Mnozstvi,0) as Mnozstvi, " & _
                    "            OBJEDNAVKY_Polozky.Cena_MJ, " & _
                    "           OBJEDNAVKY_Polozky.Cena_Celkem, " & _
                    "           OBJEDNAVKY_Polozky.ID_Produkt, " & _
                    "           OBJEDNAVKY_Polozky.Cizi_Nazev, " & _
                    "           OBJEDNAVKY_Polozky.Cizi_Kod FROM     " & _
                    "  OBJEDNAVKY_Polozky  " & _
                    "          LEFT JOIN  " & _
                    "          (SELECT Sum(Mnozstvi) as Mnozstvi, ID_Polozka FROM OBJEDNAVKY_Polozky_Vazby GROUP BY ID_Polozka ) OOD " & _
                    "           ON OOD.ID_Polozka = OBJEDNAVKY_Polozky.ID WHERE      ID_Objednavka in " & dadlsti
                    rdrOBJ = cmdOBJ.ExecuteReader
                    While rdrOBJ.Read
                        Mnozstvi = Core.NETCore.Database.cSysnum(rdrOBJ("Mnozstvi") & "")
                        Cena_Mj = Core.NETCore.Database.cSysnum(rdrOBJ("Cena_MJ") & "") * (1 + (pctAddPriceBuy / 100))
                        Cena_Celkem = Core.NETCore.Database.cSysnum(rdrOBJ("Cena_Celkem") & "") * (1 + (pctAddPriceBuy / 100))
                        ' The line's product ID is converted to its group, which becomes the group
                        ' of the new item.
                        IDProduktSkupina = Core.NETCore.Produkty.Produkt.IDSkupina(Val(rdrOBJ("ID_Produkt") & ""))
                        pNazev = Trim(rdrOBJ("Cizi_Nazev") & "")
                        kod = Trim(rdrOBJ("Cizi_Kod") & "")

                        Dim mi = Core.NETCore.Prevodniky.Minicross.FindItemWithExactionByGroupID(IDProduktSkupina, iIDPartner, False)
                        ' Package conversion happens only for a valid MiniCross entry whose
                        ' UnitPerPackage is above 0 and not 1. 3 packages of 10 at 50.00 become 30
                        ' pieces at 5.00, and the line total Cena_Celkem is left as it was.
                        If mi.Valid AndAlso mi.UnitPerPackage <> 1 And mi.UnitPerPackage > 0 Then
                            Mnozstvi = Mnozstvi * mi.UnitPerPackage
                            Cena_Mj = Cena_Mj / mi.UnitPerPackage
                        End If

                        Polozka = Core.NETCore.Doklady.Prijate.Doklad.CreateItem(CSI, dListID, Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.Multi, platceDPH, doKurz, Mnozstvi, IDProduktSkupina, kod, pNazev, "", Cena_Mj, Cena_Celkem, 0, 0, 0, "", True)
                        ' Chained products are added only after the main item was created (Polozka
                        ' > 0), and only when the group resolves to a product for this supplier.
                        If Polozka > 0 And CreateChainedProducts Then
                            IDProdukt = Core.NETCore.Produkty.Produkt.GetID(IDProduktSkupina, iIDPartner, False)
                            If IDProdukt > 0 Then
                                Dim pol2 As Integer
                                Dim veta = Core.NETCore.Produkty.Produkt.ChainedItems(IDProdukt, True, -1, False)
                                For Each rt In veta.Values
                                    ' Chained items take the parent's quantity and their own price
                                    ' divided by the rate. Cena 250 at doKurz 25 gives 10.00 per
                                    ' unit and 30.00 for quantity 3.
                                    pol2 = Core.NETCore.Doklady.Prijate.Doklad.CreateItem(CSI, dListID, Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.Multi, platceDPH, doKurz, Mnozstvi, rt.IDProdukt, "", "", "", rt.Cena / doKurz, (rt.Cena / doKurz) * Mnozstvi, 0, 0, 0, "", True)
                                Next
                            End If
                        End If
                    End While
                    rdrOBJ.Close()

                    iProtocol &= "Přepočet částek dokladu" & vbNewLine
                    Core.NETCore.Doklady.Prijate.Doklad.PrepocetCastek(dListID)

                    ' Same stocking and locking rules as the EDI delivery-note route, except that
                    ' no redirect to ImportNegativeIDSklad happens here.
                    If Me.Configuration.iAutoCommit Then
                        iProtocol &= "Zahájen příjem na sklad" & vbNewLine
                        If Core.NETCore.Doklady.Prijate.DodaciList.LzePrjmoutNaSklad(dListID) Then

                            If Core.NETCore.Doklady.Prijate.Doklad.NaskladnitDoklad(CSI, dListID, Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.Multi, CSI.IDSklad, CSI.IDStredisko, True, Configuration.ErrorBehavior, Configuration.UpdateBuyPrice, Configuration.UpdateSellPrice) Then
                                iProtocol &= "Uzamčení dokladu" & vbNewLine
                                Core.NETCore.Doklady.Prijate.Doklad.FullDocumentLock(dListID)
                            End If
                        Else
                            Select Case Configuration.ErrorBehavior
                                Case EDIAutomaterErrBehavior.ReceiveNothing
                                    iProtocol &= "Doklad nelze přijmout protože některé položky nemají vazbu na kartu v systému nebo nemají nákupní cenu." & vbNewLine
                                    iHasError = True
                                    Exit Select
                                Case EDIAutomaterErrBehavior.ReceiveOnlyOk
                                    If Core.NETCore.Doklady.Prijate.Doklad.NaskladnitDoklad(CSI, dListID, Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.Multi, CSI.IDSklad, CSI.IDStredisko, True, Configuration.ErrorBehavior, Configuration.UpdateBuyPrice, Configuration.UpdateSellPrice) Then
                                        iProtocol &= ">>>>>POZOR: Doklad je přijmut na sklad v režimu přijmout na sklad položky které jsou v pořádku ostatní ne." & vbNewLine
                                        iProtocol &= ">>>>>Uzamčení dokladu nebude provedeno" & vbNewLine
                                    End If
                                    Exit Select
                                Case EDIAutomaterErrBehavior.ReceiveAble
                                    If Core.NETCore.Doklady.Prijate.Doklad.NaskladnitDoklad(CSI, dListID, Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.Multi, CSI.IDSklad, CSI.IDStredisko, True, Configuration.ErrorBehavior, Configuration.UpdateBuyPrice, Configuration.UpdateSellPrice) Then
                                        iProtocol &= ">>>>>POZOR: Doklad je přijmut na sklad v režimu přijmout na sklad všechny položky (mimo položek bez vazby na kartu v systému)." & vbNewLine
                                        iProtocol &= ">>>>>Uzamčení dokladu nebude provedeno" & vbNewLine
                                    End If
                            End Select
                        End If

                        Core.NETCore.Doklady.UniversalController.Obsah(dListID, True) = Core.NETCore.Doklady.UniversalController.Obsah(dListID, True)
                        Core.NETCore.Doklady.UniversalController.StavObsahu(dListID, True) = Core.NETCore.Doklady.UniversalController.StavObsahu(dListID, True)
                    End If

                    ' Orders are closed whenever the document was built, whether or not stocking
                    ' succeeded. An exception earlier in the method jumps to the Catch and leaves
                    ' them open.
                    iProtocol &= "Uzavření objednávek" & vbNewLine
                    For Each ado As Integer In lstIDObjednavka
                        Core.NETCore.Objednavky.Dodavatele.Objednavka.Uzavreno(ado) = True
                    Next
                    iProtocol &= "Hotovo" & vbNewLine
                Else
                    iProtocol &= "Pro zadané středisko nejsou k dispozici neuzavřené objednávky" & vbNewLine
                End If

            Catch ex As Exception
                Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Finally
                ' Closes the reader and command on every path, including after an exception during
                ' reading.
                Core.NETCore.Database.Close(rdrOBJ, cmdOBJ)
            End Try
        End Function

        ''' <summary>
        ''' Entry point for the invoice pass. EdiWSTypes.Motoprofil and EdiWSTypes.GALLENEX fetch per
        ''' branch, the latter through GetInvoices_ACI. EdiWSTypes.None uses per-branch Web2WS
        ''' logins. Each invoice becomes a received invoice or, with iInvoiceAsDeliveryNote, a
        ''' received delivery note. Negative ones are imported only with ImportNegative.
        ''' </summary>
        Public Sub ImportInvoices()
            If Core.NETCore.Partneri.Dodavatel.Dodavatel.EDIAvailability(iIDPartner) Then
                iProtocol &= vbNewLine
                iProtocol &= "---------------------------------------------------------------------" & vbNewLine
                iProtocol &= "EDI - FAKTURY (" & Core.NETCore.Partneri.Partner.Nazev(iIDPartner) & ") za období " & Format(Now.AddDays(Me.Configuration.iDaysBack * -1), "dd.MM.yyyy") & " - " & Format(Now, "dd.MM.yyyy") & vbNewLine
                iProtocol &= "---------------------------------------------------------------------" & vbNewLine
                ' Only Motoprofil, GALLENEX and None have invoice routes. Any other type, Polcar
                ' included, falls through without a log line.
                Select Case Core.NETCore.Partneri.Dodavatel.Dodavatel.EDISupplierWSType(iIDPartner)
                    Case EDIOnline.EdiWSTypes.Motoprofil
                        For Each iIDSTr In Core.NETCore.Strediska.UI.BranchList()
                            If iConfiguration.IDStredisko > 0 And iIDSTr <> iConfiguration.IDStredisko Then
                                Continue For
                            End If

                            iProtocol &= "Stažení faktur pomocí webové služby pro středisko: " & Core.NETCore.Strediska.Stredisko.Nazev(iIDSTr, True) & vbNewLine
                            'načtení finálního skladu pro středisko, pokud není skald pro import nastaven

                            Dim Csi As New Core.CurrentConnection.CurrentSessionInfo(-1, -1)
                            If iConfiguration.ImportBaseIDSklad > 0 Then
                                Csi = New Core.CurrentConnection.CurrentSessionInfo(iIDSTr, iConfiguration.ImportBaseIDSklad)
                            Else
                                Csi = New Core.CurrentConnection.CurrentSessionInfo(iIDSTr, Core.NETCore.Warehouse.Sklady.IDHlavniSkladStrediska(iIDSTr))
                            End If

                            ' Returns SERVICENOTCONFIGURED when fiks or the contractor number is
                            ' empty, and the matching Case below reports that for the branch.
                            Dim Response As InterfaceDefinition.ClassesWS.wsExportInvoicesResponse = GetInvoices_MOTOPROFIL(iIDSTr)
                            Select Case Response.Status.Status
                                Case InterfaceDefinition.ClassesWS.wsReponseStatus.SUCCESS
                                    'import faktur
                                    If Response.Value.Count > 0 Then
                                        For Each Faktura As InterfaceDefinition.RALMETECInformation.Invoice In Response.Value
                                            With Faktura
                                                ' Value here is the amount from the service's
                                                ' invoice list, not a sum of items. A negative
                                                ' amount needs ImportNegative, and zero is imported
                                                ' like a positive one.
                                                If Faktura.Value < 0 Then
                                                    If Me.Configuration.ImportNegative Then
                                                        ' iInvoiceAsDeliveryNote books invoices as kind-15
                                                        ' delivery notes instead of received invoices or
                                                        ' credit notes.
                                                        If Not Configuration.iInvoiceAsDeliveryNote Then
                                                            CreateInvoice(Csi, Faktura)
                                                        Else
                                                            CreateInvoiceAsDeliveryNote(Csi, Faktura)
                                                        End If
                                                    End If
                                                Else
                                                    If Not Configuration.iInvoiceAsDeliveryNote Then
                                                        CreateInvoice(Csi, Faktura)
                                                    Else
                                                        CreateInvoiceAsDeliveryNote(Csi, Faktura)
                                                    End If

                                                End If
                                            End With
                                        Next
                                    Else
                                        iProtocol &= "Pro středisko: " & Core.NETCore.Strediska.Stredisko.Nazev(iIDSTr, True) & " nejsou k dispozici žádné faktury ke stažení." & vbNewLine
                                    End If
                                Case 900
                                    iProtocol &= "CHYBA: Chyba při stažení faktury pomocí webové služby (chyba:" & Response.Status.ErrText & ")" & vbNewLine
                                Case InterfaceDefinition.ClassesWS.wsReponseStatus.SERVICENOTCONFIGURED
                                    iProtocol &= "CHYBA: Pro středisko " & Core.NETCore.Strediska.Stredisko.Nazev(iIDSTr, True) & " služba není nakonfigurována." & vbNewLine
                            End Select

                            iProtocol &= "--------------------------------------------------------" & vbNewLine
                        Next
                    Case EDIOnline.EdiWSTypes.GALLENEX
                        For Each iIDSTr As Integer In Core.NETCore.Strediska.UI.BranchList()
                            If iConfiguration.IDStredisko > 0 And iIDSTr <> iConfiguration.IDStredisko Then
                                Continue For
                            End If
                            iProtocol &= "Stažení faktur pomocí webové služby pro středisko: " & Core.NETCore.Strediska.Stredisko.Nazev(iIDSTr, True) & vbNewLine
                            'načtení finálního skladu pro středisko, pokud není skald pro import nastaven

                            Dim Csi As New Core.CurrentConnection.CurrentSessionInfo(-1, -1)
                            If iConfiguration.ImportBaseIDSklad > 0 Then
                                Csi = New Core.CurrentConnection.CurrentSessionInfo(iIDSTr, iConfiguration.ImportBaseIDSklad)
                            Else
                                Csi = New Core.CurrentConnection.CurrentSessionInfo(iIDSTr, Core.NETCore.Warehouse.Sklady.IDHlavniSkladStrediska(iIDSTr))
                            End If

                            ' GALLENEX branches use the ACI fetcher.
                            Dim Response As InterfaceDefinition.ClassesWS.wsExportInvoicesResponse = GetInvoices_ACI(iIDSTr)
                            ' The ACI fetcher returns SERVICENOTCONFIGURED when login or password
                            ' is empty, reported by the Case below.
                            Select Case Response.Status.Status
                                Case InterfaceDefinition.ClassesWS.wsReponseStatus.SUCCESS
                                    'import faktur
                                    If Response.Value.Count > 0 Then
                                        For Each Faktura As InterfaceDefinition.RALMETECInformation.Invoice In Response.Value
                                            With Faktura
                                                ' Value comes from the ACI ValCur attribute of the
                                                ' invoice.
                                                If Faktura.Value < 0 Then
                                                    If Me.Configuration.ImportNegative Then
                                                        If Not Configuration.iInvoiceAsDeliveryNote Then
                                                            CreateInvoice(Csi, Faktura)
                                                        Else
                                                            CreateInvoiceAsDeliveryNote(Csi, Faktura)
                                                        End If
                                                    End If
                                                Else
                                                    If Not Configuration.iInvoiceAsDeliveryNote Then
                                                        CreateInvoice(Csi, Faktura)
                                                    Else
                                                        CreateInvoiceAsDeliveryNote(Csi, Faktura)
                                                    End If

                                                End If
                                            End With
                                        Next
                                    Else
                                        iProtocol &= "Pro středisko: " & Core.NETCore.Strediska.Stredisko.Nazev(iIDSTr, True) & " nejsou k dispozici žádné faktury ke stažení." & vbNewLine
                                    End If
                                Case 900
                                    iProtocol &= "CHYBA: Chyba při stažení faktury pomocí webové služby (chyba:" & Response.Status.ErrText & ")" & vbNewLine
                                Case InterfaceDefinition.ClassesWS.wsReponseStatus.SERVICENOTCONFIGURED
                                    iProtocol &= "CHYBA: Pro středisko " & Core.NETCore.Strediska.Stredisko.Nazev(iIDSTr, True) & " služba není nakonfigurována." & vbNewLine
                            End Select

                            iProtocol &= "--------------------------------------------------------" & vbNewLine

                        Next
                    Case EDIOnline.EdiWSTypes.None
                        If Not Core.NETCore.Partneri.Dodavatel.Dodavatel.EDIUseStrediskoLogin(iIDPartner) Then
                            iProtocol &= "Pro tohoto dodavatele není dostupná konfigurace pro EDI v závislosti na středisku. Pro plně automatický import musí být přihlášení nastaveno na úrovni střediska." & vbNewLine
                            Return
                        End If

                        Dim list = Core.NETCore.Partneri.Dodavatel.Dodavatel.EDILoginList(iIDPartner)
                        For Each Login In list
                            'pokud je zadán konkrétní filtr tak pokračujem až po středisko ve filtru
                            If iConfiguration.IDStredisko > 0 And iConfiguration.IDStredisko <> Login.IDStredisko Then
                                Continue For
                            End If
                            'načtení finálního skladu pro středisko, pokud není skald pro import nastaven

                            Dim Csi As New Core.CurrentConnection.CurrentSessionInfo(-1, -1)
                            If iConfiguration.ImportBaseIDSklad > 0 Then
                                Csi = New Core.CurrentConnection.CurrentSessionInfo(Login.IDStredisko, iConfiguration.ImportBaseIDSklad)
                            Else
                                Csi = New Core.CurrentConnection.CurrentSessionInfo(Login.IDStredisko, Core.NETCore.Warehouse.Sklady.IDHlavniSkladStrediska(Login.IDStredisko))
                            End If

                            ' A branch without a resolvable warehouse is skipped before any
                            ' connection is made.
                            If Csi.IDSklad <= 0 Then
                                iProtocol &= "Pro středisko: " & Core.NETCore.Strediska.Stredisko.Nazev(Login.IDStredisko, True) & " není nastaven hlavní sklad. Import pro toto středisko nelze provést." & vbNewLine
                                Continue For
                            End If

                            iProtocol &= "Import faktur ze systému dodavatele pro středisko: " & Core.NETCore.Strediska.Stredisko.Nazev(Login.IDStredisko, True) & vbNewLine
                            ' Connection, fetch and per-invoice errors are caught inside the
                            ' overload, so the next login still runs.
                            ImportInvoices(Login, Csi)

                        Next
                End Select
            Else
                iProtocol &= "Pro tohoto dodavatele není dostupná žádná konfigurace pro EDI." & vbNewLine
            End If
        End Sub

        ''' <summary>
        ''' Invoice counterpart of the login-based delivery-note import. It uses the same
        ''' five-attempt connection to the branch's Web2WS endpoint, then calls ExportInvoices for
        ''' the window. The branch and warehouse filters and the ImportNegative rule apply, and each
        ''' invoice goes to CreateInvoice or CreateInvoiceAsDeliveryNote. Any exception, a
        ''' non-SUCCESS status included, is logged, sets HasError and ends this login, and the
        ''' client is closed or aborted in Finally.
        ''' </summary>
        Public Sub ImportInvoices(ByVal Login As Core.NETCore.Partneri.Dodavatel.Dodavatel.EDILoginData, ByVal CSI As Core.CurrentConnection.CurrentSessionInfo)
            iProtocol &= "Příprava spojení s webovou službou..." & vbNewLine
            Dim WS As IxleZa.EDI.Web2WS.Web2WSClient = Nothing
            Dim failCount As Integer
            Try
                'Vytvoření spojení s webovou službou
                failCount = 1
                ' Attempts 1 to 5 with a 15-second pause after each failure but the last; the
                ' fifth failure is rethrown.
                Do While failCount <= 5
                    Try
                        WS = New IxleZa.EDI.Web2WS.Web2WSClient()
                        ' Transport security for https URLs, as in the delivery-note import.
                        If Login.URL.ToString.ToLower.StartsWith("https") Then
                            Dim basicBinding As ServiceModel.BasicHttpBinding = WS.Endpoint.Binding
                            basicBinding.Security.Mode = ServiceModel.BasicHttpSecurityMode.Transport
                            WS.Endpoint.Binding = basicBinding
                        End If
                        WS.Endpoint.Address = New System.ServiceModel.EndpointAddress(Login.URL & "/web2ws.svc")
                        WS.Endpoint.Binding.SendTimeout = New System.TimeSpan(0, 2, 30)
                        WS.Endpoint.Binding.ReceiveTimeout = New System.TimeSpan(0, 5, 00)
                        WS.Open()
                        WS.ServiceVersion()
                        iProtocol &= "Příprava spojení s webovou službou...OK" & vbNewLine
                        Exit Do
                    Catch ex As Exception
                        If failCount < 5 Then
                            failCount += 1
                            iProtocol &= "Příprava spojení s webovou službou...Neúspěšný pokus " & failCount & " z 5 - (prodleva opakování 15 sec.)" & vbNewLine
                            If WS IsNot Nothing Then WS.Abort()
                            Threading.Thread.Sleep(15 * 1000)
                        Else
                            Throw ex
                        End If
                    End Try
                Loop
                iProtocol &= "Import faktur ze systému dodavatele..." & vbNewLine
                'import faktur   
                Dim Response As InterfaceDefinition.ClassesWS.wsExportInvoicesResponse = WS.ExportInvoices(Login.Login, Login.Pass, Now.AddDays(Me.Configuration.iDaysBack * -1), Now)
                ' Any status other than SUCCESS becomes an exception, so it is logged once, in the
                ' Catch.
                If Response.Status.Status = InterfaceDefinition.ClassesWS.wsReponseStatus.SUCCESS Then
                    iProtocol &= "Import faktur ze systému dodavatele...OK (celkem:" & Response.Value.Count & ")" & vbNewLine
                    For Each Invoice As InterfaceDefinition.RALMETECInformation.Invoice In Response.Value
                        iProtocol &= ">>> Zahájen import faktury:" & Invoice.Number & " ********************************* " & vbNewLine

                        ' Empty filter lists let every invoice through.
                        If Me.Configuration.FilteredBranch.Count > 0 AndAlso Not Me.Configuration.FilteredBranch.Contains(Invoice.IDStredisko) Then
                            iProtocol &= "INFO: Faktura:" & Invoice.Number & " vynechána pomocí filtru střediska ********************************* " & vbNewLine
                            Continue For
                        End If

                        If Me.Configuration.FilteredWhs.Count > 0 AndAlso Not Me.Configuration.FilteredWhs.Contains(Invoice.IDSklad) Then
                            iProtocol &= "INFO: Faktura:" & Invoice.Number & " vynechána pomocí filtru skladu ********************************* " & vbNewLine
                            Continue For
                        End If

                        ' Skipped negatives are logged but do not set HasError.
                        If Invoice.Value < 0 Then
                            If iConfiguration.ImportNegative Then
                                If Not Configuration.iInvoiceAsDeliveryNote Then
                                    CreateInvoice(CSI, Invoice)
                                Else
                                    CreateInvoiceAsDeliveryNote(CSI, Invoice)
                                End If
                                iProtocol &= ">>> Dokončen faktury:" & Invoice.Number & " ********************************* " & vbNewLine
                            Else
                                iProtocol &= ">>> Import import faktury:" & Invoice.Number & " byl vynechán (záporný doklad) ********************************* " & vbNewLine
                            End If
                        Else
                            If Not Configuration.iInvoiceAsDeliveryNote Then
                                CreateInvoice(CSI, Invoice)
                            Else
                                CreateInvoiceAsDeliveryNote(CSI, Invoice)
                            End If

                            iProtocol &= ">>> Dokončen faktury:" & Invoice.Number & " ********************************* " & vbNewLine
                        End If
                    Next
                Else
                    Throw New Exception("Nelze načíst faktury pomocí EDI (response=" & Response.Status.Status.ToString & ")")
                End If
            Catch ex As Exception
                iProtocol &= "EDI TASK TRANSPORT FINISHED WITH ERROR: " & ex.Message.ToString & vbNewLine
                iHasError = True
                Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Finally
                If WS IsNot Nothing Then
                    ' Aborts a faulted channel and closes any other.
                    If WS.State = System.ServiceModel.CommunicationState.Faulted Then WS.Abort() Else WS.Close()
                End If
            End Try
        End Sub


        ''' <summary>
        ''' převod s ystému MOTOPROFIL
        ''' </summary>
        Public Function GetInvoices_MOTOPROFIL(ByVal IDStredisko As Integer) As InterfaceDefinition.ClassesWS.wsExportInvoicesResponse
            ' Reads fiks and the contractor number for the branch, lists invoices day by day from
            ' today back iDaysBack days, and fetches each invoice's lines. The invoice amount
            ' comes from the listing line rather than from the items. IDs are not checked for
            ' repeats across days.
            Dim MotoResult As Core.OnlineWSSupplier.Motoprofil.WSMotoKlientSoapClient = Nothing

            Try
                iProtocol &= "Příprava spojení s webovou službou" & vbNewLine
                Dim fiks As String = "", nr_kont As String = ""
                'nacteni konfigurace

                Dim Configuration As String = Core.NETCore.Partneri.Dodavatel.Dodavatel.OnlineWSConfiguration(Me.iIDPartner, IDStredisko)
                If Configuration.Length > 0 Then
                    Dim xmlConfig As New XmlDocument
                    xmlConfig.InnerXml = Configuration
                    Try
                        fiks = xmlConfig.SelectSingleNode("Configuration").Attributes("fiks").Value
                    Catch
                    End Try
                    Try
                        nr_kont = xmlConfig.SelectSingleNode("Configuration").Attributes("nr_kontrahenta_motonet").Value
                    Catch
                    End Try
                End If
                '/nacteni konfigurace

                If fiks.Length = 0 Or nr_kont.Length = 0 Then
                    ' If either value is empty, the method returns SERVICENOTCONFIGURED before any
                    ' service call, so HasError stays unset.
                    Return New InterfaceDefinition.ClassesWS.wsExportInvoicesResponse(New InterfaceDefinition.RALMETECInformation.InvoiceList, New InterfaceDefinition.ClassesWS.wsResponse(InterfaceDefinition.ClassesWS.wsReponseStatus.SERVICENOTCONFIGURED, "SERVICE NOT CONFIGURED"))
                End If


                Dim IDmena As Integer = Core.NETCore.Partneri.Partner.IDCurrency(Me.iIDPartner)

                MotoResult = New Core.OnlineWSSupplier.Motoprofil.WSMotoKlientSoapClient

                ' Replaces the process-wide validation callback before the first call, as the
                ' delivery-note fetcher does.
                Net.ServicePointManager.ServerCertificateValidationCallback = AddressOf AcceptAllCertifications

                Dim sFaktBase(100) As String
                Dim sFaktPol(1000) As String
                Dim ListF As New InterfaceDefinition.RALMETECInformation.InvoiceList

                Dim DD As Date, DNforDay As String


                ' iDaysBack 0 still queries today once.
                For i As Integer = 0 To Me.Configuration.iDaysBack

                    DD = Now.AddDays(i * -1)
                    sFaktBase = MotoResult.ZwrocNumeryFaktur(fiks, nr_kont, DD)
                    If sFaktBase.Length <> 0 Then
                        For fc As Integer = 0 To sFaktBase.Length - 1
                            DNforDay = sFaktBase(fc)
                            ' A listing line needs at least two |-separated parts, the ID first
                            ' and the amount second. Anything shorter aborts the whole fetch with
                            ' FAILED and the raw line.
                            If DNforDay.Split(New Char() {"|"c}).Length > 1 Then
                                Dim DLID As String = DNforDay.Split(New Char() {"|"c})(0)
                                ' DLnum holds the amount, not a document number. It fills the
                                ' three amount arguments of the header through CDbl.
                                Dim DLnum As String = CStr(Core.NETCore.Database.cSysnum(DNforDay.Split(New Char() {"|"c})(1)))

                                ' The invoice number is the listing ID. The due date is seven days
                                ' after the queried day, and the creation and tax dates are the
                                ' queried day.
                                Dim DNh As New InterfaceDefinition.RALMETECInformation.Invoice(-1, "FA", 1, DLID, DD, DD.AddDays(7), DD, "FA", "", "", CDbl(DLnum), CDbl(DLnum), 0, CDbl(DLnum), False, Core.NETCore.WorldRegions.Currency.Currency.Zkratka, Core.NETCore.WorldRegions.Currency.Currency(IDmena).Zkratka, 1, "")


                                sFaktPol = MotoResult.ZwrocPozycjeFaktury(fiks, nr_kont, DLID)
                                If sFaktPol.Length <> 0 Then

                                    Dim DNi As InterfaceDefinition.RALMETECInformation.InvoiceItem
                                    Dim sPOl, sCizKend, sMJ_k, sNAzev, vyrobc As String
                                    Dim cena, qty As Double

                                    ' Item fields by position: 0 code, 1 name, 2 unit text, 3
                                    ' quantity, 4 unit price, 5 manufacturer. X1|Pad|ks|2|40.00|M
                                    ' gives quantity 2, price 40.00 and totals of 80.00. A line
                                    ' with fewer than six fields throws, and the whole fetch
                                    ' returns FAILED.
                                    For pi As Integer = 0 To sFaktPol.Length - 1
                                        sPOl = sFaktPol(pi)

                                        sCizKend = Trim(sPOl.Split(New Char() {"|"c})(0) & "")
                                        sNAzev = Trim(sPOl.Split(New Char() {"|"c})(1) & "")
                                        sMJ_k = Trim(sPOl.Split(New Char() {"|"c})(2) & "")
                                        qty = Core.NETCore.Database.cSysnum(sPOl.Split(New Char() {"|"c})(3) & "")
                                        cena = Core.NETCore.Database.cSysnum(sPOl.Split(New Char() {"|"c})(4) & "")
                                        vyrobc = Trim(sPOl.Split(New Char() {"|"c})(5) & "")

                                        DNi = New InterfaceDefinition.RALMETECInformation.InvoiceItem(-1, 1, -1, -1, sNAzev, sNAzev, sCizKend, qty, 0, cena, cena, cena * qty, cena * qty, cena * qty, CStr(qty), vyrobc, "", "", -1, 0, "", "", "")
                                        DNh.Items.Add(Guid.NewGuid.ToString, DNi)

                                    Next
                                End If

                                ' The invoice is added even when no item lines came back.
                                ListF.Add(DNh)
                                iProtocol &= "Stažení faktury " & DLID & " OK " & vbNewLine
                            Else
                                Return New InterfaceDefinition.ClassesWS.wsExportInvoicesResponse(New InterfaceDefinition.RALMETECInformation.InvoiceList, New InterfaceDefinition.ClassesWS.wsResponse(InterfaceDefinition.ClassesWS.wsReponseStatus.FAILED, "WS RECEIVED CONTENT = " & DNforDay))
                            End If
                        Next
                    End If

                Next

                Return New InterfaceDefinition.ClassesWS.wsExportInvoicesResponse(ListF, New InterfaceDefinition.ClassesWS.wsResponse(InterfaceDefinition.ClassesWS.wsReponseStatus.SUCCESS, ""))

            Catch ex As Exception
                iProtocol &= "EDI TASK TRANSPORT FINISHED WITH ERROR: " & ex.Message.ToString & vbNewLine
                iHasError = True
                Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
                Return New InterfaceDefinition.ClassesWS.wsExportInvoicesResponse(New InterfaceDefinition.RALMETECInformation.InvoiceList, New InterfaceDefinition.ClassesWS.wsResponse(InterfaceDefinition.ClassesWS.wsReponseStatus.FAILED, ex.ToString))
            Finally
                If MotoResult IsNot Nothing Then MotoResult.Close()
            End Try


        End Function


        ''' <summary>
        ''' Nacist seznam faktur ze systemu ACI
        ''' </summary>
        Public Function GetInvoices_ACI(ByVal IDStredisko As Integer) As InterfaceDefinition.ClassesWS.wsExportInvoicesResponse
            ' Reads the ACI login, password and allowed delivery addresses, then asks the I6
            ' service for the invoice list over the window. For each accepted invoice it asks
            ' again for the lines by invoice code. An empty login or password gives
            ' SERVICENOTCONFIGURED. Any exception sets HasError and returns FAILED with its text.
            Dim MotoResult As Core.AciWS.I6WebService = Nothing

            Try
                iProtocol &= "Příprava spojení s webovou službou (AciWS.I6WebService)" & vbNewLine
                Dim _ACILogin As String = "", _ACIPassword As String = "", _ACIDeliveryAdress() As String
                'nacteni konfigurace

                Dim Configuration As String = Core.NETCore.Partneri.Dodavatel.Dodavatel.OnlineWSConfiguration(Me.iIDPartner, IDStredisko)
                If Configuration.Length > 0 Then
                    Dim xmlConfig As New XmlDocument
                    xmlConfig.InnerXml = Configuration
                    Try
                        _ACILogin = xmlConfig.SelectSingleNode("Configuration").Attributes("AciLogin").Value
                    Catch
                    End Try
                    Try
                        _ACIPassword = xmlConfig.SelectSingleNode("Configuration").Attributes("AciPassword").Value
                    Catch
                    End Try
                    Try
                        ' DeliveryAdress is a ;-separated list of CstId values. TestDeliveryAdress
                        ' accepts an invoice whose CstId is empty or appears in that list.
                        _ACIDeliveryAdress = xmlConfig.SelectSingleNode("Configuration").Attributes("DeliveryAdress").Value.ToString.Split(CChar(";"))
                    Catch
                    End Try
                End If
                '/nacteni konfigurace

                If _ACILogin.Length = 0 Or _ACIPassword.Length = 0 Then
                    Return New InterfaceDefinition.ClassesWS.wsExportInvoicesResponse(New InterfaceDefinition.RALMETECInformation.InvoiceList, New InterfaceDefinition.ClassesWS.wsResponse(InterfaceDefinition.ClassesWS.wsReponseStatus.SERVICENOTCONFIGURED, "SERVICE NOT CONFIGURED"))
                End If


                Dim IDmena As Integer = Core.NETCore.Partneri.Partner.IDCurrency(Me.iIDPartner)

                MotoResult = New Core.AciWS.I6WebService
                ' Login and password go to the service proxy as network credentials, not as call
                ' arguments.
                MotoResult.Credentials = New System.Net.NetworkCredential(_ACILogin, _ACIPassword)
                Dim ListF As New InterfaceDefinition.RALMETECInformation.InvoiceList

                ' The window runs from iDaysBack days ago to tomorrow, times of day kept.
                Dim ACIEFROM As Date = Now.AddDays(CInt(Me.Configuration.iDaysBack * -1))
                Dim ACIETO As Date = Now.AddDays(1)
                Dim InvHeader As InterfaceDefinition.RALMETECInformation.Invoice
                Dim ds As Xml.XmlNode = MotoResult.GetResultByFromTo("ACIInvList", ACIEFROM, ACIETO)

                Dim InvNum As String = "", inv_id As Integer, InvValue As Double
                Dim nDate As Date

                Dim SearchString As String
                Dim xnav As System.Xml.XPath.XPathNavigator
                Dim xmlMan As System.Xml.XPath.XPathDocument
                Dim root As Xml.XmlNode
                Dim readerItems As System.Xml.XmlReader
                Dim nodeIterM1 As System.Xml.XPath.XPathNodeIterator


                Dim colPrice, colPriceWhtTax, colVAT As Double
                Dim lngMnozstvi As Double
                Dim detaill As InterfaceDefinition.RALMETECInformation.InvoiceItem

                Dim docItemId As Integer, itemCode As String, dMena As String, itemMainName As String

                Using reader As System.Xml.XmlReader = System.Xml.XmlReader.Create(New System.IO.StringReader(ds.OuterXml))
                    ' Streams the list XML and visits each Invoice element in document order.
                    ' Elements without attributes are skipped.
                    While reader.ReadToFollowing("Invoice")
                        If reader.AttributeCount > 0 AndAlso TestDeliveryAdress(reader.GetAttribute("CstId"), _ACIDeliveryAdress) Then
                            ' DateAcc is read by position in the form yyyy-MM-dd: characters 0 to
                            ' 3 give the year, 5 and 6 the month, 8 and 9 the day. A shorter or
                            ' differently shaped value throws and ends the fetch.
                            nDate = New Date(CInt(reader.GetAttribute("DateAcc").Substring(0, 4)), CInt(reader.GetAttribute("DateAcc").Substring(5, 2)), CInt(reader.GetAttribute("DateAcc").Substring(8, 2)))
                            ' A missing or non-numeric Id gives 0 through Val.
                            inv_id = CInt(Val(reader.GetAttribute("Id") & ""))
                            InvNum = Trim(reader.GetAttribute("Code") & "")
                            InvValue = Core.NETCore.Database.cSysnum(reader.GetAttribute("ValCur") & "")

                            ' All header amounts equal ValCur, and the due date is DateAcc plus
                            ' seven days.
                            InvHeader = New InterfaceDefinition.RALMETECInformation.Invoice(inv_id, "FA", 1, InvNum, nDate, nDate.AddDays(7), nDate, "FA", "", "", InvValue, InvValue, 0, InvValue, False, Core.NETCore.WorldRegions.Currency.Currency.Zkratka, Core.NETCore.WorldRegions.Currency.Currency(IDmena).Zkratka, 2, "")

                            With InvHeader
                                ' A second call per invoice fetches its lines, looked up by the
                                ' invoice Code.
                                root = MotoResult.GetResultByCode("ACIDocTrInv", InvHeader.Number)
                                readerItems = System.Xml.XmlReader.Create(New System.IO.StringReader(root.OuterXml))

                                xmlMan = New System.Xml.XPath.XPathDocument(readerItems)
                                xnav = xmlMan.CreateNavigator
                                ' Item rows are the InvItem children of Result/Invoice in the
                                ' detail response.
                                SearchString = "/Result/Invoice/InvItem"
                                nodeIterM1 = xnav.Select(SearchString)

                                While nodeIterM1.MoveNext
                                    docItemId = CInt(Val(nodeIterM1.Current.GetAttribute("Id", "") & ""))
                                    itemCode = Trim(nodeIterM1.Current.GetAttribute("StiCode", "") & "")
                                    dMena = "ACI"
                                    itemMainName = Trim(nodeIterM1.Current.GetAttribute("StiName", "") & "")
                                    ' Net and gross unit prices come from PrcCur and PrcTaxCur,
                                    ' and each total is that price times Qty. 3 units at 10.00 net
                                    ' and 12.10 gross give 30.00 and 36.30.
                                    colPrice = Core.NETCore.Database.cSysnum(nodeIterM1.Current.GetAttribute("PrcCur", ""))
                                    colPriceWhtTax = Core.NETCore.Database.cSysnum(nodeIterM1.Current.GetAttribute("PrcTaxCur", ""))
                                    lngMnozstvi = Core.NETCore.Database.cSysnum(nodeIterM1.Current.GetAttribute("Qty", ""))
                                    colVAT = Core.NETCore.Database.cSysnum(nodeIterM1.Current.GetAttribute("TaxRate", ""))

                                    detaill = New InterfaceDefinition.RALMETECInformation.InvoiceItem(docItemId, 1, -1, -1, itemCode, itemCode, dMena, lngMnozstvi, 0, colPrice, colPriceWhtTax, colPrice * lngMnozstvi, colPriceWhtTax * lngMnozstvi, colPrice * lngMnozstvi, "", itemMainName, "", "", -1, colVAT, "", "", "")

                                    ' Items are keyed by their ACI item Id as text.
                                    .Items.Add(CStr(detaill.ItemID), detaill)
                                End While
                                ListF.Add(InvHeader)
                            End With
                        End If
                    End While
                End Using

                Return New InterfaceDefinition.ClassesWS.wsExportInvoicesResponse(ListF, New InterfaceDefinition.ClassesWS.wsResponse(InterfaceDefinition.ClassesWS.wsReponseStatus.SUCCESS, ""))

            Catch ex As Exception
                iProtocol &= "EDI TASK TRANSPORT FINISHED WITH ERROR: " & ex.Message.ToString & vbNewLine
                iHasError = True
                Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
                Return New InterfaceDefinition.ClassesWS.wsExportInvoicesResponse(New InterfaceDefinition.RALMETECInformation.InvoiceList, New InterfaceDefinition.ClassesWS.wsResponse(InterfaceDefinition.ClassesWS.wsReponseStatus.FAILED, ex.ToString))
            End Try

        End Function

        ''' <summary>
        ''' An empty CstId always passes. Otherwise the value must match a list entry exactly: with
        ''' the list 100;205, 205 is accepted and 300 rejected.
        ''' </summary>
        Public Function TestDeliveryAdress(ByVal CstIdTest As String, ByVal DeliveryAddr() As String) As Boolean
            If CstIdTest = "" Then Return True
            For Each tsc As String In DeliveryAddr
                If tsc = CstIdTest Then Return True
            Next
            Return False
        End Function

        ''' <summary>
        ''' Books one Invoice as a received invoice, or as a credit note when its Value is zero or
        ''' negative, unless one with that number already exists. Items go through the same mapping
        ''' and price steps as in CreateDeliveryNote, but their type decides how each is created.
        ''' With iInvoiceAutoPair, a line already received on a delivery note is linked to the
        ''' invoice instead of added again. With iAutoCommit the invoice is then stocked and locked
        ''' to stock.
        ''' </summary>
        Public Sub CreateInvoice(ByVal CSI As Core.CurrentConnection.CurrentSessionInfo, ByVal Invoice As InterfaceDefinition.RALMETECInformation.Invoice)
            Dim ETT As Boolean = True 'EXCHANGE TO TRANSPORT MODE
            Dim DocTyp As Core.NETCore.Doklady.Vydane.Enums.Druhy = Core.NETCore.Doklady.Vydane.Enums.Druhy.Faktury
            ' Value 0 counts as a credit note, because only a strictly positive total selects
            ' Faktury.
            If Invoice.Value > 0 Then
                DocTyp = Core.NETCore.Doklady.Vydane.Enums.Druhy.Faktury
            Else
                DocTyp = Core.NETCore.Doklady.Vydane.Enums.Druhy.DobropisFA
            End If

            ' The duplicate check uses the kind chosen above together with the supplier and the
            ' number.
            If Not Core.NETCore.Doklady.Prijate.Doklad.Exist(DocTyp, Me.iIDPartner, Invoice.Number) Then
                Dim ImportPolozekDleMiniCross As Boolean = IIf(Core.NETCore.Partneri.Dodavatel.Dodavatel.EDIDontUseMinicross(iIDPartner), False, True)

                Dim Castka, Cena As Double
                Dim _JePlatceDPH As Boolean = False
                Dim _MenovyDoklad As Boolean = False
                If Core.NETCore.Partneri.Partner.Region(iIDPartner).IDRegion <> 1 Then
                    _MenovyDoklad = True
                    If Core.NETCore.Partneri.Partner.PlatceDPH(iIDPartner) Then
                        _JePlatceDPH = True
                    End If
                End If

                Dim IDMenaDoklad As Integer = Core.NETCore.WorldRegions.Currency.Currency.ID
                Dim IDMenaPlatby As Integer = Core.NETCore.WorldRegions.Currency.GetCurrencyByISO(Invoice.CurrencyOfPayment)
                If IDMenaPlatby = -1 Then IDMenaPlatby = IDMenaDoklad
                Dim ER = Core.Shared.WorldRegions.ExchangeRates.GetExchnageRate2(Core.Shared.WorldRegions.ExchangeRates.UsingTypes.NakupFaktur, IDMenaPlatby, iIDPartner)

                ' Header dates are creation, payment due, and the tax date twice. The accounting
                ' year and month follow the tax date. _MenovyDoklad, set from the region alone, is
                ' the foreign-currency flag here.
                Dim facList As Integer = Core.NETCore.Doklady.Prijate.Doklad.Create(CSI, DocTyp, Me.iIDPartner, Core.NETCore.Partneri.Partner.IDProstrednik(iIDPartner), CSI.IDStredisko, Invoice.Number, Invoice.DateCreated, Invoice.DatePayment, Invoice.DateUZP, Invoice.DateUZP, _MenovyDoklad, _JePlatceDPH, False, Invoice.DateUZP.Year, Invoice.DateUZP.Month, IDMenaPlatby, ER.exRateBuy, ER.exRateBuy)

                If facList > 0 Then
                    Dim Poradi As Integer = 1

                    Dim lSkupina As String = ""
                    Dim lCena, lCelkemPoSlevach, lQty As Double
                    lSkupina = ""
                    lQty = 0 : lCena = 0 : lCelkemPoSlevach = 0
                    For Each InvoiceItem In Invoice.Items.Values
                        If Core.CurrentConnection.mdCurrent.User.InterfaceType <> Core.Login.Enums.InterfaceTypes.Service Then
                            Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(Invoice.Count, Poradi, "Probíhá import položky dokladu ...")
                        End If

                        ' Each value is treated as an InvoiceItem inside the With block, which
                        ' also writes back the back-filled prices.
                        With CType(InvoiceItem, InterfaceDefinition.RALMETECInformation.InvoiceItem)
                            lSkupina = .GroupKey
                            lQty = .Quantity

                            Dim PID As Integer = -1
                            Dim _MJMn As Double = 1
                            If Not ImportPolozekDleMiniCross Then
                                PID = Core.NETCore.Produkty.Skupina.GetID(lSkupina, .Mark, False)
                            Else
                                If ImportPolozekDleMiniCross = ETT Then
                                    Dim MItem As Core.NETCore.Prevodniky.Minicross.MinicrossItem = Core.NETCore.Prevodniky.Minicross.FindItem(lSkupina, iIDPartner, .Mark, .Mark, False)
                                    PID = MItem.IDSkupina
                                    _MJMn = MItem.UnitPerPackage
                                End If
                            End If

                            If PID = -1 And .ProductKey <> .GroupKey And Core.NETCore.Partneri.Dodavatel.Dodavatel.EDIUseSupplierInternalCode(iIDPartner) Then
                                PID = Core.NETCore.Produkty.Skupina.GetIDInternalCode(.ProductKey)
                            End If



                            If .UnitPriceAfterDiscount = 0 And .TotalPriceAfterDiscount <> 0 And .Quantity <> 0 Then .UnitPriceAfterDiscount = .TotalPriceAfterDiscount / .Quantity : .UnitPriceAfterDiscountWithVAT = .TotalPriceAfterDiscountWithVAT / .Quantity
                            If .TotalPriceAfterDiscount = 0 And .UnitPriceAfterDiscount <> 0 And .Quantity <> 0 Then .TotalPriceAfterDiscount = .UnitPriceAfterDiscount * .Quantity : .TotalPriceAfterDiscountWithVAT = .UnitPriceAfterDiscountWithVAT * .Quantity

                            Cena = .UnitPriceAfterDiscount
                            Castka = .TotalPriceAfterDiscount

                            Dim pctCharge As Double = Core.NETCore.Partneri.Dodavatel.Dodavatel.EDIPercentCharge(iIDPartner)
                            If pctCharge > 0 Then
                                Cena = Cena * (1 + (pctCharge / 100))
                                Castka = Cena * lQty
                            End If


                            If lQty < 0 Then
                                Cena = Math.Abs(Cena) * -1
                                Castka = Math.Abs(Castka) * -1
                            End If

                            Cena = Math.Round(Cena, 2)
                            Castka = Math.Round(Castka, 2)

                            ' ItemTypeID picks the path. Text items use the short CreateItem
                            ' overload without group or package conversion. noninvoiced_item lines
                            ' are dropped without a log line. Every other type is a priced item.
                            Select Case CType(.ItemTypeID, Core.NETCore.Doklady.Vydane.Enums.TypPolozky)
                                Case Core.NETCore.Doklady.Vydane.Enums.TypPolozky.text
                                    iProtocol &= "Import položky : " & lSkupina & IIf(PID = -1, " Položka nenalezena v převodníku MiniCROSS", "") & vbNewLine
                                    Core.NETCore.Doklady.Prijate.Doklad.CreateItem(CSI, facList, _JePlatceDPH, ER.exRateBuy, lQty, lSkupina, .Text, .Mark, Cena, Castka)
                                Case Core.NETCore.Doklady.Vydane.Enums.TypPolozky.noninvoiced_item
                                Case Else
                                    iProtocol &= "Import položky : " & lSkupina & IIf(PID = -1, " Položka nenalezena v převodníku MiniCROSS", "") & vbNewLine
                                    ' Auto-pairing looks for an item of this group's product on
                                    ' the supplier's kind-15 document numbered
                                    ' StockDocumentNumber. A hit links that existing item to the
                                    ' invoice, and no new item is created.
                                    If iConfiguration.iInvoiceAutoPair Then
                                        'pokud je polozka jiz naskladnena pomocí DL tak se pouze provede spojeni a neimportuje se nova polozka
                                        Dim dlPolozka As Integer
                                        Dim dlnum As String

                                        dlnum = .StockDocumentNumber
                                        dlPolozka = GetDeliverNoteItemID(PID, iIDPartner, dlnum)

                                        If dlPolozka > 0 Then
                                            iProtocol &= "INFORMACE: Položka je již naskladněna dodacím listem " & dlnum & ". Položka bude propojena s fakturou." & vbNewLine
                                            If ConnectDeliveryNoteItemToInvoice(dlPolozka, facList) Then
                                                iProtocol &= "INFORMACE: Položka dodacího listu je nyní propojena s dokladem." & vbNewLine
                                            End If
                                        Else
                                            ' No matching delivery-note item, so the line is
                                            ' created as usual, in JednoZobrazeni display mode
                                            ' like every priced invoice item.
                                            Core.NETCore.Doklady.Prijate.Doklad.CreateItem(CSI, facList, Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.JednoZobrazeni, _JePlatceDPH, ER.exRateBuy, lQty * _MJMn, PID, lSkupina, .Text, .Mark, Cena / _MJMn, Castka, 0, 0, 0, "", True)
                                        End If
                                    Else
                                        Core.NETCore.Doklady.Prijate.Doklad.CreateItem(CSI, facList, Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.JednoZobrazeni, _JePlatceDPH, ER.exRateBuy, lQty * _MJMn, PID, lSkupina, .Text, .Mark, Cena / _MJMn, Castka, 0, 0, 0, "", True)
                                    End If
                            End Select

                            Poradi += 1
                        End With
                    Next

                    'prepocet po vytvoreni
                    Core.NETCore.Doklady.Prijate.Doklad.PrepocetCastek(facList)

                    If Me.Configuration.iAutoCommit Then
                        iProtocol &= "Zahájen příjem na sklad" & vbNewLine

                        ' Invoices use the generic Doklad.LzePrjmoutNaSklad and lock with
                        ' FullDocumentLockToStock. Delivery notes use DodaciList.LzePrjmoutNaSklad
                        ' and FullDocumentLock instead.
                        If Core.NETCore.Doklady.Prijate.Doklad.LzePrjmoutNaSklad(facList) Then
                            ' Negative invoices can be redirected to ImportNegativeIDSklad, but
                            ' only on this path, where every item can be received.
                            If Invoice.Value < 0 And Me.Configuration.ImportNegativeIDSklad > 0 Then
                                CSI = New Core.CurrentConnection.CurrentSessionInfo(CSI.IDStredisko, Me.Configuration.ImportNegativeIDSklad)
                            End If

                            If Core.NETCore.Doklady.Prijate.Doklad.NaskladnitDoklad(CSI, facList, Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.JednoZobrazeni, CSI.IDSklad, CSI.IDStredisko, True, Configuration.ErrorBehavior, Configuration.UpdateBuyPrice, Configuration.UpdateSellPrice) Then
                                iProtocol &= "Uzamčení dokladu" & vbNewLine
                                Core.NETCore.Doklady.Prijate.Doklad.FullDocumentLockToStock(facList)
                            End If
                        Else
                            Select Case Configuration.ErrorBehavior
                                Case EDIAutomaterErrBehavior.ReceiveNothing
                                    iProtocol &= "Doklad nelze přijmout protože některé položky nemají vazbu na kartu v systému nebo nemají nákupní cenu." & vbNewLine
                                    iHasError = True
                                    Exit Select
                                Case EDIAutomaterErrBehavior.ReceiveOnlyOk
                                    If Core.NETCore.Doklady.Prijate.Doklad.NaskladnitDoklad(CSI, facList, Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.JednoZobrazeni, CSI.IDSklad, CSI.IDStredisko, True, Configuration.ErrorBehavior, Configuration.UpdateBuyPrice, Configuration.UpdateSellPrice) Then
                                        iProtocol &= ">>>>>POZOR: Doklad je přijmut na sklad v režimu přijmout na sklad položky které jsou v pořádku ostatní ne." & vbNewLine
                                        iProtocol &= ">>>>>Uzamčení dokladu nebude provedeno" & vbNewLine
                                    End If
                                    Exit Select
                                Case EDIAutomaterErrBehavior.ReceiveAble
                                    If Core.NETCore.Doklady.Prijate.Doklad.NaskladnitDoklad(CSI, facList, Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.JednoZobrazeni, CSI.IDSklad, CSI.IDStredisko, True, Configuration.ErrorBehavior, Configuration.UpdateBuyPrice, Configuration.UpdateSellPrice) Then
                                        iProtocol &= ">>>>>POZOR: Doklad je přijmut na sklad v režimu přijmout na sklad všechny položky (mimo položek bez vazby na kartu v systému)." & vbNewLine
                                        iProtocol &= ">>>>>Uzamčení dokladu nebude provedeno" & vbNewLine
                                    End If
                            End Select
                        End If

                        Core.NETCore.Doklady.UniversalController.Obsah(facList, True) = Core.NETCore.Doklady.UniversalController.Obsah(facList, True)
                        Core.NETCore.Doklady.UniversalController.StavObsahu(facList, True) = Core.NETCore.Doklady.UniversalController.StavObsahu(facList, True)
                    End If
                Else
                    iProtocol &= "CHYBA: Hlavičku faktury (" & Invoice.Number & ") se nepodařilo vytvořit." & vbNewLine
                End If 'konec kontroly na vytvorení hlavičky dokumentu 
            Else
                iProtocol &= "INFO: Faktura s číslem " & Invoice.Number & " již existuje a z importu bude vynechán." & vbNewLine
            End If

            If Core.CurrentConnection.mdCurrent.User.InterfaceType <> Core.Login.Enums.InterfaceTypes.Service Then
                Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress()
            End If
        End Sub


        ''' <summary>
        ''' Finds one item on the supplier's kind-15, type-1 document with the given number whose
        ''' product is either this group's product for the supplier or the group ID itself. Kind 15
        ''' matches the kind under which this class creates delivery notes. It returns the item ID,
        ''' or -1 when nothing matches or on any error.
        ''' </summary>
        Public Shared Function GetDeliverNoteItemID(ByVal IDGroup As Integer, ByVal IDSupplier As Integer, ByVal DeliverNote As String) As Integer
            ' Numbers shorter than two characters after trimming, such as an empty one or 7, are
            ' not searched.
            If Trim(DeliverNote).Length < 2 Then Return -1
            Dim cmd As New SqlClient.SqlCommand
            cmd.Connection = Core.NETCore.Database.Connection
            Try
                Dim idp As Integer
                Dim idpom As Integer
                ' Without a product for this group and supplier nothing can match, so -1 is
                ' returned before querying.
                idp = Core.NETCore.Produkty.Produkt.GetID(IDGroup, IDSupplier, False)
                If idp < 1 Then
                    Return -1
                End If

                cmd.CommandText = "SELECT" & vbTab & vbTab & vbTab & "DOKLADY_Polozky.ID " & _
                                "FROM" & vbTab & vbTab & vbTab & "DOKLADY DodListy with (nolock) " & _
                                "" & vbTab & vbTab & vbTab & vbTab & "JOIN " & _
                                "" & vbTab & vbTab & vbTab & vbTab & "DOKLADY_Polozky with (nolock) ON DOKLADY_Polozky.ID_DodaciList=DodListy.ID " & _
                                "WHERE" & vbTab & vbTab & vbTab & "DOKLADY_Polozky.ID_Produkt in (" & idp & "," & IDGroup & ") AND " & _
                                "" & vbTab & vbTab & vbTab & vbTab & "DodListy.Cislo_Dokladu = @DeliverNote AND " & _
                                "" & vbTab & vbTab & vbTab & vbTab & "DodListy.ID_Kontakt=" & IDSupplier & " AND " & _
                                "" & vbTab & vbTab & vbTab & vbTab & "DodListy.ID_TypDokladu=" & 1 & " AND " & _
                                "" & vbTab & vbTab & vbTab & vbTab & "DodListy.ID_DruhDokladu=" & 15 & " " & _
                                " "
                ' Only the note number is passed as a parameter; the numeric IDs are part of the
                ' command text.
                cmd.Parameters.AddWithValue("@DeliverNote", DeliverNote)

                ' ExecuteScalar gives the first column of the first row, or Nothing when no row
                ' matches. Nothing & "" is empty, Val of that is 0, and the result is -1. With
                ' several matches the row returned depends on row order, since there is no ORDER
                ' BY.
                idpom = CType(Val(cmd.ExecuteScalar & ""), Integer)
                If idpom > 0 Then
                    Return idpom
                Else
                    Return -1
                End If
            Catch ex As Exception
                Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
                Return -1
            Finally
                Core.NETCore.Database.Close(cmd)
            End Try
        End Function

        ''' <summary>
        ''' Moves one delivery-note item onto an invoice and records the link between its note and
        ''' the invoice. It returns True once all three statements have run, and False after any
        ''' exception, which goes to the error handler.
        ''' </summary>
        Public Shared Function ConnectDeliveryNoteItemToInvoice(ByVal IDItem As Integer, ByVal IDInvoice As Integer) As Boolean
            Dim cmd As New SqlClient.SqlCommand
            Dim iddnlist As Integer
            cmd.Connection = Core.NETCore.Database.Connection
            Try
                ' The item's own delivery note ID keys the link row.
                iddnlist = Core.NETCore.Doklady.Prijate.Polozka.IDDodaciList(IDItem)

                ' Removes any existing link between this note and this invoice before the row
                ' below is written, so the pair does not end up stored twice.
                cmd.CommandText = "DELETE DOKLADY_VAZBY_DodaciListy WHERE ID_DodaciList=" & iddnlist & " AND ID_Doklad=" & IDInvoice
                cmd.ExecuteNonQuery()

                ' Fills the link row whose ID Database.NewID returns for DOKLADY_VAZBY_DodaciListy
                ' with the invoice, the note, the note's date and an empty remark.
                cmd.CommandText = "UPDATE" & vbTab & vbTab & "DOKLADY_VAZBY_DodaciListy SET " & _
                    "" & vbTab & vbTab & vbTab & "ID_Doklad=" & IDInvoice & ", " & _
                    "" & vbTab & vbTab & vbTab & "ID_DodaciList=" & iddnlist & ", " & _
                    "" & vbTab & vbTab & vbTab & "Datum=(SELECT Datum FROM Doklady WHERE ID=" & iddnlist & "), " & _
                    "" & vbTab & vbTab & vbTab & "Poznamka='' " & _
                    "WHERE" & vbTab & vbTab & "ID=" & Core.NETCore.Database.NewID("DOKLADY_VAZBY_DodaciListy")
                cmd.ExecuteNonQuery()

                ' Reassigns the item's ID_Doklad to the invoice.
                cmd.CommandText = "UPDATE" & vbTab & vbTab & "DOKLADY_Polozky SET ID_Doklad=" & IDInvoice & " WHERE ID=" & IDItem
                cmd.ExecuteNonQuery()

                Return True
            Catch ex As Exception
                Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
                Return False
            Finally
                Core.NETCore.Database.Close(cmd)
            End Try
        End Function

        ''' <summary>
        ''' Books an Invoice as a kind-15 delivery note, with the same mapping, price, stocking and
        ''' locking steps as CreateDeliveryNote. It neither writes GroupID or ProductID back nor
        ''' reinvoices. The duplicate check and header number use the invoice number, and every
        ''' header date is its DateCreated.
        ''' </summary>
        Public Sub CreateInvoiceAsDeliveryNote(ByVal CSI As Core.CurrentConnection.CurrentSessionInfo, ByVal Invoice As InterfaceDefinition.RALMETECInformation.Invoice)
            Dim ETT As Boolean = True 'EXCHANGE TO TRANSPORT MODE

            ' A delivery note already booked under this number, for example by the delivery-note
            ' pass, turns this invoice into an INFO line.
            If Not Core.NETCore.Doklady.Prijate.Doklad.Exist(15, iIDPartner, Invoice.Number) Then
                Dim ImportPolozekDleMiniCross As Boolean = IIf(Core.NETCore.Partneri.Dodavatel.Dodavatel.EDIDontUseMinicross(iIDPartner), False, True)

                Dim _JePlatceDPH As Boolean = False
                Dim _MenovyDoklad As Boolean = False
                If Core.NETCore.Partneri.Partner.Region(iIDPartner).IDRegion <> 1 Then
                    _MenovyDoklad = True
                    If Core.NETCore.Partneri.Partner.PlatceDPH(iIDPartner) Then
                        _JePlatceDPH = True
                    End If
                End If

                Dim IDMenaDoklad As Integer = Core.NETCore.WorldRegions.Currency.Currency.ID
                Dim IDMenaPlatby As Integer = Core.NETCore.WorldRegions.Currency.GetCurrencyByISO(Invoice.CurrencyOfPayment)
                ' Unknown currency codes fall back to the home currency, which makes the
                ' foreign-currency flag False.
                If IDMenaPlatby = -1 Then IDMenaPlatby = IDMenaDoklad
                Dim ER = Core.Shared.WorldRegions.ExchangeRates.GetExchnageRate2(Core.Shared.WorldRegions.ExchangeRates.UsingTypes.NakupFaktur, IDMenaPlatby, iIDPartner)

                Dim DadList As Integer = Core.NETCore.Doklady.Prijate.Doklad.Create(CSI, 15, iIDPartner, Core.NETCore.Partneri.Partner.IDProstrednik(iIDPartner), CSI.IDStredisko, _
                                                                                Invoice.Number, Invoice.DateCreated, Invoice.DateCreated, Invoice.DateCreated, Invoice.DateCreated, _
                                                                                IIf(IDMenaDoklad <> IDMenaPlatby, True, False), _JePlatceDPH, False, Invoice.DateCreated.Year, Invoice.DateCreated.Month, _
                                                                                IDMenaPlatby, ER.exRateBuy, ER.exRateBuy)


                If DadList > 0 Then
                    Dim lSkupina As String = ""
                    Dim lCena, lCelkemPoSlevach, lQty As Double
                    lSkupina = ""
                    lQty = 0 : lCena = 0 : lCelkemPoSlevach = 0

                    Dim Poradi As Integer = 1

                    Dim pIDCustom As Integer

                    For Each InvoiceItem In Invoice.Items.Values
                        If Core.CurrentConnection.mdCurrent.User.InterfaceType <> Core.Login.Enums.InterfaceTypes.Service Then
                            Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress(Invoice.Count, Poradi, "Probíhá import položky dokladu ...")
                        End If
                        Dim tdl As InterfaceDefinition.RALMETECInformation.InvoiceItem = InvoiceItem
                        lSkupina = tdl.GroupKey
                        lQty = tdl.Quantity


                        pIDCustom = -1
                        Dim _MJMn As Double = 1

                        If Not ImportPolozekDleMiniCross Then
                            pIDCustom = Core.NETCore.Produkty.Skupina.GetID(lSkupina, tdl.Mark, False)
                        Else
                            If ImportPolozekDleMiniCross = ETT Then
                                Dim MItem As Core.NETCore.Prevodniky.Minicross.MinicrossItem = Core.NETCore.Prevodniky.Minicross.FindItem(lSkupina, iIDPartner, tdl.Mark, tdl.Mark, False)
                                pIDCustom = MItem.IDSkupina
                                _MJMn = MItem.UnitPerPackage
                            End If
                        End If

                        ' Internal-code fallback for items without a match, under the same
                        ' conditions as for delivery notes.
                        If pIDCustom = -1 And tdl.ProductKey <> tdl.GroupKey And Core.NETCore.Partneri.Dodavatel.Dodavatel.EDIUseSupplierInternalCode(iIDPartner) Then
                            pIDCustom = Core.NETCore.Produkty.Skupina.GetIDInternalCode(tdl.ProductKey)
                        End If

                        iProtocol &= "Import položky : " & lSkupina & IIf(pIDCustom = -1, " Položka nenalezena v převodníku MiniCROSS", "") & vbNewLine

                        ' Same back-fill as for delivery notes: total 90.00, unit 0 and quantity 3
                        ' give a unit price of 30.00.
                        If tdl.UnitPriceAfterDiscount = 0 And tdl.TotalPriceAfterDiscount <> 0 And tdl.Quantity <> 0 Then tdl.UnitPriceAfterDiscount = tdl.TotalPriceAfterDiscount / tdl.Quantity : tdl.UnitPriceAfterDiscountWithVAT = tdl.TotalPriceAfterDiscountWithVAT / tdl.Quantity
                        If tdl.TotalPriceAfterDiscount = 0 And tdl.UnitPriceAfterDiscount <> 0 And tdl.Quantity <> 0 Then tdl.TotalPriceAfterDiscount = tdl.UnitPriceAfterDiscount * tdl.Quantity : tdl.TotalPriceAfterDiscountWithVAT = tdl.UnitPriceAfterDiscountWithVAT * tdl.Quantity

                        lCena = tdl.UnitPriceAfterDiscount
                        lCelkemPoSlevach = tdl.TotalPriceAfterDiscount

                        Dim pctCharge As Double = Core.NETCore.Partneri.Dodavatel.Dodavatel.EDIPercentCharge(iIDPartner)
                        ' The charge rebuilds the total from the charged unit price: 30.00 at 5
                        ' percent for quantity 3 gives 31.50 and 94.50.
                        If pctCharge > 0 Then
                            lCena = lCena * (1 + (pctCharge / 100))
                            lCelkemPoSlevach = lCena * lQty
                        End If

                        If lQty < 0 Then
                            lCena = Math.Abs(lCena) * -1
                            lCelkemPoSlevach = Math.Abs(lCelkemPoSlevach) * -1
                        End If

                        lCena = Math.Round(lCena, 2)
                        lCelkemPoSlevach = Math.Round(lCelkemPoSlevach, 2)

                        ' Quantity is multiplied and unit price divided by UnitPerPackage, so the
                        ' line total stays as computed above.
                        Core.NETCore.Doklady.Prijate.Doklad.CreateItem(CSI, DadList, Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.Multi, _JePlatceDPH, ER.exRateBuy, lQty * _MJMn, pIDCustom, lSkupina, tdl.Text, tdl.Mark, lCena / _MJMn, lCelkemPoSlevach, 0, 0, 0, "", True)
                        Poradi += 1
                    Next

                    'prepocet po vytvoreni
                    Core.NETCore.Doklady.Prijate.Doklad.PrepocetCastek(DadList)

                    If Me.Configuration.iAutoCommit Then
                        iProtocol &= "Zahájen příjem na sklad" & vbNewLine

                        If Core.NETCore.Doklady.Prijate.DodaciList.LzePrjmoutNaSklad(DadList) Then
                            ' Negative invoices go to ImportNegativeIDSklad when it is set and
                            ' every item can be received.
                            If Invoice.Value < 0 And Me.Configuration.ImportNegativeIDSklad > 0 Then
                                CSI = New Core.CurrentConnection.CurrentSessionInfo(CSI.IDStredisko, Me.Configuration.ImportNegativeIDSklad)
                            End If

                            If Core.NETCore.Doklady.Prijate.Doklad.NaskladnitDoklad(CSI, DadList, Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.Multi, CSI.IDSklad, CSI.IDStredisko, True, Configuration.ErrorBehavior, Configuration.UpdateBuyPrice, Configuration.UpdateSellPrice) Then
                                iProtocol &= "Uzamčení dokladu" & vbNewLine
                                Core.NETCore.Doklady.Prijate.Doklad.FullDocumentLock(DadList)
                            End If
                        Else
                            Select Case Configuration.ErrorBehavior
                                Case EDIAutomaterErrBehavior.ReceiveNothing
                                    iProtocol &= "Doklad nelze přijmout protože některé položky nemají vazbu na kartu v systému nebo nemají nákupní cenu." & vbNewLine
                                    iHasError = True
                                    Exit Select
                                Case EDIAutomaterErrBehavior.ReceiveOnlyOk
                                    If Core.NETCore.Doklady.Prijate.Doklad.NaskladnitDoklad(CSI, DadList, Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.Multi, CSI.IDSklad, CSI.IDStredisko, True, Configuration.ErrorBehavior, Configuration.UpdateBuyPrice, Configuration.UpdateSellPrice) Then
                                        iProtocol &= ">>>>>POZOR: Doklad je přijmut na sklad v režimu přijmout na sklad položky které jsou v pořádku ostatní ne." & vbNewLine
                                        iProtocol &= ">>>>>Uzamčení dokladu nebude provedeno" & vbNewLine
                                    End If
                                    Exit Select
                                Case EDIAutomaterErrBehavior.ReceiveAble
                                    If Core.NETCore.Doklady.Prijate.Doklad.NaskladnitDoklad(CSI, DadList, Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.Multi, CSI.IDSklad, CSI.IDStredisko, True, Configuration.ErrorBehavior, Configuration.UpdateBuyPrice, Configuration.UpdateSellPrice) Then
                                        iProtocol &= ">>>>>POZOR: Doklad je přijmut na sklad v režimu přijmout na sklad všechny položky (mimo položek bez vazby na kartu v systému)." & vbNewLine
                                        iProtocol &= ">>>>>Uzamčení dokladu nebude provedeno" & vbNewLine
                                    End If
                            End Select
                        End If

                        Core.NETCore.Doklady.UniversalController.Obsah(DadList, True) = Core.NETCore.Doklady.UniversalController.Obsah(DadList, True)
                        Core.NETCore.Doklady.UniversalController.StavObsahu(DadList, True) = Core.NETCore.Doklady.UniversalController.StavObsahu(DadList, True)
                    End If
                Else
                    iProtocol &= "CHYBA: Hlavičku dodacího listu (" & Invoice.Number & ") se nepodařilo vytvořit." & vbNewLine
                End If 'konec kontroly na vytvorení hlavičky dokumentu
            Else
                iProtocol &= "INFO: Dodací list s číslem " & Invoice.Number & " již existuje a z importu bude vynechán." & vbNewLine
            End If
        End Sub

        ''' <summary>
        ''' Returns True only when SslPolicyErrors is None, so a certificate with any name, chain or
        ''' availability error is rejected.
        ''' </summary>
        Public Function AcceptAllCertifications(ByVal sender As Object, ByVal certification As System.Security.Cryptography.X509Certificates.X509Certificate, ByVal chain As System.Security.Cryptography.X509Certificates.X509Chain, ByVal sslPolicyErrors As System.Net.Security.SslPolicyErrors) As Boolean
            Return sslPolicyErrors = System.Net.Security.SslPolicyErrors.None
        End Function
    End Class
End Class
