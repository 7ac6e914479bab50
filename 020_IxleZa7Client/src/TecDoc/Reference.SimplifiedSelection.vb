' Holds the request, record, sequence and response shapes exchanged with the vehicle selection
' service, each mapped by SOAP encoding to the same carselection XML namespace. A caller fills
' VehicleIdsByKTypeNumberRequest or VehicleSimplifiedSelectionRequest. A reply is read through a
' response object: its data holds a sequence, the sequence's array holds records, and each record
' pairs car details with motor codes. Every property stores straight into its private field and
' then raises PropertyChanged with its own name, so bound views follow each assignment. No setter
' validates, normalises or depends on another, so properties can be set in any order and
' inconsistent values are kept as given.
Namespace TecDoc
    
    ''' <summary>
    ''' The same attribute set sits on every class here. SoapType places the class in the
    ''' carselection namespace for encoded SOAP serialization. Serializable allows runtime
    ''' serialization of instances. DebuggerStepThrough makes the debugger step over these accessors
    ''' instead of into them.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleIdsByKTypeNumberRequest
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' A filter keyed by typeNumber. carType is Integer here, while
        ''' VehicleSimplifiedSelectionRequest declares carType as String, so a value moved between
        ''' the two requests needs an explicit conversion. The Integer and Boolean fields have no
        ''' Nullable wrapper, so an unset one is sent as 0 or False rather than left out.
        ''' </summary>
        Private carTypeField As Integer
        
        ''' <summary>
        ''' A String whose property carries IsNullable, so Nothing is written as an explicit nil
        ''' element instead of being dropped from the message.
        ''' </summary>
        Private countriesCarSelectionField As String
        
        ''' <summary>
        ''' A plain Boolean with no IsNullable attribute on its property; a new request carries
        ''' False here until the caller sets it.
        ''' </summary>
        Private countryGroupFlagField As Boolean
        
        ''' <summary>
        ''' Also written as nil when Nothing; the class does no check on its format or length, so
        ''' any string passes through unchanged.
        ''' </summary>
        Private langField As String
        
        ''' <summary>
        ''' An Integer that starts at 0 on a new instance; nothing in this class restricts its
        ''' range.
        ''' </summary>
        Private providerField As Integer
        
        ''' <summary>
        ''' The key value for this request; like provider it starts at 0, and a caller that never
        ''' sets it sends 0 rather than an absent element.
        ''' </summary>
        Private typeNumberField As Integer
        
        '''<remarks/>
        Public Property carType() As Integer
            Get
                ' Getters return the backing field with no side effects and raise no event, so
                ' reading properties never notifies listeners.
                Return Me.carTypeField
            End Get
            Set
                ' The field is assigned before the event is raised, so a handler that reads
                ' carType inside PropertyChanged sees the new value. There is no equality check:
                ' assigning 5 twice raises the event twice.
                Me.carTypeField = value
                ' The literal passed here must match the property name exactly. Listeners such as
                ' data binding match on this string, so renaming the property without changing the
                ' literal leaves them unaware of updates.
                Me.RaisePropertyChanged("carType")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
        Public Property countryGroupFlag() As Boolean
            Get
                Return Me.countryGroupFlagField
            End Get
            Set
                Me.countryGroupFlagField = value
                Me.RaisePropertyChanged("countryGroupFlag")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set
                Me.providerField = value
                Me.RaisePropertyChanged("provider")
            End Set
        End Property
        
        '''<remarks/>
        Public Property typeNumber() As Integer
            Get
                Return Me.typeNumberField
            End Get
            Set
                ' As with every setter in this file, assigning the value typeNumber already holds
                ' still raises PropertyChanged.
                Me.typeNumberField = value
                Me.RaisePropertyChanged("typeNumber")
            End Set
        End Property
        
        ''' <summary>
        ''' The backing event for INotifyPropertyChanged; it has no handlers until a subscriber,
        ''' such as a binding, attaches one.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Shared by all setters of this class; Protected lets a derived class raise notifications
        ''' for its own properties through the same event.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent in VB does nothing when no handler is attached, so setters on an
            ' unobserved instance only store the value. Handlers run synchronously on the setter's
            ' thread. An exception from a handler leaves the field already changed and propagates
            ' out of the setter.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleSimplifiedSelectionRecord
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Every field of this record is either a Nullable value or a String, so any element the
        ''' reply marks nil arrives as Nothing. Readers need HasValue before Value, because Value on
        ''' an empty Nullable throws InvalidOperationException.
        ''' </summary>
        Private carIdField As System.Nullable(Of Long)
        
        Private carNameField As String
        
        Private cylinderCapacityField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' Plain text with no parsing or validation in this class.
        ''' </summary>
        Private firstCountryField As String
        
        ''' <summary>
        ''' Nullable Integer here, while VehicleSimplifiedSelectionRequest holds linked as Boolean,
        ''' so mapping between a request and a record needs a conversion for the type and a decision
        ''' for Nothing.
        ''' </summary>
        Private linkedField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' The From and To values are independent fields. Nothing checks that From is at most To or
        ''' that both are present, so powerHpFrom = 90 with powerHpTo = Nothing is kept as given.
        ''' </summary>
        Private powerHpFromField As System.Nullable(Of Integer)
        
        Private powerHpToField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' The kW pair follows the same rules as the hp pair, and neither pair is derived from the
        ''' other: setting powerKwFrom leaves powerHpFrom untouched.
        ''' </summary>
        Private powerKwFromField As System.Nullable(Of Integer)
        
        Private powerKwToField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' Stored exactly as received, with no parsing or range check in this class; From and To
        ''' can again be Nothing independently.
        ''' </summary>
        Private yearOfConstrFromField As System.Nullable(Of Integer)
        
        Private yearOfConstrToField As System.Nullable(Of Integer)
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property carId() As System.Nullable(Of Long)
            Get
                ' Returns the Nullable as it is, so a nil from the reply comes back with HasValue
                ' False rather than as 0.
                Return Me.carIdField
            End Get
            Set
                ' Assigning Nothing is accepted and still raises PropertyChanged for carId.
                Me.carIdField = value
                Me.RaisePropertyChanged("carId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property carName() As String
            Get
                Return Me.carNameField
            End Get
            Set
                Me.carNameField = value
                Me.RaisePropertyChanged("carName")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property firstCountry() As String
            Get
                Return Me.firstCountryField
            End Get
            Set
                Me.firstCountryField = value
                Me.RaisePropertyChanged("firstCountry")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property linked() As System.Nullable(Of Integer)
            Get
                Return Me.linkedField
            End Get
            Set
                Me.linkedField = value
                Me.RaisePropertyChanged("linked")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property powerHpFrom() As System.Nullable(Of Integer)
            Get
                Return Me.powerHpFromField
            End Get
            Set
                Me.powerHpFromField = value
                Me.RaisePropertyChanged("powerHpFrom")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property powerHpTo() As System.Nullable(Of Integer)
            Get
                Return Me.powerHpToField
            End Get
            Set
                Me.powerHpToField = value
                Me.RaisePropertyChanged("powerHpTo")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property powerKwFrom() As System.Nullable(Of Integer)
            Get
                Return Me.powerKwFromField
            End Get
            Set
                Me.powerKwFromField = value
                Me.RaisePropertyChanged("powerKwFrom")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property powerKwTo() As System.Nullable(Of Integer)
            Get
                Return Me.powerKwToField
            End Get
            Set
                Me.powerKwToField = value
                Me.RaisePropertyChanged("powerKwTo")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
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
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Each class in this file carries its own copy of this helper and event, with no
            ' shared base beyond Object, so any change to notification behaviour has to be
            ' repeated in every class.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleSimplifiedSelection4Record
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Pairs a VehicleSimplifiedSelectionRecord with its motor codes. Both properties are
        ''' nullable on the wire, so either may be Nothing on a received record and needs a check
        ''' before its members are read.
        ''' </summary>
        Private carDetailsField As VehicleSimplifiedSelectionRecord
        
        ''' <summary>
        ''' The same type as motorCodes on VehicleSimplifiedSelection3Record, so code that handles
        ''' motor codes can serve both record kinds.
        ''' </summary>
        Private motorCodesField As MotorCodesByCarIdRecordSeq
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property carDetails() As VehicleSimplifiedSelectionRecord
            Get
                Return Me.carDetailsField
            End Get
            Set
                ' Only replacing the carDetails reference raises this event. Changing a property
                ' on the nested record raises PropertyChanged on that nested object, not on this
                ' one, so a listener here misses inner edits.
                Me.carDetailsField = value
                Me.RaisePropertyChanged("carDetails")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property motorCodes() As MotorCodesByCarIdRecordSeq
            Get
                ' Returns the stored reference, so changes made through it alter this record's
                ' motor codes without a notification from this record.
                Return Me.motorCodesField
            End Get
            Set
                Me.motorCodesField = value
                Me.RaisePropertyChanged("motorCodes")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleSimplifiedSelection4RecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The sequence keeps array and empty as two separate fields. empty is not computed from
        ''' the array, and neither setter updates the other, so the two can disagree. array may also
        ''' be Nothing, and For Each over Nothing throws NullReferenceException, so test it first.
        ''' </summary>
        Private arrayField() As VehicleSimplifiedSelection4Record
        
        Private emptyField As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As VehicleSimplifiedSelection4Record()
            Get
                ' Hands out the stored array itself, so replacing an element through the returned
                ' reference changes this sequence without raising PropertyChanged.
                Return Me.arrayField
            End Get
            Set
                ' Only assigning a whole new array raises PropertyChanged for array.
                Me.arrayField = value
                Me.RaisePropertyChanged("array")
            End Set
        End Property
        
        '''<remarks/>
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
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleSimplifiedSelection4Response
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' A reply is walked through data, then data.array, then each record's carDetails and
        ''' motorCodes. Each step is nullable on the wire, so each can be Nothing. status is a plain
        ''' Integer, so a new response reads 0 until it is set.
        ''' </summary>
        Private dataField As VehicleSimplifiedSelection4RecordSeq
        
        Private statusField As Integer
        
        ''' <summary>
        ''' A nullable string kept beside status; this class ties no meaning to either and does not
        ''' check them against data.
        ''' </summary>
        Private statusTextField As String
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property data() As VehicleSimplifiedSelection4RecordSeq
            Get
                ' Returns Nothing when the reply carried nil for data, so test it before reading
                ' data.array.
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
                Me.RaisePropertyChanged("data")
            End Set
        End Property
        
        '''<remarks/>
        Public Property status() As Integer
            Get
                Return Me.statusField
            End Get
            Set
                ' Set independently of statusText and data; no combination is enforced.
                Me.statusField = value
                Me.RaisePropertyChanged("status")
            End Set
        End Property
        
        '''<remarks/>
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
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleSimplifiedSelectionRequest
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Ten settings for a selection request. carType, countriesCarSelection, countryUserSetting
        ''' and lang are Strings written as nil when Nothing. The Integer, Long and Boolean fields
        ''' are sent with their defaults of 0 or False when unset.
        ''' </summary>
        Private carTypeField As String
        
        Private countriesCarSelectionField As String
        
        Private countryGroupFlagField As Boolean
        
        Private countryUserSettingField As String
        
        ''' <summary>
        ''' An Integer that starts at 0, with no range check in this class.
        ''' </summary>
        Private favouredListField As Integer
        
        Private langField As String
        
        ''' <summary>
        ''' Boolean here, while both detail record classes hold linked as Nullable(Of Integer).
        ''' </summary>
        Private linkedField As Boolean
        
        ''' <summary>
        ''' manuId and modId are Long with no Nullable wrapper, so leaving either unset sends 0, not
        ''' an empty element.
        ''' </summary>
        Private manuIdField As Long
        
        Private modIdField As Long
        
        Private providerField As Integer
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property carType() As String
            Get
                Return Me.carTypeField
            End Get
            Set
                Me.carTypeField = value
                Me.RaisePropertyChanged("carType")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
        Public Property countryGroupFlag() As Boolean
            Get
                Return Me.countryGroupFlagField
            End Get
            Set
                Me.countryGroupFlagField = value
                Me.RaisePropertyChanged("countryGroupFlag")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
        Public Property favouredList() As Integer
            Get
                Return Me.favouredListField
            End Get
            Set
                Me.favouredListField = value
                Me.RaisePropertyChanged("favouredList")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
        Public Property linked() As Boolean
            Get
                Return Me.linkedField
            End Get
            Set
                Me.linkedField = value
                Me.RaisePropertyChanged("linked")
            End Set
        End Property
        
        '''<remarks/>
        Public Property manuId() As Long
            Get
                Return Me.manuIdField
            End Get
            Set
                ' Assigns first and notifies second, with no range check on the Long value.
                Me.manuIdField = value
                Me.RaisePropertyChanged("manuId")
            End Set
        End Property
        
        '''<remarks/>
        Public Property modId() As Long
            Get
                Return Me.modIdField
            End Get
            Set
                Me.modIdField = value
                Me.RaisePropertyChanged("modId")
            End Set
        End Property
        
        '''<remarks/>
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
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleSimplifiedSelection3Record
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Same shape as VehicleSimplifiedSelection4Record, except that carDetails is
        ''' VehicleSimplifiedSelection2Record. The two detail classes have identical field names and
        ''' types but are distinct classes, so one cannot be assigned to the other; moving data
        ''' between them means copying field by field.
        ''' </summary>
        Private carDetailsField As VehicleSimplifiedSelection2Record
        
        Private motorCodesField As MotorCodesByCarIdRecordSeq
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property carDetails() As VehicleSimplifiedSelection2Record
            Get
                Return Me.carDetailsField
            End Get
            Set
                ' Replacing carDetails notifies listeners of this record only; edits inside the
                ' nested VehicleSimplifiedSelection2Record raise that object's own event.
                Me.carDetailsField = value
                Me.RaisePropertyChanged("carDetails")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property motorCodes() As MotorCodesByCarIdRecordSeq
            Get
                Return Me.motorCodesField
            End Get
            Set
                Me.motorCodesField = value
                Me.RaisePropertyChanged("motorCodes")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleSimplifiedSelection2Record
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The field set matches VehicleSimplifiedSelectionRecord name for name and type for type.
        ''' A change to one class is not reflected in the other, and code typed for one does not
        ''' accept the other.
        ''' </summary>
        Private carIdField As System.Nullable(Of Long)
        
        Private carNameField As String
        
        Private cylinderCapacityField As System.Nullable(Of Integer)
        
        Private firstCountryField As String
        
        ''' <summary>
        ''' Nullable Integer, as in the other detail record, and unlike the Boolean linked on
        ''' VehicleSimplifiedSelectionRequest.
        ''' </summary>
        Private linkedField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' As in the other detail record, the From and To ends are separate Nullable fields with no
        ''' ordering check between them.
        ''' </summary>
        Private powerHpFromField As System.Nullable(Of Integer)
        
        Private powerHpToField As System.Nullable(Of Integer)
        
        Private powerKwFromField As System.Nullable(Of Integer)
        
        Private powerKwToField As System.Nullable(Of Integer)
        
        Private yearOfConstrFromField As System.Nullable(Of Integer)
        
        Private yearOfConstrToField As System.Nullable(Of Integer)
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property carId() As System.Nullable(Of Long)
            Get
                ' A nil carId from the reply comes back here with HasValue False, so check it
                ' before using Value as a key.
                Return Me.carIdField
            End Get
            Set
                Me.carIdField = value
                Me.RaisePropertyChanged("carId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property carName() As String
            Get
                Return Me.carNameField
            End Get
            Set
                Me.carNameField = value
                Me.RaisePropertyChanged("carName")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property firstCountry() As String
            Get
                Return Me.firstCountryField
            End Get
            Set
                Me.firstCountryField = value
                Me.RaisePropertyChanged("firstCountry")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property linked() As System.Nullable(Of Integer)
            Get
                Return Me.linkedField
            End Get
            Set
                Me.linkedField = value
                Me.RaisePropertyChanged("linked")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property powerHpFrom() As System.Nullable(Of Integer)
            Get
                Return Me.powerHpFromField
            End Get
            Set
                Me.powerHpFromField = value
                Me.RaisePropertyChanged("powerHpFrom")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property powerHpTo() As System.Nullable(Of Integer)
            Get
                Return Me.powerHpToField
            End Get
            Set
                Me.powerHpToField = value
                Me.RaisePropertyChanged("powerHpTo")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property powerKwFrom() As System.Nullable(Of Integer)
            Get
                Return Me.powerKwFromField
            End Get
            Set
                Me.powerKwFromField = value
                Me.RaisePropertyChanged("powerKwFrom")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property powerKwTo() As System.Nullable(Of Integer)
            Get
                Return Me.powerKwToField
            End Get
            Set
                Me.powerKwToField = value
                Me.RaisePropertyChanged("powerKwTo")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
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
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleSimplifiedSelection3RecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' A sequence of VehicleSimplifiedSelection3Record with the same rules as the 4 sequence.
        ''' empty is stored apart from array, and array can be Nothing or contain Nothing elements.
        ''' </summary>
        Private arrayField() As VehicleSimplifiedSelection3Record
        
        Private emptyField As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As VehicleSimplifiedSelection3Record()
            Get
                ' Returns the stored array reference, so element changes made through it bypass
                ' PropertyChanged.
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
                Me.RaisePropertyChanged("array")
            End Set
        End Property
        
        '''<remarks/>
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
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleSimplifiedSelection3Response
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Same layout as VehicleSimplifiedSelection4Response, with data typed as the 3 sequence.
        ''' The class links none of status, statusText and data, so each is read on its own.
        ''' </summary>
        Private dataField As VehicleSimplifiedSelection3RecordSeq
        
        Private statusField As Integer
        
        Private statusTextField As String
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property data() As VehicleSimplifiedSelection3RecordSeq
            Get
                ' Nothing when the reply carried nil for data; check it before reaching for
                ' data.array.
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
                Me.RaisePropertyChanged("data")
            End Set
        End Property
        
        '''<remarks/>
        Public Property status() As Integer
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
                Me.RaisePropertyChanged("status")
            End Set
        End Property
        
        '''<remarks/>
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
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleSimplifiedSelection2RecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' A sequence of VehicleSimplifiedSelection2Record that holds the detail records directly,
        ''' rather than wrapped with motor codes as in the 3 and 4 sequences. array and empty are
        ''' again independent fields.
        ''' </summary>
        Private arrayField() As VehicleSimplifiedSelection2Record
        
        Private emptyField As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As VehicleSimplifiedSelection2Record()
            Get
                ' Returns the same array instance on every call, not a copy.
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
                Me.RaisePropertyChanged("array")
            End Set
        End Property
        
        '''<remarks/>
        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set
                ' Setting empty to True leaves array as it was, and setting array leaves empty as
                ' it was.
                Me.emptyField = value
                Me.RaisePropertyChanged("empty")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Raised synchronously; with no subscriber attached, the call does nothing beyond
            ' building the event arguments.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
