' Extends the SOAP client with calls to a remote catalog service, one operation per group of
' members, and every group follows the same pattern. A synchronous function serializes its single
' request object, sends it through the base protocol's Invoke, and casts the first returned
' element to the typed response. A pair of Async overloads starts the same call through
' InvokeAsync, with the shorter overload forwarding a Nothing user state. Each operation keeps its
' own lazily created callback delegate in a field. When the call ends, a private handler repacks
' the base completion arguments into an operation-specific event argument type and raises the
' matching Completed event, but only if a handler is attached.
Option Strict Off
Option Explicit On

Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace TecDocProxy
    
    Partial Public Class TecdocToCatService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Runs after an axle manufacturers call started through InvokeAsync finishes. Visual Basic
        ''' keeps each event's handlers in a hidden field named after the event plus "Event", and
        ''' that field is Nothing while no handler is attached, so the check skips building
        ''' arguments nobody would receive.
        ''' </summary>
        Private Sub OngetAxlesManufacturers2OperationCompleted(ByVal arg As Object)
            If (Not (Me.getAxlesManufacturers2CompletedEvent) Is Nothing) Then
                ' arg is typed Object because InvokeAsync takes a SendOrPostCallback, whose
                ' parameter is Object. The base protocol passes an InvokeCompletedEventArgs, so
                ' the cast holds for calls this class starts.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied across unchanged. A failed
                ' call still raises the event, with Error set, so handlers should test Error and
                ' Cancelled before they read the results.
                RaiseEvent getAxlesManufacturers2Completed(Me, New getAxlesManufacturers2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getBrandsForAssortment(ByVal in0 As BrandsForAssortmentRequest) As <System.Xml.Serialization.SoapElementAttribute("getBrandsForAssortmentReturn")> BrandsForAssortmentResponse
            ' Invoke looks up the client method by this string to find its SOAP metadata, so the
            ' string must stay equal to the Visual Basic method name that carries the
            ' SoapRpcMethod attribute. The request travels as the single parameter in0. A SOAP
            ' fault or a transport failure comes out of Invoke as an exception, not as a return
            ' value.
            Dim results() As Object = Me.Invoke("getBrandsForAssortment", New Object() {in0})
            ' With no ByRef parameters, the returned array holds only the return value, at index
            ' 0. If the response element is empty and deserializes to Nothing, CType passes
            ' Nothing through, so callers should expect a null response.
            Return CType(results(0),BrandsForAssortmentResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getBrandsForAssortmentAsync(ByVal in0 As BrandsForAssortmentRequest)
            ' With a Nothing user state, the completion event cannot tell this call apart from
            ' other pending getBrandsForAssortment calls on the same instance. Callers that
            ' overlap requests should use the overload that takes a state object.
            Me.getBrandsForAssortmentAsync(in0, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getBrandsForAssortmentAsync(ByVal in0 As BrandsForAssortmentRequest, ByVal userState As Object)
            ' The delegate is created on the first asynchronous call and reused by later calls.
            ' The field belongs to this operation only, so the handler it points to raises only
            ' this operation's event.
            If (Me.getBrandsForAssortmentOperationCompleted Is Nothing) Then
                Me.getBrandsForAssortmentOperationCompleted = AddressOf Me.OngetBrandsForAssortmentOperationCompleted
            End If
            ' InvokeAsync returns at once, and the callback runs after the response or an error
            ' arrives. userState reaches the event arguments unchanged, which lets a caller match
            ' each reply to its request.
            Me.InvokeAsync("getBrandsForAssortment", New Object() {in0}, Me.getBrandsForAssortmentOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Completion handler for brand assortment calls. It has the same guard and repacking as
        ''' the other handlers, so a change to one pattern should be made to every operation alike.
        ''' </summary>
        Private Sub OngetBrandsForAssortmentOperationCompleted(ByVal arg As Object)
            If (Not (Me.getBrandsForAssortmentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event argument type is specific to this operation, so its subscribers
                ' receive results built for getBrandsForAssortment and no other operation's.
                RaiseEvent getBrandsForAssortmentCompleted(Me, New getBrandsForAssortmentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getChildNodesAllLinkingTarget2(ByVal in0 As ChildNodesAllLinkingTarget2Request) As <System.Xml.Serialization.SoapElementAttribute("getChildNodesAllLinkingTarget2Return")> ChildNodesAllLinkingTarget2Response
            ' The operation name and the request type both end in 2, and both must match the
            ' service's contract. The response is cast at index 0, in the same way as the other
            ' synchronous calls.
            Dim results() As Object = Me.Invoke("getChildNodesAllLinkingTarget2", New Object() {in0})
            Return CType(results(0),ChildNodesAllLinkingTarget2Response)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getChildNodesAllLinkingTarget2Async(ByVal in0 As ChildNodesAllLinkingTarget2Request)
            ' Forwards with no user state. Completion is then reported only through
            ' getChildNodesAllLinkingTarget2Completed.
            Me.getChildNodesAllLinkingTarget2Async(in0, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getChildNodesAllLinkingTarget2Async(ByVal in0 As ChildNodesAllLinkingTarget2Request, ByVal userState As Object)
            ' The delegate is set once per instance. Later asynchronous calls on the same proxy
            ' share the same callback target.
            If (Me.getChildNodesAllLinkingTarget2OperationCompleted Is Nothing) Then
                Me.getChildNodesAllLinkingTarget2OperationCompleted = AddressOf Me.OngetChildNodesAllLinkingTarget2OperationCompleted
            End If
            ' The string passed here must equal the one used by the synchronous call, because both
            ' resolve the same SOAP method metadata.
            Me.InvokeAsync("getChildNodesAllLinkingTarget2", New Object() {in0}, Me.getChildNodesAllLinkingTarget2OperationCompleted, userState)
        End Sub
        
        Private Sub OngetChildNodesAllLinkingTarget2OperationCompleted(ByVal arg As Object)
            ' No subscribers means the finished call's results are discarded silently, including
            ' any error it carried.
            If (Not (Me.getChildNodesAllLinkingTarget2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getChildNodesAllLinkingTarget2Completed(Me, New getChildNodesAllLinkingTarget2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getChildNodesAllLinkingTargetShortCut2(ByVal in0 As ChildNodesAllLinkingTargetShortCut2Request) As <System.Xml.Serialization.SoapElementAttribute("getChildNodesAllLinkingTargetShortCut2Return")> ChildNodesAllLinkingTargetShortCut2Response
            ' The shortcut variant is a separate remote operation with its own request and
            ' response types. It is not an overload of getChildNodesAllLinkingTarget2, so the two
            ' cannot share request objects.
            Dim results() As Object = Me.Invoke("getChildNodesAllLinkingTargetShortCut2", New Object() {in0})
            Return CType(results(0),ChildNodesAllLinkingTargetShortCut2Response)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getChildNodesAllLinkingTargetShortCut2Async(ByVal in0 As ChildNodesAllLinkingTargetShortCut2Request)
            Me.getChildNodesAllLinkingTargetShortCut2Async(in0, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getChildNodesAllLinkingTargetShortCut2Async(ByVal in0 As ChildNodesAllLinkingTargetShortCut2Request, ByVal userState As Object)
            ' The callback is created lazily, so instances that never call this operation
            ' asynchronously never allocate it.
            If (Me.getChildNodesAllLinkingTargetShortCut2OperationCompleted Is Nothing) Then
                Me.getChildNodesAllLinkingTargetShortCut2OperationCompleted = AddressOf Me.OngetChildNodesAllLinkingTargetShortCut2OperationCompleted
            End If
            Me.InvokeAsync("getChildNodesAllLinkingTargetShortCut2", New Object() {in0}, Me.getChildNodesAllLinkingTargetShortCut2OperationCompleted, userState)
        End Sub
        
        Private Sub OngetChildNodesAllLinkingTargetShortCut2OperationCompleted(ByVal arg As Object)
            ' Same guard as the other completion handlers: the event arguments are built only when
            ' a handler is attached.
            If (Not (Me.getChildNodesAllLinkingTargetShortCut2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getChildNodesAllLinkingTargetShortCut2Completed(Me, New getChildNodesAllLinkingTargetShortCut2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getChildNodesPattern(ByVal in0 As ChildNodesPatternRequest) As <System.Xml.Serialization.SoapElementAttribute("getChildNodesPatternReturn")> ChildNodesPatternResponse
            ' A blocking call. It holds the calling thread until the service replies or the
            ' protocol's timeout ends the request with an exception.
            Dim results() As Object = Me.Invoke("getChildNodesPattern", New Object() {in0})
            Return CType(results(0),ChildNodesPatternResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getChildNodesPatternAsync(ByVal in0 As ChildNodesPatternRequest)
            Me.getChildNodesPatternAsync(in0, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getChildNodesPatternAsync(ByVal in0 As ChildNodesPatternRequest, ByVal userState As Object)
            ' Assigning the delegate is not synchronized. Two threads starting this call at once
            ' on a fresh instance may both create one, and either result points to the same
            ' handler.
            If (Me.getChildNodesPatternOperationCompleted Is Nothing) Then
                Me.getChildNodesPatternOperationCompleted = AddressOf Me.OngetChildNodesPatternOperationCompleted
            End If
            ' The request array has exactly one element, matching the single in0 parameter that
            ' the synchronous method declares.
            Me.InvokeAsync("getChildNodesPattern", New Object() {in0}, Me.getChildNodesPatternOperationCompleted, userState)
        End Sub
        
        Private Sub OngetChildNodesPatternOperationCompleted(ByVal arg As Object)
            ' Handlers attached after the call starts but before it completes still receive the
            ' event, because the check happens at completion time.
            If (Not (Me.getChildNodesPatternCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getChildNodesPatternCompleted(Me, New getChildNodesPatternCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getConstructionTypes(ByVal in0 As ConstructionTypesRequest) As <System.Xml.Serialization.SoapElementAttribute("getConstructionTypesReturn")> ConstructionTypesResponse
            ' Takes a ConstructionTypesRequest and returns the matching response type, cast from
            ' the first result element.
            Dim results() As Object = Me.Invoke("getConstructionTypes", New Object() {in0})
            Return CType(results(0),ConstructionTypesResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getConstructionTypesAsync(ByVal in0 As ConstructionTypesRequest)
            Me.getConstructionTypesAsync(in0, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getConstructionTypesAsync(ByVal in0 As ConstructionTypesRequest, ByVal userState As Object)
            ' Shares the lazy delegate pattern. Clearing the field would only cause it to be
            ' recreated on the next asynchronous call.
            If (Me.getConstructionTypesOperationCompleted Is Nothing) Then
                Me.getConstructionTypesOperationCompleted = AddressOf Me.OngetConstructionTypesOperationCompleted
            End If
            Me.InvokeAsync("getConstructionTypes", New Object() {in0}, Me.getConstructionTypesOperationCompleted, userState)
        End Sub
        
        Private Sub OngetConstructionTypesOperationCompleted(ByVal arg As Object)
            ' The event is raised through the context captured when the asynchronous call started.
            ' In a UI application, handlers can therefore run on the thread that made the call.
            If (Not (Me.getConstructionTypesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getConstructionTypesCompleted(Me, New getConstructionTypesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getCoordinatesByArticleDocument(ByVal in0 As CoordinatesByArticleDocumentRequest) As <System.Xml.Serialization.SoapElementAttribute("getCoordinatesByArticleDocumentReturn")> CoordinatesByArticleDocumentResponse
            ' The request object names an article document, and the typed response carries
            ' whatever the service returns for it. This proxy does not validate the request before
            ' sending it.
            Dim results() As Object = Me.Invoke("getCoordinatesByArticleDocument", New Object() {in0})
            Return CType(results(0),CoordinatesByArticleDocumentResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getCoordinatesByArticleDocumentAsync(ByVal in0 As CoordinatesByArticleDocumentRequest)
            Me.getCoordinatesByArticleDocumentAsync(in0, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getCoordinatesByArticleDocumentAsync(ByVal in0 As CoordinatesByArticleDocumentRequest, ByVal userState As Object)
            If (Me.getCoordinatesByArticleDocumentOperationCompleted Is Nothing) Then
                Me.getCoordinatesByArticleDocumentOperationCompleted = AddressOf Me.OngetCoordinatesByArticleDocumentOperationCompleted
            End If
            ' A cancelled or failed call still reaches
            ' OngetCoordinatesByArticleDocumentOperationCompleted, with Cancelled or Error set.
            Me.InvokeAsync("getCoordinatesByArticleDocument", New Object() {in0}, Me.getCoordinatesByArticleDocumentOperationCompleted, userState)
        End Sub
        
        Private Sub OngetCoordinatesByArticleDocumentOperationCompleted(ByVal arg As Object)
            If (Not (Me.getCoordinatesByArticleDocumentCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getCoordinatesByArticleDocumentCompleted(Me, New getCoordinatesByArticleDocumentCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getCountries(ByVal in0 As CountriesRequest) As <System.Xml.Serialization.SoapElementAttribute("getCountriesReturn")> CountriesResponse
            ' Country lookups follow the same single-parameter RPC shape. An invalid request is
            ' rejected by the service as a fault, which Invoke raises as an exception.
            Dim results() As Object = Me.Invoke("getCountries", New Object() {in0})
            Return CType(results(0),CountriesResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getCountriesAsync(ByVal in0 As CountriesRequest)
            Me.getCountriesAsync(in0, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getCountriesAsync(ByVal in0 As CountriesRequest, ByVal userState As Object)
            ' Each Async overload pair shares one delegate field, so both overloads route
            ' completion through OngetCountriesOperationCompleted.
            If (Me.getCountriesOperationCompleted Is Nothing) Then
                Me.getCountriesOperationCompleted = AddressOf Me.OngetCountriesOperationCompleted
            End If
            Me.InvokeAsync("getCountries", New Object() {in0}, Me.getCountriesOperationCompleted, userState)
        End Sub
        
        Private Sub OngetCountriesOperationCompleted(ByVal arg As Object)
            If (Not (Me.getCountriesCompletedEvent) Is Nothing) Then
                ' The cast assumes the base protocol's completion argument type. Invoking this
                ' handler directly with another object type would fail here.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getCountriesCompleted(Me, New getCountriesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getCountryGroups(ByVal in0 As CountryGroupsRequest) As <System.Xml.Serialization.SoapElementAttribute("getCountryGroupsReturn")> CountryGroupsResponse
            ' Country groups come from their own operation, separate from getCountries. The
            ' results are cast to CountryGroupsResponse.
            Dim results() As Object = Me.Invoke("getCountryGroups", New Object() {in0})
            Return CType(results(0),CountryGroupsResponse)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getCountryGroupsAsync(ByVal in0 As CountryGroupsRequest)
            Me.getCountryGroupsAsync(in0, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getCountryGroupsAsync(ByVal in0 As CountryGroupsRequest, ByVal userState As Object)
            If (Me.getCountryGroupsOperationCompleted Is Nothing) Then
                Me.getCountryGroupsOperationCompleted = AddressOf Me.OngetCountryGroupsOperationCompleted
            End If
            ' userState may be any object, including Nothing, and is returned untouched in the
            ' event arguments.
            Me.InvokeAsync("getCountryGroups", New Object() {in0}, Me.getCountryGroupsOperationCompleted, userState)
        End Sub
        
        Private Sub OngetCountryGroupsOperationCompleted(ByVal arg As Object)
            If (Not (Me.getCountryGroupsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getCountryGroupsCompleted(Me, New getCountryGroupsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getCriteria2(ByVal in0 As CriteriaRequest) As <System.Xml.Serialization.SoapElementAttribute("getCriteria2Return")> Criteria2Response
            ' The request type is CriteriaRequest, without the 2 that ends the operation and
            ' response names. Renaming one of these types does not rename the others, and each
            ' must still match the service's contract.
            Dim results() As Object = Me.Invoke("getCriteria2", New Object() {in0})
            Return CType(results(0),Criteria2Response)
        End Function
        
        '''<remarks/>
        Public Overloads Sub getCriteria2Async(ByVal in0 As CriteriaRequest)
            ' Convenience overload. It is equivalent to calling the two-argument form with a
            ' Nothing state.
            Me.getCriteria2Async(in0, Nothing)
        End Sub
        
        '''<remarks/>
        Public Overloads Sub getCriteria2Async(ByVal in0 As CriteriaRequest, ByVal userState As Object)
            If (Me.getCriteria2OperationCompleted Is Nothing) Then
                Me.getCriteria2OperationCompleted = AddressOf Me.OngetCriteria2OperationCompleted
            End If
            ' Starts the getCriteria2 call in the background. Its result arrives through
            ' getCriteria2Completed, never as a return value.
            Me.InvokeAsync("getCriteria2", New Object() {in0}, Me.getCriteria2OperationCompleted, userState)
        End Sub
        
        Private Sub OngetCriteria2OperationCompleted(ByVal arg As Object)
            ' Handlers removed before the call completes do not receive the event, because the
            ' check reads the handler field at completion time.
            If (Not (Me.getCriteria2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getCriteria2Completed(Me, New getCriteria2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        '''<remarks/>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getCriteriaAttributesByCriteriaArticles(ByVal in0 As CriteriaAttributesByCriteriaArticlesRequest) As <System.Xml.Serialization.SoapElementAttribute("getCriteriaAttributesByCriteriaArticlesReturn")> CriteriaAttributesByCriteriaArticlesResponse
            ' Only a synchronous form of this operation appears here. It blocks until the reply
            ' arrives, and a fault surfaces as an exception from Invoke.
            Dim results() As Object = Me.Invoke("getCriteriaAttributesByCriteriaArticles", New Object() {in0})
            ' The first result element is cast to CriteriaAttributesByCriteriaArticlesResponse. An
            ' empty response deserializes to Nothing and comes back to the caller as Nothing.
            Return CType(results(0),CriteriaAttributesByCriteriaArticlesResponse)
        End Function
        
    End Class
    
End Namespace
