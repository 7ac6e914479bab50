' Client-side SOAP calls for mark and motor lookups on the TecdocToCat service, each offered as a
' blocking function, a one-argument async overload and an async overload that carries caller
' state. The blocking function passes the operation name and its single request object to the
' inherited Invoke, which sends an RPC-style message in the shown namespace, waits for the reply
' and returns its parts as an object array whose first element is cast to the response type. The
' async overloads store a per-operation callback in a field, created on first use, and pass it to
' InvokeAsync. When the call finishes, the matching private handler packs the result, error,
' cancel flag and user state into typed event args and raises the completed event. The operations
' share no data, so no call order is required, but a completed event must have a subscriber by the
' time its call finishes or that outcome is dropped.
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace TecDocProxy
    
    Partial Public Class TecdocToCatService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getMarkById(ByVal in0 As MarkByIdRequest) As <System.Xml.Serialization.SoapElementAttribute("getMarkByIdReturn")> MarkByIdResponse
            ' The operation name string must match the server's operation exactly, because Invoke
            ' uses it both to find this method's SOAP metadata and to name the request element.
            ' The request goes as the single element of a new array, matching the one parameter
            ' in0.
            Dim results() As Object = Me.Invoke("getMarkById", New Object() {in0})
            ' Element 0 holds the value mapped by the getMarkByIdReturn element. If it is Nothing
            ' the function returns Nothing, and a value of another type raises
            ' InvalidCastException here. A SOAP fault never reaches this line, because Invoke
            ' throws instead.
            Return CType(results(0),MarkByIdResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getMarkByIdAsync(ByVal in0 As MarkByIdRequest)
            ' Passing Nothing as userState means the completed event gives the caller no state
            ' object to tell this call apart from other pending getMarkById calls.
            Me.getMarkByIdAsync(in0, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getMarkByIdAsync(ByVal in0 As MarkByIdRequest, ByVal userState As Object)
            ' The callback delegate is built once and then reused. Later calls skip this branch
            ' and hand InvokeAsync the same delegate instance.
            If (Me.getMarkByIdOperationCompleted Is Nothing) Then
                Me.getMarkByIdOperationCompleted = AddressOf Me.OngetMarkByIdOperationCompleted
            End If
            ' Returns without waiting for the reply. The result, or any error, arrives only
            ' through OngetMarkByIdOperationCompleted and then the getMarkByIdCompleted event.
            ' userState travels unchanged into the event args.
            Me.InvokeAsync("getMarkById", New Object() {in0}, Me.getMarkByIdOperationCompleted, userState)
        End Sub
        
        Private Sub OngetMarkByIdOperationCompleted(ByVal arg As Object)
            ' getMarkByIdCompletedEvent is the hidden delegate field Visual Basic creates for the
            ' getMarkByIdCompleted event. It is Nothing while nobody is subscribed, and in that
            ' case the reply, including any error, is discarded without notice.
            If (Not (Me.getMarkByIdCompletedEvent) Is Nothing) Then
                ' InvokeAsync always delivers an InvokeCompletedEventArgs through this Object
                ' parameter, so the cast exposes Results, Error, Cancelled and UserState.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' All four values are copied into the operation-specific args. Subscribers should
                ' check Error and Cancelled before reading the result, since Results may not hold
                ' a reply when either is set.
                RaiseEvent getMarkByIdCompleted(Me, New getMarkByIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getMotorByIds(ByVal in0 As MotorByIdsRequest) As <System.Xml.Serialization.SoapElementAttribute("getMotorByIdsReturn")> MotorByIdsResponse
            ' Same pattern as getMarkById, with the operation name getMotorByIds.
            Dim results() As Object = Me.Invoke("getMotorByIds", New Object() {in0})
            ' MotorByIdsResponse is also the return type of getMotorByIdsStringList further down,
            ' so code that reads one reply can read the other.
            Return CType(results(0),MotorByIdsResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getMotorByIdsAsync(ByVal in0 As MotorByIdsRequest)
            ' Forwards to the two-argument overload with no user state.
            Me.getMotorByIdsAsync(in0, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getMotorByIdsAsync(ByVal in0 As MotorByIdsRequest, ByVal userState As Object)
            ' Lazy creation of the shared callback for this operation. Each operation has its own
            ' field, so the handlers never cross.
            If (Me.getMotorByIdsOperationCompleted Is Nothing) Then
                Me.getMotorByIdsOperationCompleted = AddressOf Me.OngetMotorByIdsOperationCompleted
            End If
            ' The completion handler for this operation is OngetMotorByIdsOperationCompleted.
            Me.InvokeAsync("getMotorByIds", New Object() {in0}, Me.getMotorByIdsOperationCompleted, userState)
        End Sub
        
        Private Sub OngetMotorByIdsOperationCompleted(ByVal arg As Object)
            ' With no subscriber to getMotorByIdsCompleted, the finished call, including any
            ' error, is discarded.
            If (Not (Me.getMotorByIdsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raised from the completion callback, so handler code runs in whatever context
                ' InvokeAsync chose for the callback, not necessarily the caller's thread.
                RaiseEvent getMotorByIdsCompleted(Me, New getMotorByIdsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getMotorByIds2(ByVal in0 As MotorByIds2Request) As <System.Xml.Serialization.SoapElementAttribute("getMotorByIds2Return")> MotorByIds2Response
            ' Sends a MotorByIds2Request under the operation name getMotorByIds2.
            Dim results() As Object = Me.Invoke("getMotorByIds2", New Object() {in0})
            ' Three operations return this response type: getMotorByIds2, getMotorByIds2Single and
            ' getMotorByIds2StringList. Only the request types and operation names differ.
            Return CType(results(0),MotorByIds2Response)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getMotorByIds2Async(ByVal in0 As MotorByIds2Request)
            ' Convenience overload that fixes userState to Nothing.
            Me.getMotorByIds2Async(in0, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getMotorByIds2Async(ByVal in0 As MotorByIds2Request, ByVal userState As Object)
            ' The delegate is cached in a field so repeated async calls do not allocate a new
            ' callback each time.
            If (Me.getMotorByIds2OperationCompleted Is Nothing) Then
                Me.getMotorByIds2OperationCompleted = AddressOf Me.OngetMotorByIds2OperationCompleted
            End If
            ' Uses the same operation name as the blocking call, so both paths map to the same
            ' server operation.
            Me.InvokeAsync("getMotorByIds2", New Object() {in0}, Me.getMotorByIds2OperationCompleted, userState)
        End Sub
        
        Private Sub OngetMotorByIds2OperationCompleted(ByVal arg As Object)
            ' Checks the hidden backing field of getMotorByIds2Completed; the event is raised only
            ' when it is not Nothing.
            If (Not (Me.getMotorByIds2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getMotorByIds2Completed(Me, New getMotorByIds2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getMotorByIds2Single(ByVal in0 As MotorByIds2SingleRequest) As <System.Xml.Serialization.SoapElementAttribute("getMotorByIds2SingleReturn")> MotorByIds2Response
            ' The request type is MotorByIds2SingleRequest, but the reply is read as
            ' MotorByIds2Response.
            Dim results() As Object = Me.Invoke("getMotorByIds2Single", New Object() {in0})
            ' The cast to the shared MotorByIds2Response lets the reply handling from
            ' getMotorByIds2 be reused here.
            Return CType(results(0),MotorByIds2Response)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getMotorByIds2SingleAsync(ByVal in0 As MotorByIds2SingleRequest)
            ' Passes Nothing as userState, so the event cannot tell overlapping calls apart.
            Me.getMotorByIds2SingleAsync(in0, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getMotorByIds2SingleAsync(ByVal in0 As MotorByIds2SingleRequest, ByVal userState As Object)
            ' The callback for getMotorByIds2Single is created on first use and kept for later
            ' calls.
            If (Me.getMotorByIds2SingleOperationCompleted Is Nothing) Then
                Me.getMotorByIds2SingleOperationCompleted = AddressOf Me.OngetMotorByIds2SingleOperationCompleted
            End If
            ' The outcome is reported only through getMotorByIds2SingleCompleted.
            Me.InvokeAsync("getMotorByIds2Single", New Object() {in0}, Me.getMotorByIds2SingleOperationCompleted, userState)
        End Sub
        
        Private Sub OngetMotorByIds2SingleOperationCompleted(ByVal arg As Object)
            ' An unsubscribed event drops the outcome of the call.
            If (Not (Me.getMotorByIds2SingleCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getMotorByIds2SingleCompleted(Me, New getMotorByIds2SingleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getMotorByIds2StringList(ByVal in0 As MotorByIds2StringListRequest) As <System.Xml.Serialization.SoapElementAttribute("getMotorByIds2StringListReturn")> MotorByIds2Response
            ' Sends a MotorByIds2StringListRequest under the operation name
            ' getMotorByIds2StringList.
            Dim results() As Object = Me.Invoke("getMotorByIds2StringList", New Object() {in0})
            ' Again read as MotorByIds2Response, the type shared with getMotorByIds2.
            Return CType(results(0),MotorByIds2Response)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getMotorByIds2StringListAsync(ByVal in0 As MotorByIds2StringListRequest)
            ' Forwards with a Nothing user state.
            Me.getMotorByIds2StringListAsync(in0, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getMotorByIds2StringListAsync(ByVal in0 As MotorByIds2StringListRequest, ByVal userState As Object)
            ' The delegate is created once per instance for this operation.
            If (Me.getMotorByIds2StringListOperationCompleted Is Nothing) Then
                Me.getMotorByIds2StringListOperationCompleted = AddressOf Me.OngetMotorByIds2StringListOperationCompleted
            End If
            ' The completion arrives later through OngetMotorByIds2StringListOperationCompleted.
            Me.InvokeAsync("getMotorByIds2StringList", New Object() {in0}, Me.getMotorByIds2StringListOperationCompleted, userState)
        End Sub
        
        Private Sub OngetMotorByIds2StringListOperationCompleted(ByVal arg As Object)
            ' Raised only when getMotorByIds2StringListCompleted has a subscriber.
            If (Not (Me.getMotorByIds2StringListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getMotorByIds2StringListCompleted(Me, New getMotorByIds2StringListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getMotorByIdsStringList(ByVal in0 As MotorByIdsStringListRequest) As <System.Xml.Serialization.SoapElementAttribute("getMotorByIdsStringListReturn")> MotorByIdsResponse
            ' Sends a MotorByIdsStringListRequest under the operation name
            ' getMotorByIdsStringList.
            Dim results() As Object = Me.Invoke("getMotorByIdsStringList", New Object() {in0})
            ' Cast to MotorByIdsResponse, the same type getMotorByIds returns.
            Return CType(results(0),MotorByIdsResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getMotorByIdsStringListAsync(ByVal in0 As MotorByIdsStringListRequest)
            ' Forwards with no user state.
            Me.getMotorByIdsStringListAsync(in0, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getMotorByIdsStringListAsync(ByVal in0 As MotorByIdsStringListRequest, ByVal userState As Object)
            ' The cached callback for this operation is built on the first async call.
            If (Me.getMotorByIdsStringListOperationCompleted Is Nothing) Then
                Me.getMotorByIdsStringListOperationCompleted = AddressOf Me.OngetMotorByIdsStringListOperationCompleted
            End If
            ' The reply is delivered through getMotorByIdsStringListCompleted.
            Me.InvokeAsync("getMotorByIdsStringList", New Object() {in0}, Me.getMotorByIdsStringListOperationCompleted, userState)
        End Sub
        
        Private Sub OngetMotorByIdsStringListOperationCompleted(ByVal arg As Object)
            ' The outcome is dropped when no handler is attached.
            If (Not (Me.getMotorByIdsStringListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getMotorByIdsStringListCompleted(Me, New getMotorByIdsStringListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getMotorIdsByManuIdCriteria(ByVal in0 As MotorIdsByManuIdCriteriaRequest) As <System.Xml.Serialization.SoapElementAttribute("getMotorIdsByManuIdCriteriaReturn")> MotorIdsByManuIdCriteriaResponse
            ' Sends the criteria request under the operation name getMotorIdsByManuIdCriteria.
            Dim results() As Object = Me.Invoke("getMotorIdsByManuIdCriteria", New Object() {in0})
            ' Has its own response type, unlike the ByIds operations above.
            Return CType(results(0),MotorIdsByManuIdCriteriaResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getMotorIdsByManuIdCriteriaAsync(ByVal in0 As MotorIdsByManuIdCriteriaRequest)
            ' Forwards with Nothing as userState.
            Me.getMotorIdsByManuIdCriteriaAsync(in0, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getMotorIdsByManuIdCriteriaAsync(ByVal in0 As MotorIdsByManuIdCriteriaRequest, ByVal userState As Object)
            ' The callback field is filled once and reused.
            If (Me.getMotorIdsByManuIdCriteriaOperationCompleted Is Nothing) Then
                Me.getMotorIdsByManuIdCriteriaOperationCompleted = AddressOf Me.OngetMotorIdsByManuIdCriteriaOperationCompleted
            End If
            ' The outcome goes to getMotorIdsByManuIdCriteriaCompleted.
            Me.InvokeAsync("getMotorIdsByManuIdCriteria", New Object() {in0}, Me.getMotorIdsByManuIdCriteriaOperationCompleted, userState)
        End Sub
        
        Private Sub OngetMotorIdsByManuIdCriteriaOperationCompleted(ByVal arg As Object)
            ' Without a subscriber, the reply and any error are lost.
            If (Not (Me.getMotorIdsByManuIdCriteriaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getMotorIdsByManuIdCriteriaCompleted(Me, New getMotorIdsByManuIdCriteriaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getMotorIdsByManuIdCriteria2(ByVal in0 As MotorIdsByManuIdCriteria2Request) As <System.Xml.Serialization.SoapElementAttribute("getMotorIdsByManuIdCriteria2Return")> MotorIdsByManuIdCriteria2Response
            ' The "2" variant has its own request and response types and its own operation name,
            ' so it is a separate server operation rather than an overload of
            ' getMotorIdsByManuIdCriteria.
            Dim results() As Object = Me.Invoke("getMotorIdsByManuIdCriteria2", New Object() {in0})
            ' A reply of any other type causes InvalidCastException here.
            Return CType(results(0),MotorIdsByManuIdCriteria2Response)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getMotorIdsByManuIdCriteria2Async(ByVal in0 As MotorIdsByManuIdCriteria2Request)
            ' Forwards with no user state.
            Me.getMotorIdsByManuIdCriteria2Async(in0, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getMotorIdsByManuIdCriteria2Async(ByVal in0 As MotorIdsByManuIdCriteria2Request, ByVal userState As Object)
            ' A separate cached callback keeps this variant's completions apart from the first
            ' criteria operation.
            If (Me.getMotorIdsByManuIdCriteria2OperationCompleted Is Nothing) Then
                Me.getMotorIdsByManuIdCriteria2OperationCompleted = AddressOf Me.OngetMotorIdsByManuIdCriteria2OperationCompleted
            End If
            ' Reported through getMotorIdsByManuIdCriteria2Completed.
            Me.InvokeAsync("getMotorIdsByManuIdCriteria2", New Object() {in0}, Me.getMotorIdsByManuIdCriteria2OperationCompleted, userState)
        End Sub
        
        Private Sub OngetMotorIdsByManuIdCriteria2OperationCompleted(ByVal arg As Object)
            ' Raised only when a handler is subscribed.
            If (Not (Me.getMotorIdsByManuIdCriteria2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getMotorIdsByManuIdCriteria2Completed(Me, New getMotorIdsByManuIdCriteria2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getMotorManufacturers2(ByVal in0 As MotorManufacturers2Request) As <System.Xml.Serialization.SoapElementAttribute("getMotorManufacturers2Return")> MotorManufacturers2Response
            ' Sends the manufacturers request under the operation name getMotorManufacturers2.
            Dim results() As Object = Me.Invoke("getMotorManufacturers2", New Object() {in0})
            ' Casts the first reply part to MotorManufacturers2Response.
            Return CType(results(0),MotorManufacturers2Response)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getMotorManufacturers2Async(ByVal in0 As MotorManufacturers2Request)
            ' Forwards with a Nothing user state.
            Me.getMotorManufacturers2Async(in0, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getMotorManufacturers2Async(ByVal in0 As MotorManufacturers2Request, ByVal userState As Object)
            ' The callback is created on first use and reused afterwards.
            If (Me.getMotorManufacturers2OperationCompleted Is Nothing) Then
                Me.getMotorManufacturers2OperationCompleted = AddressOf Me.OngetMotorManufacturers2OperationCompleted
            End If
            ' The completion is reported through getMotorManufacturers2Completed.
            Me.InvokeAsync("getMotorManufacturers2", New Object() {in0}, Me.getMotorManufacturers2OperationCompleted, userState)
        End Sub
        
        Private Sub OngetMotorManufacturers2OperationCompleted(ByVal arg As Object)
            ' With no subscriber, the finished call is silently dropped.
            If (Not (Me.getMotorManufacturers2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error and Cancelled are passed through unchanged, so a failure reaches
                ' subscribers as data in the args rather than as an exception here.
                RaiseEvent getMotorManufacturers2Completed(Me, New getMotorManufacturers2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getMotorsByCarTypeManuIdTerm(ByVal in0 As MotorsByCarTypeManuIdTermRequest) As <System.Xml.Serialization.SoapElementAttribute("getMotorsByCarTypeManuIdTermReturn")> MotorsByCarTypeManuIdTermResponse
            ' Sends the request under the operation name getMotorsByCarTypeManuIdTerm. Like every
            ' blocking call here, it throws on a SOAP fault or a transport error.
            Dim results() As Object = Me.Invoke("getMotorsByCarTypeManuIdTerm", New Object() {in0})
            ' Casts the first reply part to MotorsByCarTypeManuIdTermResponse.
            Return CType(results(0),MotorsByCarTypeManuIdTermResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getMotorsByCarTypeManuIdTermAsync(ByVal in0 As MotorsByCarTypeManuIdTermRequest)
            ' Calls the two-argument overload with no user state, so the call is sent
            ' asynchronously and its outcome is reported through the completed event, not
            ' returned.
            Me.getMotorsByCarTypeManuIdTermAsync(in0, Nothing)
        End Sub
        
    End Class
    
End Namespace
