' Wraps remote catalogue operations as SOAP calls, each in three forms: a blocking function that
' sends one request object and casts the reply, an async method that starts the same call and
' returns at once, and a private handler that turns the base class's completion callback into a
' public event. Each async operation keeps its own callback field, filled on first use and reused
' afterwards. A caller who wants an async result must subscribe to the matching completed event
' before starting the call, because the handler raises nothing when no one is listening.
Option Strict On
Option Explicit On


Namespace TecDocProxy

    Partial Public Class TecdocToCatService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' Starts the call without blocking. userState comes back unchanged in the completed event
        ''' args, so a caller with several calls in flight can tell them apart, and the base class's
        ''' CancelAsync uses it as the key for the call.
        ''' </summary>
        Public Overloads Sub getArticleIds2Async(ByVal in0 As ArticleIds2Request, ByVal userState As Object)
            ' The callback delegate is created once per client instance and reused for every later
            ' call of this operation, so repeated calls allocate no new delegate.
            If (Me.getArticleIds2OperationCompleted Is Nothing) Then
                Me.getArticleIds2OperationCompleted = AddressOf Me.OngetArticleIds2OperationCompleted
            End If
            ' The operation name string must match the operation the service publishes. The
            ' request object travels as the only parameter of the message.
            Me.InvokeAsync("getArticleIds2", New Object() {in0}, Me.getArticleIds2OperationCompleted, userState)
        End Sub

        ''' <summary>
        ''' Runs when the base class finishes the call. Under the event-based async pattern it is
        ''' posted through the synchronization context captured when the call started, so in a UI
        ''' application it runs on the thread that made the call.
        ''' </summary>
        Private Sub OngetArticleIds2OperationCompleted(ByVal arg As Object)
            ' VB keeps subscribers in the hidden getArticleIds2CompletedEvent field, which is
            ' Nothing when no handler is attached; checking it avoids building event args that
            ' nobody receives.
            If (Not (Me.getArticleIds2CompletedEvent) Is Nothing) Then
                ' The base class hands over its completion data as a plain Object, and this cast
                ' unpacks it into results, error, cancel flag and state.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A failed or cancelled call still raises the event. Error and Cancelled are
                ' copied through, so a handler must check them before it uses the results.
                RaiseEvent getArticleIds2Completed(Me, New getArticleIds2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' RPC-style SOAP with an empty SOAPAction header. Request and response are placed in the
        ''' service namespace, and the SoapElement attribute on the return type fixes the name of
        ''' the reply element the deserializer looks for.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getArticleIds2Single(ByVal in0 As ArticleIds2SingleRequest) As <System.Xml.Serialization.SoapElementAttribute("getArticleIds2SingleReturn")> ArticleIds2Response
            ' Invoke blocks the calling thread until the reply arrives. A SOAP fault or a
            ' transport failure surfaces here as an exception, not as a Nothing result.
            Dim results() As Object = Me.Invoke("getArticleIds2Single", New Object() {in0})
            ' Element 0 of the results array is the return value. A reply with no return value
            ' yields Nothing, which CType passes through, while an object of another type makes
            ' the cast throw.
            Return CType(results(0),ArticleIds2Response)
        End Function

        ''' <summary>
        ''' Convenience overload. Passing Nothing as userState leaves the completed event unable to
        ''' tell this call from other pending calls of the same operation.
        ''' </summary>
        Public Overloads Sub getArticleIds2SingleAsync(ByVal in0 As ArticleIds2SingleRequest)
            Me.getArticleIds2SingleAsync(in0, Nothing)
        End Sub

        Public Overloads Sub getArticleIds2SingleAsync(ByVal in0 As ArticleIds2SingleRequest, ByVal userState As Object)
            ' Lazy setup shared by every async call of this operation on this instance; the
            ' check-then-assign is not synchronized, but a race only creates an equivalent
            ' delegate twice.
            If (Me.getArticleIds2SingleOperationCompleted Is Nothing) Then
                Me.getArticleIds2SingleOperationCompleted = AddressOf Me.OngetArticleIds2SingleOperationCompleted
            End If
            ' Returns immediately; the outcome arrives only through getArticleIds2SingleCompleted,
            ' never as a return value.
            Me.InvokeAsync("getArticleIds2Single", New Object() {in0}, Me.getArticleIds2SingleOperationCompleted, userState)
        End Sub

        Private Sub OngetArticleIds2SingleOperationCompleted(ByVal arg As Object)
            ' With no subscriber the completed call is dropped silently, including any error it
            ' carried.
            If (Not (Me.getArticleIds2SingleCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The same results, error, cancel flag and state are wrapped in the operation's
                ' own args type, so handlers read a typed result instead of an Object array.
                RaiseEvent getArticleIds2SingleCompleted(Me, New getArticleIds2SingleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Same RPC binding as the other operations. Only the operation and reply element names
        ''' differ, and this list variant shares ArticleIds2Response with the single variant.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getArticleIds2StringList(ByVal in0 As ArticleIds2StringListRequest) As <System.Xml.Serialization.SoapElementAttribute("getArticleIds2StringListReturn")> ArticleIds2Response
            ' The request object is sent as the only message part, as in every synchronous method
            ' here.
            Dim results() As Object = Me.Invoke("getArticleIds2StringList", New Object() {in0})
            ' The reply is cast to the response type this operation shares with the 2 and 2Single
            ' variants, so a caller can handle all three the same way.
            Return CType(results(0),ArticleIds2Response)
        End Function

        ''' <summary>
        ''' Forwards with Nothing as userState to the two-argument overload, which does the work.
        ''' </summary>
        Public Overloads Sub getArticleIds2StringListAsync(ByVal in0 As ArticleIds2StringListRequest)
            Me.getArticleIds2StringListAsync(in0, Nothing)
        End Sub

        Public Overloads Sub getArticleIds2StringListAsync(ByVal in0 As ArticleIds2StringListRequest, ByVal userState As Object)
            ' The delegate is stored so that later calls pass the same callback to InvokeAsync.
            If (Me.getArticleIds2StringListOperationCompleted Is Nothing) Then
                Me.getArticleIds2StringListOperationCompleted = AddressOf Me.OngetArticleIds2StringListOperationCompleted
            End If
            ' Control returns before the request is sent; completion comes back through
            ' OngetArticleIds2StringListOperationCompleted.
            Me.InvokeAsync("getArticleIds2StringList", New Object() {in0}, Me.getArticleIds2StringListOperationCompleted, userState)
        End Sub

        Private Sub OngetArticleIds2StringListOperationCompleted(ByVal arg As Object)
            ' Skips raising when no handler is attached; RaiseEvent would also do nothing then,
            ' but the check avoids building the args.
            If (Not (Me.getArticleIds2StringListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getArticleIds2StringListCompleted(Me, New getArticleIds2StringListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' The ArticleIds3 family replies with ArticleIds3Response instead of ArticleIds2Response,
        ''' so callers switching versions must change the result type as well as the request type.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getArticleIds3(ByVal in0 As ArticleIds3Request) As <System.Xml.Serialization.SoapElementAttribute("getArticleIds3Return")> ArticleIds3Response
            ' Blocks until the reply is deserialized; the timeout and URL set on the base class
            ' apply here.
            Dim results() As Object = Me.Invoke("getArticleIds3", New Object() {in0})
            Return CType(results(0),ArticleIds3Response)
        End Function

        ''' <summary>
        ''' Forwards with no state object; to cancel or match a call, use the overload that takes
        ''' userState.
        ''' </summary>
        Public Overloads Sub getArticleIds3Async(ByVal in0 As ArticleIds3Request)
            Me.getArticleIds3Async(in0, Nothing)
        End Sub

        Public Overloads Sub getArticleIds3Async(ByVal in0 As ArticleIds3Request, ByVal userState As Object)
            ' Filled on the first async call and kept for the life of the client.
            If (Me.getArticleIds3OperationCompleted Is Nothing) Then
                Me.getArticleIds3OperationCompleted = AddressOf Me.OngetArticleIds3OperationCompleted
            End If
            ' The completion callback goes to the base class together with the state, which
            ' returns both when the call finishes.
            Me.InvokeAsync("getArticleIds3", New Object() {in0}, Me.getArticleIds3OperationCompleted, userState)
        End Sub

        Private Sub OngetArticleIds3OperationCompleted(ByVal arg As Object)
            ' Only acts when at least one handler is attached to getArticleIds3Completed.
            If (Not (Me.getArticleIds3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getArticleIds3Completed(Me, New getArticleIds3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Single variant of version 3; it shares the reply type ArticleIds3Response with
        ''' getArticleIds3 and getArticleIds3StringList.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getArticleIds3Single(ByVal in0 As ArticleIds3SingleRequest) As <System.Xml.Serialization.SoapElementAttribute("getArticleIds3SingleReturn")> ArticleIds3Response
            ' The operation name here must match the service operation; a mismatch fails at the
            ' server, not at compile time.
            Dim results() As Object = Me.Invoke("getArticleIds3Single", New Object() {in0})
            Return CType(results(0),ArticleIds3Response)
        End Function

        ''' <summary>
        ''' One-argument form; passes Nothing as userState.
        ''' </summary>
        Public Overloads Sub getArticleIds3SingleAsync(ByVal in0 As ArticleIds3SingleRequest)
            Me.getArticleIds3SingleAsync(in0, Nothing)
        End Sub

        Public Overloads Sub getArticleIds3SingleAsync(ByVal in0 As ArticleIds3SingleRequest, ByVal userState As Object)
            ' Lazy creation of the per-operation callback, kept for later calls on this instance.
            If (Me.getArticleIds3SingleOperationCompleted Is Nothing) Then
                Me.getArticleIds3SingleOperationCompleted = AddressOf Me.OngetArticleIds3SingleOperationCompleted
            End If
            ' The outcome, including any fault, is reported only through
            ' getArticleIds3SingleCompleted.
            Me.InvokeAsync("getArticleIds3Single", New Object() {in0}, Me.getArticleIds3SingleOperationCompleted, userState)
        End Sub

        Private Sub OngetArticleIds3SingleOperationCompleted(ByVal arg As Object)
            ' Completion is ignored when no handler is attached.
            If (Not (Me.getArticleIds3SingleCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getArticleIds3SingleCompleted(Me, New getArticleIds3SingleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' String-list variant of version 3, same RPC binding and reply type as the other version 3
        ''' calls.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getArticleIds3StringList(ByVal in0 As ArticleIds3StringListRequest) As <System.Xml.Serialization.SoapElementAttribute("getArticleIds3StringListReturn")> ArticleIds3Response
            ' The request object is the only parameter of the message.
            Dim results() As Object = Me.Invoke("getArticleIds3StringList", New Object() {in0})
            ' Casts element 0 to ArticleIds3Response; Nothing passes through unchanged.
            Return CType(results(0),ArticleIds3Response)
        End Function

        ''' <summary>
        ''' Delegates to the overload with userState set to Nothing.
        ''' </summary>
        Public Overloads Sub getArticleIds3StringListAsync(ByVal in0 As ArticleIds3StringListRequest)
            Me.getArticleIds3StringListAsync(in0, Nothing)
        End Sub

        Public Overloads Sub getArticleIds3StringListAsync(ByVal in0 As ArticleIds3StringListRequest, ByVal userState As Object)
            ' The callback field is set only when empty, so a delegate is built once per instance.
            If (Me.getArticleIds3StringListOperationCompleted Is Nothing) Then
                Me.getArticleIds3StringListOperationCompleted = AddressOf Me.OngetArticleIds3StringListOperationCompleted
            End If
            ' Non-blocking start; the result arrives through getArticleIds3StringListCompleted.
            Me.InvokeAsync("getArticleIds3StringList", New Object() {in0}, Me.getArticleIds3StringListOperationCompleted, userState)
        End Sub

        Private Sub OngetArticleIds3StringListOperationCompleted(ByVal arg As Object)
            ' Raises nothing unless a handler is attached.
            If (Not (Me.getArticleIds3StringListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getArticleIds3StringListCompleted(Me, New getArticleIds3StringListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' This operation replies with ArticleLinkedAllLinkingTargetResponse, a type different from
        ''' its request name's pattern, so callers must not assume the reply name mirrors the
        ''' request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getArticleLinkedAllLinkingTarget2(ByVal in0 As ArticleLinkedAllLinkingTarget2Request) As <System.Xml.Serialization.SoapElementAttribute("getArticleLinkedAllLinkingTarget2Return")> ArticleLinkedAllLinkingTargetResponse
            ' Blocks until the server answers or the base class times out.
            Dim results() As Object = Me.Invoke("getArticleLinkedAllLinkingTarget2", New Object() {in0})
            Return CType(results(0),ArticleLinkedAllLinkingTargetResponse)
        End Function

        ''' <summary>
        ''' Shortcut with no state object.
        ''' </summary>
        Public Overloads Sub getArticleLinkedAllLinkingTarget2Async(ByVal in0 As ArticleLinkedAllLinkingTarget2Request)
            Me.getArticleLinkedAllLinkingTarget2Async(in0, Nothing)
        End Sub

        Public Overloads Sub getArticleLinkedAllLinkingTarget2Async(ByVal in0 As ArticleLinkedAllLinkingTarget2Request, ByVal userState As Object)
            ' Callback created on first use and reused afterwards.
            If (Me.getArticleLinkedAllLinkingTarget2OperationCompleted Is Nothing) Then
                Me.getArticleLinkedAllLinkingTarget2OperationCompleted = AddressOf Me.OngetArticleLinkedAllLinkingTarget2OperationCompleted
            End If
            ' Returns at once; results come through getArticleLinkedAllLinkingTarget2Completed.
            Me.InvokeAsync("getArticleLinkedAllLinkingTarget2", New Object() {in0}, Me.getArticleLinkedAllLinkingTarget2OperationCompleted, userState)
        End Sub

        Private Sub OngetArticleLinkedAllLinkingTarget2OperationCompleted(ByVal arg As Object)
            ' Skipped when nothing listens, so an unobserved failure goes unnoticed.
            If (Not (Me.getArticleLinkedAllLinkingTarget2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getArticleLinkedAllLinkingTarget2Completed(Me, New getArticleLinkedAllLinkingTarget2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Manufacturer lookup with its own response type and a reply element named after the
        ''' operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getArticleLinkedAllLinkingTargetManufacturer(ByVal in0 As ArticleLinkedAllLinkingTargetManufacturerRequest) As <System.Xml.Serialization.SoapElementAttribute("getArticleLinkedAllLinkingTargetManufacturerReturn")> ArticleLinkedAllLinkingTargetManufacturerResponse
            ' Sends the request as the only message part and waits for the reply.
            Dim results() As Object = Me.Invoke("getArticleLinkedAllLinkingTargetManufacturer", New Object() {in0})
            Return CType(results(0),ArticleLinkedAllLinkingTargetManufacturerResponse)
        End Function

        ''' <summary>
        ''' Forwards with Nothing as userState.
        ''' </summary>
        Public Overloads Sub getArticleLinkedAllLinkingTargetManufacturerAsync(ByVal in0 As ArticleLinkedAllLinkingTargetManufacturerRequest)
            Me.getArticleLinkedAllLinkingTargetManufacturerAsync(in0, Nothing)
        End Sub

        Public Overloads Sub getArticleLinkedAllLinkingTargetManufacturerAsync(ByVal in0 As ArticleLinkedAllLinkingTargetManufacturerRequest, ByVal userState As Object)
            ' Lazily stores the callback used by every async call of this operation.
            If (Me.getArticleLinkedAllLinkingTargetManufacturerOperationCompleted Is Nothing) Then
                Me.getArticleLinkedAllLinkingTargetManufacturerOperationCompleted = AddressOf Me.OngetArticleLinkedAllLinkingTargetManufacturerOperationCompleted
            End If
            ' Non-blocking; completion goes to
            ' OngetArticleLinkedAllLinkingTargetManufacturerOperationCompleted.
            Me.InvokeAsync("getArticleLinkedAllLinkingTargetManufacturer", New Object() {in0}, Me.getArticleLinkedAllLinkingTargetManufacturerOperationCompleted, userState)
        End Sub

        Private Sub OngetArticleLinkedAllLinkingTargetManufacturerOperationCompleted(ByVal arg As Object)
            ' Raises the event only when a handler is attached.
            If (Not (Me.getArticleLinkedAllLinkingTargetManufacturerCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getArticleLinkedAllLinkingTargetManufacturerCompleted(Me, New getArticleLinkedAllLinkingTargetManufacturerCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Lookup by ids, sharing ArticleLinkedAllLinkingTargetsByIds2Response with its Single
        ''' variant.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getArticleLinkedAllLinkingTargetsByIds2(ByVal in0 As ArticleLinkedAllLinkingTargetsByIds2Request) As <System.Xml.Serialization.SoapElementAttribute("getArticleLinkedAllLinkingTargetsByIds2Return")> ArticleLinkedAllLinkingTargetsByIds2Response
            ' Blocks until the reply is deserialized; faults are thrown as exceptions.
            Dim results() As Object = Me.Invoke("getArticleLinkedAllLinkingTargetsByIds2", New Object() {in0})
            Return CType(results(0),ArticleLinkedAllLinkingTargetsByIds2Response)
        End Function

        ''' <summary>
        ''' Forwards with no state object.
        ''' </summary>
        Public Overloads Sub getArticleLinkedAllLinkingTargetsByIds2Async(ByVal in0 As ArticleLinkedAllLinkingTargetsByIds2Request)
            Me.getArticleLinkedAllLinkingTargetsByIds2Async(in0, Nothing)
        End Sub

        Public Overloads Sub getArticleLinkedAllLinkingTargetsByIds2Async(ByVal in0 As ArticleLinkedAllLinkingTargetsByIds2Request, ByVal userState As Object)
            ' Builds the completion delegate once per client instance.
            If (Me.getArticleLinkedAllLinkingTargetsByIds2OperationCompleted Is Nothing) Then
                Me.getArticleLinkedAllLinkingTargetsByIds2OperationCompleted = AddressOf Me.OngetArticleLinkedAllLinkingTargetsByIds2OperationCompleted
            End If
            ' Starts the call; the result arrives through
            ' getArticleLinkedAllLinkingTargetsByIds2Completed.
            Me.InvokeAsync("getArticleLinkedAllLinkingTargetsByIds2", New Object() {in0}, Me.getArticleLinkedAllLinkingTargetsByIds2OperationCompleted, userState)
        End Sub

        Private Sub OngetArticleLinkedAllLinkingTargetsByIds2OperationCompleted(ByVal arg As Object)
            ' Skips raising when no one has subscribed.
            If (Not (Me.getArticleLinkedAllLinkingTargetsByIds2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getArticleLinkedAllLinkingTargetsByIds2Completed(Me, New getArticleLinkedAllLinkingTargetsByIds2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Single-request variant returning the same response type as
        ''' getArticleLinkedAllLinkingTargetsByIds2.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getArticleLinkedAllLinkingTargetsByIds2Single(ByVal in0 As ArticleLinkedAllLinkingTargetsByIds2SingleRequest) As <System.Xml.Serialization.SoapElementAttribute("getArticleLinkedAllLinkingTargetsByIds2SingleReturn")> ArticleLinkedAllLinkingTargetsByIds2Response
            ' Synchronous call with the request as the only parameter.
            Dim results() As Object = Me.Invoke("getArticleLinkedAllLinkingTargetsByIds2Single", New Object() {in0})
            ' Element 0 is cast to the shared response type.
            Return CType(results(0),ArticleLinkedAllLinkingTargetsByIds2Response)
        End Function

        ''' <summary>
        ''' Forwards with Nothing as userState to the two-argument overload of this operation.
        ''' </summary>
        Public Overloads Sub getArticleLinkedAllLinkingTargetsByIds2SingleAsync(ByVal in0 As ArticleLinkedAllLinkingTargetsByIds2SingleRequest)
            Me.getArticleLinkedAllLinkingTargetsByIds2SingleAsync(in0, Nothing)
        End Sub

    End Class

End Namespace
