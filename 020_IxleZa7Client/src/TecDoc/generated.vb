' Defines the data objects that a SOAP-encoded XML serializer converts to and from two remote
' operations: listing vehicle manufacturers, and fetching manufacturer contact details by brand
' number in two record layouts. Each operation uses the same chain: a Request carries the call
' parameters out, and a Response wraps an integer status, a status text and a RecordSeq, which
' holds an array of Record objects plus a separate empty flag. Every class is partial and keeps
' private backing fields behind public properties. Each setter stores the value and then raises
' PropertyChanged with the property's name, so observers such as data bindings see each
' assignment. No property validates its input or checks values against one another, so keeping
' status, empty and the array consistent is left to whoever reads or fills them.
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace TecDoc
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class VehicleManufacturers2RecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds the manufacturer records of one reply. It stays Nothing until assigned, and it is
        ''' Nothing when the reply carries a nil element.
        ''' </summary>
        Private arrayField As VehicleManufacturers2Record()
        
        ''' <summary>
        ''' This flag is stored on its own and never derived from the array, so empty = False can
        ''' coexist with a Nothing array. Readers should check both before indexing.
        ''' </summary>
        Private emptyField As Boolean
        
        ''' <summary>
        ''' IsNullable:=true makes the serializer write Nothing as an explicit nil element instead
        ''' of dropping it, and read a nil element back as Nothing.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As VehicleManufacturers2Record()
            Get
                ' Returns the stored array reference itself. Changing its elements in place
                ' changes this object without raising PropertyChanged; only assigning a new array
                ' does.
                Return Me.arrayField
            End Get
            Set
                ' The value is stored before the event is raised, so a handler that reads the
                ' array back already sees the new one.
                Me.arrayField = value
                ' There is no equality check, so assigning the same array again still fires
                ' "array". The string must match the property name exactly, or bound listeners
                ' will not refresh.
                Me.RaisePropertyChanged("array")
            End Set
        End Property
        
        ''' <summary>
        ''' Boolean cannot be Nothing, so there is no IsNullable here: the element is always
        ''' serialized, and it reads False until set.
        ''' </summary>
        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set
                Me.emptyField = value
                Me.RaisePropertyChanged("empty")
            End Set
        End Property
        
        ''' <summary>
        ''' Declaring the event gives Visual Basic a hidden backing delegate named
        ''' PropertyChangedEvent, which RaisePropertyChanged reads directly.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected, so code in another part of this partial class or in a subclass can raise
        ''' change notices for values of its own.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Copying the delegate to a local first means a handler removed on another thread
            ' between the test and the call cannot leave a Nothing reference to invoke.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' Not binds more loosely than Is, so this reads as Not (propertyChanged Is Nothing).
            ' With no handlers attached, the setter just stores the value and returns.
            If (Not (propertyChanged) Is Nothing) Then
                ' Handlers run synchronously on the setter's thread, with this instance as sender.
                ' An exception thrown by a handler escapes the setter after the field has already
                ' changed.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class VehicleManufacturers2Response
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Wraps the returned records. It is Nothing until set or when the reply's data element is
        ''' nil, so callers must test it before reading its array.
        ''' </summary>
        Private dataField As VehicleManufacturers2RecordSeq
        
        ''' <summary>
        ''' Integer, so it defaults to 0 until assigned and is always serialized. No code here gives
        ''' meaning to particular values.
        ''' </summary>
        Private statusField As Integer
        
        ''' <summary>
        ''' Free text accompanying status. It may be Nothing, and nothing here ties it to the
        ''' numeric code.
        ''' </summary>
        Private statusTextField As String
        
        ''' <summary>
        ''' A Nothing data value round-trips as a nil element, which keeps "no data" distinct from a
        ''' RecordSeq whose empty flag is set.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property data() As VehicleManufacturers2RecordSeq
            Get
                ' Returns the shared RecordSeq instance. Edits made through it raise events on
                ' that nested object, not on this response.
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
                ' Only replacing the whole RecordSeq raises "data" here. Listeners interested in
                ' the records themselves must also subscribe to the nested object.
                Me.RaisePropertyChanged("data")
            End Set
        End Property
        
        ''' <summary>
        ''' No IsNullable because Integer is a value type, so a status is written even when it was
        ''' never set.
        ''' </summary>
        Public Property status() As Integer
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
                ' Setting status does not touch statusText or data. The three are independent and
                ' may be assigned in any order.
                Me.RaisePropertyChanged("status")
            End Set
        End Property
        
        ''' <summary>
        ''' Both Nothing and an empty string are possible and serialize differently: the first as a
        ''' nil element, the second as an empty one.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property statusText() As String
            Get
                Return Me.statusTextField
            End Get
            Set
                Me.statusTextField = value
                Me.RaisePropertyChanged("statusText")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same pattern as the other classes. Each class has its own copy because none of them
        ''' shares a common base type.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' A fresh event-args object is created per notification, carrying only the
                ' property name and not the old or new value.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class VehicleManufacturers2Request
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Plain Integer, so 0 is sent when the caller never assigns it. No code here defines which
        ''' numbers are valid.
        ''' </summary>
        Private carTypeField As Integer
        
        ''' <summary>
        ''' Sent as a nil element when left as Nothing. The string is passed through unparsed and
        ''' unchecked.
        ''' </summary>
        Private countriesCarSelectionField As String
        
        ''' <summary>
        ''' Defaults to False and is always serialized, so leaving it unset is indistinguishable
        ''' from explicitly sending False.
        ''' </summary>
        Private countryGroupFlagField As Boolean
        
        ''' <summary>
        ''' Like countryGroupFlag, a non-nullable Boolean that is always sent and defaults to False.
        ''' </summary>
        Private evalFavorField As Boolean
        
        ''' <summary>
        ''' Nullable(Of Integer) lets the request tell "not given" apart from 0. For example,
        ''' Nothing goes out as a nil element, while New Nullable(Of Integer)(0) goes out as the
        ''' value 0.
        ''' </summary>
        Private favouredListField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' A reference type with IsNullable, so an unset language is sent as nil rather than as an
        ''' empty string.
        ''' </summary>
        Private langField As String
        
        ''' <summary>
        ''' Integer default 0 applies if the caller forgets it. Nothing in this class enforces that
        ''' a provider was chosen.
        ''' </summary>
        Private providerField As Integer
        
        ''' <summary>
        ''' Each request property can be set in any order. No setter depends on another, and all
        ''' values are read only when the object is serialized.
        ''' </summary>
        Public Property carType() As Integer
            Get
                Return Me.carTypeField
            End Get
            Set
                Me.carTypeField = value
                ' Notifies with "carType". The literal must follow the property if it is renamed,
                ' because nothing ties the two together.
                Me.RaisePropertyChanged("carType")
            End Set
        End Property
        
        ''' <summary>
        ''' Nothing maps to a nil element on the wire. There is no trimming or format check before
        ''' sending.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property countriesCarSelection() As String
            Get
                Return Me.countriesCarSelectionField
            End Get
            Set
                Me.countriesCarSelectionField = value
                ' The event fires even when the same string is assigned again, because the setter
                ' compares nothing.
                Me.RaisePropertyChanged("countriesCarSelection")
            End Set
        End Property
        
        ''' <summary>
        ''' Non-nullable flag without IsNullable. Its False default is always serialized along with
        ''' the other fields.
        ''' </summary>
        Public Property countryGroupFlag() As Boolean
            Get
                Return Me.countryGroupFlagField
            End Get
            Set
                Me.countryGroupFlagField = value
                Me.RaisePropertyChanged("countryGroupFlag")
            End Set
        End Property
        
        ''' <summary>
        ''' Assigning True or False raises "evalFavor" regardless of the previous value.
        ''' </summary>
        Public Property evalFavor() As Boolean
            Get
                Return Me.evalFavorField
            End Get
            Set
                Me.evalFavorField = value
                Me.RaisePropertyChanged("evalFavor")
            End Set
        End Property
        
        ''' <summary>
        ''' IsNullable together with Nullable(Of Integer) lets Nothing serialize as nil; HasValue
        ''' tells callers whether a number is present.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property favouredList() As System.Nullable(Of Integer)
            Get
                Return Me.favouredListField
            End Get
            Set
                ' Assigning Nothing clears the value and still raises "favouredList", so listeners
                ' should check HasValue rather than assume a number.
                Me.favouredListField = value
                Me.RaisePropertyChanged("favouredList")
            End Set
        End Property
        
        ''' <summary>
        ''' The language string is stored exactly as given. Case and format are not normalised here.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property lang() As String
            Get
                Return Me.langField
            End Get
            Set
                Me.langField = value
                Me.RaisePropertyChanged("lang")
            End Set
        End Property
        
        ''' <summary>
        ''' Same default-0 rule as carType, because the type is a non-nullable Integer.
        ''' </summary>
        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set
                Me.providerField = value
                ' Raises "provider". Like every setter here, it performs no range check.
                Me.RaisePropertyChanged("provider")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class ManufacturerInfosById2Record
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Address lines one to six are independent strings. No code here joins them or skips
        ''' blanks, so a display must drop Nothing entries itself.
        ''' </summary>
        Private addressLine1Field As String
        
        Private addressLine2Field As String
        
        Private addressLine3Field As String
        
        Private addressLine4Field As String
        
        Private addressLine5Field As String
        
        Private addressLine6Field As String
        
        Private addressNameField As String
        
        ''' <summary>
        ''' Long wrapped in Nullable, so a record without an address type reads as Nothing rather
        ''' than 0.
        ''' </summary>
        Private addressTypeField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Country is a free string here, while the request passes its own country string
        ''' separately. Nothing here compares the two.
        ''' </summary>
        Private countryField As String
        
        ''' <summary>
        ''' Description lines one to three, like the address lines, are kept apart and may each be
        ''' Nothing.
        ''' </summary>
        Private description1Field As String
        
        Private description2Field As String
        
        Private description3Field As String
        
        Private emailField As String
        
        Private faxField As String
        
        ''' <summary>
        ''' Kept as a string and never parsed, so any numeric handling belongs to the caller.
        ''' </summary>
        Private logoDocIdField As String
        
        Private nameField As String
        
        Private phoneField As String
        
        ''' <summary>
        ''' Stored as received, without Uri validation, and it may be Nothing or malformed.
        ''' </summary>
        Private wwwURLField As String
        
        ''' <summary>
        ''' Each of the 18 properties in this record carries IsNullable, so any field, including the
        ''' typed addressType, may come back as Nothing.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property addressLine1() As String
            Get
                Return Me.addressLine1Field
            End Get
            Set
                Me.addressLine1Field = value
                ' The event names the property just assigned, letting a bound view refresh only
                ' that one address line.
                Me.RaisePropertyChanged("addressLine1")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property addressLine2() As String
            Get
                Return Me.addressLine2Field
            End Get
            Set
                Me.addressLine2Field = value
                Me.RaisePropertyChanged("addressLine2")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property addressLine3() As String
            Get
                Return Me.addressLine3Field
            End Get
            Set
                Me.addressLine3Field = value
                Me.RaisePropertyChanged("addressLine3")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property addressLine4() As String
            Get
                Return Me.addressLine4Field
            End Get
            Set
                Me.addressLine4Field = value
                Me.RaisePropertyChanged("addressLine4")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property addressLine5() As String
            Get
                Return Me.addressLine5Field
            End Get
            Set
                Me.addressLine5Field = value
                Me.RaisePropertyChanged("addressLine5")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property addressLine6() As String
            Get
                Return Me.addressLine6Field
            End Get
            Set
                Me.addressLine6Field = value
                Me.RaisePropertyChanged("addressLine6")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property addressName() As String
            Get
                Return Me.addressNameField
            End Get
            Set
                Me.addressNameField = value
                Me.RaisePropertyChanged("addressName")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property addressType() As System.Nullable(Of Long)
            Get
                Return Me.addressTypeField
            End Get
            Set
                Me.addressTypeField = value
                ' Raises "addressType" even when the same value or Nothing is assigned again.
                Me.RaisePropertyChanged("addressType")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property country() As String
            Get
                Return Me.countryField
            End Get
            Set
                Me.countryField = value
                Me.RaisePropertyChanged("country")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property description1() As String
            Get
                Return Me.description1Field
            End Get
            Set
                Me.description1Field = value
                Me.RaisePropertyChanged("description1")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property description2() As String
            Get
                Return Me.description2Field
            End Get
            Set
                Me.description2Field = value
                Me.RaisePropertyChanged("description2")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property description3() As String
            Get
                Return Me.description3Field
            End Get
            Set
                Me.description3Field = value
                Me.RaisePropertyChanged("description3")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property email() As String
            Get
                Return Me.emailField
            End Get
            Set
                Me.emailField = value
                Me.RaisePropertyChanged("email")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property fax() As String
            Get
                Return Me.faxField
            End Get
            Set
                Me.faxField = value
                Me.RaisePropertyChanged("fax")
            End Set
        End Property
        
        ''' <summary>
        ''' The identifier is exposed as text and nothing here resolves it to a resource.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property logoDocId() As String
            Get
                Return Me.logoDocIdField
            End Get
            Set
                Me.logoDocIdField = value
                Me.RaisePropertyChanged("logoDocId")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
                Me.RaisePropertyChanged("name")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property phone() As String
            Get
                Return Me.phoneField
            End Get
            Set
                Me.phoneField = value
                Me.RaisePropertyChanged("phone")
            End Set
        End Property
        
        ''' <summary>
        ''' No scheme is added and no format is checked before the value is exposed.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property wwwURL() As String
            Get
                Return Me.wwwURLField
            End Get
            Set
                Me.wwwURLField = value
                Me.RaisePropertyChanged("wwwURL")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class ManufacturerInfosById2RecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' This array uses the numbered-line record layout and shares no base type with
        ''' ManufacturerInfosByIdRecord, so code handling both layouts needs separate paths.
        ''' </summary>
        Private arrayField As ManufacturerInfosById2Record()
        
        ''' <summary>
        ''' As with the vehicle sequence, this flag is independent of the array and defaults to
        ''' False.
        ''' </summary>
        Private emptyField As Boolean
        
        ''' <summary>
        ''' Nothing serializes as nil, so a missing array and an empty array stay distinguishable on
        ''' the wire.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As ManufacturerInfosById2Record()
            Get
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
                ' Replacing the array raises "array". Writing into its slots does not.
                Me.RaisePropertyChanged("array")
            End Set
        End Property
        
        ''' <summary>
        ''' The only non-nullable property of the sequence, always written, even when the array is
        ''' Nothing.
        ''' </summary>
        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set
                Me.emptyField = value
                Me.RaisePropertyChanged("empty")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class ManufacturerInfosById2Response
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds the sequence for this operation's reply. Test it for Nothing before reading array
        ''' or empty.
        ''' </summary>
        Private dataField As ManufacturerInfosById2RecordSeq
        
        ''' <summary>
        ''' Defaults to 0 and is not interpreted by any code here. Readers decide what each value
        ''' means.
        ''' </summary>
        Private statusField As Integer
        
        Private statusTextField As String
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property data() As ManufacturerInfosById2RecordSeq
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
                ' Assigning a new sequence notifies listeners of this response only. The sequence
                ' raises its own events separately.
                Me.RaisePropertyChanged("data")
            End Set
        End Property
        
        Public Property status() As Integer
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
                Me.RaisePropertyChanged("status")
            End Set
        End Property
        
        ''' <summary>
        ''' Optional text, which may be Nothing or empty, serialized as nil or as an empty element
        ''' respectively.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property statusText() As String
            Get
                Return Me.statusTextField
            End Get
            Set
                Me.statusTextField = value
                Me.RaisePropertyChanged("statusText")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class ManufacturerInfosById2Request
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Long rather than Integer, so brand numbers beyond the Integer range fit. It is
        ''' non-nullable and defaults to 0 if never set.
        ''' </summary>
        Private brandNoField As Long
        
        ''' <summary>
        ''' Passed through unchecked. Nothing is sent as a nil element.
        ''' </summary>
        Private countryField As String
        
        ''' <summary>
        ''' The language code is stored as given and sent as nil when Nothing.
        ''' </summary>
        Private langField As String
        
        ''' <summary>
        ''' Integer with default 0 and no validation, like the provider in the vehicle request.
        ''' </summary>
        Private providerField As Integer
        
        ''' <summary>
        ''' brandNo identifies the manufacturer to look up. No method here checks that it is
        ''' positive or known.
        ''' </summary>
        Public Property brandNo() As Long
            Get
                Return Me.brandNoField
            End Get
            Set
                Me.brandNoField = value
                ' The setter performs no lookup; the brand number is only read when the request is
                ' serialized.
                Me.RaisePropertyChanged("brandNo")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property country() As String
            Get
                Return Me.countryField
            End Get
            Set
                Me.countryField = value
                Me.RaisePropertyChanged("country")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property lang() As String
            Get
                Return Me.langField
            End Get
            Set
                Me.langField = value
                Me.RaisePropertyChanged("lang")
            End Set
        End Property
        
        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set
                Me.providerField = value
                Me.RaisePropertyChanged("provider")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class ManufacturerInfosByIdRecord
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Structured layout: street, city and zip parts replace the numbered address lines of the
        ''' 2 variant, and each part may be Nothing.
        ''' </summary>
        Private addressNameField As String
        
        ''' <summary>
        ''' Same nullable Long as in the 2 variant, but it is a separate property on an unrelated
        ''' class.
        ''' </summary>
        Private addressTypeField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' city and city2 are kept apart, with no rule here for which one to show first.
        ''' </summary>
        Private cityField As String
        
        Private city2Field As String
        
        Private emailField As String
        
        Private faxField As String
        
        Private logoDocIdField As String
        
        ''' <summary>
        ''' mailbox sits alongside street. Nothing decides which of the two a formatted address
        ''' should use.
        ''' </summary>
        Private mailboxField As String
        
        ''' <summary>
        ''' name and name2 are separate strings. Joining them, if wanted, is left to the caller.
        ''' </summary>
        Private nameField As String
        
        Private name2Field As String
        
        Private phoneField As String
        
        Private streetField As String
        
        Private street2Field As String
        
        Private wwwURLField As String
        
        ''' <summary>
        ''' Four postcode-related strings follow: zip, zipCountryCode, zipMailbox and zipSpecial.
        ''' None is parsed or cross-checked against another.
        ''' </summary>
        Private zipField As String
        
        Private zipCountryCodeField As String
        
        Private zipMailboxField As String
        
        Private zipSpecialField As String
        
        ''' <summary>
        ''' All 18 properties of this record carry IsNullable, so every field must be treated as
        ''' possibly Nothing.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property addressName() As String
            Get
                Return Me.addressNameField
            End Get
            Set
                Me.addressNameField = value
                Me.RaisePropertyChanged("addressName")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property addressType() As System.Nullable(Of Long)
            Get
                Return Me.addressTypeField
            End Get
            Set
                Me.addressTypeField = value
                ' The nullable type keeps a missing address type distinct from 0 after
                ' deserialization.
                Me.RaisePropertyChanged("addressType")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property city() As String
            Get
                Return Me.cityField
            End Get
            Set
                Me.cityField = value
                Me.RaisePropertyChanged("city")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property city2() As String
            Get
                Return Me.city2Field
            End Get
            Set
                Me.city2Field = value
                Me.RaisePropertyChanged("city2")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property email() As String
            Get
                Return Me.emailField
            End Get
            Set
                Me.emailField = value
                Me.RaisePropertyChanged("email")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property fax() As String
            Get
                Return Me.faxField
            End Get
            Set
                Me.faxField = value
                Me.RaisePropertyChanged("fax")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property logoDocId() As String
            Get
                Return Me.logoDocIdField
            End Get
            Set
                Me.logoDocIdField = value
                Me.RaisePropertyChanged("logoDocId")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property mailbox() As String
            Get
                Return Me.mailboxField
            End Get
            Set
                Me.mailboxField = value
                Me.RaisePropertyChanged("mailbox")
            End Set
        End Property
        
        ''' <summary>
        ''' The name-related properties shared with the 2 variant have the same names but no shared
        ''' interface, so they cannot be read through one common type.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property name() As String
            Get
                Return Me.nameField
            End Get
            Set
                Me.nameField = value
                Me.RaisePropertyChanged("name")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property name2() As String
            Get
                Return Me.name2Field
            End Get
            Set
                Me.name2Field = value
                Me.RaisePropertyChanged("name2")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property phone() As String
            Get
                Return Me.phoneField
            End Get
            Set
                Me.phoneField = value
                Me.RaisePropertyChanged("phone")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property street() As String
            Get
                Return Me.streetField
            End Get
            Set
                Me.streetField = value
                Me.RaisePropertyChanged("street")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property street2() As String
            Get
                Return Me.street2Field
            End Get
            Set
                Me.street2Field = value
                Me.RaisePropertyChanged("street2")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property wwwURL() As String
            Get
                Return Me.wwwURLField
            End Get
            Set
                Me.wwwURLField = value
                Me.RaisePropertyChanged("wwwURL")
            End Set
        End Property
        
        ''' <summary>
        ''' Kept as text, so leading zeros and letters in postcodes survive unchanged.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property zip() As String
            Get
                Return Me.zipField
            End Get
            Set
                Me.zipField = value
                Me.RaisePropertyChanged("zip")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property zipCountryCode() As String
            Get
                Return Me.zipCountryCodeField
            End Get
            Set
                Me.zipCountryCodeField = value
                Me.RaisePropertyChanged("zipCountryCode")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property zipMailbox() As String
            Get
                Return Me.zipMailboxField
            End Get
            Set
                Me.zipMailboxField = value
                Me.RaisePropertyChanged("zipMailbox")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property zipSpecial() As String
            Get
                Return Me.zipSpecialField
            End Get
            Set
                Me.zipSpecialField = value
                Me.RaisePropertyChanged("zipSpecial")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class ManufacturerInfosByIdRecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Array of records in the street/city/zip layout, Nothing until assigned or when the
        ''' reply's array is nil.
        ''' </summary>
        Private arrayField As ManufacturerInfosByIdRecord()
        
        ''' <summary>
        ''' Independent of the array's length. A consumer should not infer one from the other.
        ''' </summary>
        Private emptyField As Boolean
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As ManufacturerInfosByIdRecord()
            Get
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
                Me.RaisePropertyChanged("array")
            End Set
        End Property
        
        ''' <summary>
        ''' Always serialized, because a Boolean has no Nothing state.
        ''' </summary>
        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set
                Me.emptyField = value
                Me.RaisePropertyChanged("empty")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class ManufacturerInfosByIdResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Points at the street/city/zip sequence type, which is the only difference from
        ''' ManufacturerInfosById2Response.
        ''' </summary>
        Private dataField As ManufacturerInfosByIdRecordSeq
        
        ''' <summary>
        ''' Same default-0, always-serialized status code as the other responses.
        ''' </summary>
        Private statusField As Integer
        
        Private statusTextField As String
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property data() As ManufacturerInfosByIdRecordSeq
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
                ' Replacing data raises "data" here. Changes inside the sequence are reported by
                ' the sequence itself.
                Me.RaisePropertyChanged("data")
            End Set
        End Property
        
        Public Property status() As Integer
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
                Me.RaisePropertyChanged("status")
            End Set
        End Property
        
        ''' <summary>
        ''' Nullable text, so an absent status text deserializes as Nothing rather than an empty
        ''' string.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property statusText() As String
            Get
                Return Me.statusTextField
            End Get
            Set
                Me.statusTextField = value
                Me.RaisePropertyChanged("statusText")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' Synchronous and on the caller's thread, as in every class in this file. A
                ' throwing handler aborts the setter after the store.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
