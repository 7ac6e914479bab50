' Wraps nine SOAP RPC operations of a remote catalogue service as client methods on a
' SoapHttpClientProtocol subclass, so a caller passes one request object and gets back one typed
' response. Each operation has the same four parts: a blocking method that calls Invoke, a
' one-argument async overload that forwards with a Nothing state, a two-argument async overload
' that calls InvokeAsync with a completion delegate created on first use, and a private callback
' that turns the framework's InvokeCompletedEventArgs into the operation's own Completed event.
' Per operation, these parts share only that cached delegate field and the event's backing field.
' Async results reach callers only through the Completed event, so handlers must be attached
' before the call finishes.
Namespace TecDocProxy
    
    Partial Public Class TecdocToCatService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' RPC style with an empty SOAP action: the request and response elements are qualified by
        ''' the namespace given here and the parameters are SOAP-encoded, so both namespace strings
        ''' must stay equal to what the service expects.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getGenericArticlesByManufacturer6Single(ByVal in0 As GenericArticlesByManufacturer6SingleRequest) As <System.Xml.Serialization.SoapElementAttribute("getGenericArticlesByManufacturer6SingleReturn")> GenericArticlesByManufacturer6Response
            ' Invoke uses the method name to find this method's SOAP attributes by reflection, so
            ' the string must equal the method's own name. The one-element array makes in0 the
            ' only message part. A SOAP fault or HTTP failure comes out as an exception from
            ' Invoke, not as a Nothing result.
            Dim results() As Object = Me.Invoke("getGenericArticlesByManufacturer6Single", New Object() {in0})
            ' Item 0 is the deserialized return element. CType throws InvalidCastException if it
            ' holds some other type, while a missing or nil return passes through as Nothing.
            Return CType(results(0),GenericArticlesByManufacturer6Response)
        End Function
        
        Public Overloads Sub getGenericArticlesByManufacturer6SingleAsync(ByVal in0 As GenericArticlesByManufacturer6SingleRequest)
            ' Passing Nothing as the state means the Completed event reports UserState as Nothing,
            ' so a handler cannot tell such calls apart from other stateless ones.
            Me.getGenericArticlesByManufacturer6SingleAsync(in0, Nothing)
        End Sub
        
        Public Overloads Sub getGenericArticlesByManufacturer6SingleAsync(ByVal in0 As GenericArticlesByManufacturer6SingleRequest, ByVal userState As Object)
            ' The completion delegate is built on first use and kept in the field, so later calls
            ' reuse it rather than allocating a new one. It always points at the private handler
            ' below.
            If (Me.getGenericArticlesByManufacturer6SingleOperationCompleted Is Nothing) Then
                Me.getGenericArticlesByManufacturer6SingleOperationCompleted = AddressOf Me.OngetGenericArticlesByManufacturer6SingleOperationCompleted
            End If
            ' InvokeAsync returns at once. The framework later calls the delegate with an
            ' InvokeCompletedEventArgs, posted through the synchronization context captured at
            ' this call, so a UI caller gets the event on its own thread. userState comes back
            ' unchanged as UserState and is the token CancelAsync matches.
            Me.InvokeAsync("getGenericArticlesByManufacturer6Single", New Object() {in0}, Me.getGenericArticlesByManufacturer6SingleOperationCompleted, userState)
        End Sub
        
        Private Sub OngetGenericArticlesByManufacturer6SingleOperationCompleted(ByVal arg As Object)
            ' The CompletedEvent field is the backing delegate Visual Basic creates for the event.
            ' When no handler is attached, the result, including any error, is dropped without
            ' notice.
            If (Not (Me.getGenericArticlesByManufacturer6SingleCompletedEvent) Is Nothing) Then
                ' The cast holds because InvokeAsync always passes its callback an
                ' InvokeCompletedEventArgs.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied as they are. A handler must
                ' check Error and Cancelled before trusting Results, because a failed or cancelled
                ' call still raises this event.
                RaiseEvent getGenericArticlesByManufacturer6SingleCompleted(Me, New getGenericArticlesByManufacturer6SingleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Returns the same response type as the Single variant above, so code that handles
        ''' GenericArticlesByManufacturer6Response serves both. Only the request type and the
        ''' operation name differ.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getGenericArticlesByManufacturer6StringList(ByVal in0 As GenericArticlesByManufacturer6StringListRequest) As <System.Xml.Serialization.SoapElementAttribute("getGenericArticlesByManufacturer6StringListReturn")> GenericArticlesByManufacturer6Response
            ' Trace: for a StringList request r, Invoke sends r as the one part of the
            ' getGenericArticlesByManufacturer6StringList message and returns a one-element array
            ' whose item 0 is the response.
            Dim results() As Object = Me.Invoke("getGenericArticlesByManufacturer6StringList", New Object() {in0})
            Return CType(results(0),GenericArticlesByManufacturer6Response)
        End Function
        
        Public Overloads Sub getGenericArticlesByManufacturer6StringListAsync(ByVal in0 As GenericArticlesByManufacturer6StringListRequest)
            Me.getGenericArticlesByManufacturer6StringListAsync(in0, Nothing)
        End Sub
        
        Public Overloads Sub getGenericArticlesByManufacturer6StringListAsync(ByVal in0 As GenericArticlesByManufacturer6StringListRequest, ByVal userState As Object)
            ' This field is separate from the Single variant's, so completions of the two
            ' operations never reach each other's handler even though their response types match.
            If (Me.getGenericArticlesByManufacturer6StringListOperationCompleted Is Nothing) Then
                Me.getGenericArticlesByManufacturer6StringListOperationCompleted = AddressOf Me.OngetGenericArticlesByManufacturer6StringListOperationCompleted
            End If
            Me.InvokeAsync("getGenericArticlesByManufacturer6StringList", New Object() {in0}, Me.getGenericArticlesByManufacturer6StringListOperationCompleted, userState)
        End Sub
        
        Private Sub OngetGenericArticlesByManufacturer6StringListOperationCompleted(ByVal arg As Object)
            ' If the event has no subscribers at the moment the call completes, this operation's
            ' outcome is discarded.
            If (Not (Me.getGenericArticlesByManufacturer6StringListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getGenericArticlesByManufacturer6StringListCompleted(Me, New getGenericArticlesByManufacturer6StringListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getKeyValuesForTraderMode(ByVal in0 As KeyValuesForTraderModeRequest) As <System.Xml.Serialization.SoapElementAttribute("getKeyValuesForTraderModeReturn")> KeyValuesForTraderModeResponse
            ' The operation name here, the method name and the getKeyValuesForTraderModeReturn
            ' element on the return type must all stay in step, or serialization metadata is not
            ' found or the response is not read.
            Dim results() As Object = Me.Invoke("getKeyValuesForTraderMode", New Object() {in0})
            Return CType(results(0),KeyValuesForTraderModeResponse)
        End Function
        
        Public Overloads Sub getKeyValuesForTraderModeAsync(ByVal in0 As KeyValuesForTraderModeRequest)
            Me.getKeyValuesForTraderModeAsync(in0, Nothing)
        End Sub
        
        ''' <summary>
        ''' Worked example: getKeyValuesForTraderModeAsync(req, "a") calls InvokeAsync with state
        ''' "a". When the reply arrives, the handler below raises getKeyValuesForTraderModeCompleted
        ''' with UserState "a", letting the caller match the event to this request.
        ''' </summary>
        Public Overloads Sub getKeyValuesForTraderModeAsync(ByVal in0 As KeyValuesForTraderModeRequest, ByVal userState As Object)
            If (Me.getKeyValuesForTraderModeOperationCompleted Is Nothing) Then
                Me.getKeyValuesForTraderModeOperationCompleted = AddressOf Me.OngetKeyValuesForTraderModeOperationCompleted
            End If
            Me.InvokeAsync("getKeyValuesForTraderMode", New Object() {in0}, Me.getKeyValuesForTraderModeOperationCompleted, userState)
        End Sub
        
        Private Sub OngetKeyValuesForTraderModeOperationCompleted(ByVal arg As Object)
            ' The check reads the backing field at completion time, not at call time, so a handler
            ' added after the call but before the reply still receives it.
            If (Not (Me.getKeyValuesForTraderModeCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getKeyValuesForTraderModeCompleted(Me, New getKeyValuesForTraderModeCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getLanguages(ByVal in0 As LanguagesRequest) As <System.Xml.Serialization.SoapElementAttribute("getLanguagesReturn")> LanguagesResponse
            ' The response is read from the element named by the attribute on the return type,
            ' getLanguagesReturn, not from the method name, so renaming the method alone leaves
            ' deserialization unchanged.
            Dim results() As Object = Me.Invoke("getLanguages", New Object() {in0})
            Return CType(results(0),LanguagesResponse)
        End Function
        
        Public Overloads Sub getLanguagesAsync(ByVal in0 As LanguagesRequest)
            ' Same as the two-argument overload with no state. Concurrent stateless calls all end
            ' up in one getLanguagesCompleted handler, and only the response contents tell them
            ' apart.
            Me.getLanguagesAsync(in0, Nothing)
        End Sub
        
        Public Overloads Sub getLanguagesAsync(ByVal in0 As LanguagesRequest, ByVal userState As Object)
            If (Me.getLanguagesOperationCompleted Is Nothing) Then
                Me.getLanguagesOperationCompleted = AddressOf Me.OngetLanguagesOperationCompleted
            End If
            ' The delegate passed here is the cached field, which at this point is never Nothing
            ' because of the check just above.
            Me.InvokeAsync("getLanguages", New Object() {in0}, Me.getLanguagesOperationCompleted, userState)
        End Sub
        
        Private Sub OngetLanguagesOperationCompleted(ByVal arg As Object)
            If (Not (Me.getLanguagesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event is raised from the framework's completion path, so an exception thrown
                ' by a handler propagates there and not to the code that started the call.
                RaiseEvent getLanguagesCompleted(Me, New getLanguagesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getLinkedChildNodesAllLinkingTarget(ByVal in0 As LinkedChildNodesAllLinkingTargetRequest) As <System.Xml.Serialization.SoapElementAttribute("getLinkedChildNodesAllLinkingTargetReturn")> ChildNodesAllLinkingTarget2Response
            ' The request type is LinkedChildNodesAllLinkingTargetRequest, but the reply is cast
            ' to ChildNodesAllLinkingTarget2Response. The names do not pair up, so a change to
            ' either type must keep the cast here valid.
            Dim results() As Object = Me.Invoke("getLinkedChildNodesAllLinkingTarget", New Object() {in0})
            Return CType(results(0),ChildNodesAllLinkingTarget2Response)
        End Function
        
        Public Overloads Sub getLinkedChildNodesAllLinkingTargetAsync(ByVal in0 As LinkedChildNodesAllLinkingTargetRequest)
            Me.getLinkedChildNodesAllLinkingTargetAsync(in0, Nothing)
        End Sub
        
        Public Overloads Sub getLinkedChildNodesAllLinkingTargetAsync(ByVal in0 As LinkedChildNodesAllLinkingTargetRequest, ByVal userState As Object)
            If (Me.getLinkedChildNodesAllLinkingTargetOperationCompleted Is Nothing) Then
                ' The delegate is created lazily, as for the other operations, and bound to this
                ' operation's own handler.
                Me.getLinkedChildNodesAllLinkingTargetOperationCompleted = AddressOf Me.OngetLinkedChildNodesAllLinkingTargetOperationCompleted
            End If
            Me.InvokeAsync("getLinkedChildNodesAllLinkingTarget", New Object() {in0}, Me.getLinkedChildNodesAllLinkingTargetOperationCompleted, userState)
        End Sub
        
        Private Sub OngetLinkedChildNodesAllLinkingTargetOperationCompleted(ByVal arg As Object)
            If (Not (Me.getLinkedChildNodesAllLinkingTargetCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getLinkedChildNodesAllLinkingTargetCompleted(Me, New getLinkedChildNodesAllLinkingTargetCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getLinkedChildNodesAllLinkingTargetShortCut(ByVal in0 As LinkedChildNodesAllLinkingTargetShortCutRequest) As <System.Xml.Serialization.SoapElementAttribute("getLinkedChildNodesAllLinkingTargetShortCutReturn")> ChildNodesAllLinkingTargetShortCut2Response
            Dim results() As Object = Me.Invoke("getLinkedChildNodesAllLinkingTargetShortCut", New Object() {in0})
            Return CType(results(0),ChildNodesAllLinkingTargetShortCut2Response)
        End Function
        
        Public Overloads Sub getLinkedChildNodesAllLinkingTargetShortCutAsync(ByVal in0 As LinkedChildNodesAllLinkingTargetShortCutRequest)
            Me.getLinkedChildNodesAllLinkingTargetShortCutAsync(in0, Nothing)
        End Sub
        
        Public Overloads Sub getLinkedChildNodesAllLinkingTargetShortCutAsync(ByVal in0 As LinkedChildNodesAllLinkingTargetShortCutRequest, ByVal userState As Object)
            If (Me.getLinkedChildNodesAllLinkingTargetShortCutOperationCompleted Is Nothing) Then
                Me.getLinkedChildNodesAllLinkingTargetShortCutOperationCompleted = AddressOf Me.OngetLinkedChildNodesAllLinkingTargetShortCutOperationCompleted
            End If
            ' The operation name string here also keys the SOAP metadata lookup for the async
            ' path, so it must match the synchronous method name exactly.
            Me.InvokeAsync("getLinkedChildNodesAllLinkingTargetShortCut", New Object() {in0}, Me.getLinkedChildNodesAllLinkingTargetShortCutOperationCompleted, userState)
        End Sub
        
        Private Sub OngetLinkedChildNodesAllLinkingTargetShortCutOperationCompleted(ByVal arg As Object)
            If (Not (Me.getLinkedChildNodesAllLinkingTargetShortCutCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getLinkedChildNodesAllLinkingTargetShortCutCompleted(Me, New getLinkedChildNodesAllLinkingTargetShortCutCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getLinkedShortCuts(ByVal in0 As LinkedShortCutsRequest) As <System.Xml.Serialization.SoapElementAttribute("getLinkedShortCutsReturn")> ShortCuts2Response
            ' The reply is cast to ShortCuts2Response. A nil return gives Nothing, which callers
            ' must handle before reading members.
            Dim results() As Object = Me.Invoke("getLinkedShortCuts", New Object() {in0})
            Return CType(results(0),ShortCuts2Response)
        End Function
        
        Public Overloads Sub getLinkedShortCutsAsync(ByVal in0 As LinkedShortCutsRequest)
            Me.getLinkedShortCutsAsync(in0, Nothing)
        End Sub
        
        Public Overloads Sub getLinkedShortCutsAsync(ByVal in0 As LinkedShortCutsRequest, ByVal userState As Object)
            If (Me.getLinkedShortCutsOperationCompleted Is Nothing) Then
                Me.getLinkedShortCutsOperationCompleted = AddressOf Me.OngetLinkedShortCutsOperationCompleted
            End If
            ' The framework tracks pending calls by userState, so a distinct state object per call
            ' allows CancelAsync to target one getLinkedShortCuts request.
            Me.InvokeAsync("getLinkedShortCuts", New Object() {in0}, Me.getLinkedShortCutsOperationCompleted, userState)
        End Sub
        
        Private Sub OngetLinkedShortCutsOperationCompleted(ByVal arg As Object)
            If (Not (Me.getLinkedShortCutsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getLinkedShortCutsCompleted(Me, New getLinkedShortCutsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getManufacturerInfosById(ByVal in0 As ManufacturerInfosByIdRequest) As <System.Xml.Serialization.SoapElementAttribute("getManufacturerInfosByIdReturn")> ManufacturerInfosByIdResponse
            ' In the by-id lookup, any server-side fault comes back as an exception from Invoke
            ' rather than as an empty response.
            Dim results() As Object = Me.Invoke("getManufacturerInfosById", New Object() {in0})
            Return CType(results(0),ManufacturerInfosByIdResponse)
        End Function
        
        Public Overloads Sub getManufacturerInfosByIdAsync(ByVal in0 As ManufacturerInfosByIdRequest)
            Me.getManufacturerInfosByIdAsync(in0, Nothing)
        End Sub
        
        Public Overloads Sub getManufacturerInfosByIdAsync(ByVal in0 As ManufacturerInfosByIdRequest, ByVal userState As Object)
            If (Me.getManufacturerInfosByIdOperationCompleted Is Nothing) Then
                ' This field and the one for getManufacturerInfosById2 are separate, so the two
                ' by-id operations have independent completion paths.
                Me.getManufacturerInfosByIdOperationCompleted = AddressOf Me.OngetManufacturerInfosByIdOperationCompleted
            End If
            Me.InvokeAsync("getManufacturerInfosById", New Object() {in0}, Me.getManufacturerInfosByIdOperationCompleted, userState)
        End Sub
        
        Private Sub OngetManufacturerInfosByIdOperationCompleted(ByVal arg As Object)
            If (Not (Me.getManufacturerInfosByIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getManufacturerInfosByIdCompleted(Me, New getManufacturerInfosByIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getManufacturerInfosById2(ByVal in0 As ManufacturerInfosById2Request) As <System.Xml.Serialization.SoapElementAttribute("getManufacturerInfosById2Return")> ManufacturerInfosById2Response
            ' getManufacturerInfosById2 takes and returns its own 2-suffixed request and response
            ' types, so its results cannot be cast to the plain by-id response.
            Dim results() As Object = Me.Invoke("getManufacturerInfosById2", New Object() {in0})
            Return CType(results(0),ManufacturerInfosById2Response)
        End Function
        
        Public Overloads Sub getManufacturerInfosById2Async(ByVal in0 As ManufacturerInfosById2Request)
            Me.getManufacturerInfosById2Async(in0, Nothing)
        End Sub
        
        Public Overloads Sub getManufacturerInfosById2Async(ByVal in0 As ManufacturerInfosById2Request, ByVal userState As Object)
            If (Me.getManufacturerInfosById2OperationCompleted Is Nothing) Then
                Me.getManufacturerInfosById2OperationCompleted = AddressOf Me.OngetManufacturerInfosById2OperationCompleted
            End If
            ' The state object passed in reaches getManufacturerInfosById2Completed unchanged, so
            ' any caller-side context for the request can travel with it.
            Me.InvokeAsync("getManufacturerInfosById2", New Object() {in0}, Me.getManufacturerInfosById2OperationCompleted, userState)
        End Sub
        
        Private Sub OngetManufacturerInfosById2OperationCompleted(ByVal arg As Object)
            If (Not (Me.getManufacturerInfosById2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The Completed event here is the last step of the async path. Nothing else in
                ' this class observes the result, so error handling for this operation rests
                ' entirely with the subscriber.
                RaiseEvent getManufacturerInfosById2Completed(Me, New getManufacturerInfosById2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
