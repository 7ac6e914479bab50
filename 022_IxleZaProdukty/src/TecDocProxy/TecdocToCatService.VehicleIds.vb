' Client-side proxy operations for a SOAP service that looks up vehicles and vehicle identifiers,
' each offered three ways: a blocking call, an asynchronous call that returns at once, and a
' private completion handler that turns the framework's callback into a typed event. Each blocking
' method hands its single request object to the inherited Invoke, which sends it as an RPC-style
' SOAP message and returns the reply as an object array whose first slot is cast to the typed
' response. The asynchronous path goes through InvokeAsync with a callback delegate created on
' first use and kept in a per-operation field, so every later call on the same instance reuses it.
' The completion handler raises the matching event only when a handler is attached, passing on the
' result, error, cancel flag and user state.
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
        ''' The empty first argument leaves the SOAP action empty, and the two namespaces qualify
        ''' the request and response elements; the reply is read using the response namespace, so
        ''' these strings must stay in step with the service description even though a mismatch
        ''' still compiles.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getVehicleByIdsStringList(ByVal in0 As VehicleByIdsStringListRequest) As <System.Xml.Serialization.SoapElementAttribute("getVehicleByIdsStringListReturn")> VehicleByIdsResponse
            ' The string given to Invoke must equal this method's name, because the base class
            ' finds the SOAP metadata for the call by looking up a method of that name on the
            ' proxy type; a mismatch fails only at run time. A server fault arrives as a thrown
            ' SoapException, not as a return value.
            Dim results() As Object = Me.Invoke("getVehicleByIdsStringList", New Object() {in0})
            ' Slot 0 holds the return value; CType throws InvalidCastException if the deserialized
            ' object is of another type, while a nil reply comes back as Nothing, so callers
            ' should test for it.
            Return CType(results(0),VehicleByIdsResponse)
        End Function
        
        ''' <summary>
        ''' Passing Nothing as user state means a handler of the completed event cannot tell apart
        ''' several overlapping calls started this way.
        ''' </summary>
        Public Overloads Sub getVehicleByIdsStringListAsync(ByVal in0 As VehicleByIdsStringListRequest)
            Me.getVehicleByIdsStringListAsync(in0, Nothing)
        End Sub
        
        Public Overloads Sub getVehicleByIdsStringListAsync(ByVal in0 As VehicleByIdsStringListRequest, ByVal userState As Object)
            ' The delegate is built only on first use and then stored, so repeated asynchronous
            ' calls share one instance instead of allocating a new one per call.
            If (Me.getVehicleByIdsStringListOperationCompleted Is Nothing) Then
                Me.getVehicleByIdsStringListOperationCompleted = AddressOf Me.OngetVehicleByIdsStringListOperationCompleted
            End If
            ' InvokeAsync returns immediately; the framework later calls the stored delegate,
            ' normally on the synchronization context that was current here, such as the UI thread
            ' of a forms application.
            Me.InvokeAsync("getVehicleByIdsStringList", New Object() {in0}, Me.getVehicleByIdsStringListOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Takes Object because the callback delegate used by InvokeAsync passes its argument
        ''' untyped.
        ''' </summary>
        Private Sub OngetVehicleByIdsStringListOperationCompleted(ByVal arg As Object)
            ' The event's backing field is Nothing while no handler is attached; in that case
            ' nothing is raised and the outcome of the call, including any error, is dropped
            ' without notice.
            If (Not (Me.getVehicleByIdsStringListCompletedEvent) Is Nothing) Then
                ' The cast depends on InvokeAsync always supplying InvokeCompletedEventArgs to
                ' this callback; any other argument would throw here.
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error and Cancelled are handed on unchanged, so a handler should check
                ' Error and Cancelled before reading the response.
                RaiseEvent getVehicleByIdsStringListCompleted(Me, New getVehicleByIdsStringListCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same RPC binding and namespaces as the other operations; only the element names differ.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getVehicleIdsByCarTypeManuIdModelIdCriteria2(ByVal in0 As VehicleIdsByCarTypeManuIdModelIdCriteria2Request) As <System.Xml.Serialization.SoapElementAttribute("getVehicleIdsByCarTypeManuIdModelIdCriteria2Return")> VehicleIdsByCarTypeManuIdModelIdCriteria2Response
            ' Criteria2 and Criteria3 are separate remote operations with separate request and
            ' response types; the name string picks which one runs, so adding a variant means
            ' changing the string, the return element name and the cast together.
            Dim results() As Object = Me.Invoke("getVehicleIdsByCarTypeManuIdModelIdCriteria2", New Object() {in0})
            ' A reply of another type throws here rather than returning a partly filled object.
            Return CType(results(0),VehicleIdsByCarTypeManuIdModelIdCriteria2Response)
        End Function
        
        Public Overloads Sub getVehicleIdsByCarTypeManuIdModelIdCriteria2Async(ByVal in0 As VehicleIdsByCarTypeManuIdModelIdCriteria2Request)
            Me.getVehicleIdsByCarTypeManuIdModelIdCriteria2Async(in0, Nothing)
        End Sub
        
        ''' <summary>
        ''' The userState object is not sent to the service; it only travels back in the completed
        ''' event so the caller can match replies to requests.
        ''' </summary>
        Public Overloads Sub getVehicleIdsByCarTypeManuIdModelIdCriteria2Async(ByVal in0 As VehicleIdsByCarTypeManuIdModelIdCriteria2Request, ByVal userState As Object)
            If (Me.getVehicleIdsByCarTypeManuIdModelIdCriteria2OperationCompleted Is Nothing) Then
                Me.getVehicleIdsByCarTypeManuIdModelIdCriteria2OperationCompleted = AddressOf Me.OngetVehicleIdsByCarTypeManuIdModelIdCriteria2OperationCompleted
            End If
            ' The operation name here must match the blocking method's name, for the same metadata
            ' lookup reason as the synchronous call.
            Me.InvokeAsync("getVehicleIdsByCarTypeManuIdModelIdCriteria2", New Object() {in0}, Me.getVehicleIdsByCarTypeManuIdModelIdCriteria2OperationCompleted, userState)
        End Sub
        
        Private Sub OngetVehicleIdsByCarTypeManuIdModelIdCriteria2OperationCompleted(ByVal arg As Object)
            If (Not (Me.getVehicleIdsByCarTypeManuIdModelIdCriteria2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Handlers run on whatever thread the framework chose for the callback, so long
                ' work in them delays later completions on that context.
                RaiseEvent getVehicleIdsByCarTypeManuIdModelIdCriteria2Completed(Me, New getVehicleIdsByCarTypeManuIdModelIdCriteria2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getVehicleIdsByCarTypeManuIdModelIdCriteria3(ByVal in0 As VehicleIdsByCarTypeManuIdModelIdCriteria3Request) As <System.Xml.Serialization.SoapElementAttribute("getVehicleIdsByCarTypeManuIdModelIdCriteria3Return")> VehicleIdsByCarTypeManuIdModelIdCriteria3Response
            ' Identical flow to the Criteria2 call: one request wrapped in a one-element array,
            ' one typed response back.
            Dim results() As Object = Me.Invoke("getVehicleIdsByCarTypeManuIdModelIdCriteria3", New Object() {in0})
            Return CType(results(0),VehicleIdsByCarTypeManuIdModelIdCriteria3Response)
        End Function
        
        Public Overloads Sub getVehicleIdsByCarTypeManuIdModelIdCriteria3Async(ByVal in0 As VehicleIdsByCarTypeManuIdModelIdCriteria3Request)
            Me.getVehicleIdsByCarTypeManuIdModelIdCriteria3Async(in0, Nothing)
        End Sub
        
        Public Overloads Sub getVehicleIdsByCarTypeManuIdModelIdCriteria3Async(ByVal in0 As VehicleIdsByCarTypeManuIdModelIdCriteria3Request, ByVal userState As Object)
            ' The field check runs on every call, but only the first call on a fresh instance
            ' assigns the delegate.
            If (Me.getVehicleIdsByCarTypeManuIdModelIdCriteria3OperationCompleted Is Nothing) Then
                Me.getVehicleIdsByCarTypeManuIdModelIdCriteria3OperationCompleted = AddressOf Me.OngetVehicleIdsByCarTypeManuIdModelIdCriteria3OperationCompleted
            End If
            Me.InvokeAsync("getVehicleIdsByCarTypeManuIdModelIdCriteria3", New Object() {in0}, Me.getVehicleIdsByCarTypeManuIdModelIdCriteria3OperationCompleted, userState)
        End Sub
        
        Private Sub OngetVehicleIdsByCarTypeManuIdModelIdCriteria3OperationCompleted(ByVal arg As Object)
            If (Not (Me.getVehicleIdsByCarTypeManuIdModelIdCriteria3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event args are built fresh for each completion, so a handler may keep them
                ' after returning.
                RaiseEvent getVehicleIdsByCarTypeManuIdModelIdCriteria3Completed(Me, New getVehicleIdsByCarTypeManuIdModelIdCriteria3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getVehicleIdsByCarTypeManuIdTerm(ByVal in0 As VehicleIdsByCarTypeManuIdTermRequest) As <System.Xml.Serialization.SoapElementAttribute("getVehicleIdsByCarTypeManuIdTermReturn")> VehicleIdsByCarTypeManuIdTermResponse
            ' Term lookups follow the same blocking pattern; the term itself travels inside the
            ' request object, not as a separate SOAP parameter.
            Dim results() As Object = Me.Invoke("getVehicleIdsByCarTypeManuIdTerm", New Object() {in0})
            Return CType(results(0),VehicleIdsByCarTypeManuIdTermResponse)
        End Function
        
        Public Overloads Sub getVehicleIdsByCarTypeManuIdTermAsync(ByVal in0 As VehicleIdsByCarTypeManuIdTermRequest)
            Me.getVehicleIdsByCarTypeManuIdTermAsync(in0, Nothing)
        End Sub
        
        Public Overloads Sub getVehicleIdsByCarTypeManuIdTermAsync(ByVal in0 As VehicleIdsByCarTypeManuIdTermRequest, ByVal userState As Object)
            If (Me.getVehicleIdsByCarTypeManuIdTermOperationCompleted Is Nothing) Then
                Me.getVehicleIdsByCarTypeManuIdTermOperationCompleted = AddressOf Me.OngetVehicleIdsByCarTypeManuIdTermOperationCompleted
            End If
            ' If the instance is disposed or aborted before completion, the outcome reaches the
            ' handler as Error or Cancelled rather than as a thrown exception.
            Me.InvokeAsync("getVehicleIdsByCarTypeManuIdTerm", New Object() {in0}, Me.getVehicleIdsByCarTypeManuIdTermOperationCompleted, userState)
        End Sub
        
        Private Sub OngetVehicleIdsByCarTypeManuIdTermOperationCompleted(ByVal arg As Object)
            If (Not (Me.getVehicleIdsByCarTypeManuIdTermCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getVehicleIdsByCarTypeManuIdTermCompleted(Me, New getVehicleIdsByCarTypeManuIdTermCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getVehicleIdsByCarTypeManuIdTerm2(ByVal in0 As VehicleIdsByCarTypeManuIdTerm2Request) As <System.Xml.Serialization.SoapElementAttribute("getVehicleIdsByCarTypeManuIdTerm2Return")> VehicleIdsByCarTypeManuIdTerm2Response
            ' Term2 is its own operation with its own response type; results from Term cannot be
            ' cast to this one.
            Dim results() As Object = Me.Invoke("getVehicleIdsByCarTypeManuIdTerm2", New Object() {in0})
            Return CType(results(0),VehicleIdsByCarTypeManuIdTerm2Response)
        End Function
        
        Public Overloads Sub getVehicleIdsByCarTypeManuIdTerm2Async(ByVal in0 As VehicleIdsByCarTypeManuIdTerm2Request)
            Me.getVehicleIdsByCarTypeManuIdTerm2Async(in0, Nothing)
        End Sub
        
        Public Overloads Sub getVehicleIdsByCarTypeManuIdTerm2Async(ByVal in0 As VehicleIdsByCarTypeManuIdTerm2Request, ByVal userState As Object)
            If (Me.getVehicleIdsByCarTypeManuIdTerm2OperationCompleted Is Nothing) Then
                Me.getVehicleIdsByCarTypeManuIdTerm2OperationCompleted = AddressOf Me.OngetVehicleIdsByCarTypeManuIdTerm2OperationCompleted
            End If
            ' Requests sharing a userState are reported with that same state, so reusing one state
            ' object for overlapping calls makes their replies indistinguishable.
            Me.InvokeAsync("getVehicleIdsByCarTypeManuIdTerm2", New Object() {in0}, Me.getVehicleIdsByCarTypeManuIdTerm2OperationCompleted, userState)
        End Sub
        
        Private Sub OngetVehicleIdsByCarTypeManuIdTerm2OperationCompleted(ByVal arg As Object)
            If (Not (Me.getVehicleIdsByCarTypeManuIdTerm2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getVehicleIdsByCarTypeManuIdTerm2Completed(Me, New getVehicleIdsByCarTypeManuIdTerm2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getVehicleIdsByKTypeNumber(ByVal in0 As VehicleIdsByKTypeNumberRequest) As <System.Xml.Serialization.SoapElementAttribute("getVehicleIdsByKTypeNumberReturn")> VehicleIdsByKTypeNumberResponse
            ' The K-type number lookup uses the same single-argument RPC call as the others.
            Dim results() As Object = Me.Invoke("getVehicleIdsByKTypeNumber", New Object() {in0})
            Return CType(results(0),VehicleIdsByKTypeNumberResponse)
        End Function
        
        Public Overloads Sub getVehicleIdsByKTypeNumberAsync(ByVal in0 As VehicleIdsByKTypeNumberRequest)
            Me.getVehicleIdsByKTypeNumberAsync(in0, Nothing)
        End Sub
        
        Public Overloads Sub getVehicleIdsByKTypeNumberAsync(ByVal in0 As VehicleIdsByKTypeNumberRequest, ByVal userState As Object)
            If (Me.getVehicleIdsByKTypeNumberOperationCompleted Is Nothing) Then
                Me.getVehicleIdsByKTypeNumberOperationCompleted = AddressOf Me.OngetVehicleIdsByKTypeNumberOperationCompleted
            End If
            ' Nothing is sent until InvokeAsync runs; building the request object earlier has no
            ' network effect.
            Me.InvokeAsync("getVehicleIdsByKTypeNumber", New Object() {in0}, Me.getVehicleIdsByKTypeNumberOperationCompleted, userState)
        End Sub
        
        Private Sub OngetVehicleIdsByKTypeNumberOperationCompleted(ByVal arg As Object)
            If (Not (Me.getVehicleIdsByKTypeNumberCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getVehicleIdsByKTypeNumberCompleted(Me, New getVehicleIdsByKTypeNumberCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getVehicleIdsByKeyNumberPlates3(ByVal in0 As VehicleIdsByKeyNumberPlates2Request) As <System.Xml.Serialization.SoapElementAttribute("getVehicleIdsByKeyNumberPlates3Return")> VehicleIdsByKeyNumberPlates3Response
            ' The request is serialized using the element names of its own type's schema.
            Dim results() As Object = Me.Invoke("getVehicleIdsByKeyNumberPlates3", New Object() {in0})
            Return CType(results(0),VehicleIdsByKeyNumberPlates3Response)
        End Function
        
        Public Overloads Sub getVehicleIdsByKeyNumberPlates3Async(ByVal in0 As VehicleIdsByKeyNumberPlates2Request)
            Me.getVehicleIdsByKeyNumberPlates3Async(in0, Nothing)
        End Sub
        
        Public Overloads Sub getVehicleIdsByKeyNumberPlates3Async(ByVal in0 As VehicleIdsByKeyNumberPlates2Request, ByVal userState As Object)
            If (Me.getVehicleIdsByKeyNumberPlates3OperationCompleted Is Nothing) Then
                Me.getVehicleIdsByKeyNumberPlates3OperationCompleted = AddressOf Me.OngetVehicleIdsByKeyNumberPlates3OperationCompleted
            End If
            ' Uses the same delegate field pattern, keyed to the Plates3 operation name.
            Me.InvokeAsync("getVehicleIdsByKeyNumberPlates3", New Object() {in0}, Me.getVehicleIdsByKeyNumberPlates3OperationCompleted, userState)
        End Sub
        
        Private Sub OngetVehicleIdsByKeyNumberPlates3OperationCompleted(ByVal arg As Object)
            If (Not (Me.getVehicleIdsByKeyNumberPlates3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event args type matches the Plates3 response, so a handler reads a Plates3
                ' result.
                RaiseEvent getVehicleIdsByKeyNumberPlates3Completed(Me, New getVehicleIdsByKeyNumberPlates3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getVehicleIdsByMark(ByVal in0 As VehicleIdsByMarkRequest) As <System.Xml.Serialization.SoapElementAttribute("getVehicleIdsByMarkReturn")> VehicleIdsByMarkResponse
            ' The mark lookup follows the identical blocking path; the whole request, with its
            ' search value, is the single array element.
            Dim results() As Object = Me.Invoke("getVehicleIdsByMark", New Object() {in0})
            Return CType(results(0),VehicleIdsByMarkResponse)
        End Function
        
        Public Overloads Sub getVehicleIdsByMarkAsync(ByVal in0 As VehicleIdsByMarkRequest)
            Me.getVehicleIdsByMarkAsync(in0, Nothing)
        End Sub
        
        Public Overloads Sub getVehicleIdsByMarkAsync(ByVal in0 As VehicleIdsByMarkRequest, ByVal userState As Object)
            If (Me.getVehicleIdsByMarkOperationCompleted Is Nothing) Then
                Me.getVehicleIdsByMarkOperationCompleted = AddressOf Me.OngetVehicleIdsByMarkOperationCompleted
            End If
            ' As in every other operation here, the completion delegate is shared and only the
            ' userState differs between calls.
            Me.InvokeAsync("getVehicleIdsByMark", New Object() {in0}, Me.getVehicleIdsByMarkOperationCompleted, userState)
        End Sub
        
        Private Sub OngetVehicleIdsByMarkOperationCompleted(ByVal arg As Object)
            If (Not (Me.getVehicleIdsByMarkCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Last operation in this part of the class; its event is raised only if a handler
                ' is attached, like the others.
                RaiseEvent getVehicleIdsByMarkCompleted(Me, New getVehicleIdsByMarkCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
    End Class
    
End Namespace
