' Data classes for a SOAP car-selection interface. Each query has a Request class that holds its
' inputs and a Response class that carries an integer status, a status text and a RecordSeq
' holder; the holder pairs an empty flag with an array of Record rows. The XmlSerializer maps
' every class to SOAP-encoded XML in one shared namespace through the SoapType and SoapElement
' attributes, so property names and types form the wire contract and must not be renamed or
' retyped lightly. No class keeps logic or shared state: each property only reads or writes its
' private backing field, and nothing checks ranges or keeps related fields consistent. Several
' queries come in two variants that differ mainly in whether carType is a nullable String or an
' Integer. Option Strict Off lets callers assign the String "5" to an Integer carType, or a
' Nullable(Of Long) to a Long, without a cast; the conversion then happens at run time and throws
' if it cannot succeed.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace TecDocProxy
    
    ''' <summary>
    ''' Holds the result rows of the manufacturer query answered by VehicleManufacturers3Response.
    ''' The SoapType namespace places the type in the shared car-selection XML namespace, and its
    ''' wire type name defaults to the class name, so renaming the class changes the SOAP type the
    ''' serializer reads and writes. Serializable makes the private fields, not the properties, the
    ''' state that runtime serialization stores, and DebuggerStepThrough makes the debugger step
    ''' over these accessors.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleManufacturers3RecordSeq
        
        ''' <summary>
        ''' A Boolean cannot be Nothing, so this has no IsNullable and is written on every
        ''' serialization; if an incoming reply lacks the element it stays False. Nothing here ties
        ''' it to arrayField, so callers should test the array itself rather than rely on this flag
        ''' alone.
        ''' </summary>
        Private emptyField As Boolean
        
        Private arrayField() As VehicleManufacturers3Record
        
        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set
                Me.emptyField = value
            End Set
        End Property
        
        ''' <summary>
        ''' IsNullable:=True makes the serializer write Nothing as an element marked xsi:nil instead
        ''' of dropping it, and read such an element back as Nothing. A caller walking the rows
        ''' therefore checks for Nothing first: For Each over a Nothing array throws
        ''' NullReferenceException, while a zero-length array just yields no rows.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As VehicleManufacturers3Record()
            Get
                Return Me.arrayField
            End Get
            Set
                ' Stores the caller's array reference as given, so later changes to that array's
                ' elements show through this property and through any object serialized from it.
                Me.arrayField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Reply to the manufacturer query in its newer form. status and statusText report the outcome
    ''' of the call and data carries the rows; only the type of data changes between the Response
    ''' classes in this file, the status pair is the same in each.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleManufacturers3Response
        
        ''' <summary>
        ''' A plain Integer, so it is written on every serialization; a reply that lacks the element
        ''' leaves 0 here, which cannot be told apart from a received 0.
        ''' </summary>
        Private statusField As Integer
        
        Private statusTextField As String
        
        Private dataField As VehicleManufacturers3RecordSeq
        
        Public Property status() As Integer
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Nullable String: Nothing goes out as a nil element and a nil element comes back as
        ''' Nothing, so format or log it with a guard such as If(r.statusText, "").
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
        ''' Can be Nothing after deserializing a reply whose data element is nil. Reading rows
        ''' therefore takes two checks: r.data IsNot Nothing AndAlso r.data.array IsNot Nothing;
        ''' with data Nothing, r.data.array throws NullReferenceException.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property data() As VehicleManufacturers3RecordSeq
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Inputs of the manufacturer query whose carType is a String. A fresh instance holds Nothing
    ''' in every String and in favouredList, False in both Booleans and 0 in provider. The
    ''' value-typed members are always written, so an unset provider goes out as 0 and an unset
    ''' evalFavor as false.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleManufacturers3Request
        
        ''' <summary>
        ''' Written as a nil element while Nothing; any String, including an empty one, goes out as
        ''' text exactly as set, with no trimming or validation here.
        ''' </summary>
        Private countriesCarSelectionField As String
        
        Private countryGroupFlagField As Boolean
        
        Private langField As String
        
        ''' <summary>
        ''' Nullable(Of Integer) together with IsNullable:=True gives three distinguishable states
        ''' on the wire: Nothing goes out as nil, 0 as the number 0, and any other Integer as given.
        ''' provider, a plain Integer, has no way to express "not set" and always sends a number.
        ''' </summary>
        Private favouredListField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' String here, while VehicleManufacturers2Request declares carType as Integer. Code that
        ''' fills both kinds of request must convert: CStr(2) gives "2". Under Option Strict Off,
        ''' assigning the Integer 2 directly also compiles and is converted to "2" at run time.
        ''' </summary>
        Private carTypeField As String
        
        ''' <summary>
        ''' Plain Integer without IsNullable: never nil on the wire, and 0 when the caller leaves it
        ''' unset.
        ''' </summary>
        Private providerField As Integer
        
        ''' <summary>
        ''' Always serialized; its default False is indistinguishable on the wire from an explicit
        ''' False.
        ''' </summary>
        Private evalFavorField As Boolean
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property countriesCarSelection() As String
            Get
                Return Me.countriesCarSelectionField
            End Get
            Set
                Me.countriesCarSelectionField = value
            End Set
        End Property
        
        ''' <summary>
        ''' No SoapElement attribute is needed because a Boolean can never be Nothing; the element
        ''' still takes the property name, and the value goes out as the XML text true or false.
        ''' </summary>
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
        
        ''' <summary>
        ''' Setting favouredList = 5 stores a Nullable holding 5; setting it to Nothing makes
        ''' HasValue False and the element go out as nil.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property favouredList() As System.Nullable(Of Integer)
            Get
                Return Me.favouredListField
            End Get
            Set
                Me.favouredListField = value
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
        
        Public Property evalFavor() As Boolean
            Get
                Return Me.evalFavorField
            End Get
            Set
                Me.evalFavorField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' One manufacturer row with a name and an id. Both may come back as Nothing because both are
    ''' nullable; manuId uses Nullable(Of Long) so a nil id stays distinguishable from 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleManufacturers2Record
        
        Private manuNameField As String
        
        Private manuIdField As System.Nullable(Of Long)
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property manuName() As String
            Get
                Return Me.manuNameField
            End Get
            Set
                Me.manuNameField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Read with HasValue before Value, since Value on an empty Nullable throws
        ''' InvalidOperationException. Under Option Strict Off, Dim id As Long = rec.manuId
        ''' compiles; with 42 stored it yields 42, with Nothing stored it throws the same exception.
        ''' The manuId of the VehicleIdsByVendorId requests is a plain Long, so copying this value
        ''' there needs an explicit choice for the empty case.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property manuId() As System.Nullable(Of Long)
            Get
                Return Me.manuIdField
            End Get
            Set
                Me.manuIdField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Row holder of VehicleManufacturers2Response, same layout as the other RecordSeq classes: an
    ''' empty flag and a nullable array of VehicleManufacturers2Record.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleManufacturers2RecordSeq
        
        ''' <summary>
        ''' Independent of arrayField; the class keeps no rule between them, so check the array for
        ''' Nothing and for Length 0 when deciding whether rows arrived.
        ''' </summary>
        Private emptyField As Boolean
        
        Private arrayField() As VehicleManufacturers2Record
        
        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set
                Me.emptyField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Nil in the XML becomes Nothing here; rows are read in array order, index 0 to Length -
        ''' 1.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As VehicleManufacturers2Record()
            Get
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Reply to the manufacturer query whose request carries an Integer carType. Reading its rows
    ''' follows the same pattern as VehicleManufacturers3Response: check status, then data, then
    ''' data.array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleManufacturers2Response
        
        ''' <summary>
        ''' Always present after serialization; a missing element on input leaves the default 0.
        ''' </summary>
        Private statusField As Integer
        
        Private statusTextField As String
        
        Private dataField As VehicleManufacturers2RecordSeq
        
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
        ''' Typed as VehicleManufacturers2RecordSeq, so the result cannot be assigned to the data of
        ''' VehicleManufacturers3Response even though both hold manufacturer rows.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property data() As VehicleManufacturers2RecordSeq
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Inputs of the manufacturer query whose carType is an Integer. Apart from that type, the
    ''' members match VehicleManufacturers3Request one to one, so filling code can be shared for
    ''' everything but carType.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleManufacturers2Request
        
        Private countriesCarSelectionField As String
        
        Private countryGroupFlagField As Boolean
        
        Private langField As String
        
        ''' <summary>
        ''' Same three-state rule as favouredList in VehicleManufacturers3Request: Nothing is sent
        ''' as nil, any Integer is sent as given.
        ''' </summary>
        Private favouredListField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' Integer, so unlike the String carType of VehicleManufacturers3Request it is written on
        ''' every serialization and goes out as 0 when left unset. Under Option Strict Off,
        ''' assigning "3" stores 3, while assigning "abc" throws InvalidCastException at run time.
        ''' </summary>
        Private carTypeField As Integer
        
        Private providerField As Integer
        
        Private evalFavorField As Boolean
        
        ''' <summary>
        ''' Nullable String written as nil while Nothing; otherwise sent verbatim.
        ''' </summary>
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
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property favouredList() As System.Nullable(Of Integer)
            Get
                Return Me.favouredListField
            End Get
            Set
                Me.favouredListField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Has no IsNullable attribute because an Integer can never be Nothing.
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
        
        Public Property evalFavor() As Boolean
            Get
                Return Me.evalFavorField
            End Get
            Set
                Me.evalFavorField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' One vehicle row of the vendor-id query in its newer form: firstCountry, carId and term, each
    ''' nullable. VehicleIdsByVendorIdRecord has the same three members, but the two are distinct
    ''' types, so an array of one cannot be assigned where the other is expected and rows must be
    ''' copied member by member.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleIdsByVendorId2Record
        
        Private firstCountryField As String
        
        ''' <summary>
        ''' Nullable(Of Long): test HasValue before reading Value, otherwise an empty id throws
        ''' InvalidOperationException.
        ''' </summary>
        Private carIdField As System.Nullable(Of Long)
        
        Private termField As String
        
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
        ''' Marked IsNullable so an absent id arrives as a nil element and becomes Nothing rather
        ''' than 0.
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
        Public Property term() As String
            Get
                Return Me.termField
            End Get
            Set
                Me.termField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Row holder of VehicleIdsByVendorId2Response, with the empty flag and nullable array found in
    ''' every RecordSeq class here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleIdsByVendorId2RecordSeq
        
        Private emptyField As Boolean
        
        Private arrayField() As VehicleIdsByVendorId2Record
        
        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set
                Me.emptyField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Nothing when the reply sends nil; a zero-length array when it sends an empty array.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As VehicleIdsByVendorId2Record()
            Get
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Reply of the vendor-id query whose request carries a String carType; status and statusText
    ''' as in the other Response classes, data holding VehicleIdsByVendorId2Record rows.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleIdsByVendorId2Response
        
        Private statusField As Integer
        
        Private statusTextField As String
        
        Private dataField As VehicleIdsByVendorId2RecordSeq
        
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
        ''' Nothing after a nil data element, so guard it before reading data.array.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property data() As VehicleIdsByVendorId2RecordSeq
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Inputs for finding vehicles by a vendor name within one manufacturer, the variant whose
    ''' carType is a String. manuId is a plain Long and is always sent, as 0 if left unset;
    ''' vendorName, countriesCarSelection, lang and carType are nullable Strings and go out as nil
    ''' while Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleIdsByVendorId2Request
        
        Private vendorNameField As String
        
        Private countriesCarSelectionField As String
        
        Private countryGroupFlagField As Boolean
        
        Private langField As String
        
        ''' <summary>
        ''' Long without IsNullable: the request always carries a number, so a caller with only a
        ''' Nullable(Of Long) manufacturer id must unwrap it first, for example
        ''' id.GetValueOrDefault(), which turns Nothing into 0.
        ''' </summary>
        Private manuIdField As Long
        
        Private providerField As Integer
        
        Private carTypeField As String
        
        ''' <summary>
        ''' Passed through verbatim; no trimming, case change or length check happens in this class.
        ''' </summary>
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
        
        Public Property manuId() As Long
            Get
                Return Me.manuIdField
            End Get
            Set
                Me.manuIdField = value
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
        ''' String here but Integer in VehicleIdsByVendorIdRequest; converting 4 to "4" with CStr
        ''' keeps the two requests in step.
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
    End Class
    
    ''' <summary>
    ''' Vehicle row of the vendor-id query whose request carries an Integer carType; same members
    ''' and nullability as VehicleIdsByVendorId2Record.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleIdsByVendorIdRecord
        
        Private firstCountryField As String
        
        Private carIdField As System.Nullable(Of Long)
        
        Private termField As String
        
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
        ''' Check HasValue before Value; under Option Strict Off an implicit conversion of an empty
        ''' carId to Long throws InvalidOperationException.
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
        Public Property term() As String
            Get
                Return Me.termField
            End Get
            Set
                Me.termField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Row holder of VehicleIdsByVendorIdResponse: empty flag plus a nullable array of
    ''' VehicleIdsByVendorIdRecord.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleIdsByVendorIdRecordSeq
        
        ''' <summary>
        ''' Not kept in step with arrayField by this class; test the array itself before reading
        ''' rows.
        ''' </summary>
        Private emptyField As Boolean
        
        Private arrayField() As VehicleIdsByVendorIdRecord
        
        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set
                Me.emptyField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As VehicleIdsByVendorIdRecord()
            Get
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Reply of the vendor-id query with an Integer carType; read status, then check data and
    ''' data.array for Nothing before walking the rows.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleIdsByVendorIdResponse
        
        Private statusField As Integer
        
        Private statusTextField As String
        
        Private dataField As VehicleIdsByVendorIdRecordSeq
        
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
        ''' Nothing after a nil data element in the reply.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property data() As VehicleIdsByVendorIdRecordSeq
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Inputs of the vendor-id query whose carType is an Integer. All members other than carType
    ''' match VehicleIdsByVendorId2Request, including the always-sent Long manuId and Integer
    ''' provider.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleIdsByVendorIdRequest
        
        Private vendorNameField As String
        
        Private countriesCarSelectionField As String
        
        Private countryGroupFlagField As Boolean
        
        Private langField As String
        
        Private manuIdField As Long
        
        Private providerField As Integer
        
        ''' <summary>
        ''' Integer: always sent, 0 when unset. Under Option Strict Off, a String such as "1"
        ''' converts to 1 at run time, and text that is not a number throws InvalidCastException.
        ''' </summary>
        Private carTypeField As Integer
        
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
        
        Public Property manuId() As Long
            Get
                Return Me.manuIdField
            End Get
            Set
                Me.manuIdField = value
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
        
        Public Property carType() As Integer
            Get
                Return Me.carTypeField
            End Get
            Set
                Me.carTypeField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' One vehicle row of the engine-id query in its newer form: firstCountry, carId and carName,
    ''' all nullable. It carries carName where the vendor-id rows carry term, so code shared between
    ''' the two row kinds cannot read one name member for both.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleIdsByMotor2Record
        
        Private firstCountryField As String
        
        ''' <summary>
        ''' Nullable(Of Long) marked IsNullable: a nil id becomes Nothing, never 0; read it with
        ''' HasValue first.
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
    ''' Row holder of VehicleIdsByMotor2Response: the usual empty flag and nullable array, here of
    ''' VehicleIdsByMotor2Record.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleIdsByMotor2RecordSeq
        
        Private emptyField As Boolean
        
        Private arrayField() As VehicleIdsByMotor2Record
        
        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set
                Me.emptyField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Nothing for a nil array in the reply; For Each over it would throw
        ''' NullReferenceException.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As VehicleIdsByMotor2Record()
            Get
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Reply of the engine-id query whose request carries a String carType; same status, statusText
    ''' and data pattern as the other Response classes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleIdsByMotor2Response
        
        Private statusField As Integer
        
        Private statusTextField As String
        
        Private dataField As VehicleIdsByMotor2RecordSeq
        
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
        ''' Can be Nothing after deserialization; guard it before reading data.array.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property data() As VehicleIdsByMotor2RecordSeq
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Inputs of the engine-id query with a String carType. Unlike the manufacturer requests it has
    ''' no favouredList or evalFavor, and unlike the vendor-id requests no manuId; motorId and
    ''' provider are value types and always sent, 0 when left unset.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleIdsByMotor2Request
        
        ''' <summary>
        ''' Plain Long without IsNullable: the request always carries a number, so leaving it unset
        ''' sends 0 rather than omitting the element.
        ''' </summary>
        Private motorIdField As Long
        
        Private countriesCarSelectionField As String
        
        Private countryGroupFlagField As Boolean
        
        Private langField As String
        
        Private carTypeField As String
        
        Private providerField As Integer
        
        Public Property motorId() As Long
            Get
                Return Me.motorIdField
            End Get
            Set
                Me.motorIdField = value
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
        
        ''' <summary>
        ''' Nullable String: Nothing goes out as nil; the Integer carType of
        ''' VehicleIdsByMotorRequest has no such empty state.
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
    End Class
    
    ''' <summary>
    ''' Vehicle row of the engine-id query whose request carries an Integer carType; same three
    ''' nullable members as VehicleIdsByMotor2Record.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleIdsByMotorRecord
        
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
        ''' Test HasValue before Value; an empty id throws InvalidOperationException on Value.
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
    ''' Row holder of VehicleIdsByMotorResponse, with the empty flag and nullable array of
    ''' VehicleIdsByMotorRecord.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleIdsByMotorRecordSeq
        
        Private emptyField As Boolean
        
        Private arrayField() As VehicleIdsByMotorRecord
        
        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set
                Me.emptyField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Nil in the reply becomes Nothing here; a filled array is read in order from index 0.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As VehicleIdsByMotorRecord()
            Get
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Reply of the engine-id query with an Integer carType; check status, then data and data.array
    ''' for Nothing before reading rows.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleIdsByMotorResponse
        
        Private statusField As Integer
        
        Private statusTextField As String
        
        Private dataField As VehicleIdsByMotorRecordSeq
        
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
        ''' Nothing after a nil data element.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property data() As VehicleIdsByMotorRecordSeq
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Inputs of the engine-id query whose carType is an Integer; otherwise member for member the
    ''' same as VehicleIdsByMotor2Request.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleIdsByMotorRequest
        
        Private motorIdField As Long
        
        Private countriesCarSelectionField As String
        
        Private countryGroupFlagField As Boolean
        
        Private langField As String
        
        ''' <summary>
        ''' Integer, always sent and 0 when unset; under Option Strict Off a numeric String such as
        ''' "2" converts to 2, while other text throws InvalidCastException.
        ''' </summary>
        Private carTypeField As Integer
        
        Private providerField As Integer
        
        Public Property motorId() As Long
            Get
                Return Me.motorIdField
            End Get
            Set
                Me.motorIdField = value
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
    ''' One vehicle row of the mark-id query: only term and carId, without the firstCountry member
    ''' of the other vehicle rows. Both are nullable, so either may be Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleIdsByMarkRecord
        
        Private termField As String
        
        Private carIdField As System.Nullable(Of Long)
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property term() As String
            Get
                Return Me.termField
            End Get
            Set
                Me.termField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Nullable(Of Long): check HasValue; an implicit conversion of an empty value to Long
        ''' under Option Strict Off throws InvalidOperationException.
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
    End Class
    
    ''' <summary>
    ''' Row holder of VehicleIdsByMarkResponse: empty flag plus a nullable array of
    ''' VehicleIdsByMarkRecord.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleIdsByMarkRecordSeq
        
        ''' <summary>
        ''' Kept separately from arrayField; nothing in this class sets one from the other.
        ''' </summary>
        Private emptyField As Boolean
        
        Private arrayField() As VehicleIdsByMarkRecord
        
        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set
                Me.emptyField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As VehicleIdsByMarkRecord()
            Get
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Reply of the mark-id query, with the same status, statusText and data pattern as the other
    ''' Response classes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleIdsByMarkResponse
        
        Private statusField As Integer
        
        Private statusTextField As String
        
        Private dataField As VehicleIdsByMarkRecordSeq
        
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
        ''' Nothing after a nil data element, so test it before reading data.array.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property data() As VehicleIdsByMarkRecordSeq
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Inputs of the mark-id query. Unlike every other request here it has no carType, and it adds
    ''' countryUserSetting; markId and provider are value types and always sent, 0 when left unset.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleIdsByMarkRequest
        
        Private countriesCarSelectionField As String
        
        Private countryGroupFlagField As Boolean
        
        Private langField As String
        
        ''' <summary>
        ''' Plain Long without IsNullable, so the element is always written; leaving it unset sends
        ''' 0.
        ''' </summary>
        Private markIdField As Long
        
        Private providerField As Integer
        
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
        
        Public Property markId() As Long
            Get
                Return Me.markIdField
            End Get
            Set
                Me.markIdField = value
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
        ''' Nullable String, written as nil while Nothing and sent verbatim otherwise; no other
        ''' request in this file has this member.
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
