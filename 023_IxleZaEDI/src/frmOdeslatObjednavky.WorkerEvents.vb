' Runs a two-stage supplier order submission driven by two background workers. AsyncTester's
' completion handler takes the supplier's validation response, marks each list row with a state
' and confirmed quantities, and stores them through SaveEDI_Qty. If no item failed and VerifyOnly
' is off, it may check a stock cut-off time and then starts AsyncSender. AsyncSender's DoWork
' builds an OrderRequest for the supplier's EDI type and calls the matching send routine. Its
' completion handler logs the outcome, saves it to the order, optionally deletes unchecked items
' and marks the order as sent. Both workers report progress as ready-made text lines that are
' appended to txtResult.
Imports Ixleza.Controls
Imports Core.Shared.Enums
Imports System.IO.Compression
Imports Core.NETCore.Objednavky
Imports Core.NETCore
Imports System.ServiceModel
Imports Infragistics.Win.UltraWinListView
Imports Infragistics.Win.UltraWinEditors
Imports System.Drawing
Imports System.Windows.Forms
Imports System.ComponentModel
Imports Core.NETCore.Partneri.Dodavatel
Imports Core.NETCore.Objektove_modely
Partial Public Class frmOdeslatObjednavky
    Inherits Ixleza.Controls.IForm

#Region "Declaration and properties"

#End Region

#Region "Verify Events"


    ''' <summary>
    ''' Runs on the UI thread. UserState is a complete log line, and ToString would throw on
    ''' Nothing, so every ReportProgress call must pass text.
    ''' </summary>
    Private Sub AsyncTester_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles AsyncTester.ProgressChanged
        txtResult.AppendText(e.UserState.ToString())

    End Sub
    ''' <summary>
    ''' Runs on the UI thread after verification. Order of checks: cancellation, then worker
    ''' exception, then service status, then per-item results. Only a clean run with no item errors
    ''' can go on to start AsyncSender.
    ''' </summary>
    Private Sub AsyncTester_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles AsyncTester.RunWorkerCompleted
        ' e.Error is checked before e.Result is read, because RunWorkerCompleted's Result throws
        ' when the worker ended with an exception.
        If Not e.Cancelled Then 'verification done
            If e.Error IsNot Nothing Then
                txtResult.AppendText(Format(Now, "dd.MM.yyyy HH:mm:ss") & " Chyba služby: " & e.Error.Message)
                EnableControls(True, True)
                Finished = True
                Exit Sub
            End If
            ' Set by any item-level problem. It decides below whether the order may be sent.
            Dim inError As Boolean = False
            Dim R As InterfaceDefinition.ClassesWS.wsExchangeOrderItemsValidation2 = e.Result
            'Has error?
            Select Case R.Status.Status
                ' Each service-level failure logs a timestamped message, re-enables the controls
                ' and leaves before any item is processed, so no row states are changed.
                Case InterfaceDefinition.ClassesWS.wsReponseStatus.WrongCredentials
                    txtResult.AppendText(Format(Now, "dd.MM.yyyy HH:mm:ss") & " Chybné přihlašovací údaje")
                    EnableControls(True, True)
                    inError = True
                    Exit Sub
                Case InterfaceDefinition.ClassesWS.wsReponseStatus.ServiceAccessNotAllowed
                    txtResult.AppendText(Format(Now, "dd.MM.yyyy HH:mm:ss") & " Pro import nemáte oprávnění")
                    EnableControls(True, True)
                    inError = True
                    Exit Sub
                Case InterfaceDefinition.ClassesWS.wsReponseStatus.ServiceNotSupported
                    txtResult.AppendText(Format(Now, "dd.MM.yyyy HH:mm:ss") & " Služba není podporována tímto typem konektoru")
                    EnableControls(True, True)
                    inError = True
                    Exit Sub
                Case InterfaceDefinition.ClassesWS.wsReponseStatus.UnspecifiedError
                    txtResult.AppendText(Format(Now, "dd.MM.yyyy HH:mm:ss") & " Chyba služby: " & R.Status.ErrText)
                    EnableControls(True, True)
                    inError = True
                    Exit Sub
                Case InterfaceDefinition.ClassesWS.wsReponseStatus.ServiceNotAllowed
                    txtResult.AppendText(Format(Now, "dd.MM.yyyy HH:mm:ss") & " Služba není aktivní")
                    EnableControls(True, True)
                    inError = True
                    Exit Sub
                Case InterfaceDefinition.ClassesWS.wsReponseStatus.ServiceAccessNotActive
                    txtResult.AppendText(Format(Now, "dd.MM.yyyy HH:mm:ss") & " Přístup ke službě není aktivní")
                    EnableControls(True, True)
                    inError = True
                    Exit Sub
            End Select
            ' Rows in lstItems are keyed by CustomerItemID as a string. Returned items with no
            ' matching row are ignored.
            For Each O As InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem2 In R.Value.Items
                If lstItems.Items.Exists(O.CustomerItemID) Then
                    Dim iE As Infragistics.Win.UltraWinListView.UltraListViewItem = lstItems.Items(O.CustomerItemID.ToString)
                    ' A missing supplier product code takes precedence over ItemState. The row is
                    ' shown as an error, and zero main and zero branch quantities are stored.
                    If O.SupplierProductCode.Length = 0 Then
                        iE.SubItems("stav").Value = "Není objednací číslo"
                        iE.SubItems("stav").Appearance.ForeColor = Color.Crimson
                        iE.SubItems("potvrzeno").Appearance = iAP_Help
                        inError = True
                        SaveEDI_Qty(O.CustomerItemID, 0, 0)
                        Continue For
                    End If
                    Select Case O.ItemState
                        Case InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem2.ItemStates.OK
                            iE.SubItems("stav").Value = "V pořádku"
                            iE.SubItems("stav").Appearance.ForeColor = Color.DimGray
                            ' The displayed confirmed quantity is capped at the ordered quantity.
                            ' For example, Qty 5 with main commitment 8 shows 5.00 with the OK
                            ' appearance, while main commitment 3 shows 3.00 with the warning
                            ' appearance. Branch stock is shown only when it is positive.
                            If O.Qty <= O.SupplierCommitedQtyMain Then
                                iE.SubItems("potvrzeno").Value = Format(O.Qty, "#0.00")
                                iE.SubItems("potvrzeno").Appearance = iAP_Ok
                                If O.SupplierCommitedQtyOthers > 0 Then
                                    iE.SubItems("pobocky").Value = Format(O.SupplierCommitedQtyOthers, "#0.00")
                                End If
                            Else
                                iE.SubItems("potvrzeno").Value = Format(O.SupplierCommitedQtyMain, "#0.00")
                                iE.SubItems("potvrzeno").Appearance = iAP_Warning
                                If O.SupplierCommitedQtyOthers > 0 Then
                                    iE.SubItems("pobocky").Value = Format(O.SupplierCommitedQtyOthers, "#0.00")
                                End If
                            End If
                            ' Stores the raw commitments rather than the displayed value. In the
                            ' example above, 8 is saved even though 5.00 is displayed.
                            SaveEDI_Qty(O.CustomerItemID, O.SupplierCommitedQtyMain, O.SupplierCommitedQtyOthers)
                        ' Every non-OK state is handled the same way: red text, help appearance,
                        ' inError set and zero quantities saved. Only the label differs.
                        Case InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem2.ItemStates.ItemNotOnStock
                            iE.SubItems("stav").Value = "Položka nenalezena"
                            iE.SubItems("stav").Appearance.ForeColor = Color.Crimson
                            iE.SubItems("potvrzeno").Appearance = iAP_Help
                            inError = True
                            SaveEDI_Qty(O.CustomerItemID, 0, 0)
                        Case InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestItem2.ItemStates.SupplierConectionError
                            iE.SubItems("stav").Value = "Problém s dodavatelem"
                            iE.SubItems("stav").Appearance.ForeColor = Color.Crimson
                            iE.SubItems("potvrzeno").Appearance = iAP_Help
                            inError = True
                            SaveEDI_Qty(O.CustomerItemID, 0, 0)
                        Case Else
                            iE.SubItems("stav").Value = "Chyba u dodavatele"
                            iE.SubItems("stav").Appearance.ForeColor = Color.Crimson
                            iE.SubItems("potvrzeno").Appearance = iAP_Help
                            inError = True
                            SaveEDI_Qty(O.CustomerItemID, 0, 0)
                    End Select
                End If
            Next
            ' Repaints the list so the new sub-item values and appearances show before any dialog
            ' below blocks the UI.
            lstItems.Refresh()
            ' In verify-only mode the results are only displayed and sending is never started.
            If Not VerifyOnly Then
                If Not e.Cancelled Then
                    ' A single failed item blocks the whole send. The user must correct it or
                    ' uncheck it and verify again.
                    If inError Then
                        EnableControls(False, False)
                        Ixleza.Controls.UI.MsgboxTranslated("Některé položky objednávky se nepodařilo ověřit. Prosím opravte položky nebo zrušte jejich označení pro odeslání.", MsgBoxStyle.Information, Nothing, "")
                        Finished = True
                        Exit Sub
                    Else
                        Dim DoGo As Boolean = False
                        Dim sTime As String
                        Dim SKTime As String
                        ' Only GALLENEX suppliers have a stock cut-off check. Every other supplier type
                        ' goes straight to sending.
                        If Core.NETCore.Partneri.Dodavatel.Dodavatel.GetDodavatelEdiType(iIDSupplier) = ediTypes.ediGALLENEX Then
                            ' For GALLENEX, sending is allowed by default. Only a passed cut-off
                            ' time combined with the user answering No stops it.
                            DoGo = True
                            ' Takes the last seven characters of the stock combo text and strips
                            ' brackets, colons and spaces. For example, "... [14:30]" becomes
                            ' "1430". The text must be at least seven characters long, or
                            ' Substring throws.
                            SKTime = cboSuppStock.Text.Substring(cboSuppStock.Text.Length - 7, 7)
                            SKTime = SKTime.Replace("[", "").Replace("]", "").Replace(":", "").Trim

                            ' Current time as HHmm. For example, 09:05 gives "0905", which
                            ' compares numerically as 905 < 1430, so no prompt appears. At 14:30,
                            ' 1430 >= 1430 triggers the question.
                            sTime = Now.Hour.ToString.PadLeft(2, "0"c) & Now.Minute.ToString.PadLeft(2, "0"c)

                            ' An empty or non-numeric cut-off skips the prompt and sends.
                            If SKTime.Length > 0 Then
                                If IsNumeric(SKTime) AndAlso Val(sTime & "") >= Val(SKTime & "") Then
                                    Dim rAP As DialogResult = Ixleza.Controls.UI.MsgboxTranslated("Limitní čas pro vybraný sklad je nižší než aktuální čas! Objednávka nebude dnes zpracována. Přesto odeslat?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, Nothing, "")

                                    If rAP = System.Windows.Forms.DialogResult.Yes Then
                                        DoGo = True

                                    Else
                                        DoGo = False

                                    End If
                                End If
                            End If
                        Else
                            DoGo = True
                        End If

                        ' The sender reports its log lines through ProgressChanged, so progress
                        ' reporting is switched on before it starts.
                        If DoGo Then
                            AsyncSender.WorkerReportsProgress = True
                            AsyncSender.RunWorkerAsync()
                        Else
                            ' The user declined, so the worker is not started and the controls are
                            ' set as in the other stopped cases.
                            EnableControls(False, False)
                        End If
                    End If

                End If

            Else
                EnableControls(False, False)
            End If

        Else
            EnableControls(True, True)

            Finished = True

        End If

    End Sub

    ''' <summary>
    ''' True for every order type other than Bezna and Stazena. It is passed to EDISaveResult when a
    ''' send succeeds.
    ''' </summary>
    Private ReadOnly Property IsSpecialOrder As Boolean
        Get
            ' A supplier that lists no order types leaves the combo empty: an ordinary order.
            If cboTypObjednavky.SelectedItem Is Nothing Then Return False
            If cboTypObjednavky.SelectedItem.DataValue <> InterfaceDefinition.Enums.DruhObjednavky.Bezna And cboTypObjednavky.SelectedItem.DataValue <> InterfaceDefinition.Enums.DruhObjednavky.Stazena Then
                Return True
            Else
                Return False
            End If
        End Get
    End Property
#End Region

#Region "Send Events"

    ''' <summary>
    ''' Runs on a background thread. The supplier's EDI type selects a branch. Each branch builds an
    ''' OrderRequest with its own label, the group "skupina" and the current time as a string, fills
    ''' it from GetItemsToOrder, logs two progress lines and puts the supplier response in e.Result.
    ''' An EDI type with no branch leaves e.Result as Nothing, which the completion handler reports
    ''' as an unexpected result.
    ''' </summary>
    Private Sub AsyncSender_DoWork(ByVal sender As Object, ByVal e As DoWorkEventArgs) Handles AsyncSender.DoWork

        Select Case Core.NETCore.Partneri.Dodavatel.Dodavatel.GetDodavatelEdiType(iIDSupplier)
            Case ediTypes.ediQselect
                Dim wsOrderRequest As New InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest("Ixleza.EDI-Objednavka", "skupina", Now.ToString)
                Dim iSupplier As Integer = iIDSupplier


                wsOrderRequest.Items = GetItemsToOrder()

                AsyncSender.ReportProgress(0, Format(Now, "dd.MM.yyyy HH:mm:ss") & " Příprava položek dokončena" & vbNewLine)
                AsyncSender.ReportProgress(0, Format(Now, "dd.MM.yyyy HH:mm:ss") & " Odesílání zahájeno" & vbNewLine)

                ' Read once before the UI call so that the same value decides both which control
                ' is read and which service method is called.
                Dim bSupportOrderType As Boolean = SupportOrderType
                Dim sPoznamka As String = Nothing
                Dim oTyp As InterfaceDefinition.Enums.DruhObjednavky
                Dim bBezVyrobce As Boolean
                Dim bRemoveSpace As Boolean
                ' Controls may only be read on the UI thread. Invoke blocks until the lambda has
                ' run, so the captured locals are filled before the service call below.
                Me.Invoke(New MethodInvoker(Sub()
                                                sPoznamka = Me.txtPoznamka.Text
                                                bBezVyrobce = chkZkustiBezVyrobce.Checked
                                                bRemoveSpace = chkRemoveSpace.Checked
                                                If bSupportOrderType Then
                                                    ' When order types are supported, an order type must
                                                    ' be selected here, or reading DataValue fails.
                                                    oTyp = CType(cboTypObjednavky.SelectedItem.DataValue, InterfaceDefinition.Enums.DruhObjednavky)
                                                End If
                                            End Sub))
                ' InsertOrder2 also passes the selected order type. InsertOrder has no order-type
                ' parameter. Both send the note and the two item-matching options read above.
                If bSupportOrderType Then
                    Dim res As InterfaceDefinition.ClassesWS.wsExchangeOrderRequestResponse
                    res = ExClass.InsertOrder2(EDILogin.Login, EDILogin.Pass, sPoznamka, oTyp, wsOrderRequest, bBezVyrobce, bRemoveSpace)
                    e.Result = res

                Else

                    Dim res As InterfaceDefinition.ClassesWS.wsExchangeOrderRequestResponse
                    res = ExClass.InsertOrder(EDILogin.Login, EDILogin.Pass, sPoznamka, wsOrderRequest, bBezVyrobce, bRemoveSpace)
                    e.Result = res
                End If

            Case ediTypes.ediAci
                Dim wsOrderRequest As New InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest("Aci-Objednavka", "skupina", Now.ToString)
                Dim iSupplier As Integer = iIDSupplier

                wsOrderRequest.Items = GetItemsToOrder()

                AsyncSender.ReportProgress(0, Format(Now, "dd.MM.yyyy HH:mm:ss") & " Příprava položek dokončena" & vbNewLine)
                AsyncSender.ReportProgress(0, Format(Now, "dd.MM.yyyy HH:mm:ss") & " Odesílání zahájeno" & vbNewLine)
                ' ACI first builds a SOAP request that includes the delivery address, then sends
                ' it together with the original request.
                Dim res As InterfaceDefinition.ClassesWS.wsExchangeOrderRequestResponse = sendOrderToAci(createAciSoapRequest(wsOrderRequest, DeliveryAdressForOrder), wsOrderRequest)
                e.Result = res

            Case ediTypes.ediMotoProfil


                Dim wsOrderRequest As New InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest("MotoProfil-Objednavka", "skupina", Now.ToString)
                Dim iSupplier As Integer = iIDSupplier


                wsOrderRequest.Items = GetItemsToOrder()

                AsyncSender.ReportProgress(0, Format(Now, "dd.MM.yyyy HH:mm:ss") & " Příprava položek dokončena" & vbNewLine)
                AsyncSender.ReportProgress(0, Format(Now, "dd.MM.yyyy HH:mm:ss") & " Odesílání zahájeno" & vbNewLine)

                Dim res As InterfaceDefinition.ClassesWS.wsExchangeOrderRequestResponse = SendOrderToMotoProfil(wsOrderRequest)
                e.Result = res

            Case ediTypes.ediGeparts
                Dim wsOrderRequest As New InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest("GeParts-Objednavka", "skupina", Now.ToString)
                Dim iSupplier As Integer = iIDSupplier

                wsOrderRequest.Items = GetItemsToOrder()

                AsyncSender.ReportProgress(0, Format(Now, "dd.MM.yyyy HH:mm:ss") & " Příprava položek dokončena" & vbNewLine)
                AsyncSender.ReportProgress(0, Format(Now, "dd.MM.yyyy HH:mm:ss") & " Odesílání zahájeno" & vbNewLine)
                ' Geparts orders go through the same SendOrderToMotoProfil call as MotoProfil.
                Dim res As InterfaceDefinition.ClassesWS.wsExchangeOrderRequestResponse = SendOrderToMotoProfil(wsOrderRequest)
                e.Result = res
            Case ediTypes.ediGALLENEX
                Dim wsOrderRequest As New InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest("GALLENEX-Objednavka", "skupina", Now.ToString)
                Dim iSupplier As Integer = iIDSupplier

                wsOrderRequest.Items = GetItemsToOrder()

                AsyncSender.ReportProgress(0, Format(Now, "dd.MM.yyyy HH:mm:ss") & " Příprava položek dokončena" & vbNewLine)
                AsyncSender.ReportProgress(0, Format(Now, "dd.MM.yyyy HH:mm:ss") & " Odesílání zahájeno" & vbNewLine)
                ' GALLENEX sends only after the cut-off check in the verification handler has
                ' passed or been confirmed.
                Dim res As InterfaceDefinition.ClassesWS.wsExchangeOrderRequestResponse = SendOrderToGALLENEX(wsOrderRequest)
                e.Result = res
            Case ediTypes.ediPolcar
                Dim wsOrderRequest As New InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest("Polcar-Objednavka", "skupina", Now.ToString)
                Dim iSupplier As Integer = iIDSupplier

                wsOrderRequest.Items = GetItemsToOrder()

                AsyncSender.ReportProgress(0, Format(Now, "dd.MM.yyyy HH:mm:ss") & " Příprava položek dokončena" & vbNewLine)
                AsyncSender.ReportProgress(0, Format(Now, "dd.MM.yyyy HH:mm:ss") & " Odesílání zahájeno" & vbNewLine)
                Dim res As InterfaceDefinition.ClassesWS.wsExchangeOrderRequestResponse = SendOrderToPolcar(wsOrderRequest)
                e.Result = res
        End Select
    End Sub

    ''' <summary>
    ''' Runs on the UI thread after sending. The Finally block re-enables the controls and sets
    ''' Finished on every path, including cancellation and the exception path's Exit Sub. The
    ''' False/False call on cancellation is therefore immediately followed by True/True.
    ''' </summary>
    Private Sub AsyncSender_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles AsyncSender.RunWorkerCompleted
        Dim R As InterfaceDefinition.ClassesWS.wsExchangeOrderRequestResponse = Nothing
        Try
            If Not e.Cancelled Then
                'manažer spustil odeslání k dodavateli. 
                If Not e.Result Is Nothing Then
                    R = CType(e.Result, InterfaceDefinition.ClassesWS.wsExchangeOrderRequestResponse)
                    ' The supplier-side order status decides whether the result is saved. Only
                    ' success statuses change stored data.
                    Select Case R.Value.SupplierOrderStatus
                        Case InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestResponse.OrderRequestResponseStatus.ErrorOnImport
                            txtResult.AppendText(Format(Now, "dd.MM.yyyy HH:mm:ss") & " Chyba při odesílání: " & R.Value.ErrDesc & vbNewLine)
                        ' OK and FinalOK are both treated as success.
                        Case InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestResponse.OrderRequestResponseStatus.OK, InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest.OrderRequestResponse.OrderRequestResponseStatus.FinalOK
                            txtResult.AppendText("U dodavatele vytvořena objednávka: " & R.Value.SupplierOrderNo & " objednáno : " & R.Value.CustomerRequest.ItemsImported.Count & "." & vbNewLine)

                            ' Saves the supplier response to the order, passing the delete-unsent
                            ' option and the special-order flag. Unchecked items are then removed
                            ' one by one.
                            Core.NETCore.Objednavky.Dodavatele.Objednavka.EDISaveResult(IDObjednavka, chkOdstranitNeodeslane.Checked, IsSpecialOrder, R.Value)
                            If chkOdstranitNeodeslane.Checked Then
                                For Each oRow As UltraListViewItem In lstItems.Items
                                    If oRow.CheckState = CheckState.Unchecked Then
                                        ' Row keys are parsed with Val, so a non-numeric key
                                        ' becomes 0 before the Delete call.
                                        Core.NETCore.Objednavky.Dodavatele.Polozka.Delete(CInt(Microsoft.VisualBasic.Val(oRow.Key)))
                                    End If
                                Next
                            End If

                            txtResult.AppendText(Format(Now, "dd.MM.yyyy HH:mm:ss") & " Odeslání úspěšné" & vbNewLine)
                            ' The order is flagged as sent only on the success path. Import errors
                            ' and other statuses leave it unsent.
                            Core.NETCore.Objednavky.Dodavatele.Objednavka.Odeslano(IDObjednavka) = True
                            ShowResult(R.Value)
                        Case Else
                            txtResult.AppendText(Format(Now, "dd.MM.yyyy HH:mm:ss") & " Jiná chyba: " & R.Value.ErrDesc & vbNewLine)
                    End Select
                Else
                    ' Reached when DoWork matched no EDI type and so set no result.
                    Ixleza.Controls.UI.MsgboxTranslated("Služba nevrátila výsledek očekávaného typu.", MsgBoxStyle.Information, Nothing, "")
                End If
            Else
                EnableControls(False, False)
            End If
        Catch ex As Exception
            ' Any failure while reading or saving the result is passed to the shared error
            ' handler. Finally still restores the controls.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Exit Sub
        Finally
            EnableControls(True, True)
            Finished = True

        End Try

    End Sub

    ''' <summary>
    ''' Same handling as the verification worker. Each report carries one preformatted line that
    ''' ends in a newline.
    ''' </summary>
    Private Sub AsyncSender_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles AsyncSender.ProgressChanged
        txtResult.AppendText(e.UserState.ToString())

    End Sub

#End Region

End Class
