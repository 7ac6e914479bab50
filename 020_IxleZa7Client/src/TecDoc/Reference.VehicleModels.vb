' Data containers for SOAP-encoded vehicle model and manufacturer lookups: request types hold the
' query inputs, and response types hold a status code, a status text and a sequence wrapper with
' an array of records plus a separate empty flag. The XML serializer reads and writes each type
' through its public properties. SoapElement with IsNullable marks the members that may travel as
' nil elements. Every setter stores its value and then raises PropertyChanged with the property's
' own name, so listeners see each assignment. The numbered pairs share field shapes but differ in
' places, such as carType being a String in one and an Integer in the other.
Option Strict On
Option Explicit On


Namespace TecDoc
    
    ''' <summary>
    ''' Serializable allows the fields to be serialized by the .NET runtime formatters.
    ''' DebuggerStepThrough makes the debugger step over these members. DesignerCategory("code")
    ''' keeps the IDE in code view. SoapType binds the class to an XML type in the given namespace,
    ''' and that namespace must match the service's schema or SOAP-encoded messages will not map
    ''' onto this class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleModels3Record
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Nullable so that a record can arrive without an id. In that case HasValue is False, and
        ''' reading .Value throws InvalidOperationException, so check HasValue first.
        ''' </summary>
        Private modelIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Holds the name exactly as received. It is Nothing when the element came as nil, so guard
        ''' it before calling string methods on it.
        ''' </summary>
        Private modelnameField As String
        
        ''' <summary>
        ''' Start of the construction range. Nothing means the value was nil or not set, which is
        ''' not the same as the year 0.
        ''' </summary>
        Private yearOfConstrFromField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' End of the construction range. Nothing here checks that it is not earlier than
        ''' yearOfConstrFrom, and an open-ended range arrives as Nothing.
        ''' </summary>
        Private yearOfConstrToField As System.Nullable(Of Integer)
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property modelId() As System.Nullable(Of Long)
            Get
                ' Returns the field as it is, with no default applied, so a missing value reaches
                ' the caller as a Nullable without a value.
                Return Me.modelIdField
            End Get
            Set
                ' The value is stored before the event is raised, so a handler that reads modelId
                ' inside PropertyChanged already sees the new value.
                Me.modelIdField = value
                ' Raised on every assignment, even an unchanged one. For example, setting modelId
                ' to 5 twice fires two events. The string must match the property name exactly or
                ' bound listeners miss the change.
                Me.RaisePropertyChanged("modelId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property modelname() As String
            Get
                Return Me.modelnameField
            End Get
            Set
                ' Assigning Nothing is accepted and stored, and it still raises the notification
                ' below.
                Me.modelnameField = value
                ' The literal name ties the notification to this property. Renaming the property
                ' without renaming this string leaves bindings stale.
                Me.RaisePropertyChanged("modelname")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property yearOfConstrFrom() As System.Nullable(Of Integer)
            Get
                Return Me.yearOfConstrFromField
            End Get
            Set
                ' No range check is made, so any Integer, including negatives, is stored as given.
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
                ' An end year lower than the start year is accepted here. Any range check has to
                ' be done by whoever reads the record.
                Me.yearOfConstrToField = value
                Me.RaisePropertyChanged("yearOfConstrTo")
            End Set
        End Property
        
        ''' <summary>
        ''' VB gives this event a hidden backing delegate field, PropertyChangedEvent, which
        ''' RaisePropertyChanged reads. It stays Nothing until the first handler is added.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Called by every setter in this class after it stores its value. It is Protected, so a
        ''' derived class can raise notifications for its own properties.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Copies the delegate into a local first, so a handler removed on another thread
            ' between the null test and the call cannot make the invocation throw
            ' NullReferenceException.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers the delegate is Nothing and the method returns at once, so
            ' setting values on an object nobody listens to costs only the field write.
            If (Not (propertyChanged) Is Nothing) Then
                ' Calls each attached handler in turn with this instance as sender. An exception
                ' thrown by a handler leaves the setter after the field has already changed.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleModels3RecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The records of the result. It may be Nothing when the element was nil, or an array of
        ''' length zero, so loops must guard against Nothing before reading Length.
        ''' </summary>
        Private arrayField() As VehicleModels3Record
        
        ''' <summary>
        ''' Carried beside the array, and no setter derives one from the other. So empty can be True
        ''' while array still holds items, and the reverse; nothing here keeps them in step.
        ''' </summary>
        Private emptyField As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As VehicleModels3Record()
            Get
                ' Returns the stored array reference itself. Changing an element in place, for
                ' example array(0).modelname = "X", raises that record's event but not this one;
                ' only assigning a new array reaches the setter.
                Return Me.arrayField
            End Get
            Set
                ' Stores the reference without copying it, so the caller and this object share the
                ' same array from here on.
                Me.arrayField = value
                Me.RaisePropertyChanged("array")
            End Set
        End Property
        
        '''<remarks/>
        Public Property empty() As Boolean
            Get
                ' A Boolean defaults to False, so a newly constructed sequence reports non-empty
                ' until something sets this.
                Return Me.emptyField
            End Get
            Set
                Me.emptyField = value
                ' Fires even when empty is set to the value it already holds.
                Me.RaisePropertyChanged("empty")
            End Set
        End Property
        
        ''' <summary>
        ''' Listeners on the sequence hear only about array and empty being replaced, not about
        ''' changes inside individual records.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Same local copy as in the record class, for the same reason: an unsubscribe racing
            ' with the call cannot null the delegate mid-check.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' Sender is the sequence, so a handler shared across several types can tell them
                ' apart by the sender's type.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleModels3Response
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Wraps the record sequence. When the service returns nil data this is Nothing, so
        ''' reaching a record takes two null checks, first data and then data.array.
        ''' </summary>
        Private dataField As VehicleModels3RecordSeq
        
        ''' <summary>
        ''' A non-nullable Integer without the IsNullable marking. If the element is absent it keeps
        ''' its default 0, which cannot be told apart from an explicit 0.
        ''' </summary>
        Private statusField As Integer
        
        ''' <summary>
        ''' Text sent alongside status. It may be Nothing, and it is not derived from status here.
        ''' </summary>
        Private statusTextField As String
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property data() As VehicleModels3RecordSeq
            Get
                ' Returns the same sequence instance each time, so changes to it through this
                ' reference are visible to every holder of the response.
                Return Me.dataField
            End Get
            Set
                ' Replacing the whole sequence is the only change on data that notifies listeners
                ' of the response.
                Me.dataField = value
                Me.RaisePropertyChanged("data")
            End Set
        End Property
        
        '''<remarks/>
        Public Property status() As Integer
            Get
                ' Returned as stored, with no interpretation of the code's meaning.
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
                ' Fires on each assignment, so deserializing a response may raise one event per
                ' property as the serializer fills it in.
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
                ' A handler subscribed during filling sees statusText change after status and data
                ' only if the serializer sets them in that order; the class itself imposes no
                ' order.
                Me.RaisePropertyChanged("statusText")
            End Set
        End Property
        
        ''' <summary>
        ''' The response's event is separate from those of the sequence and the records it holds;
        ''' subscribing here does not cover nested objects.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The local snapshot keeps the null test and the call on the same delegate instance.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' PropertyChangedEventArgs carries only the name, not the old or new value, so a
                ' handler must read the property again to get the new value.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleModels3Request
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' carType is a String in this request, while VehicleModels2Request holds it as an Integer.
        ''' Moving a value between the two needs an explicit conversion, because Option Strict
        ''' forbids the implicit one.
        ''' </summary>
        Private carTypeField As String
        
        ''' <summary>
        ''' Nullable string. Its format is not checked, and Nothing is sent as a nil element.
        ''' </summary>
        Private countriesCarSelectionField As String
        
        ''' <summary>
        ''' A plain Boolean without nullable marking, so an unset flag is sent as false rather than
        ''' left out.
        ''' </summary>
        Private countryGroupFlagField As Boolean
        
        ''' <summary>
        ''' Like countryGroupFlag, this defaults to False when never assigned.
        ''' </summary>
        Private evalFavorField As Boolean
        
        ''' <summary>
        ''' Nullable Integer. Leaving it Nothing sends a nil element, which differs from sending 0.
        ''' </summary>
        Private favouredListField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' Nothing here checks the language value; it is sent as whatever string was assigned, or
        ''' as nil.
        ''' </summary>
        Private langField As String
        
        ''' <summary>
        ''' A non-nullable Long. A request built without setting it sends 0.
        ''' </summary>
        Private manuIdField As Long
        
        ''' <summary>
        ''' Defaults to 0 when never set, and it is sent on every request since it cannot be nil.
        ''' </summary>
        Private providerField As Integer
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property carType() As String
            Get
                ' Returns Nothing until assigned, because String fields start as Nothing.
                Return Me.carTypeField
            End Get
            Set
                Me.carTypeField = value
                ' Setting request properties raises events too, so a form bound to the request
                ' updates as each parameter is filled in.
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
        Public Property evalFavor() As Boolean
            Get
                Return Me.evalFavorField
            End Get
            Set
                ' No dependency between evalFavor and favouredList is enforced; either can be set
                ' without the other.
                Me.evalFavorField = value
                Me.RaisePropertyChanged("evalFavor")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property favouredList() As System.Nullable(Of Integer)
            Get
                Return Me.favouredListField
            End Get
            Set
                ' Assigning a Nothing Nullable is allowed and is serialized as nil because of the
                ' IsNullable marking above.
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
        Public Property manuId() As Long
            Get
                Return Me.manuIdField
            End Get
            Set
                Me.manuIdField = value
                ' Any Long is accepted, including 0 and negatives, without validation.
                Me.RaisePropertyChanged("manuId")
            End Set
        End Property
        
        '''<remarks/>
        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set
                Me.providerField = value
                ' Stores the value and notifies, like every other setter. Any range rules live
                ' with whatever consumes the request.
                Me.RaisePropertyChanged("provider")
            End Set
        End Property
        
        ''' <summary>
        ''' Each request instance has its own event, so handlers attached to one request do not see
        ''' changes on another.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Snapshot of the handler list taken before the null test, as in the other types.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' Runs the handlers synchronously on the thread that called the setter.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleModels2Record
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The fields have the same shape as VehicleModels3Record, so a conversion between the two
        ''' can copy them one by one without changing any types.
        ''' </summary>
        Private modelIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' May be Nothing when the element was nil.
        ''' </summary>
        Private modelnameField As String
        
        ''' <summary>
        ''' Nothing means no start year was given. HasValue distinguishes that from a real value.
        ''' </summary>
        Private yearOfConstrFromField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' As in the other record type, no ordering against yearOfConstrFrom is checked.
        ''' </summary>
        Private yearOfConstrToField As System.Nullable(Of Integer)
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property modelId() As System.Nullable(Of Long)
            Get
                ' A Nullable returned as is; callers use GetValueOrDefault or HasValue rather than
                ' .Value when the id may be missing.
                Return Me.modelIdField
            End Get
            Set
                Me.modelIdField = value
                Me.RaisePropertyChanged("modelId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property modelname() As String
            Get
                Return Me.modelnameField
            End Get
            Set
                Me.modelnameField = value
                ' The literal name must match the property for listeners that filter by name.
                Me.RaisePropertyChanged("modelname")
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
                ' Notification follows the store, so handlers see the updated year.
                Me.RaisePropertyChanged("yearOfConstrTo")
            End Set
        End Property
        
        ''' <summary>
        ''' Backing delegate is Nothing until someone subscribes.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The local copy protects the invocation from a concurrent unsubscribe.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' Handler exceptions are not caught here and surface from the setter that
                ' triggered them.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleModels2RecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Typed as VehicleModels2Record, so arrays from the other numbered variant cannot be
        ''' assigned here without a conversion.
        ''' </summary>
        Private arrayField() As VehicleModels2Record
        
        ''' <summary>
        ''' Independent of arrayField. The setters do not update one when the other changes.
        ''' </summary>
        Private emptyField As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As VehicleModels2Record()
            Get
                ' Returns the shared array reference; its elements can be replaced without any
                ' notification from this object.
                Return Me.arrayField
            End Get
            Set
                ' The array is not copied, so later changes made by the caller are seen through
                ' this property.
                Me.arrayField = value
                Me.RaisePropertyChanged("array")
            End Set
        End Property
        
        '''<remarks/>
        Public Property empty() As Boolean
            Get
                ' False unless set, whatever the array holds.
                Return Me.emptyField
            End Get
            Set
                Me.emptyField = value
                ' Raises even if the flag is set to its current value.
                Me.RaisePropertyChanged("empty")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The same snapshot-then-test pattern as every other type in the namespace.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' The sender is this sequence instance.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleModels2Response
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Nothing when no data came back, so check it before reading array or empty.
        ''' </summary>
        Private dataField As VehicleModels2RecordSeq
        
        ''' <summary>
        ''' Defaults to 0 and is never nil, so an absent element and an explicit 0 look the same.
        ''' </summary>
        Private statusField As Integer
        
        ''' <summary>
        ''' May be Nothing, and it does not depend on status.
        ''' </summary>
        Private statusTextField As String
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property data() As VehicleModels2RecordSeq
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
                ' Only assigning a new sequence notifies; changes inside the existing sequence
                ' raise events on that sequence instead.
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
                ' Each assignment notifies, including during deserialization.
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
                ' Name string matches the property so bindings update.
                Me.RaisePropertyChanged("statusText")
            End Set
        End Property
        
        ''' <summary>
        ''' The event is per instance and starts with no handlers.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The local copy avoids a race with handlers being removed.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' Synchronous call on the setter's thread.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleModels2Request
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' An Integer here, unlike the String carType of the other models request. If never set it
        ''' is sent as 0, whereas the String version sends nil.
        ''' </summary>
        Private carTypeField As Integer
        
        ''' <summary>
        ''' Nullable string, sent as nil when Nothing.
        ''' </summary>
        Private countriesCarSelectionField As String
        
        Private countryGroupFlagField As Boolean
        
        Private evalFavorField As Boolean
        
        ''' <summary>
        ''' Leave it Nothing to send nil instead of a number.
        ''' </summary>
        Private favouredListField As System.Nullable(Of Integer)
        
        Private langField As String
        
        ''' <summary>
        ''' A non-nullable Long; it is 0 when not assigned.
        ''' </summary>
        Private manuIdField As Long
        
        ''' <summary>
        ''' Defaults to 0 and is always sent.
        ''' </summary>
        Private providerField As Integer
        
        '''<remarks/>
        Public Property carType() As Integer
            Get
                Return Me.carTypeField
            End Get
            Set
                Me.carTypeField = value
                ' Assigning the same number again still raises the event.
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
        Public Property evalFavor() As Boolean
            Get
                Return Me.evalFavorField
            End Get
            Set
                Me.evalFavorField = value
                Me.RaisePropertyChanged("evalFavor")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property favouredList() As System.Nullable(Of Integer)
            Get
                Return Me.favouredListField
            End Get
            Set
                Me.favouredListField = value
                ' Storing Nothing here is valid and notifies like any other value.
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
        Public Property manuId() As Long
            Get
                Return Me.manuIdField
            End Get
            Set
                Me.manuIdField = value
                ' No validation of the id; whatever is assigned is sent.
                Me.RaisePropertyChanged("manuId")
            End Set
        End Property
        
        '''<remarks/>
        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set
                Me.providerField = value
                ' Raised after the store, like the other setters.
                Me.RaisePropertyChanged("provider")
            End Set
        End Property
        
        ''' <summary>
        ''' Handlers stay attached until removed; the class never clears them.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The snapshot keeps the call safe from a concurrent unsubscribe.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' Any handler exception propagates after the field has already changed.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleManufacturers3Record
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Nullable id. A record may arrive without one, so check HasValue before using .Value.
        ''' </summary>
        Private manuIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' May be Nothing when the element was nil.
        ''' </summary>
        Private manuNameField As String
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property manuId() As System.Nullable(Of Long)
            Get
                Return Me.manuIdField
            End Get
            Set
                Me.manuIdField = value
                ' Notifies on every assignment, equal values included.
                Me.RaisePropertyChanged("manuId")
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
                ' Name literal must track the property name for bindings.
                Me.RaisePropertyChanged("manuName")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same helper as in every class here, called after each store.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' The sender is this record.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleManufacturers3RecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Manufacturer records. It may be Nothing or an empty array, so guard both before
        ''' iterating.
        ''' </summary>
        Private arrayField() As VehicleManufacturers3Record
        
        ''' <summary>
        ''' Not tied to the array, so neither property is updated from the other.
        ''' </summary>
        Private emptyField As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As VehicleManufacturers3Record()
            Get
                ' Returns the stored reference, so in-place element edits bypass this object's
                ' event.
                Return Me.arrayField
            End Get
            Set
                ' Stored without copying.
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
                ' Raised even when the flag does not change.
                Me.RaisePropertyChanged("empty")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' Synchronous invocation of each handler.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleManufacturers3Response
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Nothing when the response carries no data; check it before going into array.
        ''' </summary>
        Private dataField As VehicleManufacturers3RecordSeq
        
        ''' <summary>
        ''' Zero when absent or unset, since the Integer cannot be nil.
        ''' </summary>
        Private statusField As Integer
        
        ''' <summary>
        ''' Nullable text that may accompany status.
        ''' </summary>
        Private statusTextField As String
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property data() As VehicleManufacturers3RecordSeq
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
                ' Replacing the sequence is the only change on data that this object reports.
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
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' Handlers receive only the property name, so they read the new value themselves.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleManufacturers3Request
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' A String, with the same nil behaviour as the String carType in the models request. This
        ''' request carries no manufacturer id.
        ''' </summary>
        Private carTypeField As String
        
        ''' <summary>
        ''' Sent as given, or as nil when Nothing.
        ''' </summary>
        Private countriesCarSelectionField As String
        
        ''' <summary>
        ''' Plain Boolean, sent as false if never set.
        ''' </summary>
        Private countryGroupFlagField As Boolean
        
        Private evalFavorField As Boolean
        
        ''' <summary>
        ''' Nil when Nothing, distinct from 0.
        ''' </summary>
        Private favouredListField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' No check on the value assigned.
        ''' </summary>
        Private langField As String
        
        ''' <summary>
        ''' Always sent, with 0 when unset.
        ''' </summary>
        Private providerField As Integer
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property carType() As String
            Get
                Return Me.carTypeField
            End Get
            Set
                Me.carTypeField = value
                ' Raises even when the value is unchanged.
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
        Public Property evalFavor() As Boolean
            Get
                Return Me.evalFavorField
            End Get
            Set
                Me.evalFavorField = value
                Me.RaisePropertyChanged("evalFavor")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property favouredList() As System.Nullable(Of Integer)
            Get
                Return Me.favouredListField
            End Get
            Set
                Me.favouredListField = value
                ' Storing Nothing is accepted and sent as nil.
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
        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set
                Me.providerField = value
                ' Stores and then notifies, with no range check.
                Me.RaisePropertyChanged("provider")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' Runs the handlers on the caller's thread; exceptions propagate.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleManufacturers2Record
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Same shape as VehicleManufacturers3Record, so values copy across field by field.
        ''' </summary>
        Private manuIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' May be Nothing when the element was nil.
        ''' </summary>
        Private manuNameField As String
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property manuId() As System.Nullable(Of Long)
            Get
                ' Returned as stored. Use HasValue before reading .Value.
                Return Me.manuIdField
            End Get
            Set
                Me.manuIdField = value
                ' Notifies even when the same id is assigned again.
                Me.RaisePropertyChanged("manuId")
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
                ' The literal must match manuName for bindings to react.
                Me.RaisePropertyChanged("manuName")
            End Set
        End Property
        
        ''' <summary>
        ''' Starts with no handlers, so early assignments notify no one.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The local copy guards against a concurrent unsubscribe between the test and the
            ' call.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' The sender is this record; handler exceptions surface from the setter.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
