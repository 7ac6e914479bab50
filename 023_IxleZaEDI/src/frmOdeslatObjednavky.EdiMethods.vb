' Builds purchase orders from the checked list rows, sends them to two supplier web services, and
' manages the form's controls during that work. GetItemsToOrder2 turns each checked row into an
' order item, choosing the product code and brand from the supplier's resolution settings. One
' sender posts a hand-built SOAP envelope over HTTP (createAciSoapRequest, then sendOrderToAci);
' the other calls a generated SOAP client after GetwsConfig has filled its login fields. Both
' senders mark each request item OK or rejected, sort it into the imported or non-imported list,
' and wrap the result in an OK transport response. DisableControls and EnableControls bracket long
' work, and SetButtonLayout ties the two online buttons to whether any row is checked.
Imports System.Xml
Imports System.IO
Imports System.Net
Imports Infragistics.Win.Misc
Imports Ixleza.Controls
Imports Core.NETCore
Imports Ixleza.Controls.UI
Imports InterfaceDefinition

Partial Public Class frmOdeslatObjednavky
    Inherits Ixleza.Controls.IForm

#Region " EDI Methods "
    ''' <summary>
    ''' Returns one OrderRequestItem2 per checked row, in checked order. If any row throws, the
    ''' error is reported and the rows already added are still returned, so the caller can get a
    ''' partial list.
    ''' </summary>
    Private Function GetItemsToOrder2() As List(Of WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem2)
        Dim result As New List(Of WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem2)
        Try

            Dim Item2 As WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem2
            'nacteni nastaveni dodavatele z evidence partneru
            Dim UsesBrandResolution As Boolean = Core.NETCore.Partneri.Dodavatel.UseBrandResolution(iIDSupplier)
            ' Both flags are read once before the loop, so every row uses the same supplier
            ' settings.
            Dim UsesPrefixResolution As Boolean = Partneri.Dodavatel.UsePrefixResolution(iIDSupplier)

            ' With nothing checked the loop does not run and an empty list is returned.
            For i As Integer = 0 To lstItems.CheckedItems.Count - 1
                Dim itm As Infragistics.Win.UltraWinListView.UltraListViewItem = lstItems.CheckedItems(i)
                Dim ProductCode As String = String.Empty
                Dim BrandName As String = String.Empty

                'pokud je vypnuta minicross substituce
                If chkVypMinicross.Checked Then

                    ' With substitution switched off, the row's own value and manufacturer are
                    ' sent as they are, and the supplier's resolution flags are ignored.
                    ProductCode = itm.Value.ToString
                    BrandName = itm.SubItems("vyrobce").Value.ToString
                Else
                    'pokud dodavatel používá jen rozřešení značek
                    If UsesBrandResolution And Not UsesPrefixResolution Then
                        ' Appending "" turns a Nothing cell value into an empty string, so Trim
                        ' never sees Nothing. The same pattern is used for every "obj" column
                        ' below.
                        ProductCode = Trim(itm.SubItems("objcislo").Value & "")
                        BrandName = Trim(itm.SubItems("objvyrobce").Value & "")
                    ElseIf Not UsesBrandResolution And UsesPrefixResolution Then 'pokud dodavatel používá rozřešení prefixů
                        ' Prefix resolution joins the prefix and the code with no separator, for
                        ' example "AB" and "123" give "AB123". Brand is sent empty whenever
                        ' brand resolution is off.
                        ProductCode = Trim(itm.SubItems("objprefix").Value & "") & Trim(itm.SubItems("objcislo").Value & "")
                        BrandName = ""
                    ElseIf Not UsesBrandResolution And Not UsesPrefixResolution Then 'pokud dodavatel nepoužívá ani prefix ani rozřešení značek
                        ' Neither kind of resolution is on, so only the bare ordering code is
                        ' sent, with no prefix and no brand.
                        ProductCode = Trim(itm.SubItems("objcislo").Value & "")
                        BrandName = ""
                    ElseIf UsesBrandResolution And UsesPrefixResolution Then 'pokud dodavatel používá i prefix i rozřešení značek
                        ' Both kinds of resolution are on, so the prefix is glued onto the code
                        ' and the ordering brand is still sent.
                        ProductCode = Trim(itm.SubItems("objprefix").Value & "") & Trim(itm.SubItems("objcislo").Value & "")
                        BrandName = Trim(itm.SubItems("objvyrobce").Value & "")
                    End If
                End If

                Dim DescrA As String = itm.Value
                ' The second description comes from the fourth sub-item by position, not by key,
                ' so reordering the columns changes what is sent.
                Dim DescrB As String = itm.SubItems.Item(3).Value
                ' Val reads the leading number of the key and gives 0 when the key does not start
                ' with digits.
                Dim IDItem As Integer = Val(itm.Key)
                Dim IDOrder As Double = cSysnum(itm.SubItems("pozadavek").Value & "")
                Dim ExtOrderCode As String = ""
                Dim ShipToId As String = ""
                Dim ShipToAddress As String = ""
                Dim NewCodeStr As String = ""
                Dim FinalProductCode As String = itm.Value
                Dim FinalBrandName As String = itm.SubItems("vyrobce").Value
                Dim Price As Double = 0

                ' Only the ID, code, brand, request number, the three empty shipping and reference
                ' strings, and both descriptions reach the item.
                Item2 = New WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem2(IDItem, ProductCode, BrandName, IDOrder, ExtOrderCode, ShipToId, ShipToAddress, DescrA, DescrB)
                result.Add(Item2)
            Next i

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

        Return result
    End Function

    ''' <summary>
    ''' Stores the two EDI quantities on one order line identified by its ID. The numbers go through
    ''' cSQLnum before being concatenated into the statement text.
    ''' </summary>
    Private Sub SaveEDI_Qty(ByVal IDPolozka As Integer, ByVal QtyPrimary As Double, ByVal QtyOther As Double)
        Dim Command As SqlClient.SqlCommand = New SqlClient.SqlCommand
        ' The command borrows the shared connection; the Finally block passes the command to
        ' Database.Close whether or not the update succeeds.
        Command.Connection = Database.Connection

        Try
            Command.CommandText = "UPDATE				OBJEDNAVKY_Polozky SET						" & _
                                    "EDI_QTY_Primary = " & cSQLnum(QtyPrimary) & ", 							" & _
                                    "EDI_QTY_Other = " & cSQLnum(QtyOther) & " WHERE				" & _
                                    "ID=" & IDPolozka
            ' An ID that matches no row updates nothing and raises no error.
            Command.ExecuteNonQuery()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(Command)
        End Try

    End Sub

#End Region

    Private Sub lstItems_ItemCheckStateChanged(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinListView.ItemCheckStateChangedEventArgs) Handles lstItems.ItemCheckStateChanged
        SetButtonLayout()
    End Sub

    Private Sub lstItems_ItemSelectionChanged(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinListView.ItemSelectionChangedEventArgs) Handles lstItems.ItemSelectionChanged
        SetButtonLayout()
    End Sub

    ''' <summary>
    ''' The two online actions are enabled exactly when at least one row is checked. Selecting rows
    ''' without checking them does not enable them.
    ''' </summary>
    Private Sub SetButtonLayout()
        If lstItems.CheckedItems.Count = 0 Then
            btnGetEdiOnline.Enabled = False
            btnVerifyOnline.Enabled = False
        Else
            btnGetEdiOnline.Enabled = True
            btnVerifyOnline.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' SetButtonLayout runs first, and the explicit False assignments after it override its result,
    ''' so both buttons always end disabled here.
    ''' </summary>
    Private Sub DisableControls(ByVal ShowProgress As Boolean, ByVal EnableProgressClose As Boolean)
        SetButtonLayout()
        lstItems.Enabled = False
        btnGetEdiOnline.Enabled = False
        btnVerifyOnline.Enabled = False
        pnOptions.Enabled = False

        pnProgress.Visible = ShowProgress
        btnHideProgress.Enabled = EnableProgressClose

        ' UA1 is started only when the progress panel is shown and cannot be closed by the user;
        ' in every other case it is stopped.
        If ShowProgress And Not EnableProgressClose Then
            UA1.Start()
        Else
            UA1.Stop(True)
        End If
    End Sub

    ''' <summary>
    ''' Unlike DisableControls, SetButtonLayout runs last here, so the buttons set True above fall
    ''' back to disabled when no row is checked.
    ''' </summary>
    Private Sub EnableControls(ByVal ShowProgress As Boolean, ByVal EnableProgressClose As Boolean)
        lstItems.Enabled = True
        btnGetEdiOnline.Enabled = True
        btnVerifyOnline.Enabled = True
        pnOptions.Enabled = True

        pnProgress.Visible = ShowProgress
        btnHideProgress.Enabled = EnableProgressClose

        If ShowProgress And Not EnableProgressClose Then
            UA1.Start()
        Else
            UA1.Stop(True)
        End If

        SetButtonLayout()
    End Sub

    ''' <summary>
    ''' The dialog result follows Finished: OK once the work has finished, Cancel otherwise.
    ''' </summary>
    Private Sub BtnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnClose.Click
        If Me.Finished = True Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Else
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Repeats the same rule for every way the form can close, including the title-bar close
    ''' button, so the caller always sees a result that matches Finished.
    ''' </summary>
    Private Sub frmOdeslatObjednavky_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Me.Finished = True Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End If
    End Sub

    Private Sub btnConfigSupplier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Partneri.Partner.GetNew.ShowSetting_Supplier(Me.iIDSupplier)
    End Sub

    Private Sub btnHideProgress_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHideProgress.Click
        pnProgress.Visible = False
    End Sub

    ''' <summary>
    ''' Builds the envelope Envelope, then Body, then CreateRequest, then Order, then OrdItemList,
    ''' with one OrdItem per request item. All elements below Body share CreateRequest's namespace,
    ''' so the service reads them as one vocabulary.
    ''' </summary>
    Private Function createAciSoapRequest(ByVal orderRequest As WSExchange.WSExchangeOrders.OrderRequest, ByVal DeliveryAdress As String) As XmlDocument
        Dim document As New XmlDocument
        document.CreateXmlDeclaration("1.0", "UTF-8", "no")

        Dim soapEnvelopeNode As XmlElement = document.CreateElement("soap", "Envelope", "http://schemas.xmlsoap.org/soap/envelope/")
        soapEnvelopeNode.SetAttribute("xmlns:xsd", "http://www.w3.org/2001/XMLSchema")
        soapEnvelopeNode.SetAttribute("xmlns:xsi", "http://www.w3.org/2001/XMLSchema-instance")
        document.AppendChild(soapEnvelopeNode)

        Dim soapBodyNode As XmlElement = document.CreateElement("soap", "Body", "http://schemas.xmlsoap.org/soap/envelope/")
        document.DocumentElement.AppendChild(soapBodyNode)

        Dim createRequestNode As XmlElement = document.CreateElement("CreateRequest", "http://www.cybersoft.cz/I6/Web/WebService/Order/")
        createRequestNode.SetAttribute("xmlns", "http://www.cybersoft.cz/I6/Web/WebService/Order/")
        soapBodyNode.AppendChild(createRequestNode)

        Dim orderNode As XmlElement = document.CreateElement("Order", createRequestNode.NamespaceURI)
        ' Each call draws a new random seven-character order code, so building the same request
        ' twice gives two different codes.
        orderNode.SetAttribute("CodeO", GenerateID())
        ' CurCode is added only for the supplier currency ID 15907; for any other currency the
        ' attribute is left out.
        If Partneri.Partner.IDCurrency(iIDSupplier) = 15907 Then
            orderNode.SetAttribute("CurCode", "EUR")
        End If
        createRequestNode.AppendChild(orderNode)

        ' An empty delivery address leaves out the ComShipTo element completely rather than
        ' sending an empty Id.
        If DeliveryAdress <> "" Then
            Dim shipToNode As XmlElement = document.CreateElement("ComShipTo", createRequestNode.NamespaceURI)
            shipToNode.SetAttribute("Id", DeliveryAdress)
            orderNode.AppendChild(shipToNode)
        End If

        Dim itemsNode As XmlElement = document.CreateElement("OrdItemList", createRequestNode.NamespaceURI)
        orderNode.AppendChild(itemsNode)

        For Each item As WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem In orderRequest.Items
            Dim itemNode As XmlElement = document.CreateElement("OrdItem", createRequestNode.NamespaceURI)
            ' Items are keyed only by the supplier product code and quantity; the brand is not
            ' sent in this format.
            itemNode.SetAttribute("StiCode", item.SupplierProductCode)
            itemNode.SetAttribute("Qty", item.Qty.ToString)
            itemsNode.AppendChild(itemNode)
        Next

        Return document
    End Function

    ''' <summary>
    ''' A single shared generator is used, because separately created time-seeded instances made
    ''' close together can return the same sequence.
    ''' </summary>
    Private Shared ReadOnly idRandomizer As New Random

    ''' <summary>
    ''' Draws seven symbols from 36 letters and digits, which gives 36^7, about 78.4 billion,
    ''' possible codes. The server rejects a code it already has, and sendOrderToAci reports that
    ''' case.
    ''' </summary>
    Public Shared Function GenerateID() As String

        Dim alphaNumeric As String = "ABCDEFGHIJKLMNOPQRSTUVWXYZ0123456789"
        Dim randomizer As Random = idRandomizer
        Dim stringBuilder As New Text.StringBuilder

        ' Random is not thread-safe, so the draws are serialized on the shared instance.
        SyncLock randomizer
            For x As Integer = 1 To 7
                ' Next(0, 36) returns 0 to 35, which always indexes a valid symbol.
                Dim cislo As Integer = randomizer.Next(0, alphaNumeric.Length)
                stringBuilder.Append(alphaNumeric.Substring(cislo, 1))
            Next x
        End SyncLock

        Return stringBuilder.ToString

    End Function

    ''' <summary>
    ''' Posts the envelope and turns the HTTP answer into an order response. Failures of the order
    ''' itself come back as a RequestProcessingError status inside a transport response that is
    ''' always OK. Exceptions raised while opening or writing the request stream happen outside the
    ''' Try and reach the caller.
    ''' </summary>
    Private Function sendOrderToAci(ByVal xmlSoapRequest As XmlDocument, ByVal orderRequest As WSExchange.WSExchangeOrders.OrderRequest) As ClassesWS.wsExchangeOrderRequestResponse
        Dim statusDescription As String
        Dim res As WSExchange.WSExchangeOrders.OrderRequest.OrderRequestResponse
        Dim xmlResponse As XmlDocument = New XmlDocument

        Dim request As HttpWebRequest = WebRequest.Create("https://www.aci.cz/i6ws/order.asmx?op=Create")
        Dim oRequest As String = xmlSoapRequest.InnerXml.ToString()
        Dim encoding As New System.Text.UTF8Encoding()
        Dim byte1 As Byte() = encoding.GetBytes(oRequest)
        request.Method = "POST"
        request.Accept = "text/xml"
        ' ContentLength is the UTF-8 byte count, not the string length, so non-ASCII text in the
        ' XML does not cut the body short.
        request.ContentLength = byte1.Length
        request.Headers.Add("SOAPAction", "http://www.cybersoft.cz/I6/Web/WebService/Order/Create")
        request.ContentType = "text/xml; charset=utf-8"
        request.Credentials = New Net.NetworkCredential(Login, Password)
        Dim stream2 As Stream = request.GetRequestStream()
        stream2.Write(byte1, 0, byte1.Length)
        stream2.Close()
        Dim httpresponse As HttpWebResponse = Nothing
        Try
            httpresponse = CType(request.GetResponse(), HttpWebResponse)
        Catch ex As WebException
            Dim errorResponse As HttpWebResponse = CType(ex.Response, HttpWebResponse)
            ' No HTTP response at all, for example a network failure, is reported as an
            ' unspecified error without reading anything.
            If errorResponse Is Nothing Then
                res = New WSExchange.WSExchangeOrders.OrderRequest.OrderRequestResponse(-1, "", WSExchange.WSExchangeOrders.OrderRequest.OrderRequestResponse.OrderRequestResponseStatus.RequestProcessingError, orderRequest, "Nespecifikovaná chyba!")
                Return New ClassesWS.wsExchangeOrderRequestResponse(res, New ClassesWS.wsResponse(ClassesWS.wsReponseStatus.OK, ""))
            End If
            Dim reader As StreamReader
            Dim sResponseXml As String
            statusDescription = ""
            ' A 401 body is not read or parsed, so xmlResponse stays empty for that case.
            If Not errorResponse.StatusCode = HttpStatusCode.Unauthorized Then
                Dim responseStream As Stream = errorResponse.GetResponseStream()
                reader = New StreamReader(responseStream)
                sResponseXml = reader.ReadToEnd()
                reader.Close()
                xmlResponse.LoadXml(sResponseXml)
            End If
            Select Case errorResponse.StatusCode
                Case HttpStatusCode.InternalServerError
                    ' A 500 is classified by text found in the fault body. A 500 whose text
                    ' matches none of the three markers keeps an empty description.
                    If xmlResponse.InnerText.Contains("OrdCodeO already exists!") Then
                        statusDescription = "Objednávka s tímto číslem již v IS dodavatele Aci existuje!"
                    ElseIf xmlResponse.InnerText.Contains("Err.Cst.NotExists!") Then
                        statusDescription = "Chyba při identifikaci dodací adresy!"
                    ElseIf xmlResponse.InnerText.Contains("Nenalezeny kody produktu:") Then
                        statusDescription = "Objednávka obsahuje kody zboží, které nebyli nalezeny v IS dodavatele Aci!"
                    End If

                Case HttpStatusCode.Unauthorized
                    statusDescription = "Chyba autorizace uživatele!"
                Case Else
                    statusDescription = "Nespecifikovaná chyba!"
            End Select
            errorResponse.Close()
            res = New WSExchange.WSExchangeOrders.OrderRequest.OrderRequestResponse(-1, "", WSExchange.WSExchangeOrders.OrderRequest.OrderRequestResponse.OrderRequestResponseStatus.RequestProcessingError, orderRequest, statusDescription)
            Return New ClassesWS.wsExchangeOrderRequestResponse(res, New ClassesWS.wsResponse(ClassesWS.wsReponseStatus.OK, ""))
        End Try

        ' The response starts as OK, and each item is then marked individually from the returned
        ' OrdItem list.
        res = New WSExchange.WSExchangeOrders.OrderRequest.OrderRequestResponse(-1, "", WSExchange.WSExchangeOrders.OrderRequest.OrderRequestResponse.OrderRequestResponseStatus.OK, orderRequest, "")
        Dim stream As Stream = httpresponse.GetResponseStream()
        Dim reader2 As StreamReader = New StreamReader(stream)
        Dim sResponseXml1 As String = reader2.ReadToEnd()
        reader2.Close()
        httpresponse.Close()
        xmlResponse.LoadXml(sResponseXml1)

        Dim ok As Boolean = True
        Dim CodesMissing As List(Of String) = New List(Of String)

        Using responseReader As XmlReader = XmlReader.Create(New StringReader(xmlResponse.InnerXml))
            Dim OrderId As String

            Dim OrderCode As String
            ' Moves the reader to the first Order element, whose Id and Code attributes are read
            ' before the item loop.
            responseReader.ReadToFollowing("Order")
            OrderId = responseReader.GetAttribute("Id")
            OrderCode = responseReader.GetAttribute("Code")

            Dim ItemOrderedQty As String = ""
            Dim ItemOrderedBlock As String = ""
            Dim ItemSupplierProductCode As String = ""
            Dim ItemPrice As String = ""
            Dim ItemPointer As Integer = 0
            Dim Match As Boolean = False

            ' Each returned OrdItem counts only if some request item has the same StiCode.
            ' ItemPointer advances only on such matches, so the n-th matched line is applied to
            ' the n-th request item, which relies on the server answering in request order. For
            ' example, with request A,B and response A (Block 2), X, B (Block 0), A becomes OK
            ' with quantity 2, X is skipped, and B is a soft reject.
            While responseReader.ReadToFollowing("OrdItem")
                ItemOrderedQty = responseReader.GetAttribute("Qty")
                ItemOrderedBlock = responseReader.GetAttribute("Block")
                ItemSupplierProductCode = responseReader.GetAttribute("StiCode")
                ItemPrice = responseReader.GetAttribute("Prc")

                For Each orderItem As WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem In orderRequest.Items
                    If orderItem.SupplierProductCode = ItemSupplierProductCode Then
                        Match = True
                    End If
                Next

                If Match = True Then
                    ' Block holds the quantity the supplier committed; 0 means nothing was
                    ' reserved, so the item becomes a soft reject.
                    If CDbl(ItemOrderedBlock) = 0 Then
                        res.CustomerRequest.Items(ItemPointer).ItemState = WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem.ItemStates.SoftReject
                        res.CustomerRequest.ItemsNonImported.Add(res.CustomerRequest.Items(ItemPointer))
                    Else
                        res.CustomerRequest.Items(ItemPointer).ItemState = WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem.ItemStates.OK
                        res.CustomerRequest.Items(ItemPointer).SupplierCommitedQty = CDbl(ItemOrderedBlock)
                        ' The dot is swapped for a comma before CDbl, which parses by the current
                        ' culture, so a comma-decimal culture reads "12.50" as 12.5.
                        res.CustomerRequest.Items(ItemPointer).SupplierCommitedPrice = CDbl(ItemPrice.Replace(".", ","))
                        res.CustomerRequest.ItemsImported.Add(res.CustomerRequest.Items(ItemPointer))
                    End If

                    ItemPointer += 1
                    Match = False
                End If
            End While
        End Using

        Return New ClassesWS.wsExchangeOrderRequestResponse(res, New ClassesWS.wsResponse(ClassesWS.wsReponseStatus.OK, ""))
    End Function

    ''' <summary>
    ''' Sends the order through the generated SOAP client as pipe-delimited lines and maps the
    ''' returned lines back onto the request items by position.
    ''' </summary>
    Private Function SendOrderToMotoProfil(ByVal orderRequest As WSExchange.WSExchangeOrders.OrderRequest) As ClassesWS.wsExchangeOrderRequestResponse
        Dim result As WSExchange.WSExchangeOrders.OrderRequest.OrderRequestResponse

        Dim client As Core.OnlineWSSupplier.Motoprofil.WSMotoKlientSoapClient = New Core.OnlineWSSupplier.Motoprofil.WSMotoKlientSoapClient

        ' In VB the bound given is the upper index, so the array has Count+1 slots: one per item
        ' plus the final GUID line.
        Dim request(orderRequest.Items.Count) As String
        Dim i As Integer = 0

        ' Loads fiks and nr_kontrahenta_motonet, which the ZamowTowary call below passes to the
        ' service.
        GetwsConfig()

        For Each item As WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem In orderRequest.Items
            ' Brand and code are joined with no separator; for example brand "BR", code "123" and
            ' quantity 2 give "BR123|2|F".
            request(i) = item.SupplierBrandName & item.SupplierProductCode & "|" & item.Qty & "|F"
            i += 1
        Next

        ' The last slot carries a fresh GUID line marked G, so each call is tagged uniquely.
        request(i) = "GUID|" & Guid.NewGuid.ToString & "|G"

        Dim response() As String
        response = client.ZamowTowary(fiks, nr_kontrahenta_motonet, request)

        ' A first field of "Z" or "D" in the first returned line marks the whole order as a
        ' processing error, but the per-line loop below still runs.
        If response(0).Split("|"c)(0) = "Z" Then
            result = New WSExchange.WSExchangeOrders.OrderRequest.OrderRequestResponse(-1, "", WSExchange.WSExchangeOrders.OrderRequest.OrderRequestResponse.OrderRequestResponseStatus.RequestProcessingError, orderRequest, "")
        ElseIf response(0).Split("|"c)(0) = "D" Then
            result = New WSExchange.WSExchangeOrders.OrderRequest.OrderRequestResponse(-1, "", WSExchange.WSExchangeOrders.OrderRequest.OrderRequestResponse.OrderRequestResponseStatus.RequestProcessingError, orderRequest, "")
        Else
            result = New WSExchange.WSExchangeOrders.OrderRequest.OrderRequestResponse(-1, "", WSExchange.WSExchangeOrders.OrderRequest.OrderRequestResponse.OrderRequestResponseStatus.OK, orderRequest, "")
        End If


        ' Line index maps directly to item index: "-1" gives a soft reject, "-2" a hard supplier
        ' reject, and anything else means accepted.
        For index As Integer = 0 To response.Length - 1
            If response(index).Split("|"c)(0) = "-1" Then
                result.CustomerRequest.Items(index).ItemState = WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem.ItemStates.SoftReject
                result.CustomerRequest.ItemsNonImported.Add(result.CustomerRequest.Items(index))
            ElseIf response(index).Split("|"c)(0) = "-2" Then
                result.CustomerRequest.Items(index).ItemState = WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem.ItemStates.SupplierHardReject
                result.CustomerRequest.ItemsNonImported.Add(result.CustomerRequest.Items(index))
            Else 'ok
                result.CustomerRequest.Items(index).ItemState = WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem.ItemStates.OK
                ' Field 4 is the committed quantity and field 1 the price, converted implicitly to
                ' Double; the price has its dot turned into a comma first, as in the HTTP sender.
                result.CustomerRequest.Items(index).SupplierCommitedQty = response(index).Split("|"c)(4)
                result.CustomerRequest.Items(index).SupplierCommitedPrice = Replace(response(index).Split("|"c)(1), ".", ",")

                result.CustomerRequest.ItemsImported.Add(result.CustomerRequest.Items(index))
            End If
        Next

        Return New ClassesWS.wsExchangeOrderRequestResponse(result, New ClassesWS.wsResponse(ClassesWS.wsReponseStatus.OK, ""))
    End Function

    ''' <summary>
    ''' Reads the supplier's online configuration for the selected centre and copies the fiks and
    ''' nr_kontrahenta_motonet attributes into form fields. An empty configuration changes nothing.
    ''' </summary>
    Private Sub GetwsConfig()
        Try
            Dim strConfXml As String = Core.NETCore.Partneri.Dodavatel.OnlineWSConfiguration(iIDSupplier, CboStredisko.SelectedItem.DataValue)
            If strConfXml.Length > 0 Then
                Dim doc As New XmlDocument
                doc.InnerXml = strConfXml
                ' A missing attribute or Configuration node is swallowed, so the field keeps its
                ' previous value and loading continues with the other attribute.
                Try
                    fiks = doc.SelectSingleNode("Configuration").Attributes("fiks").Value
                Catch
                End Try
                Try
                    nr_kontrahenta_motonet = doc.SelectSingleNode("Configuration").Attributes("nr_kontrahenta_motonet").Value
                Catch
                End Try
            End If
        Catch ex As Exception
            ' Any other failure, such as a lookup error or malformed XML, is shown to the user as
            ' a service error instead of being thrown.
            Ixleza.Controls.UI.MsgboxTranslated("Nepodařilo se načíst data. Služba je nedostupná nebo špatně nakonfigurovaná.", MsgBoxStyle.Information, Nothing, "")
        End Try
    End Sub

End Class
