' Holds the data objects exchanged with a SOAP service for looking up vendor ids and motor
' records, shaped for XmlSerializer's SOAP-encoded mode by the SoapType and SoapElement
' attributes. Every class stores values in private fields behind properties whose setters assign
' and then raise INotifyPropertyChanged, so bound views or other listeners see each assignment.
' Requests and responses link by containment: MotorByIds2Response.data holds a
' MotorByIds2RecordSeq, whose array holds MotorByIds2Record items, each carrying a MotorByIdRecord
' and a MotorDetailsRecord. Nothing enforces call order; callers fill a request, send it, then
' read status, statusText and data.
Option Strict On
Option Explicit On


Namespace TecDoc
    
    ''' <summary>
    ''' Wraps the vendor-id reply as status, statusText and a VendorIdsRecordSeq payload, mapped to
    ''' the car-selection datatype namespace, which differs from the motor-selection namespace used
    ''' by the classes below it. Serializable lets the runtime serialize its fields, and
    ''' DebuggerStepThrough makes the debugger step over its accessors.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VendorIdsResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Payload of the reply; it may be Nothing, because the SoapElement attribute on its
        ''' property allows a nil element.
        ''' </summary>
        Private dataField As VendorIdsRecordSeq
        
        ''' <summary>
        ''' A plain Integer with no nullable attribute, so it is always written, and it reads back
        ''' as 0 when the element is absent.
        ''' </summary>
        Private statusField As Integer
        
        ''' <summary>
        ''' Free text that accompanies status and may be Nothing; no code here parses or checks it.
        ''' </summary>
        Private statusTextField As String
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property data() As VendorIdsRecordSeq
            Get
                Return Me.dataField
            End Get
            Set
                ' The setter stores first and raises afterwards, so a handler that reads data
                ' inside PropertyChanged already sees the new value.
                Me.dataField = value
                ' The event fires on every assignment, even when the new value equals the old one,
                ' so assigning 5 to status twice raises two events; the string must match the
                ' property name for name-based binding.
                Me.RaisePropertyChanged("data")
            End Set
        End Property
        
        ''' <summary>
        ''' Unlike data and statusText, this value type has no SoapElement attribute, so
        ''' XmlSerializer cannot write a nil for it.
        ''' </summary>
        Public Property status() As Integer
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
                Me.RaisePropertyChanged("status")
            End Set
        End Property
        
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
        
        ''' <summary>
        ''' Each class declares its own event and raiser rather than sharing a base class; the only
        ''' base is Object.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected, so a derived class can raise notifications for its own properties. A new
        ''' PropertyChangedEventArgs is built on each call, and RaiseEvent does nothing when no
        ''' handler is attached.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Input for the vendor-id lookup, in the same car-selection namespace as VendorIdsResponse.
    ''' Its eight fields mix value types, which are always sent, with nullable strings that may be
    ''' sent as nil.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VendorIdsRequest
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' An Integer with no nullable attribute; it is sent as 0 unless the caller sets it.
        ''' </summary>
        Private carTypeField As Integer
        
        Private countriesCarSelectionField As String
        
        ''' <summary>
        ''' A Boolean that defaults to False and is always serialized; no code here ties it to
        ''' countriesCarSelection.
        ''' </summary>
        Private countryGroupFlagField As Boolean
        
        Private countryUserSettingField As String
        
        Private langField As String
        
        Private providerField As Integer
        
        ''' <summary>
        ''' Defaults to False. Nothing in this class reads it together with searchPattern; any
        ''' matching rule lives elsewhere.
        ''' </summary>
        Private searchExactField As Boolean
        
        Private searchPatternField As String
        
        ''' <summary>
        ''' Like every setter in this file, this one does no range check, so any Integer, including
        ''' negatives, is stored and sent.
        ''' </summary>
        Public Property carType() As Integer
            Get
                Return Me.carTypeField
            End Get
            Set
                Me.carTypeField = value
                Me.RaisePropertyChanged("carType")
            End Set
        End Property
        
        ''' <summary>
        ''' May be left Nothing; the SoapElement attribute then writes a nil element instead of
        ''' dropping the field.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property countriesCarSelection() As String
            Get
                Return Me.countriesCarSelectionField
            End Get
            Set
                Me.countriesCarSelectionField = value
                Me.RaisePropertyChanged("countriesCarSelection")
            End Set
        End Property
        
        ''' <summary>
        ''' Raises PropertyChanged under the name countryGroupFlag; renaming the property without
        ''' updating that literal would break name-based listeners.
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
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property countryUserSetting() As String
            Get
                Return Me.countryUserSettingField
            End Get
            Set
                Me.countryUserSettingField = value
                Me.RaisePropertyChanged("countryUserSetting")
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
        
        ''' <summary>
        ''' The provider value appears on every request class in this file, always as a non-nullable
        ''' Integer that falls back to 0 when unset.
        ''' </summary>
        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set
                Me.providerField = value
                Me.RaisePropertyChanged("provider")
            End Set
        End Property
        
        ''' <summary>
        ''' Assigning False over a default False still raises PropertyChanged, because the setter
        ''' never compares values.
        ''' </summary>
        Public Property searchExact() As Boolean
            Get
                Return Me.searchExactField
            End Get
            Set
                Me.searchExactField = value
                Me.RaisePropertyChanged("searchExact")
            End Set
        End Property
        
        ''' <summary>
        ''' Accepts any string, including Nothing and the empty string; the class does no trimming
        ''' or validation.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property searchPattern() As String
            Get
                Return Me.searchPatternField
            End Get
            Set
                Me.searchPatternField = value
                Me.RaisePropertyChanged("searchPattern")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' A motor-by-id request variant in the motor-selection namespace. It carries exactly one
    ''' identifier as a Long, while MotorByIds2Request uses a LongList and
    ''' MotorByIds2StringListRequest uses a StringList; the other four members match theirs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://motorselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class MotorByIds2SingleRequest
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Nullable string; when left Nothing it is sent as nil.
        ''' </summary>
        Private countryField As String
        
        Private langField As String
        
        Private motorDetails2Field As Boolean
        
        ''' <summary>
        ''' Despite the plural name, this holds one Long, and it is sent as 0 when the caller never
        ''' sets it.
        ''' </summary>
        Private motorIdsField As Long
        
        Private providerField As Integer
        
        ''' <summary>
        ''' The setter accepts any string; its format is not checked here.
        ''' </summary>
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
        
        ''' <summary>
        ''' Boolean flag carried with the request. This class only stores and sends it, and it
        ''' defaults to False.
        ''' </summary>
        Public Property motorDetails2() As Boolean
            Get
                Return Me.motorDetails2Field
            End Get
            Set
                Me.motorDetails2Field = value
                Me.RaisePropertyChanged("motorDetails2")
            End Set
        End Property
        
        ''' <summary>
        ''' Because Long is a value type, this property has no SoapElement attribute and cannot be
        ''' sent as nil.
        ''' </summary>
        Public Property motorIds() As Long
            Get
                Return Me.motorIdsField
            End Get
            Set
                Me.motorIdsField = value
                Me.RaisePropertyChanged("motorIds")
            End Set
        End Property
        
        ''' <summary>
        ''' Raises PropertyChanged under the literal name provider, matching the property.
        ''' </summary>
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
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Same members as MotorByIds2Request except that the identifiers travel as a StringList, so
    ''' ids already held as text need no conversion to Long before sending.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://motorselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class MotorByIds2StringListRequest
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private countryField As String
        
        Private langField As String
        
        Private motorDetails2Field As Boolean
        
        ''' <summary>
        ''' Holds a reference to the caller's StringList; later changes the caller makes to that
        ''' list do not pass through this setter and raise no event.
        ''' </summary>
        Private motorIdsField As StringList
        
        Private providerField As Integer
        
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
        
        Public Property motorDetails2() As Boolean
            Get
                Return Me.motorDetails2Field
            End Get
            Set
                Me.motorDetails2Field = value
                Me.RaisePropertyChanged("motorDetails2")
            End Set
        End Property
        
        ''' <summary>
        ''' Nullable element, so leaving the list Nothing writes a nil element rather than an empty
        ''' list.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property motorIds() As StringList
            Get
                Return Me.motorIdsField
            End Get
            Set
                Me.motorIdsField = value
                Me.RaisePropertyChanged("motorIds")
            End Set
        End Property
        
        ''' <summary>
        ''' Sent as 0 when the caller never sets it.
        ''' </summary>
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
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' A second motor record that is reached through MotorByIds2Record.motorDetails2. Every numeric
    ''' member is Nullable(Of Integer), so the service can leave a figure unknown without it reading
    ''' as zero.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://motorselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class MotorDetailsRecord
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Nullable: Nothing (HasValue False) means no value was supplied, which stays distinct
        ''' from an explicit 0.
        ''' </summary>
        Private cylinderField As System.Nullable(Of Integer)
        
        Private cylinderCapacityField As System.Nullable(Of Integer)
        
        Private fuelTypeField As String
        
        Private motorCodeField As String
        
        ''' <summary>
        ''' Nullable(Of Integer) here, whereas the Long motor ids elsewhere in this file are 64-bit,
        ''' so callers must not assume the two share a type.
        ''' </summary>
        Private motorNumberField As System.Nullable(Of Integer)
        
        Private motorTypeField As String
        
        Private powerHPField As System.Nullable(Of Integer)
        
        Private powerKWField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' Nothing range-checks this pair; the class does not require yearOfConstrFrom to be no
        ''' greater than yearOfConstrTo, and either may be Nothing while the other is set.
        ''' </summary>
        Private yearOfConstrFromField As System.Nullable(Of Integer)
        
        Private yearOfConstrToField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' With IsNullable true, a Nothing value is written as a nil element, and a nil element
        ''' reads back as Nothing rather than 0.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property cylinder() As System.Nullable(Of Integer)
            Get
                Return Me.cylinderField
            End Get
            Set
                Me.cylinderField = value
                Me.RaisePropertyChanged("cylinder")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property cylinderCapacity() As System.Nullable(Of Integer)
            Get
                Return Me.cylinderCapacityField
            End Get
            Set
                Me.cylinderCapacityField = value
                Me.RaisePropertyChanged("cylinderCapacity")
            End Set
        End Property
        
        ''' <summary>
        ''' Stored as an untyped string with no set of allowed values in this class.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property fuelType() As String
            Get
                Return Me.fuelTypeField
            End Get
            Set
                Me.fuelTypeField = value
                Me.RaisePropertyChanged("fuelType")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property motorCode() As String
            Get
                Return Me.motorCodeField
            End Get
            Set
                Me.motorCodeField = value
                Me.RaisePropertyChanged("motorCode")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property motorNumber() As System.Nullable(Of Integer)
            Get
                Return Me.motorNumberField
            End Get
            Set
                Me.motorNumberField = value
                Me.RaisePropertyChanged("motorNumber")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property motorType() As String
            Get
                Return Me.motorTypeField
            End Get
            Set
                Me.motorTypeField = value
                Me.RaisePropertyChanged("motorType")
            End Set
        End Property
        
        ''' <summary>
        ''' powerHP and powerKW are kept independently; no conversion between them happens here, so
        ''' a reply may fill one and leave the other Nothing.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property powerHP() As System.Nullable(Of Integer)
            Get
                Return Me.powerHPField
            End Get
            Set
                Me.powerHPField = value
                Me.RaisePropertyChanged("powerHP")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property powerKW() As System.Nullable(Of Integer)
            Get
                Return Me.powerKWField
            End Get
            Set
                Me.powerKWField = value
                Me.RaisePropertyChanged("powerKW")
            End Set
        End Property
        
        ''' <summary>
        ''' Held as an Integer, not a date, so any conversion to a calendar type happens elsewhere.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property yearOfConstrFrom() As System.Nullable(Of Integer)
            Get
                Return Me.yearOfConstrFromField
            End Get
            Set
                Me.yearOfConstrFromField = value
                Me.RaisePropertyChanged("yearOfConstrFrom")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property yearOfConstrTo() As System.Nullable(Of Integer)
            Get
                Return Me.yearOfConstrToField
            End Get
            Set
                Me.yearOfConstrToField = value
                Me.RaisePropertyChanged("yearOfConstrTo")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Uses the same raise pattern as the other classes, so a handler attached to a
        ''' MotorDetailsRecord sees only changes to that record, not to the MotorByIds2Record that
        ''' holds it.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' One item of a MotorByIds2RecordSeq, pairing an id with two detail objects, a MotorByIdRecord
    ''' and a MotorDetailsRecord. Either detail may be Nothing, so readers must test each before
    ''' use.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://motorselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class MotorByIds2Record
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds the MotorByIdRecord shape despite the motorDetails name; assigning a new record
        ''' raises an event here, but changes inside the held record raise only that record's own
        ''' event.
        ''' </summary>
        Private motorDetailsField As MotorByIdRecord
        
        ''' <summary>
        ''' Typed as MotorDetailsRecord, a different class from motorDetailsField. Nothing in this
        ''' class links whether it is filled to the motorDetails2 Boolean on the requests.
        ''' </summary>
        Private motorDetails2Field As MotorDetailsRecord
        
        ''' <summary>
        ''' A plain Long, so an absent element reads as 0, unlike the Nullable(Of Long) motorId
        ''' inside MotorByIdRecord, which reads as Nothing.
        ''' </summary>
        Private motorIdField As Long
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property motorDetails() As MotorByIdRecord
            Get
                Return Me.motorDetailsField
            End Get
            Set
                Me.motorDetailsField = value
                Me.RaisePropertyChanged("motorDetails")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property motorDetails2() As MotorDetailsRecord
            Get
                Return Me.motorDetails2Field
            End Get
            Set
                Me.motorDetails2Field = value
                Me.RaisePropertyChanged("motorDetails2")
            End Set
        End Property
        
        ''' <summary>
        ''' No SoapElement attribute because Long cannot be nil; 0 is the only value that marks an
        ''' unset id.
        ''' </summary>
        Public Property motorId() As Long
            Get
                Return Me.motorIdField
            End Get
            Set
                Me.motorIdField = value
                Me.RaisePropertyChanged("motorId")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' The other motor record shape, used by MotorByIds2Record.motorDetails. It shares cylinder,
    ''' cylinderCapacity, motorCode, powerHP and powerKW with MotorDetailsRecord, while manuId and
    ''' motorId are Nullable(Of Long) here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://motorselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class MotorByIdRecord
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private cylinderField As System.Nullable(Of Integer)
        
        Private cylinderCapacityField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' Nullable(Of Long): Nothing when the reply omits it or sends nil, so callers must check
        ''' HasValue before reading Value.
        ''' </summary>
        Private manuIdField As System.Nullable(Of Long)
        
        Private manuTextField As String
        
        Private motorCodeField As String
        
        ''' <summary>
        ''' This copy of the id can differ from MotorByIds2Record.motorId; no code here keeps the
        ''' two in step, and it may be Nothing while the outer id is non-zero.
        ''' </summary>
        Private motorIdField As System.Nullable(Of Long)
        
        Private powerHPField As System.Nullable(Of Integer)
        
        Private powerKWField As System.Nullable(Of Integer)
        
        Private sellsTermField As String
        
        ''' <summary>
        ''' Same Nullable-plus-IsNullable pairing as in MotorDetailsRecord, so a nil element and an
        ''' unset value both read as Nothing.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property cylinder() As System.Nullable(Of Integer)
            Get
                Return Me.cylinderField
            End Get
            Set
                Me.cylinderField = value
                Me.RaisePropertyChanged("cylinder")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property cylinderCapacity() As System.Nullable(Of Integer)
            Get
                Return Me.cylinderCapacityField
            End Get
            Set
                Me.cylinderCapacityField = value
                Me.RaisePropertyChanged("cylinderCapacity")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property manuId() As System.Nullable(Of Long)
            Get
                Return Me.manuIdField
            End Get
            Set
                Me.manuIdField = value
                Me.RaisePropertyChanged("manuId")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property manuText() As String
            Get
                Return Me.manuTextField
            End Get
            Set
                Me.manuTextField = value
                Me.RaisePropertyChanged("manuText")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property motorCode() As String
            Get
                Return Me.motorCodeField
            End Get
            Set
                Me.motorCodeField = value
                Me.RaisePropertyChanged("motorCode")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property motorId() As System.Nullable(Of Long)
            Get
                Return Me.motorIdField
            End Get
            Set
                Me.motorIdField = value
                Me.RaisePropertyChanged("motorId")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property powerHP() As System.Nullable(Of Integer)
            Get
                Return Me.powerHPField
            End Get
            Set
                Me.powerHPField = value
                Me.RaisePropertyChanged("powerHP")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property powerKW() As System.Nullable(Of Integer)
            Get
                Return Me.powerKWField
            End Get
            Set
                Me.powerKWField = value
                Me.RaisePropertyChanged("powerKW")
            End Set
        End Property
        
        ''' <summary>
        ''' Free-text field that is only stored and sent; it may be Nothing.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property sellsTerm() As String
            Get
                Return Me.sellsTermField
            End Get
            Set
                Me.sellsTermField = value
                Me.RaisePropertyChanged("sellsTerm")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' A handler attached here sees changes to this record only; replacing the whole record in
        ''' MotorByIds2Record.motorDetails raises the outer record's event instead.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Sequence wrapper that MotorByIds2Response.data holds, pairing a raw array with a separate
    ''' Boolean empty flag.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://motorselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class MotorByIds2RecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The array may be Nothing or have zero length; readers should handle both before
        ''' indexing.
        ''' </summary>
        Private arrayField() As MotorByIds2Record
        
        ''' <summary>
        ''' Set on its own, apart from the array; nothing here keeps it consistent with the array,
        ''' so an array of length 3 with empty True is representable.
        ''' </summary>
        Private emptyField As Boolean
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As MotorByIds2Record()
            Get
                ' Returns the stored array reference itself, so assigning an element through it
                ' changes this object without raising PropertyChanged; only assigning the whole
                ' array through the setter raises the event.
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
                Me.RaisePropertyChanged("array")
            End Set
        End Property
        
        ''' <summary>
        ''' Defaults to False and, being a Boolean with no nullable attribute, is always serialized.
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
        
        ''' <summary>
        ''' The event name passed in is the property name, array or empty, so a listener can tell
        ''' which of the two was replaced.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply to the motor-by-id requests, in the motor-selection namespace. It has the same status,
    ''' statusText and data layout as VendorIdsResponse, with data typed as MotorByIds2RecordSeq.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://motorselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class MotorByIds2Response
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' May be Nothing, for example when the reply sends a nil element, so callers should check
        ''' it before reaching into array.
        ''' </summary>
        Private dataField As MotorByIds2RecordSeq
        
        ''' <summary>
        ''' Reads as 0 when absent, so this class alone cannot tell a missing status from an
        ''' explicit 0.
        ''' </summary>
        Private statusField As Integer
        
        Private statusTextField As String
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property data() As MotorByIds2RecordSeq
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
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
        ''' Allowed to be nil, so callers that display it should handle Nothing.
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
        ''' Each set of data, status or statusText raises one event; setting all three raises three
        ''' events in the order of the assignments.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' List form of the motor-by-id request, carrying its ids as a LongList alongside country,
    ''' lang, the motorDetails2 flag and provider, the same members as the Single and StringList
    ''' variants.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://motorselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class MotorByIds2Request
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private countryField As String
        
        Private langField As String
        
        Private motorDetails2Field As Boolean
        
        ''' <summary>
        ''' Leaving this Nothing sends a nil element; what the service does with that is not decided
        ''' here.
        ''' </summary>
        Private motorIdsField As LongList
        
        Private providerField As Integer
        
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
        
        Public Property motorDetails2() As Boolean
            Get
                Return Me.motorDetails2Field
            End Get
            Set
                Me.motorDetails2Field = value
                Me.RaisePropertyChanged("motorDetails2")
            End Set
        End Property
        
        ''' <summary>
        ''' The setter stores the LongList reference itself, so later changes the caller makes to
        ''' that list do not go through this property and raise no event.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property motorIds() As LongList
            Get
                Return Me.motorIdsField
            End Get
            Set
                Me.motorIdsField = value
                Me.RaisePropertyChanged("motorIds")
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
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Variant without the motorDetails2 flag: it sends only country, lang, a StringList of ids and
    ''' provider. Code moving from a MotorByIds2 request to this one loses that flag.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://motorselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class MotorByIdsStringListRequest
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private countryField As String
        
        Private langField As String
        
        ''' <summary>
        ''' StringList ids, as in MotorByIds2StringListRequest; nil is allowed through the
        ''' SoapElement attribute on its property.
        ''' </summary>
        Private motorIdsField As StringList
        
        Private providerField As Integer
        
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
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property motorIds() As StringList
            Get
                Return Me.motorIdsField
            End Get
            Set
                Me.motorIdsField = value
                Me.RaisePropertyChanged("motorIds")
            End Set
        End Property
        
        ''' <summary>
        ''' The last non-nullable member in the file; it defaults to 0 like the other provider
        ''' fields.
        ''' </summary>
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
        
        ''' <summary>
        ''' Same raiser as the other classes, with no check that propertyName names a real property;
        ''' a wrong literal would go out unchecked.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
