' Holds the data classes that XmlSerializer maps to and from SOAP-encoded messages of an article
' web service: request objects a caller fills in, and response objects made of status, statusText
' and data. Each data member is a sequence holder with an empty flag beside an array of records,
' and the document-data record nests a part list, a coordinate list and one binary document. Every
' class is a plain set of public read-write properties over private fields, with no validation and
' no shared state. Correctness therefore depends on callers setting the right members before
' serialization and checking for Nothing after it. Option Strict Off lets code in this file rely
' on implicit narrowing conversions and late binding.
Option Strict Off
Option Explicit On

Namespace TecDocProxy
'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
Public Class DirectArticlesByIdsStringListRequest

    ''' <summary>
    ''' Request for articles looked up by ids given as a StringList. Its members match
    ''' DirectArticlesByIdsSingleRequest and DirectArticlesByIdsRequest one for one, so the three
    ''' differ only in the type of articleId. The Boolean members are value types, so each of them
    ''' is always written: a flag the caller never sets goes out as false rather than being left out
    ''' of the message.
    ''' </summary>
    Private oeNumbersField As Boolean

    Private replacedNumbersField As Boolean

    ''' <summary>
    ''' A reference member. Because its property carries IsNullable, leaving it as Nothing writes a
    ''' nil element instead of dropping the element.
    ''' </summary>
    Private articleIdField As StringList

    ''' <summary>
    ''' No format or length check happens here. Whatever string the caller assigns, including an
    ''' empty one, is sent unchanged; Nothing becomes a nil element.
    ''' </summary>
    Private langField As String

    Private eanNumbersField As Boolean

    Private replacedByNumbersField As Boolean

    Private mainArticlesField As Boolean

    Private attributsField As Boolean

    Private documentsField As Boolean

    Private infoField As Boolean

    ''' <summary>
    ''' Follows the same rule as lang: free text passed through untouched, and nil when Nothing.
    ''' </summary>
    Private countryField As String

    Private normalAustauschPriceField As Boolean

    ''' <summary>
    ''' Nullable(Of Integer) keeps "not given" apart from zero. Nothing serializes as nil, while 0
    ''' serializes as a literal 0, and the receiver sees those as two different inputs.
    ''' </summary>
    Private priceDateField As System.Nullable(Of Integer)

    ''' <summary>
    ''' A plain Integer with no Nothing state. A request built without assigning it carries 0.
    ''' </summary>
    Private providerField As Integer

    Private pricesField As Boolean

    Private immediateInfoField As Boolean

    Private documentsDataField As Boolean

    Private usageNumbersField As Boolean

    Private immediateAttributsField As Boolean

    '''<remarks/>
    Public Property oeNumbers() As Boolean
        Get
            ' Each accessor in these classes only reads or writes its backing field. XmlSerializer
            ' handles only public members that have both a getter and a setter, and it uses the
            ' setter when it builds objects from a response. Removing either half takes the member
            ' out of the message.
            Return Me.oeNumbersField
        End Get
        Set
            ' The setter stores value as given, with no range or null check. Assigning the same
            ' value twice is harmless, and the last assignment before serialization wins.
            Me.oeNumbersField = value
        End Set
    End Property

    '''<remarks/>
    Public Property replacedNumbers() As Boolean
        Get
            ' The property name, not the field name, becomes the element name on the wire, because
            ' no ElementName is given. Renaming a property therefore changes the message even
            ' though the code still compiles.
            Return Me.replacedNumbersField
        End Get
        Set
            Me.replacedNumbersField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property articleId() As StringList
        Get
            ' Returns the stored reference itself, not a copy. Changes made to the list object
            ' after it is assigned are what gets serialized.
            Return Me.articleIdField
        End Get
        Set
            ' Stores the reference as passed. Sharing one list between several requests means
            ' changing it for one changes it for all of them.
            Me.articleIdField = value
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
    Public Property eanNumbers() As Boolean
        Get
            Return Me.eanNumbersField
        End Get
        Set
            Me.eanNumbersField = value
        End Set
    End Property

    '''<remarks/>
    Public Property replacedByNumbers() As Boolean
        Get
            Return Me.replacedByNumbersField
        End Get
        Set
            Me.replacedByNumbersField = value
        End Set
    End Property

    '''<remarks/>
    Public Property mainArticles() As Boolean
        Get
            Return Me.mainArticlesField
        End Get
        Set
            Me.mainArticlesField = value
        End Set
    End Property

    '''<remarks/>
    Public Property attributs() As Boolean
        Get
            Return Me.attributsField
        End Get
        Set
            Me.attributsField = value
        End Set
    End Property

    '''<remarks/>
    Public Property documents() As Boolean
        Get
            Return Me.documentsField
        End Get
        Set
            Me.documentsField = value
        End Set
    End Property

    '''<remarks/>
    Public Property info() As Boolean
        Get
            Return Me.infoField
        End Get
        Set
            Me.infoField = value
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
    Public Property normalAustauschPrice() As Boolean
        Get
            Return Me.normalAustauschPriceField
        End Get
        Set
            Me.normalAustauschPriceField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property priceDate() As System.Nullable(Of Integer)
        Get
            Return Me.priceDateField
        End Get
        Set
            ' Assigning an Integer here is widened to Nullable(Of Integer) implicitly. Assigning
            ' Nothing clears it back to the nil state.
            Me.priceDateField = value
        End Set
    End Property

    '''<remarks/>
    Public Property provider() As Integer
        Get
            Return Me.providerField
        End Get
        Set
            ' The value is sent as given; 0, negative numbers and Integer.MaxValue all pass
            ' through without a check.
            Me.providerField = value
        End Set
    End Property

    '''<remarks/>
    Public Property prices() As Boolean
        Get
            Return Me.pricesField
        End Get
        Set
            Me.pricesField = value
        End Set
    End Property

    '''<remarks/>
    Public Property immediateInfo() As Boolean
        Get
            Return Me.immediateInfoField
        End Get
        Set
            Me.immediateInfoField = value
        End Set
    End Property

    '''<remarks/>
    Public Property documentsData() As Boolean
        Get
            Return Me.documentsDataField
        End Get
        Set
            Me.documentsDataField = value
        End Set
    End Property

    '''<remarks/>
    Public Property usageNumbers() As Boolean
        Get
            Return Me.usageNumbersField
        End Get
        Set
            Me.usageNumbersField = value
        End Set
    End Property

    '''<remarks/>
    Public Property immediateAttributs() As Boolean
        Get
            Return Me.immediateAttributsField
        End Get
        Set
            Me.immediateAttributsField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
Public Class DirectArticlesByIdsSingleRequest

    ''' <summary>
    ''' Single-id variant of the same request. articleId here is a Long, and its property has no
    ''' IsNullable, so an unset id goes out as 0 instead of nil. For example, a caller that forgets
    ''' articleId sends the number 0 rather than an empty request.
    ''' </summary>
    Private oeNumbersField As Boolean

    Private replacedNumbersField As Boolean

    ''' <summary>
    ''' A value type, so there is no way to express "no id". Code that means "none" has to use a
    ''' different request class or skip the call.
    ''' </summary>
    Private articleIdField As Long

    Private langField As String

    Private eanNumbersField As Boolean

    Private replacedByNumbersField As Boolean

    Private mainArticlesField As Boolean

    Private attributsField As Boolean

    Private documentsField As Boolean

    Private infoField As Boolean

    Private countryField As String

    Private normalAustauschPriceField As Boolean

    Private priceDateField As System.Nullable(Of Integer)

    Private providerField As Integer

    Private pricesField As Boolean

    Private immediateInfoField As Boolean

    Private documentsDataField As Boolean

    Private usageNumbersField As Boolean

    Private immediateAttributsField As Boolean

    '''<remarks/>
    Public Property oeNumbers() As Boolean
        Get
            Return Me.oeNumbersField
        End Get
        Set
            Me.oeNumbersField = value
        End Set
    End Property

    '''<remarks/>
    Public Property replacedNumbers() As Boolean
        Get
            Return Me.replacedNumbersField
        End Get
        Set
            Me.replacedNumbersField = value
        End Set
    End Property

    '''<remarks/>
    Public Property articleId() As Long
        Get
            ' A Long read straight from the field. Callers narrowing it to Integer depend on
            ' Option Strict Off, and a value above Integer.MaxValue, such as 3000000000, raises an
            ' OverflowException at the point of conversion.
            Return Me.articleIdField
        End Get
        Set
            ' Accepts any Long, including 0 and negative values, without checking.
            Me.articleIdField = value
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
    Public Property eanNumbers() As Boolean
        Get
            Return Me.eanNumbersField
        End Get
        Set
            Me.eanNumbersField = value
        End Set
    End Property

    '''<remarks/>
    Public Property replacedByNumbers() As Boolean
        Get
            Return Me.replacedByNumbersField
        End Get
        Set
            Me.replacedByNumbersField = value
        End Set
    End Property

    '''<remarks/>
    Public Property mainArticles() As Boolean
        Get
            Return Me.mainArticlesField
        End Get
        Set
            Me.mainArticlesField = value
        End Set
    End Property

    '''<remarks/>
    Public Property attributs() As Boolean
        Get
            Return Me.attributsField
        End Get
        Set
            Me.attributsField = value
        End Set
    End Property

    '''<remarks/>
    Public Property documents() As Boolean
        Get
            Return Me.documentsField
        End Get
        Set
            Me.documentsField = value
        End Set
    End Property

    '''<remarks/>
    Public Property info() As Boolean
        Get
            Return Me.infoField
        End Get
        Set
            Me.infoField = value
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
    Public Property normalAustauschPrice() As Boolean
        Get
            Return Me.normalAustauschPriceField
        End Get
        Set
            Me.normalAustauschPriceField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property priceDate() As System.Nullable(Of Integer)
        Get
            Return Me.priceDateField
        End Get
        Set
            Me.priceDateField = value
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
    Public Property prices() As Boolean
        Get
            Return Me.pricesField
        End Get
        Set
            Me.pricesField = value
        End Set
    End Property

    '''<remarks/>
    Public Property immediateInfo() As Boolean
        Get
            Return Me.immediateInfoField
        End Get
        Set
            Me.immediateInfoField = value
        End Set
    End Property

    '''<remarks/>
    Public Property documentsData() As Boolean
        Get
            Return Me.documentsDataField
        End Get
        Set
            Me.documentsDataField = value
        End Set
    End Property

    '''<remarks/>
    Public Property usageNumbers() As Boolean
        Get
            Return Me.usageNumbersField
        End Get
        Set
            Me.usageNumbersField = value
        End Set
    End Property

    '''<remarks/>
    Public Property immediateAttributs() As Boolean
        Get
            Return Me.immediateAttributsField
        End Get
        Set
            Me.immediateAttributsField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
Public Class DirectArticlesByIdsRequest

    ''' <summary>
    ''' Variant taking articleId as a LongList. The three DirectArticlesByIds request classes share
    ''' no base type or interface, so code converting one into another must copy all eighteen shared
    ''' members by hand. A member added to one class is not picked up by the others.
    ''' </summary>
    Private oeNumbersField As Boolean

    Private replacedNumbersField As Boolean

    ''' <summary>
    ''' Nil when Nothing, as with the StringList variant. Whether an empty list and a nil list mean
    ''' the same thing is not decided anywhere in this class.
    ''' </summary>
    Private articleIdField As LongList

    Private langField As String

    Private eanNumbersField As Boolean

    Private replacedByNumbersField As Boolean

    Private mainArticlesField As Boolean

    Private attributsField As Boolean

    Private documentsField As Boolean

    Private infoField As Boolean

    Private countryField As String

    Private normalAustauschPriceField As Boolean

    Private priceDateField As System.Nullable(Of Integer)

    Private providerField As Integer

    Private pricesField As Boolean

    Private immediateInfoField As Boolean

    Private documentsDataField As Boolean

    Private usageNumbersField As Boolean

    Private immediateAttributsField As Boolean

    '''<remarks/>
    Public Property oeNumbers() As Boolean
        Get
            Return Me.oeNumbersField
        End Get
        Set
            Me.oeNumbersField = value
        End Set
    End Property

    '''<remarks/>
    Public Property replacedNumbers() As Boolean
        Get
            Return Me.replacedNumbersField
        End Get
        Set
            Me.replacedNumbersField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property articleId() As LongList
        Get
            ' Returns the same LongList instance that was assigned, so the list can still be
            ' filled through this getter after it is set.
            Return Me.articleIdField
        End Get
        Set
            Me.articleIdField = value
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
    Public Property eanNumbers() As Boolean
        Get
            Return Me.eanNumbersField
        End Get
        Set
            Me.eanNumbersField = value
        End Set
    End Property

    '''<remarks/>
    Public Property replacedByNumbers() As Boolean
        Get
            Return Me.replacedByNumbersField
        End Get
        Set
            Me.replacedByNumbersField = value
        End Set
    End Property

    '''<remarks/>
    Public Property mainArticles() As Boolean
        Get
            Return Me.mainArticlesField
        End Get
        Set
            Me.mainArticlesField = value
        End Set
    End Property

    '''<remarks/>
    Public Property attributs() As Boolean
        Get
            Return Me.attributsField
        End Get
        Set
            Me.attributsField = value
        End Set
    End Property

    '''<remarks/>
    Public Property documents() As Boolean
        Get
            Return Me.documentsField
        End Get
        Set
            Me.documentsField = value
        End Set
    End Property

    '''<remarks/>
    Public Property info() As Boolean
        Get
            Return Me.infoField
        End Get
        Set
            Me.infoField = value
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
    Public Property normalAustauschPrice() As Boolean
        Get
            ' Plain Boolean accessor. Its default of False is what is serialized when nothing
            ' assigns it.
            Return Me.normalAustauschPriceField
        End Get
        Set
            Me.normalAustauschPriceField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property priceDate() As System.Nullable(Of Integer)
        Get
            Return Me.priceDateField
        End Get
        Set
            Me.priceDateField = value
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
    Public Property prices() As Boolean
        Get
            Return Me.pricesField
        End Get
        Set
            Me.pricesField = value
        End Set
    End Property

    '''<remarks/>
    Public Property immediateInfo() As Boolean
        Get
            Return Me.immediateInfoField
        End Get
        Set
            Me.immediateInfoField = value
        End Set
    End Property

    '''<remarks/>
    Public Property documentsData() As Boolean
        Get
            Return Me.documentsDataField
        End Get
        Set
            Me.documentsDataField = value
        End Set
    End Property

    '''<remarks/>
    Public Property usageNumbers() As Boolean
        Get
            Return Me.usageNumbersField
        End Get
        Set
            Me.usageNumbersField = value
        End Set
    End Property

    '''<remarks/>
    Public Property immediateAttributs() As Boolean
        Get
            Return Me.immediateAttributsField
        End Get
        Set
            Me.immediateAttributsField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
Public Class CsgDocumentsByArticleIdRecord

    ''' <summary>
    ''' One entry of the documents list for an article. All three members are nullable, so a record
    ''' can arrive with any of them nil, and readers must check each one before using it.
    ''' </summary>
    Private csgFileNameField As String

    Private csgDocIdField As String

    ''' <summary>
    ''' Nullable(Of Long). Reading .Value when HasValue is False throws InvalidOperationException,
    ''' so GetValueOrDefault or a HasValue test is needed when the element may be nil.
    ''' </summary>
    Private csgIdField As System.Nullable(Of Long)

    '''<remarks/>
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property csgFileName() As String
        Get
            ' Returns Nothing when the response carried a nil or absent file name. String methods
            ' called on the result without a null check then fail.
            Return Me.csgFileNameField
        End Get
        Set
            Me.csgFileNameField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property csgDocId() As String
        Get
            Return Me.csgDocIdField
        End Get
        Set
            Me.csgDocIdField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property csgId() As System.Nullable(Of Long)
        Get
            Return Me.csgIdField
        End Get
        Set
            Me.csgIdField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
Public Class CsgDocumentsByArticleIdRecordSeq

    ''' <summary>
    ''' Carries a list as an empty flag beside an array. Nothing in this class ties the two
    ''' together: empty can be False while array is Nothing, or True while array has entries.
    ''' Readers should therefore test array for Nothing and its Length themselves rather than trust
    ''' empty alone.
    ''' </summary>
    Private emptyField As Boolean

    ''' <summary>
    ''' Nothing and a zero-length array are different states. Calling array.Length throws on Nothing
    ''' but returns 0 on an empty array.
    ''' </summary>
    Private arrayField() As CsgDocumentsByArticleIdRecord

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
    Public Property array() As CsgDocumentsByArticleIdRecord()
        Get
            ' Hands back the stored array itself. Writing to an element through the result changes
            ' the sequence in place.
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
Public Class CsgDocumentsByArticleIdResponse

    ''' <summary>
    ''' Status of the call as a plain Integer. A response with no status element still reads as 0.
    ''' This class gives no status value a meaning; statusText is kept only as text.
    ''' </summary>
    Private statusField As Integer

    Private statusTextField As String

    ''' <summary>
    ''' May be Nothing even when status is set. Callers walk response.data, then data.array, then
    ''' each element, checking for Nothing at every step.
    ''' </summary>
    Private dataField As CsgDocumentsByArticleIdRecordSeq

    '''<remarks/>
    Public Property status() As Integer
        Get
            ' Read as-is from the field. Any mapping of status numbers to outcomes happens in
            ' callers.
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
            ' Nothing when the element was nil, and an empty string when it was present but empty.
            ' Those are two distinct results for callers comparing text.
            Return Me.statusTextField
        End Get
        Set
            Me.statusTextField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property data() As CsgDocumentsByArticleIdRecordSeq
        Get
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
Public Class CsgDocumentsByArticleIdRequest

    ''' <summary>
    ''' Request for the document list of one article. Only provider, country, articleId and lang are
    ''' sent. provider and articleId are value types, so both always appear and default to 0, while
    ''' the two strings go out as nil when Nothing.
    ''' </summary>
    Private providerField As Integer

    Private countryField As String

    ''' <summary>
    ''' Unlike articleLinkId in the document-data request, this id cannot be Nothing: an unset value
    ''' is sent as 0.
    ''' </summary>
    Private articleIdField As Long

    Private langField As String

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
    Public Property country() As String
        Get
            Return Me.countryField
        End Get
        Set
            Me.countryField = value
        End Set
    End Property

    '''<remarks/>
    Public Property articleId() As Long
        Get
            Return Me.articleIdField
        End Get
        Set
            Me.articleIdField = value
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
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
Public Class CsgDocumentDataByArticleId2Record

    ''' <summary>
    ''' Groups, for each record, a part-list sequence, a coordinate sequence and one document. Each
    ''' of the three may be nil on its own, so a record with a document but no parts, or with parts
    ''' but no document, deserializes without error.
    ''' </summary>
    Private articleParSeqField As ArticlePartList2RecordSeq

    ''' <summary>
    ''' A second sequence holder. Its array may be Nothing whatever its empty flag says, like every
    ''' other sequence here.
    ''' </summary>
    Private coSeqField As CoordinatesByArticleDocumentRecordSeq

    ''' <summary>
    ''' A single record, not a sequence. When nil, it is Nothing and no document bytes are available
    ''' for this entry.
    ''' </summary>
    Private articleDocField As ArticleDocumentsByDocIdRecord

    '''<remarks/>
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property articleParSeq() As ArticlePartList2RecordSeq
        Get
            ' Returns the nested sequence by reference. Callers reaching into articleParSeq.array
            ' must guard both levels against Nothing.
            Return Me.articleParSeqField
        End Get
        Set
            Me.articleParSeqField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property coSeq() As CoordinatesByArticleDocumentRecordSeq
        Get
            Return Me.coSeqField
        End Get
        Set
            Me.coSeqField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property articleDoc() As ArticleDocumentsByDocIdRecord
        Get
            Return Me.articleDocField
        End Get
        Set
            Me.articleDocField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
Public Class ArticlePartList2RecordSeq

    ''' <summary>
    ''' Part-list holder with the same empty and array pair as the other sequences. No member keeps
    ''' them consistent, so code reads array and checks its Length.
    ''' </summary>
    Private emptyField As Boolean

    ''' <summary>
    ''' Filled by the deserializer from the array element. Entries inside it can be Nothing if the
    ''' message carries nil items.
    ''' </summary>
    Private arrayField() As ArticlePartList2Record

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
    Public Property array() As ArticlePartList2Record()
        Get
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
Public Class ArticlePartList2Record

    ''' <summary>
    ''' Every member here is either a String or a Nullable value, so any field may be missing from
    ''' the wire. The has* flags are three-state: True, False or Nothing. In VB an If test on a
    ''' Nothing Nullable(Of Boolean) takes the False branch, so Nothing and False behave alike
    ''' unless HasValue is checked.
    ''' </summary>
    Private hasOENField As System.Nullable(Of Boolean)

    ''' <summary>
    ''' Separate from partArticleId further down. No code in this class relates the two ids.
    ''' </summary>
    Private partIdField As System.Nullable(Of Long)

    ''' <summary>
    ''' Nullable arithmetic in VB propagates Nothing: 2 * Nothing gives Nothing, not 0. A product of
    ''' packingUnit and quantityPerPackingUnit is therefore Nothing if either one is missing.
    ''' </summary>
    Private packingUnitField As System.Nullable(Of Integer)

    ''' <summary>
    ''' Same three-state rule as packingUnit. GetValueOrDefault() turns a missing value into 0,
    ''' which then cannot be told apart from a real 0.
    ''' </summary>
    Private quantityPerPackingUnitField As System.Nullable(Of Integer)

    Private hasAxleLinkField As System.Nullable(Of Boolean)

    ''' <summary>
    ''' A String, so Nothing (nil) and an empty string can both occur. String.IsNullOrEmpty covers
    ''' both cases.
    ''' </summary>
    Private articleNoField As String

    Private hasPartListField As System.Nullable(Of Boolean)

    Private hasMarkLinkField As System.Nullable(Of Boolean)

    ''' <summary>
    ''' Kept beside genericArticleName. The id and the name are set independently by the
    ''' deserializer, and either can be nil while the other is present.
    ''' </summary>
    Private genericArticleIdField As System.Nullable(Of Long)

    Private hasPricesField As System.Nullable(Of Boolean)

    Private hasSecurityInfoField As System.Nullable(Of Boolean)

    Private brandNameField As String

    ''' <summary>
    ''' Paired with brandName, but each is filled on its own. A record can carry a brand number with
    ''' no name, or the reverse.
    ''' </summary>
    Private brandNoField As System.Nullable(Of Long)

    Private articleNameField As String

    Private hasMotorLinkField As System.Nullable(Of Boolean)

    ''' <summary>
    ''' Numeric state kept beside articleStateName. Nothing here keeps the number and the text
    ''' consistent with each other.
    ''' </summary>
    Private articleStateField As System.Nullable(Of Long)

    Private hasDocumentsField As System.Nullable(Of Boolean)

    Private articleStateNameField As String

    ''' <summary>
    ''' Shares its name and type with CoordinatesByArticleDocumentRecord.partArticleId. No code here
    ''' joins the part list to the coordinate list, so any matching between them is done by callers.
    ''' </summary>
    Private partArticleIdField As System.Nullable(Of Long)

    Private genericArticleNameField As String

    ''' <summary>
    ''' Three-state like the other Nullable counts. A Nothing quantity compared with = yields
    ''' Nothing rather than False, and If treats that result as False.
    ''' </summary>
    Private quantityField As System.Nullable(Of Integer)

    Private articleAddNameField As String

    Private hasVehicleLinkField As System.Nullable(Of Boolean)

    '''<remarks/>
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property hasOEN() As System.Nullable(Of Boolean)
        Get
            ' Returns the Nullable itself. Assigning it to a plain Boolean under Option Strict Off
            ' compiles, but throws at run time when the value is Nothing.
            Return Me.hasOENField
        End Get
        Set
            Me.hasOENField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property partId() As System.Nullable(Of Long)
        Get
            Return Me.partIdField
        End Get
        Set
            Me.partIdField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property packingUnit() As System.Nullable(Of Integer)
        Get
            Return Me.packingUnitField
        End Get
        Set
            Me.packingUnitField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property quantityPerPackingUnit() As System.Nullable(Of Integer)
        Get
            Return Me.quantityPerPackingUnitField
        End Get
        Set
            Me.quantityPerPackingUnitField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property hasAxleLink() As System.Nullable(Of Boolean)
        Get
            Return Me.hasAxleLinkField
        End Get
        Set
            Me.hasAxleLinkField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property articleNo() As String
        Get
            Return Me.articleNoField
        End Get
        Set
            Me.articleNoField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property hasPartList() As System.Nullable(Of Boolean)
        Get
            Return Me.hasPartListField
        End Get
        Set
            Me.hasPartListField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property hasMarkLink() As System.Nullable(Of Boolean)
        Get
            Return Me.hasMarkLinkField
        End Get
        Set
            Me.hasMarkLinkField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property genericArticleId() As System.Nullable(Of Long)
        Get
            Return Me.genericArticleIdField
        End Get
        Set
            Me.genericArticleIdField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property hasPrices() As System.Nullable(Of Boolean)
        Get
            Return Me.hasPricesField
        End Get
        Set
            Me.hasPricesField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property hasSecurityInfo() As System.Nullable(Of Boolean)
        Get
            Return Me.hasSecurityInfoField
        End Get
        Set
            Me.hasSecurityInfoField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property brandName() As String
        Get
            Return Me.brandNameField
        End Get
        Set
            Me.brandNameField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property brandNo() As System.Nullable(Of Long)
        Get
            ' Returns the Nullable(Of Long) unchanged. Converting it to Long when it is Nothing
            ' fails at run time rather than producing 0.
            Return Me.brandNoField
        End Get
        Set
            Me.brandNoField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property articleName() As String
        Get
            Return Me.articleNameField
        End Get
        Set
            Me.articleNameField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property hasMotorLink() As System.Nullable(Of Boolean)
        Get
            Return Me.hasMotorLinkField
        End Get
        Set
            Me.hasMotorLinkField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property articleState() As System.Nullable(Of Long)
        Get
            Return Me.articleStateField
        End Get
        Set
            Me.articleStateField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property hasDocuments() As System.Nullable(Of Boolean)
        Get
            Return Me.hasDocumentsField
        End Get
        Set
            Me.hasDocumentsField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property articleStateName() As String
        Get
            Return Me.articleStateNameField
        End Get
        Set
            Me.articleStateNameField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property partArticleId() As System.Nullable(Of Long)
        Get
            Return Me.partArticleIdField
        End Get
        Set
            Me.partArticleIdField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property genericArticleName() As String
        Get
            Return Me.genericArticleNameField
        End Get
        Set
            Me.genericArticleNameField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property quantity() As System.Nullable(Of Integer)
        Get
            Return Me.quantityField
        End Get
        Set
            Me.quantityField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property articleAddName() As String
        Get
            Return Me.articleAddNameField
        End Get
        Set
            Me.articleAddNameField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property hasVehicleLink() As System.Nullable(Of Boolean)
        Get
            ' Last of the has* flags. Like the others, it is nil, not False, when the element was
            ' omitted or sent as nil.
            Return Me.hasVehicleLinkField
        End Get
        Set
            Me.hasVehicleLinkField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
Public Class CoordinatesByArticleDocumentRecordSeq

    ''' <summary>
    ''' Coordinate holder with the same loose empty and array pair. Only a Nothing check plus Length
    ''' tells a caller whether any coordinates arrived.
    ''' </summary>
    Private emptyField As Boolean

    Private arrayField() As CoordinatesByArticleDocumentRecord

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
    Public Property array() As CoordinatesByArticleDocumentRecord()
        Get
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
Public Class CoordinatesByArticleDocumentRecord

    ''' <summary>
    ''' Each of the nine members is Nullable, so a record may carry only some of x1Value, y1Value,
    ''' x2Value and y2Value. A difference such as x2Value - x1Value yields Nothing when either side
    ''' is nil; for example, 120 - Nothing gives Nothing.
    ''' </summary>
    Private y1ValueField As System.Nullable(Of Long)

    ''' <summary>
    ''' The numeric type code is stored without interpretation. No code in this class maps its
    ''' values.
    ''' </summary>
    Private typeField As System.Nullable(Of Integer)

    Private y2ValueField As System.Nullable(Of Long)

    ''' <summary>
    ''' Separate from partArticleId below. Both are Nullable(Of Long) and may be nil independently
    ''' of each other.
    ''' </summary>
    Private partArticleLinkIdField As System.Nullable(Of Long)

    ''' <summary>
    ''' Kept apart from number. The two are read and written separately, and either may be nil.
    ''' </summary>
    Private subNumberField As System.Nullable(Of Integer)

    Private x1ValueField As System.Nullable(Of Long)

    Private partArticleIdField As System.Nullable(Of Long)

    Private x2ValueField As System.Nullable(Of Long)

    Private numberField As System.Nullable(Of Integer)

    '''<remarks/>
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property y1Value() As System.Nullable(Of Long)
        Get
            ' Plain read of the stored Nullable. Code needing all four coordinates should test
            ' HasValue on each before using .Value.
            Return Me.y1ValueField
        End Get
        Set
            Me.y1ValueField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property type() As System.Nullable(Of Integer)
        Get
            Return Me.typeField
        End Get
        Set
            Me.typeField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property y2Value() As System.Nullable(Of Long)
        Get
            Return Me.y2ValueField
        End Get
        Set
            Me.y2ValueField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property partArticleLinkId() As System.Nullable(Of Long)
        Get
            Return Me.partArticleLinkIdField
        End Get
        Set
            Me.partArticleLinkIdField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property subNumber() As System.Nullable(Of Integer)
        Get
            Return Me.subNumberField
        End Get
        Set
            Me.subNumberField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property x1Value() As System.Nullable(Of Long)
        Get
            Return Me.x1ValueField
        End Get
        Set
            Me.x1ValueField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property partArticleId() As System.Nullable(Of Long)
        Get
            Return Me.partArticleIdField
        End Get
        Set
            Me.partArticleIdField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property x2Value() As System.Nullable(Of Long)
        Get
            Return Me.x2ValueField
        End Get
        Set
            Me.x2ValueField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property number() As System.Nullable(Of Integer)
        Get
            Return Me.numberField
        End Get
        Set
            Me.numberField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
Public Class ArticleDocumentsByDocIdRecord

    ''' <summary>
    ''' One document carried inline. docId and docFileType are free strings with no check, and the
    ''' content is in docData.
    ''' </summary>
    Private docIdField As String

    ''' <summary>
    ''' Passed through as text. Nothing in this class checks that it agrees with the bytes in
    ''' docData.
    ''' </summary>
    Private docFileTypeField As String

    ''' <summary>
    ''' Marked base64Binary on its property, so the bytes travel as base64 text. Each 3 bytes become
    ''' 4 characters, so a 300-byte document takes 400 characters on the wire.
    ''' </summary>
    Private docDataField() As Byte

    '''<remarks/>
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property docId() As String
        Get
            Return Me.docIdField
        End Get
        Set
            Me.docIdField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property docFileType() As String
        Get
            Return Me.docFileTypeField
        End Get
        Set
            Me.docFileTypeField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.SoapElementAttribute(DataType:="base64Binary", IsNullable:=true)>  _
    Public Property docData() As Byte()
        Get
            ' Returns the same array instance the deserializer created, not a copy. Writing to it
            ' changes the record's data for every holder of the reference.
            Return Me.docDataField
        End Get
        Set
            ' Stores the array reference as given. Nothing is a valid value and is sent as a nil
            ' element.
            Me.docDataField = value
        End Set
    End Property
End Class

'''<remarks/>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
Public Class CsgDocumentDataByArticleId2RecordSeq

    ''' <summary>
    ''' Outer sequence of document-data records, following the same empty and array rule as the
    ''' other holders.
    ''' </summary>
    Private emptyField As Boolean

    ''' <summary>
    ''' An array of nested records. Each element may itself be Nothing, and so may each of its three
    ''' inner members.
    ''' </summary>
    Private arrayField() As CsgDocumentDataByArticleId2Record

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
    Public Property array() As CsgDocumentDataByArticleId2Record()
        Get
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
Public Class CsgDocumentDataByArticleId2Response

    ''' <summary>
    ''' Status of the document-data call. Like the other response, a missing status reads as 0.
    ''' </summary>
    Private statusField As Integer

    Private statusTextField As String

    ''' <summary>
    ''' When Nothing, no records reached the caller. Checking status alone does not guarantee that
    ''' data is present.
    ''' </summary>
    Private dataField As CsgDocumentDataByArticleId2RecordSeq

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
    Public Property data() As CsgDocumentDataByArticleId2RecordSeq
        Get
            ' Returns the sequence holder by reference. A full read goes data, then array, then
            ' each element's articleParSeq, coSeq and articleDoc, with a Nothing check at each
            ' step.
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
Public Class CsgDocumentDataByArticleIdRequest

    ''' <summary>
    ''' Request for the document data of one article. articleLinkId and linkingTargetId are Nullable
    ''' and go out as nil when Nothing. articleId, provider and articlePartList are value types that
    ''' are always sent, with 0 or False when unset.
    ''' </summary>
    Private articleLinkIdField As System.Nullable(Of Long)

    Private countryField As String

    Private articleIdField As Long

    Private langField As String

    ''' <summary>
    ''' Defaults to False. A request that never assigns it sends false, not an omitted element.
    ''' </summary>
    Private articlePartListField As Boolean

    ''' <summary>
    ''' Nullable(Of Long), so "no target" is expressed by leaving it as Nothing. Setting it to 0
    ''' sends a literal 0 instead.
    ''' </summary>
    Private linkingTargetIdField As System.Nullable(Of Long)

    Private providerField As Integer

    ''' <summary>
    ''' A free string with no allowed-value check. Any text, including an empty string, is forwarded
    ''' unchanged, and Nothing becomes nil.
    ''' </summary>
    Private linkingTargetTypeField As String

    '''<remarks/>
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property articleLinkId() As System.Nullable(Of Long)
        Get
            ' Returns the Nullable as stored. Callers comparing it with a Long get Nothing, not
            ' False, when it is unset.
            Return Me.articleLinkIdField
        End Get
        Set
            Me.articleLinkIdField = value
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
    Public Property articleId() As Long
        Get
            Return Me.articleIdField
        End Get
        Set
            Me.articleIdField = value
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
    Public Property articlePartList() As Boolean
        Get
            ' Plain Boolean read. The message always contains it because Boolean has no nil state.
            Return Me.articlePartListField
        End Get
        Set
            Me.articlePartListField = value
        End Set
    End Property

    '''<remarks/>
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property linkingTargetId() As System.Nullable(Of Long)
        Get
            Return Me.linkingTargetIdField
        End Get
        Set
            Me.linkingTargetIdField = value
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
            ' Returns the stored string, or Nothing when it was never assigned.
            Return Me.linkingTargetTypeField
        End Get
        Set
            Me.linkingTargetTypeField = value
        End Set
    End Property
End Class

End Namespace
