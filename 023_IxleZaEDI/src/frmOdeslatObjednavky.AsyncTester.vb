' Checks on a background worker whether the items picked on this form can be ordered from the
' selected supplier, before anything is sent. The supplier's EDI type picks one of five branches:
' the Web2WS WCF service, ACI, Motorgal and its PRO variant, GALLENEX, or Polcar. Each branch
' first connects or loads credentials, then builds the item list with GetItemsToOrder2 and asks
' the supplier about each item. Progress goes out as timestamped text through ReportProgress, and
' the outcome is a wsExchangeOrderItemsValidation2 in e.Result, or e.Cancel on failure. Branches
' write shared form fields such as EDILogin, ExClass, Login and Password, which stay set after the
' run.
Imports Infragistics.Win.UltraWinGrid
Imports InterfaceDefinition
Imports InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest
Imports InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem2
Imports InterfaceDefinition.ClassesWS
Imports Core.NETCore
Imports Core.NETCore.Partneri
Imports Core.NETCore.Objednavky
Imports Core.NETCore.Objednavky.OrderRequest
Imports Core.NETCore.Sklady
Imports Core.NETCore.Zbozi
Imports Infragistics.Shared.TypeConverters
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports System.Xml
Imports System.Net

Partial Public Class frmOdeslatObjednavky
    Inherits Ixleza.Controls.IForm


    ''' <summary>
    ''' Runs as the DoWork handler, so it passes text out through ReportProgress and its outcome
    ''' through e rather than writing to controls. Every branch has two Try blocks in fixed order:
    ''' connection first, then validation. A failed connection sets e.Cancel and uses Exit Select,
    ''' so validation is skipped. An EDI type that matches no Case leaves e.Result as Nothing and
    ''' e.Cancel as False.
    ''' </summary>
    Private Sub AsyncTester_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles AsyncTester.DoWork
        ' The EDI type is read once here for the outer choice; the Motorgal branch reads it again
        ' to pick between its two supplier variants.
        Select Case Dodavatel.Dodavatel.GetDodavatelEdiType(Me.iIDSupplier)
            Case 1

                Try
                    ' The login data for the supplier and the value selected in CboStredisko
                    ' supplies the URL, login and password that both Try blocks of this branch
                    ' use.
                    Me.EDILogin = Core.NETCore.Partneri.Dodavatel.EDIGetLoginData(Me.iIDSupplier, CboStredisko.SelectedItem.DataValue)
                    ' Every progress line starts with a timestamp in day.month.year
                    ' hour:minute:second form and ends with a newline, so consecutive reports read
                    ' as a log. The percentage passed is 0 in every call; only the text carries
                    ' information.
                    Me.AsyncTester.ReportProgress(0, Format(Now, "dd.MM.yyyy HH:mm:ss") & " Připojování ke službe: " & Me.EDILogin.URL & vbNewLine)
                    ' A new client replaces any previous ExClass, so the validation call below
                    ' goes through the connection opened here.
                    ExClass = New Web2WS.Web2WSClient
                    ' Only an address starting with https, compared after ToLower, switches the
                    ' binding to transport security. For example, "HTTPS" at the start also
                    ' matches, while an http address keeps the binding's existing security mode.
                    If Me.EDILogin.URL.ToString.ToLower.StartsWith("https") Then
                        ' The endpoint's binding is treated as a BasicHttpBinding, changed, and
                        ' assigned back before the address and timeouts are set.
                        Dim wBind As ServiceModel.BasicHttpBinding = ExClass.Endpoint.Binding
                        wBind.Security.Mode = ServiceModel.BasicHttpSecurityMode.Transport
                        ExClass.Endpoint.Binding = wBind
                    End If
                    ' The service file name is appended to the stored URL, so the stored value
                    ' must be the base address. A stored base U becomes U/web2ws.svc, and a
                    ' trailing slash in U gives a doubled slash.
                    ExClass.Endpoint.Address = New ServiceModel.EndpointAddress(Me.EDILogin.URL & "/web2ws.svc")
                    ' Both timeouts are 900 seconds, that is 15 minutes, well above the WCF
                    ' defaults of one and ten minutes, so a long item list is not cut off. They
                    ' are set before Open so the opened channel uses them.
                    ExClass.Endpoint.Binding.SendTimeout = TimeSpan.FromSeconds(900)
                    ExClass.Endpoint.Binding.ReceiveTimeout = TimeSpan.FromSeconds(900)
                    ' Open builds the channel from the binding and address set above; an
                    ' unreachable or wrong address usually fails here or on the next call.
                    ExClass.Open()
                    ' ServiceVersion serves as a round-trip probe. Its return value is ignored,
                    ' and only an exception from Open or this call counts as a failed connection.
                    ExClass.ServiceVersion()

                    Me.AsyncTester.ReportProgress(0, Format(Now, "dd.MM.yyyy HH:mm:ss") & " Připojeno ke službe: " & Me.EDILogin.URL & vbNewLine)
                Catch ex As Exception
                    Me.AsyncTester.ReportProgress(0, Format(Now, "dd.MM.yyyy HH:mm:ss") & " Nelze se připojit ke službě. Je buď nesprávná adresa služby nebo má server na kterém služba běží potíže." & vbNewLine)
                    ' A cancelled run is reported to RunWorkerCompleted with Cancelled set.
                    ' Reading Result on a cancelled run throws, so the completion side must check
                    ' Cancelled first.
                    e.Cancel = True
                    ' Exit Select leaves the whole Case, skipping the validation Try below.
                    Exit Select
                End Try

                Try
                    Me.AsyncTester.ReportProgress(0, Format(Now, "dd.MM.yyyy HH:mm:ss") & " Ověření položek" & vbNewLine)
                    ' The list from GetItemsToOrder2 is not copied: Items refers to this same list
                    ' object.
                    Dim wList As List(Of OrderRequestItem2) = Me.GetItemsToOrder2()

                    Dim wOrderItemsValidation As New WSExchange.WSExchangeOrders.OrderItemsValidation2
                    wOrderItemsValidation.Items = wList

                    ' The Web2WS service does the whole check on its side. It receives -1 as the
                    ' first argument, the login and password from EDILogin, the item list and the
                    ' states of chkZkustiBezVyrobce and chkRemoveSpace.
                    Dim wRequest As ClassesWS.wsExchangeOrderItemsValidation2 = ExClass.ValidateItems2(-1, Me.EDILogin.Login, Me.EDILogin.Pass, wOrderItemsValidation, chkZkustiBezVyrobce.Checked, chkRemoveSpace.Checked)
                    ' The service reply becomes the worker result unchanged; no local matching is
                    ' done in this branch.
                    e.Result = wRequest

                Catch ex As Exception
                    Me.AsyncTester.ReportProgress(0, Format(Now, "dd.MM.yyyy HH:mm:ss") & " Nelze se ověřit položky: " & ex.ToString & vbNewLine)
                    ' A failed validation logs the full exception text, stack trace included, and
                    ' cancels the run.
                    e.Cancel = True
                End Try
            ' ACI branch: reads credentials from the supplier's XML configuration, probes the
            ' service, then checks items through OnlineWSController.
            Case 2

                Try
                    ' The configuration is an XML string whose Configuration element carries the
                    ' settings as attributes. An empty string skips parsing and keeps Login,
                    ' Password and DeliveryAdressForOrder as they were.
                    Dim wConf As String = Dodavatel.OnlineWSConfiguration(Me.iIDSupplier, CboStredisko.SelectedItem.DataValue)
                    'Načtení konfigurace  služby dodavatele ACI (I6WebService)
                    If wConf.Length > 0 Then
                        Dim x As XmlDocument = New XmlDocument()
                        ' The resolver is cleared before the XML is loaded, so external references
                        ' in the configuration are not resolved.
                        x.XmlResolver = Nothing
                        x.InnerXml = wConf
                        ' A missing login or password throws, and the check ends with the message
                        ' below. A missing DeliveryAdressForOrder is swallowed and keeps its old value.
                        Me.Login = x.SelectSingleNode("Configuration").Attributes("AciLogin").Value()
                        Me.Password = x.SelectSingleNode("Configuration").Attributes("AciPassword").Value()
                        Try
                            Me.DeliveryAdressForOrder = x.SelectSingleNode("Configuration").Attributes("DeliveryAdressForOrder").Value()
                        Catch
                        End Try
                    End If

                    Me.AsyncTester.ReportProgress(0, Format(Now, "dd.MM.yyyy HH:mm:ss") & " Připojování ke službe: I6WebService (Aci) " & vbNewLine)
                    Dim I6WebService As New Core.AciWS.I6WebService
                    ' The ACI client authenticates with the Login and Password fields, so when the
                    ' configuration string is empty the values left from an earlier run are used.
                    Dim wNetworkCredetial As New NetworkCredential(Login, Password)
                    I6WebService.Credentials = wNetworkCredetial
                    ' HelloWorld is the probe. An empty reply logs the failure text but does not
                    ' cancel, so validation still runs; only an exception goes to the Catch below
                    ' and cancels.
                    Dim wSenem As String = I6WebService.HelloWorld()
                    If (wSenem.Length > 0) Then
                        Me.AsyncTester.ReportProgress(0, Format(Now, "dd.MM.yyyy HH:mm:ss") & " Připojeno ke službe: I6WebService (Aci) " & vbNewLine)
                    Else
                        Me.AsyncTester.ReportProgress(0, Format(Now, "dd.MM.yyyy HH:mm:ss") & " Nelze se připojit ke službě. Je buď nesprávná adresa služby nebo má server na kterém služba běží potíže." & vbNewLine)
                    End If

                Catch ex As Exception
                    Me.AsyncTester.ReportProgress(0, Format(Now, "dd.MM.yyyy HH:mm:ss") & " Nelze se připojit ke službě. Je buď nesprávná adresa služby nebo má server na kterém služba běží potíže." & vbNewLine)
                    e.Cancel = True
                    Exit Select
                End Try

                Try
                    Me.AsyncTester.ReportProgress(0, Format(Now, "dd.MM.yyyy HH:mm:ss") & " Ověření položek" & vbNewLine)
                    ' The item list is rebuilt from the form at this point, independently of the
                    ' probe above.
                    Dim wList As List(Of OrderRequestItem2) = Me.GetItemsToOrder2()
                    Dim wOrderItemsValidation As New WSExchange.WSExchangeOrders.OrderItemsValidation2
                    wOrderItemsValidation.Items = wList

                    Dim onlineWSController As Core.NETCore.Partneri.Dodavatel.OnLine.OnlineWSController
                    Dim wRequestList As New List(Of Core.NETCore.Partneri.Dodavatel.OnLine.wsStateRequestItem)
                    ' Each request item carries the customer item ID, an empty second field, the
                    ' supplier product code and the supplier brand name. The reply is later
                    ' matched back by product code alone.
                    For Each wItem As OrderRequestItem2 In wList
                        wRequestList.Add(New Core.NETCore.Partneri.Dodavatel.OnLine.wsStateRequestItem(wItem.CustomerItemID, "", wItem.SupplierProductCode, wItem.SupplierBrandName))
                    Next

                    ' The controller receives the configuration string from a second
                    ' OnlineWSConfiguration call rather than the wConf read above.
                    onlineWSController = New Core.NETCore.Partneri.Dodavatel.OnLine.OnlineWSController(Core.NETCore.Partneri.Dodavatel.OnLine.Suppliers.ACI, Core.NETCore.Partneri.Dodavatel.OnlineWSConfiguration(iIDSupplier, CboStredisko.SelectedItem.DataValue))
                    Dim wOnlineWSResponse As Core.NETCore.Partneri.Dodavatel.OnLine.wsStateResponse = onlineWSController.GetItems(wRequestList)
                    Dim wIsOKWS As Boolean = True
                    ' Only an OK response changes items. Otherwise every item keeps the state and
                    ' quantity GetItemsToOrder2 gave it, and the result below is still built with
                    ' the text "OK".
                    If wOnlineWSResponse.ResponseState = Core.NETCore.Partneri.Dodavatel.OnLine.wsStateResponse.ResponseStates.OK Then
                        For Each wResponseItem As Core.NETCore.Partneri.Dodavatel.OnLine.wsStateResponseItem In wOnlineWSResponse.Items
                            For Each wOrderItem As InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem2 In wOrderItemsValidation.Items
                                ' Every response item is compared with every order item by product
                                ' code only. Two order lines with the same code both receive the
                                ' same values, and when several response items share a code, the
                                ' last one processed wins. For example, two lines with code A1 and
                                ' one response A1 with Qty 4 and state N both become InStock with
                                ' 4 committed.
                                If wResponseItem.RequestItem.Code = wOrderItem.SupplierProductCode Then
                                    ' The supplier quantity is copied as given, apart from the
                                    ' state chosen below.
                                    wOrderItem.SupplierCommitedQtyMain = wResponseItem.Qty
                                    ' The state is set apart from Qty, so an item flagged Y can
                                    ' become NotOrderable while still carrying a non-zero
                                    ' committed quantity.
                                    Select Case wResponseItem.State
                                        Case Core.NETCore.Partneri.Dodavatel.OnLine.wsStateResponseItem.ResponseItemStates.Y
                                            wOrderItem.ItemState = InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem2.ItemStates.NotOrderable
                                        Case Core.NETCore.Partneri.Dodavatel.OnLine.wsStateResponseItem.ResponseItemStates.Q
                                            wOrderItem.ItemState = InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem2.ItemStates.SomeQtyAvailable
                                        Case Core.NETCore.Partneri.Dodavatel.OnLine.wsStateResponseItem.ResponseItemStates.N
                                            wOrderItem.ItemState = InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem2.ItemStates.InStock
                                        Case Else
                                            wOrderItem.ItemState = InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem2.ItemStates.NotChecked
                                    End Select
                                End If
                            Next
                        Next
                    End If

                    ' The result is wrapped with a wsResponse that holds the default value of
                    ' wsReponseStatus and the text "OK", whatever ResponseState was. This gives
                    ' e.Result the same type as in the Web2WS branch.
                    Dim wResponse As New ClassesWS.wsExchangeOrderItemsValidation2(wOrderItemsValidation, New ClassesWS.wsResponse(CType(Nothing, ClassesWS.wsReponseStatus), "OK"))


                    e.Result = wResponse
                Catch ex As Exception
                    Me.AsyncTester.ReportProgress(0, Format(Now, "dd.MM.yyyy HH:mm:ss") & " Nelze se ověřit položky: " & ex.ToString & vbNewLine)
                    e.Cancel = True
                End Try


            ' Motorgal and its PRO variant share the connection test and the matching logic; only
            ' the supplier constant passed to OnlineWSController differs.
            Case 3, 6 'Motorgal & PRO
                Try
                    Me.EDILogin = Core.NETCore.Partneri.Dodavatel.EDIGetLoginData(Me.iIDSupplier, CboStredisko.SelectedItem.DataValue)
                    Me.AsyncTester.ReportProgress(0, Format(Now, "dd.MM.yyyy HH:mm:ss") & " Připojování ke službe: " & Me.EDILogin.URL & vbNewLine)
                    ' The certificate validation callback is process-wide, so setting it to
                    ' Nothing restores default certificate checking for every HTTPS call in the
                    ' process, not only this one.
                    System.Net.ServicePointManager.ServerCertificateValidationCallback = Nothing

                    ' The SOAP client is built with its default endpoint; the EDILogin URL appears
                    ' only in the log and is not applied to the client here.
                    Dim x As New Core.OnlineWSSupplier.Motoprofil.WSMotoKlientSoapClient
                    ' Test("") is the probe. An empty reply logs the failure without cancelling,
                    ' and an exception cancels.
                    Dim wTestOK As String = x.Test("")
                    If (wTestOK.Length > 0) Then
                        Me.AsyncTester.ReportProgress(0, Format(Now, "dd.MM.yyyy HH:mm:ss") & " Připojeno ke službe: " & Me.EDILogin.URL & vbNewLine)
                    Else
                        Me.AsyncTester.ReportProgress(0, Format(Now, "dd.MM.yyyy HH:mm:ss") & " Nelze se připojit ke službě. Je buď nesprávná adresa služby nebo má server na kterém služba běží potíže." & vbNewLine)
                    End If
                Catch ex As Exception
                    Me.AsyncTester.ReportProgress(0, Format(Now, "dd.MM.yyyy HH:mm:ss") & " Nelze se připojit ke službě. Je buď nesprávná adresa služby nebo má server na kterém služba běží potíže." & vbNewLine)
                    e.Cancel = True
                    Exit Select
                End Try

                Try
                    Me.AsyncTester.ReportProgress(0, Format(Now, "dd.MM.yyyy HH:mm:ss") & " Ověření položek" & vbNewLine)
                    Dim wList As List(Of OrderRequestItem2) = Me.GetItemsToOrder2()
                    Dim wOrderItemsValidation As New WSExchange.WSExchangeOrders.OrderItemsValidation2
                    wOrderItemsValidation.Items = wList

                    Dim wRequestList As New List(Of Core.NETCore.Partneri.Dodavatel.OnLine.wsStateRequestItem)
                    For Each wItem As OrderRequestItem2 In wList
                        wRequestList.Add(New Core.NETCore.Partneri.Dodavatel.OnLine.wsStateRequestItem(wItem.CustomerItemID, "", wItem.SupplierProductCode, wItem.SupplierBrandName))
                    Next

                    Dim onlineWSController As Core.NETCore.Partneri.Dodavatel.OnLine.OnlineWSController = Nothing
                    ' The type is read again to choose the variant: 6 selects Motorgal_PRO and 3
                    ' selects Motorgal.
                    Select Case Dodavatel.Dodavatel.GetDodavatelEdiType(Me.iIDSupplier)
                        Case 6 'Pro
                            onlineWSController = New Core.NETCore.Partneri.Dodavatel.OnLine.OnlineWSController(Core.NETCore.Partneri.Dodavatel.OnLine.Suppliers.Motorgal_PRO, Core.NETCore.Partneri.Dodavatel.OnlineWSConfiguration(iIDSupplier, CboStredisko.SelectedItem.DataValue))
                        Case 3 'MOC
                            onlineWSController = New Core.NETCore.Partneri.Dodavatel.OnLine.OnlineWSController(Core.NETCore.Partneri.Dodavatel.OnLine.Suppliers.Motorgal, Core.NETCore.Partneri.Dodavatel.OnlineWSConfiguration(iIDSupplier, CboStredisko.SelectedItem.DataValue))
                    End Select
                    Dim wOnlineWSResponse As Core.NETCore.Partneri.Dodavatel.OnLine.wsStateResponse = onlineWSController.GetItems(wRequestList)
                    Dim wIsOKWS As Boolean = True
                    ' From here, the quantity copying, code matching and state mapping are the
                    ' same as in the ACI branch.
                    If wOnlineWSResponse.ResponseState = Core.NETCore.Partneri.Dodavatel.OnLine.wsStateResponse.ResponseStates.OK Then
                        For Each wResponseItem As Core.NETCore.Partneri.Dodavatel.OnLine.wsStateResponseItem In wOnlineWSResponse.Items
                            For Each wOrderItem As InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem2 In wOrderItemsValidation.Items
                                If wResponseItem.RequestItem.Code = wOrderItem.SupplierProductCode Then
                                    wOrderItem.SupplierCommitedQtyMain = wResponseItem.Qty
                                    Select Case wResponseItem.State
                                        Case Core.NETCore.Partneri.Dodavatel.OnLine.wsStateResponseItem.ResponseItemStates.Y
                                            wOrderItem.ItemState = InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem2.ItemStates.NotOrderable
                                        Case Core.NETCore.Partneri.Dodavatel.OnLine.wsStateResponseItem.ResponseItemStates.Q
                                            wOrderItem.ItemState = InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem2.ItemStates.SomeQtyAvailable
                                        Case Core.NETCore.Partneri.Dodavatel.OnLine.wsStateResponseItem.ResponseItemStates.N
                                            wOrderItem.ItemState = InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem2.ItemStates.InStock
                                        Case Else
                                            wOrderItem.ItemState = InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem2.ItemStates.NotChecked
                                    End Select
                                End If
                            Next
                        Next
                    End If

                    Dim wResponse As New ClassesWS.wsExchangeOrderItemsValidation2(wOrderItemsValidation, New ClassesWS.wsResponse(CType(Nothing, ClassesWS.wsReponseStatus), "OK"))
                    e.Result = wResponse
                Catch ex As Exception
                    Me.AsyncTester.ReportProgress(0, Format(Now, "dd.MM.yyyy HH:mm:ss") & " Nelze se ověřit položky: " & ex.ToString & vbNewLine)
                    e.Cancel = True
                End Try
            ' GALLENEX branch: credentials come from the configuration, the probe takes them as
            ' arguments, and the committed quantity comes from per-warehouse details rather than
            ' the item total.
            Case 5 'GALLENEX

                Try
                    ' GALLENEX configuration holds only the login and password. An empty string leaves
                    ' both with their previous values.
                    Dim wConf As String = Dodavatel.OnlineWSConfiguration(Me.iIDSupplier, CboStredisko.SelectedItem.DataValue)
                    If wConf.Length > 0 Then
                        'Načtení konfigurace  služby dodavatele GALLENEX
                        Dim x As XmlDocument = New XmlDocument()
                        x.XmlResolver = Nothing
                        x.InnerXml = wConf
                        Me.Login = x.SelectSingleNode("Configuration").Attributes("GallenexLogin").Value()
                        Me.Password = x.SelectSingleNode("Configuration").Attributes("GallenexPassword").Value()
                    End If

                    ' EDILogin is not loaded in this branch, so the URL shown is whatever an
                    ' earlier EDIGetLoginData call left. While EDILogin is still Nothing, this
                    ' access throws and the run is cancelled as a connection failure.
                    Me.AsyncTester.ReportProgress(0, Format(Now, "dd.MM.yyyy HH:mm:ss") & " Připojování ke službe: " & Me.EDILogin.URL & vbNewLine)
                    System.Net.ServicePointManager.ServerCertificateValidationCallback = Nothing

                    ' The client is created with its default address; apart from the credentials
                    ' passed to the probe, nothing from the configuration is applied to it.
                    Dim wWS As New Core.wsGallenex2.IxlezaDataEDI

                    ' Unlike ACI, GALLENEX takes the credentials as method arguments. An empty reply
                    ' logs the failure text, and validation still runs.
                    Dim wTestOK As String = wWS.HelloWorld(Me.Login, Me.Password)
                    If wTestOK.Length > 0 Then
                        Me.AsyncTester.ReportProgress(0, Format(Now, "dd.MM.yyyy HH:mm:ss") & " Připojeno ke službe: " & Me.EDILogin.URL & vbNewLine)
                    Else
                        Me.AsyncTester.ReportProgress(0, Format(Now, "dd.MM.yyyy HH:mm:ss") & " Nelze se připojit ke službě. Je buď nesprávná adresa služby nebo má server na kterém služba běží potíže." & vbNewLine)
                    End If
                Catch ex As Exception
                    Me.AsyncTester.ReportProgress(0, Format(Now, "dd.MM.yyyy HH:mm:ss") & " Nelze se připojit ke službě. Je buď nesprávná adresa služby nebo má server na kterém služba běží potíže." & vbNewLine)
                    e.Cancel = True
                    Exit Select
                End Try

                Try
                    Me.AsyncTester.ReportProgress(0, Format(Now, "dd.MM.yyyy HH:mm:ss") & " Ověření položek" & vbNewLine)
                    ' As in the other branches, validation rebuilds the item list even when the
                    ' probe reply was empty.
                    Dim wList As List(Of OrderRequestItem2) = Me.GetItemsToOrder2()
                    Dim wOrderItemsValidation As New WSExchange.WSExchangeOrders.OrderItemsValidation2
                    wOrderItemsValidation.Items = wList

                    Dim wRequestList As New List(Of Core.NETCore.Partneri.Dodavatel.OnLine.wsStateRequestItem)
                    For Each wItem As OrderRequestItem2 In wList
                        wRequestList.Add(New Core.NETCore.Partneri.Dodavatel.OnLine.wsStateRequestItem(wItem.CustomerItemID, "", wItem.SupplierProductCode, wItem.SupplierBrandName))
                    Next

                    ' The controller gets Suppliers.GALLENEX_Stocks and the configuration string
                    ' read once more.
                    Dim onlineWSController As Core.NETCore.Partneri.Dodavatel.OnLine.OnlineWSController = New Core.NETCore.Partneri.Dodavatel.OnLine.OnlineWSController(Core.NETCore.Partneri.Dodavatel.OnLine.Suppliers.GALLENEX_Stocks, Core.NETCore.Partneri.Dodavatel.OnlineWSConfiguration(iIDSupplier, CboStredisko.SelectedItem.DataValue))
                    Dim wOnlineWSResponse As Core.NETCore.Partneri.Dodavatel.OnLine.wsStateResponse = onlineWSController.GetItems(wRequestList)
                    Dim wIsOKWS As Boolean = True
                    If wOnlineWSResponse.ResponseState = Core.NETCore.Partneri.Dodavatel.OnLine.wsStateResponse.ResponseStates.OK Then
                        For Each wResponseItem As Core.NETCore.Partneri.Dodavatel.OnLine.wsStateResponseItem In wOnlineWSResponse.Items
                            For Each wOrderItem As InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem2 In wOrderItemsValidation.Items
                                If wResponseItem.RequestItem.Code = wOrderItem.SupplierProductCode Then
                                    Dim wQuantity As Integer = 0
                                    ' GALLENEX reports stock per warehouse in DetailData. Only the
                                    ' detail whose StockID matches the selected supplier stock
                                    ' counts. The first match wins, and with no match the
                                    ' committed quantity is 0. For example, details (1, 5) and (3,
                                    ' 12) with stock 3 selected give 12.
                                    If Not IsNothing(wResponseItem.DetailData) Then
                                        For Each s As Core.NETCore.Partneri.Dodavatel.OnLine.wsStateResponseItemDetail In wResponseItem.DetailData
                                            ' The selected supplier stock is converted for each
                                            ' detail. An empty selection becomes "" through the
                                            ' concatenation, and CInt("") throws, which ends in
                                            ' the Catch below and cancels the run.
                                            If s.StockID = CInt(Me.cboSuppStock.Value & "") Then
                                                wQuantity = s.Qty
                                                Exit For
                                            End If
                                        Next
                                        ' The quantity is set even when no detail matched, so such
                                        ' an item shows 0 committed even when the state below is
                                        ' InStock.
                                        wOrderItem.SupplierCommitedQtyMain = wQuantity
                                        Select Case wResponseItem.State
                                            Case Core.NETCore.Partneri.Dodavatel.OnLine.wsStateResponseItem.ResponseItemStates.Y
                                                wOrderItem.ItemState = InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem2.ItemStates.NotOrderable
                                            Case Core.NETCore.Partneri.Dodavatel.OnLine.wsStateResponseItem.ResponseItemStates.Q
                                                wOrderItem.ItemState = InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem2.ItemStates.SomeQtyAvailable
                                            Case Core.NETCore.Partneri.Dodavatel.OnLine.wsStateResponseItem.ResponseItemStates.N
                                                wOrderItem.ItemState = InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem2.ItemStates.InStock
                                            Case Else
                                                wOrderItem.ItemState = InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem2.ItemStates.NotChecked
                                        End Select
                                    Else
                                        ' Without any detail data, the committed quantity stays as
                                        ' GetItemsToOrder2 set it, and the state is forced to
                                        ' SomeQtyAvailable whatever flag the supplier returned.
                                        wOrderItem.ItemState = InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem2.ItemStates.SomeQtyAvailable 'Dostupné jen některé kusy

                                    End If
                                End If
                            Next
                        Next
                    End If

                    Dim wResponse As New ClassesWS.wsExchangeOrderItemsValidation2(wOrderItemsValidation, New ClassesWS.wsResponse(CType(Nothing, ClassesWS.wsReponseStatus), "OK"))
                    e.Result = wResponse
                Catch ex As Exception
                    Me.AsyncTester.ReportProgress(0, Format(Now, "dd.MM.yyyy HH:mm:ss") & " Nelze se ověřit položky: " & ex.ToString & vbNewLine)
                    e.Cancel = True
                End Try

            ' Polcar branch: optional settings are read into form fields, the connection step
            ' makes no network call, and validation follows the ACI pattern with Suppliers.Polcar.
            Case 4 'Polcar

                Try
                    ' Polcar configuration fills login, password, branch, language, distributor,
                    ' customer number and shipping address code. A missing login or password ends the
                    ' check with the message below; any other is read in its own Try and keeps its old
                    ' value when missing.
                    Dim wConf As String = Dodavatel.OnlineWSConfiguration(Me.iIDSupplier, CboStredisko.SelectedItem.DataValue)
                    If wConf.Length > 0 Then
                        'Načtení konfigurace  služby dodavatele Polcar
                        Dim x As XmlDocument = New XmlDocument()
                        x.XmlResolver = Nothing
                        x.InnerXml = wConf
                        Me.Login = x.SelectSingleNode("Configuration").Attributes("PolcarLogin").Value()
                        Me.Password = x.SelectSingleNode("Configuration").Attributes("PolcarPassword").Value()
                        Try
                            BranchID = x.SelectSingleNode("Configuration").Attributes("PolcarBranchID").Value()
                        Catch
                        End Try
                        Try
                            LanguageID = x.SelectSingleNode("Configuration").Attributes("PolcarLanguageID").Value()
                        Catch
                        End Try

                        Try
                            DistributorCode = x.SelectSingleNode("Configuration").Attributes("PolcarDistributorCode").Value()
                        Catch
                        End Try
                        Try
                            ' Both attributes feed DistributorCode. When PolcarWZDistributorCode
                            ' is present, it overwrites the value just read from
                            ' PolcarDistributorCode.
                            DistributorCode = x.SelectSingleNode("Configuration").Attributes("PolcarWZDistributorCode").Value()
                        Catch
                        End Try
                        Try
                            CustomerNumber = x.SelectSingleNode("Configuration").Attributes("PolcarWZCustomerNumber").Value()
                        Catch
                        End Try
                        Try
                            ShippingAddressCode = x.SelectSingleNode("Configuration").Attributes("PolcarWZShippingAddressCode").Value()
                        Catch
                        End Try
                    End If

                    ' As in the GALLENEX branch, the URL comes from whatever EDILogin already
                    ' holds.
                    Me.AsyncTester.ReportProgress(0, Format(Now, "dd.MM.yyyy HH:mm:ss") & " Připojování ke službe: " & Me.EDILogin.URL & vbNewLine)
                    System.Net.ServicePointManager.ServerCertificateValidationCallback = Nothing

                    ' Only the client object is created; no method on it is called during this
                    ' test.
                    Dim wWS As New Core.wsPolcarEcarOrderService.SalesOrder
                    ' The probe text is a literal, so the connected message is logged whenever
                    ' configuration loading and client creation did not throw.
                    Dim wTestOK As String = "test"
                    If wTestOK.Length > 0 Then
                        Me.AsyncTester.ReportProgress(0, Format(Now, "dd.MM.yyyy HH:mm:ss") & " Připojeno ke službe: " & Me.EDILogin.URL & vbNewLine)

                    Else
                        Me.AsyncTester.ReportProgress(0, Format(Now, "dd.MM.yyyy HH:mm:ss") & " Nelze se připojit ke službě. Je buď nesprávná adresa služby nebo má server na kterém služba běží potíže." & vbNewLine)
                    End If
                Catch ex As Exception
                    Me.AsyncTester.ReportProgress(0, Format(Now, "dd.MM.yyyy HH:mm:ss") & " Nelze se připojit ke službě. Je buď nesprávná adresa služby nebo má server na kterém služba běží potíže." & vbNewLine)
                    e.Cancel = True
                    Exit Select
                End Try

                Try
                    Me.AsyncTester.ReportProgress(0, Format(Now, "dd.MM.yyyy HH:mm:ss") & " Ověření položek" & vbNewLine)
                    Dim wList As List(Of OrderRequestItem2) = Me.GetItemsToOrder2()
                    Dim wOrderItemsValidation As New WSExchange.WSExchangeOrders.OrderItemsValidation2
                    wOrderItemsValidation.Items = wList

                    Dim wRequestList As New List(Of Core.NETCore.Partneri.Dodavatel.OnLine.wsStateRequestItem)
                    For Each wItem As OrderRequestItem2 In wList
                        wRequestList.Add(New Core.NETCore.Partneri.Dodavatel.OnLine.wsStateRequestItem(wItem.CustomerItemID, "", wItem.SupplierProductCode, wItem.SupplierBrandName))
                    Next

                    Dim onlineWSController As Core.NETCore.Partneri.Dodavatel.OnLine.OnlineWSController = New Core.NETCore.Partneri.Dodavatel.OnLine.OnlineWSController(Core.NETCore.Partneri.Dodavatel.OnLine.Suppliers.Polcar, Core.NETCore.Partneri.Dodavatel.OnlineWSConfiguration(iIDSupplier, CboStredisko.SelectedItem.DataValue))
                    Dim wOnlineWSResponse As Core.NETCore.Partneri.Dodavatel.OnLine.wsStateResponse = onlineWSController.GetItems(wRequestList)
                    Dim wIsOKWS As Boolean = True
                    ' Matching and state mapping are the same as in the ACI branch. The Polcar
                    ' fields read above are not passed here; the controller gets only the
                    ' configuration string.
                    If wOnlineWSResponse.ResponseState = Core.NETCore.Partneri.Dodavatel.OnLine.wsStateResponse.ResponseStates.OK Then
                        For Each wResponseItem As Core.NETCore.Partneri.Dodavatel.OnLine.wsStateResponseItem In wOnlineWSResponse.Items
                            For Each wOrderItem As InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem2 In wOrderItemsValidation.Items
                                If wResponseItem.RequestItem.Code = wOrderItem.SupplierProductCode Then
                                    wOrderItem.SupplierCommitedQtyMain = wResponseItem.Qty
                                    Select Case wResponseItem.State
                                        Case Core.NETCore.Partneri.Dodavatel.OnLine.wsStateResponseItem.ResponseItemStates.Y
                                            wOrderItem.ItemState = InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem2.ItemStates.NotOrderable
                                        Case Core.NETCore.Partneri.Dodavatel.OnLine.wsStateResponseItem.ResponseItemStates.Q
                                            wOrderItem.ItemState = InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem2.ItemStates.SomeQtyAvailable
                                        Case Core.NETCore.Partneri.Dodavatel.OnLine.wsStateResponseItem.ResponseItemStates.N
                                            wOrderItem.ItemState = InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem2.ItemStates.InStock
                                        Case Else
                                            wOrderItem.ItemState = InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem2.ItemStates.NotChecked
                                    End Select
                                End If
                            Next
                        Next
                    End If

                    Dim wResponse As New ClassesWS.wsExchangeOrderItemsValidation2(wOrderItemsValidation, New ClassesWS.wsResponse(CType(Nothing, ClassesWS.wsReponseStatus), "OK"))
                    e.Result = wResponse
                Catch ex As Exception
                    Me.AsyncTester.ReportProgress(0, Format(Now, "dd.MM.yyyy HH:mm:ss") & " Nelze se ověřit položky: " & ex.ToString & vbNewLine)
                    e.Cancel = True
                End Try

        End Select
    End Sub


End Class
