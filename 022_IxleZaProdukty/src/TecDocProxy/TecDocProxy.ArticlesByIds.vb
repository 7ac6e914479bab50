' Defines plain data classes that XmlSerializer maps to and from SOAP-encoded XML for three
' lookups: articles by ids, an article part list, and one article against one linking target. A
' reply is read from the outside in. ArticlesByIds2Response carries a status, its text and an
' ArticlesByIds2RecordSeq. That sequence's array holds ArticlesByIds2Record items, and each item
' bundles a direct record, a main-article sequence, two document sequences and further detail
' sequences. Request classes are filled by the caller before a call. Every property only reads or
' writes its own private backing field, so the property names, types and attributes are the whole
' contract with the XML.
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace TecDocProxy
    
    ''' <summary>
    ''' Holds one article's core values: ids, brand, names, state, packing numbers and a series of
    ''' has... flags. Every member is a Nullable value or a String marked IsNullable, so any of them
    ''' may arrive as nil. Reading .Value on a nil flag or number throws InvalidOperationException,
    ''' so readers use HasValue or GetValueOrDefault. SoapType sets the XML namespace of the type,
    ''' and the serializer needs it to bind incoming elements to this class. DebuggerStepThrough
    ''' makes the debugger step over these accessors. Serializable allows runtime serialization
    ''' besides the XML mapping.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ArticleDirectSearchById2Record
        
        ''' <summary>
        ''' Being Nullable, a reply that omits this flag stays distinct from an explicit False.
        ''' GetValueOrDefault() merges both cases into False when the difference does not matter.
        ''' </summary>
        Private hasOENField As System.Nullable(Of Boolean)
        
        ''' <summary>
        ''' Nothing in the class relates packingUnit to quantityPerPackingUnit or checks their sign,
        ''' so 0 or a negative value passes through unchanged.
        ''' </summary>
        Private packingUnitField As System.Nullable(Of Integer)
        
        Private quantityPerPackingUnitField As System.Nullable(Of Integer)
        
        Private hasPartListField As System.Nullable(Of Boolean)
        
        Private hasMarkLinkField As System.Nullable(Of Boolean)
        
        ''' <summary>
        ''' Stored as Long? so ids above Integer.MaxValue (2,147,483,647) fit. Narrowing such a
        ''' value with CInt throws OverflowException, for example for 3,000,000,000.
        ''' </summary>
        Private genericArticleIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' May be Nothing or an empty string; no trimming or check is applied on the way in.
        ''' </summary>
        Private brandNameField As String
        
        Private brandNoField As System.Nullable(Of Long)
        
        Private hasMotorLinkField As System.Nullable(Of Boolean)
        
        Private hasLessDiscountField As System.Nullable(Of Boolean)
        
        Private hasVehicleLinkField As System.Nullable(Of Boolean)
        
        Private hasAppendageField As System.Nullable(Of Boolean)
        
        ''' <summary>
        ''' Nullable even though the record describes one article. Code that uses it as a dictionary
        ''' key must handle HasValue = False before calling .Value.
        ''' </summary>
        Private articleIdField As System.Nullable(Of Long)
        
        Private hasCsGraphicsField As System.Nullable(Of Boolean)
        
        Private hasAxleLinkField As System.Nullable(Of Boolean)
        
        ''' <summary>
        ''' Kept as a String, so leading zeros, letters and separators survive exactly as received.
        ''' Converting it to a number would lose "007" as 7 and fail on letters.
        ''' </summary>
        Private articleNoField As String
        
        Private hasUsageField As System.Nullable(Of Boolean)
        
        Private hasPricesField As System.Nullable(Of Boolean)
        
        Private hasSecurityInfoField As System.Nullable(Of Boolean)
        
        Private articleNameField As String
        
        ''' <summary>
        ''' The numeric state and articleStateName are two independent members, and no code here
        ''' keeps the number and the name in step.
        ''' </summary>
        Private articleStateField As System.Nullable(Of Long)
        
        Private hasDocumentsField As System.Nullable(Of Boolean)
        
        Private articleStateNameField As String
        
        Private articleAddNameField As String
        
        ''' <summary>
        ''' IsNullable:=True makes XmlSerializer write Nothing as an element with xsi:nil="true"
        ''' rather than leaving it out, and read such an element back as Nothing. No ElementName is
        ''' given, so the XML element name is the property name with its exact casing. Renaming the
        ''' property therefore renames the element. The same pattern repeats on every attributed
        ''' property below.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property hasOEN() As System.Nullable(Of Boolean)
            Get
                ' Returns the stored value as is, so a reply that sent hasOEN as nil reads back as
                ' Nothing, not False.
                Return Me.hasOENField
            End Get
            Set
                ' The serializer also uses this public setter while reading a reply, so any logic
                ' placed in a setter here would run during deserialization for every record.
                Me.hasOENField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property packingUnit() As System.Nullable(Of Integer)
            Get
                Return Me.packingUnitField
            End Get
            Set
                Me.packingUnitField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property quantityPerPackingUnit() As System.Nullable(Of Integer)
            Get
                Return Me.quantityPerPackingUnitField
            End Get
            Set
                Me.quantityPerPackingUnitField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property hasPartList() As System.Nullable(Of Boolean)
            Get
                Return Me.hasPartListField
            End Get
            Set
                Me.hasPartListField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property hasMarkLink() As System.Nullable(Of Boolean)
            Get
                Return Me.hasMarkLinkField
            End Get
            Set
                Me.hasMarkLinkField = value
            End Set
        End Property
        
        ''' <summary>
        ''' As with every member of this record, the value is only stored. No lookup or validation
        ''' ties genericArticleId to any other field.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property genericArticleId() As System.Nullable(Of Long)
            Get
                Return Me.genericArticleIdField
            End Get
            Set
                Me.genericArticleIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property brandName() As String
            Get
                Return Me.brandNameField
            End Get
            Set
                Me.brandNameField = value
            End Set
        End Property
        
        ''' <summary>
        ''' brandNo and brandName are separate members that can disagree or be individually nil; no
        ''' code here derives one from the other.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property brandNo() As System.Nullable(Of Long)
            Get
                Return Me.brandNoField
            End Get
            Set
                Me.brandNoField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property hasMotorLink() As System.Nullable(Of Boolean)
            Get
                Return Me.hasMotorLinkField
            End Get
            Set
                Me.hasMotorLinkField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property hasLessDiscount() As System.Nullable(Of Boolean)
            Get
                Return Me.hasLessDiscountField
            End Get
            Set
                Me.hasLessDiscountField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property hasVehicleLink() As System.Nullable(Of Boolean)
            Get
                Return Me.hasVehicleLinkField
            End Get
            Set
                Me.hasVehicleLinkField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property hasAppendage() As System.Nullable(Of Boolean)
            Get
                Return Me.hasAppendageField
            End Get
            Set
                Me.hasAppendageField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The article id uses Long? here but plain Long in ArticlePartList2Request and
        ''' ArticleLinkedAllLinkingTargetsByIds2SingleRequest. Copying it into those requests
        ''' therefore needs a HasValue check first.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleId() As System.Nullable(Of Long)
            Get
                Return Me.articleIdField
            End Get
            Set
                Me.articleIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property hasCsGraphics() As System.Nullable(Of Boolean)
            Get
                Return Me.hasCsGraphicsField
            End Get
            Set
                Me.hasCsGraphicsField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property hasAxleLink() As System.Nullable(Of Boolean)
            Get
                Return Me.hasAxleLinkField
            End Get
            Set
                Me.hasAxleLinkField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The element name is articleNo here, while MainArticlesRecord uses articleNumber. Element
        ''' names follow property names, so the two are not interchangeable in XML.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleNo() As String
            Get
                Return Me.articleNoField
            End Get
            Set
                Me.articleNoField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property hasUsage() As System.Nullable(Of Boolean)
            Get
                Return Me.hasUsageField
            End Get
            Set
                Me.hasUsageField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property hasPrices() As System.Nullable(Of Boolean)
            Get
                Return Me.hasPricesField
            End Get
            Set
                Me.hasPricesField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property hasSecurityInfo() As System.Nullable(Of Boolean)
            Get
                Return Me.hasSecurityInfoField
            End Get
            Set
                Me.hasSecurityInfoField = value
            End Set
        End Property
        
        ''' <summary>
        ''' articleName and articleAddName, below, are stored independently, and either may be
        ''' Nothing while the other is set.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleName() As String
            Get
                Return Me.articleNameField
            End Get
            Set
                Me.articleNameField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleState() As System.Nullable(Of Long)
            Get
                Return Me.articleStateField
            End Get
            Set
                Me.articleStateField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property hasDocuments() As System.Nullable(Of Boolean)
            Get
                Return Me.hasDocumentsField
            End Get
            Set
                Me.hasDocumentsField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleStateName() As String
            Get
                Return Me.articleStateNameField
            End Get
            Set
                Me.articleStateNameField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleAddName() As String
            Get
                Return Me.articleAddNameField
            End Get
            Set
                Me.articleAddNameField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Small record for one main article: name, additional name, id and number. All four members
    ''' may be nil, so a record with only some of them filled is valid input for this class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class MainArticlesRecord
        
        Private articleNameField As String
        
        ''' <summary>
        ''' Nullable like ArticleDirectSearchById2Record.articleId. A main-article entry without an
        ''' id reads as HasValue = False.
        ''' </summary>
        Private articleIdField As System.Nullable(Of Long)
        
        Private articleAddNameField As String
        
        ''' <summary>
        ''' Kept as a String, so its value is compared as text. "0123" and "123" are different
        ''' numbers here.
        ''' </summary>
        Private articleNumberField As String
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleName() As String
            Get
                Return Me.articleNameField
            End Get
            Set
                Me.articleNameField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleId() As System.Nullable(Of Long)
            Get
                Return Me.articleIdField
            End Get
            Set
                Me.articleIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleAddName() As String
            Get
                Return Me.articleAddNameField
            End Get
            Set
                Me.articleAddNameField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleNumber() As String
            Get
                Return Me.articleNumberField
            End Get
            Set
                Me.articleNumberField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Pairs an empty flag with an array of MainArticlesRecord, the same shape every ...Seq class
    ''' declared in this file repeats. The two members are set independently and the class keeps no
    ''' rule between them. empty may be False while array is Nothing, and array may have Length 0.
    ''' Check array IsNot Nothing and Length &gt; 0 before indexing, because array(0) on a
    ''' zero-length array throws IndexOutOfRangeException.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class MainArticlesRecordSeq
        
        ''' <summary>
        ''' A plain Boolean without IsNullable, so it is always written and starts as False. A
        ''' freshly built instance therefore reports not empty while array is still Nothing.
        ''' </summary>
        Private emptyField As Boolean
        
        ''' <summary>
        ''' The setter stores the array reference itself. The caller and this object then share one
        ''' array, so element changes made through either are visible to both.
        ''' </summary>
        Private arrayField() As MainArticlesRecord
        
        ''' <summary>
        ''' No SoapElementAttribute here, so the element uses default mapping. It can never be nil
        ''' because a Boolean cannot be Nothing.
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
        ''' A Nothing array and a zero-length array are different states in memory. Only the Nothing
        ''' case is written as a nil element under IsNullable.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As MainArticlesRecord()
            Get
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Per-article bundle inside a reply: a single direct record, a single assigned-article record,
    ''' and sequences for main articles, replacements, attributes, infos, documents, numbers and
    ''' prices. Every member is a reference that is Nothing on a new instance and after a reply
    ''' sends it as nil. Reaching record.articleDocuments.array(0) therefore needs three checks:
    ''' articleDocuments IsNot Nothing, its array IsNot Nothing, and array.Length &gt; 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ArticlesByIds2Record
        
        ''' <summary>
        ''' A sequence, not a single record, so one ArticlesByIds2Record can carry several
        ''' main-article entries or none.
        ''' </summary>
        Private mainArticleField As MainArticlesRecordSeq
        
        ''' <summary>
        ''' A single record rather than a sequence. It is the only place in this bundle where the
        ''' direct-search fields and has... flags appear.
        ''' </summary>
        Private directArticleField As ArticleDirectSearchById2Record
        
        ''' <summary>
        ''' replacedByNumber and replacedNumber, below, have near-identical names but different
        ''' types. Each binds only to its own element name, so swapping them mixes up two separate
        ''' sections.
        ''' </summary>
        Private replacedByNumberField As ReplacedByNumbersRecordSeq
        
        Private replacedNumberField As ReplacedNumbersRecordSeq
        
        ''' <summary>
        ''' The property name is spelled articleAttributes while its type and immediateAttributs use
        ''' Attributs. Both spellings are XML names and have to stay as written.
        ''' </summary>
        Private articleAttributesField As AssignedArticleAttributsRecordSeq
        
        Private articleInfoField As AssignedArticleInfosRecordSeq
        
        ''' <summary>
        ''' One of two document sections. This one is typed ArticleDocumentsRecordSeq; documentData,
        ''' below, uses ArticleDocumentsByDocIdRecordSeq with a different record type.
        ''' </summary>
        Private articleDocumentsField As ArticleDocumentsRecordSeq
        
        Private oenNumbersField As ArticleOENumbersRecordSeq
        
        ''' <summary>
        ''' A single record like directArticle, so it is either Nothing or one object, never a list.
        ''' </summary>
        Private assignedArticleField As AssignedArticleById2Record
        
        ''' <summary>
        ''' Held apart from articlePrices, below, with its own sequence type. This class does not
        ''' merge the two price sections.
        ''' </summary>
        Private normalAustauschPriceField As ArticlePricesNormalAustauschRecordSeq
        
        Private documentDataField As ArticleDocumentsByDocIdRecordSeq
        
        Private articlePricesField As ArticlePricesRecordSeq
        
        ''' <summary>
        ''' The property name is singular, while the corresponding request switch on
        ''' ArticlesByIdsRequest is plural (eanNumbers). Each name is fixed by its own element.
        ''' </summary>
        Private eanNumberField As EanNumbersRecordSeq
        
        Private immediateInfoField As ImmediateInfosRecordSeq
        
        Private usageNumbersField As UsageNumbersRecordSeq
        
        Private immediateAttributsField As ImmediateAttributsRecordSeq
        
        ''' <summary>
        ''' A nil section reads back as Nothing, not as a sequence with empty = True, so both
        ''' outcomes need handling.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property mainArticle() As MainArticlesRecordSeq
            Get
                Return Me.mainArticleField
            End Get
            Set
                Me.mainArticleField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property directArticle() As ArticleDirectSearchById2Record
            Get
                Return Me.directArticleField
            End Get
            Set
                Me.directArticleField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property replacedByNumber() As ReplacedByNumbersRecordSeq
            Get
                Return Me.replacedByNumberField
            End Get
            Set
                Me.replacedByNumberField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property replacedNumber() As ReplacedNumbersRecordSeq
            Get
                Return Me.replacedNumberField
            End Get
            Set
                Me.replacedNumberField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleAttributes() As AssignedArticleAttributsRecordSeq
            Get
                Return Me.articleAttributesField
            End Get
            Set
                Me.articleAttributesField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleInfo() As AssignedArticleInfosRecordSeq
            Get
                Return Me.articleInfoField
            End Get
            Set
                Me.articleInfoField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleDocuments() As ArticleDocumentsRecordSeq
            Get
                Return Me.articleDocumentsField
            End Get
            Set
                Me.articleDocumentsField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property oenNumbers() As ArticleOENumbersRecordSeq
            Get
                Return Me.oenNumbersField
            End Get
            Set
                Me.oenNumbersField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property assignedArticle() As AssignedArticleById2Record
            Get
                Return Me.assignedArticleField
            End Get
            Set
                Me.assignedArticleField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property normalAustauschPrice() As ArticlePricesNormalAustauschRecordSeq
            Get
                Return Me.normalAustauschPriceField
            End Get
            Set
                Me.normalAustauschPriceField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property documentData() As ArticleDocumentsByDocIdRecordSeq
            Get
                Return Me.documentDataField
            End Get
            Set
                Me.documentDataField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articlePrices() As ArticlePricesRecordSeq
            Get
                Return Me.articlePricesField
            End Get
            Set
                Me.articlePricesField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property eanNumber() As EanNumbersRecordSeq
            Get
                Return Me.eanNumberField
            End Get
            Set
                Me.eanNumberField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property immediateInfo() As ImmediateInfosRecordSeq
            Get
                Return Me.immediateInfoField
            End Get
            Set
                Me.immediateInfoField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property usageNumbers() As UsageNumbersRecordSeq
            Get
                Return Me.usageNumbersField
            End Get
            Set
                Me.usageNumbersField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property immediateAttributs() As ImmediateAttributsRecordSeq
            Get
                Return Me.immediateAttributsField
            End Get
            Set
                Me.immediateAttributsField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Same empty-plus-array shape as MainArticlesRecordSeq, holding ArticleDocumentsRecord items,
    ''' with the same need to check array before indexing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ArticleDocumentsRecordSeq
        
        Private emptyField As Boolean
        
        Private arrayField() As ArticleDocumentsRecord
        
        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set
                Me.emptyField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As ArticleDocumentsRecord()
            Get
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' One document entry: file name and file type name, free text, a link id, a type id with its
    ''' name, and a document id. docId is a String while docLinkId and docTypeId are Long?. Turning
    ''' docId into a number needs Long.TryParse, which returns False for non-numeric text instead of
    ''' throwing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ArticleDocumentsRecord
        
        ''' <summary>
        ''' May be Nothing even when other members of the entry are filled; nothing here builds a
        ''' path or checks the extension.
        ''' </summary>
        Private docFileNameField As String
        
        Private docLinkIdField As System.Nullable(Of Long)
        
        Private docTextField As String
        
        ''' <summary>
        ''' docTypeId and docTypeName, below, are independent, and either may be nil without the
        ''' other.
        ''' </summary>
        Private docTypeIdField As System.Nullable(Of Long)
        
        Private docIdField As String
        
        Private docTypeNameField As String
        
        Private docFileTypeNameField As String
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property docFileName() As String
            Get
                Return Me.docFileNameField
            End Get
            Set
                Me.docFileNameField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property docLinkId() As System.Nullable(Of Long)
            Get
                Return Me.docLinkIdField
            End Get
            Set
                Me.docLinkIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property docText() As String
            Get
                Return Me.docTextField
            End Get
            Set
                Me.docTextField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property docTypeId() As System.Nullable(Of Long)
            Get
                Return Me.docTypeIdField
            End Get
            Set
                Me.docTypeIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property docId() As String
            Get
                Return Me.docIdField
            End Get
            Set
                Me.docIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property docTypeName() As String
            Get
                Return Me.docTypeNameField
            End Get
            Set
                Me.docTypeNameField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property docFileTypeName() As String
            Get
                Return Me.docFileTypeNameField
            End Get
            Set
                Me.docFileTypeNameField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Same empty-plus-array shape, holding ArticleDocumentsByDocIdRecord items. It is the type of
    ''' ArticlesByIds2Record.documentData and is not interchangeable with ArticleDocumentsRecordSeq.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ArticleDocumentsByDocIdRecordSeq
        
        Private emptyField As Boolean
        
        Private arrayField() As ArticleDocumentsByDocIdRecord
        
        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set
                Me.emptyField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As ArticleDocumentsByDocIdRecord()
            Get
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' The top-level list inside ArticlesByIds2Response.data. Each array element is one
    ''' ArticlesByIds2Record, and an array of length 3 means three per-article bundles.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ArticlesByIds2RecordSeq
        
        Private emptyField As Boolean
        
        Private arrayField() As ArticlesByIds2Record
        
        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set
                Me.emptyField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As ArticlesByIds2Record()
            Get
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Envelope of an articles-by-ids reply: status, statusText and data. status is a plain Integer
    ''' without IsNullable, so it is always written and reads 0 on a new instance. That default
    ''' cannot be told apart from a reply that really sent 0. statusText and data may be Nothing, so
    ''' a reader checks data, then data.array, before walking the records.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ArticlesByIds2Response
        
        ''' <summary>
        ''' Only the number is stored. No mapping of codes to outcomes exists in this class.
        ''' </summary>
        Private statusField As Integer
        
        Private statusTextField As String
        
        ''' <summary>
        ''' May be Nothing even when status and statusText are filled, so status alone does not
        ''' guarantee data.
        ''' </summary>
        Private dataField As ArticlesByIds2RecordSeq
        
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
        Public Property data() As ArticlesByIds2RecordSeq
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Input for the articles-by-ids lookup: three id inputs, optional nullable ids, language,
    ''' country, a linking target type, a provider number and a set of Boolean switches. Each
    ''' Boolean and the provider Integer lack Nullable and IsNullable, so all are always written. A
    ''' new instance sends every switch as False and provider as 0 unless the caller sets them.
    ''' Several switch names resemble section names of ArticlesByIds2Record, such as documents and
    ''' articleDocuments, but nothing in these classes connects a switch to a section.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ArticlesByIdsRequest
        
        Private mainArticlesField As Boolean
        
        Private linkingTargetTypeField As String
        
        ''' <summary>
        ''' articleIdPairs, articleId and articleLinkId are three separate id inputs. The class
        ''' accepts any combination, including all three Nothing, and no check here requires at
        ''' least one.
        ''' </summary>
        Private articleIdPairsField As ArticleIdPairSeq
        
        Private documentsField As Boolean
        
        ''' <summary>
        ''' Long? and IsNullable, so leaving it Nothing sends a nil element rather than 0.
        ''' </summary>
        Private modIdField As System.Nullable(Of Long)
        
        Private normalAustauschPriceField As Boolean
        
        ''' <summary>
        ''' Nullable Integer stored without any format check; any Integer, or Nothing for a nil
        ''' element, is accepted.
        ''' </summary>
        Private priceDateField As System.Nullable(Of Integer)
        
        Private documentsDataField As Boolean
        
        Private oeNumbersField As Boolean
        
        Private replacedNumbersField As Boolean
        
        ''' <summary>
        ''' The name is singular but the type is LongList, so this one element carries a whole list
        ''' of ids.
        ''' </summary>
        Private articleIdField As LongList
        
        ''' <summary>
        ''' lang and country, below, are plain strings with no format or case check; Nothing goes
        ''' out as nil.
        ''' </summary>
        Private langField As String
        
        Private linkingTargetIdField As System.Nullable(Of Long)
        
        Private eanNumbersField As Boolean
        
        Private replacedByNumbersField As Boolean
        
        Private attributsField As Boolean
        
        Private articleLinkIdField As LongList
        
        Private infoField As Boolean
        
        Private countryField As String
        
        Private manuIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Integer without Nullable, so it cannot be left out. An unset provider is sent as 0, not
        ''' as nil, and callers need to assign it explicitly.
        ''' </summary>
        Private providerField As Integer
        
        Private immediateInfoField As Boolean
        
        Private pricesField As Boolean
        
        Private usageNumbersField As Boolean
        
        Private immediateAttributsField As Boolean
        
        ''' <summary>
        ''' Like the other switches, it defaults to False and is always sent. It has no link to
        ''' directArticle on the reply side within these classes.
        ''' </summary>
        Private directSearchField As Boolean
        
        ''' <summary>
        ''' Boolean properties without SoapElementAttribute, such as this one, use default element
        ''' mapping and are never nil.
        ''' </summary>
        Public Property mainArticles() As Boolean
            Get
                Return Me.mainArticlesField
            End Get
            Set
                Me.mainArticlesField = value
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
        
        ''' <summary>
        ''' The reference is stored as given. The caller and the request share one ArticleIdPairSeq
        ''' object until the call serializes it.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleIdPairs() As ArticleIdPairSeq
            Get
                Return Me.articleIdPairsField
            End Get
            Set
                Me.articleIdPairsField = value
            End Set
        End Property
        
        Public Property documents() As Boolean
            Get
                Return Me.documentsField
            End Get
            Set
                Me.documentsField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property modId() As System.Nullable(Of Long)
            Get
                Return Me.modIdField
            End Get
            Set
                Me.modIdField = value
            End Set
        End Property
        
        Public Property normalAustauschPrice() As Boolean
            Get
                Return Me.normalAustauschPriceField
            End Get
            Set
                Me.normalAustauschPriceField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property priceDate() As System.Nullable(Of Integer)
            Get
                Return Me.priceDateField
            End Get
            Set
                Me.priceDateField = value
            End Set
        End Property
        
        Public Property documentsData() As Boolean
            Get
                Return Me.documentsDataField
            End Get
            Set
                Me.documentsDataField = value
            End Set
        End Property
        
        Public Property oeNumbers() As Boolean
            Get
                Return Me.oeNumbersField
            End Get
            Set
                Me.oeNumbersField = value
            End Set
        End Property
        
        Public Property replacedNumbers() As Boolean
            Get
                Return Me.replacedNumbersField
            End Get
            Set
                Me.replacedNumbersField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stores the reference to the caller's LongList. Changes made to that list before the call
        ''' are part of what gets sent.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleId() As LongList
            Get
                Return Me.articleIdField
            End Get
            Set
                Me.articleIdField = value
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
        ''' Nullable here, while linkingTargetId in
        ''' ArticleLinkedAllLinkingTargetsByIds2SingleRequest is a plain Long. The same name
        ''' therefore allows nil in one request and not in the other.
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
        
        Public Property eanNumbers() As Boolean
            Get
                Return Me.eanNumbersField
            End Get
            Set
                Me.eanNumbersField = value
            End Set
        End Property
        
        Public Property replacedByNumbers() As Boolean
            Get
                Return Me.replacedByNumbersField
            End Get
            Set
                Me.replacedByNumbersField = value
            End Set
        End Property
        
        Public Property attributs() As Boolean
            Get
                Return Me.attributsField
            End Get
            Set
                Me.attributsField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleLinkId() As LongList
            Get
                Return Me.articleLinkIdField
            End Get
            Set
                Me.articleLinkIdField = value
            End Set
        End Property
        
        Public Property info() As Boolean
            Get
                Return Me.infoField
            End Get
            Set
                Me.infoField = value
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
        ''' No range check is made, so any Integer, including negative values, is stored and sent.
        ''' </summary>
        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set
                Me.providerField = value
            End Set
        End Property
        
        Public Property immediateInfo() As Boolean
            Get
                Return Me.immediateInfoField
            End Get
            Set
                Me.immediateInfoField = value
            End Set
        End Property
        
        Public Property prices() As Boolean
            Get
                Return Me.pricesField
            End Get
            Set
                Me.pricesField = value
            End Set
        End Property
        
        Public Property usageNumbers() As Boolean
            Get
                Return Me.usageNumbersField
            End Get
            Set
                Me.usageNumbersField = value
            End Set
        End Property
        
        Public Property immediateAttributs() As Boolean
            Get
                Return Me.immediateAttributsField
            End Get
            Set
                Me.immediateAttributsField = value
            End Set
        End Property
        
        Public Property directSearch() As Boolean
            Get
                Return Me.directSearchField
            End Get
            Set
                Me.directSearchField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Same status, statusText and data envelope as ArticlesByIds2Response, but data is an
    ''' ArticlePartList2RecordSeq. Neither response type inherits from a shared base, so code
    ''' handling both has to treat them separately.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ArticlePartList2Response
        
        Private statusField As Integer
        
        Private statusTextField As String
        
        Private dataField As ArticlePartList2RecordSeq
        
        ''' <summary>
        ''' As in ArticlesByIds2Response, this plain Integer reads 0 whenever it was never set.
        ''' </summary>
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
        Public Property data() As ArticlePartList2RecordSeq
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Input for a part-list lookup of one article. articleId is a plain Long and is always sent,
    ''' as 0 when never set. The other ids are Long? and go out as nil elements when left Nothing.
    ''' For example, a new instance with only lang and articleId = 12345 assigned sends articleId
    ''' 12345 and provider 0. It also sends nil for articleLinkId, motorId, axleId, markId, carId,
    ''' priceDate and country.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ArticlePartList2Request
        
        ''' <summary>
        ''' Long? here, unlike the plain Long articleLinkId of
        ''' ArticleLinkedAllLinkingTargetsByIds2SingleRequest, so this request can leave the link id
        ''' out.
        ''' </summary>
        Private articleLinkIdField As System.Nullable(Of Long)
        
        Private motorIdField As System.Nullable(Of Long)
        
        Private countryField As String
        
        ''' <summary>
        ''' The only id in this request that cannot be Nothing. Forgetting to set it sends 0 rather
        ''' than omitting the element.
        ''' </summary>
        Private articleIdField As Long
        
        Private langField As String
        
        Private axleIdField As System.Nullable(Of Long)
        
        Private markIdField As System.Nullable(Of Long)
        
        Private priceDateField As System.Nullable(Of Integer)
        
        Private carIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Same rule as the other provider members: a plain Integer, always sent, and 0 by default.
        ''' </summary>
        Private providerField As Integer
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleLinkId() As System.Nullable(Of Long)
            Get
                Return Me.articleLinkIdField
            End Get
            Set
                Me.articleLinkIdField = value
            End Set
        End Property
        
        ''' <summary>
        ''' motorId, axleId, markId and carId are independent optional ids. No check here limits how
        ''' many of them are set at once.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property motorId() As System.Nullable(Of Long)
            Get
                Return Me.motorIdField
            End Get
            Set
                Me.motorIdField = value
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
        
        Public Property articleId() As Long
            Get
                Return Me.articleIdField
            End Get
            Set
                Me.articleIdField = value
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
        Public Property axleId() As System.Nullable(Of Long)
            Get
                Return Me.axleIdField
            End Get
            Set
                Me.axleIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property markId() As System.Nullable(Of Long)
            Get
                Return Me.markIdField
            End Get
            Set
                Me.markIdField = value
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property priceDate() As System.Nullable(Of Integer)
            Get
                Return Me.priceDateField
            End Get
            Set
                Me.priceDateField = value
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
    ''' Input naming one article, one article link and one linking target. Its SoapType namespace
    ''' differs from that of the other classes in this file, and since the namespace is part of its
    ''' XML type identity, changing it changes what is sent. articleLinkId, articleId,
    ''' linkingTargetId and provider are plain value types, so none can be left out. Each is sent as
    ''' 0 when unset, while country, lang and linkingTargetType may be nil.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://specialselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ArticleLinkedAllLinkingTargetsByIds2SingleRequest
        
        ''' <summary>
        ''' Plain Long, so this request cannot express a missing link id. An unset value is sent as
        ''' 0.
        ''' </summary>
        Private articleLinkIdField As Long
        
        Private countryField As String
        
        Private articleIdField As Long
        
        Private langField As String
        
        ''' <summary>
        ''' Plain Long, unlike the Long? linkingTargetId of ArticlesByIdsRequest, so 0 is sent when
        ''' the caller does not assign it.
        ''' </summary>
        Private linkingTargetIdField As Long
        
        Private providerField As Integer
        
        ''' <summary>
        ''' A string with no check against any list of allowed values; Nothing goes out as a nil
        ''' element.
        ''' </summary>
        Private linkingTargetTypeField As String
        
        ''' <summary>
        ''' The only Boolean switch in this request. It is False unless set and is always written.
        ''' </summary>
        Private immediateAttributsField As Boolean
        
        ''' <summary>
        ''' No attribute and a non-nullable type, so the element is always present in the output.
        ''' </summary>
        Public Property articleLinkId() As Long
            Get
                Return Me.articleLinkIdField
            End Get
            Set
                Me.articleLinkIdField = value
            End Set
        End Property
        
        ''' <summary>
        ''' IsNullable applies only to the reference-typed members of this class; the value-typed
        ''' ones cannot be nil.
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
        ''' Copying from ArticleDirectSearchById2Record.articleId, which is Long?, requires HasValue
        ''' first, because .Value on Nothing throws InvalidOperationException.
        ''' </summary>
        Public Property articleId() As Long
            Get
                Return Me.articleIdField
            End Get
            Set
                Me.articleIdField = value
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
        
        Public Property linkingTargetId() As Long
            Get
                Return Me.linkingTargetIdField
            End Get
            Set
                Me.linkingTargetIdField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Stored without a range check, so any Integer, including 0 from an unset instance, is
        ''' sent.
        ''' </summary>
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
        
        ''' <summary>
        ''' Default element mapping applies. The value is always written because a Boolean cannot be
        ''' Nothing.
        ''' </summary>
        Public Property immediateAttributs() As Boolean
            Get
                Return Me.immediateAttributsField
            End Get
            Set
                Me.immediateAttributsField = value
            End Set
        End Property
    End Class
    
End Namespace
