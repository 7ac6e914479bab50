' Holds the SOAP-encoded data classes for a lookup of articles by id: a request carrying id lists,
' context values and Boolean switches, and a response whose data wraps an array of per-article
' records, each grouping sequences of attributes, info texts and other sections. Every sequence
' class pairs an array with a separate empty flag that is stored on its own and never derived from
' the array. Every class implements INotifyPropertyChanged the same way: a setter writes its
' backing field and then calls that class's RaisePropertyChanged with the property's name. The
' SoapType attributes place all classes in one namespace so XmlSerializer in SOAP encoding mode
' can map them, and no class validates its values or links one field to another.
Option Strict On
Option Explicit On


Namespace TecDoc
    
    ''' <summary>
    ''' One info entry: two nullable numeric ids beside two strings. DebuggerStepThrough makes the
    ''' debugger step over these trivial accessors, and DesignerCategory "code" keeps the class from
    ''' opening in a visual designer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class AssignedArticleInfosRecord
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Nullable(Of Long) keeps "no id" apart from 0: a new instance has HasValue False, and the
        ''' IsNullable setting on the property lets the serializer write a nil element instead of a
        ''' number.
        ''' </summary>
        Private infoIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Starts as Nothing; the serializer fills it, and an empty element and a nil element
        ''' remain different states to the caller.
        ''' </summary>
        Private infoTextField As String
        
        ''' <summary>
        ''' Held separately from infoTypeName below; neither field is checked against the other, so
        ''' they can disagree.
        ''' </summary>
        Private infoTypeField As System.Nullable(Of Long)
        
        Private infoTypeNameField As String
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property infoId() As System.Nullable(Of Long)
            Get
                ' Returns the stored Nullable as is, so callers test HasValue before reading
                ' Value, which throws when no id was sent.
                Return Me.infoIdField
            End Get
            Set
                ' The field is written before the event is raised, so a handler that reads infoId
                ' inside the event already sees the new value.
                Me.infoIdField = value
                ' The event fires on every assignment with no equality test: setting infoId to 5
                ' twice raises two PropertyChanged events, both named "infoId".
                Me.RaisePropertyChanged("infoId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property infoText() As String
            Get
                Return Me.infoTextField
            End Get
            Set
                ' A Nothing value is stored as given; nothing here turns it into an empty string.
                Me.infoTextField = value
                ' The name passed is a literal, so renaming the property without changing this
                ' string makes listeners get a name that no longer matches any property.
                Me.RaisePropertyChanged("infoText")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property infoType() As System.Nullable(Of Long)
            Get
                Return Me.infoTypeField
            End Get
            Set
                ' Same store-then-notify order as the other setters; a handler that throws leaves
                ' the new value already in place.
                Me.infoTypeField = value
                Me.RaisePropertyChanged("infoType")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property infoTypeName() As String
            Get
                Return Me.infoTypeNameField
            End Get
            Set
                Me.infoTypeNameField = value
                ' The last setter of the class; like the others it calls only this class's
                ' RaisePropertyChanged.
                Me.RaisePropertyChanged("infoTypeName")
            End Set
        End Property
        
        ''' <summary>
        ''' Visual Basic backs this event with a hidden field, PropertyChangedEvent, which holds the
        ''' combined delegate of all subscribers and is Nothing while there are none.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected, so derived classes can raise the event for their own properties through the
        ''' same null-checked path.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Copying the delegate to a local first means that if the last handler unsubscribes on
            ' another thread after the test, the local still holds the old delegate and the call
            ' cannot hit Nothing.
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers the call is skipped, so property assignments made while the
            ' serializer fills a fresh object cost only this test.
            If (Not (handler) Is Nothing) Then
                ' Invokes every subscribed handler in subscription order with this instance as
                ' sender; an exception from any handler propagates back out of the setter that
                ' called in.
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class AssignedArticleInfosRecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Arrays are reference types and neither accessor copies, so a caller that changes an
        ''' element of the returned array changes this object's contents without any PropertyChanged
        ''' being raised.
        ''' </summary>
        Private arrayField() As AssignedArticleInfosRecord
        
        ''' <summary>
        ''' A plain Boolean that defaults to False and is set independently of the array, so a
        ''' sequence with zero elements and empty False is a state these classes allow.
        ''' </summary>
        Private emptyField As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As AssignedArticleInfosRecord()
            Get
                ' Returns Nothing until an array is assigned; code walking the sequence checks for
                ' Nothing before reading Length.
                Return Me.arrayField
            End Get
            Set
                ' Replacing the array raises "array"; the empty flag keeps its previous value
                ' unless it is assigned as well.
                Me.arrayField = value
                Me.RaisePropertyChanged("array")
            End Set
        End Property
        
        '''<remarks/>
        Public Property empty() As Boolean
            Get
                ' Reads only the stored flag and never inspects the array, so it can read False
                ' while the array is Nothing.
                Return Me.emptyField
            End Get
            Set
                ' Has no SoapElement attribute because a Boolean cannot be Nothing; it is
                ' serialized as an explicit true or false on every write.
                Me.emptyField = value
                Me.RaisePropertyChanged("empty")
            End Set
        End Property
        
        ''' <summary>
        ''' Each class declares its own event; a handler attached to this sequence hears about array
        ''' and empty changes only, not changes inside the records.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same null-safe pattern as in AssignedArticleInfosRecord; each class carries its own
        ''' copy, so a change to one copy does not reach the others.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class AssignedArticleAttributsRecord
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The eleven fields of this record are independent; nothing enforces that, for example,
        ''' attrValueId and attrValue describe the same value.
        ''' </summary>
        Private attrBlockNoField As System.Nullable(Of Long)
        
        Private attrIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Nullable(Of Boolean) holds three states: True, False, and no value, which a plain
        ''' Boolean could not express.
        ''' </summary>
        Private attrIsConditionalField As System.Nullable(Of Boolean)
        
        ''' <summary>
        ''' Like attrIsConditional this stays without a value until set; reading .Value on it while
        ''' HasValue is False throws InvalidOperationException.
        ''' </summary>
        Private attrIsIntervalField As System.Nullable(Of Boolean)
        
        ''' <summary>
        ''' attrName and attrShortName are separate strings; either may be Nothing while the other
        ''' is set.
        ''' </summary>
        Private attrNameField As String
        
        Private attrShortNameField As String
        
        ''' <summary>
        ''' A nullable id stored as received; no code in this class looks up or follows it.
        ''' </summary>
        Private attrSuccessorIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Kept as free text, so any check of allowed type values falls to the code that reads it.
        ''' </summary>
        Private attrTypeField As String
        
        Private attrUnitField As String
        
        ''' <summary>
        ''' The value stays a string whatever attrType says, so a numeric value must be parsed by
        ''' the reader, with its unit held separately in attrUnit.
        ''' </summary>
        Private attrValueField As String
        
        ''' <summary>
        ''' Nullable alongside the textual attrValue: a record can carry text with no id, an id with
        ''' no text, both, or neither.
        ''' </summary>
        Private attrValueIdField As System.Nullable(Of Long)
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property attrBlockNo() As System.Nullable(Of Long)
            Get
                ' Returns the stored number unchanged; no range or sign check is made here or in
                ' the setter.
                Return Me.attrBlockNoField
            End Get
            Set
                Me.attrBlockNoField = value
                Me.RaisePropertyChanged("attrBlockNo")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property attrId() As System.Nullable(Of Long)
            Get
                Return Me.attrIdField
            End Get
            Set
                Me.attrIdField = value
                Me.RaisePropertyChanged("attrId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property attrIsConditional() As System.Nullable(Of Boolean)
            Get
                Return Me.attrIsConditionalField
            End Get
            Set
                Me.attrIsConditionalField = value
                ' Raises the event even when Nothing is assigned, so listeners must allow for the
                ' value losing its HasValue state.
                Me.RaisePropertyChanged("attrIsConditional")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property attrIsInterval() As System.Nullable(Of Boolean)
            Get
                Return Me.attrIsIntervalField
            End Get
            Set
                Me.attrIsIntervalField = value
                Me.RaisePropertyChanged("attrIsInterval")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property attrName() As String
            Get
                Return Me.attrNameField
            End Get
            Set
                Me.attrNameField = value
                Me.RaisePropertyChanged("attrName")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property attrShortName() As String
            Get
                Return Me.attrShortNameField
            End Get
            Set
                Me.attrShortNameField = value
                Me.RaisePropertyChanged("attrShortName")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property attrSuccessorId() As System.Nullable(Of Long)
            Get
                Return Me.attrSuccessorIdField
            End Get
            Set
                Me.attrSuccessorIdField = value
                ' Like every setter here, the notification is raised synchronously on the thread
                ' that assigns the value.
                Me.RaisePropertyChanged("attrSuccessorId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property attrType() As String
            Get
                Return Me.attrTypeField
            End Get
            Set
                Me.attrTypeField = value
                Me.RaisePropertyChanged("attrType")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property attrUnit() As String
            Get
                Return Me.attrUnitField
            End Get
            Set
                Me.attrUnitField = value
                Me.RaisePropertyChanged("attrUnit")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property attrValue() As String
            Get
                Return Me.attrValueField
            End Get
            Set
                Me.attrValueField = value
                ' Storing the string does not touch attrValueId; keeping the two in step is the
                ' caller's task.
                Me.RaisePropertyChanged("attrValue")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property attrValueId() As System.Nullable(Of Long)
            Get
                Return Me.attrValueIdField
            End Get
            Set
                Me.attrValueIdField = value
                ' Last property of the attribute record; its notification follows the same
                ' literal-name rule as the others.
                Me.RaisePropertyChanged("attrValueId")
            End Set
        End Property
        
        ''' <summary>
        ''' This event covers only the eleven attribute fields; the owning sequence raises its own
        ''' events separately.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class AssignedArticleAttributsRecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds the attribute records of one article; reaching an attribute value takes three
        ''' checks for Nothing: the sequence, this array, then the element.
        ''' </summary>
        Private arrayField() As AssignedArticleAttributsRecord
        
        ''' <summary>
        ''' Independent of arrayField; a writer that fills the array sets this flag itself when it
        ''' needs it to agree.
        ''' </summary>
        Private emptyField As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As AssignedArticleAttributsRecord()
            Get
                ' Returned without copying, in the same way as the info sequence's array.
                Return Me.arrayField
            End Get
            Set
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
                ' Assigning the same Boolean again still raises "empty"; no equality test is made.
                Me.RaisePropertyChanged("empty")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                ' Handlers get this sequence as sender, not the record that owns it, so a listener
                ' needs its own reference to know which article changed.
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ArticlesByIds2Record
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Every section field of a record starts as Nothing and stays so if the service leaves the
        ''' section out, so readers test each one before reaching into it.
        ''' </summary>
        Private articleAttributesField As AssignedArticleAttributsRecordSeq
        
        ''' <summary>
        ''' Each section is held as its own object reference; a replacement via the setter swaps the
        ''' whole section and raises one event with the section's name.
        ''' </summary>
        Private articleDocumentsField As ArticleDocumentsRecordSeq
        
        ''' <summary>
        ''' Uses AssignedArticleInfosRecordSeq, so reaching an info text means checking articleInfo,
        ''' then its array, then each element, before reading infoText.
        ''' </summary>
        Private articleInfoField As AssignedArticleInfosRecordSeq
        
        Private articlePricesField As ArticlePricesRecordSeq
        
        ''' <summary>
        ''' assignedArticle and directArticle hold single records rather than sequences, so they
        ''' have no empty flag and no array to walk.
        ''' </summary>
        Private assignedArticleField As AssignedArticleById2Record
        
        Private directArticleField As ArticleDirectSearchById2Record
        
        ''' <summary>
        ''' Held separately from articleDocuments; the record does not merge or compare the two
        ''' sections.
        ''' </summary>
        Private documentDataField As ArticleDocumentsByDocIdRecordSeq
        
        Private eanNumberField As EanNumbersRecordSeq
        
        Private immediateAttributsField As ImmediateAttributsRecordSeq
        
        Private immediateInfoField As ImmediateInfosRecordSeq
        
        Private mainArticleField As MainArticlesRecordSeq
        
        ''' <summary>
        ''' Stored apart from articlePrices; this class neither combines nor reconciles the two
        ''' price sections.
        ''' </summary>
        Private normalAustauschPriceField As ArticlePricesNormalAustauschRecordSeq
        
        Private oenNumbersField As ArticleOENumbersRecordSeq
        
        ''' <summary>
        ''' replacedByNumber and replacedNumber are distinct fields with distinct sequence types;
        ''' neither is derived from the other.
        ''' </summary>
        Private replacedByNumberField As ReplacedByNumbersRecordSeq
        
        Private replacedNumberField As ReplacedNumbersRecordSeq
        
        ''' <summary>
        ''' Last of the sixteen section fields; like the others it has no default object and is
        ''' Nothing until assigned.
        ''' </summary>
        Private usageNumbersField As UsageNumbersRecordSeq
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleAttributes() As AssignedArticleAttributsRecordSeq
            Get
                ' Example path to one attribute:
                ' response.data.array(i).articleAttributes.array(j).attrValue, where each step
                ' before attrValue can be Nothing.
                Return Me.articleAttributesField
            End Get
            Set
                Me.articleAttributesField = value
                ' Assigning a new section notifies listeners of this record only; changes made
                ' later inside the section are not relayed here.
                Me.RaisePropertyChanged("articleAttributes")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleDocuments() As ArticleDocumentsRecordSeq
            Get
                Return Me.articleDocumentsField
            End Get
            Set
                Me.articleDocumentsField = value
                Me.RaisePropertyChanged("articleDocuments")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleInfo() As AssignedArticleInfosRecordSeq
            Get
                Return Me.articleInfoField
            End Get
            Set
                Me.articleInfoField = value
                Me.RaisePropertyChanged("articleInfo")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articlePrices() As ArticlePricesRecordSeq
            Get
                Return Me.articlePricesField
            End Get
            Set
                Me.articlePricesField = value
                Me.RaisePropertyChanged("articlePrices")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property assignedArticle() As AssignedArticleById2Record
            Get
                ' Returns the record reference itself, so changes made through it alter this
                ' record's data without raising "assignedArticle".
                Return Me.assignedArticleField
            End Get
            Set
                Me.assignedArticleField = value
                Me.RaisePropertyChanged("assignedArticle")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property directArticle() As ArticleDirectSearchById2Record
            Get
                Return Me.directArticleField
            End Get
            Set
                Me.directArticleField = value
                Me.RaisePropertyChanged("directArticle")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property documentData() As ArticleDocumentsByDocIdRecordSeq
            Get
                Return Me.documentDataField
            End Get
            Set
                Me.documentDataField = value
                Me.RaisePropertyChanged("documentData")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property eanNumber() As EanNumbersRecordSeq
            Get
                Return Me.eanNumberField
            End Get
            Set
                Me.eanNumberField = value
                Me.RaisePropertyChanged("eanNumber")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property immediateAttributs() As ImmediateAttributsRecordSeq
            Get
                Return Me.immediateAttributsField
            End Get
            Set
                Me.immediateAttributsField = value
                Me.RaisePropertyChanged("immediateAttributs")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property immediateInfo() As ImmediateInfosRecordSeq
            Get
                Return Me.immediateInfoField
            End Get
            Set
                Me.immediateInfoField = value
                Me.RaisePropertyChanged("immediateInfo")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property mainArticle() As MainArticlesRecordSeq
            Get
                Return Me.mainArticleField
            End Get
            Set
                Me.mainArticleField = value
                Me.RaisePropertyChanged("mainArticle")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property normalAustauschPrice() As ArticlePricesNormalAustauschRecordSeq
            Get
                Return Me.normalAustauschPriceField
            End Get
            Set
                Me.normalAustauschPriceField = value
                Me.RaisePropertyChanged("normalAustauschPrice")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property oenNumbers() As ArticleOENumbersRecordSeq
            Get
                Return Me.oenNumbersField
            End Get
            Set
                Me.oenNumbersField = value
                Me.RaisePropertyChanged("oenNumbers")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property replacedByNumber() As ReplacedByNumbersRecordSeq
            Get
                Return Me.replacedByNumberField
            End Get
            Set
                Me.replacedByNumberField = value
                Me.RaisePropertyChanged("replacedByNumber")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property replacedNumber() As ReplacedNumbersRecordSeq
            Get
                Return Me.replacedNumberField
            End Get
            Set
                Me.replacedNumberField = value
                Me.RaisePropertyChanged("replacedNumber")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property usageNumbers() As UsageNumbersRecordSeq
            Get
                Return Me.usageNumbersField
            End Get
            Set
                Me.usageNumbersField = value
                ' The notification name matches the property name character for character, so
                ' binding code that filters by name works on these strings.
                Me.RaisePropertyChanged("usageNumbers")
            End Set
        End Property
        
        ''' <summary>
        ''' Notifies only for whole-section replacement; the record does not subscribe to events
        ''' from its sections.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Reads the event's hidden backing field directly, the Visual Basic route for raising
            ' an event through a local delegate copy.
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ArticlesByIds2RecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Each element is one article record; elements can be Nothing, and the array itself is
        ''' Nothing until set.
        ''' </summary>
        Private arrayField() As ArticlesByIds2Record
        
        ''' <summary>
        ''' As in the other sequences, stored independently of the array and False by default.
        ''' </summary>
        Private emptyField As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As ArticlesByIds2Record()
            Get
                ' A caller iterating this array gets no notice if another part of the program
                ' replaces it through the setter.
                Return Me.arrayField
            End Get
            Set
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
                ' The empty flag is written and notified on its own; no event is raised for the
                ' array when only the flag changes.
                Me.RaisePropertyChanged("empty")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                ' Same null-safe invocation as the other classes; handlers see this sequence as
                ' sender.
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ArticlesByIds2Response
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Nothing until set; a response read from a reply with no data element leaves it Nothing,
        ''' so status should be checked before data is walked.
        ''' </summary>
        Private dataField As ArticlesByIds2RecordSeq
        
        ''' <summary>
        ''' A plain Integer with no nullable wrapper, so it reads 0 when unset and is always
        ''' written; 0 on a fresh object and 0 sent back cannot be told apart here.
        ''' </summary>
        Private statusField As Integer
        
        ''' <summary>
        ''' Text held independently of status; neither field is checked against the other.
        ''' </summary>
        Private statusTextField As String
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property data() As ArticlesByIds2RecordSeq
            Get
                ' The root of every read path through the response; callers test it and its array
                ' before indexing.
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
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
                ' Raises "status" on each assignment, including when the same code is written
                ' again.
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
                ' The last setter of the response; it stores the text exactly as given.
                Me.RaisePropertyChanged("statusText")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                ' Raised synchronously; a slow handler delays whichever code assigned the
                ' property.
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ArticlesByIdsRequest
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' articleId, articleIdPairs and articleLinkId are three separate inputs; the request does
        ''' not check which of them is set or whether they agree.
        ''' </summary>
        Private articleIdField As LongList
        
        Private articleIdPairsField As ArticleIdPairSeq
        
        Private articleLinkIdField As LongList
        
        ''' <summary>
        ''' Every Boolean switch in this request defaults to False and, being a value type, is
        ''' always serialized, so "not specified" cannot be expressed for any of them.
        ''' </summary>
        Private attributsField As Boolean
        
        ''' <summary>
        ''' country and lang are free strings with no format check here; Nothing is allowed and is
        ''' written as a nil element.
        ''' </summary>
        Private countryField As String
        
        Private directSearchField As Boolean
        
        Private documentsField As Boolean
        
        Private documentsDataField As Boolean
        
        Private eanNumbersField As Boolean
        
        Private immediateAttributsField As Boolean
        
        Private immediateInfoField As Boolean
        
        Private infoField As Boolean
        
        Private langField As String
        
        ''' <summary>
        ''' Nullable so that leaving it unset is distinct from sending 0; it is stored apart from
        ''' linkingTargetType, and neither is checked against the other.
        ''' </summary>
        Private linkingTargetIdField As System.Nullable(Of Long)
        
        Private linkingTargetTypeField As String
        
        Private mainArticlesField As Boolean
        
        ''' <summary>
        ''' manuId and modId are independent nullable ids; either may be set without the other.
        ''' </summary>
        Private manuIdField As System.Nullable(Of Long)
        
        Private modIdField As System.Nullable(Of Long)
        
        Private normalAustauschPriceField As Boolean
        
        Private oeNumbersField As Boolean
        
        ''' <summary>
        ''' Nullable(Of Integer) lets the request send no value at all rather than 0; its encoding
        ''' is left entirely to the caller.
        ''' </summary>
        Private priceDateField As System.Nullable(Of Integer)
        
        Private pricesField As Boolean
        
        ''' <summary>
        ''' Plain Integer with no nullable wrapper: an unset provider goes out as 0, and nothing
        ''' here rejects that.
        ''' </summary>
        Private providerField As Integer
        
        Private replacedByNumbersField As Boolean
        
        Private replacedNumbersField As Boolean
        
        Private usageNumbersField As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleId() As LongList
            Get
                ' Returns the list object itself, so filling it after assignment changes what gets
                ' serialized without raising "articleId".
                Return Me.articleIdField
            End Get
            Set
                Me.articleIdField = value
                ' The setter accepts Nothing; with IsNullable set the serializer then writes a nil
                ' element for this member.
                Me.RaisePropertyChanged("articleId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleIdPairs() As ArticleIdPairSeq
            Get
                Return Me.articleIdPairsField
            End Get
            Set
                Me.articleIdPairsField = value
                Me.RaisePropertyChanged("articleIdPairs")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleLinkId() As LongList
            Get
                Return Me.articleLinkIdField
            End Get
            Set
                Me.articleLinkIdField = value
                Me.RaisePropertyChanged("articleLinkId")
            End Set
        End Property
        
        '''<remarks/>
        Public Property attributs() As Boolean
            Get
                Return Me.attributsField
            End Get
            Set
                Me.attributsField = value
                ' Each switch's setter raises its own event name; setting several switches raises
                ' one event per assignment, in the order they are made.
                Me.RaisePropertyChanged("attributs")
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
                Me.RaisePropertyChanged("country")
            End Set
        End Property
        
        '''<remarks/>
        Public Property directSearch() As Boolean
            Get
                Return Me.directSearchField
            End Get
            Set
                Me.directSearchField = value
                Me.RaisePropertyChanged("directSearch")
            End Set
        End Property
        
        '''<remarks/>
        Public Property documents() As Boolean
            Get
                Return Me.documentsField
            End Get
            Set
                Me.documentsField = value
                Me.RaisePropertyChanged("documents")
            End Set
        End Property
        
        '''<remarks/>
        Public Property documentsData() As Boolean
            Get
                Return Me.documentsDataField
            End Get
            Set
                Me.documentsDataField = value
                Me.RaisePropertyChanged("documentsData")
            End Set
        End Property
        
        '''<remarks/>
        Public Property eanNumbers() As Boolean
            Get
                Return Me.eanNumbersField
            End Get
            Set
                Me.eanNumbersField = value
                Me.RaisePropertyChanged("eanNumbers")
            End Set
        End Property
        
        '''<remarks/>
        Public Property immediateAttributs() As Boolean
            Get
                Return Me.immediateAttributsField
            End Get
            Set
                Me.immediateAttributsField = value
                Me.RaisePropertyChanged("immediateAttributs")
            End Set
        End Property
        
        '''<remarks/>
        Public Property immediateInfo() As Boolean
            Get
                Return Me.immediateInfoField
            End Get
            Set
                Me.immediateInfoField = value
                Me.RaisePropertyChanged("immediateInfo")
            End Set
        End Property
        
        '''<remarks/>
        Public Property info() As Boolean
            Get
                Return Me.infoField
            End Get
            Set
                Me.infoField = value
                Me.RaisePropertyChanged("info")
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
                ' Stored as given; no trimming or case change happens before the value is
                ' serialized.
                Me.RaisePropertyChanged("lang")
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
                ' Clearing it to Nothing still raises "linkingTargetId", so listeners see the
                ' change from a value to no value.
                Me.RaisePropertyChanged("linkingTargetId")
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
                Me.RaisePropertyChanged("linkingTargetType")
            End Set
        End Property
        
        '''<remarks/>
        Public Property mainArticles() As Boolean
            Get
                Return Me.mainArticlesField
            End Get
            Set
                Me.mainArticlesField = value
                Me.RaisePropertyChanged("mainArticles")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property modId() As System.Nullable(Of Long)
            Get
                Return Me.modIdField
            End Get
            Set
                Me.modIdField = value
                Me.RaisePropertyChanged("modId")
            End Set
        End Property
        
        '''<remarks/>
        Public Property normalAustauschPrice() As Boolean
            Get
                Return Me.normalAustauschPriceField
            End Get
            Set
                Me.normalAustauschPriceField = value
                Me.RaisePropertyChanged("normalAustauschPrice")
            End Set
        End Property
        
        '''<remarks/>
        Public Property oeNumbers() As Boolean
            Get
                Return Me.oeNumbersField
            End Get
            Set
                Me.oeNumbersField = value
                Me.RaisePropertyChanged("oeNumbers")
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
                ' Assigning Nothing resets priceDate to no value and still notifies.
                Me.RaisePropertyChanged("priceDate")
            End Set
        End Property
        
        '''<remarks/>
        Public Property prices() As Boolean
            Get
                Return Me.pricesField
            End Get
            Set
                Me.pricesField = value
                Me.RaisePropertyChanged("prices")
            End Set
        End Property
        
        '''<remarks/>
        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set
                Me.providerField = value
                ' Every assignment raises "provider", including the value the field already holds.
                Me.RaisePropertyChanged("provider")
            End Set
        End Property
        
        '''<remarks/>
        Public Property replacedByNumbers() As Boolean
            Get
                Return Me.replacedByNumbersField
            End Get
            Set
                Me.replacedByNumbersField = value
                Me.RaisePropertyChanged("replacedByNumbers")
            End Set
        End Property
        
        '''<remarks/>
        Public Property replacedNumbers() As Boolean
            Get
                Return Me.replacedNumbersField
            End Get
            Set
                Me.replacedNumbersField = value
                Me.RaisePropertyChanged("replacedNumbers")
            End Set
        End Property
        
        '''<remarks/>
        Public Property usageNumbers() As Boolean
            Get
                Return Me.usageNumbersField
            End Get
            Set
                Me.usageNumbersField = value
                ' Last switch of the request; like the others it only stores and notifies.
                Me.RaisePropertyChanged("usageNumbers")
            End Set
        End Property
        
        ''' <summary>
        ''' Listeners on a request hear about its own fields only; changes inside the assigned id
        ''' lists raise nothing here.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                ' Invokes all handlers with this request as sender; a handler that throws stops
                ' later handlers and surfaces in the setter that assigned the value.
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
End Namespace
