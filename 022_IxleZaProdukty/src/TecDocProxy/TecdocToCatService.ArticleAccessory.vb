' Client-side SOAP proxy operations over HTTP, in RPC style, each exposed in a blocking form and
' an event-based asynchronous form. A blocking call hands the operation name and an argument array
' to the base class Invoke, then casts element 0 of the returned array to the declared result
' type. An asynchronous call lazily caches a per-operation callback delegate and passes it to
' InvokeAsync. When the exchange ends, that callback unwraps the InvokeCompletedEventArgs and
' raises the matching Completed event, but only if some handler is attached.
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
        ''' Completion notification for asynchronous getVehicleModels2 calls, declared with its
        ''' operation-specific handler type like the Completed events raised further down.
        ''' </summary>
        Public Event getVehicleModels2Completed As getVehicleModels2CompletedEventHandler
        
        Public Event getVehicleModels3Completed As getVehicleModels3CompletedEventHandler
        
        ''' <summary>
        ''' Completion notification for asynchronous getVehicleSimplifiedSelection2 calls; subscribe
        ''' before starting the call so the completion is not dropped.
        ''' </summary>
        Public Event getVehicleSimplifiedSelection2Completed As getVehicleSimplifiedSelection2CompletedEventHandler
        
        ''' <summary>
        ''' Both namespaces are the same service URI, so request and response elements are qualified
        ''' identically, and the empty first argument leaves the SOAPAction header empty.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getTarget() As <System.Xml.Serialization.SoapElementAttribute("getTargetReturn")> String
            ' New Object(-1) {} has upper bound -1, so it is a zero-length array and the request
            ' carries no parameters; a SOAP fault surfaces from Invoke as an exception before the
            ' cast runs.
            Dim results() As Object = Me.Invoke("getTarget", New Object(-1) {})
            ' Invoke returns one slot per return value and out parameter; with no out parameters,
            ' index 0 holds the single return value.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Passing Nothing as userState ties the call to no identity, so
        ''' HttpWebClientProtocol.CancelAsync cannot single it out later.
        ''' </summary>
        Public Overloads Sub getTargetAsync()
            Me.getTargetAsync(Nothing)
        End Sub
        
        ''' <summary>
        ''' Any object can serve as userState; it is handed back unchanged in the event arguments so
        ''' a handler can tell which call finished.
        ''' </summary>
        Public Overloads Sub getTargetAsync(ByVal userState As Object)
            ' The delegate is built on first use and then reused by every later getTarget async
            ' call on this instance, so repeated calls allocate nothing new here.
            If (Me.getTargetOperationCompleted Is Nothing) Then
                Me.getTargetOperationCompleted = AddressOf Me.OngetTargetOperationCompleted
            End If
            ' InvokeAsync returns at once and posts the callback through the synchronization
            ' context captured at this call, so on a UI thread the event runs on that thread.
            Me.InvokeAsync("getTarget", New Object(-1) {}, Me.getTargetOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs once per completed, failed or cancelled getTarget async call, receiving the
        ''' framework's completion object typed as Object.
        ''' </summary>
        Private Sub OngetTargetOperationCompleted(ByVal arg As Object)
            ' getTargetCompletedEvent is the backing field Visual Basic creates for the
            ' getTargetCompleted event; when nothing is subscribed, the result and any error are
            ' discarded without notice.
            If (Not (Me.getTargetCompletedEvent) Is Nothing) Then
                ' The direct cast assumes InvokeAsync always completes with
                ' InvokeCompletedEventArgs, which is what this callback receives from the base
                ' class.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The raw Results array, Error, Cancelled flag and UserState are copied into the
                ' typed arguments; reading a result when Error is set or Cancelled is true is left
                ' to that type.
                RaiseEvent getTargetCompleted(Me, New getTargetCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getLoad() As <System.Xml.Serialization.SoapElementAttribute("getLoadReturn")> Integer
            ' Same zero-argument pattern as getTarget, but for an Integer result.
            Dim results() As Object = Me.Invoke("getLoad", New Object(-1) {})
            ' With Option Strict Off, a Nothing in slot 0 converts to 0, so an absent value and a
            ' genuine zero look alike to the caller.
            Return CType(results(0),Integer)
        End Function
        
        Public Overloads Sub getLoadAsync()
            Me.getLoadAsync(Nothing)
        End Sub
        
        Public Overloads Sub getLoadAsync(ByVal userState As Object)
            ' Each operation keeps its own callback field, so getLoad completions never reach the
            ' getTarget handler even when both run concurrently.
            If (Me.getLoadOperationCompleted Is Nothing) Then
                Me.getLoadOperationCompleted = AddressOf Me.OngetLoadOperationCompleted
            End If
            Me.InvokeAsync("getLoad", New Object(-1) {}, Me.getLoadOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Mirrors the getTarget callback, but raises getLoadCompleted with
        ''' getLoadCompletedEventArgs.
        ''' </summary>
        Private Sub OngetLoadOperationCompleted(ByVal arg As Object)
            If (Not (Me.getLoadCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getLoadCompleted(Me, New getLoadCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' First operation here that takes an argument; in0 becomes the single RPC parameter,
        ''' serialized under the name in0.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function addDynamicAddress(ByVal in0 As DynamicAddressRequest) As <System.Xml.Serialization.SoapElementAttribute("addDynamicAddressReturn")> DynamicAddressResponse
            ' The one-element array order must match the method signature, because Invoke maps
            ' array positions to the parameters of the method carrying this attribute.
            Dim results() As Object = Me.Invoke("addDynamicAddress", New Object() {in0})
            ' CType on a reference type fails with InvalidCastException only if slot 0 holds an
            ' unrelated type; a Nothing response passes through as Nothing.
            Return CType(results(0),DynamicAddressResponse)
        End Function
        
        Public Overloads Sub addDynamicAddressAsync(ByVal in0 As DynamicAddressRequest)
            Me.addDynamicAddressAsync(in0, Nothing)
        End Sub
        
        ''' <summary>
        ''' The request object is captured in the array now, so changing in0 after this call but
        ''' before the send could alter what is transmitted.
        ''' </summary>
        Public Overloads Sub addDynamicAddressAsync(ByVal in0 As DynamicAddressRequest, ByVal userState As Object)
            If (Me.addDynamicAddressOperationCompleted Is Nothing) Then
                Me.addDynamicAddressOperationCompleted = AddressOf Me.OnaddDynamicAddressOperationCompleted
            End If
            Me.InvokeAsync("addDynamicAddress", New Object() {in0}, Me.addDynamicAddressOperationCompleted, userState)
        End Sub
        
        Private Sub OnaddDynamicAddressOperationCompleted(ByVal arg As Object)
            ' Handlers attached after the call started still receive the event, because the
            ' subscription check happens only at completion time.
            If (Not (Me.addDynamicAddressCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent addDynamicAddressCompleted(Me, New addDynamicAddressCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Request type ArticleAccessoryListRequest returns ArticleAccessoryList4Response; the
        ''' request and response type names do not share the same suffix, so both must be kept as
        ''' declared.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getArticleAccessoryList4(ByVal in0 As ArticleAccessoryListRequest) As <System.Xml.Serialization.SoapElementAttribute("getArticleAccessoryList4Return")> ArticleAccessoryList4Response
            ' Same single-parameter Invoke pattern as addDynamicAddress, keyed by the operation
            ' name string that must match the service method exactly.
            Dim results() As Object = Me.Invoke("getArticleAccessoryList4", New Object() {in0})
            Return CType(results(0),ArticleAccessoryList4Response)
        End Function
        
        Public Overloads Sub getArticleAccessoryList4Async(ByVal in0 As ArticleAccessoryListRequest)
            Me.getArticleAccessoryList4Async(in0, Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazy delegate creation plus InvokeAsync, identical in shape to the other operations;
        ''' only the operation name and callback differ.
        ''' </summary>
        Public Overloads Sub getArticleAccessoryList4Async(ByVal in0 As ArticleAccessoryListRequest, ByVal userState As Object)
            If (Me.getArticleAccessoryList4OperationCompleted Is Nothing) Then
                Me.getArticleAccessoryList4OperationCompleted = AddressOf Me.OngetArticleAccessoryList4OperationCompleted
            End If
            Me.InvokeAsync("getArticleAccessoryList4", New Object() {in0}, Me.getArticleAccessoryList4OperationCompleted, userState)
        End Sub
        
        Private Sub OngetArticleAccessoryList4OperationCompleted(ByVal arg As Object)
            ' Unsubscribed completions of getArticleAccessoryList4 are dropped the same way as for
            ' the other operations.
            If (Not (Me.getArticleAccessoryList4CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getArticleAccessoryList4Completed(Me, New getArticleAccessoryList4CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The request type ArticleDirectSearchAllNumbers2Request returns the unsuffixed
        ''' ArticleDirectSearchAllNumbersResponse, so the response class is shared across request
        ''' versions.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getArticleDirectSearchAllNumbers2(ByVal in0 As ArticleDirectSearchAllNumbers2Request) As <System.Xml.Serialization.SoapElementAttribute("getArticleDirectSearchAllNumbers2Return")> ArticleDirectSearchAllNumbersResponse
            ' Operation name string and method name must stay in step; renaming one without the
            ' other makes Invoke fail to find the method.
            Dim results() As Object = Me.Invoke("getArticleDirectSearchAllNumbers2", New Object() {in0})
            Return CType(results(0),ArticleDirectSearchAllNumbersResponse)
        End Function
        
        Public Overloads Sub getArticleDirectSearchAllNumbers2Async(ByVal in0 As ArticleDirectSearchAllNumbers2Request)
            Me.getArticleDirectSearchAllNumbers2Async(in0, Nothing)
        End Sub
        
        Public Overloads Sub getArticleDirectSearchAllNumbers2Async(ByVal in0 As ArticleDirectSearchAllNumbers2Request, ByVal userState As Object)
            If (Me.getArticleDirectSearchAllNumbers2OperationCompleted Is Nothing) Then
                Me.getArticleDirectSearchAllNumbers2OperationCompleted = AddressOf Me.OngetArticleDirectSearchAllNumbers2OperationCompleted
            End If
            Me.InvokeAsync("getArticleDirectSearchAllNumbers2", New Object() {in0}, Me.getArticleDirectSearchAllNumbers2OperationCompleted, userState)
        End Sub
        
        Private Sub OngetArticleDirectSearchAllNumbers2OperationCompleted(ByVal arg As Object)
            If (Not (Me.getArticleDirectSearchAllNumbers2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getArticleDirectSearchAllNumbers2Completed(Me, New getArticleDirectSearchAllNumbers2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Document list lookup for an article request; the result is whatever
        ''' ArticleDocumentsResponse the XML serializer builds from the reply.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getArticleDocuments(ByVal in0 As ArticleDocumentsRequest) As <System.Xml.Serialization.SoapElementAttribute("getArticleDocumentsReturn")> ArticleDocumentsResponse
            ' Same positional single-argument mapping: element 0 of the array becomes in0.
            Dim results() As Object = Me.Invoke("getArticleDocuments", New Object() {in0})
            Return CType(results(0),ArticleDocumentsResponse)
        End Function
        
        Public Overloads Sub getArticleDocumentsAsync(ByVal in0 As ArticleDocumentsRequest)
            Me.getArticleDocumentsAsync(in0, Nothing)
        End Sub
        
        Public Overloads Sub getArticleDocumentsAsync(ByVal in0 As ArticleDocumentsRequest, ByVal userState As Object)
            If (Me.getArticleDocumentsOperationCompleted Is Nothing) Then
                Me.getArticleDocumentsOperationCompleted = AddressOf Me.OngetArticleDocumentsOperationCompleted
            End If
            Me.InvokeAsync("getArticleDocuments", New Object() {in0}, Me.getArticleDocumentsOperationCompleted, userState)
        End Sub
        
        Private Sub OngetArticleDocumentsOperationCompleted(ByVal arg As Object)
            If (Not (Me.getArticleDocumentsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getArticleDocumentsCompleted(Me, New getArticleDocumentsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Lookup by document identifier through its own request and response types, separate from
        ''' getArticleDocuments.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getArticleDocumentsByDocId(ByVal in0 As ArticleDocumentsByDocIdRequest) As <System.Xml.Serialization.SoapElementAttribute("getArticleDocumentsByDocIdReturn")> ArticleDocumentsByDocIdResponse
            ' Any transport or SOAP fault propagates from Invoke as an exception, so the cast
            ' below never sees a failed reply.
            Dim results() As Object = Me.Invoke("getArticleDocumentsByDocId", New Object() {in0})
            Return CType(results(0),ArticleDocumentsByDocIdResponse)
        End Function
        
        Public Overloads Sub getArticleDocumentsByDocIdAsync(ByVal in0 As ArticleDocumentsByDocIdRequest)
            Me.getArticleDocumentsByDocIdAsync(in0, Nothing)
        End Sub
        
        Public Overloads Sub getArticleDocumentsByDocIdAsync(ByVal in0 As ArticleDocumentsByDocIdRequest, ByVal userState As Object)
            If (Me.getArticleDocumentsByDocIdOperationCompleted Is Nothing) Then
                Me.getArticleDocumentsByDocIdOperationCompleted = AddressOf Me.OngetArticleDocumentsByDocIdOperationCompleted
            End If
            Me.InvokeAsync("getArticleDocumentsByDocId", New Object() {in0}, Me.getArticleDocumentsByDocIdOperationCompleted, userState)
        End Sub
        
        Private Sub OngetArticleDocumentsByDocIdOperationCompleted(ByVal arg As Object)
            If (Not (Me.getArticleDocumentsByDocIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getArticleDocumentsByDocIdCompleted(Me, New getArticleDocumentsByDocIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns an ArticleHasAccessoryListResponse for the request passed as in0, using the same
        ''' namespaces as every other operation here.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getArticleHasAccessoryList(ByVal in0 As ArticleHasAccessoryListRequest) As <System.Xml.Serialization.SoapElementAttribute("getArticleHasAccessoryListReturn")> ArticleHasAccessoryListResponse
            ' Blocking call; it holds the calling thread until the reply arrives or the client
            ' timeout ends the call with an exception.
            Dim results() As Object = Me.Invoke("getArticleHasAccessoryList", New Object() {in0})
            Return CType(results(0),ArticleHasAccessoryListResponse)
        End Function
        
        Public Overloads Sub getArticleHasAccessoryListAsync(ByVal in0 As ArticleHasAccessoryListRequest)
            Me.getArticleHasAccessoryListAsync(in0, Nothing)
        End Sub
        
        ''' <summary>
        ''' As with the other operations, the completion event arguments carry userState back so
        ''' overlapping calls can be told apart.
        ''' </summary>
        Public Overloads Sub getArticleHasAccessoryListAsync(ByVal in0 As ArticleHasAccessoryListRequest, ByVal userState As Object)
            If (Me.getArticleHasAccessoryListOperationCompleted Is Nothing) Then
                Me.getArticleHasAccessoryListOperationCompleted = AddressOf Me.OngetArticleHasAccessoryListOperationCompleted
            End If
            Me.InvokeAsync("getArticleHasAccessoryList", New Object() {in0}, Me.getArticleHasAccessoryListOperationCompleted, userState)
        End Sub
        
        Private Sub OngetArticleHasAccessoryListOperationCompleted(ByVal arg As Object)
            If (Not (Me.getArticleHasAccessoryListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getArticleHasAccessoryListCompleted(Me, New getArticleHasAccessoryListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Article id lookup returning ArticleIds2Response, built on the same Invoke-and-cast
        ''' pattern.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getArticleIds2(ByVal in0 As ArticleIds2Request) As <System.Xml.Serialization.SoapElementAttribute("getArticleIds2Return")> ArticleIds2Response
            ' One positional parameter, in0, sent under the operation name getArticleIds2.
            Dim results() As Object = Me.Invoke("getArticleIds2", New Object() {in0})
            Return CType(results(0),ArticleIds2Response)
        End Function
        
        ''' <summary>
        ''' Convenience overload that forwards in0 with a Nothing userState to the two-argument
        ''' form.
        ''' </summary>
        Public Overloads Sub getArticleIds2Async(ByVal in0 As ArticleIds2Request)
            Me.getArticleIds2Async(in0, Nothing)
        End Sub
        
    End Class
    
End Namespace
