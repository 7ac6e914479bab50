' Defines the SOAP-encoded data contracts for querying a vehicle catalogue service: request
' classes that carry search criteria or car ids, and record, sequence and response classes that
' hold the results. Each class is a plain property bag. Every getter and setter reads or writes
' one private backing field without checks, so all validation and interpretation belongs to the
' calling code. XmlSerializer uses the Soap attributes to map each property to an element in the
' SOAP-encoded message, and writes nil for Nothing wherever IsNullable is set. Results are nested:
' the criteria-2 response holds a status, a status text and a sequence object, and the sequence
' holds an empty flag and an array of records. Option Strict On means values moved between the
' String, Integer and Long shapes used here need explicit conversions.
Option Strict On
Option Explicit On


Namespace TecDocProxy
    
    ''' <summary>
    ''' Holds the criteria for one vehicle-id search keyed by carType, manuId and modId, with
    ''' optional range and id filters. SoapType places the class in its SOAP type namespace.
    ''' Serializable lets runtime serializers copy the private fields. DebuggerStepThrough makes the
    ''' debugger skip the one-line accessors, and DesignerCategory keeps Visual Studio from opening
    ''' a designer for the class. Each setter stores the value unchanged, so nothing here rejects a
    ''' bad id or range before the request is sent.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleIdsByCarTypeManuIdModelIdCriteria3Request
        
        ''' <summary>
        ''' Lower bound paired with cylinderCapacityToField. The two are stored independently and
        ''' never compared, so a reversed pair such as 2000 and 1200 is sent exactly as given. Any
        ''' ordering check has to be done by the caller.
        ''' </summary>
        Private cylinderCapacityFromField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' Unlike the capacity, power and tonnage criteria, this is a single value rather than a
        ''' from/to pair. Nothing is written as a nil element, not as 0.
        ''' </summary>
        Private yearOfConstructionField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' Nullable Long, so an id of 0 and an absent id produce different messages: 0 is written
        ''' as a value, and Nothing is written as nil.
        ''' </summary>
        Private constructionTypeIdField As System.Nullable(Of Long)
        
        Private axisConfigurationIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Three states reach the wire: True, False, and Nothing written as nil. Code that copies
        ''' this into a plain Boolean must decide what Nothing becomes. For example,
        ''' GetValueOrDefault turns Nothing into False, which erases the difference between unset
        ''' and False.
        ''' </summary>
        Private powerHpTypeField As System.Nullable(Of Boolean)
        
        ''' <summary>
        ''' A String reference. Because of the IsNullable setting on lang, Nothing is serialized as
        ''' nil, while an empty string is written as an empty element, so the two are not
        ''' interchangeable in the message.
        ''' </summary>
        Private langField As String
        
        Private powerToField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' Lower bound of the power pair with powerToField. As with the other pairs, from and to
        ''' are not ordered or checked against each other. Either end may be Nothing while the other
        ''' has a value, and both are sent as they stand.
        ''' </summary>
        Private powerFromField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' Plain Long, not Nullable, so it cannot be omitted: an instance whose modId was never
        ''' assigned sends 0. The same holds for manuIdField, countryGroupFlagField and
        ''' providerField in this class.
        ''' </summary>
        Private modIdField As Long
        
        Private tonnageFromField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' Free-form String passed through untouched. This class does no splitting, trimming or
        ''' validation of its content, so any format the service expects must be built by the
        ''' caller.
        ''' </summary>
        Private countriesCarSelectionField As String
        
        Private fuelTypeIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Always serialized, because Boolean has no empty state. A new instance sends False until
        ''' the caller sets it.
        ''' </summary>
        Private countryGroupFlagField As Boolean
        
        Private manuIdField As Long
        
        Private tonnageToField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' Declared as String here but as Integer in the criteria-2 request, so a value cannot be
        ''' copied between the two classes directly. With Option Strict On the compiler rejects the
        ''' implicit String-to-Integer conversion. The caller must convert explicitly, for example
        ''' with Integer.Parse, which throws FormatException on text that is not a number.
        ''' </summary>
        Private carTypeField As String
        
        ''' <summary>
        ''' Integer with no empty state, so it is sent as 0 when not set. Each of the five request
        ''' classes in this namespace has its own provider field, and nothing links their values.
        ''' </summary>
        Private providerField As Integer
        
        Private cylinderCapacityToField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' IsNullable:=true on a Nullable(Of Integer) makes the serializer write an element marked
        ''' nil when HasValue is False, instead of sending 0. Worked example: Nothing gives a nil
        ''' element, while 0 gives an element with the value 0, so the service can tell the two
        ''' apart.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property cylinderCapacityFrom() As System.Nullable(Of Integer)
            Get
                Return Me.cylinderCapacityFromField
            End Get
            Set
                Me.cylinderCapacityFromField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property yearOfConstruction() As System.Nullable(Of Integer)
            Get
                Return Me.yearOfConstructionField
            End Get
            Set
                Me.yearOfConstructionField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property constructionTypeId() As System.Nullable(Of Long)
            Get
                Return Me.constructionTypeIdField
            End Get
            Set
                Me.constructionTypeIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property axisConfigurationId() As System.Nullable(Of Long)
            Get
                Return Me.axisConfigurationIdField
            End Get
            Set
                Me.axisConfigurationIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property powerHpType() As System.Nullable(Of Boolean)
            Get
                Return Me.powerHpTypeField
            End Get
            Set
                Me.powerHpTypeField = value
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
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property powerTo() As System.Nullable(Of Integer)
            Get
                Return Me.powerToField
            End Get
            Set
                Me.powerToField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property powerFrom() As System.Nullable(Of Integer)
            Get
                Return Me.powerFromField
            End Get
            Set
                Me.powerFromField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Has no SoapElement attribute, so the element takes the property name with default
        ''' settings. Because the type is a non-nullable Long, a value is always present in the
        ''' message.
        ''' </summary>
        Public Property modId() As Long
            Get
                Return Me.modIdField
            End Get
            Set
                Me.modIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property tonnageFrom() As System.Nullable(Of Integer)
            Get
                Return Me.tonnageFromField
            End Get
            Set
                Me.tonnageFromField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property countriesCarSelection() As String
            Get
                Return Me.countriesCarSelectionField
            End Get
            Set
                Me.countriesCarSelectionField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property fuelTypeId() As System.Nullable(Of Long)
            Get
                Return Me.fuelTypeIdField
            End Get
            Set
                Me.fuelTypeIdField = value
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
        
        Public Property manuId() As Long
            Get
                Return Me.manuIdField
            End Get
            Set
                Me.manuIdField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Upper bound for tonnageFrom. Worked example: tonnageFrom 3500 with tonnageTo left
        ''' Nothing sends 3500 plus a nil element. The pair is not checked or reordered before
        ''' sending.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property tonnageTo() As System.Nullable(Of Integer)
            Get
                Return Me.tonnageToField
            End Get
            Set
                Me.tonnageToField = value
            End Set
        End Property
        
        ''' <summary>
        ''' With IsNullable on a String, leaving carType as Nothing sends nil. The criteria-2
        ''' request has no such option, because its carType is an Integer.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property carType() As String
            Get
                Return Me.carTypeField
            End Get
            Set
                Me.carTypeField = value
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
        Public Property cylinderCapacityTo() As System.Nullable(Of Integer)
            Get
                Return Me.cylinderCapacityToField
            End Get
            Set
                Me.cylinderCapacityToField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' One row of a criteria-2 search result. All three values can be absent: firstCountry and
    ''' carName may be Nothing, and carId is Nullable. Reading carId.Value without checking HasValue
    ''' throws InvalidOperationException when the message carried nil.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleIdsByCarTypeManuIdModelIdCriteria2Record
        
        Private firstCountryField As String
        
        ''' <summary>
        ''' Held as a Nullable Long, while the id-list requests take ids as strings inside
        ''' StringList. Feeding a result back in needs an explicit conversion, such as
        ''' carId.Value.ToString(), which turns 12345 into "12345".
        ''' </summary>
        Private carIdField As System.Nullable(Of Long)
        
        Private carNameField As String
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property firstCountry() As String
            Get
                Return Me.firstCountryField
            End Get
            Set
                Me.firstCountryField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property carId() As System.Nullable(Of Long)
            Get
                Return Me.carIdField
            End Get
            Set
                Me.carIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property carName() As String
            Get
                Return Me.carNameField
            End Get
            Set
                Me.carNameField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Wraps the result rows in an empty flag and an array. The two fields are set independently
    ''' and nothing here keeps them consistent. A reader should test array IsNot Nothing before
    ''' using Length or For Each; for example, empty False with array Nothing still throws
    ''' NullReferenceException on array.Length.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleIdsByCarTypeManuIdModelIdCriteria2RecordSeq
        
        Private emptyField As Boolean
        
        ''' <summary>
        ''' The setter stores the caller's array reference without copying it. Later changes to that
        ''' array's elements are therefore visible through this object as well.
        ''' </summary>
        Private arrayField() As VehicleIdsByCarTypeManuIdModelIdCriteria2Record
        
        ''' <summary>
        ''' Boolean with no attribute, so it is always serialized. It is False on a new instance
        ''' even when array holds no items.
        ''' </summary>
        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set
                Me.emptyField = value
            End Set
        End Property
        
        ''' <summary>
        ''' IsNullable lets the serializer write the array as nil when it is Nothing. An array of
        ''' length 0 is a different message: an element with no items.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As VehicleIdsByCarTypeManuIdModelIdCriteria2Record()
            Get
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Top-level result of the criteria-2 search. status is an Integer that is always present,
    ''' while statusText and data may arrive as nil. A reader must guard in two steps before
    ''' touching the rows: check data IsNot Nothing, then check data.array IsNot Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleIdsByCarTypeManuIdModelIdCriteria2Response
        
        ''' <summary>
        ''' Integer that defaults to 0 on a new instance. An instance built locally without setting
        ''' status cannot be told apart from one whose message carried 0.
        ''' </summary>
        Private statusField As Integer
        
        Private statusTextField As String
        
        Private dataField As VehicleIdsByCarTypeManuIdModelIdCriteria2RecordSeq
        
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
        Public Property data() As VehicleIdsByCarTypeManuIdModelIdCriteria2RecordSeq
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Carries the same criteria as the criteria-3 request, field for field, except that carType is
    ''' an Integer without IsNullable. That makes carType mandatory on the wire: an unset carType is
    ''' sent as 0 rather than nil. The two classes share no base type, so any change to one set of
    ''' criteria has to be copied into the other by hand to keep them aligned.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleIdsByCarTypeManuIdModelIdCriteria2Request
        
        Private cylinderCapacityFromField As System.Nullable(Of Integer)
        
        Private yearOfConstructionField As System.Nullable(Of Integer)
        
        Private constructionTypeIdField As System.Nullable(Of Long)
        
        Private axisConfigurationIdField As System.Nullable(Of Long)
        
        Private powerHpTypeField As System.Nullable(Of Boolean)
        
        Private langField As String
        
        Private powerToField As System.Nullable(Of Integer)
        
        Private powerFromField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' modId and manuId are non-nullable Longs in both criteria requests, so neither search can
        ''' be sent without them. If the caller forgets to set one, 0 is sent.
        ''' </summary>
        Private modIdField As Long
        
        Private tonnageFromField As System.Nullable(Of Integer)
        
        Private countriesCarSelectionField As String
        
        Private fuelTypeIdField As System.Nullable(Of Long)
        
        Private countryGroupFlagField As Boolean
        
        Private manuIdField As Long
        
        Private tonnageToField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' Defaults to 0 on a new instance. As a value type with no IsNullable attribute, it has no
        ''' way to send nil.
        ''' </summary>
        Private carTypeField As Integer
        
        Private providerField As Integer
        
        Private cylinderCapacityToField As System.Nullable(Of Integer)
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property cylinderCapacityFrom() As System.Nullable(Of Integer)
            Get
                Return Me.cylinderCapacityFromField
            End Get
            Set
                Me.cylinderCapacityFromField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property yearOfConstruction() As System.Nullable(Of Integer)
            Get
                Return Me.yearOfConstructionField
            End Get
            Set
                Me.yearOfConstructionField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property constructionTypeId() As System.Nullable(Of Long)
            Get
                Return Me.constructionTypeIdField
            End Get
            Set
                Me.constructionTypeIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property axisConfigurationId() As System.Nullable(Of Long)
            Get
                Return Me.axisConfigurationIdField
            End Get
            Set
                Me.axisConfigurationIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property powerHpType() As System.Nullable(Of Boolean)
            Get
                Return Me.powerHpTypeField
            End Get
            Set
                Me.powerHpTypeField = value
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
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property powerTo() As System.Nullable(Of Integer)
            Get
                Return Me.powerToField
            End Get
            Set
                Me.powerToField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property powerFrom() As System.Nullable(Of Integer)
            Get
                Return Me.powerFromField
            End Get
            Set
                Me.powerFromField = value
            End Set
        End Property
        
        Public Property modId() As Long
            Get
                Return Me.modIdField
            End Get
            Set
                Me.modIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property tonnageFrom() As System.Nullable(Of Integer)
            Get
                Return Me.tonnageFromField
            End Get
            Set
                Me.tonnageFromField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property countriesCarSelection() As String
            Get
                Return Me.countriesCarSelectionField
            End Get
            Set
                Me.countriesCarSelectionField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property fuelTypeId() As System.Nullable(Of Long)
            Get
                Return Me.fuelTypeIdField
            End Get
            Set
                Me.fuelTypeIdField = value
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
        
        Public Property manuId() As Long
            Get
                Return Me.manuIdField
            End Get
            Set
                Me.manuIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property tonnageTo() As System.Nullable(Of Integer)
            Get
                Return Me.tonnageToField
            End Get
            Set
                Me.tonnageToField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Lacks the SoapElement attribute that the String carType carries in the criteria-3
        ''' request, so this element is written with default settings and always holds a number.
        ''' </summary>
        Public Property carType() As Integer
            Get
                Return Me.carTypeField
            End Get
            Set
                Me.carTypeField = value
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
        Public Property cylinderCapacityTo() As System.Nullable(Of Integer)
            Get
                Return Me.cylinderCapacityToField
            End Get
            Set
                Me.cylinderCapacityToField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Requests vehicles by a list of car ids held in a StringList, with the Boolean switches
    ''' motorCodes, passengerCarDetails and vehicleTerms. Booleans are always sent, so every switch
    ''' the caller leaves unset is sent as False. Only country, lang, carIds and countryUserSetting
    ''' can be sent as nil.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleByIdsStringListRequest
        
        Private motorCodesField As Boolean
        
        Private countryField As String
        
        Private passengerCarDetailsField As Boolean
        
        Private langField As String
        
        Private providerField As Integer
        
        ''' <summary>
        ''' Ids travel as strings inside a StringList, not as numbers. Setting carIds to Nothing
        ''' sends nil. Setting it to a StringList whose array is Nothing is a different message: the
        ''' wrapper is present and its array is nil.
        ''' </summary>
        Private carIdsField As StringList
        
        ''' <summary>
        ''' country and countryUserSetting are two separate Strings, and this class derives neither
        ''' from the other. A caller that wants them equal has to assign both.
        ''' </summary>
        Private countryUserSettingField As String
        
        Private vehicleTermsField As Boolean
        
        Public Property motorCodes() As Boolean
            Get
                Return Me.motorCodesField
            End Get
            Set
                Me.motorCodesField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property country() As String
            Get
                Return Me.countryField
            End Get
            Set
                Me.countryField = value
            End Set
        End Property
        
        Public Property passengerCarDetails() As Boolean
            Get
                Return Me.passengerCarDetailsField
            End Get
            Set
                Me.passengerCarDetailsField = value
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
        
        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set
                Me.providerField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property carIds() As StringList
            Get
                Return Me.carIdsField
            End Get
            Set
                Me.carIdsField = value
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
        
        Public Property vehicleTerms() As Boolean
            Get
                Return Me.vehicleTermsField
            End Get
            Set
                Me.vehicleTermsField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' A string-array wrapper in a different SOAP type namespace from the rest of this file, shared
    ''' by both id-list requests. As in the record sequences, empty and array are separate fields.
    ''' Assigning array does not update empty, which stays False until set, so a caller decides both
    ''' values. Example: array = {"1", "2"} with empty left unset sends two items and a False flag.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://datatype.cat.tecdoc.net")>  _
    Public Class StringList
        
        Private emptyField As Boolean
        
        Private arrayField() As String
        
        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set
                Me.emptyField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As String()
            Get
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' An id-list request with more switches than the StringList request: axles, cabs, wheelbases,
    ''' secondaryTypes and vehicleDetails2, plus the countriesCarSelection and countryGroupFlag
    ''' criteria. All eight Boolean fields are sent on every call and default to False. A caller
    ''' that sets only axles still sends the other seven as False.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleByIds2StringListRequest
        
        Private motorCodesField As Boolean
        
        Private axlesField As Boolean
        
        Private cabsField As Boolean
        
        ''' <summary>
        ''' Named vehicleDetails2 here, while the single-id request has vehicleDetails. The element
        ''' names differ to match, so code that sets this flag on both classes must use each class's
        ''' own property.
        ''' </summary>
        Private vehicleDetails2Field As Boolean
        
        Private langField As String
        
        ''' <summary>
        ''' Uses the same StringList type as the other id-list request, so one StringList instance
        ''' can be assigned to both. Because the reference is shared rather than copied, changing
        ''' its array afterwards affects both requests.
        ''' </summary>
        Private carIdsField As StringList
        
        Private countryUserSettingField As String
        
        Private vehicleTermsField As Boolean
        
        Private countriesCarSelectionField As String
        
        Private countryField As String
        
        Private wheelbasesField As Boolean
        
        Private countryGroupFlagField As Boolean
        
        Private secondaryTypesField As Boolean
        
        Private providerField As Integer
        
        Public Property motorCodes() As Boolean
            Get
                Return Me.motorCodesField
            End Get
            Set
                Me.motorCodesField = value
            End Set
        End Property
        
        Public Property axles() As Boolean
            Get
                Return Me.axlesField
            End Get
            Set
                Me.axlesField = value
            End Set
        End Property
        
        Public Property cabs() As Boolean
            Get
                Return Me.cabsField
            End Get
            Set
                Me.cabsField = value
            End Set
        End Property
        
        Public Property vehicleDetails2() As Boolean
            Get
                Return Me.vehicleDetails2Field
            End Get
            Set
                Me.vehicleDetails2Field = value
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
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property carIds() As StringList
            Get
                Return Me.carIdsField
            End Get
            Set
                Me.carIdsField = value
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
        
        Public Property vehicleTerms() As Boolean
            Get
                Return Me.vehicleTermsField
            End Get
            Set
                Me.vehicleTermsField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property countriesCarSelection() As String
            Get
                Return Me.countriesCarSelectionField
            End Get
            Set
                Me.countriesCarSelectionField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property country() As String
            Get
                Return Me.countryField
            End Get
            Set
                Me.countryField = value
            End Set
        End Property
        
        Public Property wheelbases() As Boolean
            Get
                Return Me.wheelbasesField
            End Get
            Set
                Me.wheelbasesField = value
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
        
        Public Property secondaryTypes() As Boolean
            Get
                Return Me.secondaryTypesField
            End Get
            Set
                Me.secondaryTypesField = value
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
    End Class
    
    ''' <summary>
    ''' Mirrors the StringList id-list request, but takes exactly one id as a Long in carIds and
    ''' uses a vehicleDetails switch in place of vehicleDetails2. Its eight Boolean fields and the
    ''' Long id are value types, so they are always sent. An unset carIds is sent as 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleByIds2SingleRequest
        
        Private motorCodesField As Boolean
        
        Private axlesField As Boolean
        
        Private cabsField As Boolean
        
        Private langField As String
        
        Private vehicleDetailsField As Boolean
        
        ''' <summary>
        ''' Holds one id as a Long, not a list. A Nullable carId from a criteria-2 record must be
        ''' unwrapped first, for example with carId.Value, which throws if that record's carId was
        ''' nil.
        ''' </summary>
        Private carIdsField As Long
        
        Private countryUserSettingField As String
        
        Private vehicleTermsField As Boolean
        
        Private countriesCarSelectionField As String
        
        Private countryField As String
        
        Private wheelbasesField As Boolean
        
        Private countryGroupFlagField As Boolean
        
        Private secondaryTypesField As Boolean
        
        Private providerField As Integer
        
        Public Property motorCodes() As Boolean
            Get
                Return Me.motorCodesField
            End Get
            Set
                Me.motorCodesField = value
            End Set
        End Property
        
        Public Property axles() As Boolean
            Get
                Return Me.axlesField
            End Get
            Set
                Me.axlesField = value
            End Set
        End Property
        
        Public Property cabs() As Boolean
            Get
                Return Me.cabsField
            End Get
            Set
                Me.cabsField = value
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
        
        Public Property vehicleDetails() As Boolean
            Get
                Return Me.vehicleDetailsField
            End Get
            Set
                Me.vehicleDetailsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Has no SoapElement attribute, matching its value type, so the element is always written
        ''' with the stored number.
        ''' </summary>
        Public Property carIds() As Long
            Get
                Return Me.carIdsField
            End Get
            Set
                Me.carIdsField = value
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
        
        Public Property vehicleTerms() As Boolean
            Get
                Return Me.vehicleTermsField
            End Get
            Set
                Me.vehicleTermsField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property countriesCarSelection() As String
            Get
                Return Me.countriesCarSelectionField
            End Get
            Set
                Me.countriesCarSelectionField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property country() As String
            Get
                Return Me.countryField
            End Get
            Set
                Me.countryField = value
            End Set
        End Property
        
        Public Property wheelbases() As Boolean
            Get
                Return Me.wheelbasesField
            End Get
            Set
                Me.wheelbasesField = value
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
        
        Public Property secondaryTypes() As Boolean
            Get
                Return Me.secondaryTypesField
            End Get
            Set
                Me.secondaryTypesField = value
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
    End Class
    
    ''' <summary>
    ''' One wheelbase entry: an axle position text, a wheelbase value and its id, any of which may
    ''' be absent. The class does no unit handling, so wheelbase is exactly the integer the message
    ''' carried.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class WheelBasesByCarIdRecord
        
        Private axlePositionField As String
        
        Private wheelbaseField As System.Nullable(Of Integer)
        
        Private wheelbaseIdField As System.Nullable(Of Long)
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property axlePosition() As String
            Get
                Return Me.axlePositionField
            End Get
            Set
                Me.axlePositionField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property wheelbase() As System.Nullable(Of Integer)
            Get
                Return Me.wheelbaseField
            End Get
            Set
                Me.wheelbaseField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property wheelbaseId() As System.Nullable(Of Long)
            Get
                Return Me.wheelbaseIdField
            End Get
            Set
                Me.wheelbaseIdField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Has the same empty-plus-array shape as the other record sequences. array may be Nothing
    ''' whatever empty says, so iterate only after a null check.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class WheelBasesByCarIdRecordSeq
        
        Private emptyField As Boolean
        
        Private arrayField() As WheelBasesByCarIdRecord
        
        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set
                Me.emptyField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As WheelBasesByCarIdRecord()
            Get
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' An id and description pair. Both are nullable independently, so a record may carry a
    ''' description with no id, or an id with no description.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class SecondaryTypesByCarIdRecord
        
        Private subTypeIdField As System.Nullable(Of Long)
        
        Private subTypeDescriptionField As String
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property subTypeId() As System.Nullable(Of Long)
            Get
                Return Me.subTypeIdField
            End Get
            Set
                Me.subTypeIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property subTypeDescription() As String
            Get
                Return Me.subTypeDescriptionField
            End Get
            Set
                Me.subTypeDescriptionField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Sequence wrapper for secondary-type records. As elsewhere, empty is not derived from array,
    ''' and array may be Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class SecondaryTypesByCarIdRecordSeq
        
        Private emptyField As Boolean
        
        Private arrayField() As SecondaryTypesByCarIdRecord
        
        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set
                Me.emptyField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As SecondaryTypesByCarIdRecord()
            Get
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' A flat record of vehicle attributes in which every value is a String or a Nullable Integer,
    ''' so any of them may be missing for a given vehicle. Related values are stored side by side
    ''' without being derived from each other: powerKW and powerHP, and cylinderCapacityLiter and
    ''' cylinderCapacityCcm, each arrive as separate numbers. Nothing here converts one into the
    ''' other or checks that they agree.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleDetailsRecord
        
        Private manuNameField As String
        
        ''' <summary>
        ''' Stored as an Integer, so a fractional figure cannot be held in this field. It is
        ''' independent of powerHPField; a record may carry one, both or neither.
        ''' </summary>
        Private powerKWField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' Paired with yearOfConstructionFromField. Either end may be Nothing, and their format is
        ''' not interpreted here, so comparison or display code must handle a missing end.
        ''' </summary>
        Private yearOfConstructionToField As System.Nullable(Of Integer)
        
        Private impulsionTypeField As String
        
        Private valvesField As System.Nullable(Of Integer)
        
        Private modelNameField As String
        
        Private typeNameField As String
        
        Private cylinderCapacityLiterField As System.Nullable(Of Integer)
        
        Private constructionTypeField As String
        
        Private cylinderField As System.Nullable(Of Integer)
        
        Private fuelTypeProcessField As String
        
        Private fuelTypeField As String
        
        ''' <summary>
        ''' Nullable Integer. Reading .Value on a record whose message carried nil throws
        ''' InvalidOperationException, so use HasValue or GetValueOrDefault when building display
        ''' text.
        ''' </summary>
        Private typeNumberField As System.Nullable(Of Integer)
        
        Private brakeSystemField As String
        
        Private cylinderCapacityCcmField As System.Nullable(Of Integer)
        
        Private yearOfConstructionFromField As System.Nullable(Of Integer)
        
        Private powerHPField As System.Nullable(Of Integer)
        
        Private motorTypeField As String
        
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
        Public Property powerKW() As System.Nullable(Of Integer)
            Get
                Return Me.powerKWField
            End Get
            Set
                Me.powerKWField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property yearOfConstructionTo() As System.Nullable(Of Integer)
            Get
                Return Me.yearOfConstructionToField
            End Get
            Set
                Me.yearOfConstructionToField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property impulsionType() As String
            Get
                Return Me.impulsionTypeField
            End Get
            Set
                Me.impulsionTypeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property valves() As System.Nullable(Of Integer)
            Get
                Return Me.valvesField
            End Get
            Set
                Me.valvesField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property modelName() As String
            Get
                Return Me.modelNameField
            End Get
            Set
                Me.modelNameField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property typeName() As String
            Get
                Return Me.typeNameField
            End Get
            Set
                Me.typeNameField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property cylinderCapacityLiter() As System.Nullable(Of Integer)
            Get
                Return Me.cylinderCapacityLiterField
            End Get
            Set
                Me.cylinderCapacityLiterField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property constructionType() As String
            Get
                Return Me.constructionTypeField
            End Get
            Set
                Me.constructionTypeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property cylinder() As System.Nullable(Of Integer)
            Get
                Return Me.cylinderField
            End Get
            Set
                Me.cylinderField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property fuelTypeProcess() As String
            Get
                Return Me.fuelTypeProcessField
            End Get
            Set
                Me.fuelTypeProcessField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property fuelType() As String
            Get
                Return Me.fuelTypeField
            End Get
            Set
                Me.fuelTypeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property typeNumber() As System.Nullable(Of Integer)
            Get
                Return Me.typeNumberField
            End Get
            Set
                Me.typeNumberField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property brakeSystem() As String
            Get
                Return Me.brakeSystemField
            End Get
            Set
                Me.brakeSystemField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property cylinderCapacityCcm() As System.Nullable(Of Integer)
            Get
                Return Me.cylinderCapacityCcmField
            End Get
            Set
                Me.cylinderCapacityCcmField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property yearOfConstructionFrom() As System.Nullable(Of Integer)
            Get
                Return Me.yearOfConstructionFromField
            End Get
            Set
                Me.yearOfConstructionFromField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property powerHP() As System.Nullable(Of Integer)
            Get
                Return Me.powerHPField
            End Get
            Set
                Me.powerHPField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property motorType() As String
            Get
                Return Me.motorTypeField
            End Get
            Set
                Me.motorTypeField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' A single-value record holding a cab name, which is Nothing when the message carried nil.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class CabsByCarIdRecord
        
        Private cabNameField As String
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property cabName() As String
            Get
                Return Me.cabNameField
            End Get
            Set
                Me.cabNameField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Sequence wrapper for cab records, with the same independent empty flag and array as the
    ''' other sequences. Code that counts cabs should treat a Nothing array as zero items rather
    ''' than read its Length.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class CabsByCarIdRecordSeq
        
        Private emptyField As Boolean
        
        Private arrayField() As CabsByCarIdRecord
        
        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set
                Me.emptyField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As CabsByCarIdRecord()
            Get
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
            End Set
        End Property
    End Class
End Namespace
