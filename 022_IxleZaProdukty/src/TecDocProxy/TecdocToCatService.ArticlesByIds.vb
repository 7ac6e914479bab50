' Sends SOAP requests for article, part-list, axis-configuration, axle-brake-size and axle lookups
' by calling the SoapHttpClientProtocol base class. Each operation has up to three entry points
' that share one path. The blocking function calls Invoke and casts the first result slot. The
' one-argument Async overload forwards to the two-argument one with no user state. That overload
' reuses a completion callback stored in a field and starts InvokeAsync. The private handler then
' converts the base-class completion data into an operation-specific event. Option Strict Off
' permits late binding and implicit narrowing, but every conversion here is written out with
' CType.
Option Strict Off
Option Explicit On

Imports System
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace TecDocProxy
    
    Partial Public Class TecdocToCatService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        Public Overloads Sub getArticleLinkedAllLinkingTargetsByIds2SingleAsync(ByVal in0 As ArticleLinkedAllLinkingTargetsByIds2SingleRequest, ByVal userState As Object)
            ' The callback field starts empty and is filled on the first asynchronous call, so
            ' every later call for this operation reuses the same delegate instead of allocating a
            ' new one.
            If (Me.getArticleLinkedAllLinkingTargetsByIds2SingleOperationCompleted Is Nothing) Then
                ' AddressOf binds the handler to this instance, so completions are always raised
                ' on the same proxy object that started the call.
                Me.getArticleLinkedAllLinkingTargetsByIds2SingleOperationCompleted = AddressOf Me.OngetArticleLinkedAllLinkingTargetsByIds2SingleOperationCompleted
            End If
            ' InvokeAsync returns at once and runs the request in the background. The string must
            ' match this operation's method name, because the base class looks up the SOAP method
            ' by that name. userState identifies the call for the completion event and
            ' CancelAsync, and the base class refuses a userState that a pending call is still
            ' using.
            Me.InvokeAsync("getArticleLinkedAllLinkingTargetsByIds2Single", New Object() {in0}, Me.getArticleLinkedAllLinkingTargetsByIds2SingleOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The base class runs this handler when the background request finishes, whether it
        ''' succeeded, failed or was cancelled. It posts the handler through the synchronization
        ''' context captured when the call started, so a UI caller gets the event on its own thread.
        ''' </summary>
        Private Sub OngetArticleLinkedAllLinkingTargetsByIds2SingleOperationCompleted(ByVal arg As Object)
            ' The backing field of a VB event is Nothing while no handler is attached. In that
            ' case the response, including any error, is dropped without notice.
            If (Not (Me.getArticleLinkedAllLinkingTargetsByIds2SingleCompletedEvent) Is Nothing) Then
                ' The base class always passes InvokeCompletedEventArgs as the callback argument,
                ' so this cast does not fail on the normal path.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The raw Results array is passed on unchanged together with Error, Cancelled and
                ' UserState. Unpacking Results into a typed value is left to the event-args class.
                RaiseEvent getArticleLinkedAllLinkingTargetsByIds2SingleCompleted(Me, New getArticleLinkedAllLinkingTargetsByIds2SingleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getArticlePartList2(ByVal in0 As ArticlePartList2Request) As <System.Xml.Serialization.SoapElementAttribute("getArticlePartList2Return")> ArticlePartList2Response
            ' Invoke blocks until the response arrives. It looks up the SOAP metadata by the
            ' method name given as a string, so renaming this function without changing the string
            ' breaks the call. A server fault reaches the caller as an exception instead of a
            ' return value.
            Dim results() As Object = Me.Invoke("getArticlePartList2", New Object() {in0})
            ' The operation has no ByRef parameters, so Results holds exactly one slot, the return
            ' value. A missing return element gives Nothing here, and an unexpected type raises
            ' InvalidCastException.
            Return CType(results(0),ArticlePartList2Response)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getArticlePartList2Async(ByVal in0 As ArticlePartList2Request)
            ' Passing Nothing as userState lets several calls of this overload run at once. None
            ' of them can be told apart in the completion event or cancelled one by one.
            Me.getArticlePartList2Async(in0, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getArticlePartList2Async(ByVal in0 As ArticlePartList2Request, ByVal userState As Object)
            ' Same lazy setup as the other operations. Each operation has its own callback field
            ' so that completions are routed to the right handler.
            If (Me.getArticlePartList2OperationCompleted Is Nothing) Then
                Me.getArticlePartList2OperationCompleted = AddressOf Me.OngetArticlePartList2OperationCompleted
            End If
            ' The request object is wrapped in a one-element array because the RPC operation takes
            ' a single parameter, in0.
            Me.InvokeAsync("getArticlePartList2", New Object() {in0}, Me.getArticlePartList2OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs through the same completion path as the other handlers and raises
        ''' getArticlePartList2Completed only when a subscriber is attached.
        ''' </summary>
        Private Sub OngetArticlePartList2OperationCompleted(ByVal arg As Object)
            If (Not (Me.getArticlePartList2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied as-is. A failed call still
                ' raises the event, with Error set.
                RaiseEvent getArticlePartList2Completed(Me, New getArticlePartList2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getArticlesByIds2(ByVal in0 As ArticlesByIdsRequest) As <System.Xml.Serialization.SoapElementAttribute("getArticlesByIds2Return")> ArticlesByIds2Response
            ' Blocks the calling thread for the full round trip. Use the Async overloads when a
            ' caller must stay responsive.
            Dim results() As Object = Me.Invoke("getArticlesByIds2", New Object() {in0})
            ' The response comes back as ArticlesByIds2Response, the same type returned by both
            ' assigned-article operations below.
            Return CType(results(0),ArticlesByIds2Response)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getArticlesByIds2Async(ByVal in0 As ArticlesByIdsRequest)
            ' Starts the call without a user state, which makes it impossible to cancel this call
            ' on its own.
            Me.getArticlesByIds2Async(in0, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getArticlesByIds2Async(ByVal in0 As ArticlesByIdsRequest, ByVal userState As Object)
            ' The callback is created once per proxy instance, on first use.
            If (Me.getArticlesByIds2OperationCompleted Is Nothing) Then
                Me.getArticlesByIds2OperationCompleted = AddressOf Me.OngetArticlesByIds2OperationCompleted
            End If
            ' The completion is delivered through OngetArticlesByIds2OperationCompleted via the
            ' stored delegate.
            Me.InvokeAsync("getArticlesByIds2", New Object() {in0}, Me.getArticlesByIds2OperationCompleted, userState)
        End Sub
        
        Private Sub OngetArticlesByIds2OperationCompleted(ByVal arg As Object)
            ' Without subscribers the result of an asynchronous getArticlesByIds2 call is dropped.
            If (Not (Me.getArticlesByIds2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getArticlesByIds2Completed(Me, New getArticlesByIds2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getAssignedArticlesByIds2(ByVal in0 As AssignedArticlesByIdsRequest) As <System.Xml.Serialization.SoapElementAttribute("getAssignedArticlesByIds2Return")> ArticlesByIds2Response
            ' The string names getAssignedArticlesByIds2, not getArticlesByIds2, even though both
            ' share a response type. The name alone selects the remote operation.
            Dim results() As Object = Me.Invoke("getAssignedArticlesByIds2", New Object() {in0})
            ' Casting to ArticlesByIds2Response lets callers handle this result and the one from
            ' getArticlesByIds2 with the same code.
            Return CType(results(0),ArticlesByIds2Response)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getAssignedArticlesByIds2Async(ByVal in0 As AssignedArticlesByIdsRequest)
            ' Forwards with a Nothing userState, following the same pattern as the other
            ' one-argument overloads.
            Me.getAssignedArticlesByIds2Async(in0, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getAssignedArticlesByIds2Async(ByVal in0 As AssignedArticlesByIdsRequest, ByVal userState As Object)
            If (Me.getAssignedArticlesByIds2OperationCompleted Is Nothing) Then
                Me.getAssignedArticlesByIds2OperationCompleted = AddressOf Me.OngetAssignedArticlesByIds2OperationCompleted
            End If
            ' The request type is AssignedArticlesByIdsRequest. The single-variant operation below
            ' takes AssignedArticlesByIdsSingleRequest, so the two cannot be swapped.
            Me.InvokeAsync("getAssignedArticlesByIds2", New Object() {in0}, Me.getAssignedArticlesByIds2OperationCompleted, userState)
        End Sub
        
        Private Sub OngetAssignedArticlesByIds2OperationCompleted(ByVal arg As Object)
            ' No handler attached means the completion is discarded, including any Error.
            If (Not (Me.getAssignedArticlesByIds2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getAssignedArticlesByIds2Completed(Me, New getAssignedArticlesByIds2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getAssignedArticlesByIds2Single(ByVal in0 As AssignedArticlesByIdsSingleRequest) As <System.Xml.Serialization.SoapElementAttribute("getAssignedArticlesByIds2SingleReturn")> ArticlesByIds2Response
            ' The Single variant takes its own request type but returns the same
            ' ArticlesByIds2Response as the multi-id operations.
            Dim results() As Object = Me.Invoke("getAssignedArticlesByIds2Single", New Object() {in0})
            ' results(0) is the only slot, because the operation declares no ByRef parameters.
            Return CType(results(0),ArticlesByIds2Response)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getAssignedArticlesByIds2SingleAsync(ByVal in0 As AssignedArticlesByIdsSingleRequest)
            ' Delegates to the two-argument overload with no user state.
            Me.getAssignedArticlesByIds2SingleAsync(in0, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getAssignedArticlesByIds2SingleAsync(ByVal in0 As AssignedArticlesByIdsSingleRequest, ByVal userState As Object)
            If (Me.getAssignedArticlesByIds2SingleOperationCompleted Is Nothing) Then
                Me.getAssignedArticlesByIds2SingleOperationCompleted = AddressOf Me.OngetAssignedArticlesByIds2SingleOperationCompleted
            End If
            ' The operation name string must match getAssignedArticlesByIds2Single exactly, or the
            ' base class cannot find the SOAP metadata.
            Me.InvokeAsync("getAssignedArticlesByIds2Single", New Object() {in0}, Me.getAssignedArticlesByIds2SingleOperationCompleted, userState)
        End Sub
        
        Private Sub OngetAssignedArticlesByIds2SingleOperationCompleted(ByVal arg As Object)
            ' The handler only raises its event when a subscriber exists. Otherwise the completion
            ' has no effect.
            If (Not (Me.getAssignedArticlesByIds2SingleCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getAssignedArticlesByIds2SingleCompleted(Me, New getAssignedArticlesByIds2SingleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getAxisConfigurations(ByVal in0 As AxisConfigurationsRequest) As <System.Xml.Serialization.SoapElementAttribute("getAxisConfigurationsReturn")> AxisConfigurationsResponse
            ' Sends an AxisConfigurationsRequest and waits for the reply. A server fault is
            ' thrown, not returned.
            Dim results() As Object = Me.Invoke("getAxisConfigurations", New Object() {in0})
            ' The single return slot is cast to AxisConfigurationsResponse. A Nothing slot passes
            ' through as Nothing.
            Return CType(results(0),AxisConfigurationsResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getAxisConfigurationsAsync(ByVal in0 As AxisConfigurationsRequest)
            Me.getAxisConfigurationsAsync(in0, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getAxisConfigurationsAsync(ByVal in0 As AxisConfigurationsRequest, ByVal userState As Object)
            ' Lazy creation of this operation's own completion delegate.
            If (Me.getAxisConfigurationsOperationCompleted Is Nothing) Then
                Me.getAxisConfigurationsOperationCompleted = AddressOf Me.OngetAxisConfigurationsOperationCompleted
            End If
            ' The call returns immediately, and the result arrives only through
            ' getAxisConfigurationsCompleted.
            Me.InvokeAsync("getAxisConfigurations", New Object() {in0}, Me.getAxisConfigurationsOperationCompleted, userState)
        End Sub
        
        Private Sub OngetAxisConfigurationsOperationCompleted(ByVal arg As Object)
            If (Not (Me.getAxisConfigurationsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Builds the typed event args from the raw completion data without inspecting
                ' Error first.
                RaiseEvent getAxisConfigurationsCompleted(Me, New getAxisConfigurationsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getAxleBrakeSizes(ByVal in0 As AxleBrakeSizesRequest) As <System.Xml.Serialization.SoapElementAttribute("getAxleBrakeSizesReturn")> AxleBrakeSizesResponse
            ' Blocking call for axle brake sizes. Faults propagate as exceptions.
            Dim results() As Object = Me.Invoke("getAxleBrakeSizes", New Object() {in0})
            ' The response is cast from the single result slot.
            Return CType(results(0),AxleBrakeSizesResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getAxleBrakeSizesAsync(ByVal in0 As AxleBrakeSizesRequest)
            Me.getAxleBrakeSizesAsync(in0, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getAxleBrakeSizesAsync(ByVal in0 As AxleBrakeSizesRequest, ByVal userState As Object)
            ' The callback field is filled once and reused by later calls.
            If (Me.getAxleBrakeSizesOperationCompleted Is Nothing) Then
                Me.getAxleBrakeSizesOperationCompleted = AddressOf Me.OngetAxleBrakeSizesOperationCompleted
            End If
            ' userState travels with the call and comes back unchanged in the completion event.
            Me.InvokeAsync("getAxleBrakeSizes", New Object() {in0}, Me.getAxleBrakeSizesOperationCompleted, userState)
        End Sub
        
        Private Sub OngetAxleBrakeSizesOperationCompleted(ByVal arg As Object)
            ' Skipped entirely when no handler is attached.
            If (Not (Me.getAxleBrakeSizesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getAxleBrakeSizesCompleted(Me, New getAxleBrakeSizesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getAxleByIds(ByVal in0 As AxleByIdsRequest) As <System.Xml.Serialization.SoapElementAttribute("getAxleByIdsReturn")> AxleByIdsResponse
            ' getAxleByIds has its own request and response types, separate from getAxleByIds2
            ' below.
            Dim results() As Object = Me.Invoke("getAxleByIds", New Object() {in0})
            ' A wrong runtime type in the result slot raises InvalidCastException here.
            Return CType(results(0),AxleByIdsResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getAxleByIdsAsync(ByVal in0 As AxleByIdsRequest)
            Me.getAxleByIdsAsync(in0, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getAxleByIdsAsync(ByVal in0 As AxleByIdsRequest, ByVal userState As Object)
            ' Each operation has a separate callback field, so this initialisation does not affect
            ' the others.
            If (Me.getAxleByIdsOperationCompleted Is Nothing) Then
                Me.getAxleByIdsOperationCompleted = AddressOf Me.OngetAxleByIdsOperationCompleted
            End If
            ' Results come back only through getAxleByIds2Completed's counterpart for this
            ' operation, getAxleByIdsCompleted.
            Me.InvokeAsync("getAxleByIds", New Object() {in0}, Me.getAxleByIdsOperationCompleted, userState)
        End Sub
        
        Private Sub OngetAxleByIdsOperationCompleted(ByVal arg As Object)
            If (Not (Me.getAxleByIdsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getAxleByIdsCompleted(Me, New getAxleByIdsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getAxleByIds2(ByVal in0 As AxleByIds2Request) As <System.Xml.Serialization.SoapElementAttribute("getAxleByIds2Return")> AxleByIds2Response
            ' Uses AxleByIds2Request. The Single variant below takes AxleByIds2SingleRequest but
            ' returns the same response type.
            Dim results() As Object = Me.Invoke("getAxleByIds2", New Object() {in0})
            ' Casting to AxleByIds2Response means this result and getAxleByIds2Single's result can
            ' be processed by the same code.
            Return CType(results(0),AxleByIds2Response)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getAxleByIds2Async(ByVal in0 As AxleByIds2Request)
            Me.getAxleByIds2Async(in0, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getAxleByIds2Async(ByVal in0 As AxleByIds2Request, ByVal userState As Object)
            ' The callback is created once per proxy and then reused.
            If (Me.getAxleByIds2OperationCompleted Is Nothing) Then
                Me.getAxleByIds2OperationCompleted = AddressOf Me.OngetAxleByIds2OperationCompleted
            End If
            Me.InvokeAsync("getAxleByIds2", New Object() {in0}, Me.getAxleByIds2OperationCompleted, userState)
        End Sub
        
        Private Sub OngetAxleByIds2OperationCompleted(ByVal arg As Object)
            ' No subscribers means the asynchronous result is dropped.
            If (Not (Me.getAxleByIds2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getAxleByIds2Completed(Me, New getAxleByIds2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getAxleByIds2Single(ByVal in0 As AxleByIds2SingleRequest) As <System.Xml.Serialization.SoapElementAttribute("getAxleByIds2SingleReturn")> AxleByIds2Response
            ' The operation name string selects the single variant on the server. Only the request
            ' type differs from getAxleByIds2.
            Dim results() As Object = Me.Invoke("getAxleByIds2Single", New Object() {in0})
            ' Returns the shared AxleByIds2Response taken from the only result slot.
            Return CType(results(0),AxleByIds2Response)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getAxleByIds2SingleAsync(ByVal in0 As AxleByIds2SingleRequest)
            ' Forwards with a Nothing userState, so the call cannot be cancelled on its own.
            Me.getAxleByIds2SingleAsync(in0, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getAxleByIds2SingleAsync(ByVal in0 As AxleByIds2SingleRequest, ByVal userState As Object)
            If (Me.getAxleByIds2SingleOperationCompleted Is Nothing) Then
                Me.getAxleByIds2SingleOperationCompleted = AddressOf Me.OngetAxleByIds2SingleOperationCompleted
            End If
            ' Starts the background request. The completion goes through the delegate stored
            ' above.
            Me.InvokeAsync("getAxleByIds2Single", New Object() {in0}, Me.getAxleByIds2SingleOperationCompleted, userState)
        End Sub
        
        Private Sub OngetAxleByIds2SingleOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the result of getAxleByIds2Single is discarded.
            If (Not (Me.getAxleByIds2SingleCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState are passed through unchanged, so handlers must
                ' check Error before using the result.
                RaiseEvent getAxleByIds2SingleCompleted(Me, New getAxleByIds2SingleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
