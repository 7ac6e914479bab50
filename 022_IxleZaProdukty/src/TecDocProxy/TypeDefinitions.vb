' Defines the SOAP-encoded data contracts exchanged with a remote catalog web service: request
' classes carry query parameters out, and response classes bring results back. Each response pairs
' an Integer status and a statusText with a data object of a RecordSeq type, which holds an empty
' flag and an array of Record items, so results are reached as response.data.array(i). The classes
' hold no logic and share no state. XmlSerializer in SOAP-encoded mode creates them through their
' implicit parameterless constructors and reads and writes every public property by name. Four
' groups appear: engine lookups, generic articles by manufacturer in variants numbered 4, 5 and 6,
' and fuel types, and each group is tagged with its own XML namespace.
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
    ''' One item of an engine-lookup result, holding a single identifier. SoapType puts the type in
    ''' the motor-selection namespace, so changing that namespace changes the qualified type name
    ''' that is written and expected on the wire. XmlSerializer needs a public parameterless
    ''' constructor, and the class gets one only because it declares no constructor; adding a
    ''' constructor with parameters without also keeping a parameterless one breaks serialization.
    ''' DebuggerStepThrough makes the debugger step over these accessors, so stopping inside them
    ''' needs an explicit breakpoint.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://motorselection.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class EngineIdsByTecDocEngineNoRecord

        ''' <summary>
        ''' Nullable(Of Long) lets a missing identifier be held as Nothing instead of 0, so a record
        ''' with no id can be told apart from a record whose id really is 0.
        ''' </summary>
        Private motorIdField As System.Nullable(Of Long)

        ''' <summary>
        ''' With IsNullable:=True, the serializer writes Nothing as an element marked xsi:nil
        ''' instead of leaving it out, and reads such an element back as Nothing. The element name
        ''' comes from the property name, so renaming motorId changes the wire format and breaks the
        ''' match with incoming data.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property motorId() As System.Nullable(Of Long)
            Get
                Return Me.motorIdField
            End Get
            Set
                Me.motorIdField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Wraps the list of engine records in a response. The Boolean empty travels next to the array,
    ''' and the two are independent fields: nothing here keeps them consistent, so code that reads
    ''' results should handle array being Nothing whether or not empty is set.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://motorselection.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class EngineIdsByTecDocEngineNoRecordSeq

        ''' <summary>
        ''' A plain Boolean with no IsNullable setting, so it is always serialized and is False when
        ''' never assigned. A newly built instance therefore reports a non-empty result until empty
        ''' is set explicitly.
        ''' </summary>
        Private emptyField As Boolean

        ''' <summary>
        ''' Holds the records themselves. After deserialization it is Nothing when the element
        ''' arrives nil, and otherwise its length is the record count; for example, three engine
        ''' matches give a length-3 array indexed 0 to 2.
        ''' </summary>
        Private arrayField() As EngineIdsByTecDocEngineNoRecord

        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set
                Me.emptyField = value
            End Set
        End Property

        ''' <summary>
        ''' The getter returns the field reference itself, not a copy, so changing elements of the
        ''' returned array changes this instance as well.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property array() As EngineIdsByTecDocEngineNoRecord()
            Get
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Top-level reply of the engine lookup. status and statusText report the outcome, and data
    ''' carries the results, which are reached through data.array.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://motorselection.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class EngineIdsByTecDocEngineNoResponse

        ''' <summary>
        ''' An Integer is a value type and has no IsNullable flag here, so it is always present in
        ''' output. It reads as 0 when a reply leaves it out or when a response object is built
        ''' locally without setting it.
        ''' </summary>
        Private statusField As Integer

        ''' <summary>
        ''' Text that goes with status. Because it is nullable, it arrives as Nothing when the
        ''' element is nil.
        ''' </summary>
        Private statusTextField As String

        ''' <summary>
        ''' Can be Nothing, so code that reaches for data.array must check data first and then
        ''' array; each step can be Nothing on its own.
        ''' </summary>
        Private dataField As EngineIdsByTecDocEngineNoRecordSeq

        Public Property status() As Integer
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property statusText() As String
            Get
                Return Me.statusTextField
            End Get
            Set
                Me.statusTextField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property data() As EngineIdsByTecDocEngineNoRecordSeq
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Parameters for the engine lookup: a country string and two Integers. The Integers are always
    ''' sent, so leaving provider or motorNumber unset sends 0 rather than omitting the value.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://motorselection.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class EngineIdsByTecDocEngineNoRequest

        ''' <summary>
        ''' A String, so it is a reference type; left as Nothing, it goes out as a nil element.
        ''' </summary>
        Private countryField As String

        ''' <summary>
        ''' Plain Integer with no IsNullable setting: always serialized, and 0 when never assigned.
        ''' </summary>
        Private providerField As Integer

        ''' <summary>
        ''' motorNumber is a 32-bit Integer, while the records it finds carry Long motorId values. A
        ''' number above 2,147,483,647 therefore cannot be placed in a request, even though result
        ''' ids may go beyond that range.
        ''' </summary>
        Private motorNumberField As Integer

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property country() As String
            Get
                Return Me.countryField
            End Get
            Set
                Me.countryField = value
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

        Public Property motorNumber() As Integer
            Get
                Return Me.motorNumberField
            End Get
            Set
                Me.motorNumberField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Reply for the variant-6 generic-article query, in the assembly-group-selection namespace. It
    ''' has the same status, statusText and data layout as the other responses; only the type of
    ''' data differs, being the record sequence of the same variant number.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://assemblygroupselection.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class GenericArticlesByManufacturer6Response

        ''' <summary>
        ''' Always serialized and 0 when never assigned, so 0 alone does not show whether the reply
        ''' set it.
        ''' </summary>
        Private statusField As Integer

        Private statusTextField As String

        Private dataField As GenericArticlesByManufacturer6RecordSeq

        Public Property status() As Integer
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property statusText() As String
            Get
                Return Me.statusTextField
            End Get
            Set
                Me.statusTextField = value
            End Set
        End Property

        ''' <summary>
        ''' Typed as the variant-6 sequence, so the serializer reads this element with that type's
        ''' layout. Swapping in another variant's sequence type would change how data is read.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property data() As GenericArticlesByManufacturer6RecordSeq
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Query parameters for the variant-6 generic-article lookup. Its fields match
    ''' GenericArticlesByManufacturer5Request exactly, including LongList for brandNo and
    ''' genericArticleId and Nullable(Of Long) for assemblyGroupNodeId, so both can be filled the
    ''' same way. They are still distinct types and cannot be passed in place of one another.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://assemblygroupselection.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class GenericArticlesByManufacturer6Request

        ''' <summary>
        ''' Nullable(Of Integer) with IsNullable: Nothing is sent as a nil element, and a value such
        ''' as 2 is sent as 2. This differs from sortMode, which always sends a number.
        ''' </summary>
        Private resultModeField As System.Nullable(Of Integer)

        ''' <summary>
        ''' A list-typed filter. As a reference it is Nothing by default and is then sent as nil.
        ''' </summary>
        Private brandNoField As LongList

        ''' <summary>
        ''' Plain Integer with no IsNullable: always serialized, so an unset value goes out as 0.
        ''' </summary>
        Private sortModeField As Integer

        Private countryField As String

        Private langField As String

        ''' <summary>
        ''' Nullable in this request, whereas the variant-4 requests declare assemblyGroupNodeId as
        ''' a plain Long that is always sent, and sent as 0 when unset.
        ''' </summary>
        Private assemblyGroupNodeIdField As System.Nullable(Of Long)

        ''' <summary>
        ''' Nullable(Of Long): stays Nothing, and is sent nil, unless assigned.
        ''' </summary>
        Private linkingTargetIdField As System.Nullable(Of Long)

        ''' <summary>
        ''' Always sent, and sent as 0 when never assigned.
        ''' </summary>
        Private providerField As Integer

        ''' <summary>
        ''' A String that is sent nil while it is Nothing.
        ''' </summary>
        Private linkingTargetTypeField As String

        ''' <summary>
        ''' Same list type as brandNo; the single-value requests use Nullable(Of Long) for this
        ''' member instead.
        ''' </summary>
        Private genericArticleIdField As LongList

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property resultMode() As System.Nullable(Of Integer)
            Get
                Return Me.resultModeField
            End Get
            Set
                Me.resultModeField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property brandNo() As LongList
            Get
                Return Me.brandNoField
            End Get
            Set
                Me.brandNoField = value
            End Set
        End Property

        Public Property sortMode() As Integer
            Get
                Return Me.sortModeField
            End Get
            Set
                Me.sortModeField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property country() As String
            Get
                Return Me.countryField
            End Get
            Set
                Me.countryField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property lang() As String
            Get
                Return Me.langField
            End Get
            Set
                Me.langField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property assemblyGroupNodeId() As System.Nullable(Of Long)
            Get
                Return Me.assemblyGroupNodeIdField
            End Get
            Set
                Me.assemblyGroupNodeIdField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property linkingTargetId() As System.Nullable(Of Long)
            Get
                Return Me.linkingTargetIdField
            End Get
            Set
                Me.linkingTargetIdField = value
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

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property linkingTargetType() As String
            Get
                Return Me.linkingTargetTypeField
            End Get
            Set
                Me.linkingTargetTypeField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property genericArticleId() As LongList
            Get
                Return Me.genericArticleIdField
            End Get
            Set
                Me.genericArticleIdField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Single-value form of the variant-5 query. brandNo and genericArticleId are Nullable(Of Long)
    ''' instead of LongList, so each holds at most one value; the other eight fields match
    ''' GenericArticlesByManufacturer5Request in name and type.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://assemblygroupselection.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class GenericArticlesByManufacturer5SingleRequest

        Private resultModeField As System.Nullable(Of Integer)

        ''' <summary>
        ''' Nothing is sent as nil. A value such as 42 is sent as that single number, where the list
        ''' form of the request would carry a list.
        ''' </summary>
        Private brandNoField As System.Nullable(Of Long)

        ''' <summary>
        ''' Always serialized; 0 when unset.
        ''' </summary>
        Private sortModeField As Integer

        Private countryField As String

        Private langField As String

        ''' <summary>
        ''' Nullable, as in the list form of variant 5, so it can stay Nothing.
        ''' </summary>
        Private assemblyGroupNodeIdField As System.Nullable(Of Long)

        Private linkingTargetIdField As System.Nullable(Of Long)

        ''' <summary>
        ''' Value type, always sent; 0 unless assigned.
        ''' </summary>
        Private providerField As Integer

        Private linkingTargetTypeField As String

        ''' <summary>
        ''' Holds one optional id. Reading .Value while it is Nothing throws
        ''' InvalidOperationException, so check HasValue first.
        ''' </summary>
        Private genericArticleIdField As System.Nullable(Of Long)

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property resultMode() As System.Nullable(Of Integer)
            Get
                Return Me.resultModeField
            End Get
            Set
                Me.resultModeField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property brandNo() As System.Nullable(Of Long)
            Get
                Return Me.brandNoField
            End Get
            Set
                Me.brandNoField = value
            End Set
        End Property

        Public Property sortMode() As Integer
            Get
                Return Me.sortModeField
            End Get
            Set
                Me.sortModeField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property country() As String
            Get
                Return Me.countryField
            End Get
            Set
                Me.countryField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property lang() As String
            Get
                Return Me.langField
            End Get
            Set
                Me.langField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property assemblyGroupNodeId() As System.Nullable(Of Long)
            Get
                Return Me.assemblyGroupNodeIdField
            End Get
            Set
                Me.assemblyGroupNodeIdField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property linkingTargetId() As System.Nullable(Of Long)
            Get
                Return Me.linkingTargetIdField
            End Get
            Set
                Me.linkingTargetIdField = value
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

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property linkingTargetType() As String
            Get
                Return Me.linkingTargetTypeField
            End Get
            Set
                Me.linkingTargetTypeField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property genericArticleId() As System.Nullable(Of Long)
            Get
                Return Me.genericArticleIdField
            End Get
            Set
                Me.genericArticleIdField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' One generic-article row in variant 5. All six members are nullable or reference types marked
    ''' IsNullable, so each can arrive nil and must be checked before use. Compared with
    ''' GenericArticlesByManufacturer4Record, it adds sortNo and category.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://assemblygroupselection.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class GenericArticlesByManufacturer5Record

        ''' <summary>
        ''' String that is Nothing when the reply marks it nil.
        ''' </summary>
        Private brandNameField As String

        ''' <summary>
        ''' Nullable(Of Long); HasValue tells a nil brand number apart from a real 0.
        ''' </summary>
        Private brandNoField As System.Nullable(Of Long)

        ''' <summary>
        ''' Nullable(Of Integer). Reading .Value when it is Nothing throws
        ''' InvalidOperationException, and GetValueOrDefault returns 0, so a nil sortNo and a sortNo
        ''' of 0 look the same unless HasValue is checked.
        ''' </summary>
        Private sortNoField As System.Nullable(Of Integer)

        ''' <summary>
        ''' Present in the variant-5 record only; the variant-4 record has no such member.
        ''' </summary>
        Private categoryField As String

        Private articleNormNameField As String

        Private genericArticleIdField As System.Nullable(Of Long)

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property brandName() As String
            Get
                Return Me.brandNameField
            End Get
            Set
                Me.brandNameField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property brandNo() As System.Nullable(Of Long)
            Get
                Return Me.brandNoField
            End Get
            Set
                Me.brandNoField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property sortNo() As System.Nullable(Of Integer)
            Get
                Return Me.sortNoField
            End Get
            Set
                Me.sortNoField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property category() As String
            Get
                Return Me.categoryField
            End Get
            Set
                Me.categoryField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property articleNormName() As String
            Get
                Return Me.articleNormNameField
            End Get
            Set
                Me.articleNormNameField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property genericArticleId() As System.Nullable(Of Long)
            Get
                Return Me.genericArticleIdField
            End Get
            Set
                Me.genericArticleIdField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Same empty-plus-array shape as the engine sequence, here over variant-5 records. The array
    ''' can be Nothing independently of the empty flag.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://assemblygroupselection.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class GenericArticlesByManufacturer5RecordSeq

        Private emptyField As Boolean

        ''' <summary>
        ''' Returned by reference from the array property; changes to its elements through that
        ''' reference change this instance.
        ''' </summary>
        Private arrayField() As GenericArticlesByManufacturer5Record

        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set
                Me.emptyField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property array() As GenericArticlesByManufacturer5Record()
            Get
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Variant-5 reply: status, statusText, and data typed as the variant-5 record sequence.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://assemblygroupselection.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class GenericArticlesByManufacturer5Response

        ''' <summary>
        ''' Always serialized; 0 when the reply leaves it out.
        ''' </summary>
        Private statusField As Integer

        Private statusTextField As String

        ''' <summary>
        ''' May be Nothing, so check it before reading data.array.
        ''' </summary>
        Private dataField As GenericArticlesByManufacturer5RecordSeq

        Public Property status() As Integer
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property statusText() As String
            Get
                Return Me.statusTextField
            End Get
            Set
                Me.statusTextField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property data() As GenericArticlesByManufacturer5RecordSeq
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' List form of the variant-5 query; GenericArticlesByManufacturer5SingleRequest is the
    ''' one-value counterpart with the same other fields.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://assemblygroupselection.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class GenericArticlesByManufacturer5Request

        ''' <summary>
        ''' Sent nil while Nothing; a value is sent as is.
        ''' </summary>
        Private resultModeField As System.Nullable(Of Integer)

        ''' <summary>
        ''' A list filter, sent nil while it is Nothing.
        ''' </summary>
        Private brandNoField As LongList

        Private sortModeField As Integer

        Private countryField As String

        Private langField As String

        ''' <summary>
        ''' Nullable here but a plain Long in the variant-4 requests, which is the only field
        ''' difference between this class and GenericArticlesByManufacturer4Request.
        ''' </summary>
        Private assemblyGroupNodeIdField As System.Nullable(Of Long)

        Private linkingTargetIdField As System.Nullable(Of Long)

        ''' <summary>
        ''' Always sent; 0 unless assigned.
        ''' </summary>
        Private providerField As Integer

        Private linkingTargetTypeField As String

        ''' <summary>
        ''' List filter that mirrors brandNo in type and in nil handling.
        ''' </summary>
        Private genericArticleIdField As LongList

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property resultMode() As System.Nullable(Of Integer)
            Get
                Return Me.resultModeField
            End Get
            Set
                Me.resultModeField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property brandNo() As LongList
            Get
                Return Me.brandNoField
            End Get
            Set
                Me.brandNoField = value
            End Set
        End Property

        Public Property sortMode() As Integer
            Get
                Return Me.sortModeField
            End Get
            Set
                Me.sortModeField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property country() As String
            Get
                Return Me.countryField
            End Get
            Set
                Me.countryField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property lang() As String
            Get
                Return Me.langField
            End Get
            Set
                Me.langField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property assemblyGroupNodeId() As System.Nullable(Of Long)
            Get
                Return Me.assemblyGroupNodeIdField
            End Get
            Set
                Me.assemblyGroupNodeIdField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property linkingTargetId() As System.Nullable(Of Long)
            Get
                Return Me.linkingTargetIdField
            End Get
            Set
                Me.linkingTargetIdField = value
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

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property linkingTargetType() As String
            Get
                Return Me.linkingTargetTypeField
            End Get
            Set
                Me.linkingTargetTypeField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property genericArticleId() As LongList
            Get
                Return Me.genericArticleIdField
            End Get
            Set
                Me.genericArticleIdField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Variant-4 query whose brandNo and genericArticleId use StringList instead of LongList, so
    ''' these filters are supplied as strings. As in the other variant-4 requests,
    ''' assemblyGroupNodeId is a non-nullable Long.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://assemblygroupselection.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class GenericArticlesByManufacturer4StringListRequest

        Private resultModeField As System.Nullable(Of Integer)

        ''' <summary>
        ''' StringList, so values placed here are strings, not numbers; the other variant-4 requests
        ''' use LongList or a single Nullable(Of Long) for this member.
        ''' </summary>
        Private brandNoField As StringList

        ''' <summary>
        ''' Always serialized; 0 when unset.
        ''' </summary>
        Private sortModeField As Integer

        Private countryField As String

        Private langField As String

        ''' <summary>
        ''' Plain Long with no IsNullable: always serialized, so a request built without setting it
        ''' sends 0 instead of leaving the node out.
        ''' </summary>
        Private assemblyGroupNodeIdField As Long

        ''' <summary>
        ''' Nullable(Of Long), so it can be left unset, unlike assemblyGroupNodeId in the same
        ''' class.
        ''' </summary>
        Private linkingTargetIdField As System.Nullable(Of Long)

        Private providerField As Integer

        Private linkingTargetTypeField As String

        ''' <summary>
        ''' Same list type as brandNo in this class and sent nil while Nothing.
        ''' </summary>
        Private genericArticleIdField As StringList

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property resultMode() As System.Nullable(Of Integer)
            Get
                Return Me.resultModeField
            End Get
            Set
                Me.resultModeField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property brandNo() As StringList
            Get
                Return Me.brandNoField
            End Get
            Set
                Me.brandNoField = value
            End Set
        End Property

        Public Property sortMode() As Integer
            Get
                Return Me.sortModeField
            End Get
            Set
                Me.sortModeField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property country() As String
            Get
                Return Me.countryField
            End Get
            Set
                Me.countryField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property lang() As String
            Get
                Return Me.langField
            End Get
            Set
                Me.langField = value
            End Set
        End Property

        Public Property assemblyGroupNodeId() As Long
            Get
                Return Me.assemblyGroupNodeIdField
            End Get
            Set
                Me.assemblyGroupNodeIdField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property linkingTargetId() As System.Nullable(Of Long)
            Get
                Return Me.linkingTargetIdField
            End Get
            Set
                Me.linkingTargetIdField = value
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

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property linkingTargetType() As String
            Get
                Return Me.linkingTargetTypeField
            End Get
            Set
                Me.linkingTargetTypeField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property genericArticleId() As StringList
            Get
                Return Me.genericArticleIdField
            End Get
            Set
                Me.genericArticleIdField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' One-value variant-4 query. brandNo and genericArticleId are Nullable(Of Long), while
    ''' assemblyGroupNodeId stays a required Long, as in the list forms of variant 4.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://assemblygroupselection.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class GenericArticlesByManufacturer4SingleRequest

        Private resultModeField As System.Nullable(Of Integer)

        ''' <summary>
        ''' Nothing is sent as nil; a value is sent as that single number.
        ''' </summary>
        Private brandNoField As System.Nullable(Of Long)

        Private sortModeField As Integer

        Private countryField As String

        Private langField As String

        ''' <summary>
        ''' Non-nullable Long that is always sent; 0 if never set.
        ''' </summary>
        Private assemblyGroupNodeIdField As Long

        Private linkingTargetIdField As System.Nullable(Of Long)

        ''' <summary>
        ''' Always sent; 0 when unassigned.
        ''' </summary>
        Private providerField As Integer

        Private linkingTargetTypeField As String

        ''' <summary>
        ''' Optional single id; reading .Value while it is Nothing throws, so check HasValue.
        ''' </summary>
        Private genericArticleIdField As System.Nullable(Of Long)

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property resultMode() As System.Nullable(Of Integer)
            Get
                Return Me.resultModeField
            End Get
            Set
                Me.resultModeField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property brandNo() As System.Nullable(Of Long)
            Get
                Return Me.brandNoField
            End Get
            Set
                Me.brandNoField = value
            End Set
        End Property

        Public Property sortMode() As Integer
            Get
                Return Me.sortModeField
            End Get
            Set
                Me.sortModeField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property country() As String
            Get
                Return Me.countryField
            End Get
            Set
                Me.countryField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property lang() As String
            Get
                Return Me.langField
            End Get
            Set
                Me.langField = value
            End Set
        End Property

        Public Property assemblyGroupNodeId() As Long
            Get
                Return Me.assemblyGroupNodeIdField
            End Get
            Set
                Me.assemblyGroupNodeIdField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property linkingTargetId() As System.Nullable(Of Long)
            Get
                Return Me.linkingTargetIdField
            End Get
            Set
                Me.linkingTargetIdField = value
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

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property linkingTargetType() As String
            Get
                Return Me.linkingTargetTypeField
            End Get
            Set
                Me.linkingTargetTypeField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property genericArticleId() As System.Nullable(Of Long)
            Get
                Return Me.genericArticleIdField
            End Get
            Set
                Me.genericArticleIdField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Variant-4 result row with four members, all marked IsNullable: two strings and two
    ''' Nullable(Of Long) ids, any of which can arrive nil.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://assemblygroupselection.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class GenericArticlesByManufacturer4Record

        ''' <summary>
        ''' A String that is Nothing when the element is nil.
        ''' </summary>
        Private articleNormNameField As String

        ''' <summary>
        ''' Nullable(Of Long); check HasValue before reading .Value.
        ''' </summary>
        Private brandNoField As System.Nullable(Of Long)

        Private brandNameField As String

        ''' <summary>
        ''' GetValueOrDefault returns 0 for a nil id, which cannot be told apart from a real id of
        ''' 0, so check HasValue wherever 0 could be a real value.
        ''' </summary>
        Private genericArticleIdField As System.Nullable(Of Long)

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property articleNormName() As String
            Get
                Return Me.articleNormNameField
            End Get
            Set
                Me.articleNormNameField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property brandNo() As System.Nullable(Of Long)
            Get
                Return Me.brandNoField
            End Get
            Set
                Me.brandNoField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property brandName() As String
            Get
                Return Me.brandNameField
            End Get
            Set
                Me.brandNameField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property genericArticleId() As System.Nullable(Of Long)
            Get
                Return Me.genericArticleIdField
            End Get
            Set
                Me.genericArticleIdField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Empty flag plus array of variant-4 records, with the same independence between the two
    ''' fields as in the other sequence types.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://assemblygroupselection.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class GenericArticlesByManufacturer4RecordSeq

        Private emptyField As Boolean

        ''' <summary>
        ''' Nothing after deserializing a nil element; otherwise its length is the row count.
        ''' </summary>
        Private arrayField() As GenericArticlesByManufacturer4Record

        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set
                Me.emptyField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property array() As GenericArticlesByManufacturer4Record()
            Get
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Variant-4 reply: status, statusText, and data typed as the variant-4 record sequence.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://assemblygroupselection.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class GenericArticlesByManufacturer4Response

        ''' <summary>
        ''' Always serialized; 0 by default.
        ''' </summary>
        Private statusField As Integer

        Private statusTextField As String

        ''' <summary>
        ''' May be Nothing; check it before reading data.array.
        ''' </summary>
        Private dataField As GenericArticlesByManufacturer4RecordSeq

        Public Property status() As Integer
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property statusText() As String
            Get
                Return Me.statusTextField
            End Get
            Set
                Me.statusTextField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property data() As GenericArticlesByManufacturer4RecordSeq
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' List form of the variant-4 query. Its only field difference from the variant-5 list request
    ''' is that assemblyGroupNodeId is a plain Long here.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://assemblygroupselection.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class GenericArticlesByManufacturer4Request

        Private resultModeField As System.Nullable(Of Integer)

        ''' <summary>
        ''' LongList filter, sent nil while it is Nothing.
        ''' </summary>
        Private brandNoField As LongList

        Private sortModeField As Integer

        Private countryField As String

        Private langField As String

        ''' <summary>
        ''' Always serialized because it is a non-nullable Long, so an unset value goes out as 0.
        ''' </summary>
        Private assemblyGroupNodeIdField As Long

        Private linkingTargetIdField As System.Nullable(Of Long)

        ''' <summary>
        ''' Always sent; 0 unless assigned.
        ''' </summary>
        Private providerField As Integer

        Private linkingTargetTypeField As String

        ''' <summary>
        ''' List filter that mirrors brandNo.
        ''' </summary>
        Private genericArticleIdField As LongList

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property resultMode() As System.Nullable(Of Integer)
            Get
                Return Me.resultModeField
            End Get
            Set
                Me.resultModeField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property brandNo() As LongList
            Get
                Return Me.brandNoField
            End Get
            Set
                Me.brandNoField = value
            End Set
        End Property

        Public Property sortMode() As Integer
            Get
                Return Me.sortModeField
            End Get
            Set
                Me.sortModeField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property country() As String
            Get
                Return Me.countryField
            End Get
            Set
                Me.countryField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property lang() As String
            Get
                Return Me.langField
            End Get
            Set
                Me.langField = value
            End Set
        End Property

        Public Property assemblyGroupNodeId() As Long
            Get
                Return Me.assemblyGroupNodeIdField
            End Get
            Set
                Me.assemblyGroupNodeIdField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property linkingTargetId() As System.Nullable(Of Long)
            Get
                Return Me.linkingTargetIdField
            End Get
            Set
                Me.linkingTargetIdField = value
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

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property linkingTargetType() As String
            Get
                Return Me.linkingTargetTypeField
            End Get
            Set
                Me.linkingTargetTypeField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property genericArticleId() As LongList
            Get
                Return Me.genericArticleIdField
            End Get
            Set
                Me.genericArticleIdField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' One fuel-type entry, in the car-selection namespace, pairing a name string with a nullable
    ''' id.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class FuelTypesRecord

        ''' <summary>
        ''' A String that is Nothing when the element arrives nil.
        ''' </summary>
        Private fuelTypeNameField As String

        Private fuelTypeIDField As System.Nullable(Of Long)

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property fuelTypeName() As String
            Get
                Return Me.fuelTypeNameField
            End Get
            Set
                Me.fuelTypeNameField = value
            End Set
        End Property

        ''' <summary>
        ''' The capitalised ID suffix is part of the element name the serializer matches. XML names
        ''' are case-sensitive, so renaming the property to fuelTypeId would stop incoming values
        ''' from being read into it.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property fuelTypeID() As System.Nullable(Of Long)
            Get
                Return Me.fuelTypeIDField
            End Get
            Set
                Me.fuelTypeIDField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Empty flag plus array of fuel-type records. The array can be Nothing regardless of the flag.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class FuelTypesRecordSeq

        Private emptyField As Boolean

        ''' <summary>
        ''' Returned by reference through the array property; its length is the number of fuel types
        ''' in the reply.
        ''' </summary>
        Private arrayField() As FuelTypesRecord

        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set
                Me.emptyField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property array() As FuelTypesRecord()
            Get
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Fuel-type reply: status, statusText, and data typed as the fuel-type record sequence.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class FuelTypesResponse

        ''' <summary>
        ''' Always serialized; 0 by default.
        ''' </summary>
        Private statusField As Integer

        Private statusTextField As String

        ''' <summary>
        ''' May be Nothing; check it before reading data.array.
        ''' </summary>
        Private dataField As FuelTypesRecordSeq

        Public Property status() As Integer
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property statusText() As String
            Get
                Return Me.statusTextField
            End Get
            Set
                Me.statusTextField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property data() As FuelTypesRecordSeq
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' The smallest request in this set: it carries only lang and provider and has no filter
    ''' fields.
    ''' </summary>
    <System.SerializableAttribute(), _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class FuelTypesRequest

        ''' <summary>
        ''' A String; left as Nothing, it is sent as a nil element.
        ''' </summary>
        Private langField As String

        ''' <summary>
        ''' Plain Integer, always sent; a request built without setting it sends 0.
        ''' </summary>
        Private providerField As Integer

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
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
    End Class

End Namespace
