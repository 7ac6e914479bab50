' Defines the SOAP-encoded request, response and record types for a vehicle lookup web service.
' Request objects carry car ids, language and country strings, a provider number and Boolean
' switches. Response objects carry an integer status, a status text and a data payload, and that
' payload nests a sequence of per-car records that point to further record types. XML
' serialization reads and writes each public property by name, so the property names and their
' nillable marks set the wire format. Every property keeps a private backing field; its setter
' stores the value, then raises PropertyChanged with the property name. No setter validates,
' converts or compares values, and instances share no state.
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace TecDoc
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute(Namespace:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class VehicleByIds2Request
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' A Boolean cannot be Nothing, so this switch has no absent state; a request built without
        ''' assigning it carries False, the default for the type.
        ''' </summary>
        Private axlesField As Boolean
        
        Private cabsField As Boolean
        
        ''' <summary>
        ''' Reference to the id list; it stays Nothing until assigned, and because carIds is marked
        ''' nillable a Nothing value is written as an explicit null element rather than left out.
        ''' </summary>
        Private carIdsField As LongList
        
        ''' <summary>
        ''' Held exactly as the caller sets it; no code here checks its format or relates it to the
        ''' country or countryUserSetting strings.
        ''' </summary>
        Private countriesCarSelectionField As String
        
        Private countryField As String
        
        ''' <summary>
        ''' Independent of the country strings: setting this flag does not change country,
        ''' countryUserSetting or countriesCarSelection, and they do not change it.
        ''' </summary>
        Private countryGroupFlagField As Boolean
        
        Private countryUserSettingField As String
        
        Private langField As String
        
        Private motorCodesField As Boolean
        
        ''' <summary>
        ''' Integer with no nullable wrapper, so an unset provider goes out as 0; no range is
        ''' enforced by the setter.
        ''' </summary>
        Private providerField As Integer
        
        Private secondaryTypesField As Boolean
        
        ''' <summary>
        ''' One of several Boolean switches in this request (axles, cabs, motorCodes,
        ''' secondaryTypes, vehicleTerms, wheelbases); each is set on its own, and none of the
        ''' setters touches another switch.
        ''' </summary>
        Private vehicleDetails2Field As Boolean
        
        Private vehicleTermsField As Boolean
        
        Private wheelbasesField As Boolean
        
        '''<remarks/>
        Public Property axles() As Boolean
            Get
                ' Returns the stored field directly; there is no lazy default, so a freshly built
                ' request reads False here.
                Return Me.axlesField
            End Get
            Set
                ' The field is written before the event is raised, so a handler that reads axles
                ' from the sender already sees the new value.
                Me.axlesField = value
                ' Raised on every assignment, including one that repeats the current value,
                ' because the setter does no equality check.
                Me.RaisePropertyChanged("axles")
            End Set
        End Property
        
        '''<remarks/>
        Public Property cabs() As Boolean
            Get
                Return Me.cabsField
            End Get
            Set
                Me.cabsField = value
                Me.RaisePropertyChanged("cabs")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property carIds() As LongList
            Get
                ' Hands back the same LongList reference that was stored; edits made through that
                ' reference change this request without raising PropertyChanged, so assign a new
                ' list to notify listeners.
                Return Me.carIdsField
            End Get
            Set
                Me.carIdsField = value
                ' The string literal must match the property name exactly; listeners that filter
                ' on PropertyName, such as data bindings, would not refresh for carIds if a rename
                ' missed this literal.
                Me.RaisePropertyChanged("carIds")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property countriesCarSelection() As String
            Get
                ' Returns Nothing when the field was never assigned; callers that read it should
                ' allow for that.
                Return Me.countriesCarSelectionField
            End Get
            Set
                Me.countriesCarSelectionField = value
                Me.RaisePropertyChanged("countriesCarSelection")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property country() As String
            Get
                Return Me.countryField
            End Get
            Set
                ' Like the other string setters, this stores Nothing or an empty string unchanged;
                ' the serializer writes Nothing as a null element because the property is
                ' nillable.
                Me.countryField = value
                Me.RaisePropertyChanged("country")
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
                ' Stores the value without trimming or checking it against country.
                Me.countryUserSettingField = value
                Me.RaisePropertyChanged("countryUserSetting")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property lang() As String
            Get
                Return Me.langField
            End Get
            Set
                ' The language string is passed through as given; this class does not supply a
                ' fallback when it is Nothing.
                Me.langField = value
                Me.RaisePropertyChanged("lang")
            End Set
        End Property
        
        '''<remarks/>
        Public Property motorCodes() As Boolean
            Get
                Return Me.motorCodesField
            End Get
            Set
                Me.motorCodesField = value
                Me.RaisePropertyChanged("motorCodes")
            End Set
        End Property
        
        '''<remarks/>
        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set
                ' Any Integer is accepted, including 0 and negative values; the service alone
                ' decides what a provider number means.
                Me.providerField = value
                Me.RaisePropertyChanged("provider")
            End Set
        End Property
        
        '''<remarks/>
        Public Property secondaryTypes() As Boolean
            Get
                Return Me.secondaryTypesField
            End Get
            Set
                ' Setting secondaryTypes raises its own notification only; listeners see one
                ' PropertyChanged per assignment, never a batch.
                Me.secondaryTypesField = value
                Me.RaisePropertyChanged("secondaryTypes")
            End Set
        End Property
        
        '''<remarks/>
        Public Property vehicleDetails2() As Boolean
            Get
                Return Me.vehicleDetails2Field
            End Get
            Set
                ' As with the other switches, setting vehicleDetails2 to True does not set or
                ' clear any sibling flag.
                Me.vehicleDetails2Field = value
                Me.RaisePropertyChanged("vehicleDetails2")
            End Set
        End Property
        
        '''<remarks/>
        Public Property vehicleTerms() As Boolean
            Get
                Return Me.vehicleTermsField
            End Get
            Set
                Me.vehicleTermsField = value
                Me.RaisePropertyChanged("vehicleTerms")
            End Set
        End Property
        
        '''<remarks/>
        Public Property wheelbases() As Boolean
            Get
                Return Me.wheelbasesField
            End Get
            Set
                Me.wheelbasesField = value
                ' Last property of this request; like the rest, it calls RaisePropertyChanged
                ' after the field assignment.
                Me.RaisePropertyChanged("wheelbases")
            End Set
        End Property
        
        ''' <summary>
        ''' The event backs INotifyPropertyChanged; handlers attach with AddHandler and receive this
        ''' request as sender plus the property name in the event arguments.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected so that subclasses can raise notifications for their own properties through
        ''' the same event.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent does nothing when no handler is attached, so no null check is needed.
            ' Handlers run synchronously on the setting thread, so an exception thrown by a
            ' handler escapes the setter after the field has already changed.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute(Namespace:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class VehicleByIds2Response
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Payload of the reply; it is Nothing until set, and after deserialization it is Nothing
        ''' when the service sent a null element, so check it before dereferencing.
        ''' </summary>
        Private dataField As VehicleByIds2RecordSeq
        
        ''' <summary>
        ''' Integer status with no nullable wrapper: a reply that never set it reads 0. This class
        ''' attaches no meaning to particular values.
        ''' </summary>
        Private statusField As Integer
        
        ''' <summary>
        ''' Text that accompanies status; nothing here keeps the two consistent or requires either
        ''' to be present.
        ''' </summary>
        Private statusTextField As String
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property data() As VehicleByIds2RecordSeq
            Get
                ' Returns the stored sequence object itself; changes made through it bypass this
                ' class's PropertyChanged.
                Return Me.dataField
            End Get
            Set
                ' Replacing data swaps the whole sequence reference; the previous sequence object
                ' is not notified or altered.
                Me.dataField = value
                Me.RaisePropertyChanged("data")
            End Set
        End Property
        
        '''<remarks/>
        Public Property status() As Integer
            Get
                ' Read status and data separately: this getter does not look at data, and data's
                ' getter does not look at status.
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
                ' Notifies with the name status even when the same code is assigned twice in a
                ' row.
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
                ' Stored before the event fires, so a handler reacting to statusText can read the
                ' new text immediately.
                Me.statusTextField = value
                Me.RaisePropertyChanged("statusText")
            End Set
        End Property
        
        ''' <summary>
        ''' Separate event from the request classes' events; a handler on a request does not see
        ''' changes made to its response.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Same pattern as the other classes: with no handlers attached the call has no effect,
            ' and a throwing handler surfaces through whichever setter was running.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute(Namespace:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class VehicleByIdsStringListRequest
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Same property name as in VehicleByIdsRequest but typed StringList, so ids travel as text
        ''' instead of Long values; code that switches between the two request types must convert
        ''' the ids itself.
        ''' </summary>
        Private carIdsField As StringList
        
        Private countryField As String
        
        Private countryUserSettingField As String
        
        Private langField As String
        
        ''' <summary>
        ''' Boolean switch; the same name appears as a member of VehicleByIdsRecord, though this
        ''' class does not link the two.
        ''' </summary>
        Private motorCodesField As Boolean
        
        ''' <summary>
        ''' This request has passengerCarDetails where VehicleByIds2Request has vehicleDetails2 and
        ''' the axle, cab, wheelbase and secondary-type switches; the field sets of the two request
        ''' shapes differ and are not interchangeable.
        ''' </summary>
        Private passengerCarDetailsField As Boolean
        
        ''' <summary>
        ''' Unset provider is 0, as in the other requests.
        ''' </summary>
        Private providerField As Integer
        
        Private vehicleTermsField As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property carIds() As StringList
            Get
                ' Returns the stored StringList reference; it may be Nothing if the caller never
                ' assigned ids.
                Return Me.carIdsField
            End Get
            Set
                ' No check for an empty or duplicate id list; whatever list is assigned is what
                ' gets serialized.
                Me.carIdsField = value
                Me.RaisePropertyChanged("carIds")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property country() As String
            Get
                Return Me.countryField
            End Get
            Set
                Me.countryField = value
                ' Raises country only; countryUserSetting is left unchanged and unnotified.
                Me.RaisePropertyChanged("country")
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
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property lang() As String
            Get
                Return Me.langField
            End Get
            Set
                ' Passed through unchanged, with Nothing serialized as a null element because the
                ' property is nillable.
                Me.langField = value
                Me.RaisePropertyChanged("lang")
            End Set
        End Property
        
        '''<remarks/>
        Public Property motorCodes() As Boolean
            Get
                Return Me.motorCodesField
            End Get
            Set
                Me.motorCodesField = value
                ' Like every setter in these classes, it assigns and notifies with no validation
                ' step in between.
                Me.RaisePropertyChanged("motorCodes")
            End Set
        End Property
        
        '''<remarks/>
        Public Property passengerCarDetails() As Boolean
            Get
                Return Me.passengerCarDetailsField
            End Get
            Set
                Me.passengerCarDetailsField = value
                ' Assignment order matters for listeners: field first, notification second.
                Me.RaisePropertyChanged("passengerCarDetails")
            End Set
        End Property
        
        '''<remarks/>
        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set
                Me.providerField = value
                ' Accepts any Integer, including 0.
                Me.RaisePropertyChanged("provider")
            End Set
        End Property
        
        '''<remarks/>
        Public Property vehicleTerms() As Boolean
            Get
                Return Me.vehicleTermsField
            End Get
            Set
                Me.vehicleTermsField = value
                ' Final switch of this request; setting it raises exactly one PropertyChanged
                ' named vehicleTerms.
                Me.RaisePropertyChanged("vehicleTerms")
            End Set
        End Property
        
        ''' <summary>
        ''' Implements INotifyPropertyChanged for this request only; each class in the file declares
        ''' its own event.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' With no subscribers the RaiseEvent is a no-op; with subscribers they run before the
            ' setter returns.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute(Namespace:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class VehicleByIdsRequest
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Same field set as VehicleByIdsStringListRequest except that ids are a LongList; a field
        ''' added to one of these two classes is not mirrored in the other.
        ''' </summary>
        Private carIdsField As LongList
        
        Private countryField As String
        
        Private countryUserSettingField As String
        
        Private langField As String
        
        Private motorCodesField As Boolean
        
        ''' <summary>
        ''' Boolean switch with the same name as the passengerCarDetails member of
        ''' VehicleByIdsRecord; this class holds only the flag.
        ''' </summary>
        Private passengerCarDetailsField As Boolean
        
        Private providerField As Integer
        
        ''' <summary>
        ''' Defaults to False when a request is built without assigning it.
        ''' </summary>
        Private vehicleTermsField As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property carIds() As LongList
            Get
                ' Returns the stored LongList reference itself, not a copy.
                Return Me.carIdsField
            End Get
            Set
                ' A Nothing list is accepted and later written as a null element, since carIds is
                ' marked nillable.
                Me.carIdsField = value
                Me.RaisePropertyChanged("carIds")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property country() As String
            Get
                Return Me.countryField
            End Get
            Set
                Me.countryField = value
                ' Notification name matches the property so bindings to country refresh.
                Me.RaisePropertyChanged("country")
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
                ' Separate from country; assigning one never changes the other.
                Me.RaisePropertyChanged("countryUserSetting")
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
                ' Stores the language string exactly as given, including Nothing.
                Me.RaisePropertyChanged("lang")
            End Set
        End Property
        
        '''<remarks/>
        Public Property motorCodes() As Boolean
            Get
                Return Me.motorCodesField
            End Get
            Set
                Me.motorCodesField = value
                ' Setting the switch to the value it already holds still raises PropertyChanged.
                Me.RaisePropertyChanged("motorCodes")
            End Set
        End Property
        
        '''<remarks/>
        Public Property passengerCarDetails() As Boolean
            Get
                Return Me.passengerCarDetailsField
            End Get
            Set
                Me.passengerCarDetailsField = value
                ' Field updated before the event so handlers read the new flag.
                Me.RaisePropertyChanged("passengerCarDetails")
            End Set
        End Property
        
        '''<remarks/>
        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set
                Me.providerField = value
                ' No range check; 0 is both the default and an accepted value.
                Me.RaisePropertyChanged("provider")
            End Set
        End Property
        
        '''<remarks/>
        Public Property vehicleTerms() As Boolean
            Get
                Return Me.vehicleTermsField
            End Get
            Set
                Me.vehicleTermsField = value
                ' Last switch; as with the others, one notification per assignment.
                Me.RaisePropertyChanged("vehicleTerms")
            End Set
        End Property
        
        ''' <summary>
        ''' Per-class event; subscribers to VehicleByIdsStringListRequest are not notified by this
        ''' class.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Runs handlers synchronously; an exception from one propagates out of the setter with
            ' the field already changed.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute(Namespace:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class VehicleByIdsResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Typed VehicleByIdsRecordSeq, whereas VehicleByIds2Response uses VehicleByIds2RecordSeq;
        ''' the two responses are not interchangeable.
        ''' </summary>
        Private dataField As VehicleByIdsRecordSeq
        
        ''' <summary>
        ''' Integer status, 0 when unset; nothing here interprets it or ties it to data being
        ''' present.
        ''' </summary>
        Private statusField As Integer
        
        ''' <summary>
        ''' Nillable text beside status; it may be Nothing even when status is set.
        ''' </summary>
        Private statusTextField As String
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property data() As VehicleByIdsRecordSeq
            Get
                ' Returns the sequence reference directly; check for Nothing before reading its
                ' array or empty flag.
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
                ' Raises status on every assignment, whether or not the value differs.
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
                ' Stored before notifying, as in the other setters.
                Me.RaisePropertyChanged("statusText")
            End Set
        End Property
        
        ''' <summary>
        ''' Event for this response only; the nested sequence and records raise their own, separate
        ''' events.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' No handler, no effect; with handlers, they run on the thread that set the property.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute(Namespace:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class VehicleByIdsRecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds the records of a reply; the array can be Nothing, zero-length or filled, and code
        ''' reading it should handle all three.
        ''' </summary>
        Private arrayField() As VehicleByIdsRecord
        
        ''' <summary>
        ''' Independent of arrayField: nothing sets empty from the array length, so assigning an
        ''' array of 3 records leaves empty at whatever value it already had. Callers that read both
        ''' should not assume they agree.
        ''' </summary>
        Private emptyField As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As VehicleByIdsRecord()
            Get
                ' Returns the array itself; replacing one element (array(0) = record) changes the
                ' contents without any PropertyChanged, so assign a new array when listeners must
                ' be told.
                Return Me.arrayField
            End Get
            Set
                ' Assigns the reference only; it does not copy the array or update the empty flag.
                Me.arrayField = value
                Me.RaisePropertyChanged("array")
            End Set
        End Property
        
        '''<remarks/>
        Public Property empty() As Boolean
            Get
                ' Reports the stored flag, not a count of the array, so a Nothing array with empty
                ' False is possible.
                Return Me.emptyField
            End Get
            Set
                Me.emptyField = value
                ' Notifies with the name empty; listeners watching array get no event from this
                ' setter.
                Me.RaisePropertyChanged("empty")
            End Set
        End Property
        
        ''' <summary>
        ''' Sequence-level event; changes inside individual VehicleByIdsRecord items raise their own
        ''' events, not this one.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Same synchronous, no-op-when-unsubscribed behavior as in the other classes.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute(Namespace:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class VehicleByIdsRecord
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Long with no nullable wrapper, so a record never given a car id reads 0; compare
        ''' VehicleIdsByKeyNumberPlates3Record, whose carId can be Nothing.
        ''' </summary>
        Private carIdField As Long
        
        ''' <summary>
        ''' Each nested part of the record (motor codes, passenger car details, vehicle details,
        ''' vehicle terms) is a separate nillable reference, and any of them can be Nothing
        ''' independently of the others.
        ''' </summary>
        Private motorCodesField As MotorCodesByCarIdRecordSeq
        
        Private passengerCarDetailsField As PassengerCarDetailsRecord
        
        ''' <summary>
        ''' Its type is VehicleByIdRecord; the property that exposes it is named vehicleDetails.
        ''' </summary>
        Private vehicleDetailsField As VehicleByIdRecord
        
        Private vehicleTermsField As VehicleByIdWithTermRecord
        
        '''<remarks/>
        Public Property carId() As Long
            Get
                ' Returns 0 for a record whose id was never set.
                Return Me.carIdField
            End Get
            Set
                Me.carIdField = value
                Me.RaisePropertyChanged("carId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property motorCodes() As MotorCodesByCarIdRecordSeq
            Get
                ' Returns the nested sequence reference itself; changes inside it do not raise
                ' events on this record.
                Return Me.motorCodesField
            End Get
            Set
                Me.motorCodesField = value
                Me.RaisePropertyChanged("motorCodes")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property passengerCarDetails() As PassengerCarDetailsRecord
            Get
                Return Me.passengerCarDetailsField
            End Get
            Set
                ' Replaces the whole details object; the old object is left untouched.
                Me.passengerCarDetailsField = value
                Me.RaisePropertyChanged("passengerCarDetails")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property vehicleDetails() As VehicleByIdRecord
            Get
                Return Me.vehicleDetailsField
            End Get
            Set
                ' Notification name is vehicleDetails, the property name, not the type name
                ' VehicleByIdRecord.
                Me.vehicleDetailsField = value
                Me.RaisePropertyChanged("vehicleDetails")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property vehicleTerms() As VehicleByIdWithTermRecord
            Get
                Return Me.vehicleTermsField
            End Get
            Set
                ' Last nested part; like the others it accepts Nothing.
                Me.vehicleTermsField = value
                Me.RaisePropertyChanged("vehicleTerms")
            End Set
        End Property
        
        ''' <summary>
        ''' Raised only for assignments to this record's own properties.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Runs subscribed handlers synchronously; with none attached, nothing happens.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute(Namespace:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class PassengerCarDetailsRecord
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' String fields in this record are nillable and may be Nothing when the service leaves
        ''' them out.
        ''' </summary>
        Private brakeSystemField As String
        
        Private constructionTypeField As String
        
        ''' <summary>
        ''' Numeric fields here are Nullable(Of Integer), so a missing value is distinct from 0:
        ''' HasValue False means no value was sent, while 0 is a real value.
        ''' </summary>
        Private cylinderField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' Not derived from cylinderCapacityLiter or the reverse: setting this to 1984 leaves
        ''' cylinderCapacityLiter unchanged. Each is stored as received.
        ''' </summary>
        Private cylinderCapacityCcmField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' Integer-typed, so it holds whole numbers only; its value comes from the caller or the
        ''' serializer, never from cylinderCapacityCcm.
        ''' </summary>
        Private cylinderCapacityLiterField As System.Nullable(Of Integer)
        
        Private fuelTypeField As String
        
        ''' <summary>
        ''' Separate from fuelType; neither setter touches the other field.
        ''' </summary>
        Private fuelTypeProcessField As String
        
        Private impulsionTypeField As String
        
        Private manuNameField As String
        
        Private modelNameField As String
        
        Private motorTypeField As String
        
        ''' <summary>
        ''' Not kept in step with powerKW: setting powerKW to 85 leaves powerHP at its previous
        ''' value, because no conversion runs in either setter.
        ''' </summary>
        Private powerHPField As System.Nullable(Of Integer)
        
        Private powerKWField As System.Nullable(Of Integer)
        
        Private typeNameField As String
        
        ''' <summary>
        ''' Nullable number, distinct from the typeName string; both are stored independently.
        ''' </summary>
        Private typeNumberField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' Nullable; Nothing means the value is absent, not zero valves.
        ''' </summary>
        Private valvesField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' No check keeps From at or below To; a record can hold From 2005 with To Nothing, or any
        ''' pair of values the service sends.
        ''' </summary>
        Private yearOfConstructionFromField As System.Nullable(Of Integer)
        
        Private yearOfConstructionToField As System.Nullable(Of Integer)
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property brakeSystem() As String
            Get
                Return Me.brakeSystemField
            End Get
            Set
                Me.brakeSystemField = value
                Me.RaisePropertyChanged("brakeSystem")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property constructionType() As String
            Get
                Return Me.constructionTypeField
            End Get
            Set
                Me.constructionTypeField = value
                Me.RaisePropertyChanged("constructionType")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property cylinder() As System.Nullable(Of Integer)
            Get
                ' Returns the Nullable as stored; reading .Value when HasValue is False throws
                ' InvalidOperationException, so test HasValue or use GetValueOrDefault.
                Return Me.cylinderField
            End Get
            Set
                Me.cylinderField = value
                Me.RaisePropertyChanged("cylinder")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property cylinderCapacityCcm() As System.Nullable(Of Integer)
            Get
                Return Me.cylinderCapacityCcmField
            End Get
            Set
                ' Assigning Nothing clears the value, and the serializer then writes a null
                ' element because the property is nillable.
                Me.cylinderCapacityCcmField = value
                Me.RaisePropertyChanged("cylinderCapacityCcm")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property cylinderCapacityLiter() As System.Nullable(Of Integer)
            Get
                Return Me.cylinderCapacityLiterField
            End Get
            Set
                Me.cylinderCapacityLiterField = value
                Me.RaisePropertyChanged("cylinderCapacityLiter")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property fuelTypeProcess() As String
            Get
                Return Me.fuelTypeProcessField
            End Get
            Set
                Me.fuelTypeProcessField = value
                Me.RaisePropertyChanged("fuelTypeProcess")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property impulsionType() As String
            Get
                Return Me.impulsionTypeField
            End Get
            Set
                Me.impulsionTypeField = value
                Me.RaisePropertyChanged("impulsionType")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property manuName() As String
            Get
                Return Me.manuNameField
            End Get
            Set
                Me.manuNameField = value
                ' Stored as given; no code here relates manuName to modelName or typeName.
                Me.RaisePropertyChanged("manuName")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property modelName() As String
            Get
                Return Me.modelNameField
            End Get
            Set
                Me.modelNameField = value
                Me.RaisePropertyChanged("modelName")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property powerKW() As System.Nullable(Of Integer)
            Get
                Return Me.powerKWField
            End Get
            Set
                ' Raises powerKW only; listeners bound to powerHP are not told, since that field
                ' did not change.
                Me.powerKWField = value
                Me.RaisePropertyChanged("powerKW")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property typeName() As String
            Get
                Return Me.typeNameField
            End Get
            Set
                Me.typeNameField = value
                Me.RaisePropertyChanged("typeName")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property typeNumber() As System.Nullable(Of Integer)
            Get
                Return Me.typeNumberField
            End Get
            Set
                Me.typeNumberField = value
                Me.RaisePropertyChanged("typeNumber")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property valves() As System.Nullable(Of Integer)
            Get
                Return Me.valvesField
            End Get
            Set
                Me.valvesField = value
                Me.RaisePropertyChanged("valves")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property yearOfConstructionFrom() As System.Nullable(Of Integer)
            Get
                Return Me.yearOfConstructionFromField
            End Get
            Set
                ' Setting From does not touch To and raises only yearOfConstructionFrom.
                Me.yearOfConstructionFromField = value
                Me.RaisePropertyChanged("yearOfConstructionFrom")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property yearOfConstructionTo() As System.Nullable(Of Integer)
            Get
                Return Me.yearOfConstructionToField
            End Get
            Set
                Me.yearOfConstructionToField = value
                ' Last property of the record; like the others it stores, then notifies.
                Me.RaisePropertyChanged("yearOfConstructionTo")
            End Set
        End Property
        
        ''' <summary>
        ''' Record-level event; it is separate from the event on the VehicleByIdsRecord that holds
        ''' this record.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Handlers run before the setter returns; with none attached the call is a no-op.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.SoapTypeAttribute(Namespace:="http://carselection.datatype.tocinterface.cat.tecdoc.net"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Partial Public Class VehicleIdsByKeyNumberPlates3Record
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Nullable(Of Long), unlike VehicleByIdsRecord.carId, so a record here can carry no car id
        ''' at all; test HasValue before using it.
        ''' </summary>
        Private carIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Nillable name string; Nothing when absent.
        ''' </summary>
        Private carNameField As String
        
        Private firstCountryField As String
        
        ''' <summary>
        ''' manuId and modelId are separate Nullable(Of Long) values; either can be present without
        ''' the other, and nothing here checks that they belong together.
        ''' </summary>
        Private manuIdField As System.Nullable(Of Long)
        
        Private modelIdField As System.Nullable(Of Long)
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property carId() As System.Nullable(Of Long)
            Get
                ' Returns the Nullable as stored; callers must handle the case where HasValue is
                ' False.
                Return Me.carIdField
            End Get
            Set
                ' Accepts Nothing as well as any Long value, including 0.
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
        Public Property firstCountry() As String
            Get
                Return Me.firstCountryField
            End Get
            Set
                ' Stored as received; this class assigns no meaning to its content.
                Me.firstCountryField = value
                Me.RaisePropertyChanged("firstCountry")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property manuId() As System.Nullable(Of Long)
            Get
                Return Me.manuIdField
            End Get
            Set
                Me.manuIdField = value
                ' Notifies manuId only; modelId and carId are unaffected.
                Me.RaisePropertyChanged("manuId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property modelId() As System.Nullable(Of Long)
            Get
                Return Me.modelIdField
            End Get
            Set
                Me.modelIdField = value
                ' Final setter of the file; the field changes before PropertyChanged fires.
                Me.RaisePropertyChanged("modelId")
            End Set
        End Property
        
        ''' <summary>
        ''' Event for this record only; each class in the file declares and raises its own.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' With no handlers the RaiseEvent has no effect; with handlers, an exception they
            ' throw surfaces through the setter after the field has already been updated.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
