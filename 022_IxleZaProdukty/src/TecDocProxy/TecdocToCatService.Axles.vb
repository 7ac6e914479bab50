' Client proxy methods for the axle operations of the TecdocToCat SOAP service, declared as one
' part of a partial class that inherits SoapHttpClientProtocol. Operations are wired in a repeated
' pattern. A blocking method passes its single request object to Invoke and casts the first
' returned value. An async pair forwards the one-argument form to the two-argument form with no
' user state. A private callback turns InvokeCompletedEventArgs into an operation-specific
' Completed event. The async path depends on a per-operation delegate field that is created on
' first use, and async results reach callers only through those events.
Option Strict Off
Option Explicit On

Imports System
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace TecDocProxy
    
    Partial Public Class TecdocToCatService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' RPC-style SOAP call with an empty SOAPAction header; the request and response namespaces
        ''' must match the service exactly, or the server will not recognise the operation and the
        ''' client will not find the return element, which is named by the SoapElementAttribute on
        ''' the return type.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getAxleByIds2StringList(ByVal in0 As AxleByIds2StringListRequest) As <System.Xml.Serialization.SoapElementAttribute("getAxleByIds2StringListReturn")> AxleByIds2Response
            ' Invoke serializes in0 as the only RPC parameter and blocks until the HTTP response
            ' arrives; a SOAP fault surfaces as a SoapException, and transport problems surface as
            ' WebException, both thrown to the caller.
            Dim results() As Object = Me.Invoke("getAxleByIds2StringList", New Object() {in0})
            ' Index 0 holds the return value because the method has no ByRef parameters; a nil
            ' return gives Nothing, and a response of another type fails the cast with
            ' InvalidCastException.
            Return CType(results(0),AxleByIds2Response)
        End Function
        
        ''' <summary>
        ''' Passing Nothing as userState means the event's UserState is Nothing, so callers issuing
        ''' several calls at once cannot tell the completions apart; use the two-argument overload
        ''' for that.
        ''' </summary>
        Public Overloads Sub getAxleByIds2StringListAsync(ByVal in0 As AxleByIds2StringListRequest)
            Me.getAxleByIds2StringListAsync(in0, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState is handed back unchanged in the Completed event and is the token CancelAsync
        ''' on the base class uses to cancel this particular call.
        ''' </summary>
        Public Overloads Sub getAxleByIds2StringListAsync(ByVal in0 As AxleByIds2StringListRequest, ByVal userState As Object)
            ' The completion delegate is created once per proxy instance and reused by every later
            ' async call of this operation, so repeated calls do not allocate a new delegate.
            If (Me.getAxleByIds2StringListOperationCompleted Is Nothing) Then
                Me.getAxleByIds2StringListOperationCompleted = AddressOf Me.OngetAxleByIds2StringListOperationCompleted
            End If
            ' InvokeAsync returns at once; when the response, fault or cancellation arrives, the
            ' base class calls the stored delegate with an InvokeCompletedEventArgs, posted
            ' through the async operation captured at call time.
            Me.InvokeAsync("getAxleByIds2StringList", New Object() {in0}, Me.getAxleByIds2StringListOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once per finished async call and is the only path by which its result or error
        ''' reaches callers.
        ''' </summary>
        Private Sub OngetAxleByIds2StringListOperationCompleted(ByVal arg As Object)
            ' If no handler is attached to the Completed event, the result and any error are
            ' silently discarded, so handlers must be subscribed before the response arrives.
            If (Not (Me.getAxleByIds2StringListCompletedEvent) Is Nothing) Then
                ' The cast is sound because InvokeAsync always passes an InvokeCompletedEventArgs
                ' to this callback.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are forwarded as is; handlers must check
                ' Error and Cancelled before trusting the result.
                RaiseEvent getAxleByIds2StringListCompleted(Me, New getAxleByIds2StringListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same RPC binding as the other operations; only the operation name and the return element
        ''' name differ.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getAxleByIdsStringList(ByVal in0 As AxleByIdsStringListRequest) As <System.Xml.Serialization.SoapElementAttribute("getAxleByIdsStringListReturn")> AxleByIdsResponse
            ' Blocks the calling thread for the full round trip, so on a UI thread prefer the
            ' Async overloads.
            Dim results() As Object = Me.Invoke("getAxleByIdsStringList", New Object() {in0})
            Return CType(results(0),AxleByIdsResponse)
        End Function
        
        ''' <summary>
        ''' Example: getAxleByIdsStringListAsync(req) calls getAxleByIdsStringListAsync(req,
        ''' Nothing), which starts InvokeAsync("getAxleByIdsStringList", {req}, callback, Nothing);
        ''' later the callback raises the Completed event with UserState Nothing.
        ''' </summary>
        Public Overloads Sub getAxleByIdsStringListAsync(ByVal in0 As AxleByIdsStringListRequest)
            Me.getAxleByIdsStringListAsync(in0, Nothing)
        End Sub
        
        Public Overloads Sub getAxleByIdsStringListAsync(ByVal in0 As AxleByIdsStringListRequest, ByVal userState As Object)
            ' Lazily bound the same way as the other operations; changing this field by hand would
            ' redirect completions of every later call on this instance.
            If (Me.getAxleByIdsStringListOperationCompleted Is Nothing) Then
                Me.getAxleByIdsStringListOperationCompleted = AddressOf Me.OngetAxleByIdsStringListOperationCompleted
            End If
            ' The operation name string must match the method name carrying the
            ' SoapRpcMethodAttribute, because the base class looks up the method by this name to
            ' build the message.
            Me.InvokeAsync("getAxleByIdsStringList", New Object() {in0}, Me.getAxleByIdsStringListOperationCompleted, userState)
        End Sub
        
        Private Sub OngetAxleByIdsStringListOperationCompleted(ByVal arg As Object)
            ' The check uses the implicit backing field that Visual Basic generates for the
            ' Completed event, which stays Nothing until a handler is added.
            If (Not (Me.getAxleByIdsStringListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getAxleByIdsStringListCompleted(Me, New getAxleByIdsStringListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getAxleIdByKeyNumber(ByVal in0 As AxleIdByKeyNumberRequest) As <System.Xml.Serialization.SoapElementAttribute("getAxleIdByKeyNumberReturn")> AxleIdByKeyNumberResponse
            ' The request object is wrapped in a one-element array because Invoke takes the
            ' parameters positionally, in declaration order.
            Dim results() As Object = Me.Invoke("getAxleIdByKeyNumber", New Object() {in0})
            ' Returns the deserialized response as is; no validation of its contents happens here.
            Return CType(results(0),AxleIdByKeyNumberResponse)
        End Function
        
        Public Overloads Sub getAxleIdByKeyNumberAsync(ByVal in0 As AxleIdByKeyNumberRequest)
            Me.getAxleIdByKeyNumberAsync(in0, Nothing)
        End Sub
        
        ''' <summary>
        ''' Two calls started with the same non-Nothing userState share one cancellation token, so
        ''' CancelAsync cannot target just one of them.
        ''' </summary>
        Public Overloads Sub getAxleIdByKeyNumberAsync(ByVal in0 As AxleIdByKeyNumberRequest, ByVal userState As Object)
            If (Me.getAxleIdByKeyNumberOperationCompleted Is Nothing) Then
                Me.getAxleIdByKeyNumberOperationCompleted = AddressOf Me.OngetAxleIdByKeyNumberOperationCompleted
            End If
            ' Nothing is returned from this call; its outcome is known only in the Completed
            ' event.
            Me.InvokeAsync("getAxleIdByKeyNumber", New Object() {in0}, Me.getAxleIdByKeyNumberOperationCompleted, userState)
        End Sub
        
        Private Sub OngetAxleIdByKeyNumberOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, even a failed call produces no exception anywhere in this
            ' proxy.
            If (Not (Me.getAxleIdByKeyNumberCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getAxleIdByKeyNumberCompleted(Me, New getAxleIdByKeyNumberCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getAxleIdByTypeManCriteria2(ByVal in0 As AxleIdByTypeManCriteria2Request) As <System.Xml.Serialization.SoapElementAttribute("getAxleIdByTypeManCriteria2Return")> AxleIdByTypeManCriteria2Response
            ' The operation name sent on the wire comes from this string, not from the Visual
            ' Basic method name.
            Dim results() As Object = Me.Invoke("getAxleIdByTypeManCriteria2", New Object() {in0})
            Return CType(results(0),AxleIdByTypeManCriteria2Response)
        End Function
        
        Public Overloads Sub getAxleIdByTypeManCriteria2Async(ByVal in0 As AxleIdByTypeManCriteria2Request)
            Me.getAxleIdByTypeManCriteria2Async(in0, Nothing)
        End Sub
        
        ''' <summary>
        ''' The numbered variants, such as Criteria2 and Criteria3, are separate service operations
        ''' with their own request, response, delegate field and event, so their completions never
        ''' mix.
        ''' </summary>
        Public Overloads Sub getAxleIdByTypeManCriteria2Async(ByVal in0 As AxleIdByTypeManCriteria2Request, ByVal userState As Object)
            If (Me.getAxleIdByTypeManCriteria2OperationCompleted Is Nothing) Then
                Me.getAxleIdByTypeManCriteria2OperationCompleted = AddressOf Me.OngetAxleIdByTypeManCriteria2OperationCompleted
            End If
            ' Completion is routed to OngetAxleIdByTypeManCriteria2OperationCompleted through the
            ' shared delegate field set just above.
            Me.InvokeAsync("getAxleIdByTypeManCriteria2", New Object() {in0}, Me.getAxleIdByTypeManCriteria2OperationCompleted, userState)
        End Sub
        
        Private Sub OngetAxleIdByTypeManCriteria2OperationCompleted(ByVal arg As Object)
            If (Not (Me.getAxleIdByTypeManCriteria2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A new event-args object is built for every completion, so handlers may keep a
                ' reference to it after returning.
                RaiseEvent getAxleIdByTypeManCriteria2Completed(Me, New getAxleIdByTypeManCriteria2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getAxleIdByTypeManCriteria3(ByVal in0 As AxleIdByTypeManCriteria3Request) As <System.Xml.Serialization.SoapElementAttribute("getAxleIdByTypeManCriteria3Return")> AxleIdByTypeManCriteria3Response
            ' Identical in shape to the Criteria2 call but bound to a different operation, request
            ' type and return element.
            Dim results() As Object = Me.Invoke("getAxleIdByTypeManCriteria3", New Object() {in0})
            Return CType(results(0),AxleIdByTypeManCriteria3Response)
        End Function
        
        Public Overloads Sub getAxleIdByTypeManCriteria3Async(ByVal in0 As AxleIdByTypeManCriteria3Request)
            Me.getAxleIdByTypeManCriteria3Async(in0, Nothing)
        End Sub
        
        Public Overloads Sub getAxleIdByTypeManCriteria3Async(ByVal in0 As AxleIdByTypeManCriteria3Request, ByVal userState As Object)
            ' Binding happens here and not in a constructor, so this field can be Nothing until
            ' the first async call of this operation.
            If (Me.getAxleIdByTypeManCriteria3OperationCompleted Is Nothing) Then
                Me.getAxleIdByTypeManCriteria3OperationCompleted = AddressOf Me.OngetAxleIdByTypeManCriteria3OperationCompleted
            End If
            Me.InvokeAsync("getAxleIdByTypeManCriteria3", New Object() {in0}, Me.getAxleIdByTypeManCriteria3OperationCompleted, userState)
        End Sub
        
        Private Sub OngetAxleIdByTypeManCriteria3OperationCompleted(ByVal arg As Object)
            If (Not (Me.getAxleIdByTypeManCriteria3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Events are raised synchronously inside this callback, so a slow handler delays
                ' whatever context the completion was posted to.
                RaiseEvent getAxleIdByTypeManCriteria3Completed(Me, New getAxleIdByTypeManCriteria3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getAxleKeyNumbers(ByVal in0 As AxleKeyNumbersRequest) As <System.Xml.Serialization.SoapElementAttribute("getAxleKeyNumbersReturn")> AxleKeyNumbersResponse
            ' Any exception from Invoke passes straight through, because this method has no error
            ' handling.
            Dim results() As Object = Me.Invoke("getAxleKeyNumbers", New Object() {in0})
            Return CType(results(0),AxleKeyNumbersResponse)
        End Function
        
        Public Overloads Sub getAxleKeyNumbersAsync(ByVal in0 As AxleKeyNumbersRequest)
            Me.getAxleKeyNumbersAsync(in0, Nothing)
        End Sub
        
        Public Overloads Sub getAxleKeyNumbersAsync(ByVal in0 As AxleKeyNumbersRequest, ByVal userState As Object)
            If (Me.getAxleKeyNumbersOperationCompleted Is Nothing) Then
                Me.getAxleKeyNumbersOperationCompleted = AddressOf Me.OngetAxleKeyNumbersOperationCompleted
            End If
            ' The request object is captured by reference in the parameter array, so changing it
            ' before the call serializes can change what is sent.
            Me.InvokeAsync("getAxleKeyNumbers", New Object() {in0}, Me.getAxleKeyNumbersOperationCompleted, userState)
        End Sub
        
        Private Sub OngetAxleKeyNumbersOperationCompleted(ByVal arg As Object)
            If (Not (Me.getAxleKeyNumbersCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are forwarded from the base class unchanged.
                RaiseEvent getAxleKeyNumbersCompleted(Me, New getAxleKeyNumbersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getAxleModels(ByVal in0 As AxleModelsRequest) As <System.Xml.Serialization.SoapElementAttribute("getAxleModelsReturn")> AxleModelsResponse
            ' The return element name given by the SoapElementAttribute on this function must
            ' match the service's response, or the value cannot be read back.
            Dim results() As Object = Me.Invoke("getAxleModels", New Object() {in0})
            Return CType(results(0),AxleModelsResponse)
        End Function
        
        Public Overloads Sub getAxleModelsAsync(ByVal in0 As AxleModelsRequest)
            Me.getAxleModelsAsync(in0, Nothing)
        End Sub
        
        Public Overloads Sub getAxleModelsAsync(ByVal in0 As AxleModelsRequest, ByVal userState As Object)
            If (Me.getAxleModelsOperationCompleted Is Nothing) Then
                Me.getAxleModelsOperationCompleted = AddressOf Me.OngetAxleModelsOperationCompleted
            End If
            ' Like the other async starters, this gives no sign of failure; any error arrives only
            ' through the Completed event's Error property.
            Me.InvokeAsync("getAxleModels", New Object() {in0}, Me.getAxleModelsOperationCompleted, userState)
        End Sub
        
        Private Sub OngetAxleModelsOperationCompleted(ByVal arg As Object)
            If (Not (Me.getAxleModelsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised only when a handler is attached, as for the other operations.
                RaiseEvent getAxleModelsCompleted(Me, New getAxleModelsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getAxleStyles(ByVal in0 As AxleStylesRequest) As <System.Xml.Serialization.SoapElementAttribute("getAxleStylesReturn")> AxleStylesResponse
            ' Synchronous counterpart of getAxleStylesAsync; both send the same request message.
            Dim results() As Object = Me.Invoke("getAxleStyles", New Object() {in0})
            Return CType(results(0),AxleStylesResponse)
        End Function
        
        Public Overloads Sub getAxleStylesAsync(ByVal in0 As AxleStylesRequest)
            Me.getAxleStylesAsync(in0, Nothing)
        End Sub
        
        Public Overloads Sub getAxleStylesAsync(ByVal in0 As AxleStylesRequest, ByVal userState As Object)
            If (Me.getAxleStylesOperationCompleted Is Nothing) Then
                Me.getAxleStylesOperationCompleted = AddressOf Me.OngetAxleStylesOperationCompleted
            End If
            ' The delegate passed here is the one stored above, so each getAxleStyles completion
            ' goes through OngetAxleStylesOperationCompleted.
            Me.InvokeAsync("getAxleStyles", New Object() {in0}, Me.getAxleStylesOperationCompleted, userState)
        End Sub
        
        Private Sub OngetAxleStylesOperationCompleted(ByVal arg As Object)
            If (Not (Me.getAxleStylesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getAxleStylesCompleted(Me, New getAxleStylesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getAxleTypes(ByVal in0 As AxleTypesRequest) As <System.Xml.Serialization.SoapElementAttribute("getAxleTypesReturn")> AxleTypesResponse
            ' results has one element here; reading any index beyond 0 would fail.
            Dim results() As Object = Me.Invoke("getAxleTypes", New Object() {in0})
            Return CType(results(0),AxleTypesResponse)
        End Function
        
        Public Overloads Sub getAxleTypesAsync(ByVal in0 As AxleTypesRequest)
            Me.getAxleTypesAsync(in0, Nothing)
        End Sub
        
        Public Overloads Sub getAxleTypesAsync(ByVal in0 As AxleTypesRequest, ByVal userState As Object)
            If (Me.getAxleTypesOperationCompleted Is Nothing) Then
                Me.getAxleTypesOperationCompleted = AddressOf Me.OngetAxleTypesOperationCompleted
            End If
            ' Returns before the HTTP request has finished.
            Me.InvokeAsync("getAxleTypes", New Object() {in0}, Me.getAxleTypesOperationCompleted, userState)
        End Sub
        
        Private Sub OngetAxleTypesOperationCompleted(ByVal arg As Object)
            If (Not (Me.getAxleTypesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' UserState in the event args is whatever was passed to getAxleTypesAsync, or
                ' Nothing from the one-argument overload.
                RaiseEvent getAxleTypesCompleted(Me, New getAxleTypesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getAxlesManufacturers2(ByVal in0 As AxlesManufacturers2Request) As <System.Xml.Serialization.SoapElementAttribute("getAxlesManufacturers2Return")> AxlesManufacturers2Response
            ' Follows the same blocking Invoke-and-cast pattern as the other axle operations.
            Dim results() As Object = Me.Invoke("getAxlesManufacturers2", New Object() {in0})
            Return CType(results(0),AxlesManufacturers2Response)
        End Function
        
        Public Overloads Sub getAxlesManufacturers2Async(ByVal in0 As AxlesManufacturers2Request)
            Me.getAxlesManufacturers2Async(in0, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same lazily bound delegate pattern; the callback named on the next line receives this
        ''' operation's completion.
        ''' </summary>
        Public Overloads Sub getAxlesManufacturers2Async(ByVal in0 As AxlesManufacturers2Request, ByVal userState As Object)
            If (Me.getAxlesManufacturers2OperationCompleted Is Nothing) Then
                Me.getAxlesManufacturers2OperationCompleted = AddressOf Me.OngetAxlesManufacturers2OperationCompleted
            End If
            ' Starts the call and returns immediately; the delegate stored above receives the
            ' result when it arrives.
            Me.InvokeAsync("getAxlesManufacturers2", New Object() {in0}, Me.getAxlesManufacturers2OperationCompleted, userState)
        End Sub
        
    End Class
    
End Namespace
