' Defines plain data classes that carry SOAP-encoded requests and replies for several lookups:
' criteria attributes of articles, criteria, countries, country groups, construction types,
' article document coordinates and assembly-group child nodes. Each lookup has the same shape: a
' Request class holds the query parameters, and a Response class wraps an integer status, a status
' text and a RecordSeq, which pairs an empty flag with an array of Record objects. The classes
' hold no logic, and every property only reads or writes its private backing field, so the XML
' serializer fills and reads them through those public properties. The SOAP attributes set the XML
' namespace of each type and decide whether a Nothing value is written as an element marked nil.
' Option Strict Off allows implicit narrowing conversions and late binding in this file, although
' every shown assignment already matches its field's type.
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
    ''' Query for the criteria attributes of articles in which the article and link identifiers
    ''' travel as single String values. CriteriaAttributesByCriteriaArticlesRequest further down
    ''' carries the same members but types those two as LongList. The attribute stack allows runtime
    ''' serialization, makes the debugger step over the accessors, and puts the type in the articles
    ''' SOAP namespace, which qualifies its encoded XML type name.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute(Namespace:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class CriteriaAttributesByCriteriaArticlesSingleRequest
        
        ''' <summary>
        ''' Starts as Nothing. Because the country property is marked IsNullable:=true, a Nothing
        ''' value is serialized as an element flagged nil instead of being left out of the message.
        ''' </summary>
        Private countryField As String
        
        ''' <summary>
        ''' Language value passed through exactly as set. No default is supplied here, so an unset
        ''' request sends a nil lang element.
        ''' </summary>
        Private langField As String
        
        ''' <summary>
        ''' Plain Long with no nullable wrapper, so it can never be Nothing. A request built without
        ''' setting criteriaId sends 0.
        ''' </summary>
        Private criteriaIdField As Long
        
        ''' <summary>
        ''' Holds every article identifier in one String. Nothing in this class parses, splits or
        ''' validates the text, so it is sent exactly as the caller wrote it.
        ''' </summary>
        Private articleIdsField As String
        
        ''' <summary>
        ''' Integer that is always part of the message. Left unset, it goes out as 0, because value
        ''' types cannot be nil here.
        ''' </summary>
        Private providerField As Integer
        
        ''' <summary>
        ''' Same handling as articleIdsField: a single String that is sent unchanged, or sent as nil
        ''' when it is Nothing.
        ''' </summary>
        Private articleLinkIdsField As String
        
        ''' <summary>
        ''' The setter stores the value with no trimming, case change or format check. Any required
        ''' format for the country value must be enforced by the caller.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property country() As String
            Get
                Return Me.countryField
            End Get
            Set
                Me.countryField = value
            End Set
        End Property
        
        ''' <summary>
        ''' IsNullable:=true on this property is what makes a Nothing lang go out as a nil element
        ''' instead of being dropped.
        ''' </summary>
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
        ''' No SoapElement attribute is needed here, because a Long always has a value to write. The
        ''' serializer uses its default element handling for this property.
        ''' </summary>
        Public Property criteriaId() As Long
            Get
                Return Me.criteriaIdField
            End Get
            Set
                Me.criteriaIdField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Exposes the raw identifier string. Setting it to an empty string sends an empty element,
        ''' and setting it to Nothing sends a nil element, so the two cases reach the service
        ''' differently.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleIds() As String
            Get
                Return Me.articleIdsField
            End Get
            Set
                Me.articleIdsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The getter returns 0 until a caller assigns a value. No range check is made on the
        ''' setter.
        ''' </summary>
        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set
                Me.providerField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Works like articleIds: the stored reference is returned as is, and no copy or conversion
        ''' takes place.
        ''' </summary>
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
    
    ''' <summary>
    ''' One row of the criteria-attribute reply: an attribute value paired with the criterion it
    ''' belongs to. Both members accept nil, so a row can arrive with either part missing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute(Namespace:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class CriteriaAttributesByCriteriaArticlesRecord
        
        ''' <summary>
        ''' Attribute value kept as text. Any numeric or unit interpretation is left to the code
        ''' that reads it.
        ''' </summary>
        Private attributeValueField As String
        
        ''' <summary>
        ''' Nullable so that a nil criteriaId in the reply becomes an instance with HasValue False
        ''' instead of 0. Reading .Value while HasValue is False throws InvalidOperationException,
        ''' so check HasValue first.
        ''' </summary>
        Private criteriaIdField As System.Nullable(Of Long)
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property attributeValue() As String
            Get
                Return Me.attributeValueField
            End Get
            Set
                Me.attributeValueField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Returns the Nullable as stored. Comparing it with = in Visual Basic yields Nothing when
        ''' either side has no value, and an If treats that result as False.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property criteriaId() As System.Nullable(Of Long)
            Get
                Return Me.criteriaIdField
            End Get
            Set
                Me.criteriaIdField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' List wrapper for criteria-attribute rows: an empty flag beside the array. The two are
    ''' separate fields that nothing here keeps in step, so readers should check array for Nothing
    ''' or zero length whatever empty says.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute(Namespace:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class CriteriaAttributesByCriteriaArticlesRecordSeq
        
        ''' <summary>
        ''' Defaults to False. Deserialization sets it only from the reply's own value, with no link
        ''' to the array's length.
        ''' </summary>
        Private emptyField As Boolean
        
        ''' <summary>
        ''' Array reference with no element count stored separately. Length comes from the array
        ''' itself once it is known not to be Nothing.
        ''' </summary>
        Private arrayField() As CriteriaAttributesByCriteriaArticlesRecord
        
        ''' <summary>
        ''' Always serialized, because a Boolean cannot be nil. The getter reports only what the
        ''' reply said and does not inspect the array.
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
        ''' The getter hands back the stored array itself and not a copy, so changing an element
        ''' through it changes this object's contents.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As CriteriaAttributesByCriteriaArticlesRecord()
            Get
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Reply envelope for the criteria-attribute lookup. status and statusText report the outcome,
    ''' and data holds the rows. The class attaches no meaning to any status value, so callers must
    ''' interpret the codes themselves.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute(Namespace:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class CriteriaAttributesByCriteriaArticlesResponse
        
        ''' <summary>
        ''' Integer that starts at 0. If a reply carries no status element, the field keeps that 0.
        ''' </summary>
        Private statusField As Integer
        
        ''' <summary>
        ''' Free-form text next to status. It may be Nothing when the reply marks it nil.
        ''' </summary>
        Private statusTextField As String
        
        ''' <summary>
        ''' Reference to the list wrapper. It stays Nothing unless the reply supplies data.
        ''' </summary>
        Private dataField As CriteriaAttributesByCriteriaArticlesRecordSeq
        
        ''' <summary>
        ''' Unlike statusText and data, this property has no nullable marker, so it always holds a
        ''' number even when the reply omits it.
        ''' </summary>
        Public Property status() As Integer
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Returned unchanged. Show or log it with a Nothing check, because a nil reply element
        ''' leaves it Nothing.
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
        ''' Can be Nothing. Reaching data.array without checking data first throws a
        ''' NullReferenceException on replies that carry no data.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property data() As CriteriaAttributesByCriteriaArticlesRecordSeq
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Same query as CriteriaAttributesByCriteriaArticlesSingleRequest, with the same order of
    ''' members. Here the identifier members hold LongList objects instead of strings, so the two
    ''' request types cannot be swapped without converting those members.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute(Namespace:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class CriteriaAttributesByCriteriaArticlesRequest
        
        ''' <summary>
        ''' Country text sent unchanged. A Nothing value is written as a nil element because of the
        ''' property's IsNullable marker.
        ''' </summary>
        Private countryField As String
        
        ''' <summary>
        ''' Language text held exactly as set, with no default.
        ''' </summary>
        Private langField As String
        
        ''' <summary>
        ''' Value type, so it always serializes; an unset request sends 0.
        ''' </summary>
        Private criteriaIdField As Long
        
        ''' <summary>
        ''' Holds a LongList reference. Nothing is sent as a nil element, and a non-Nothing list is
        ''' serialized by the rules of the LongList type.
        ''' </summary>
        Private articleIdsField As LongList
        
        ''' <summary>
        ''' Always sent; defaults to 0 when not assigned.
        ''' </summary>
        Private providerField As Integer
        
        ''' <summary>
        ''' Same handling as articleIdsField: a LongList reference, or nil when Nothing.
        ''' </summary>
        Private articleLinkIdsField As LongList
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property country() As String
            Get
                Return Me.countryField
            End Get
            Set
                Me.countryField = value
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
        ''' The getter returns the stored Long directly. No check stops negative or zero
        ''' identifiers.
        ''' </summary>
        Public Property criteriaId() As Long
            Get
                Return Me.criteriaIdField
            End Get
            Set
                Me.criteriaIdField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Returns the same LongList instance that was set, so later changes to that list are still
        ''' seen when the request is serialized.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleIds() As LongList
            Get
                Return Me.articleIdsField
            End Get
            Set
                Me.articleIdsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Plain Integer property with no validation. The serializer writes whatever value is
        ''' current at send time.
        ''' </summary>
        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set
                Me.providerField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same shared-reference behavior as articleIds: the list is neither cloned nor frozen.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleLinkIds() As LongList
            Get
                Return Me.articleLinkIdsField
            End Get
            Set
                Me.articleLinkIdsField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Describes one criterion returned by the criteria lookup. Every member is either a String or
    ''' a Nullable value, so each field of a row can come back nil on its own.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute(Namespace:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class Criteria2Record
        
        ''' <summary>
        ''' Type value held as raw text. No enumeration or mapping is applied here.
        ''' </summary>
        Private criteriaTypeField As String
        
        ''' <summary>
        ''' Unit value held as text. It may be Nothing for criteria that the reply sends without
        ''' one.
        ''' </summary>
        Private criteriaUnitField As String
        
        ''' <summary>
        ''' Three states: True, False and no value. In Visual Basic an If on a Nullable(Of Boolean)
        ''' that has no value takes the False branch, so check HasValue where "unknown" must differ
        ''' from False.
        ''' </summary>
        Private isIntervalField As System.Nullable(Of Boolean)
        
        ''' <summary>
        ''' Nullable Long; a nil element gives HasValue False instead of 0.
        ''' </summary>
        Private criteriaIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Another nullable Long, held separately from criteriaId. Nothing here relates the two
        ''' values or follows one to the other.
        ''' </summary>
        Private successorIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Short form of the name, as text. It may be Nothing independently of criteriaName.
        ''' </summary>
        Private criteriaShortNameField As String
        
        ''' <summary>
        ''' Full name text, stored exactly as received.
        ''' </summary>
        Private criteriaNameField As String
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property criteriaType() As String
            Get
                Return Me.criteriaTypeField
            End Get
            Set
                Me.criteriaTypeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property criteriaUnit() As String
            Get
                Return Me.criteriaUnitField
            End Get
            Set
                Me.criteriaUnitField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Returns the Nullable unchanged. Calling GetValueOrDefault gives False when the reply
        ''' left it nil.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property isInterval() As System.Nullable(Of Boolean)
            Get
                Return Me.isIntervalField
            End Get
            Set
                Me.isIntervalField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property criteriaId() As System.Nullable(Of Long)
            Get
                Return Me.criteriaIdField
            End Get
            Set
                Me.criteriaIdField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Returned as stored. Check HasValue before reading .Value, as with the other nullable
        ''' identifiers.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property successorId() As System.Nullable(Of Long)
            Get
                Return Me.successorIdField
            End Get
            Set
                Me.successorIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property criteriaShortName() As String
            Get
                Return Me.criteriaShortNameField
            End Get
            Set
                Me.criteriaShortNameField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property criteriaName() As String
            Get
                Return Me.criteriaNameField
            End Get
            Set
                Me.criteriaNameField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' List wrapper for Criteria2Record rows. As with the other RecordSeq types, empty and array
    ''' are independent fields.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute(Namespace:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class Criteria2RecordSeq
        
        ''' <summary>
        ''' Boolean flag that defaults to False and always serializes.
        ''' </summary>
        Private emptyField As Boolean
        
        ''' <summary>
        ''' Array of rows. It can be Nothing or zero-length depending on the reply.
        ''' </summary>
        Private arrayField() As Criteria2Record
        
        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set
                Me.emptyField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Gives direct access to the stored array, so sorting it in place reorders this object's
        ''' rows.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As Criteria2Record()
            Get
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Reply envelope for the criteria list: status, statusText and a Criteria2RecordSeq.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute(Namespace:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class Criteria2Response
        
        ''' <summary>
        ''' Starts at 0 and is overwritten only by a status element in the reply.
        ''' </summary>
        Private statusField As Integer
        
        Private statusTextField As String
        
        ''' <summary>
        ''' Nothing until the reply provides a data element.
        ''' </summary>
        Private dataField As Criteria2RecordSeq
        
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
        ''' Check for Nothing before reading array, because a reply without data leaves this unset.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property data() As Criteria2RecordSeq
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Criteria query with only language and provider. It has no country member, unlike the
    ''' criteria-attribute requests above.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute(Namespace:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class CriteriaRequest
        
        ''' <summary>
        ''' Language text, written as nil when Nothing.
        ''' </summary>
        Private langField As String
        
        ''' <summary>
        ''' Provider number that always serializes; 0 when unset.
        ''' </summary>
        Private providerField As Integer
        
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
    End Class
    
    ''' <summary>
    ''' Country-group row in the options SOAP namespace. That namespace differs from the articles
    ''' namespace above, so the encoded XML type names differ even where member shapes match.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute(Namespace:="http://options.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class CountryGroupsRecord
        
        ''' <summary>
        ''' Display name as text. It may be nil in the reply.
        ''' </summary>
        Private countryNameField As String
        
        ''' <summary>
        ''' Code held as a String, so its text is kept exactly as received, including any leading
        ''' zeros or letters.
        ''' </summary>
        Private tecdocCodeField As String
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property countryName() As String
            Get
                Return Me.countryNameField
            End Get
            Set
                Me.countryNameField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property tecdocCode() As String
            Get
                Return Me.tecdocCodeField
            End Get
            Set
                Me.tecdocCodeField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Wrapper for country-group rows. Its empty flag and array are separate fields.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute(Namespace:="http://options.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class CountryGroupsRecordSeq
        
        Private emptyField As Boolean
        
        ''' <summary>
        ''' Array reference for the rows. It stays Nothing when the reply marks it nil.
        ''' </summary>
        Private arrayField() As CountryGroupsRecord
        
        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set
                Me.emptyField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As CountryGroupsRecord()
            Get
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Reply envelope for country groups: status, statusText and a CountryGroupsRecordSeq.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute(Namespace:="http://options.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class CountryGroupsResponse
        
        Private statusField As Integer
        
        Private statusTextField As String
        
        ''' <summary>
        ''' Nothing until deserialization assigns it.
        ''' </summary>
        Private dataField As CountryGroupsRecordSeq
        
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
        Public Property data() As CountryGroupsRecordSeq
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Country-group query whose two members match CountriesRequest and ConstructionTypesRequest.
    ''' It is still a distinct type in its own namespace, so instances cannot stand in for one
    ''' another.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute(Namespace:="http://options.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class CountryGroupsRequest
        
        ''' <summary>
        ''' Language text, written as nil when Nothing.
        ''' </summary>
        Private langField As String
        
        ''' <summary>
        ''' Always serialized; 0 when unset.
        ''' </summary>
        Private providerField As Integer
        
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
    End Class
    
    ''' <summary>
    ''' Country row: a name and a code, both strings that may arrive nil.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute(Namespace:="http://options.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class CountriesRecord
        
        Private countryNameField As String
        
        ''' <summary>
        ''' Code kept as a String, so any comparison against it is a text comparison, subject to the
        ''' case and culture rules the caller chooses.
        ''' </summary>
        Private countryCodeField As String
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property countryName() As String
            Get
                Return Me.countryNameField
            End Get
            Set
                Me.countryNameField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property countryCode() As String
            Get
                Return Me.countryCodeField
            End Get
            Set
                Me.countryCodeField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Wrapper for country rows. Check array for Nothing before iterating, whatever empty holds.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute(Namespace:="http://options.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class CountriesRecordSeq
        
        Private emptyField As Boolean
        
        ''' <summary>
        ''' Array of country rows, returned without copying by the array property.
        ''' </summary>
        Private arrayField() As CountriesRecord
        
        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set
                Me.emptyField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As CountriesRecord()
            Get
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Reply envelope for the country list, in the options namespace.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute(Namespace:="http://options.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class CountriesResponse
        
        ''' <summary>
        ''' Integer status that starts at 0.
        ''' </summary>
        Private statusField As Integer
        
        Private statusTextField As String
        
        ''' <summary>
        ''' Holds the country list wrapper. It may be Nothing.
        ''' </summary>
        Private dataField As CountriesRecordSeq
        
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
        Public Property data() As CountriesRecordSeq
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Country-list query with language and provider only.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute(Namespace:="http://options.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class CountriesRequest
        
        ''' <summary>
        ''' Language text passed through unchanged.
        ''' </summary>
        Private langField As String
        
        ''' <summary>
        ''' Integer sent on every request; 0 if never set.
        ''' </summary>
        Private providerField As Integer
        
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
    End Class
    
    ''' <summary>
    ''' Reply envelope for document coordinates in the articles namespace. Its data member holds a
    ''' CoordinatesByArticleDocumentRecordSeq, which is built like the other wrappers.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute(Namespace:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class CoordinatesByArticleDocumentResponse
        
        ''' <summary>
        ''' Status integer that starts at 0.
        ''' </summary>
        Private statusField As Integer
        
        Private statusTextField As String
        
        ''' <summary>
        ''' Reference that stays Nothing when the reply supplies no data element.
        ''' </summary>
        Private dataField As CoordinatesByArticleDocumentRecordSeq
        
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
        Public Property data() As CoordinatesByArticleDocumentRecordSeq
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Coordinates query made only of value types, so neither member can be nil. An unset request
    ''' sends 0 for both.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute(Namespace:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class CoordinatesByArticleDocumentRequest
        
        ''' <summary>
        ''' Long identifier with no validation. 0 is what goes out if it is never assigned.
        ''' </summary>
        Private csgIdField As Long
        
        ''' <summary>
        ''' Provider number, always serialized.
        ''' </summary>
        Private providerField As Integer
        
        Public Property csgId() As Long
            Get
                Return Me.csgIdField
            End Get
            Set
                Me.csgIdField = value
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
    ''' Construction-type row in the carselection namespace: a name and a nullable identifier.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute(Namespace:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ConstructionTypesRecord
        
        ''' <summary>
        ''' Name text. It may be Nothing.
        ''' </summary>
        Private constrTypeNameField As String
        
        ''' <summary>
        ''' Nullable identifier. HasValue is False when the reply marks it nil, so check it before
        ''' using .Value as a key.
        ''' </summary>
        Private constrTypeIDField As System.Nullable(Of Long)
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property constrTypeName() As String
            Get
                Return Me.constrTypeNameField
            End Get
            Set
                Me.constrTypeNameField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property constrTypeID() As System.Nullable(Of Long)
            Get
                Return Me.constrTypeIDField
            End Get
            Set
                Me.constrTypeIDField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Wrapper for construction-type rows. empty and array are independent.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute(Namespace:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ConstructionTypesRecordSeq
        
        Private emptyField As Boolean
        
        ''' <summary>
        ''' Array of rows. It can be Nothing on a nil reply.
        ''' </summary>
        Private arrayField() As ConstructionTypesRecord
        
        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set
                Me.emptyField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As ConstructionTypesRecord()
            Get
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Reply envelope for construction types: status, statusText and data.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute(Namespace:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ConstructionTypesResponse
        
        Private statusField As Integer
        
        Private statusTextField As String
        
        ''' <summary>
        ''' Nothing until the reply supplies data.
        ''' </summary>
        Private dataField As ConstructionTypesRecordSeq
        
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
        Public Property data() As ConstructionTypesRecordSeq
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Construction-type query with language and provider.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute(Namespace:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ConstructionTypesRequest
        
        ''' <summary>
        ''' Language text, written as nil when Nothing.
        ''' </summary>
        Private langField As String
        
        ''' <summary>
        ''' Always sent; 0 when unset.
        ''' </summary>
        Private providerField As Integer
        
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
    End Class
    
    ''' <summary>
    ''' Child-node row from a pattern search in the specialselection namespace. Each row carries its
    ''' own node id and a parent node id, both nullable. The class does not link rows to one
    ''' another.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute(Namespace:="http://specialselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ChildNodesPatternRecord
        
        ''' <summary>
        ''' Nullable parent id; HasValue is False when the reply gives nil.
        ''' </summary>
        Private parentNodeIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Group name as text. It may be Nothing.
        ''' </summary>
        Private assemblyGroupNameField As String
        
        ''' <summary>
        ''' Nullable node id. Compare it with HasValue and Value instead of =, which yields Nothing
        ''' when either side has no value.
        ''' </summary>
        Private assemblyGroupNodeIdField As System.Nullable(Of Long)
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property parentNodeId() As System.Nullable(Of Long)
            Get
                Return Me.parentNodeIdField
            End Get
            Set
                Me.parentNodeIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property assemblyGroupName() As String
            Get
                Return Me.assemblyGroupNameField
            End Get
            Set
                Me.assemblyGroupNameField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property assemblyGroupNodeId() As System.Nullable(Of Long)
            Get
                Return Me.assemblyGroupNodeIdField
            End Get
            Set
                Me.assemblyGroupNodeIdField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Wrapper for pattern-search rows, with the same independent empty flag and array as the other
    ''' wrappers.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute(Namespace:="http://specialselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ChildNodesPatternRecordSeq
        
        Private emptyField As Boolean
        
        ''' <summary>
        ''' Row array; Nothing or zero-length depending on the reply.
        ''' </summary>
        Private arrayField() As ChildNodesPatternRecord
        
        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set
                Me.emptyField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As ChildNodesPatternRecord()
            Get
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Reply envelope for the pattern search.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute(Namespace:="http://specialselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ChildNodesPatternResponse
        
        Private statusField As Integer
        
        Private statusTextField As String
        
        ''' <summary>
        ''' Holds the row wrapper. It may be Nothing.
        ''' </summary>
        Private dataField As ChildNodesPatternRecordSeq
        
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
        Public Property data() As ChildNodesPatternRecordSeq
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Pattern-search query. linkingTargetId is a Nullable(Of Long) marked IsNullable, so unlike
    ''' provider it can be sent as nil instead of 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute(Namespace:="http://specialselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ChildNodesPatternRequest
        
        ''' <summary>
        ''' Country text, written as nil when Nothing.
        ''' </summary>
        Private countryField As String
        
        ''' <summary>
        ''' Language text, written as nil when Nothing.
        ''' </summary>
        Private langField As String
        
        ''' <summary>
        ''' Holds no value until set. A request that leaves it unset sends a nil element, not 0.
        ''' </summary>
        Private linkingTargetIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Plain Integer that is always sent, 0 by default.
        ''' </summary>
        Private providerField As Integer
        
        ''' <summary>
        ''' Target type as raw text, sent exactly as set.
        ''' </summary>
        Private linkingTargetTypeField As String
        
        ''' <summary>
        ''' Search text stored without escaping or trimming. The serializer handles XML escaping
        ''' when the message is written.
        ''' </summary>
        Private searchPatternField As String
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property country() As String
            Get
                Return Me.countryField
            End Get
            Set
                Me.countryField = value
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
        ''' Returns the Nullable as stored. Assigning Nothing clears it, and assigning a Long sets
        ''' HasValue to True.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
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
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property linkingTargetType() As String
            Get
                Return Me.linkingTargetTypeField
            End Get
            Set
                Me.linkingTargetTypeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property searchPattern() As String
            Get
                Return Me.searchPatternField
            End Get
            Set
                Me.searchPatternField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Child-node row in the specialselection namespace. It adds a nullable hasChilds flag to the
    ''' fields of ChildNodesPatternRecord.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute(Namespace:="http://specialselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ChildNodesAllLinkingTargetShortCut2Record
        
        ''' <summary>
        ''' Nullable parent id, independent of assemblyGroupNodeId.
        ''' </summary>
        Private parentNodeIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Three-state flag. An If on it takes the False branch when it has no value, so check
        ''' HasValue where "unknown" matters.
        ''' </summary>
        Private hasChildsField As System.Nullable(Of Boolean)
        
        ''' <summary>
        ''' Group name text. It may be Nothing.
        ''' </summary>
        Private assemblyGroupNameField As String
        
        ''' <summary>
        ''' Nullable node id; check HasValue before reading Value.
        ''' </summary>
        Private assemblyGroupNodeIdField As System.Nullable(Of Long)
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property parentNodeId() As System.Nullable(Of Long)
            Get
                Return Me.parentNodeIdField
            End Get
            Set
                Me.parentNodeIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property hasChilds() As System.Nullable(Of Boolean)
            Get
                Return Me.hasChildsField
            End Get
            Set
                Me.hasChildsField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property assemblyGroupName() As String
            Get
                Return Me.assemblyGroupNameField
            End Get
            Set
                Me.assemblyGroupNameField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property assemblyGroupNodeId() As System.Nullable(Of Long)
            Get
                Return Me.assemblyGroupNodeIdField
            End Get
            Set
                Me.assemblyGroupNodeIdField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Wrapper for these child-node rows. empty and array are separate fields with no enforced
    ''' agreement.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute(Namespace:="http://specialselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ChildNodesAllLinkingTargetShortCut2RecordSeq
        
        Private emptyField As Boolean
        
        ''' <summary>
        ''' Array of rows, returned by reference through the array property.
        ''' </summary>
        Private arrayField() As ChildNodesAllLinkingTargetShortCut2Record
        
        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set
                Me.emptyField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As ChildNodesAllLinkingTargetShortCut2Record()
            Get
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Reply envelope for this child-node lookup: status, statusText and data.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute(Namespace:="http://specialselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ChildNodesAllLinkingTargetShortCut2Response
        
        ''' <summary>
        ''' Status integer that starts at 0.
        ''' </summary>
        Private statusField As Integer
        
        Private statusTextField As String
        
        ''' <summary>
        ''' Nothing until the reply provides data.
        ''' </summary>
        Private dataField As ChildNodesAllLinkingTargetShortCut2RecordSeq
        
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
        ''' Check for Nothing before reaching data.array.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property data() As ChildNodesAllLinkingTargetShortCut2RecordSeq
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
    End Class
    
End Namespace
