' Defines the serializable request, response and result types exchanged with a SOAP-encoded
' vehicle-lookup web service, with one family of types per lookup. The lookups cover a key number
' or plate, a type number, and a car type plus manufacturer with optional filter terms. For each
' lookup a caller fills a Request object, and the reply is read into a Response holding a status
' code, a status text and a data object. That data object is a RecordSeq pairing an empty flag
' with an array of Record rows. No type holds logic: each property reads or writes one private
' backing field, so validation, status checks and null handling are left to the code that builds
' requests and reads responses.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace TecDocProxy
    
    ''' <summary>
    ''' One result row of the key-number-and-plate lookup. Unlike the other row types here, it
    ''' carries a manufacturer id and a model id besides the car id and name, so code that needs
    ''' those ids must read them from this type. The SoapType attribute puts the type in the
    ''' service's encoded type namespace. XmlSerializer honours that attribute only when the mapping
    ''' comes from SoapReflectionImporter, as SOAP-encoded web service clients do; a plain
    ''' XmlSerializer built from the type ignores the Soap attributes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleIdsByKeyNumberPlates3Record
        Inherits Object
        
        ''' <summary>
        ''' Can come back as Nothing, because the matching element is declared nillable; code that
        ''' formats or compares it must allow for that instead of calling string members on it
        ''' directly.
        ''' </summary>
        Private firstCountryField As String
        
        ''' <summary>
        ''' Nullable, so a nil element in the reply becomes a value with HasValue False rather than
        ''' a 0 that would look like a real id.
        ''' </summary>
        Private manuIdField As System.Nullable(Of Long)
        
        Private carIdField As System.Nullable(Of Long)
        
        Private carNameField As String
        
        Private modelIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' With IsNullable set to True, the serializer writes Nothing as an element marked xsi:nil
        ''' instead of leaving the element out, and reads such an element back as Nothing.
        ''' </summary>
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
        Public Property manuId() As System.Nullable(Of Long)
            Get
                Return Me.manuIdField
            End Get
            Set
                Me.manuIdField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reading carId.Value when HasValue is False throws InvalidOperationException. A reply
        ''' element holding 12345 gives HasValue True and Value 12345, while a nil element gives
        ''' HasValue False, so row loops must test HasValue before passing the id on.
        ''' </summary>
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
        
        ''' <summary>
        ''' Present only on this row type among those shown, so code written against the other
        ''' record types cannot read a model id from them.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property modelId() As System.Nullable(Of Long)
            Get
                Return Me.modelIdField
            End Get
            Set
                Me.modelIdField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Wraps the rows of the key-number lookup together with a separate empty flag. Nothing in this
    ''' class ties the two together: empty can be False while array is Nothing, or True while array
    ''' holds rows. A reader should therefore base its decisions on array being Nothing or of length
    ''' zero, and not on the flag alone.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleIdsByKeyNumberPlates3RecordSeq
        Inherits Object
        
        ''' <summary>
        ''' Plain Boolean without the nillable marking, so it is always serialized; an instance
        ''' built in code whose flag is never assigned sends False.
        ''' </summary>
        Private emptyField As Boolean
        
        ''' <summary>
        ''' Holds whatever array reference the setter was given; no copy is made on set or get.
        ''' </summary>
        Private arrayField() As VehicleIdsByKeyNumberPlates3Record
        
        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set
                Me.emptyField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The getter returns the stored array itself, so a caller that changes elements of the
        ''' returned array changes this object's rows as well. A nil array element in the reply
        ''' leaves the property Nothing, and For Each over Nothing throws, so test for Nothing
        ''' first.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As VehicleIdsByKeyNumberPlates3Record()
            Get
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Top-level answer of the key-number-and-plate lookup. status and statusText are kept exactly
    ''' as received and nothing here interprets them, so any mapping from status codes to success or
    ''' error belongs in the calling code. data can be Nothing when the reply carries a nil data
    ''' element.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleIdsByKeyNumberPlates3Response
        Inherits Object
        
        ''' <summary>
        ''' Plain Integer: if the reply has no status element the field keeps its default 0, so a 0
        ''' read here cannot be told apart from a missing status.
        ''' </summary>
        Private statusField As Integer
        
        Private statusTextField As String
        
        Private dataField As VehicleIdsByKeyNumberPlates3RecordSeq
        
        Public Property status() As Integer
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Nillable text that accompanies status; it can be Nothing even when status holds a value.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property statusText() As String
            Get
                Return Me.statusTextField
            End Get
            Set
                Me.statusTextField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Reach the rows through data.array only after checking that data is not Nothing; both
        ''' levels can be Nothing independently.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property data() As VehicleIdsByKeyNumberPlates3RecordSeq
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Input for the key-number-and-plate lookup. String members left as Nothing are sent as nil
    ''' elements. The Boolean and Integer members carry no nillable marking and are always sent, so
    ''' an unset keySystemType or provider goes out as 0 and an unset countryGroupFlag goes out as
    ''' False.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleIdsByKeyNumberPlates2Request
        Inherits Object
        
        ''' <summary>
        ''' Sent exactly as assigned; the class applies no trimming, case change or format check, so
        ''' surrounding spaces reach the service unchanged.
        ''' </summary>
        Private keySystemNumberField As String
        
        ''' <summary>
        ''' Free text, not checked against any list of codes here; Nothing is sent as a nil element.
        ''' </summary>
        Private countriesCarSelectionField As String
        
        ''' <summary>
        ''' Always part of the request, whatever value the caller leaves in it.
        ''' </summary>
        Private countryGroupFlagField As Boolean
        
        ''' <summary>
        ''' Nillable like the other strings here; leaving it Nothing sends a nil element and does
        ''' not substitute a default language.
        ''' </summary>
        Private langField As String
        
        ''' <summary>
        ''' Paired with keySystemNumber in this request. Because Integer defaults to 0, forgetting
        ''' to set it still sends 0 instead of leaving the element out.
        ''' </summary>
        Private keySystemTypeField As Integer
        
        ''' <summary>
        ''' The same provider member appears in every request type shown; here too an unset value is
        ''' sent as 0.
        ''' </summary>
        Private providerField As Integer
        
        ''' <summary>
        ''' Only this request type has this member; a caller switching to another lookup drops it.
        ''' </summary>
        Private countryUserSettingField As String
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property keySystemNumber() As String
            Get
                Return Me.keySystemNumberField
            End Get
            Set
                Me.keySystemNumberField = value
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
        
        Public Property keySystemType() As Integer
            Get
                Return Me.keySystemTypeField
            End Get
            Set
                Me.keySystemTypeField = value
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
        Public Property countryUserSetting() As String
            Get
                Return Me.countryUserSettingField
            End Get
            Set
                Me.countryUserSettingField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Row type for the type-number lookup. It has the same three members as the car-type row types
    ''' below but is a distinct class, so rows from different lookups cannot be assigned to each
    ''' other. Converting between them means copying firstCountry, carId and carName one by one.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleIdsByKTypeNumberRecord
        Inherits Object
        
        Private firstCountryField As String
        
        ''' <summary>
        ''' Nullable id: a nil element in the reply leaves HasValue False, and reading Value in that
        ''' state throws.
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
    ''' Rows of the type-number lookup plus the empty flag. As with the other sequence types, the
    ''' flag and the array are set independently by deserialization, so check the array itself
    ''' before iterating.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleIdsByKTypeNumberRecordSeq
        Inherits Object
        
        ''' <summary>
        ''' Never nil on the wire, because it is a non-nullable Boolean without the nillable
        ''' attribute.
        ''' </summary>
        Private emptyField As Boolean
        
        Private arrayField() As VehicleIdsByKTypeNumberRecord
        
        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set
                Me.emptyField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The setter keeps the given array reference; it makes no copy and adds no check for
        ''' Nothing.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As VehicleIdsByKTypeNumberRecord()
            Get
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Reply of the type-number lookup: the same status, statusText and data layout as the other
    ''' response types, but with data typed to this lookup's sequence class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleIdsByKTypeNumberResponse
        Inherits Object
        
        ''' <summary>
        ''' Defaults to 0 when the reply omits the element, in the same way as the other status
        ''' fields.
        ''' </summary>
        Private statusField As Integer
        
        Private statusTextField As String
        
        Private dataField As VehicleIdsByKTypeNumberRecordSeq
        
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
        
        ''' <summary>
        ''' Can be Nothing, so guard both data and data.array before reading rows.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property data() As VehicleIdsByKTypeNumberRecordSeq
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Input for the type-number lookup. Apart from the two strings, every member here is a
    ''' non-nullable value type, so typeNumber, carType and provider are always sent. A request
    ''' built without setting typeNumber therefore asks for type number 0 rather than failing before
    ''' the call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleIdsByKTypeNumberRequest
        Inherits Object
        
        Private countriesCarSelectionField As String
        
        Private countryGroupFlagField As Boolean
        
        Private langField As String
        
        ''' <summary>
        ''' No range check happens here; negative values and 0 are sent as given.
        ''' </summary>
        Private typeNumberField As Integer
        
        ''' <summary>
        ''' An Integer here, whereas the Term2 filter request declares carType as a String, so the
        ''' same value needs converting when switching between the two.
        ''' </summary>
        Private carTypeField As Integer
        
        Private providerField As Integer
        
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
        
        Public Property typeNumber() As Integer
            Get
                Return Me.typeNumberField
            End Get
            Set
                Me.typeNumberField = value
            End Set
        End Property
        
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
    End Class
    
    ''' <summary>
    ''' Row type returned by the Term2 filter lookup; apart from its class name it is identical to
    ''' the Term row type further down.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleIdsByCarTypeManuIdTerm2Record
        Inherits Object
        
        Private firstCountryField As String
        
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
        
        ''' <summary>
        ''' Test HasValue before using the id; a nil element from the service leaves this without a
        ''' value.
        ''' </summary>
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
    ''' Sequence wrapper for the Term2 rows. The empty flag and the array are independent
    ''' properties, so an empty result can show up as a Nothing array, a zero-length array, a True
    ''' flag, or some mix of these.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleIdsByCarTypeManuIdTerm2RecordSeq
        Inherits Object
        
        Private emptyField As Boolean
        
        Private arrayField() As VehicleIdsByCarTypeManuIdTerm2Record
        
        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set
                Me.emptyField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Deserialization assigns a new array through this setter; the getter hands that same
        ''' array to every caller.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As VehicleIdsByCarTypeManuIdTerm2Record()
            Get
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Reply of the Term2 filter lookup; as with the other replies, nothing here checks status
    ''' before data is read.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleIdsByCarTypeManuIdTerm2Response
        Inherits Object
        
        ''' <summary>
        ''' A value of 0 may mean the reply omitted the element, because 0 is also the Integer
        ''' default.
        ''' </summary>
        Private statusField As Integer
        
        Private statusTextField As String
        
        Private dataField As VehicleIdsByCarTypeManuIdTerm2RecordSeq
        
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
        Public Property data() As VehicleIdsByCarTypeManuIdTerm2RecordSeq
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Filter request in which nearly every criterion is optional: Nullable numbers and Nothing
    ''' strings are sent as nil elements, so a caller sets only the filters it needs. Compared with
    ''' VehicleIdsByCarTypeManuIdTermRequest, manuId is nullable here and carType is a String rather
    ''' than an Integer. Code moving between the two request types must convert those two members.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleIdsByCarTypeManuIdTerm2Request
        Inherits Object
        
        ''' <summary>
        ''' Lower bound paired with cylinderCapacityTo. Nothing here checks that the lower bound
        ''' does not exceed the upper one, so a request with From 2000 and To 1600 is sent
        ''' unchanged.
        ''' </summary>
        Private cylinderCapacityFromField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' A single value, not a range; no value at all is sent as a nil element.
        ''' </summary>
        Private yearOfConstructionField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' Nullable id criterion; unlike manuId in the Term request, it can be left out.
        ''' </summary>
        Private constructionTypeIdField As System.Nullable(Of Long)
        
        Private axisConfigurationIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Has three states: True, False, or no value, which is sent as nil. It is the only Boolean
        ''' criterion in this request that can be left out, because countryGroupFlag is a plain
        ''' Boolean that is always sent.
        ''' </summary>
        Private powerHpTypeField As System.Nullable(Of Boolean)
        
        Private langField As String
        
        ''' <summary>
        ''' Upper bound for power, paired with powerFrom below. Either bound can be left without a
        ''' value and is then sent as nil on its own.
        ''' </summary>
        Private powerToField As System.Nullable(Of Integer)
        
        Private powerFromField As System.Nullable(Of Integer)
        
        Private modelDescriptionField As String
        
        ''' <summary>
        ''' Lower tonnage bound; like the other From and To pairs, it is not compared with its
        ''' partner before sending.
        ''' </summary>
        Private tonnageFromField As System.Nullable(Of Integer)
        
        Private countriesCarSelectionField As String
        
        ''' <summary>
        ''' Always sent; an unset flag goes out as False.
        ''' </summary>
        Private countryGroupFlagField As Boolean
        
        Private fuelTypeIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Nullable in this request, so the manufacturer filter can be left out entirely.
        ''' </summary>
        Private manuIdField As System.Nullable(Of Long)
        
        Private tonnageToField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' Sent as text here, while the Term request and the type-number request use an Integer
        ''' carType.
        ''' </summary>
        Private carTypeField As String
        
        ''' <summary>
        ''' The only non-nullable Integer in this request; leaving it unset sends 0.
        ''' </summary>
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
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property modelDescription() As String
            Get
                Return Me.modelDescriptionField
            End Get
            Set
                Me.modelDescriptionField = value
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
        
        Public Property countryGroupFlag() As Boolean
            Get
                Return Me.countryGroupFlagField
            End Get
            Set
                Me.countryGroupFlagField = value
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
        Public Property tonnageTo() As System.Nullable(Of Integer)
            Get
                Return Me.tonnageToField
            End Get
            Set
                Me.tonnageToField = value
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
        
        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set
                Me.providerField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Upper cylinder-capacity bound. It is declared last among the properties but pairs with
        ''' cylinderCapacityFrom at the top of the class.
        ''' </summary>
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
    ''' Row type returned by the Term filter lookup, with the same firstCountry, carId and carName
    ''' members as the Term2 row.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleIdsByCarTypeManuIdTermRecord
        Inherits Object
        
        Private firstCountryField As String
        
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
        
        ''' <summary>
        ''' A nil reply element leaves this without a value, so test HasValue before using it as an
        ''' id.
        ''' </summary>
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
    ''' Sequence wrapper for the Term rows. Deserialization sets the empty flag and the array
    ''' independently, so read both before concluding that no vehicles matched.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleIdsByCarTypeManuIdTermRecordSeq
        Inherits Object
        
        Private emptyField As Boolean
        
        Private arrayField() As VehicleIdsByCarTypeManuIdTermRecord
        
        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set
                Me.emptyField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stores and returns the same array reference; neither accessor copies it.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As VehicleIdsByCarTypeManuIdTermRecord()
            Get
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Reply of the Term filter lookup; the status and data handling rules of the other replies
    ''' apply unchanged.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleIdsByCarTypeManuIdTermResponse
        Inherits Object
        
        ''' <summary>
        ''' Defaults to 0 if the reply omits it.
        ''' </summary>
        Private statusField As Integer
        
        Private statusTextField As String
        
        Private dataField As VehicleIdsByCarTypeManuIdTermRecordSeq
        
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
        Public Property data() As VehicleIdsByCarTypeManuIdTermRecordSeq
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Same filter criteria as the Term2 request, except that manuId is a Long and carType an
    ''' Integer. Neither of the two is nullable or carries the nillable attribute, so both are
    ''' always sent. A request built without setting manuId therefore asks for manufacturer 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleIdsByCarTypeManuIdTermRequest
        Inherits Object
        
        Private cylinderCapacityFromField As System.Nullable(Of Integer)
        
        Private yearOfConstructionField As System.Nullable(Of Integer)
        
        Private constructionTypeIdField As System.Nullable(Of Long)
        
        Private axisConfigurationIdField As System.Nullable(Of Long)
        
        Private powerHpTypeField As System.Nullable(Of Boolean)
        
        Private langField As String
        
        Private powerToField As System.Nullable(Of Integer)
        
        Private powerFromField As System.Nullable(Of Integer)
        
        Private modelDescriptionField As String
        
        Private tonnageFromField As System.Nullable(Of Integer)
        
        Private countriesCarSelectionField As String
        
        Private countryGroupFlagField As Boolean
        
        Private fuelTypeIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Plain Long, unlike the nullable manuId in the Term2 request, so the manufacturer cannot
        ''' be left out of this request.
        ''' </summary>
        Private manuIdField As Long
        
        Private tonnageToField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' Integer here, where the Term2 request uses a String for the same member.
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
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property modelDescription() As String
            Get
                Return Me.modelDescriptionField
            End Get
            Set
                Me.modelDescriptionField = value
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
        
        Public Property countryGroupFlag() As Boolean
            Get
                Return Me.countryGroupFlagField
            End Get
            Set
                Me.countryGroupFlagField = value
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
        
        ''' <summary>
        ''' Has no nillable attribute, matching its non-nullable type; the value is always written
        ''' to the request.
        ''' </summary>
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
        ''' Always sent; an unset carType goes out as 0.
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
    ''' Row type of the Criteria3 lookup. Its members match the other car-id rows, but as a separate
    ''' class it needs field-by-field copying to be treated like them.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleIdsByCarTypeManuIdModelIdCriteria3Record
        Inherits Object
        
        Private firstCountryField As String
        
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
        
        ''' <summary>
        ''' Nullable like the other carId members; check HasValue before reading Value.
        ''' </summary>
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
    ''' Rows of the Criteria3 lookup with the independent empty flag; check array for Nothing and
    ''' for length zero before iterating.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleIdsByCarTypeManuIdModelIdCriteria3RecordSeq
        Inherits Object
        
        Private emptyField As Boolean
        
        Private arrayField() As VehicleIdsByCarTypeManuIdModelIdCriteria3Record
        
        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set
                Me.emptyField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Can be Nothing after deserialization when the reply sends a nil array element.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As VehicleIdsByCarTypeManuIdModelIdCriteria3Record()
            Get
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Reply of the Criteria3 lookup. status can read 0 either because the reply sent 0 or because
    ''' it left the element out, and data can be Nothing, so check both before reading rows.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleIdsByCarTypeManuIdModelIdCriteria3Response
        Inherits Object
        
        Private statusField As Integer
        
        Private statusTextField As String
        
        Private dataField As VehicleIdsByCarTypeManuIdModelIdCriteria3RecordSeq
        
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
        Public Property data() As VehicleIdsByCarTypeManuIdModelIdCriteria3RecordSeq
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
    End Class
    
End Namespace
