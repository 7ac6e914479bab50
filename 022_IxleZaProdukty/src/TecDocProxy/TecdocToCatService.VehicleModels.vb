' Exposes ten operations of the TecdocToCat SOAP web service as methods of the TecdocToCatService
' client, a partial class built on SoapHttpClientProtocol. For each operation, a blocking function
' passes its single request object to Invoke and casts the first result to the operation's
' response type. Async overloads pass the same request to InvokeAsync together with a callback
' that is created on first use. That callback turns the base class's completion arguments into the
' operation's own CompletedEventArgs and raises the matching Completed event. The string given to
' Invoke and InvokeAsync must equal the attributed function's name, because the base class looks
' up the SOAP description by that name.
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace TecDocProxy

    Partial Public Class TecdocToCatService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol

        ''' <summary>
        ''' RPC-style SOAP with an empty SOAPAction. The request and response wrappers are qualified
        ''' with the given namespace, and the SoapElement on the return type makes the serializer
        ''' read the result from the getVehicleIdsByMotorReturn element. Changing either the
        ''' namespace or the element name breaks the match with the service's messages.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")> _
        Public Function getVehicleIdsByMotor( _
                    ByVal in0 As VehicleIdsByMotorRequest) _
                        As <System.Xml.Serialization.SoapElementAttribute("getVehicleIdsByMotorReturn")> VehicleIdsByMotorResponse
            ' Invoke finds this method's SOAP metadata by the name string, so the string must stay
            ' equal to the function name. It serializes in0 as the only part, posts the request to
            ' Url and blocks until the reply arrives. A fault returned by the service comes back
            ' from Invoke as a SoapException.
            Dim results() As Object = Me.Invoke("getVehicleIdsByMotor", New Object() {in0})
            ' Index 0 holds the return value. There are no ByRef parameters, so the array holds
            ' nothing else to read.
            Return CType(results(0), VehicleIdsByMotorResponse)
        End Function

        ''' <summary>
        ''' Passes Nothing as userState, so handlers of the completion event cannot tell apart
        ''' several calls made through this overload.
        ''' </summary>
        Public Overloads Sub getVehicleIdsByMotorAsync(ByVal in0 As VehicleIdsByMotorRequest)
            Me.getVehicleIdsByMotorAsync(in0, Nothing)
        End Sub

        Public Overloads Sub getVehicleIdsByMotorAsync(ByVal in0 As VehicleIdsByMotorRequest,
                                                       ByVal userState As Object)
            ' The callback delegate is built on the first async call and reused by every later
            ' one, so all pending calls of this operation go through one handler.
            If (Me.getVehicleIdsByMotorOperationCompleted Is Nothing) Then
                Me.getVehicleIdsByMotorOperationCompleted =
                    AddressOf Me.OngetVehicleIdsByMotorOperationCompleted
            End If
            ' Returns at once. The base class runs the request in the background and, when it
            ' finishes, calls the cached callback with an InvokeCompletedEventArgs, posted to the
            ' synchronization context that was current when this method was called. userState
            ' travels with the call and can be passed to CancelAsync.
            Me.InvokeAsync("getVehicleIdsByMotor", New Object() {in0}, Me.getVehicleIdsByMotorOperationCompleted,
                           userState)
        End Sub

        Private Sub OngetVehicleIdsByMotorOperationCompleted(ByVal arg As Object)
            ' getVehicleIdsByMotorCompletedEvent is the hidden delegate field VB creates for the
            ' getVehicleIdsByMotorCompleted event. While no handler is attached it is Nothing, and
            ' the finished result is then dropped without building any event arguments.
            If (Not (Me.getVehicleIdsByMotorCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs =
                        CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Error, Cancelled and UserState pass through unchanged. Handlers must therefore
                ' check Error and Cancelled before reading the result, and can use UserState to
                ' match the event to its call.
                RaiseEvent getVehicleIdsByMotorCompleted(Me,
                                                         New getVehicleIdsByMotorCompletedEventArgs(invokeArgs.Results,
                                                                                                    invokeArgs.Error,
                                                                                                    invokeArgs.Cancelled,
                                                                                                    invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Uses the same binding as getVehicleIdsByMotor but is a separate operation, with its own
        ''' request and response types and the return element getVehicleIdsByMotor2Return. The two
        ''' cannot be swapped on the wire.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")> _
        Public Function getVehicleIdsByMotor2( _
                    ByVal in0 As VehicleIdsByMotor2Request) _
                        As <System.Xml.Serialization.SoapElementAttribute("getVehicleIdsByMotor2Return")> VehicleIdsByMotor2Response
            ' If this string and the function name drift apart, the compiler does not notice; the
            ' mismatch shows up only when the call runs.
            Dim results() As Object = Me.Invoke("getVehicleIdsByMotor2", New Object() {in0})
            ' CType throws InvalidCastException if the first result is of another type. A Nothing
            ' result passes through as Nothing, so callers should expect that.
            Return CType(results(0), VehicleIdsByMotor2Response)
        End Function

        ''' <summary>
        ''' Forwards to the two-argument overload with a Nothing userState.
        ''' </summary>
        Public Overloads Sub getVehicleIdsByMotor2Async(ByVal in0 As VehicleIdsByMotor2Request)
            Me.getVehicleIdsByMotor2Async(in0, Nothing)
        End Sub

        Public Overloads Sub getVehicleIdsByMotor2Async(ByVal in0 As VehicleIdsByMotor2Request,
                                                        ByVal userState As Object)
            ' Sets up the shared callback lazily without a lock. Two threads making their first
            ' call at the same time may each create a delegate, but both point at the same method,
            ' so the outcome is the same.
            If (Me.getVehicleIdsByMotor2OperationCompleted Is Nothing) Then
                Me.getVehicleIdsByMotor2OperationCompleted =
                    AddressOf Me.OngetVehicleIdsByMotor2OperationCompleted
            End If
            Me.InvokeAsync("getVehicleIdsByMotor2", New Object() {in0}, Me.getVehicleIdsByMotor2OperationCompleted,
                           userState)
        End Sub

        Private Sub OngetVehicleIdsByMotor2OperationCompleted(ByVal arg As Object)
            ' When no handler is subscribed, the completion is discarded, including any Error it
            ' carries.
            If (Not (Me.getVehicleIdsByMotor2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs =
                        CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getVehicleIdsByMotor2Completed(Me,
                                                          New getVehicleIdsByMotor2CompletedEventArgs(
                                                              invokeArgs.Results, invokeArgs.Error,
                                                              invokeArgs.Cancelled,
                                                              invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' VehicleIdsByVendorIdRequest is serialized with SOAP encoding as the single part in0, and
        ''' the response is read from getVehicleIdsByVendorIdReturn.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")> _
        Public Function getVehicleIdsByVendorId( _
                    ByVal in0 As VehicleIdsByVendorIdRequest) _
                        As <System.Xml.Serialization.SoapElementAttribute("getVehicleIdsByVendorIdReturn")> VehicleIdsByVendorIdResponse
            ' The calling thread waits for the whole HTTP round trip, which is bounded by the
            ' inherited Timeout.
            Dim results() As Object = Me.Invoke("getVehicleIdsByVendorId", New Object() {in0})
            Return CType(results(0), VehicleIdsByVendorIdResponse)
        End Function

        Public Overloads Sub getVehicleIdsByVendorIdAsync(ByVal in0 As VehicleIdsByVendorIdRequest)
            Me.getVehicleIdsByVendorIdAsync(in0, Nothing)
        End Sub

        Public Overloads Sub getVehicleIdsByVendorIdAsync(ByVal in0 As VehicleIdsByVendorIdRequest,
                                                          ByVal userState As Object)
            If (Me.getVehicleIdsByVendorIdOperationCompleted Is Nothing) Then
                Me.getVehicleIdsByVendorIdOperationCompleted =
                    AddressOf Me.OngetVehicleIdsByVendorIdOperationCompleted
            End If
            ' in0 is wrapped in a one-element array that follows the order of the function's
            ' parameters, and the base class serializes it as the operation's only part.
            Me.InvokeAsync("getVehicleIdsByVendorId", New Object() {in0}, Me.getVehicleIdsByVendorIdOperationCompleted,
                           userState)
        End Sub

        Private Sub OngetVehicleIdsByVendorIdOperationCompleted(ByVal arg As Object)
            If (Not (Me.getVehicleIdsByVendorIdCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs =
                        CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getVehicleIdsByVendorIdCompleted(Me,
                                                            New getVehicleIdsByVendorIdCompletedEventArgs(
                                                                invokeArgs.Results, invokeArgs.Error,
                                                                invokeArgs.Cancelled,
                                                                invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' VendorId2 has its own callback field, event and event-args type, so handlers of
        ''' getVehicleIdsByVendorIdCompleted never receive results of this operation.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")> _
        Public Function getVehicleIdsByVendorId2( _
                    ByVal in0 As VehicleIdsByVendorId2Request) _
                        As <System.Xml.Serialization.SoapElementAttribute("getVehicleIdsByVendorId2Return")> VehicleIdsByVendorId2Response
            Dim results() As Object = Me.Invoke("getVehicleIdsByVendorId2", New Object() {in0})
            Return CType(results(0), VehicleIdsByVendorId2Response)
        End Function

        Public Overloads Sub getVehicleIdsByVendorId2Async(ByVal in0 As VehicleIdsByVendorId2Request)
            Me.getVehicleIdsByVendorId2Async(in0, Nothing)
        End Sub

        Public Overloads Sub getVehicleIdsByVendorId2Async(ByVal in0 As VehicleIdsByVendorId2Request,
                                                           ByVal userState As Object)
            If (Me.getVehicleIdsByVendorId2OperationCompleted Is Nothing) Then
                Me.getVehicleIdsByVendorId2OperationCompleted =
                    AddressOf Me.OngetVehicleIdsByVendorId2OperationCompleted
            End If
            Me.InvokeAsync("getVehicleIdsByVendorId2", New Object() {in0}, Me.getVehicleIdsByVendorId2OperationCompleted,
                           userState)
        End Sub

        Private Sub OngetVehicleIdsByVendorId2OperationCompleted(ByVal arg As Object)
            If (Not (Me.getVehicleIdsByVendorId2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs =
                        CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' No cast happens here; the raw Results array is handed to
                ' getVehicleIdsByVendorId2CompletedEventArgs as given.
                RaiseEvent getVehicleIdsByVendorId2Completed(Me,
                                                             New getVehicleIdsByVendorId2CompletedEventArgs(
                                                                 invokeArgs.Results, invokeArgs.Error,
                                                                 invokeArgs.Cancelled,
                                                                 invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' A fault reported by the service for this operation reaches the caller in two ways: as an
        ''' exception from Invoke in the blocking path, and as the Error of the completed event in
        ''' the async path.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")> _
        Public Function getVehicleManufacturers2( _
                    ByVal in0 As VehicleManufacturers2Request) _
                        As <System.Xml.Serialization.SoapElementAttribute("getVehicleManufacturers2Return")> VehicleManufacturers2Response
            Dim results() As Object = Me.Invoke("getVehicleManufacturers2", New Object() {in0})
            Return CType(results(0), VehicleManufacturers2Response)
        End Function

        Public Overloads Sub getVehicleManufacturers2Async(ByVal in0 As VehicleManufacturers2Request)
            Me.getVehicleManufacturers2Async(in0, Nothing)
        End Sub

        Public Overloads Sub getVehicleManufacturers2Async(ByVal in0 As VehicleManufacturers2Request,
                                                           ByVal userState As Object)
            If (Me.getVehicleManufacturers2OperationCompleted Is Nothing) Then
                Me.getVehicleManufacturers2OperationCompleted =
                    AddressOf Me.OngetVehicleManufacturers2OperationCompleted
            End If
            ' The base class tracks pending calls by userState, so it rejects a non-Nothing state
            ' that a still-pending call is using. Use a fresh object for each concurrent call.
            Me.InvokeAsync("getVehicleManufacturers2", New Object() {in0}, Me.getVehicleManufacturers2OperationCompleted,
                           userState)
        End Sub

        Private Sub OngetVehicleManufacturers2OperationCompleted(ByVal arg As Object)
            If (Not (Me.getVehicleManufacturers2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs =
                        CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getVehicleManufacturers2Completed(Me,
                                                             New getVehicleManufacturers2CompletedEventArgs(
                                                                 invokeArgs.Results, invokeArgs.Error,
                                                                 invokeArgs.Cancelled,
                                                                 invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' The ...3 variant differs from getVehicleManufacturers2 in both its request type and its
        ''' return element name, so each needs its own request object.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")> _
        Public Function getVehicleManufacturers3( _
                    ByVal in0 As VehicleManufacturers3Request) _
                        As <System.Xml.Serialization.SoapElementAttribute("getVehicleManufacturers3Return")> VehicleManufacturers3Response
            Dim results() As Object = Me.Invoke("getVehicleManufacturers3", New Object() {in0})
            ' Results(0) must deserialize as a VehicleManufacturers3Response, the type the
            ' SoapElement return attribute declares.
            Return CType(results(0), VehicleManufacturers3Response)
        End Function

        Public Overloads Sub getVehicleManufacturers3Async(ByVal in0 As VehicleManufacturers3Request)
            Me.getVehicleManufacturers3Async(in0, Nothing)
        End Sub

        Public Overloads Sub getVehicleManufacturers3Async(ByVal in0 As VehicleManufacturers3Request,
                                                           ByVal userState As Object)
            If (Me.getVehicleManufacturers3OperationCompleted Is Nothing) Then
                Me.getVehicleManufacturers3OperationCompleted =
                    AddressOf Me.OngetVehicleManufacturers3OperationCompleted
            End If
            Me.InvokeAsync("getVehicleManufacturers3", New Object() {in0}, Me.getVehicleManufacturers3OperationCompleted,
                           userState)
        End Sub

        Private Sub OngetVehicleManufacturers3OperationCompleted(ByVal arg As Object)
            ' Checking the backing field first means the cast and allocation below happen only
            ' when someone listens.
            If (Not (Me.getVehicleManufacturers3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs =
                        CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getVehicleManufacturers3Completed(Me,
                                                             New getVehicleManufacturers3CompletedEventArgs(
                                                                 invokeArgs.Results, invokeArgs.Error,
                                                                 invokeArgs.Cancelled,
                                                                 invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' The VehicleModels2 call follows the same RPC pattern. Its result is read from
        ''' getVehicleModels2Return under the TecdocToCat namespace.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")> _
        Public Function getVehicleModels2( _
                    ByVal in0 As VehicleModels2Request) _
                        As <System.Xml.Serialization.SoapElementAttribute("getVehicleModels2Return")> VehicleModels2Response
            ' The only argument is in0. Any filter the caller wants must already be set on the
            ' request object before this call.
            Dim results() As Object = Me.Invoke("getVehicleModels2", New Object() {in0})
            Return CType(results(0), VehicleModels2Response)
        End Function

        Public Overloads Sub getVehicleModels2Async(ByVal in0 As VehicleModels2Request)
            Me.getVehicleModels2Async(in0, Nothing)
        End Sub

        Public Overloads Sub getVehicleModels2Async(ByVal in0 As VehicleModels2Request, ByVal userState As Object)
            If (Me.getVehicleModels2OperationCompleted Is Nothing) Then
                ' AddressOf binds to this instance, so the delegate keeps the client alive while
                ' calls are pending.
                Me.getVehicleModels2OperationCompleted = AddressOf Me.OngetVehicleModels2OperationCompleted
            End If
            Me.InvokeAsync("getVehicleModels2", New Object() {in0}, Me.getVehicleModels2OperationCompleted,
                           userState)
        End Sub

        Private Sub OngetVehicleModels2OperationCompleted(ByVal arg As Object)
            ' If handlers are detached before the reply arrives, the reply is silently dropped
            ' here.
            If (Not (Me.getVehicleModels2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs =
                        CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getVehicleModels2Completed(Me,
                                                      New getVehicleModels2CompletedEventArgs(invokeArgs.Results,
                                                                                              invokeArgs.Error,
                                                                                              invokeArgs.Cancelled,
                                                                                              invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Has its own request, response and return element, separate from getVehicleModels2.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")> _
        Public Function getVehicleModels3( _
                    ByVal in0 As VehicleModels3Request) _
                        As <System.Xml.Serialization.SoapElementAttribute("getVehicleModels3Return")> VehicleModels3Response
            Dim results() As Object = Me.Invoke("getVehicleModels3", New Object() {in0})
            ' The cast fixes the return type, so a reply of another type fails here and not later
            ' in the caller.
            Return CType(results(0), VehicleModels3Response)
        End Function

        Public Overloads Sub getVehicleModels3Async(ByVal in0 As VehicleModels3Request)
            Me.getVehicleModels3Async(in0, Nothing)
        End Sub

        Public Overloads Sub getVehicleModels3Async(ByVal in0 As VehicleModels3Request, ByVal userState As Object)
            If (Me.getVehicleModels3OperationCompleted Is Nothing) Then
                Me.getVehicleModels3OperationCompleted = AddressOf Me.OngetVehicleModels3OperationCompleted
            End If
            ' Passing the cached delegate, not a new one, keeps one callback per operation for the
            ' client's whole life.
            Me.InvokeAsync("getVehicleModels3", New Object() {in0}, Me.getVehicleModels3OperationCompleted,
                           userState)
        End Sub

        Private Sub OngetVehicleModels3OperationCompleted(ByVal arg As Object)
            If (Not (Me.getVehicleModels3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs =
                        CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getVehicleModels3Completed(Me,
                                                      New getVehicleModels3CompletedEventArgs(invokeArgs.Results,
                                                                                              invokeArgs.Error,
                                                                                              invokeArgs.Cancelled,
                                                                                              invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Response element getVehicleSimplifiedSelection2Return; the request type
        ''' VehicleSimplifiedSelection2Request is also used by getVehicleSimplifiedSelection3 below.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")> _
        Public Function getVehicleSimplifiedSelection2( _
                    ByVal in0 As VehicleSimplifiedSelection2Request) _
                        As <System.Xml.Serialization.SoapElementAttribute("getVehicleSimplifiedSelection2Return")> VehicleSimplifiedSelection2Response
            ' Blocks like the other synchronous calls. A timeout or network failure surfaces as an
            ' exception here, not as a status in the response.
            Dim results() As Object = Me.Invoke("getVehicleSimplifiedSelection2", New Object() {in0})
            Return CType(results(0), VehicleSimplifiedSelection2Response)
        End Function

        Public Overloads Sub getVehicleSimplifiedSelection2Async(ByVal in0 As VehicleSimplifiedSelection2Request)
            Me.getVehicleSimplifiedSelection2Async(in0, Nothing)
        End Sub

        Public Overloads Sub getVehicleSimplifiedSelection2Async(ByVal in0 As VehicleSimplifiedSelection2Request,
                                                                 ByVal userState As Object)
            If (Me.getVehicleSimplifiedSelection2OperationCompleted Is Nothing) Then
                Me.getVehicleSimplifiedSelection2OperationCompleted =
                    AddressOf Me.OngetVehicleSimplifiedSelection2OperationCompleted
            End If
            ' The operation name and the cached callback must belong to the same operation. Mixing
            ' them up would raise the wrong event with the wrong args type.
            Me.InvokeAsync("getVehicleSimplifiedSelection2", New Object() {in0},
                           Me.getVehicleSimplifiedSelection2OperationCompleted, userState)
        End Sub

        Private Sub OngetVehicleSimplifiedSelection2OperationCompleted(ByVal arg As Object)
            If (Not (Me.getVehicleSimplifiedSelection2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs =
                        CType(arg, System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The event args receive Results untouched, so Results(0) holds the
                ' VehicleSimplifiedSelection2Response when the call succeeded.
                RaiseEvent getVehicleSimplifiedSelection2Completed(Me,
                                                                   New getVehicleSimplifiedSelection2CompletedEventArgs(
                                                                       invokeArgs.Results, invokeArgs.Error,
                                                                       invokeArgs.Cancelled,
                                                                       invokeArgs.UserState))
            End If
        End Sub

        ''' <summary>
        ''' Although this is the ...3 operation, it takes a VehicleSimplifiedSelection2Request. Only
        ''' the response type and return element change, so one request object can feed both
        ''' getVehicleSimplifiedSelection2 and getVehicleSimplifiedSelection3.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")> _
        Public Function getVehicleSimplifiedSelection3( _
                    ByVal in0 As VehicleSimplifiedSelection2Request) _
                        As <System.Xml.Serialization.SoapElementAttribute("getVehicleSimplifiedSelection3Return")> VehicleSimplifiedSelection3Response
            ' The name string must read ...3, not ...2. Otherwise Invoke would use the metadata of
            ' the ...2 method and cast its reply to the wrong type.
            Dim results() As Object = Me.Invoke("getVehicleSimplifiedSelection3", New Object() {in0})
            Return CType(results(0), VehicleSimplifiedSelection3Response)
        End Function

        ''' <summary>
        ''' Forwards to the overload that takes a userState, passing Nothing, and so reaches
        ''' InvokeAsync with the ...3 callback and event.
        ''' </summary>
        Public Overloads Sub getVehicleSimplifiedSelection3Async(ByVal in0 As VehicleSimplifiedSelection2Request)
            Me.getVehicleSimplifiedSelection3Async(in0, Nothing)
        End Sub

    End Class


End Namespace
