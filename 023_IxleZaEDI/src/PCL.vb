' Exposes the EDI module through the IEDI interface: order sending to a supplier's Web2WS service,
' the order and full-transfer forms, and the automated import entry point. EDIAutomatedImport runs
' either the order-based pass or the delivery-note and invoice passes, each on its own
' EDIAutomater. It records each pass's protocol as a private event and reports success only when
' no pass set HasError. Both order-send methods share one client setup and release the client
' through CloseClient.
Imports InterfaceDefinition.ClassesWS
Imports System.Data.SqlClient
Imports InterfaceDefinition
Imports InterfaceDefinition.Enums
Imports InterfaceDefinition.Lists
Imports Core.NETCore.EDI

Partial Public Class PCL
    Implements Core.NETCore.EDI.IEDI

    ''' <summary>
    ''' Returns a new PCL on every access; no instance is cached.
    ''' </summary>
    Public Shared ReadOnly Property GetInterface As PCL
        Get
            Return New PCL
        End Get
    End Property

    Public Function OnlineExportOrder(Parent As Ixleza.Controls.IForm, OrderID As Integer, IDSupplier As Integer) As Boolean Implements IEDI.OnlineExportOrder
        Dim pform As New frmOdeslatObjednavky(OrderID, IDSupplier)
        Parent.ChildManager.ShowForm(pform)
    End Function

    Public Function OnlineExportOrder(Parent As Ixleza.Controls.IForm, OrderIDs As List(Of Integer), IDSupplier As Integer) As Boolean Implements IEDI.OnlineExportOrder
    End Function

    ''' <summary>
    ''' True only when the dialog closes with OK.
    ''' </summary>
    Public Function FullEDITransport(ByVal Products As List(Of Core.NETCore.EDI.FullEDIProduct), ByVal IDDodavatel As Integer) As Boolean Implements IEDI.FullEDITransport
        Dim Form As New EDIFullTransfer(Products, IDDodavatel)
        If Form.ShowDialog = DialogResult.OK Then Return True

        Return False
    End Function

    Public Function EDIAutomatedImport(ByVal IDSupplier As Integer, ByVal Configuration As EDIAutomaterConfiguration) As Boolean Implements IEDI.EDIAutomatedImport
        ' Automation mode is switched on for the run and switched off after the passes finish.
        Core.NETCore.DocumentSeries.Series.SystemInAutomationMode = True

        Dim ErrFound As Boolean = False
        ' ImportFromOrders excludes both EDI passes. Otherwise delivery notes are imported before
        ' invoices, so invoice auto-pairing can find notes booked earlier in the same call.
        If Not Configuration.ImportFromOrders Then
            If Configuration.iGetDeliveryNotes Then
                ' A new EDIAutomater per pass keeps each protocol and error flag separate.
                Dim EDI As New PCL.EDIAutomater(IDSupplier, Configuration)
                EDI.ImportDeliveryNotes()
                Core.NETCore.Events.UI.UIPrivate.AddEvent(Core.NETCore.Events.Enums.EventsPrivate.EDIAutomaterProtocol, EDI.Protocol)
                If EDI.HasError Then ErrFound = True
            End If

            If Configuration.iGetInvoices Then
                Dim EDI As New PCL.EDIAutomater(IDSupplier, Configuration)
                EDI.ImportInvoices()
                Core.NETCore.Events.UI.UIPrivate.AddEvent(Core.NETCore.Events.Enums.EventsPrivate.EDIAutomaterProtocol, EDI.Protocol)
                If EDI.HasError Then ErrFound = True
            End If
        Else
            Dim EDI As New PCL.EDIAutomater(IDSupplier, Configuration)
            EDI.ImportFromOrders()
            Core.NETCore.Events.UI.UIPrivate.AddEvent(Core.NETCore.Events.Enums.EventsPrivate.EDIAutomaterProtocol, EDI.Protocol)
            If EDI.HasError Then ErrFound = True
        End If

        Core.NETCore.DocumentSeries.Series.SystemInAutomationMode = False

        ' True when no pass reported an error.
        Return IIf(ErrFound, False, True)
    End Function

    Public Function EDIOrderSend(oReq As InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest, IDSupplier As Integer, IDBranch As Integer, Type As InterfaceDefinition.Enums.DruhObjednavky, Description As String, SearchSimilar As Boolean, RemoveSpaces As Boolean) As InterfaceDefinition.ClassesWS.wsExchangeOrderRequestResponse Implements IEDI.EDIOrderSend
        Try
            ' Only EDI type 1 sends anything; types 2, 3 and any other value reach Return Nothing.
            Select Case Core.NETCore.Partneri.Dodavatel.Dodavatel.GetDodavatelEdiType(IDSupplier)
                Case 1
                    Dim WS As IxleZa.EDI.Web2WS.Web2WSClient = Nothing
                    ' Login data is looked up per supplier and branch.
                    Dim Login = Core.NETCore.Partneri.Dodavatel.Dodavatel.EDIGetLoginData(IDSupplier, IDBranch)
                    WS = New IxleZa.EDI.Web2WS.Web2WSClient()
                    Try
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

                    ' Passes the login, description, order type, request and the two matching
                    ' options to InsertOrder2.
                    Dim Result As wsExchangeOrderRequestResponse = WS.InsertOrder2(Login.Login, Login.Pass, Description, Type, oReq, SearchSimilar, RemoveSpaces)
                    Return Result
                    Finally
                        CloseClient(WS)
                    End Try

                Case 2
                Case 3
            End Select

            Return Nothing

        Catch ex As Exception
            ' Any exception, from setup, Open or the call itself, becomes a FAILED response with
            ' the message instead of propagating.
            Return New InterfaceDefinition.ClassesWS.wsExchangeOrderRequestResponse(Nothing, New wsResponse(InterfaceDefinition.ClassesWS.wsReponseStatus.FAILED, ex.Message.ToString))
        End Try
    End Function

    Public Function EDIOrderSendSpecial(oReq As InterfaceDefinition.WSExchange.WSExchangeOrders.OrderRequest, IDSupplier As Integer, IDBranch As Integer, Type As DruhObjednavky, Description As String, SearchSimilar As Boolean, RemoveSpaces As Boolean, ExtIDTransport As Integer) As wsExchangeOrderRequestResponse3 Implements IEDI.EDIOrderSendSpecial
        Try

            Dim WS As IxleZa.EDI.Web2WS.Web2WSClient = Nothing
            Dim Login = Core.NETCore.Partneri.Dodavatel.Dodavatel.EDIGetLoginData(IDSupplier, IDBranch)
            WS = New IxleZa.EDI.Web2WS.Web2WSClient()
            Try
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

            ' Same setup as EDIOrderSend without the type switch; InsertOrder4 also receives
            ' ExtIDTransport.
            Dim Result As wsExchangeOrderRequestResponse3 = WS.InsertOrder4(Login.Login, Login.Pass, Description, Type, oReq, SearchSimilar, RemoveSpaces, ExtIDTransport)
            Return Result
            Finally
                CloseClient(WS)
            End Try

        Catch ex As Exception
            Return New wsExchangeOrderRequestResponse3(Nothing, New wsResponse(InterfaceDefinition.ClassesWS.wsReponseStatus.FAILED, ex.Message.ToString))
        End Try
    End Function

    ''' <summary>
    ''' Close is tried on a healthy channel. If the channel is faulted, or if Close throws, Abort
    ''' releases it instead. A Nothing argument does nothing.
    ''' </summary>
    Private Shared Sub CloseClient(WS As System.ServiceModel.ICommunicationObject)
        If WS Is Nothing Then Return
        Try
            If WS.State = System.ServiceModel.CommunicationState.Faulted Then WS.Abort() Else WS.Close()
        Catch
            WS.Abort()
        End Try
    End Sub

End Class
