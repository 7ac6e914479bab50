' Wraps operations of a remote SOAP catalogue service as RPC-style calls, each offered as a
' blocking method and as an event-based asynchronous method. A blocking method hands its single
' request object to the inherited Invoke, which serializes it, waits for the reply and returns the
' decoded values in an array; element zero is cast to that operation's response type. An
' asynchronous method lazily stores a completion callback in a per-operation field and starts the
' call through InvokeAsync. When the call ends, that callback repackages the base class's result
' into a typed event-argument object and raises the matching Completed event. The two-argument
' async overloads pass a caller-chosen userState through to that event; the one-argument overloads
' pass Nothing.
Imports System
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace TecDocProxy
    
    Partial Public Class TecdocToCatService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Starts the call without blocking and returns at once; the outcome, including any fault
        ''' or cancellation, arrives only through the getDirectArticlesByIds2StringListCompleted
        ''' event, so a handler must be attached first or the result is lost.
        ''' </summary>
        Public Overloads Sub getDirectArticlesByIds2StringListAsync(ByVal in0 As DirectArticlesByIdsStringListRequest, ByVal userState As Object)
            ' The callback delegate is created only on the first async call and then reused for
            ' later calls on this instance, so each call does not allocate a new delegate.
            If (Me.getDirectArticlesByIds2StringListOperationCompleted Is Nothing) Then
                Me.getDirectArticlesByIds2StringListOperationCompleted = AddressOf Me.OngetDirectArticlesByIds2StringListOperationCompleted
            End If
            ' The operation name must match the one the server expects. The request travels as the
            ' only element of the parameter array. userState comes back unchanged in the completed
            ' event, which lets a caller who starts several calls tell their completions apart.
            Me.InvokeAsync("getDirectArticlesByIds2StringList", New Object() {in0}, Me.getDirectArticlesByIds2StringListOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when InvokeAsync finishes and receives the base class's completion data typed as
        ''' Object. It is the only place where that data is turned into this operation's typed event
        ''' arguments.
        ''' </summary>
        Private Sub OngetDirectArticlesByIds2StringListOperationCompleted(ByVal arg As Object)
            ' In Visual Basic, the hidden backing field of an event is Nothing when no handler is
            ' attached. The result is then dropped silently, and so is any error the call
            ' produced.
            If (Not (Me.getDirectArticlesByIds2StringListCompletedEvent) Is Nothing) Then
                ' The cast does not check the type first. It relies on InvokeAsync always passing
                ' an InvokeCompletedEventArgs to the callback it was given.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are copied field for field. The typed
                ' args class is expected to read its response from Results, and with the standard
                ' AsyncCompletedEventArgs pattern, reading it throws when Error is set or
                ' Cancelled is true.
                RaiseEvent getDirectArticlesByIds2StringListCompleted(Me, New getDirectArticlesByIds2StringListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Marks the method as an RPC-encoded SOAP operation with an empty SOAPAction and the
        ''' service's request and response namespaces. The SoapElement attribute on the return type
        ''' names the reply element that holds the return value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getEngineIdsByTecDocEngineNo(ByVal in0 As EngineIdsByTecDocEngineNoRequest) As <System.Xml.Serialization.SoapElementAttribute("getEngineIdsByTecDocEngineNoReturn")> EngineIdsByTecDocEngineNoResponse
            ' Invoke blocks the calling thread until the reply arrives. A SOAP fault or a
            ' transport failure surfaces here as an exception and no value is returned.
            Dim results() As Object = Me.Invoke("getEngineIdsByTecDocEngineNo", New Object() {in0})
            ' Only the first result element is read, because the operation declares a single
            ' return value. If the reply decodes to another type, the cast throws
            ' InvalidCastException.
            Return CType(results(0),EngineIdsByTecDocEngineNoResponse)
        End Function
        
        ''' <summary>
        ''' Convenience overload that supplies Nothing as userState. Completions of calls started
        ''' this way cannot be told apart by their state object.
        ''' </summary>
        Public Overloads Sub getEngineIdsByTecDocEngineNoAsync(ByVal in0 As EngineIdsByTecDocEngineNoRequest)
            Me.getEngineIdsByTecDocEngineNoAsync(in0, Nothing)
        End Sub
        
        ''' <summary>
        ''' Follows the same lazy-callback and InvokeAsync pattern as the other async methods, using
        ''' its own callback field so completions of different operations never share a handler.
        ''' </summary>
        Public Overloads Sub getEngineIdsByTecDocEngineNoAsync(ByVal in0 As EngineIdsByTecDocEngineNoRequest, ByVal userState As Object)
            If (Me.getEngineIdsByTecDocEngineNoOperationCompleted Is Nothing) Then
                Me.getEngineIdsByTecDocEngineNoOperationCompleted = AddressOf Me.OngetEngineIdsByTecDocEngineNoOperationCompleted
            End If
            Me.InvokeAsync("getEngineIdsByTecDocEngineNo", New Object() {in0}, Me.getEngineIdsByTecDocEngineNoOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the base class completion into getEngineIdsByTecDocEngineNoCompletedEventArgs
        ''' and raises the event only when a subscriber exists; otherwise the reply is discarded.
        ''' </summary>
        Private Sub OngetEngineIdsByTecDocEngineNoOperationCompleted(ByVal arg As Object)
            If (Not (Me.getEngineIdsByTecDocEngineNoCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getEngineIdsByTecDocEngineNoCompleted(Me, New getEngineIdsByTecDocEngineNoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The same RPC attribute pattern as the other operations. Only the operation name and the
        ''' return element name differ.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getFuelTypes(ByVal in0 As FuelTypesRequest) As <System.Xml.Serialization.SoapElementAttribute("getFuelTypesReturn")> FuelTypesResponse
            Dim results() As Object = Me.Invoke("getFuelTypes", New Object() {in0})
            Return CType(results(0),FuelTypesResponse)
        End Function
        
        ''' <summary>
        ''' Forwards to the two-argument overload with Nothing as userState, so this entry point and
        ''' that one share a single path.
        ''' </summary>
        Public Overloads Sub getFuelTypesAsync(ByVal in0 As FuelTypesRequest)
            Me.getFuelTypesAsync(in0, Nothing)
        End Sub
        
        ''' <summary>
        ''' The callback field is checked for Nothing before assignment, so the delegate is built
        ''' once per proxy instance however often this method runs.
        ''' </summary>
        Public Overloads Sub getFuelTypesAsync(ByVal in0 As FuelTypesRequest, ByVal userState As Object)
            If (Me.getFuelTypesOperationCompleted Is Nothing) Then
                Me.getFuelTypesOperationCompleted = AddressOf Me.OngetFuelTypesOperationCompleted
            End If
            Me.InvokeAsync("getFuelTypes", New Object() {in0}, Me.getFuelTypesOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises getFuelTypesCompleted with the typed wrapper when someone listens. An error on
        ''' the call is reported only through the event's Error property, never thrown from here.
        ''' </summary>
        Private Sub OngetFuelTypesOperationCompleted(ByVal arg As Object)
            If (Not (Me.getFuelTypesCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getFuelTypesCompleted(Me, New getFuelTypesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The base form of the manufacturer generic-articles query. Its response type,
        ''' GenericArticlesByManufacturer4Response, is shared with the Single and StringList
        ''' variants below.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getGenericArticlesByManufacturer4(ByVal in0 As GenericArticlesByManufacturer4Request) As <System.Xml.Serialization.SoapElementAttribute("getGenericArticlesByManufacturer4Return")> GenericArticlesByManufacturer4Response
            ' The request object is passed as-is; any defaulting or validation of its fields takes
            ' place in the request type or on the server, not in this proxy.
            Dim results() As Object = Me.Invoke("getGenericArticlesByManufacturer4", New Object() {in0})
            Return CType(results(0),GenericArticlesByManufacturer4Response)
        End Function
        
        Public Overloads Sub getGenericArticlesByManufacturer4Async(ByVal in0 As GenericArticlesByManufacturer4Request)
            Me.getGenericArticlesByManufacturer4Async(in0, Nothing)
        End Sub
        
        ''' <summary>
        ''' Each variant (plain, Single, StringList) keeps its own OperationCompleted field and
        ''' event, so a handler on one variant does not receive completions of the others even
        ''' though the response type is the same.
        ''' </summary>
        Public Overloads Sub getGenericArticlesByManufacturer4Async(ByVal in0 As GenericArticlesByManufacturer4Request, ByVal userState As Object)
            If (Me.getGenericArticlesByManufacturer4OperationCompleted Is Nothing) Then
                Me.getGenericArticlesByManufacturer4OperationCompleted = AddressOf Me.OngetGenericArticlesByManufacturer4OperationCompleted
            End If
            Me.InvokeAsync("getGenericArticlesByManufacturer4", New Object() {in0}, Me.getGenericArticlesByManufacturer4OperationCompleted, userState)
        End Sub
        
        Private Sub OngetGenericArticlesByManufacturer4OperationCompleted(ByVal arg As Object)
            If (Not (Me.getGenericArticlesByManufacturer4CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getGenericArticlesByManufacturer4Completed(Me, New getGenericArticlesByManufacturer4CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes a different request type from getGenericArticlesByManufacturer4 but decodes into
        ''' the same response type, under the return element name
        ''' getGenericArticlesByManufacturer4SingleReturn.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getGenericArticlesByManufacturer4Single(ByVal in0 As GenericArticlesByManufacturer4SingleRequest) As <System.Xml.Serialization.SoapElementAttribute("getGenericArticlesByManufacturer4SingleReturn")> GenericArticlesByManufacturer4Response
            ' The operation name passed to Invoke chooses the server method. It must stay in step
            ' with the method attributes, or the reply element will not match the declared return
            ' name.
            Dim results() As Object = Me.Invoke("getGenericArticlesByManufacturer4Single", New Object() {in0})
            Return CType(results(0),GenericArticlesByManufacturer4Response)
        End Function
        
        Public Overloads Sub getGenericArticlesByManufacturer4SingleAsync(ByVal in0 As GenericArticlesByManufacturer4SingleRequest)
            Me.getGenericArticlesByManufacturer4SingleAsync(in0, Nothing)
        End Sub
        
        Public Overloads Sub getGenericArticlesByManufacturer4SingleAsync(ByVal in0 As GenericArticlesByManufacturer4SingleRequest, ByVal userState As Object)
            If (Me.getGenericArticlesByManufacturer4SingleOperationCompleted Is Nothing) Then
                Me.getGenericArticlesByManufacturer4SingleOperationCompleted = AddressOf Me.OngetGenericArticlesByManufacturer4SingleOperationCompleted
            End If
            Me.InvokeAsync("getGenericArticlesByManufacturer4Single", New Object() {in0}, Me.getGenericArticlesByManufacturer4SingleOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises the Single variant's own completed event; nothing from the plain manufacturer 4
        ''' handler is reused here.
        ''' </summary>
        Private Sub OngetGenericArticlesByManufacturer4SingleOperationCompleted(ByVal arg As Object)
            If (Not (Me.getGenericArticlesByManufacturer4SingleCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getGenericArticlesByManufacturer4SingleCompleted(Me, New getGenericArticlesByManufacturer4SingleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A third request shape that also returns GenericArticlesByManufacturer4Response. Code
        ''' that consumes the result can treat all three variants alike once the call returns.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getGenericArticlesByManufacturer4StringList(ByVal in0 As GenericArticlesByManufacturer4StringListRequest) As <System.Xml.Serialization.SoapElementAttribute("getGenericArticlesByManufacturer4StringListReturn")> GenericArticlesByManufacturer4Response
            Dim results() As Object = Me.Invoke("getGenericArticlesByManufacturer4StringList", New Object() {in0})
            Return CType(results(0),GenericArticlesByManufacturer4Response)
        End Function
        
        Public Overloads Sub getGenericArticlesByManufacturer4StringListAsync(ByVal in0 As GenericArticlesByManufacturer4StringListRequest)
            Me.getGenericArticlesByManufacturer4StringListAsync(in0, Nothing)
        End Sub
        
        ''' <summary>
        ''' The same asynchronous pattern again. The userState given here is the value that comes
        ''' back in getGenericArticlesByManufacturer4StringListCompleted for this call.
        ''' </summary>
        Public Overloads Sub getGenericArticlesByManufacturer4StringListAsync(ByVal in0 As GenericArticlesByManufacturer4StringListRequest, ByVal userState As Object)
            If (Me.getGenericArticlesByManufacturer4StringListOperationCompleted Is Nothing) Then
                Me.getGenericArticlesByManufacturer4StringListOperationCompleted = AddressOf Me.OngetGenericArticlesByManufacturer4StringListOperationCompleted
            End If
            Me.InvokeAsync("getGenericArticlesByManufacturer4StringList", New Object() {in0}, Me.getGenericArticlesByManufacturer4StringListOperationCompleted, userState)
        End Sub
        
        Private Sub OngetGenericArticlesByManufacturer4StringListOperationCompleted(ByVal arg As Object)
            If (Not (Me.getGenericArticlesByManufacturer4StringListCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getGenericArticlesByManufacturer4StringListCompleted(Me, New getGenericArticlesByManufacturer4StringListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Version 5 of the manufacturer query has its own request and response types. Responses
        ''' from version 4 and version 5 are therefore not interchangeable.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getGenericArticlesByManufacturer5(ByVal in0 As GenericArticlesByManufacturer5Request) As <System.Xml.Serialization.SoapElementAttribute("getGenericArticlesByManufacturer5Return")> GenericArticlesByManufacturer5Response
            ' Blocks like the other synchronous methods. The reply is decoded by the XML
            ' serializer into GenericArticlesByManufacturer5Response before the cast.
            Dim results() As Object = Me.Invoke("getGenericArticlesByManufacturer5", New Object() {in0})
            Return CType(results(0),GenericArticlesByManufacturer5Response)
        End Function
        
        Public Overloads Sub getGenericArticlesByManufacturer5Async(ByVal in0 As GenericArticlesByManufacturer5Request)
            Me.getGenericArticlesByManufacturer5Async(in0, Nothing)
        End Sub
        
        Public Overloads Sub getGenericArticlesByManufacturer5Async(ByVal in0 As GenericArticlesByManufacturer5Request, ByVal userState As Object)
            If (Me.getGenericArticlesByManufacturer5OperationCompleted Is Nothing) Then
                Me.getGenericArticlesByManufacturer5OperationCompleted = AddressOf Me.OngetGenericArticlesByManufacturer5OperationCompleted
            End If
            Me.InvokeAsync("getGenericArticlesByManufacturer5", New Object() {in0}, Me.getGenericArticlesByManufacturer5OperationCompleted, userState)
        End Sub
        
        Private Sub OngetGenericArticlesByManufacturer5OperationCompleted(ByVal arg As Object)
            If (Not (Me.getGenericArticlesByManufacturer5CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getGenericArticlesByManufacturer5Completed(Me, New getGenericArticlesByManufacturer5CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Shares GenericArticlesByManufacturer5Response with getGenericArticlesByManufacturer5
        ''' while taking a Single request type, just as the version 4 Single variant does.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getGenericArticlesByManufacturer5Single(ByVal in0 As GenericArticlesByManufacturer5SingleRequest) As <System.Xml.Serialization.SoapElementAttribute("getGenericArticlesByManufacturer5SingleReturn")> GenericArticlesByManufacturer5Response
            Dim results() As Object = Me.Invoke("getGenericArticlesByManufacturer5Single", New Object() {in0})
            Return CType(results(0),GenericArticlesByManufacturer5Response)
        End Function
        
        Public Overloads Sub getGenericArticlesByManufacturer5SingleAsync(ByVal in0 As GenericArticlesByManufacturer5SingleRequest)
            Me.getGenericArticlesByManufacturer5SingleAsync(in0, Nothing)
        End Sub
        
        ''' <summary>
        ''' Stores and reuses its own callback delegate and starts the call without waiting. Results
        ''' are delivered only through getGenericArticlesByManufacturer5SingleCompleted.
        ''' </summary>
        Public Overloads Sub getGenericArticlesByManufacturer5SingleAsync(ByVal in0 As GenericArticlesByManufacturer5SingleRequest, ByVal userState As Object)
            If (Me.getGenericArticlesByManufacturer5SingleOperationCompleted Is Nothing) Then
                Me.getGenericArticlesByManufacturer5SingleOperationCompleted = AddressOf Me.OngetGenericArticlesByManufacturer5SingleOperationCompleted
            End If
            Me.InvokeAsync("getGenericArticlesByManufacturer5Single", New Object() {in0}, Me.getGenericArticlesByManufacturer5SingleOperationCompleted, userState)
        End Sub
        
        Private Sub OngetGenericArticlesByManufacturer5SingleOperationCompleted(ByVal arg As Object)
            If (Not (Me.getGenericArticlesByManufacturer5SingleCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getGenericArticlesByManufacturer5SingleCompleted(Me, New getGenericArticlesByManufacturer5SingleCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Version 6 of the manufacturer query, with request and response types separate from
        ''' versions 4 and 5.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getGenericArticlesByManufacturer6(ByVal in0 As GenericArticlesByManufacturer6Request) As <System.Xml.Serialization.SoapElementAttribute("getGenericArticlesByManufacturer6Return")> GenericArticlesByManufacturer6Response
            ' Any exception from Invoke, for example a SOAP fault, passes straight to the caller
            ' because nothing here catches it.
            Dim results() As Object = Me.Invoke("getGenericArticlesByManufacturer6", New Object() {in0})
            Return CType(results(0),GenericArticlesByManufacturer6Response)
        End Function
        
        Public Overloads Sub getGenericArticlesByManufacturer6Async(ByVal in0 As GenericArticlesByManufacturer6Request)
            Me.getGenericArticlesByManufacturer6Async(in0, Nothing)
        End Sub
        
        ''' <summary>
        ''' As with every async method in the class, no result is returned to the caller. A handler
        ''' must be attached to getGenericArticlesByManufacturer6Completed before calling, or the
        ''' reply is lost.
        ''' </summary>
        Public Overloads Sub getGenericArticlesByManufacturer6Async(ByVal in0 As GenericArticlesByManufacturer6Request, ByVal userState As Object)
            If (Me.getGenericArticlesByManufacturer6OperationCompleted Is Nothing) Then
                Me.getGenericArticlesByManufacturer6OperationCompleted = AddressOf Me.OngetGenericArticlesByManufacturer6OperationCompleted
            End If
            Me.InvokeAsync("getGenericArticlesByManufacturer6", New Object() {in0}, Me.getGenericArticlesByManufacturer6OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The final completion handler, which repackages the result for version 6 in the same way
        ''' as the others.
        ''' </summary>
        Private Sub OngetGenericArticlesByManufacturer6OperationCompleted(ByVal arg As Object)
            If (Not (Me.getGenericArticlesByManufacturer6CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Cancelled is true when the call was aborted rather than answered. Handlers
                ' should check it and Error before they read the typed response from these
                ' arguments.
                RaiseEvent getGenericArticlesByManufacturer6Completed(Me, New getGenericArticlesByManufacturer6CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
