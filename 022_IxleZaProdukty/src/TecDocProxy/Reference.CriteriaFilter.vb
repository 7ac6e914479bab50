' Holds the SOAP-encoded data shapes for an article criteria filter call and a criteria attributes
' call, for use with XmlSerializer. Each class is a set of private backing fields behind plain
' Get/Set property pairs. A request object is filled through its properties and then serialized. A
' response is read back as a status integer, a status text and a data sequence, which wraps an
' empty flag and an array of records carrying nullable article and link ids. The request variants
' differ only in how ids and values are typed: StringList, LongList, a single String, or, for the
' interval requests, two values with two nullable criteria ids and a date flag. No accessor
' validates, trims or converts anything, and Option Strict Off is never relied on, since every
' setter assigns a value of the field's own type.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace TecDocProxy

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class CriteriaFilterArticlesByValuesStringListRequest

        ''' <summary>
        ''' Held as a StringList. Because the matching property has SoapElementAttribute with
        ''' IsNullable true, leaving it Nothing emits an element marked xsi:nil instead of dropping
        ''' it, so Nothing and an empty list reach the service as different payloads.
        ''' </summary>
        Private attributeValuesField As StringList

        ''' <summary>
        ''' Free text with no format check anywhere in this class; an unset value is serialized as a
        ''' nil country element rather than an empty string.
        ''' </summary>
        Private countryField As String

        ''' <summary>
        ''' Like country, carried as given; nothing here defaults it, so a request built with New
        ''' and never assigned a language sends lang as nil.
        ''' </summary>
        Private langField As String

        ''' <summary>
        ''' A plain Long with no SoapElementAttribute and no companion Specified member in this
        ''' class, so it is written on every serialization; a request where only attributeValues was
        ''' set still sends criteriaId 0.
        ''' </summary>
        Private criteriaIdField As Long

        ''' <summary>
        ''' In this variant the article ids travel as a StringList, so numeric ids must be turned
        ''' into text before assignment; CriteriaFilterArticlesByValuesRequest carries the same
        ''' member as a LongList instead.
        ''' </summary>
        Private articleIdsField As StringList

        ''' <summary>
        ''' Integer with the same rule as criteriaId: it cannot be omitted or nil, and an instance
        ''' that never had it assigned sends provider 0.
        ''' </summary>
        Private providerField As Integer

        ''' <summary>
        ''' Nullable string: Nothing is sent as nil, while an empty string is sent as an empty
        ''' element, and the two are not interchangeable on the wire.
        ''' </summary>
        Private linkingTargetTypeField As String

        ''' <summary>
        ''' Second id list, typed like articleIds; the two lists are independent fields, and nothing
        ''' in this class requires them to have the same length or to be set together.
        ''' </summary>
        Private articleLinkIdsField As StringList

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property attributeValues() As StringList
            Get
                ' Returns the stored reference as is, Nothing until the setter has run; a caller
                ' that adds items through this getter changes the list this request will
                ' serialize.
                Return Me.attributeValuesField
            End Get
            Set
                ' Accepts Nothing and any list without a check, so clearing the member is done by
                ' assigning Nothing, which then serializes as nil.
                Me.attributeValuesField = value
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
            End Set
        End Property

        '''<remarks/>
        Public Property criteriaId() As Long
            Get
                Return Me.criteriaIdField
            End Get
            Set
                Me.criteriaIdField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleIds() As StringList
            Get
                Return Me.articleIdsField
            End Get
            Set
                Me.articleIdsField = value
            End Set
        End Property

        '''<remarks/>
        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set
                Me.providerField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property linkingTargetType() As String
            Get
                Return Me.linkingTargetTypeField
            End Get
            Set
                Me.linkingTargetTypeField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleLinkIds() As StringList
            Get
                Return Me.articleLinkIdsField
            End Get
            Set
                Me.articleLinkIdsField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class CriteriaFilterArticlesByValuesSingleRequest

        ''' <summary>
        ''' The single-value counterpart of the StringList request: each member that is a StringList
        ''' there is a plain String here, so one text value is sent in place of a list.
        ''' </summary>
        Private attributeValuesField As String

        ''' <summary>
        ''' Same nil-when-Nothing rule as every string member in these request classes, since the
        ''' property carries IsNullable true.
        ''' </summary>
        Private countryField As String

        Private langField As String

        ''' <summary>
        ''' Non-nullable Long; here too it is sent on every serialization, and its default of 0 goes
        ''' out whenever the caller forgets to assign it.
        ''' </summary>
        Private criteriaIdField As Long

        ''' <summary>
        ''' Article ids as one String, not a list; the element therefore holds a single text node,
        ''' and any joining of several ids into it is left to the caller.
        ''' </summary>
        Private articleIdsField As String

        ''' <summary>
        ''' Integer that is always emitted; the SOAP type of this class differs from the list
        ''' variant, but provider keeps the same default of 0.
        ''' </summary>
        Private providerField As Integer

        Private linkingTargetTypeField As String

        ''' <summary>
        ''' Single string for the link id; it is independent of articleIds, so either or both may be
        ''' Nothing, each producing its own nil element.
        ''' </summary>
        Private articleLinkIdsField As String

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property attributeValues() As String
            Get
                ' Plain read of the backing field; this getter does no formatting, so whatever
                ' string was assigned, including Nothing, is what the serializer sees.
                Return Me.attributeValuesField
            End Get
            Set
                ' No length or content check; an oversized or malformed value passes through
                ' unchanged to the serialized request.
                Me.attributeValuesField = value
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
            End Set
        End Property

        '''<remarks/>
        Public Property criteriaId() As Long
            Get
                Return Me.criteriaIdField
            End Get
            Set
                Me.criteriaIdField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleIds() As String
            Get
                Return Me.articleIdsField
            End Get
            Set
                Me.articleIdsField = value
            End Set
        End Property

        '''<remarks/>
        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set
                Me.providerField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property linkingTargetType() As String
            Get
                Return Me.linkingTargetTypeField
            End Get
            Set
                Me.linkingTargetTypeField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleLinkIds() As String
            Get
                Return Me.articleLinkIdsField
            End Get
            Set
                Me.articleLinkIdsField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class CriteriaFilterArticlesByValuesNumericStringListRequest

        ''' <summary>
        ''' Member set and member types match CriteriaFilterArticlesByValuesStringListRequest
        ''' exactly; only the class name differs, and with it the SOAP type name written for this
        ''' request.
        ''' </summary>
        Private attributeValuesField As StringList

        ''' <summary>
        ''' Country text, nil on the wire when Nothing, following the IsNullable rule on its
        ''' property.
        ''' </summary>
        Private countryField As String

        Private langField As String

        ''' <summary>
        ''' Long criteria id, always serialized; with no assignment the request asks for criterion
        ''' 0.
        ''' </summary>
        Private criteriaIdField As Long

        ''' <summary>
        ''' StringList of article ids even though the class name says numeric, so numeric ids are
        ''' still passed here as strings.
        ''' </summary>
        Private articleIdsField As StringList

        ''' <summary>
        ''' Integer provider, emitted on every serialization with 0 as the unset value.
        ''' </summary>
        Private providerField As Integer

        ''' <summary>
        ''' Link target type text; an empty string and Nothing produce different XML here, so set
        ''' Nothing to send nil.
        ''' </summary>
        Private linkingTargetTypeField As String

        Private articleLinkIdsField As StringList

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property attributeValues() As StringList
            Get
                ' Returns the reference held in the field; nothing is cloned, so the caller and
                ' the request object work on the same list.
                Return Me.attributeValuesField
            End Get
            Set
                Me.attributeValuesField = value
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
            End Set
        End Property

        '''<remarks/>
        Public Property criteriaId() As Long
            Get
                Return Me.criteriaIdField
            End Get
            Set
                Me.criteriaIdField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleIds() As StringList
            Get
                Return Me.articleIdsField
            End Get
            Set
                Me.articleIdsField = value
            End Set
        End Property

        '''<remarks/>
        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set
                Me.providerField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property linkingTargetType() As String
            Get
                Return Me.linkingTargetTypeField
            End Get
            Set
                Me.linkingTargetTypeField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleLinkIds() As StringList
            Get
                Return Me.articleLinkIdsField
            End Get
            Set
                ' Stores the link id list without checks; assigning Nothing after earlier use
                ' resets the member to a nil element for the next serialization.
                Me.articleLinkIdsField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class CriteriaFilterArticlesByValuesNumericSingleRequest

        ''' <summary>
        ''' Single-string mirror of the numeric StringList request: the list-typed members there
        ''' become plain String members here.
        ''' </summary>
        Private attributeValuesField As String

        Private countryField As String

        Private langField As String

        ''' <summary>
        ''' Long, not nullable, so unlike criteriaId in the interval classes it cannot be sent as
        ''' nil; 0 stands in whenever it is unset.
        ''' </summary>
        Private criteriaIdField As Long

        ''' <summary>
        ''' One String for the article ids; a caller holding a Long id must convert it to text
        ''' before assigning.
        ''' </summary>
        Private articleIdsField As String

        ''' <summary>
        ''' Integer provider, written on every serialization with default 0.
        ''' </summary>
        Private providerField As Integer

        Private linkingTargetTypeField As String

        ''' <summary>
        ''' Link ids as one String; leaving it Nothing sends a nil element alongside whatever
        ''' articleIds holds.
        ''' </summary>
        Private articleLinkIdsField As String

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property attributeValues() As String
            Get
                Return Me.attributeValuesField
            End Get
            Set
                Me.attributeValuesField = value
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
            End Set
        End Property

        '''<remarks/>
        Public Property criteriaId() As Long
            Get
                Return Me.criteriaIdField
            End Get
            Set
                Me.criteriaIdField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleIds() As String
            Get
                Return Me.articleIdsField
            End Get
            Set
                Me.articleIdsField = value
            End Set
        End Property

        '''<remarks/>
        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set
                Me.providerField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property linkingTargetType() As String
            Get
                Return Me.linkingTargetTypeField
            End Get
            Set
                Me.linkingTargetTypeField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleLinkIds() As String
            Get
                Return Me.articleLinkIdsField
            End Get
            Set
                ' Plain assignment with no validation; the property can be set in any order
                ' relative to the other members, since none depends on another.
                Me.articleLinkIdsField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class CriteriaFilterArticlesByValuesNumericRecord

        ''' <summary>
        ''' Nullable Long: a nil articleId element in the response becomes a value with HasValue
        ''' False. GetValueOrDefault would then yield 0, which cannot be told apart from a real id
        ''' 0.
        ''' </summary>
        Private articleIdField As Global.System.Nullable(Of Long)

        ''' <summary>
        ''' Link id, nullable on its own; a record can carry an article id with no link id, or the
        ''' reverse, because the two fields are filled independently.
        ''' </summary>
        Private articleLinkIdField As Global.System.Nullable(Of Long)

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleId() As Global.System.Nullable(Of Long)
            Get
                ' Returns the Nullable as stored; reading Value on it when HasValue is False
                ' throws InvalidOperationException, so callers test HasValue first.
                Return Me.articleIdField
            End Get
            Set
                Me.articleIdField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleLinkId() As Global.System.Nullable(Of Long)
            Get
                ' Same access rule as articleId: check HasValue before using Value.
                Return Me.articleLinkIdField
            End Get
            Set
                Me.articleLinkIdField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class CriteriaFilterArticlesByValuesNumericRecordSeq

        ''' <summary>
        ''' Boolean flag that is serialized on every write; a freshly created sequence reports empty
        ''' False even though its array is Nothing.
        ''' </summary>
        Private emptyField As Boolean

        ''' <summary>
        ''' Record array for the numeric filter response; nothing in this class keeps it in step
        ''' with empty, so readers must test the array for Nothing as well as the flag.
        ''' </summary>
        Private arrayField() As CriteriaFilterArticlesByValuesNumericRecord

        '''<remarks/>
        Public Property empty() As Boolean
            Get
                ' Returns the flag as stored, with no link to the array: it is not derived from
                ' array length, so empty True alongside a non-empty array is representable.
                Return Me.emptyField
            End Get
            Set
                Me.emptyField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As CriteriaFilterArticlesByValuesNumericRecord()
            Get
                ' Returns the array reference or Nothing; with three records, indexes run from 0
                ' to 2, and array.Length is only safe after a Nothing check.
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class CriteriaFilterArticlesByValuesNumericResponse

        ''' <summary>
        ''' Integer status, always present after deserialization; when the element is missing from
        ''' the reply it stays at the default 0.
        ''' </summary>
        Private statusField As Integer

        ''' <summary>
        ''' Text accompanying status; it can be Nothing, so string operations on it need a Nothing
        ''' check.
        ''' </summary>
        Private statusTextField As String

        ''' <summary>
        ''' Payload sequence; reaching a record means passing data, then data.array, then the
        ''' element, and each of these may be Nothing.
        ''' </summary>
        Private dataField As CriteriaFilterArticlesByValuesNumericRecordSeq

        '''<remarks/>
        Public Property status() As Integer
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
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
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property data() As CriteriaFilterArticlesByValuesNumericRecordSeq
            Get
                ' Returns the sequence as deserialized; when it is Nothing, no records exist,
                ' whatever status says.
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class CriteriaFilterArticlesByValuesNumericRequest

        ''' <summary>
        ''' In this request the values are still a StringList while the id lists are LongList, so
        ''' only the ids change type compared with the StringList variant.
        ''' </summary>
        Private attributeValuesField As StringList

        Private countryField As String

        Private langField As String

        ''' <summary>
        ''' Long criteria id, always written, with 0 as the unset value.
        ''' </summary>
        Private criteriaIdField As Long

        ''' <summary>
        ''' LongList of article ids: numbers are sent as typed longs rather than text, which is the
        ''' one difference from CriteriaFilterArticlesByValuesNumericStringListRequest apart from
        ''' articleLinkIds.
        ''' </summary>
        Private articleIdsField As LongList

        Private providerField As Integer

        Private linkingTargetTypeField As String

        ''' <summary>
        ''' Link ids as a LongList; like articleIds, Nothing yields a nil element rather than an
        ''' omitted one.
        ''' </summary>
        Private articleLinkIdsField As LongList

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property attributeValues() As StringList
            Get
                Return Me.attributeValuesField
            End Get
            Set
                Me.attributeValuesField = value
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
            End Set
        End Property

        '''<remarks/>
        Public Property criteriaId() As Long
            Get
                Return Me.criteriaIdField
            End Get
            Set
                Me.criteriaIdField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleIds() As LongList
            Get
                ' Returns the LongList reference itself, so items added through this getter become
                ' part of the request.
                Return Me.articleIdsField
            End Get
            Set
                Me.articleIdsField = value
            End Set
        End Property

        '''<remarks/>
        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set
                Me.providerField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property linkingTargetType() As String
            Get
                Return Me.linkingTargetTypeField
            End Get
            Set
                Me.linkingTargetTypeField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleLinkIds() As LongList
            Get
                Return Me.articleLinkIdsField
            End Get
            Set
                ' Stores the list reference directly; reusing one list instance across several
                ' requests makes them share their contents.
                Me.articleLinkIdsField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class CriteriaFilterArticlesByValuesIntervalStringListRequest

        ''' <summary>
        ''' First of two values in an interval request; value1 and value2 are separate nullable
        ''' strings, and this class never checks their order or that both are set.
        ''' </summary>
        Private value1Field As String

        ''' <summary>
        ''' Country text, nil when Nothing.
        ''' </summary>
        Private countryField As String

        Private langField As String

        ''' <summary>
        ''' Unlike the non-interval requests, the criteria id here is Nullable(Of Long), so it can
        ''' be sent as nil instead of being forced to 0.
        ''' </summary>
        Private criteriaIdField As Global.System.Nullable(Of Long)

        ''' <summary>
        ''' Second interval value; it is paired with value1 only by the caller, since the two are
        ''' plain independent fields.
        ''' </summary>
        Private value2Field As String

        ''' <summary>
        ''' Optional second criteria id, also nullable; a request can carry value2 without
        ''' criteriaId2, as nothing in this class links them.
        ''' </summary>
        Private criteriaId2Field As Global.System.Nullable(Of Long)

        ''' <summary>
        ''' Article ids as a StringList, matching the StringList naming of this interval variant.
        ''' </summary>
        Private articleIdsField As StringList

        ''' <summary>
        ''' Integer provider, written on every serialization with default 0, unlike the nullable
        ''' criteria ids beside it.
        ''' </summary>
        Private providerField As Integer

        Private linkingTargetTypeField As String

        Private articleLinkIdsField As StringList

        ''' <summary>
        ''' Boolean written on every serialization; it defaults to False, so a request that should
        ''' set it needs an explicit assignment.
        ''' </summary>
        Private flagDateField As Boolean

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property value1() As String
            Get
                Return Me.value1Field
            End Get
            Set
                Me.value1Field = value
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
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property criteriaId() As Global.System.Nullable(Of Long)
            Get
                ' Returns the Nullable criteria id; when it is unset, HasValue is False and the
                ' serialized element is nil.
                Return Me.criteriaIdField
            End Get
            Set
                Me.criteriaIdField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property value2() As String
            Get
                Return Me.value2Field
            End Get
            Set
                Me.value2Field = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property criteriaId2() As Global.System.Nullable(Of Long)
            Get
                Return Me.criteriaId2Field
            End Get
            Set
                Me.criteriaId2Field = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleIds() As StringList
            Get
                Return Me.articleIdsField
            End Get
            Set
                Me.articleIdsField = value
            End Set
        End Property

        '''<remarks/>
        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set
                Me.providerField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property linkingTargetType() As String
            Get
                Return Me.linkingTargetTypeField
            End Get
            Set
                Me.linkingTargetTypeField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleLinkIds() As StringList
            Get
                Return Me.articleLinkIdsField
            End Get
            Set
                Me.articleLinkIdsField = value
            End Set
        End Property

        '''<remarks/>
        Public Property flagDate() As Boolean
            Get
                ' Reads the flag as stored; the class applies no meaning to it, so value1 and
                ' value2 go out as the same strings whether it is True or False.
                Return Me.flagDateField
            End Get
            Set
                Me.flagDateField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class CriteriaFilterArticlesByValuesIntervalSingleRequest

        ''' <summary>
        ''' Single-string interval variant: value1, value2 and both criteria ids match the
        ''' StringList interval request, while the id members become single strings.
        ''' </summary>
        Private value1Field As String

        Private countryField As String

        Private langField As String

        ''' <summary>
        ''' Nullable Long criteria id, sent as nil when it has no value, as in the other interval
        ''' requests.
        ''' </summary>
        Private criteriaIdField As Global.System.Nullable(Of Long)

        ''' <summary>
        ''' Second bound as text; no comparison with value1 is made, so a reversed pair is sent
        ''' unchanged.
        ''' </summary>
        Private value2Field As String

        Private criteriaId2Field As Global.System.Nullable(Of Long)

        ''' <summary>
        ''' Article ids as one String instead of a StringList.
        ''' </summary>
        Private articleIdsField As String

        Private providerField As Integer

        Private linkingTargetTypeField As String

        ''' <summary>
        ''' Link ids as one String; nil when Nothing, independent of articleIds.
        ''' </summary>
        Private articleLinkIdsField As String

        ''' <summary>
        ''' Date flag, non-nullable, default False, written on every serialization.
        ''' </summary>
        Private flagDateField As Boolean

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property value1() As String
            Get
                Return Me.value1Field
            End Get
            Set
                Me.value1Field = value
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
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property criteriaId() As Global.System.Nullable(Of Long)
            Get
                Return Me.criteriaIdField
            End Get
            Set
                Me.criteriaIdField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property value2() As String
            Get
                Return Me.value2Field
            End Get
            Set
                Me.value2Field = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property criteriaId2() As Global.System.Nullable(Of Long)
            Get
                Return Me.criteriaId2Field
            End Get
            Set
                Me.criteriaId2Field = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleIds() As String
            Get
                Return Me.articleIdsField
            End Get
            Set
                Me.articleIdsField = value
            End Set
        End Property

        '''<remarks/>
        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set
                Me.providerField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property linkingTargetType() As String
            Get
                Return Me.linkingTargetTypeField
            End Get
            Set
                Me.linkingTargetTypeField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleLinkIds() As String
            Get
                Return Me.articleLinkIdsField
            End Get
            Set
                Me.articleLinkIdsField = value
            End Set
        End Property

        '''<remarks/>
        Public Property flagDate() As Boolean
            Get
                ' Returns the flag field directly.
                Return Me.flagDateField
            End Get
            Set
                Me.flagDateField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class CriteriaFilterArticlesByValuesIntervalRecord

        ''' <summary>
        ''' Nullable article id in an interval result record; a nil element leaves HasValue False.
        ''' </summary>
        Private articleIdField As Global.System.Nullable(Of Long)

        ''' <summary>
        ''' Nullable link id, filled independently of articleId in the same record.
        ''' </summary>
        Private articleLinkIdField As Global.System.Nullable(Of Long)

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleId() As Global.System.Nullable(Of Long)
            Get
                Return Me.articleIdField
            End Get
            Set
                Me.articleIdField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleLinkId() As Global.System.Nullable(Of Long)
            Get
                ' Returns the link id as deserialized; test HasValue before Value to avoid
                ' InvalidOperationException.
                Return Me.articleLinkIdField
            End Get
            Set
                Me.articleLinkIdField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class CriteriaFilterArticlesByValuesIntervalRecordSeq

        ''' <summary>
        ''' Empty flag of the interval result sequence, serialized on every write and defaulting to
        ''' False.
        ''' </summary>
        Private emptyField As Boolean

        ''' <summary>
        ''' Record array for interval results; it can be Nothing whatever value empty holds, since
        ''' the two fields are set separately.
        ''' </summary>
        Private arrayField() As CriteriaFilterArticlesByValuesIntervalRecord

        '''<remarks/>
        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set
                Me.emptyField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As CriteriaFilterArticlesByValuesIntervalRecord()
            Get
                ' Returns the array or Nothing; loops should check for Nothing before using
                ' Length, e.g. a reply with two records gives indexes 0 and 1.
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class CriteriaFilterArticlesByValuesIntervalResponse

        ''' <summary>
        ''' Status integer of the interval response; a missing element leaves it at 0.
        ''' </summary>
        Private statusField As Integer

        Private statusTextField As String

        ''' <summary>
        ''' Result sequence for the interval call, typed separately from the numeric and plain
        ''' sequences even though all three share the same shape.
        ''' </summary>
        Private dataField As CriteriaFilterArticlesByValuesIntervalRecordSeq

        '''<remarks/>
        Public Property status() As Integer
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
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
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property data() As CriteriaFilterArticlesByValuesIntervalRecordSeq
            Get
                ' Returns the sequence reference; Nothing means no records could be read.
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class CriteriaFilterArticlesByValuesIntervalRequest

        ''' <summary>
        ''' LongList interval variant: value1 and value2 remain strings, while the id lists switch
        ''' to LongList.
        ''' </summary>
        Private value1Field As String

        Private countryField As String

        Private langField As String

        ''' <summary>
        ''' Nullable first criteria id, nil when unset, unlike the Long criteriaId of the
        ''' non-interval requests.
        ''' </summary>
        Private criteriaIdField As Global.System.Nullable(Of Long)

        Private value2Field As String

        ''' <summary>
        ''' Nullable second criteria id; it is serialized independently of value2.
        ''' </summary>
        Private criteriaId2Field As Global.System.Nullable(Of Long)

        ''' <summary>
        ''' Article ids as a LongList, so ids stay numeric on the wire.
        ''' </summary>
        Private articleIdsField As LongList

        Private providerField As Integer

        Private linkingTargetTypeField As String

        ''' <summary>
        ''' Link ids as a LongList; a Nothing value yields a nil element.
        ''' </summary>
        Private articleLinkIdsField As LongList

        ''' <summary>
        ''' Date flag, always emitted, with False as the default.
        ''' </summary>
        Private flagDateField As Boolean

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property value1() As String
            Get
                Return Me.value1Field
            End Get
            Set
                Me.value1Field = value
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
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property criteriaId() As Global.System.Nullable(Of Long)
            Get
                Return Me.criteriaIdField
            End Get
            Set
                Me.criteriaIdField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property value2() As String
            Get
                Return Me.value2Field
            End Get
            Set
                Me.value2Field = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property criteriaId2() As Global.System.Nullable(Of Long)
            Get
                Return Me.criteriaId2Field
            End Get
            Set
                Me.criteriaId2Field = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleIds() As LongList
            Get
                Return Me.articleIdsField
            End Get
            Set
                Me.articleIdsField = value
            End Set
        End Property

        '''<remarks/>
        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set
                Me.providerField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property linkingTargetType() As String
            Get
                Return Me.linkingTargetTypeField
            End Get
            Set
                Me.linkingTargetTypeField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleLinkIds() As LongList
            Get
                Return Me.articleLinkIdsField
            End Get
            Set
                Me.articleLinkIdsField = value
            End Set
        End Property

        '''<remarks/>
        Public Property flagDate() As Boolean
            Get
                ' Plain read of the flag, with no effect on the other members.
                Return Me.flagDateField
            End Get
            Set
                Me.flagDateField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class CriteriaFilterArticlesByValuesRecord

        ''' <summary>
        ''' Nullable article id in a plain filter result record; HasValue is False when the reply
        ''' sent nil.
        ''' </summary>
        Private articleIdField As Global.System.Nullable(Of Long)

        Private articleLinkIdField As Global.System.Nullable(Of Long)

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleId() As Global.System.Nullable(Of Long)
            Get
                Return Me.articleIdField
            End Get
            Set
                Me.articleIdField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleLinkId() As Global.System.Nullable(Of Long)
            Get
                ' Returns the link id unchanged; a record may hold this without an article id, or
                ' the reverse.
                Return Me.articleLinkIdField
            End Get
            Set
                Me.articleLinkIdField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class CriteriaFilterArticlesByValuesRecordSeq

        ''' <summary>
        ''' Empty flag of the plain filter result, independent of the array beside it.
        ''' </summary>
        Private emptyField As Boolean

        ''' <summary>
        ''' Record array that may be Nothing; check it before indexing, as empty alone does not
        ''' guarantee its state.
        ''' </summary>
        Private arrayField() As CriteriaFilterArticlesByValuesRecord

        '''<remarks/>
        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set
                Me.emptyField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As CriteriaFilterArticlesByValuesRecord()
            Get
                ' Returns the array reference as deserialized, with no copy and no null
                ' substitution.
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class CriteriaFilterArticlesByValuesResponse

        ''' <summary>
        ''' Status integer of the plain filter response, 0 when the element is absent.
        ''' </summary>
        Private statusField As Integer

        ''' <summary>
        ''' Status text, which may be Nothing; guard it before calling string methods.
        ''' </summary>
        Private statusTextField As String

        Private dataField As CriteriaFilterArticlesByValuesRecordSeq

        '''<remarks/>
        Public Property status() As Integer
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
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
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property data() As CriteriaFilterArticlesByValuesRecordSeq
            Get
                ' Returns the result sequence, which may be Nothing; reach records through data,
                ' then array, checking each step.
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class CriteriaFilterArticlesByValuesRequest

        ''' <summary>
        ''' Plain filter request: values as a StringList and ids as LongList, the same member types
        ''' as CriteriaFilterArticlesByValuesNumericRequest under a different SOAP type name.
        ''' </summary>
        Private attributeValuesField As StringList

        Private countryField As String

        Private langField As String

        ''' <summary>
        ''' Non-nullable Long criteria id; with no assignment it goes out as 0.
        ''' </summary>
        Private criteriaIdField As Long

        ''' <summary>
        ''' LongList article ids; Nothing is sent as nil.
        ''' </summary>
        Private articleIdsField As LongList

        Private providerField As Integer

        Private linkingTargetTypeField As String

        Private articleLinkIdsField As LongList

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property attributeValues() As StringList
            Get
                Return Me.attributeValuesField
            End Get
            Set
                Me.attributeValuesField = value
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
            End Set
        End Property

        '''<remarks/>
        Public Property criteriaId() As Long
            Get
                Return Me.criteriaIdField
            End Get
            Set
                Me.criteriaIdField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleIds() As LongList
            Get
                Return Me.articleIdsField
            End Get
            Set
                Me.articleIdsField = value
            End Set
        End Property

        '''<remarks/>
        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set
                Me.providerField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property linkingTargetType() As String
            Get
                Return Me.linkingTargetTypeField
            End Get
            Set
                Me.linkingTargetTypeField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleLinkIds() As LongList
            Get
                Return Me.articleLinkIdsField
            End Get
            Set
                ' Stores the link id list without checks; it is independent of articleIds.
                Me.articleLinkIdsField = value
            End Set
        End Property
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class CriteriaAttributesByCriteriaArticlesStringListRequest

        ''' <summary>
        ''' Attributes request, which unlike the filter requests has no attributeValues and no
        ''' linkingTargetType; country is still sent as nil when Nothing.
        ''' </summary>
        Private countryField As String

        Private langField As String

        ''' <summary>
        ''' Long criteria id, always serialized with default 0.
        ''' </summary>
        Private criteriaIdField As Long

        ''' <summary>
        ''' Article ids as a StringList, so numeric ids are passed as text.
        ''' </summary>
        Private articleIdsField As StringList

        ''' <summary>
        ''' Integer provider, emitted on every serialization with 0 as the unset value.
        ''' </summary>
        Private providerField As Integer

        ''' <summary>
        ''' Link ids as a StringList, independent of articleIds; nil when Nothing.
        ''' </summary>
        Private articleLinkIdsField As StringList

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property country() As String
            Get
                Return Me.countryField
            End Get
            Set
                Me.countryField = value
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
            End Set
        End Property

        '''<remarks/>
        Public Property criteriaId() As Long
            Get
                Return Me.criteriaIdField
            End Get
            Set
                Me.criteriaIdField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleIds() As StringList
            Get
                Return Me.articleIdsField
            End Get
            Set
                Me.articleIdsField = value
            End Set
        End Property

        '''<remarks/>
        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set
                Me.providerField = value
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleLinkIds() As StringList
            Get
                Return Me.articleLinkIdsField
            End Get
            Set
                ' Plain assignment of the list reference; setting Nothing clears the member to a
                ' nil element for the next serialization.
                Me.articleLinkIdsField = value
            End Set
        End Property
    End Class

End Namespace
