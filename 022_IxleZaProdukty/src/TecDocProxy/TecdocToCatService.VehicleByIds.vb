' Exposes several operations of the TecdocToCat SOAP RPC web service as typed methods on a
' SoapHttpClientProtocol-based client. Most operations here come as three parts. A blocking
' function sends one request object through Invoke and casts the first returned value. Two Async
' subs send the same request through InvokeAsync. A private completion handler wraps the
' framework's InvokeCompletedEventArgs in an operation-specific args object and raises the
' matching Completed event. The completion delegates live in per-operation fields that are filled
' on the first asynchronous call and reused afterwards.
Namespace TecDocProxy
    
    Partial Public Class TecdocToCatService
        Inherits Global.System.Web.Services.Protocols.SoapHttpClientProtocol
        
        '''<remarks/>
        Public Overloads Sub getMotorsByCarTypeManuIdTermAsync(ByVal in0 As MotorsByCarTypeManuIdTermRequest, ByVal userState As Object)
            ' The callback delegate is created only on the first asynchronous call and then cached
            ' in this field. Later calls reuse that same delegate instead of allocating a new one
            ' each time.
            If (Me.getMotorsByCarTypeManuIdTermOperationCompleted Is Nothing) Then
                Me.getMotorsByCarTypeManuIdTermOperationCompleted = AddressOf Me.OngetMotorsByCarTypeManuIdTermOperationCompleted
            End If
            ' InvokeAsync finds the SOAP metadata by this method name, so the string must match a
            ' method of this class that carries the SoapRpcMethod attribute. The request object
            ' becomes the only parameter, in0. userState is handed back unchanged in the completed
            ' event args, and it can be passed to CancelAsync to cancel this particular call.
            Me.InvokeAsync("getMotorsByCarTypeManuIdTerm", New Object() {in0}, Me.getMotorsByCarTypeManuIdTermOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the asynchronous call has finished, whether it succeeded, failed or was
        ''' cancelled.
        ''' </summary>
        Private Sub OngetMotorsByCarTypeManuIdTermOperationCompleted(ByVal arg As Object)
            ' The event's backing field is Nothing while nobody has subscribed. In that case the
            ' result, any error and the cancellation flag are dropped without notice, so handlers
            ' must be attached before the Async method is called.
            If (Not (Me.getMotorsByCarTypeManuIdTermCompletedEvent) Is Nothing) Then
                ' The framework hands this callback an InvokeCompletedEventArgs as a plain Object,
                ' so the cast is needed to reach Results, Error, Cancelled and UserState.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results is passed on as the raw object array next to Error and Cancelled, so a
                ' subscriber should look at those two flags before it uses the result.
                RaiseEvent getMotorsByCarTypeManuIdTermCompleted(Me, New getMotorsByCarTypeManuIdTermCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <Global.System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getMotorsByCarTypeManuIdTerm2(ByVal in0 As MotorsByCarTypeManuIdTerm2Request) As <Global.System.Xml.Serialization.SoapElementAttribute("getMotorsByCarTypeManuIdTerm2Return")> MotorsByCarTypeManuIdTerm2Response
            ' Blocks the calling thread until the reply arrives. A SOAP fault or transport failure
            ' surfaces as an exception from Invoke, so the cast below runs only after a successful
            ' reply.
            Dim results() As Object = Me.Invoke("getMotorsByCarTypeManuIdTerm2", New Object() {in0})
            ' results holds the return value first, followed by any out parameters. With no out
            ' parameters declared, index 0 is the getMotorsByCarTypeManuIdTerm2Return element
            ' deserialized as the response type, and a nil element comes through as Nothing.
            Return CType(results(0),MotorsByCarTypeManuIdTerm2Response)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getMotorsByCarTypeManuIdTerm2Async(ByVal in0 As MotorsByCarTypeManuIdTerm2Request)
            ' Passing Nothing as userState means that, on completion, this call cannot be told
            ' apart from other calls by its state, and it cannot be singled out for CancelAsync.
            Me.getMotorsByCarTypeManuIdTerm2Async(in0, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getMotorsByCarTypeManuIdTerm2Async(ByVal in0 As MotorsByCarTypeManuIdTerm2Request, ByVal userState As Object)
            ' Same lazy set-up as the other operations. This field is tied only to the
            ' getMotorsByCarTypeManuIdTerm2 handler, so the completions of different operations
            ' never cross.
            If (Me.getMotorsByCarTypeManuIdTerm2OperationCompleted Is Nothing) Then
                Me.getMotorsByCarTypeManuIdTerm2OperationCompleted = AddressOf Me.OngetMotorsByCarTypeManuIdTerm2OperationCompleted
            End If
            ' The name string here must match the synchronous function above, because the
            ' asynchronous path reuses that function's serialization metadata.
            Me.InvokeAsync("getMotorsByCarTypeManuIdTerm2", New Object() {in0}, Me.getMotorsByCarTypeManuIdTerm2OperationCompleted, userState)
        End Sub
        
        Private Sub OngetMotorsByCarTypeManuIdTerm2OperationCompleted(ByVal arg As Object)
            ' The Completed event is raised through the synchronization context captured when
            ' InvokeAsync was called. A caller on a UI thread therefore receives it back on that
            ' thread, not on a worker thread.
            If (Not (Me.getMotorsByCarTypeManuIdTerm2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getMotorsByCarTypeManuIdTerm2Completed(Me, New getMotorsByCarTypeManuIdTerm2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <Global.System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getPegasusVersionInfo(ByVal in0 As VersionInfoRequest) As <Global.System.Xml.Serialization.SoapElementAttribute("getPegasusVersionInfoReturn")> VersionInfoResponse
            ' The attribute on this function sends an empty SOAPAction header and wraps the
            ' request and response in elements of the TecdocToCat namespace. Invoke serializes in0
            ' in RPC style under those rules.
            Dim results() As Object = Me.Invoke("getPegasusVersionInfo", New Object() {in0})
            ' If the reply holds a different type than VersionInfoResponse, CType throws an
            ' InvalidCastException here rather than returning Nothing.
            Return CType(results(0),VersionInfoResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getPegasusVersionInfoAsync(ByVal in0 As VersionInfoRequest)
            ' Thin overload: it forwards to the two-argument form, so all asynchronous set-up
            ' lives in one place.
            Me.getPegasusVersionInfoAsync(in0, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getPegasusVersionInfoAsync(ByVal in0 As VersionInfoRequest, ByVal userState As Object)
            If (Me.getPegasusVersionInfoOperationCompleted Is Nothing) Then
                Me.getPegasusVersionInfoOperationCompleted = AddressOf Me.OngetPegasusVersionInfoOperationCompleted
            End If
            ' Returns at once, and the outcome is reported only through
            ' getPegasusVersionInfoCompleted, never as a return value or an exception from this
            ' sub.
            Me.InvokeAsync("getPegasusVersionInfo", New Object() {in0}, Me.getPegasusVersionInfoOperationCompleted, userState)
        End Sub
        
        Private Sub OngetPegasusVersionInfoOperationCompleted(ByVal arg As Object)
            If (Not (Me.getPegasusVersionInfoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getPegasusVersionInfoCompleted(Me, New getPegasusVersionInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <Global.System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getRequiredAttributes(ByVal in0 As RequiredAttributesRequest) As <Global.System.Xml.Serialization.SoapElementAttribute("getRequiredAttributesReturn")> RequiredAttributesResponse
            ' Each synchronous call makes its own HTTP exchange, using the Url and Timeout set on
            ' this client at the moment of the call.
            Dim results() As Object = Me.Invoke("getRequiredAttributes", New Object() {in0})
            Return CType(results(0),RequiredAttributesResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getRequiredAttributesAsync(ByVal in0 As RequiredAttributesRequest)
            Me.getRequiredAttributesAsync(in0, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getRequiredAttributesAsync(ByVal in0 As RequiredAttributesRequest, ByVal userState As Object)
            ' The check and the assignment are not locked. If two threads start their first call
            ' together, both may build a delegate, and either one does the same work.
            If (Me.getRequiredAttributesOperationCompleted Is Nothing) Then
                Me.getRequiredAttributesOperationCompleted = AddressOf Me.OngetRequiredAttributesOperationCompleted
            End If
            Me.InvokeAsync("getRequiredAttributes", New Object() {in0}, Me.getRequiredAttributesOperationCompleted, userState)
        End Sub
        
        Private Sub OngetRequiredAttributesOperationCompleted(ByVal arg As Object)
            ' Reads the compiler-generated backing field of the getRequiredAttributesCompleted
            ' event. That field exists only because the event is declared without custom
            ' accessors.
            If (Not (Me.getRequiredAttributesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getRequiredAttributesCompleted(Me, New getRequiredAttributesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <Global.System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getShortCuts2(ByVal in0 As ShortCuts2Request) As <Global.System.Xml.Serialization.SoapElementAttribute("getShortCuts2Return")> ShortCuts2Response
            ' The return value is matched by the element name getShortCuts2Return given in
            ' SoapElementAttribute, so the service must send the value under exactly that name.
            Dim results() As Object = Me.Invoke("getShortCuts2", New Object() {in0})
            Return CType(results(0),ShortCuts2Response)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getShortCuts2Async(ByVal in0 As ShortCuts2Request)
            Me.getShortCuts2Async(in0, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getShortCuts2Async(ByVal in0 As ShortCuts2Request, ByVal userState As Object)
            ' The delegate field for getShortCuts2 is separate from those of the other operations,
            ' so clearing or replacing it affects only this operation's completions.
            If (Me.getShortCuts2OperationCompleted Is Nothing) Then
                Me.getShortCuts2OperationCompleted = AddressOf Me.OngetShortCuts2OperationCompleted
            End If
            Me.InvokeAsync("getShortCuts2", New Object() {in0}, Me.getShortCuts2OperationCompleted, userState)
        End Sub
        
        Private Sub OngetShortCuts2OperationCompleted(ByVal arg As Object)
            If (Not (Me.getShortCuts2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' A new event args object is built for each completion, so subscribers may keep it
                ' without it being overwritten by later calls.
                RaiseEvent getShortCuts2Completed(Me, New getShortCuts2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <Global.System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getThumbnailByArticleId(ByVal in0 As ThumbnailByArticleIdRequest) As <Global.System.Xml.Serialization.SoapElementAttribute("getThumbnailByArticleIdReturn")> ThumbnailByArticleIdResponse
            ' A single request object travels as in0. Any filtering is carried by the fields of
            ' ThumbnailByArticleIdRequest, not by extra method parameters.
            Dim results() As Object = Me.Invoke("getThumbnailByArticleId", New Object() {in0})
            Return CType(results(0),ThumbnailByArticleIdResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getThumbnailByArticleIdAsync(ByVal in0 As ThumbnailByArticleIdRequest)
            Me.getThumbnailByArticleIdAsync(in0, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getThumbnailByArticleIdAsync(ByVal in0 As ThumbnailByArticleIdRequest, ByVal userState As Object)
            If (Me.getThumbnailByArticleIdOperationCompleted Is Nothing) Then
                Me.getThumbnailByArticleIdOperationCompleted = AddressOf Me.OngetThumbnailByArticleIdOperationCompleted
            End If
            ' Several getThumbnailByArticleId calls may be in flight at once. A distinct userState
            ' for each lets the completed handler tell which request a result belongs to.
            Me.InvokeAsync("getThumbnailByArticleId", New Object() {in0}, Me.getThumbnailByArticleIdOperationCompleted, userState)
        End Sub
        
        Private Sub OngetThumbnailByArticleIdOperationCompleted(ByVal arg As Object)
            If (Not (Me.getThumbnailByArticleIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getThumbnailByArticleIdCompleted(Me, New getThumbnailByArticleIdCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <Global.System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getVehicleByIds(ByVal in0 As VehicleByIdsRequest) As <Global.System.Xml.Serialization.SoapElementAttribute("getVehicleByIdsReturn")> VehicleByIdsResponse
            ' Works like the other synchronous wrappers: one request in, and index 0 of the
            ' results cast to VehicleByIdsResponse.
            Dim results() As Object = Me.Invoke("getVehicleByIds", New Object() {in0})
            Return CType(results(0),VehicleByIdsResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getVehicleByIdsAsync(ByVal in0 As VehicleByIdsRequest)
            Me.getVehicleByIdsAsync(in0, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getVehicleByIdsAsync(ByVal in0 As VehicleByIdsRequest, ByVal userState As Object)
            If (Me.getVehicleByIdsOperationCompleted Is Nothing) Then
                Me.getVehicleByIdsOperationCompleted = AddressOf Me.OngetVehicleByIdsOperationCompleted
            End If
            ' The operation name is the same as the synchronous getVehicleByIds, so renaming that
            ' function without changing this string breaks the metadata lookup.
            Me.InvokeAsync("getVehicleByIds", New Object() {in0}, Me.getVehicleByIdsOperationCompleted, userState)
        End Sub
        
        Private Sub OngetVehicleByIdsOperationCompleted(ByVal arg As Object)
            If (Not (Me.getVehicleByIdsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' UserState is copied through so that the subscriber gets back the object that was
                ' passed to getVehicleByIdsAsync.
                RaiseEvent getVehicleByIdsCompleted(Me, New getVehicleByIdsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <Global.System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getVehicleByIds2(ByVal in0 As VehicleByIds2Request) As <Global.System.Xml.Serialization.SoapElementAttribute("getVehicleByIds2Return")> VehicleByIds2Response
            ' getVehicleByIds2 has its own request and response types, and the wire element names
            ' come from the method name, so it is a separate service operation from
            ' getVehicleByIds.
            Dim results() As Object = Me.Invoke("getVehicleByIds2", New Object() {in0})
            Return CType(results(0),VehicleByIds2Response)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getVehicleByIds2Async(ByVal in0 As VehicleByIds2Request)
            Me.getVehicleByIds2Async(in0, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getVehicleByIds2Async(ByVal in0 As VehicleByIds2Request, ByVal userState As Object)
            If (Me.getVehicleByIds2OperationCompleted Is Nothing) Then
                Me.getVehicleByIds2OperationCompleted = AddressOf Me.OngetVehicleByIds2OperationCompleted
            End If
            Me.InvokeAsync("getVehicleByIds2", New Object() {in0}, Me.getVehicleByIds2OperationCompleted, userState)
        End Sub
        
        Private Sub OngetVehicleByIds2OperationCompleted(ByVal arg As Object)
            If (Not (Me.getVehicleByIds2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getVehicleByIds2Completed(Me, New getVehicleByIds2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <Global.System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getVehicleByIds2Single(ByVal in0 As VehicleByIds2SingleRequest) As <Global.System.Xml.Serialization.SoapElementAttribute("getVehicleByIds2SingleReturn")> VehicleByIds2Response
            ' Uses its own request type but returns the same VehicleByIds2Response type as
            ' getVehicleByIds2, so callers can handle the replies of both operations with one code
            ' path.
            Dim results() As Object = Me.Invoke("getVehicleByIds2Single", New Object() {in0})
            Return CType(results(0),VehicleByIds2Response)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getVehicleByIds2SingleAsync(ByVal in0 As VehicleByIds2SingleRequest)
            Me.getVehicleByIds2SingleAsync(in0, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getVehicleByIds2SingleAsync(ByVal in0 As VehicleByIds2SingleRequest, ByVal userState As Object)
            If (Me.getVehicleByIds2SingleOperationCompleted Is Nothing) Then
                Me.getVehicleByIds2SingleOperationCompleted = AddressOf Me.OngetVehicleByIds2SingleOperationCompleted
            End If
            ' The Single operation keeps its own completion delegate and event, even though its
            ' reply type is shared with getVehicleByIds2.
            Me.InvokeAsync("getVehicleByIds2Single", New Object() {in0}, Me.getVehicleByIds2SingleOperationCompleted, userState)
        End Sub
        
        Private Sub OngetVehicleByIds2SingleOperationCompleted(ByVal arg As Object)
            If (Not (Me.getVehicleByIds2SingleCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Raises getVehicleByIds2SingleCompleted with its own args class, so subscribers
                ' to getVehicleByIds2Completed are not notified for this operation.
                RaiseEvent getVehicleByIds2SingleCompleted(Me, New getVehicleByIds2SingleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <Global.System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getVehicleByIds2StringList(ByVal in0 As VehicleByIds2StringListRequest) As <Global.System.Xml.Serialization.SoapElementAttribute("getVehicleByIds2StringListReturn")> VehicleByIds2Response
            ' Takes VehicleByIds2StringListRequest and also yields VehicleByIds2Response, the
            ' third operation here with that return type.
            Dim results() As Object = Me.Invoke("getVehicleByIds2StringList", New Object() {in0})
            Return CType(results(0),VehicleByIds2Response)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getVehicleByIds2StringListAsync(ByVal in0 As VehicleByIds2StringListRequest)
            Me.getVehicleByIds2StringListAsync(in0, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getVehicleByIds2StringListAsync(ByVal in0 As VehicleByIds2StringListRequest, ByVal userState As Object)
            If (Me.getVehicleByIds2StringListOperationCompleted Is Nothing) Then
                Me.getVehicleByIds2StringListOperationCompleted = AddressOf Me.OngetVehicleByIds2StringListOperationCompleted
            End If
            ' Sent under the name getVehicleByIds2StringList, so the service sees a different
            ' operation from getVehicleByIds2 even though the reply type is shared.
            Me.InvokeAsync("getVehicleByIds2StringList", New Object() {in0}, Me.getVehicleByIds2StringListOperationCompleted, userState)
        End Sub
        
        Private Sub OngetVehicleByIds2StringListOperationCompleted(ByVal arg As Object)
            ' As in the other handlers, a completion with no subscribers is discarded, including
            ' any error the service returned.
            If (Not (Me.getVehicleByIds2StringListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getVehicleByIds2StringListCompleted(Me, New getVehicleByIds2StringListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
