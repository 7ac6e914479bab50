' Defines SOAP-encoded data classes for a vehicle lookup: two request shapes that carry search
' filters, and two reply shapes that each wrap a status code, a status text and a sequence of
' vehicle records. A caller fills a request object and passes it to a SOAP serializer. On the way
' back, the reply's data property holds a record sequence, whose array holds the individual
' records. Every class keeps each value in a private backing field and raises PropertyChanged from
' the setter, so data-bound views see updates. Members wrapped in Nullable or marked IsNullable
' can go out as nil elements, while plain Integer, Long and Boolean members always carry a value.
Option Strict On
Option Explicit On


Namespace TecDoc
    
    ''' <summary>
    ''' Request that selects vehicles by a numeric car type plus numeric manufacturer and model ids.
    ''' The SoapType attribute places the type in the given XML namespace for SOAP encoding, and
    ''' changing it changes the qualified names written on the wire. Serializable permits runtime
    ''' serialization, DebuggerStepThrough makes the debugger step over these accessors, and
    ''' DesignerCategory("code") opens the file in the code view.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleIdsByCarTypeManuIdModelIdCriteria2Request
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Nothing means this filter is unset, and it is written as a nil element because the
        ''' property is marked IsNullable. Any number, including 0, is sent exactly as assigned.
        ''' </summary>
        Private axisConfigurationIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' A plain Integer with no unset state, so a request built without assigning it sends
        ''' carType as 0. The Term2 request types this member as a String instead.
        ''' </summary>
        Private carTypeField As Integer
        
        Private constructionTypeIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Free text passed through unchanged; this class neither splits nor checks it.
        ''' </summary>
        Private countriesCarSelectionField As String
        
        ''' <summary>
        ''' Defaults to False and, having no nullable form, is written on every request.
        ''' </summary>
        Private countryGroupFlagField As Boolean
        
        ''' <summary>
        ''' Each lower and upper bound is stored as its own nullable value, and nothing ties them
        ''' together. For example, From 2000 with To 1000 is sent exactly as set, and either side
        ''' may be Nothing while the other has a value.
        ''' </summary>
        Private cylinderCapacityFromField As System.Nullable(Of Integer)
        
        Private cylinderCapacityToField As System.Nullable(Of Integer)
        
        Private fuelTypeIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' A String needs no Nullable wrapper; a Nothing reference is written as nil because the
        ''' property carries IsNullable.
        ''' </summary>
        Private langField As String
        
        ''' <summary>
        ''' manuId and modId are non-nullable Long here, so a request always sends both, as 0 if
        ''' unassigned. The Term2 request instead makes manuId Nullable(Of Long) and names the model
        ''' by text.
        ''' </summary>
        Private manuIdField As Long
        
        Private modIdField As Long
        
        Private powerFromField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' Nullable(Of Boolean) gives three states: Nothing (sent as nil), True and False.
        ''' </summary>
        Private powerHpTypeField As System.Nullable(Of Boolean)
        
        Private powerToField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' A non-nullable Integer sent on every call. Nothing in this class assigns it, so an
        ''' unassigned provider goes out as 0.
        ''' </summary>
        Private providerField As Integer
        
        Private tonnageFromField As System.Nullable(Of Integer)
        
        Private tonnageToField As System.Nullable(Of Integer)
        
        Private yearOfConstructionField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' IsNullable:=true makes the SOAP serializer emit the element with a nil marker when the
        ''' value is Nothing, rather than leaving it out. The getter simply returns the backing
        ''' field.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property axisConfigurationId() As System.Nullable(Of Long)
            Get
                Return Me.axisConfigurationIdField
            End Get
            Set
                ' The field is written before the event fires, so a handler that reads the
                ' property inside PropertyChanged already sees the new value. There is no equality
                ' check, so assigning the same value again still raises the event.
                Me.axisConfigurationIdField = value
                ' The string must match the property name exactly; with a misspelling, bindings
                ' watching axisConfigurationId would never update.
                Me.RaisePropertyChanged("axisConfigurationId")
            End Set
        End Property
        
        ''' <summary>
        ''' No SoapElement attribute here, because an Integer cannot hold Nothing and so has no nil
        ''' case.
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
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property constructionTypeId() As System.Nullable(Of Long)
            Get
                Return Me.constructionTypeIdField
            End Get
            Set
                Me.constructionTypeIdField = value
                Me.RaisePropertyChanged("constructionTypeId")
            End Set
        End Property
        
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
        ''' Cylinder capacity bounds follow the same pattern as the other ranges: setting one leaves
        ''' the other untouched and raises an event only for the one assigned.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property cylinderCapacityFrom() As System.Nullable(Of Integer)
            Get
                Return Me.cylinderCapacityFromField
            End Get
            Set
                Me.cylinderCapacityFromField = value
                Me.RaisePropertyChanged("cylinderCapacityFrom")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property cylinderCapacityTo() As System.Nullable(Of Integer)
            Get
                Return Me.cylinderCapacityToField
            End Get
            Set
                Me.cylinderCapacityToField = value
                Me.RaisePropertyChanged("cylinderCapacityTo")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property fuelTypeId() As System.Nullable(Of Long)
            Get
                Return Me.fuelTypeIdField
            End Get
            Set
                Me.fuelTypeIdField = value
                Me.RaisePropertyChanged("fuelTypeId")
            End Set
        End Property
        
        ''' <summary>
        ''' lang is sent as given; the class applies no default language, so leaving it Nothing
        ''' sends a nil element.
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
        ''' Unlike the nullable filters, assigning 0 here is indistinguishable on the wire from
        ''' never assigning it.
        ''' </summary>
        Public Property manuId() As Long
            Get
                Return Me.manuIdField
            End Get
            Set
                Me.manuIdField = value
                Me.RaisePropertyChanged("manuId")
            End Set
        End Property
        
        Public Property modId() As Long
            Get
                Return Me.modIdField
            End Get
            Set
                Me.modIdField = value
                Me.RaisePropertyChanged("modId")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property powerFrom() As System.Nullable(Of Integer)
            Get
                ' Each bound raises its own PropertyChanged, so setting a full range fires two
                ' events, one per assignment.
                Return Me.powerFromField
            End Get
            Set
                Me.powerFromField = value
                Me.RaisePropertyChanged("powerFrom")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property powerHpType() As System.Nullable(Of Boolean)
            Get
                Return Me.powerHpTypeField
            End Get
            Set
                Me.powerHpTypeField = value
                Me.RaisePropertyChanged("powerHpType")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property powerTo() As System.Nullable(Of Integer)
            Get
                Return Me.powerToField
            End Get
            Set
                Me.powerToField = value
                Me.RaisePropertyChanged("powerTo")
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
        
        ''' <summary>
        ''' Tonnage bounds are nullable Integers with no unit conversion or range check applied in
        ''' this class.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property tonnageFrom() As System.Nullable(Of Integer)
            Get
                Return Me.tonnageFromField
            End Get
            Set
                Me.tonnageFromField = value
                Me.RaisePropertyChanged("tonnageFrom")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property tonnageTo() As System.Nullable(Of Integer)
            Get
                Return Me.tonnageToField
            End Get
            Set
                Me.tonnageToField = value
                Me.RaisePropertyChanged("tonnageTo")
            End Set
        End Property
        
        ''' <summary>
        ''' A single nullable Integer, not a range; it is passed through unchanged or as nil when
        ''' Nothing.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property yearOfConstruction() As System.Nullable(Of Integer)
            Get
                Return Me.yearOfConstructionField
            End Get
            Set
                Me.yearOfConstructionField = value
                Me.RaisePropertyChanged("yearOfConstruction")
            End Set
        End Property
        
        ''' <summary>
        ''' Each class declares its own event and raiser, because none of them shares a base type
        ''' beyond Object.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected, so only this class or a subclass can raise the event. Every setter calls it
        ''' right after storing its value.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' In Visual Basic, RaiseEvent does nothing when no handler is attached. Setters
            ' therefore cost little on objects nobody observes, such as those the serializer fills
            ' while reading a reply.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' One vehicle entry in a Term2 reply: an optional numeric id, a name and a country string. All
    ''' three are nullable, so any of them may arrive as nil and read back as Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleIdsByCarTypeManuIdTerm2Record
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Check HasValue before reading Value. A nil carId deserializes to Nothing, and Value then
        ''' throws InvalidOperationException.
        ''' </summary>
        Private carIdField As System.Nullable(Of Long)
        
        Private carNameField As String
        
        Private firstCountryField As String
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property carId() As System.Nullable(Of Long)
            Get
                Return Me.carIdField
            End Get
            Set
                Me.carIdField = value
                Me.RaisePropertyChanged("carId")
            End Set
        End Property
        
        ''' <summary>
        ''' carName and firstCountry are plain Strings that may be Nothing; the class does not trim
        ''' or reformat them.
        ''' </summary>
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
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Wrapper the reply uses around its records: array holds them, and empty is a separate flag.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleIdsByCarTypeManuIdTerm2RecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' May be Nothing when the element arrives nil, and may also be a zero-length array. Test
        ''' for Nothing before iterating.
        ''' </summary>
        Private arrayField() As VehicleIdsByCarTypeManuIdTerm2Record
        
        ''' <summary>
        ''' empty is stored independently of arrayField and nothing here derives one from the other.
        ''' A reader should not treat empty = False as proof that array is non-null, or empty = True
        ''' as proof that it is null.
        ''' </summary>
        Private emptyField As Boolean
        
        ''' <summary>
        ''' The setter replaces the whole array reference. Changing elements in place raises no
        ''' PropertyChanged, because only this setter calls RaisePropertyChanged for array.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As VehicleIdsByCarTypeManuIdTerm2Record()
            Get
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
                Me.RaisePropertyChanged("array")
            End Set
        End Property
        
        ''' <summary>
        ''' A plain Boolean, so it is always present in the serialized form, as False if never set.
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
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Top-level Term2 reply: status and statusText describe the outcome, and data carries the
    ''' results. To reach a record, a caller goes through data, then data.array, then each element,
    ''' checking for Nothing at each step that can be nil.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleIdsByCarTypeManuIdTerm2Response
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Nullable in the SOAP sense, so data can come back Nothing even when status and
        ''' statusText are filled.
        ''' </summary>
        Private dataField As VehicleIdsByCarTypeManuIdTerm2RecordSeq
        
        ''' <summary>
        ''' A plain Integer. This class gives no meaning to particular codes; interpreting them is
        ''' left to the calling code.
        ''' </summary>
        Private statusField As Integer
        
        ''' <summary>
        ''' Free-form text alongside status; it may be Nothing, since the property is marked
        ''' IsNullable.
        ''' </summary>
        Private statusTextField As String
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property data() As VehicleIdsByCarTypeManuIdTerm2RecordSeq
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
    
    ''' <summary>
    ''' Request for the text-based lookup: carType is a String, the model is named by
    ''' modelDescription instead of a numeric id, and manuId becomes optional. The other filters
    ''' match the Criteria2 request member for member with the same types. Values can therefore be
    ''' copied across property by property, except for carType, manuId and the model member.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleIdsByCarTypeManuIdTerm2Request
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private axisConfigurationIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' A String here, where the Criteria2 request uses an Integer. Nothing is sent as nil,
        ''' whereas the Integer form always sends a number.
        ''' </summary>
        Private carTypeField As String
        
        Private constructionTypeIdField As System.Nullable(Of Long)
        
        Private countriesCarSelectionField As String
        
        Private countryGroupFlagField As Boolean
        
        Private cylinderCapacityFromField As System.Nullable(Of Integer)
        
        Private cylinderCapacityToField As System.Nullable(Of Integer)
        
        Private fuelTypeIdField As System.Nullable(Of Long)
        
        Private langField As String
        
        ''' <summary>
        ''' Nullable here, so a request can omit the manufacturer. When copying from the Criteria2
        ''' request, a Long widens to Nullable(Of Long) implicitly even under Option Strict. The
        ''' reverse needs .Value, which throws when the value is Nothing.
        ''' </summary>
        Private manuIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Takes the place of the numeric modId from the Criteria2 request and is passed on as free
        ''' text without any parsing.
        ''' </summary>
        Private modelDescriptionField As String
        
        Private powerFromField As System.Nullable(Of Integer)
        
        Private powerHpTypeField As System.Nullable(Of Boolean)
        
        Private powerToField As System.Nullable(Of Integer)
        
        Private providerField As Integer
        
        Private tonnageFromField As System.Nullable(Of Integer)
        
        Private tonnageToField As System.Nullable(Of Integer)
        
        Private yearOfConstructionField As System.Nullable(Of Integer)
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property axisConfigurationId() As System.Nullable(Of Long)
            Get
                Return Me.axisConfigurationIdField
            End Get
            Set
                Me.axisConfigurationIdField = value
                Me.RaisePropertyChanged("axisConfigurationId")
            End Set
        End Property
        
        ''' <summary>
        ''' Because carType is a reference type here, an unassigned request sends nil instead of the
        ''' 0 that the Criteria2 request would send.
        ''' </summary>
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
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property constructionTypeId() As System.Nullable(Of Long)
            Get
                Return Me.constructionTypeIdField
            End Get
            Set
                Me.constructionTypeIdField = value
                Me.RaisePropertyChanged("constructionTypeId")
            End Set
        End Property
        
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
        ''' Same rule as in the Criteria2 request: a Boolean that is always sent, False by default.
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
        Public Property cylinderCapacityFrom() As System.Nullable(Of Integer)
            Get
                Return Me.cylinderCapacityFromField
            End Get
            Set
                Me.cylinderCapacityFromField = value
                Me.RaisePropertyChanged("cylinderCapacityFrom")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property cylinderCapacityTo() As System.Nullable(Of Integer)
            Get
                Return Me.cylinderCapacityToField
            End Get
            Set
                Me.cylinderCapacityToField = value
                Me.RaisePropertyChanged("cylinderCapacityTo")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property fuelTypeId() As System.Nullable(Of Long)
            Get
                Return Me.fuelTypeIdField
            End Get
            Set
                Me.fuelTypeIdField = value
                Me.RaisePropertyChanged("fuelTypeId")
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
        ''' A nil element is written when Nothing, so a Term2 search can be sent with only a model
        ''' description and no manufacturer id.
        ''' </summary>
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
        Public Property modelDescription() As String
            Get
                Return Me.modelDescriptionField
            End Get
            Set
                Me.modelDescriptionField = value
                Me.RaisePropertyChanged("modelDescription")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property powerFrom() As System.Nullable(Of Integer)
            Get
                Return Me.powerFromField
            End Get
            Set
                Me.powerFromField = value
                Me.RaisePropertyChanged("powerFrom")
            End Set
        End Property
        
        ''' <summary>
        ''' Three-state flag as in the Criteria2 request; Nothing, True and False each serialize
        ''' differently.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property powerHpType() As System.Nullable(Of Boolean)
            Get
                Return Me.powerHpTypeField
            End Get
            Set
                Me.powerHpTypeField = value
                Me.RaisePropertyChanged("powerHpType")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property powerTo() As System.Nullable(Of Integer)
            Get
                Return Me.powerToField
            End Get
            Set
                Me.powerToField = value
                Me.RaisePropertyChanged("powerTo")
            End Set
        End Property
        
        ''' <summary>
        ''' As in the Criteria2 request, provider is a non-nullable Integer sent on every call, as 0
        ''' if never assigned.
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
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property tonnageFrom() As System.Nullable(Of Integer)
            Get
                Return Me.tonnageFromField
            End Get
            Set
                Me.tonnageFromField = value
                Me.RaisePropertyChanged("tonnageFrom")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property tonnageTo() As System.Nullable(Of Integer)
            Get
                Return Me.tonnageToField
            End Get
            Set
                Me.tonnageToField = value
                Me.RaisePropertyChanged("tonnageTo")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property yearOfConstruction() As System.Nullable(Of Integer)
            Get
                Return Me.yearOfConstructionField
            End Get
            Set
                Me.yearOfConstructionField = value
                Me.RaisePropertyChanged("yearOfConstruction")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Raises the event with Me as sender and the given name. The name is not checked, so a
        ''' wrong string still fires an event.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Same three members as VehicleIdsByCarTypeManuIdTerm2Record, but a distinct type. An array of
    ''' one cannot be assigned to the other's sequence, so converting between them means copying
    ''' field by field.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleIdsByCarTypeManuIdTermRecord
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Nullable id; a nil value deserializes to Nothing, so read it through HasValue or
        ''' GetValueOrDefault.
        ''' </summary>
        Private carIdField As System.Nullable(Of Long)
        
        Private carNameField As String
        
        Private firstCountryField As String
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property carId() As System.Nullable(Of Long)
            Get
                Return Me.carIdField
            End Get
            Set
                Me.carIdField = value
                Me.RaisePropertyChanged("carId")
            End Set
        End Property
        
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
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Record sequence for the Term reply, built the same way as the Term2 sequence: a nullable
    ''' array plus an independent empty flag.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleIdsByCarTypeManuIdTermRecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Can be Nothing or zero-length after deserialization; test it before a For Each loop.
        ''' </summary>
        Private arrayField() As VehicleIdsByCarTypeManuIdTermRecord
        
        Private emptyField As Boolean
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As VehicleIdsByCarTypeManuIdTermRecord()
            Get
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
                Me.RaisePropertyChanged("array")
            End Set
        End Property
        
        ''' <summary>
        ''' Not recomputed when array changes; it holds whatever value was last assigned or
        ''' deserialized.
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
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply for the Term lookup, shaped like the Term2 reply but typed on
    ''' VehicleIdsByCarTypeManuIdTermRecordSeq. Code that handles both replies must branch on the
    ''' concrete type, because the two share no common interface beyond INotifyPropertyChanged.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleIdsByCarTypeManuIdTermResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' May be Nothing; check it before reading array or empty.
        ''' </summary>
        Private dataField As VehicleIdsByCarTypeManuIdTermRecordSeq
        
        Private statusField As Integer
        
        Private statusTextField As String
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property data() As VehicleIdsByCarTypeManuIdTermRecordSeq
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
                Me.RaisePropertyChanged("data")
            End Set
        End Property
        
        ''' <summary>
        ''' Integer status, 0 when never assigned. No constant or enumeration here names its values.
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
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Every setter in this class funnels through this call, so attaching one handler observes
        ''' changes to data, status and statusText alike.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
