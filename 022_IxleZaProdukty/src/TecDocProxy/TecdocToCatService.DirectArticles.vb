' Wraps remote SOAP operations of the TecdocToCat service as methods on a web service client
' proxy. Each operation gets a blocking call and a pair of asynchronous overloads. The blocking
' call passes the request through the inherited Invoke and casts the first result slot to the
' response type. The asynchronous overloads cache one completion delegate per operation, hand the
' request to InvokeAsync, and later raise the matching Completed event with the outcome. Option
' Strict Off permits implicit narrowing and late binding, but every conversion here is written
' with an explicit CType.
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
        ''' RPC style with an empty SOAP action; the request and response namespaces must match the
        ''' service contract exactly, otherwise the server rejects the envelope or the reply fails
        ''' to deserialize.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getCriteriaFilterArticlesByValuesNumericSingle(ByVal in0 As CriteriaFilterArticlesByValuesNumericSingleRequest) As <System.Xml.Serialization.SoapElementAttribute("getCriteriaFilterArticlesByValuesNumericSingleReturn")> CriteriaFilterArticlesByValuesNumericResponse
            ' Invoke finds this method's SOAP metadata by the name string, so the literal must
            ' equal the method name; renaming one without the other breaks the call at run time.
            ' The request travels as the single parameter in0 in a one-element array.
            Dim results() As Object = Me.Invoke("getCriteriaFilterArticlesByValuesNumericSingle", New Object() {in0})
            ' Invoke returns the return value followed by any out parameters; with no out
            ' parameters the array has one element, and index 0 is cast to the declared response
            ' type. A SOAP fault surfaces as an exception from Invoke before this line runs.
            Return CType(results(0),CriteriaFilterArticlesByValuesNumericResponse)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as the user state. InvokeAsync keys pending calls by user state, with
        ''' Nothing as one shared key, so a second call through this overload while the first is
        ''' still pending throws instead of queuing.
        ''' </summary>
        Public Overloads Sub getCriteriaFilterArticlesByValuesNumericSingleAsync(ByVal in0 As CriteriaFilterArticlesByValuesNumericSingleRequest)
            Me.getCriteriaFilterArticlesByValuesNumericSingleAsync(in0, Nothing)
        End Sub
        
        ''' <summary>
        ''' Returns at once; the outcome arrives only through the
        ''' getCriteriaFilterArticlesByValuesNumericSingleCompleted event, so subscribe before
        ''' calling. Use distinct userState objects to run several of these calls at the same time.
        ''' </summary>
        Public Overloads Sub getCriteriaFilterArticlesByValuesNumericSingleAsync(ByVal in0 As CriteriaFilterArticlesByValuesNumericSingleRequest, ByVal userState As Object)
            ' The callback delegate is created on first use and then reused for every later call
            ' on this instance, which avoids a new delegate per request.
            If (Me.getCriteriaFilterArticlesByValuesNumericSingleOperationCompleted Is Nothing) Then
                Me.getCriteriaFilterArticlesByValuesNumericSingleOperationCompleted = AddressOf Me.OngetCriteriaFilterArticlesByValuesNumericSingleOperationCompleted
            End If
            ' InvokeAsync sends the request in the background and later calls the cached delegate
            ' with an InvokeCompletedEventArgs, posted through the synchronization context
            ' captured at call time, such as the UI thread.
            Me.InvokeAsync("getCriteriaFilterArticlesByValuesNumericSingle", New Object() {in0}, Me.getCriteriaFilterArticlesByValuesNumericSingleOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once per finished asynchronous call, whether it succeeded, failed or was cancelled.
        ''' </summary>
        Private Sub OngetCriteriaFilterArticlesByValuesNumericSingleOperationCompleted(ByVal arg As Object)
            ' The backing field Visual Basic creates for the Completed event is Nothing when no
            ' handler is attached; the outcome, including any error, is then dropped without
            ' notice.
            If (Not (Me.getCriteriaFilterArticlesByValuesNumericSingleCompletedEvent) Is Nothing) Then
                ' The argument is typed Object because of the callback signature; InvokeAsync
                ' always supplies an InvokeCompletedEventArgs, so the cast holds.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied unchanged into the typed
                ' event arguments, so handlers must check Error and Cancelled before using the
                ' result.
                RaiseEvent getCriteriaFilterArticlesByValuesNumericSingleCompleted(Me, New getCriteriaFilterArticlesByValuesNumericSingleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns the same response type as the single-value numeric variant; only the request
        ''' shape differs, a string list instead of one value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getCriteriaFilterArticlesByValuesNumericStringList(ByVal in0 As CriteriaFilterArticlesByValuesNumericStringListRequest) As <System.Xml.Serialization.SoapElementAttribute("getCriteriaFilterArticlesByValuesNumericStringListReturn")> CriteriaFilterArticlesByValuesNumericResponse
            ' Same pattern as above; the remote operation name and the method name must stay
            ' identical.
            Dim results() As Object = Me.Invoke("getCriteriaFilterArticlesByValuesNumericStringList", New Object() {in0})
            Return CType(results(0),CriteriaFilterArticlesByValuesNumericResponse)
        End Function
        
        ''' <summary>
        ''' Delegates with a Nothing user state, so only one such call may be pending at a time on
        ''' this instance.
        ''' </summary>
        Public Overloads Sub getCriteriaFilterArticlesByValuesNumericStringListAsync(ByVal in0 As CriteriaFilterArticlesByValuesNumericStringListRequest)
            Me.getCriteriaFilterArticlesByValuesNumericStringListAsync(in0, Nothing)
        End Sub
        
        Public Overloads Sub getCriteriaFilterArticlesByValuesNumericStringListAsync(ByVal in0 As CriteriaFilterArticlesByValuesNumericStringListRequest, ByVal userState As Object)
            ' This delegate field belongs to this operation alone; sharing one field between
            ' operations would route results to the wrong event.
            If (Me.getCriteriaFilterArticlesByValuesNumericStringListOperationCompleted Is Nothing) Then
                Me.getCriteriaFilterArticlesByValuesNumericStringListOperationCompleted = AddressOf Me.OngetCriteriaFilterArticlesByValuesNumericStringListOperationCompleted
            End If
            ' The completion delegate and the userState go to InvokeAsync together; the userState
            ' comes back unchanged in the event arguments so the caller can match reply to
            ' request.
            Me.InvokeAsync("getCriteriaFilterArticlesByValuesNumericStringList", New Object() {in0}, Me.getCriteriaFilterArticlesByValuesNumericStringListOperationCompleted, userState)
        End Sub
        
        Private Sub OngetCriteriaFilterArticlesByValuesNumericStringListOperationCompleted(ByVal arg As Object)
            ' With no subscriber, a completed call, a failed call and a cancelled call all end
            ' silently here.
            If (Not (Me.getCriteriaFilterArticlesByValuesNumericStringListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event fires on the context captured when the call started, not on a network
                ' thread.
                RaiseEvent getCriteriaFilterArticlesByValuesNumericStringListCompleted(Me, New getCriteriaFilterArticlesByValuesNumericStringListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Non-numeric counterpart of the numeric criteria filter; both the single and string-list
        ''' forms return CriteriaFilterArticlesByValuesResponse.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getCriteriaFilterArticlesByValuesSingle(ByVal in0 As CriteriaFilterArticlesByValuesSingleRequest) As <System.Xml.Serialization.SoapElementAttribute("getCriteriaFilterArticlesByValuesSingleReturn")> CriteriaFilterArticlesByValuesResponse
            ' A null in0 is still placed in the array and serialized; nothing here checks it
            ' first.
            Dim results() As Object = Me.Invoke("getCriteriaFilterArticlesByValuesSingle", New Object() {in0})
            Return CType(results(0),CriteriaFilterArticlesByValuesResponse)
        End Function
        
        ''' <summary>
        ''' Shorthand for the two-argument overload with no user state.
        ''' </summary>
        Public Overloads Sub getCriteriaFilterArticlesByValuesSingleAsync(ByVal in0 As CriteriaFilterArticlesByValuesSingleRequest)
            Me.getCriteriaFilterArticlesByValuesSingleAsync(in0, Nothing)
        End Sub
        
        ''' <summary>
        ''' For several concurrent requests, give each its own userState object; reusing one that is
        ''' still pending makes InvokeAsync throw.
        ''' </summary>
        Public Overloads Sub getCriteriaFilterArticlesByValuesSingleAsync(ByVal in0 As CriteriaFilterArticlesByValuesSingleRequest, ByVal userState As Object)
            If (Me.getCriteriaFilterArticlesByValuesSingleOperationCompleted Is Nothing) Then
                Me.getCriteriaFilterArticlesByValuesSingleOperationCompleted = AddressOf Me.OngetCriteriaFilterArticlesByValuesSingleOperationCompleted
            End If
            ' Returns before the server replies; exceptions from the call come back through the
            ' event's Error field, not from this line.
            Me.InvokeAsync("getCriteriaFilterArticlesByValuesSingle", New Object() {in0}, Me.getCriteriaFilterArticlesByValuesSingleOperationCompleted, userState)
        End Sub
        
        Private Sub OngetCriteriaFilterArticlesByValuesSingleOperationCompleted(ByVal arg As Object)
            ' Raising the event only when the backing field is set avoids building event arguments
            ' that nothing would read.
            If (Not (Me.getCriteriaFilterArticlesByValuesSingleCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getCriteriaFilterArticlesByValuesSingleCompleted(Me, New getCriteriaFilterArticlesByValuesSingleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' String-list form of the non-numeric criteria filter; it shares its response type with
        ''' the single-value form.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getCriteriaFilterArticlesByValuesStringList(ByVal in0 As CriteriaFilterArticlesByValuesStringListRequest) As <System.Xml.Serialization.SoapElementAttribute("getCriteriaFilterArticlesByValuesStringListReturn")> CriteriaFilterArticlesByValuesResponse
            ' Synchronous: the calling thread blocks until the reply arrives or the proxy's
            ' timeout expires.
            Dim results() As Object = Me.Invoke("getCriteriaFilterArticlesByValuesStringList", New Object() {in0})
            Return CType(results(0),CriteriaFilterArticlesByValuesResponse)
        End Function
        
        Public Overloads Sub getCriteriaFilterArticlesByValuesStringListAsync(ByVal in0 As CriteriaFilterArticlesByValuesStringListRequest)
            Me.getCriteriaFilterArticlesByValuesStringListAsync(in0, Nothing)
        End Sub
        
        ''' <summary>
        ''' The delegate is assigned lazily but never reset, so it lives as long as the proxy
        ''' instance.
        ''' </summary>
        Public Overloads Sub getCriteriaFilterArticlesByValuesStringListAsync(ByVal in0 As CriteriaFilterArticlesByValuesStringListRequest, ByVal userState As Object)
            If (Me.getCriteriaFilterArticlesByValuesStringListOperationCompleted Is Nothing) Then
                Me.getCriteriaFilterArticlesByValuesStringListOperationCompleted = AddressOf Me.OngetCriteriaFilterArticlesByValuesStringListOperationCompleted
            End If
            ' The operation name string here must match the one used by the synchronous method,
            ' which names the same remote operation.
            Me.InvokeAsync("getCriteriaFilterArticlesByValuesStringList", New Object() {in0}, Me.getCriteriaFilterArticlesByValuesStringListOperationCompleted, userState)
        End Sub
        
        Private Sub OngetCriteriaFilterArticlesByValuesStringListOperationCompleted(ByVal arg As Object)
            ' Handler presence is checked on each completion, so handlers attached after the call
            ' starts still receive the result.
            If (Not (Me.getCriteriaFilterArticlesByValuesStringListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getCriteriaFilterArticlesByValuesStringListCompleted(Me, New getCriteriaFilterArticlesByValuesStringListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The request type has no 2 suffix while the operation and response type do; the operation
        ''' name string, not the request type, picks the remote method.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getCsgDocumentDataByArticleId2(ByVal in0 As CsgDocumentDataByArticleIdRequest) As <System.Xml.Serialization.SoapElementAttribute("getCsgDocumentDataByArticleId2Return")> CsgDocumentDataByArticleId2Response
            ' Returns CsgDocumentDataByArticleId2Response after casting slot 0; a server reply of
            ' a different type makes the cast throw InvalidCastException.
            Dim results() As Object = Me.Invoke("getCsgDocumentDataByArticleId2", New Object() {in0})
            Return CType(results(0),CsgDocumentDataByArticleId2Response)
        End Function
        
        Public Overloads Sub getCsgDocumentDataByArticleId2Async(ByVal in0 As CsgDocumentDataByArticleIdRequest)
            Me.getCsgDocumentDataByArticleId2Async(in0, Nothing)
        End Sub
        
        ''' <summary>
        ''' userState is opaque to this class and only passed through to the Completed event.
        ''' </summary>
        Public Overloads Sub getCsgDocumentDataByArticleId2Async(ByVal in0 As CsgDocumentDataByArticleIdRequest, ByVal userState As Object)
            If (Me.getCsgDocumentDataByArticleId2OperationCompleted Is Nothing) Then
                Me.getCsgDocumentDataByArticleId2OperationCompleted = AddressOf Me.OngetCsgDocumentDataByArticleId2OperationCompleted
            End If
            Me.InvokeAsync("getCsgDocumentDataByArticleId2", New Object() {in0}, Me.getCsgDocumentDataByArticleId2OperationCompleted, userState)
        End Sub
        
        Private Sub OngetCsgDocumentDataByArticleId2OperationCompleted(ByVal arg As Object)
            ' The outcome is delivered only to subscribers of
            ' getCsgDocumentDataByArticleId2Completed.
            If (Not (Me.getCsgDocumentDataByArticleId2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getCsgDocumentDataByArticleId2Completed(Me, New getCsgDocumentDataByArticleId2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Lists documents for an article, as opposed to the document-data operation above, which
        ''' uses its own request and response types.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getCsgDocumentsByArticleId(ByVal in0 As CsgDocumentsByArticleIdRequest) As <System.Xml.Serialization.SoapElementAttribute("getCsgDocumentsByArticleIdReturn")> CsgDocumentsByArticleIdResponse
            ' The one-element object array carries the request, since the service's RPC signature
            ' has one parameter, in0.
            Dim results() As Object = Me.Invoke("getCsgDocumentsByArticleId", New Object() {in0})
            Return CType(results(0),CsgDocumentsByArticleIdResponse)
        End Function
        
        Public Overloads Sub getCsgDocumentsByArticleIdAsync(ByVal in0 As CsgDocumentsByArticleIdRequest)
            Me.getCsgDocumentsByArticleIdAsync(in0, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same caching and dispatch steps as the other asynchronous overloads, bound to this
        ''' operation's own delegate field and event.
        ''' </summary>
        Public Overloads Sub getCsgDocumentsByArticleIdAsync(ByVal in0 As CsgDocumentsByArticleIdRequest, ByVal userState As Object)
            If (Me.getCsgDocumentsByArticleIdOperationCompleted Is Nothing) Then
                Me.getCsgDocumentsByArticleIdOperationCompleted = AddressOf Me.OngetCsgDocumentsByArticleIdOperationCompleted
            End If
            Me.InvokeAsync("getCsgDocumentsByArticleId", New Object() {in0}, Me.getCsgDocumentsByArticleIdOperationCompleted, userState)
        End Sub
        
        Private Sub OngetCsgDocumentsByArticleIdOperationCompleted(ByVal arg As Object)
            ' The event's backing field is read at completion time, not when the call starts.
            If (Not (Me.getCsgDocumentsByArticleIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getCsgDocumentsByArticleIdCompleted(Me, New getCsgDocumentsByArticleIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The three direct-article lookups that follow (the plain, Single and StringList forms)
        ''' all return ArticlesByIds2Response and differ only in request type and remote operation
        ''' name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getDirectArticlesByIds2(ByVal in0 As DirectArticlesByIdsRequest) As <System.Xml.Serialization.SoapElementAttribute("getDirectArticlesByIds2Return")> ArticlesByIds2Response
            ' A transport error or SOAP fault is thrown to the caller here rather than returned as
            ' Nothing.
            Dim results() As Object = Me.Invoke("getDirectArticlesByIds2", New Object() {in0})
            Return CType(results(0),ArticlesByIds2Response)
        End Function
        
        Public Overloads Sub getDirectArticlesByIds2Async(ByVal in0 As DirectArticlesByIdsRequest)
            Me.getDirectArticlesByIds2Async(in0, Nothing)
        End Sub
        
        ''' <summary>
        ''' Starting this call twice with the same still-pending userState throws; the second
        ''' request is not sent.
        ''' </summary>
        Public Overloads Sub getDirectArticlesByIds2Async(ByVal in0 As DirectArticlesByIdsRequest, ByVal userState As Object)
            If (Me.getDirectArticlesByIds2OperationCompleted Is Nothing) Then
                Me.getDirectArticlesByIds2OperationCompleted = AddressOf Me.OngetDirectArticlesByIds2OperationCompleted
            End If
            Me.InvokeAsync("getDirectArticlesByIds2", New Object() {in0}, Me.getDirectArticlesByIds2OperationCompleted, userState)
        End Sub
        
        Private Sub OngetDirectArticlesByIds2OperationCompleted(ByVal arg As Object)
            ' Only subscribers of getDirectArticlesByIds2Completed receive the result; the Single
            ' and StringList forms raise their own events.
            If (Not (Me.getDirectArticlesByIds2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getDirectArticlesByIds2Completed(Me, New getDirectArticlesByIds2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Single-request form of the direct-article lookup; its reply is cast to the same
        ''' ArticlesByIds2Response as the other two forms.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getDirectArticlesByIds2Single(ByVal in0 As DirectArticlesByIdsSingleRequest) As <System.Xml.Serialization.SoapElementAttribute("getDirectArticlesByIds2SingleReturn")> ArticlesByIds2Response
            ' The operation name ends in Single, matching this method, so Invoke picks the right
            ' SOAP metadata.
            Dim results() As Object = Me.Invoke("getDirectArticlesByIds2Single", New Object() {in0})
            Return CType(results(0),ArticlesByIds2Response)
        End Function
        
        Public Overloads Sub getDirectArticlesByIds2SingleAsync(ByVal in0 As DirectArticlesByIdsSingleRequest)
            Me.getDirectArticlesByIds2SingleAsync(in0, Nothing)
        End Sub
        
        ''' <summary>
        ''' Creates this operation's delegate on first use, then starts the call without waiting.
        ''' </summary>
        Public Overloads Sub getDirectArticlesByIds2SingleAsync(ByVal in0 As DirectArticlesByIdsSingleRequest, ByVal userState As Object)
            If (Me.getDirectArticlesByIds2SingleOperationCompleted Is Nothing) Then
                Me.getDirectArticlesByIds2SingleOperationCompleted = AddressOf Me.OngetDirectArticlesByIds2SingleOperationCompleted
            End If
            Me.InvokeAsync("getDirectArticlesByIds2Single", New Object() {in0}, Me.getDirectArticlesByIds2SingleOperationCompleted, userState)
        End Sub
        
        Private Sub OngetDirectArticlesByIds2SingleOperationCompleted(ByVal arg As Object)
            ' Completion of the Single variant is reported only through its own event, separate
            ' from the plain getDirectArticlesByIds2 event.
            If (Not (Me.getDirectArticlesByIds2SingleCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getDirectArticlesByIds2SingleCompleted(Me, New getDirectArticlesByIds2SingleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' String-list form of the direct-article lookup, sharing the response type of the two
        ''' forms above.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getDirectArticlesByIds2StringList(ByVal in0 As DirectArticlesByIdsStringListRequest) As <System.Xml.Serialization.SoapElementAttribute("getDirectArticlesByIds2StringListReturn")> ArticlesByIds2Response
            ' The request is serialized under the RPC namespace given in the attribute above.
            Dim results() As Object = Me.Invoke("getDirectArticlesByIds2StringList", New Object() {in0})
            Return CType(results(0),ArticlesByIds2Response)
        End Function
        
        ''' <summary>
        ''' Forwards with Nothing as the user state, so two overlapping calls through this overload
        ''' on one instance conflict in InvokeAsync.
        ''' </summary>
        Public Overloads Sub getDirectArticlesByIds2StringListAsync(ByVal in0 As DirectArticlesByIdsStringListRequest)
            Me.getDirectArticlesByIds2StringListAsync(in0, Nothing)
        End Sub
    End Class
    
End Namespace
