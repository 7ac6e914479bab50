' Wraps a SOAP web service as a client proxy and defines the request, record and response types
' that cross the wire for two vendor-id lookups and a simplified vehicle selection. Each operation
' can be called in two ways: a blocking call through Invoke that returns the typed response, or an
' Async call through InvokeAsync whose completion runs through a cached callback and then raises a
' per-operation Completed event. Request objects are serialized with SOAP encoding into the
' namespaces set on each type. Responses come back as a status, a status text and a sequence
' wrapper that holds an empty flag and an array of records.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace TecDocProxy
    
    Partial Public Class TecdocToCatService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion callbacks are created on the first Async call for their operation and then
        ''' reused, so later calls do not allocate a new delegate; they stay Nothing until that
        ''' operation is first started asynchronously.
        ''' </summary>
        Private getVehicleSimplifiedSelection3OperationCompleted As System.Threading.SendOrPostCallback
        
        Private getVehicleSimplifiedSelection4OperationCompleted As System.Threading.SendOrPostCallback
        
        Private getVendorIdsOperationCompleted As System.Threading.SendOrPostCallback
        
        Private getVendorIds2OperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Raised only when a handler is attached when the call completes; with no subscriber the
        ''' result of an Async call is dropped.
        ''' </summary>
        Public Event getVehicleSimplifiedSelection3Completed As getVehicleSimplifiedSelection3CompletedEventHandler
        
        Public Event getVehicleSimplifiedSelection4Completed As getVehicleSimplifiedSelection4CompletedEventHandler
        
        Public Event getVendorIdsCompleted As getVendorIdsCompletedEventHandler
        
        Public Event getVendorIds2Completed As getVendorIds2CompletedEventHandler
        
        ''' <summary>
        ''' Starts the call without blocking; userState travels with the call and comes back in the
        ''' Completed event args, and it is also the key that CancelAsync uses to find this call.
        ''' </summary>
        Public Overloads Sub getVehicleSimplifiedSelection3Async(ByVal in0 As VehicleSimplifiedSelection2Request, ByVal userState As Object)
            ' Lazy creation of the delegate, so the field is filled once per proxy instance and
            ' not on every call.
            If (Me.getVehicleSimplifiedSelection3OperationCompleted Is Nothing) Then
                Me.getVehicleSimplifiedSelection3OperationCompleted = AddressOf Me.OngetVehicleSimplifiedSelection3OperationCompleted
            End If
            ' The operation name must match the name the service expects, and the single request
            ' object is wrapped in a one-element array because InvokeAsync takes the parameters
            ' positionally.
            Me.InvokeAsync("getVehicleSimplifiedSelection3", New Object() {in0}, Me.getVehicleSimplifiedSelection3OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' The base class runs this when the asynchronous call ends; arg carries the outcome as
        ''' InvokeCompletedEventArgs.
        ''' </summary>
        Private Sub OngetVehicleSimplifiedSelection3OperationCompleted(ByVal arg As Object)
            ' getVehicleSimplifiedSelection3CompletedEvent is the hidden backing field Visual
            ' Basic creates for the event; it is Nothing when no handler is attached, so nothing
            ' is built or raised in that case.
            If (Not (Me.getVehicleSimplifiedSelection3CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Results, Error, Cancelled and UserState are passed through unchanged; a failed
                ' or cancelled call still raises the event, and the handler has to check Error and
                ' Cancelled before it reads the result.
                RaiseEvent getVehicleSimplifiedSelection3Completed(Me, New getVehicleSimplifiedSelection3CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' RPC-style SOAP with an empty action string; the request and response wrapper elements
        ''' are placed in the given namespace, so changing it breaks the match with the server.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getVehicleSimplifiedSelection4(ByVal in0 As VehicleSimplifiedSelectionRequest) As <System.Xml.Serialization.SoapElementAttribute("getVehicleSimplifiedSelection4Return")> VehicleSimplifiedSelection4Response
            ' Invoke blocks until the reply arrives and throws if the service returns a SOAP fault
            ' or the transport fails, so no response object is returned in those cases.
            Dim results() As Object = Me.Invoke("getVehicleSimplifiedSelection4", New Object() {in0})
            ' The return value is the first element of the results array; a reply of another type
            ' would make CType throw an InvalidCastException.
            Return CType(results(0),VehicleSimplifiedSelection4Response)
        End Function
        
        ''' <summary>
        ''' Convenience overload with no caller state; calls made this way pass Nothing as
        ''' userState.
        ''' </summary>
        Public Overloads Sub getVehicleSimplifiedSelection4Async(ByVal in0 As VehicleSimplifiedSelectionRequest)
            Me.getVehicleSimplifiedSelection4Async(in0, Nothing)
        End Sub
        
        ''' <summary>
        ''' Same flow as the other Async methods, but it uses its own cached callback and raises its
        ''' own event, so handlers for different operations do not see each other's results.
        ''' </summary>
        Public Overloads Sub getVehicleSimplifiedSelection4Async(ByVal in0 As VehicleSimplifiedSelectionRequest, ByVal userState As Object)
            If (Me.getVehicleSimplifiedSelection4OperationCompleted Is Nothing) Then
                Me.getVehicleSimplifiedSelection4OperationCompleted = AddressOf Me.OngetVehicleSimplifiedSelection4OperationCompleted
            End If
            Me.InvokeAsync("getVehicleSimplifiedSelection4", New Object() {in0}, Me.getVehicleSimplifiedSelection4OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Converts the base class outcome into the typed event for the selection-4 operation.
        ''' </summary>
        Private Sub OngetVehicleSimplifiedSelection4OperationCompleted(ByVal arg As Object)
            If (Not (Me.getVehicleSimplifiedSelection4CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getVehicleSimplifiedSelection4Completed(Me, New getVehicleSimplifiedSelection4CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The return element is named getVendorIdsReturn in the SOAP reply and is deserialized as
        ''' VendorIdsResponse.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getVendorIds(ByVal in0 As VendorIdsRequest) As <System.Xml.Serialization.SoapElementAttribute("getVendorIdsReturn")> VendorIdsResponse
            ' The blocking path for the vendor-id lookup; the request goes across as the only
            ' positional argument.
            Dim results() As Object = Me.Invoke("getVendorIds", New Object() {in0})
            Return CType(results(0),VendorIdsResponse)
        End Function
        
        ''' <summary>
        ''' Forwards to the two-argument overload so that the delegate caching happens in one place.
        ''' </summary>
        Public Overloads Sub getVendorIdsAsync(ByVal in0 As VendorIdsRequest)
            Me.getVendorIdsAsync(in0, Nothing)
        End Sub
        
        ''' <summary>
        ''' The completion callback for this operation is created on first use and kept in
        ''' getVendorIdsOperationCompleted.
        ''' </summary>
        Public Overloads Sub getVendorIdsAsync(ByVal in0 As VendorIdsRequest, ByVal userState As Object)
            If (Me.getVendorIdsOperationCompleted Is Nothing) Then
                Me.getVendorIdsOperationCompleted = AddressOf Me.OngetVendorIdsOperationCompleted
            End If
            Me.InvokeAsync("getVendorIds", New Object() {in0}, Me.getVendorIdsOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Runs when the vendor-id call completes; it raises getVendorIdsCompleted only when a
        ''' handler is attached.
        ''' </summary>
        Private Sub OngetVendorIdsOperationCompleted(ByVal arg As Object)
            If (Not (Me.getVendorIdsCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getVendorIdsCompleted(Me, New getVendorIdsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The second vendor-id operation uses the same namespaces as the first but its own request
        ''' and response types, which differ in the type of carType.
        ''' </summary>
        <System.Web.Services.Protocols.SoapRpcMethodAttribute("", RequestNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat", ResponseNamespace:="http://webservice-cs.tecdoc.net/pegasus-2-0/services/TecdocToCat")>  _
        Public Function getVendorIds2(ByVal in0 As VendorIds2Request) As <System.Xml.Serialization.SoapElementAttribute("getVendorIds2Return")> VendorIds2Response
            ' Calls getVendorIds2 synchronously and takes element 0 of the results as the
            ' VendorIds2Response.
            Dim results() As Object = Me.Invoke("getVendorIds2", New Object() {in0})
            Return CType(results(0),VendorIds2Response)
        End Function
        
        ''' <summary>
        ''' Starts getVendorIds2 with no user state.
        ''' </summary>
        Public Overloads Sub getVendorIds2Async(ByVal in0 As VendorIds2Request)
            Me.getVendorIds2Async(in0, Nothing)
        End Sub
        
        ''' <summary>
        ''' Lazily caches the callback for getVendorIds2 and then hands the request to InvokeAsync.
        ''' </summary>
        Public Overloads Sub getVendorIds2Async(ByVal in0 As VendorIds2Request, ByVal userState As Object)
            If (Me.getVendorIds2OperationCompleted Is Nothing) Then
                Me.getVendorIds2OperationCompleted = AddressOf Me.OngetVendorIds2OperationCompleted
            End If
            Me.InvokeAsync("getVendorIds2", New Object() {in0}, Me.getVendorIds2OperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Turns the base completion into getVendorIds2Completed, copying the error and cancel
        ''' flags through.
        ''' </summary>
        Private Sub OngetVendorIds2OperationCompleted(ByVal arg As Object)
            If (Not (Me.getVendorIds2CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent getVendorIds2Completed(Me, New getVendorIds2CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Cancels the pending Async call that was started with the same userState object; Shadows
        ''' hides the base member but only forwards to it.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Returns True only for an absolute URL whose host is localhost, in any letter case, and
        ''' whose port is 1024 or higher.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' A null or empty url returns False before any parsing.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A string that is not an absolute URI makes this constructor throw UriFormatException
            ' instead of returning False.
            Dim wsUri As System.Uri = New System.Uri(url)
            ' Both tests must hold: host LOCALHOST on port 8080 returns True, but the same host on
            ' the default HTTP port 80 returns False because 80 is below 1024.
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    ''' <summary>
    ''' Carries an address, a provider number and a validity period in hours; it inherits from
    ''' DynamicAddressRequestSrc so that it can be sent wherever that base type is declared.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://datatype.cat.tecdoc.net"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DynamicAddressRequest
        Inherits DynamicAddressRequestSrc
        
        ''' <summary>
        ''' Sent as a nil element when Nothing, because of IsNullable on its property.
        ''' </summary>
        Private addressField As String
        
        ''' <summary>
        ''' Integer fields are value types, so they are always serialized; an unset provider is sent
        ''' as 0.
        ''' </summary>
        Private providerField As Integer
        
        ''' <summary>
        ''' Defaults to 0 when not set, and 0 is sent as such rather than being left out.
        ''' </summary>
        Private validityHoursField As Integer
        
        ''' <summary>
        ''' IsNullable makes the serializer write an element marked as nil for Nothing, instead of
        ''' leaving the element out.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property address() As String
            Get
                Return Me.addressField
            End Get
            Set
                Me.addressField = value
            End Set
        End Property
        
        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set
                Me.providerField = value
            End Set
        End Property
        
        Public Property validityHours() As Integer
            Get
                Return Me.validityHoursField
            End Get
            Set
                Me.validityHoursField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' The SoapInclude attribute registers DynamicAddressRequest with the serializer, so an
    ''' instance of the derived class can be written where this empty base type is declared.
    ''' </summary>
    <System.Xml.Serialization.SoapIncludeAttribute(GetType(DynamicAddressRequest)),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://datatype.cat.tecdoc.net"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class DynamicAddressRequestSrc
    End Class
    
    ''' <summary>
    ''' One row of a getVendorIds2 result; every member is a nullable string or nullable number, so
    ''' a value the server leaves nil comes back as Nothing rather than as 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class VendorIds2Record
        
        Private manuNameField As String
        
        Private vendorNameField As String
        
        ''' <summary>
        ''' Long? rather than Long, so callers must check HasValue before reading Value, or reading
        ''' Value will throw.
        ''' </summary>
        Private markIdField As System.Nullable(Of Long)
        
        Private manuIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' The two linked-count fields are Integer? and are Nothing when the server sends them as
        ''' nil.
        ''' </summary>
        Private linkedCarsField As System.Nullable(Of Integer)
        
        Private linkedArticlesField As System.Nullable(Of Integer)
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property manuName() As String
            Get
                Return Me.manuNameField
            End Get
            Set
                Me.manuNameField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property vendorName() As String
            Get
                Return Me.vendorNameField
            End Get
            Set
                Me.vendorNameField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property markId() As System.Nullable(Of Long)
            Get
                Return Me.markIdField
            End Get
            Set
                Me.markIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property manuId() As System.Nullable(Of Long)
            Get
                Return Me.manuIdField
            End Get
            Set
                Me.manuIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property linkedCars() As System.Nullable(Of Integer)
            Get
                Return Me.linkedCarsField
            End Get
            Set
                Me.linkedCarsField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property linkedArticles() As System.Nullable(Of Integer)
            Get
                Return Me.linkedArticlesField
            End Get
            Set
                Me.linkedArticlesField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class VendorIds2RecordSeq
        
        Private emptyField As Boolean
        
        Private arrayField() As VendorIds2Record
        
        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set
                Me.emptyField = value
            End Set
        End Property
        
        ''' <summary>
        ''' May deserialize as Nothing; when it has values, each element is one VendorIds2Record.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As VendorIds2Record()
            Get
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class VendorIds2Response
        
        Private statusField As Integer
        
        Private statusTextField As String
        
        ''' <summary>
        ''' May be Nothing, for example when the server sends it as nil, so check it before reading
        ''' data.array.
        ''' </summary>
        Private dataField As VendorIds2RecordSeq
        
        Public Property status() As Integer
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property statusText() As String
            Get
                Return Me.statusTextField
            End Get
            Set
                Me.statusTextField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property data() As VendorIds2RecordSeq
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class VendorIds2Request
        
        Private countriesCarSelectionField As String
        
        ''' <summary>
        ''' A Boolean cannot be omitted, so leaving it unset sends False.
        ''' </summary>
        Private countryGroupFlagField As Boolean
        
        Private langField As String
        
        Private searchExactField As Boolean
        
        Private providerField As Integer
        
        ''' <summary>
        ''' A String here, whereas VendorIdsRequest declares carType as Integer; the two request
        ''' types cannot be swapped.
        ''' </summary>
        Private carTypeField As String
        
        Private searchPatternField As String
        
        Private countryUserSettingField As String
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property countriesCarSelection() As String
            Get
                Return Me.countriesCarSelectionField
            End Get
            Set
                Me.countriesCarSelectionField = value
            End Set
        End Property
        
        Public Property countryGroupFlag() As Boolean
            Get
                Return Me.countryGroupFlagField
            End Get
            Set
                Me.countryGroupFlagField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property lang() As String
            Get
                Return Me.langField
            End Get
            Set
                Me.langField = value
            End Set
        End Property
        
        Public Property searchExact() As Boolean
            Get
                Return Me.searchExactField
            End Get
            Set
                Me.searchExactField = value
            End Set
        End Property
        
        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set
                Me.providerField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property carType() As String
            Get
                Return Me.carTypeField
            End Get
            Set
                Me.carTypeField = value
            End Set
        End Property
        
        ''' <summary>
        ''' A nil element is sent when searchPattern is Nothing; whether that is treated differently
        ''' from an empty string is up to the server.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property searchPattern() As String
            Get
                Return Me.searchPatternField
            End Get
            Set
                Me.searchPatternField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property countryUserSetting() As String
            Get
                Return Me.countryUserSettingField
            End Get
            Set
                Me.countryUserSettingField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class VendorIdsRecord
        
        Private manuNameField As String
        
        Private vendorNameField As String
        
        ''' <summary>
        ''' Nullable Long, so a nil markId from the server comes back as Nothing rather than 0.
        ''' </summary>
        Private markIdField As System.Nullable(Of Long)
        
        Private manuIdField As System.Nullable(Of Long)
        
        Private linkedCarsField As System.Nullable(Of Integer)
        
        Private linkedArticlesField As System.Nullable(Of Integer)
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property manuName() As String
            Get
                Return Me.manuNameField
            End Get
            Set
                Me.manuNameField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property vendorName() As String
            Get
                Return Me.vendorNameField
            End Get
            Set
                Me.vendorNameField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property markId() As System.Nullable(Of Long)
            Get
                Return Me.markIdField
            End Get
            Set
                Me.markIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property manuId() As System.Nullable(Of Long)
            Get
                Return Me.manuIdField
            End Get
            Set
                Me.manuIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property linkedCars() As System.Nullable(Of Integer)
            Get
                Return Me.linkedCarsField
            End Get
            Set
                Me.linkedCarsField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property linkedArticles() As System.Nullable(Of Integer)
            Get
                Return Me.linkedArticlesField
            End Get
            Set
                Me.linkedArticlesField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class VendorIdsRecordSeq
        
        Private emptyField As Boolean
        
        Private arrayField() As VendorIdsRecord
        
        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set
                Me.emptyField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Each element is a VendorIdsRecord; the property is Nothing when the element is nil or
        ''' missing in the reply.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As VendorIdsRecord()
            Get
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class VendorIdsResponse
        
        Private statusField As Integer
        
        Private statusTextField As String
        
        Private dataField As VendorIdsRecordSeq
        
        ''' <summary>
        ''' An Integer, so a missing status deserializes as 0.
        ''' </summary>
        Public Property status() As Integer
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property statusText() As String
            Get
                Return Me.statusTextField
            End Get
            Set
                Me.statusTextField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property data() As VendorIdsRecordSeq
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class VendorIdsRequest
        
        Private countriesCarSelectionField As String
        
        Private countryGroupFlagField As Boolean
        
        Private langField As String
        
        ''' <summary>
        ''' searchExact is a plain Boolean and is always sent, False by default.
        ''' </summary>
        Private searchExactField As Boolean
        
        Private providerField As Integer
        
        ''' <summary>
        ''' Integer carType means 0 is sent when the caller does not set it; there is no way to send
        ''' nil for this member.
        ''' </summary>
        Private carTypeField As Integer
        
        Private searchPatternField As String
        
        Private countryUserSettingField As String
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property countriesCarSelection() As String
            Get
                Return Me.countriesCarSelectionField
            End Get
            Set
                Me.countriesCarSelectionField = value
            End Set
        End Property
        
        Public Property countryGroupFlag() As Boolean
            Get
                Return Me.countryGroupFlagField
            End Get
            Set
                Me.countryGroupFlagField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property lang() As String
            Get
                Return Me.langField
            End Get
            Set
                Me.langField = value
            End Set
        End Property
        
        Public Property searchExact() As Boolean
            Get
                Return Me.searchExactField
            End Get
            Set
                Me.searchExactField = value
            End Set
        End Property
        
        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set
                Me.providerField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Changing this to a String would change the wire type and no longer match getVendorIds,
        ''' which expects the integer form.
        ''' </summary>
        Public Property carType() As Integer
            Get
                Return Me.carTypeField
            End Get
            Set
                Me.carTypeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property searchPattern() As String
            Get
                Return Me.searchPatternField
            End Get
            Set
                Me.searchPatternField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Nil-able like the other string criteria; Nothing is written as a nil element, not left
        ''' out.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property countryUserSetting() As String
            Get
                Return Me.countryUserSettingField
            End Get
            Set
                Me.countryUserSettingField = value
            End Set
        End Property
    End Class
    
End Namespace
