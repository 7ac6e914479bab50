' Exposes a remote SOAP service's criteria-attribute and criteria-filter operations as methods of
' a client proxy. Transport, XML serialization and thread marshalling all come from
' SoapHttpClientProtocol. A blocking function sends one request object through Invoke and casts
' the first result. Async overloads start the same call through InvokeAsync, and a private
' callback turns each finished call into an operation-specific Completed event. Each async path
' keeps its own lazily created callback field, so operations never share completion state. Every
' operation name string must match the name of an attributed method of this class.
Imports System
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace TecDocProxy
    
    Partial Public Class TecdocToCatService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        Public Overloads Sub getCriteriaAttributesByCriteriaArticlesAsync(ByVal in0 As CriteriaAttributesByCriteriaArticlesRequest)
            ' Passing Nothing as userState means handlers see Nothing in UserState, so several
            ' pending calls made through this overload cannot be told apart. Such a call also
            ' cannot be targeted by the base CancelAsync.
            Me.getCriteriaAttributesByCriteriaArticlesAsync(in0, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getCriteriaAttributesByCriteriaArticlesAsync(ByVal in0 As CriteriaAttributesByCriteriaArticlesRequest, ByVal userState As Object)
            ' The delegate is created on the first async call and reused by every later call on
            ' this proxy instance. Concurrent calls of this operation all share the same callback,
            ' and only the userState distinguishes them.
            If (Me.getCriteriaAttributesByCriteriaArticlesOperationCompleted Is Nothing) Then
                Me.getCriteriaAttributesByCriteriaArticlesOperationCompleted = AddressOf Me.OngetCriteriaAttributesByCriteriaArticlesOperationCompleted
            End If
            ' InvokeAsync returns at once, and the one-element array matches the single parameter
            ' of the remote operation. When the call ends, whether it succeeds, faults or is
            ' cancelled, the base class posts the callback through the synchronization context
            ' captured at start. So a call begun on a UI thread completes on that thread.
            Me.InvokeAsync("getCriteriaAttributesByCriteriaArticles", New Object() {in0}, Me.getCriteriaAttributesByCriteriaArticlesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' arg is typed Object because the callback is a SendOrPostCallback. The base class hands
        ''' it an InvokeCompletedEventArgs, which the CType below relies on; any other type would
        ''' throw InvalidCastException.
        ''' </summary>
        Private Sub OngetCriteriaAttributesByCriteriaArticlesOperationCompleted(ByVal arg As Object)
            ' VB evaluates Is before Not, so this test means the event has at least one handler.
            ' With no subscribers, the outcome of the call, including any error, is dropped
            ' silently.
            If (Not (Me.getCriteriaAttributesByCriteriaArticlesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed unchanged into the typed args
                ' object. An exception thrown by a handler escapes this callback; it never reaches
                ' the code that called the Async method, which has already returned.
                RaiseEvent getCriteriaAttributesByCriteriaArticlesCompleted(Me, New getCriteriaAttributesByCriteriaArticlesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getCriteriaAttributesByCriteriaArticlesSingle(ByVal in0 As CriteriaAttributesByCriteriaArticlesSingleRequest) As <System.Xml.Serialization.SoapElementAttribute("getCriteriaAttributesByCriteriaArticlesSingleReturn")> CriteriaAttributesByCriteriaArticlesResponse
            ' Invoke blocks until the response is read. A SOAP fault surfaces as SoapException and
            ' a transport failure as a WebException, so the cast below never runs in those cases.
            ' Invoke locates the serialization layout by this name string, so renaming the
            ' function without updating the string breaks the call.
            Dim results() As Object = Me.Invoke("getCriteriaAttributesByCriteriaArticlesSingle", New Object() {in0})
            ' Index 0 holds the value mapped from the
            ' getCriteriaAttributesByCriteriaArticlesSingleReturn element named on the return
            ' type. A nil element gives Nothing here rather than an exception, so callers must
            ' allow for an empty result.
            Return CType(results(0),CriteriaAttributesByCriteriaArticlesResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getCriteriaAttributesByCriteriaArticlesSingleAsync(ByVal in0 As CriteriaAttributesByCriteriaArticlesSingleRequest)
            ' Convenience overload for callers that need no correlation data. The completion still
            ' arrives through getCriteriaAttributesByCriteriaArticlesSingleCompleted.
            Me.getCriteriaAttributesByCriteriaArticlesSingleAsync(in0, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getCriteriaAttributesByCriteriaArticlesSingleAsync(ByVal in0 As CriteriaAttributesByCriteriaArticlesSingleRequest, ByVal userState As Object)
            ' The field is filled only on first use, so subscribing to the Completed event before
            ' or after this point makes no difference to the delegate itself.
            If (Me.getCriteriaAttributesByCriteriaArticlesSingleOperationCompleted Is Nothing) Then
                Me.getCriteriaAttributesByCriteriaArticlesSingleOperationCompleted = AddressOf Me.OngetCriteriaAttributesByCriteriaArticlesSingleOperationCompleted
            End If
            ' The operation name must stay in step with the Single function above. Both paths
            ' share the attribute metadata that function carries.
            Me.InvokeAsync("getCriteriaAttributesByCriteriaArticlesSingle", New Object() {in0}, Me.getCriteriaAttributesByCriteriaArticlesSingleOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' This callback raises only the Single variant's event, so subscribers to the plain or
        ''' StringList variants never see these completions.
        ''' </summary>
        Private Sub OngetCriteriaAttributesByCriteriaArticlesSingleOperationCompleted(ByVal arg As Object)
            ' Without handlers nothing is raised and the result is discarded.
            If (Not (Me.getCriteriaAttributesByCriteriaArticlesSingleCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getCriteriaAttributesByCriteriaArticlesSingleCompleted(Me, New getCriteriaAttributesByCriteriaArticlesSingleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getCriteriaAttributesByCriteriaArticlesStringList(ByVal in0 As CriteriaAttributesByCriteriaArticlesStringListRequest) As <System.Xml.Serialization.SoapElementAttribute("getCriteriaAttributesByCriteriaArticlesStringListReturn")> CriteriaAttributesByCriteriaArticlesResponse
            ' The StringList variant returns the same CriteriaAttributesByCriteriaArticlesResponse
            ' as the Single variant, so response handling can serve both. Only the request type
            ' and operation name differ.
            Dim results() As Object = Me.Invoke("getCriteriaAttributesByCriteriaArticlesStringList", New Object() {in0})
            ' A response of another runtime type would fail here with InvalidCastException rather
            ' than returning Nothing.
            Return CType(results(0),CriteriaAttributesByCriteriaArticlesResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getCriteriaAttributesByCriteriaArticlesStringListAsync(ByVal in0 As CriteriaAttributesByCriteriaArticlesStringListRequest)
            ' Delegates with Nothing as userState; see the two-argument overload for the callback
            ' setup.
            Me.getCriteriaAttributesByCriteriaArticlesStringListAsync(in0, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getCriteriaAttributesByCriteriaArticlesStringListAsync(ByVal in0 As CriteriaAttributesByCriteriaArticlesStringListRequest, ByVal userState As Object)
            ' Lazily binding the callback keeps the delegate allocation out of the constructor. It
            ' also means the field stays Nothing until the first async call.
            If (Me.getCriteriaAttributesByCriteriaArticlesStringListOperationCompleted Is Nothing) Then
                Me.getCriteriaAttributesByCriteriaArticlesStringListOperationCompleted = AddressOf Me.OngetCriteriaAttributesByCriteriaArticlesStringListOperationCompleted
            End If
            ' The request travels as the sole element of the parameter array. A Nothing in0 is
            ' still serialized and sent, and any rejection comes back through Error in the event
            ' args.
            Me.InvokeAsync("getCriteriaAttributesByCriteriaArticlesStringList", New Object() {in0}, Me.getCriteriaAttributesByCriteriaArticlesStringListOperationCompleted, userState)
        End Sub
        
        Private Sub OngetCriteriaAttributesByCriteriaArticlesStringListOperationCompleted(ByVal arg As Object)
            ' Handlers must read Error and Cancelled before trusting any result carried in the
            ' args.
            If (Not (Me.getCriteriaAttributesByCriteriaArticlesStringListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getCriteriaAttributesByCriteriaArticlesStringListCompleted(Me, New getCriteriaAttributesByCriteriaArticlesStringListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getCriteriaFilterArticlesByValues(ByVal in0 As CriteriaFilterArticlesByValuesRequest) As <System.Xml.Serialization.SoapElementAttribute("getCriteriaFilterArticlesByValuesReturn")> CriteriaFilterArticlesByValuesResponse
            ' getCriteriaFilterArticlesByValues has a response type of its own. The three interval
            ' variants below instead share CriteriaFilterArticlesByValuesIntervalResponse.
            Dim results() As Object = Me.Invoke("getCriteriaFilterArticlesByValues", New Object() {in0})
            ' The cast ties this proxy to the response class generated for this operation. A
            ' change in the returned type needs both the signature and this CType updated
            ' together.
            Return CType(results(0),CriteriaFilterArticlesByValuesResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getCriteriaFilterArticlesByValuesAsync(ByVal in0 As CriteriaFilterArticlesByValuesRequest)
            ' Starts the call without correlation data; results arrive through
            ' getCriteriaFilterArticlesByValuesCompleted.
            Me.getCriteriaFilterArticlesByValuesAsync(in0, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getCriteriaFilterArticlesByValuesAsync(ByVal in0 As CriteriaFilterArticlesByValuesRequest, ByVal userState As Object)
            ' The check and assignment are not synchronized. Two threads starting this call at
            ' once may each assign a delegate, but both point to the same instance method, so
            ' either one works.
            If (Me.getCriteriaFilterArticlesByValuesOperationCompleted Is Nothing) Then
                Me.getCriteriaFilterArticlesByValuesOperationCompleted = AddressOf Me.OngetCriteriaFilterArticlesByValuesOperationCompleted
            End If
            ' Returns immediately; the outcome is reported only through the Completed event raised
            ' by the callback below.
            Me.InvokeAsync("getCriteriaFilterArticlesByValues", New Object() {in0}, Me.getCriteriaFilterArticlesByValuesOperationCompleted, userState)
        End Sub
        
        Private Sub OngetCriteriaFilterArticlesByValuesOperationCompleted(ByVal arg As Object)
            ' If nobody subscribed to getCriteriaFilterArticlesByValuesCompleted, a failed call
            ' leaves no trace at all.
            If (Not (Me.getCriteriaFilterArticlesByValuesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getCriteriaFilterArticlesByValuesCompleted(Me, New getCriteriaFilterArticlesByValuesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getCriteriaFilterArticlesByValuesInterval(ByVal in0 As CriteriaFilterArticlesByValuesIntervalRequest) As <System.Xml.Serialization.SoapElementAttribute("getCriteriaFilterArticlesByValuesIntervalReturn")> CriteriaFilterArticlesByValuesIntervalResponse
            ' The plain interval operation sends a CriteriaFilterArticlesByValuesIntervalRequest.
            ' The Single and StringList forms differ only in request type and operation name.
            Dim results() As Object = Me.Invoke("getCriteriaFilterArticlesByValuesInterval", New Object() {in0})
            ' All three interval variants return CriteriaFilterArticlesByValuesIntervalResponse,
            ' so one consumer of that response can handle any of them.
            Return CType(results(0),CriteriaFilterArticlesByValuesIntervalResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getCriteriaFilterArticlesByValuesIntervalAsync(ByVal in0 As CriteriaFilterArticlesByValuesIntervalRequest)
            Me.getCriteriaFilterArticlesByValuesIntervalAsync(in0, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getCriteriaFilterArticlesByValuesIntervalAsync(ByVal in0 As CriteriaFilterArticlesByValuesIntervalRequest, ByVal userState As Object)
            ' Each interval variant has its own callback field and event. Subscribing to this
            ' operation's event does not capture completions of the Single or StringList calls.
            If (Me.getCriteriaFilterArticlesByValuesIntervalOperationCompleted Is Nothing) Then
                Me.getCriteriaFilterArticlesByValuesIntervalOperationCompleted = AddressOf Me.OngetCriteriaFilterArticlesByValuesIntervalOperationCompleted
            End If
            ' The name passed here selects the remote operation; reusing another variant's name
            ' would send this request under the wrong operation.
            Me.InvokeAsync("getCriteriaFilterArticlesByValuesInterval", New Object() {in0}, Me.getCriteriaFilterArticlesByValuesIntervalOperationCompleted, userState)
        End Sub
        
        Private Sub OngetCriteriaFilterArticlesByValuesIntervalOperationCompleted(ByVal arg As Object)
            If (Not (Me.getCriteriaFilterArticlesByValuesIntervalCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The typed args wrap the base class results unchanged, and the result sits at
                ' index 0 of Results as in the blocking call.
                RaiseEvent getCriteriaFilterArticlesByValuesIntervalCompleted(Me, New getCriteriaFilterArticlesByValuesIntervalCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getCriteriaFilterArticlesByValuesIntervalSingle(ByVal in0 As CriteriaFilterArticlesByValuesIntervalSingleRequest) As <System.Xml.Serialization.SoapElementAttribute("getCriteriaFilterArticlesByValuesIntervalSingleReturn")> CriteriaFilterArticlesByValuesIntervalResponse
            ' Blocks the calling thread for the full round trip. Prefer the Async overloads from a
            ' UI thread.
            Dim results() As Object = Me.Invoke("getCriteriaFilterArticlesByValuesIntervalSingle", New Object() {in0})
            ' Same response type as the plain interval call, so only the request shape
            ' distinguishes the two.
            Return CType(results(0),CriteriaFilterArticlesByValuesIntervalResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getCriteriaFilterArticlesByValuesIntervalSingleAsync(ByVal in0 As CriteriaFilterArticlesByValuesIntervalSingleRequest)
            Me.getCriteriaFilterArticlesByValuesIntervalSingleAsync(in0, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getCriteriaFilterArticlesByValuesIntervalSingleAsync(ByVal in0 As CriteriaFilterArticlesByValuesIntervalSingleRequest, ByVal userState As Object)
            ' Created on first use and kept for the proxy's lifetime; disposing the proxy does not
            ' reset it.
            If (Me.getCriteriaFilterArticlesByValuesIntervalSingleOperationCompleted Is Nothing) Then
                Me.getCriteriaFilterArticlesByValuesIntervalSingleOperationCompleted = AddressOf Me.OngetCriteriaFilterArticlesByValuesIntervalSingleOperationCompleted
            End If
            ' The userState travels with the request and is handed back unchanged to the handler
            ' for correlation.
            Me.InvokeAsync("getCriteriaFilterArticlesByValuesIntervalSingle", New Object() {in0}, Me.getCriteriaFilterArticlesByValuesIntervalSingleOperationCompleted, userState)
        End Sub
        
        Private Sub OngetCriteriaFilterArticlesByValuesIntervalSingleOperationCompleted(ByVal arg As Object)
            If (Not (Me.getCriteriaFilterArticlesByValuesIntervalSingleCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises getCriteriaFilterArticlesByValuesIntervalSingleCompleted only, keeping
                ' the Single variant's completions separate from the other interval forms.
                RaiseEvent getCriteriaFilterArticlesByValuesIntervalSingleCompleted(Me, New getCriteriaFilterArticlesByValuesIntervalSingleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getCriteriaFilterArticlesByValuesIntervalStringList(ByVal in0 As CriteriaFilterArticlesByValuesIntervalStringListRequest) As <System.Xml.Serialization.SoapElementAttribute("getCriteriaFilterArticlesByValuesIntervalStringListReturn")> CriteriaFilterArticlesByValuesIntervalResponse
            ' The StringList interval form uses the same return mapping pattern, with its own
            ' element name, getCriteriaFilterArticlesByValuesIntervalStringListReturn, declared on
            ' the return type.
            Dim results() As Object = Me.Invoke("getCriteriaFilterArticlesByValuesIntervalStringList", New Object() {in0})
            Return CType(results(0),CriteriaFilterArticlesByValuesIntervalResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getCriteriaFilterArticlesByValuesIntervalStringListAsync(ByVal in0 As CriteriaFilterArticlesByValuesIntervalStringListRequest)
            ' No userState, so cancellation of this specific call through CancelAsync is not
            ' possible.
            Me.getCriteriaFilterArticlesByValuesIntervalStringListAsync(in0, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getCriteriaFilterArticlesByValuesIntervalStringListAsync(ByVal in0 As CriteriaFilterArticlesByValuesIntervalStringListRequest, ByVal userState As Object)
            ' This delegate field is separate from the other interval variants', so their
            ' callbacks never cross.
            If (Me.getCriteriaFilterArticlesByValuesIntervalStringListOperationCompleted Is Nothing) Then
                Me.getCriteriaFilterArticlesByValuesIntervalStringListOperationCompleted = AddressOf Me.OngetCriteriaFilterArticlesByValuesIntervalStringListOperationCompleted
            End If
            ' As with every async call here, exceptions do not escape this line. They are
            ' delivered later through the Error property of the event args.
            Me.InvokeAsync("getCriteriaFilterArticlesByValuesIntervalStringList", New Object() {in0}, Me.getCriteriaFilterArticlesByValuesIntervalStringListOperationCompleted, userState)
        End Sub
        
        Private Sub OngetCriteriaFilterArticlesByValuesIntervalStringListOperationCompleted(ByVal arg As Object)
            If (Not (Me.getCriteriaFilterArticlesByValuesIntervalStringListCompletedEvent) Is Nothing) Then
                ' The CType assumes the base class passed InvokeCompletedEventArgs, as it does for
                ' every InvokeAsync completion.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getCriteriaFilterArticlesByValuesIntervalStringListCompleted(Me, New getCriteriaFilterArticlesByValuesIntervalStringListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getCriteriaFilterArticlesByValuesNumeric(ByVal in0 As CriteriaFilterArticlesByValuesNumericRequest) As <System.Xml.Serialization.SoapElementAttribute("getCriteriaFilterArticlesByValuesNumericReturn")> CriteriaFilterArticlesByValuesNumericResponse
            ' The numeric filter has its own request and response types,
            ' CriteriaFilterArticlesByValuesNumericRequest and
            ' CriteriaFilterArticlesByValuesNumericResponse, unlike the interval family, which
            ' shares one response type.
            Dim results() As Object = Me.Invoke("getCriteriaFilterArticlesByValuesNumeric", New Object() {in0})
            ' A nil return element yields Nothing, so callers should check the result before
            ' reading its members.
            Return CType(results(0),CriteriaFilterArticlesByValuesNumericResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getCriteriaFilterArticlesByValuesNumericAsync(ByVal in0 As CriteriaFilterArticlesByValuesNumericRequest)
            ' Routes to the two-argument overload, so both entry points share one callback and one
            ' event.
            Me.getCriteriaFilterArticlesByValuesNumericAsync(in0, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getCriteriaFilterArticlesByValuesNumericAsync(ByVal in0 As CriteriaFilterArticlesByValuesNumericRequest, ByVal userState As Object)
            ' Lazy binding happens here on the first async numeric filter call of this proxy
            ' instance.
            If (Me.getCriteriaFilterArticlesByValuesNumericOperationCompleted Is Nothing) Then
                Me.getCriteriaFilterArticlesByValuesNumericOperationCompleted = AddressOf Me.OngetCriteriaFilterArticlesByValuesNumericOperationCompleted
            End If
            ' Completion is posted through the synchronization context captured now, so handlers
            ' run where this call was started when that context marshals.
            Me.InvokeAsync("getCriteriaFilterArticlesByValuesNumeric", New Object() {in0}, Me.getCriteriaFilterArticlesByValuesNumericOperationCompleted, userState)
        End Sub
        
        Private Sub OngetCriteriaFilterArticlesByValuesNumericOperationCompleted(ByVal arg As Object)
            ' The numeric filter's result reaches callers only through this event; with no
            ' handlers it is lost.
            If (Not (Me.getCriteriaFilterArticlesByValuesNumericCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event passes this proxy as sender, so one handler can serve several proxy
                ' instances and tell them apart.
                RaiseEvent getCriteriaFilterArticlesByValuesNumericCompleted(Me, New getCriteriaFilterArticlesByValuesNumericCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
