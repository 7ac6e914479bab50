' Defines the request, response, record and list types that are serialized as SOAP-encoded
' elements for article calls: thumbnails by article id, article documents, and filtering articles
' by criteria values. Request types carry an article id or ids, a provider number and optional
' language, country, type and criteria filters. Each response type wraps an integer status, a
' status text and a data object. Each data object pairs a record or string array with a separate
' empty flag. Every property setter stores its backing field and then raises PropertyChanged with
' the property's own name, and no setter validates, trims or converts what it is given.
Namespace TecDoc

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>
    Public Class ThumbnailByArticleIdResponse
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Backing store for data. It stays Nothing until it is assigned or filled by
        ''' deserialization, so readers must test it before reaching into the payload.
        ''' </summary>
        Private dataField As ThumbnailByArticleIdRecordSeq

        ''' <summary>
        ''' Integer with no nullable marking, so a response that was never filled reads as status 0.
        ''' Nothing in this class gives the numbers a meaning; callers compare them against the
        ''' codes they expect.
        ''' </summary>
        Private statusField As Integer

        ''' <summary>
        ''' Text that travels beside status. It may be Nothing, because the property allows a nil
        ''' element.
        ''' </summary>
        Private statusTextField As String

        ''' <summary>
        ''' Raised only from RaisePropertyChanged. VB's RaiseEvent does nothing when no handler is
        ''' attached, so the class works with or without listeners.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' The XML serializer needs this public parameterless constructor to create an instance
        ''' before it sets properties. Replacing it with a constructor that takes arguments would
        ''' stop responses from being read back.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)>
        Public Property data() As ThumbnailByArticleIdRecordSeq
            Get
                ' Returns the stored reference, not a copy. Editing the returned object's
                ' properties raises events on that object, and nothing is raised on this response.
                Return Me.dataField
            End Get
            Set(value As ThumbnailByArticleIdRecordSeq)
                ' The field is assigned before the event fires, so a handler that reads data
                ' already sees the new value. Reversing the two lines would hand listeners stale
                ' state.
                Me.dataField = value
                ' Fires on every assignment, including one that repeats the current value.
                ' Listeners must tolerate notifications that do not come with a real change.
                Me.RaisePropertyChanged("data")
            End Set
        End Property

        '''<remarks/>
        Public Property status() As Integer
            Get
                ' Plain read of the field. A status that was never set returns 0, not Nothing.
                Return Me.statusField
            End Get
            Set(value As Integer)
                ' Assigning status always raises "status", for example for a call that sets 0 over
                ' 0.
                Me.statusField = value
                Me.RaisePropertyChanged("status")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)>
        Public Property statusText() As String
            Get
                ' Can return Nothing, either when no text arrived or when the element was nil.
                Return Me.statusTextField
            End Get
            Set(value As String)
                ' Stored exactly as given. Empty and Nothing are kept as different values.
                Me.statusTextField = value
                ' The string literal must match the property name exactly. Renaming the property
                ' without changing this text would notify bound observers about a property that no
                ' longer exists.
                Me.RaisePropertyChanged("statusText")
            End Set
        End Property

        ''' <summary>
        ''' Protected, so a derived class can raise notifications for its own properties. The name
        ''' is passed through unchecked, with Me as sender.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>
    Public Class ThumbnailByArticleIdRequest
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Long with no nullable form, so the request always carries an article id. If the caller
        ''' forgets to set it, the id sent is 0.
        ''' </summary>
        Private articleIdField As Long

        ''' <summary>
        ''' Defaults to 0 when unset. Like every other member, it is sent as is, with no range
        ''' check.
        ''' </summary>
        Private providerField As Integer

        ''' <summary>
        ''' The same notification pattern as the response classes. Each class declares its own event
        ''' and raiser and shares none of them.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' No SoapElementAttribute is applied here, so the element takes the property's name. Being
        ''' a value type, it can never be written as nil.
        ''' </summary>
        Public Property articleId() As Long
            Get
                Return Me.articleIdField
            End Get
            Set(value As Long)
                ' Any Long is accepted, including 0 and negative values. Validation, if needed,
                ' belongs to the caller.
                Me.articleIdField = value
                Me.RaisePropertyChanged("articleId")
            End Set
        End Property

        '''<remarks/>
        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set(value As Integer)
                ' The setter stores first and raises second, as every setter in these types does.
                Me.providerField = value
                Me.RaisePropertyChanged("provider")
            End Set
        End Property

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' A new PropertyChangedEventArgs is built for each call. It holds only the name, not
            ' the old or new value.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>
    Public Class ArticleDocumentsResponse
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Document payload for a response. Its array and empty flag come from the reply and are
        ''' not checked against each other here.
        ''' </summary>
        Private dataField As ArticleDocumentsRecordSeq

        ''' <summary>
        ''' As with the other responses, an unset status reads 0.
        ''' </summary>
        Private statusField As Integer

        ''' <summary>
        ''' Optional text. IsNullable on its property allows a nil element.
        ''' </summary>
        Private statusTextField As String

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Public Sub New()
            MyBase.New()
        End Sub

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)>
        Public Property data() As ArticleDocumentsRecordSeq
            Get
                ' Returns the wrapper itself. Code that reads records goes through data, then
                ' array, and must test both for Nothing.
                Return Me.dataField
            End Get
            Set(value As ArticleDocumentsRecordSeq)
                ' Replacing data swaps the whole wrapper and raises "data". Listeners attached to
                ' the old wrapper keep pointing at it.
                Me.dataField = value
                Me.RaisePropertyChanged("data")
            End Set
        End Property

        '''<remarks/>
        Public Property status() As Integer
            Get
                Return Me.statusField
            End Get
            Set(value As Integer)
                Me.statusField = value
                Me.RaisePropertyChanged("status")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)>
        Public Property statusText() As String
            Get
                ' May be Nothing for a reply that carried no text.
                Return Me.statusTextField
            End Get
            Set(value As String)
                Me.statusTextField = value
                Me.RaisePropertyChanged("statusText")
            End Set
        End Property

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The raiser is scoped to this class, so each type notifies independently.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>
    Public Class ArticleDocumentsRecordSeq
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Record array that can be Nothing, zero-length or filled. It is kept exactly as received,
        ''' with no sorting or duplicate removal.
        ''' </summary>
        Private arrayField As ArticleDocumentsRecord()

        ''' <summary>
        ''' Stored independently of array. A reply with empty set to True and a two-record array is
        ''' kept unchanged, so readers that iterate must still test array for Nothing instead of
        ''' relying on this flag.
        ''' </summary>
        Private emptyField As Boolean

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Public Sub New()
            MyBase.New()
        End Sub

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)>
        Public Property array() As ArticleDocumentsRecord()
            Get
                ' Returns the array reference. Replacing an element inside it raises no event,
                ' because only assignment of the whole array is observed.
                Return Me.arrayField
            End Get
            Set(value As ArticleDocumentsRecord())
                ' Setting a new array raises "array" but does not touch empty. Code that builds a
                ' sequence by hand must set both.
                Me.arrayField = value
                Me.RaisePropertyChanged("array")
            End Set
        End Property

        '''<remarks/>
        Public Property empty() As Boolean
            Get
                ' A Boolean that reads False until it is set, whether or not any records exist.
                Return Me.emptyField
            End Get
            Set(value As Boolean)
                ' Changing empty leaves array untouched, as above.
                Me.emptyField = value
                Me.RaisePropertyChanged("empty")
            End Set
        End Property

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The same raiser body as in every other class in this namespace.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>
    Public Class ArticleDocumentsRecord
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' File name for one document record. All string fields in this record allow nil, so each
        ''' may be Nothing.
        ''' </summary>
        Private docFileNameField As String

        ''' <summary>
        ''' Name of the file type, held as free text, with no lookup here.
        ''' </summary>
        Private docFileTypeNameField As String

        ''' <summary>
        ''' String, unlike the Long link and type ids. It therefore compares as text: "10" sorts
        ''' before "9", so parse it before any numeric ordering.
        ''' </summary>
        Private docIdField As String

        ''' <summary>
        ''' Nullable Long. HasValue is False when the element was nil or absent, and reading .Value
        ''' in that state throws InvalidOperationException.
        ''' </summary>
        Private docLinkIdField As Nullable(Of Long)

        ''' <summary>
        ''' Descriptive text of the document, stored verbatim.
        ''' </summary>
        Private docTextField As String

        ''' <summary>
        ''' Nullable type id. Check HasValue before comparing it with a number, because Nothing
        ''' compared with 5 does not give True.
        ''' </summary>
        Private docTypeIdField As Nullable(Of Long)

        ''' <summary>
        ''' Type name that travels with docTypeId. Nothing here ensures the two agree.
        ''' </summary>
        Private docTypeNameField As String

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Public Sub New()
            MyBase.New()
        End Sub

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)>
        Public Property docFileName() As String
            Get
                ' Each getter in this record returns the stored value unchanged, with no
                ' defaulting of Nothing to an empty string.
                Return Me.docFileNameField
            End Get
            Set(value As String)
                Me.docFileNameField = value
                Me.RaisePropertyChanged("docFileName")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)>
        Public Property docFileTypeName() As String
            Get
                Return Me.docFileTypeNameField
            End Get
            Set(value As String)
                Me.docFileTypeNameField = value
                Me.RaisePropertyChanged("docFileTypeName")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)>
        Public Property docId() As String
            Get
                Return Me.docIdField
            End Get
            Set(value As String)
                Me.docIdField = value
                Me.RaisePropertyChanged("docId")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)>
        Public Property docLinkId() As Nullable(Of Long)
            Get
                ' Returns the Nullable as is. Assigning it to a plain Long variable throws when it
                ' has no value.
                Return Me.docLinkIdField
            End Get
            Set(value As Nullable(Of Long))
                ' Accepts Nothing, which clears the id and still raises "docLinkId".
                Me.docLinkIdField = value
                Me.RaisePropertyChanged("docLinkId")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)>
        Public Property docText() As String
            Get
                Return Me.docTextField
            End Get
            Set(value As String)
                Me.docTextField = value
                Me.RaisePropertyChanged("docText")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)>
        Public Property docTypeId() As Nullable(Of Long)
            Get
                ' A nullable id like docLinkId, with the same rule of checking HasValue first.
                Return Me.docTypeIdField
            End Get
            Set(value As Nullable(Of Long))
                ' Setting the type id leaves docTypeName as it was. The two are independent
                ' fields.
                Me.docTypeIdField = value
                Me.RaisePropertyChanged("docTypeId")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)>
        Public Property docTypeName() As String
            Get
                Return Me.docTypeNameField
            End Get
            Set(value As String)
                Me.docTypeNameField = value
                Me.RaisePropertyChanged("docTypeName")
            End Set
        End Property

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>
    Public Class ArticleDocumentsRequest
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Required article id for the documents request. It is a non-nullable Long, so it defaults
        ''' to 0 when unset.
        ''' </summary>
        Private articleIdField As Long

        ''' <summary>
        ''' Optional link id. Leaving it Nothing sends a nil element, not 0.
        ''' </summary>
        Private articleLinkIdField As Nullable(Of Long)

        ''' <summary>
        ''' Country text sent as is, with no format check.
        ''' </summary>
        Private countryField As String

        ''' <summary>
        ''' Optional document type filter. Nothing means no value is supplied for this element.
        ''' </summary>
        Private docTypeIdField As Nullable(Of Long)

        ''' <summary>
        ''' Language text, unchecked, like country.
        ''' </summary>
        Private langField As String

        ''' <summary>
        ''' Provider number. It is a plain Integer, so it is sent as 0 when unset.
        ''' </summary>
        Private providerField As Integer

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Like the thumbnail request's article id, this has no SOAP element attribute, so the
        ''' element name follows the property name.
        ''' </summary>
        Public Property articleId() As Long
            Get
                Return Me.articleIdField
            End Get
            Set(value As Long)
                ' Stored without validation. A caller passing 0 by mistake gets no error here.
                Me.articleIdField = value
                Me.RaisePropertyChanged("articleId")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)>
        Public Property articleLinkId() As Nullable(Of Long)
            Get
                ' Can return Nothing, which is distinct from a link id of 0.
                Return Me.articleLinkIdField
            End Get
            Set(value As Nullable(Of Long))
                ' Nothing is accepted and raises "articleLinkId" like any other value.
                Me.articleLinkIdField = value
                Me.RaisePropertyChanged("articleLinkId")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)>
        Public Property country() As String
            Get
                Return Me.countryField
            End Get
            Set(value As String)
                Me.countryField = value
                Me.RaisePropertyChanged("country")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)>
        Public Property docTypeId() As Nullable(Of Long)
            Get
                ' Nullable, like articleLinkId. Test HasValue before reading Value.
                Return Me.docTypeIdField
            End Get
            Set(value As Nullable(Of Long))
                Me.docTypeIdField = value
                Me.RaisePropertyChanged("docTypeId")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)>
        Public Property lang() As String
            Get
                Return Me.langField
            End Get
            Set(value As String)
                ' Stored verbatim. An empty string is sent as an empty element, while Nothing is
                ' sent as nil.
                Me.langField = value
                Me.RaisePropertyChanged("lang")
            End Set
        End Property

        '''<remarks/>
        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set(value As Integer)
                Me.providerField = value
                ' Raised for every provider assignment, including repeats of the same number.
                Me.RaisePropertyChanged("provider")
            End Set
        End Property

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>
    Public Class CriteriaFilterArticlesByValuesIntervalSingleRequest
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' All article ids travel in one string. This class does no splitting or joining, so the
        ''' caller builds the text in the form the service expects.
        ''' </summary>
        Private articleIdsField As String

        ''' <summary>
        ''' Link ids packed into a single string, handled like articleIds.
        ''' </summary>
        Private articleLinkIdsField As String

        Private countryField As String

        ''' <summary>
        ''' First criteria id. It is nullable, so leaving it Nothing sends nil.
        ''' </summary>
        Private criteriaIdField As Nullable(Of Long)

        ''' <summary>
        ''' Second criteria id, independent of the first. Either may be set without the other.
        ''' </summary>
        Private criteriaId2Field As Nullable(Of Long)

        ''' <summary>
        ''' A plain Boolean that is sent as False unless it is set.
        ''' </summary>
        Private flagDateField As Boolean

        Private langField As String

        ''' <summary>
        ''' Target type text, passed through unchanged.
        ''' </summary>
        Private linkingTargetTypeField As String

        ''' <summary>
        ''' Provider number, defaulting to 0 as in the other requests.
        ''' </summary>
        Private providerField As Integer

        ''' <summary>
        ''' First value, held as a string. Nothing here parses it or compares it with value2.
        ''' </summary>
        Private value1Field As String

        ''' <summary>
        ''' Second value. No ordering against value1 is enforced, so a caller that swaps them sends
        ''' them swapped.
        ''' </summary>
        Private value2Field As String

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Public Sub New()
            MyBase.New()
        End Sub

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)>
        Public Property articleIds() As String
            Get
                ' Returns the packed string as stored, with no normalization.
                Return Me.articleIdsField
            End Get
            Set(value As String)
                Me.articleIdsField = value
                Me.RaisePropertyChanged("articleIds")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)>
        Public Property articleLinkIds() As String
            Get
                Return Me.articleLinkIdsField
            End Get
            Set(value As String)
                Me.articleLinkIdsField = value
                Me.RaisePropertyChanged("articleLinkIds")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)>
        Public Property country() As String
            Get
                Return Me.countryField
            End Get
            Set(value As String)
                Me.countryField = value
                Me.RaisePropertyChanged("country")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)>
        Public Property criteriaId() As Nullable(Of Long)
            Get
                Return Me.criteriaIdField
            End Get
            Set(value As Nullable(Of Long))
                ' Storing Nothing clears the filter id and still raises "criteriaId".
                Me.criteriaIdField = value
                Me.RaisePropertyChanged("criteriaId")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)>
        Public Property criteriaId2() As Nullable(Of Long)
            Get
                Return Me.criteriaId2Field
            End Get
            Set(value As Nullable(Of Long))
                Me.criteriaId2Field = value
                Me.RaisePropertyChanged("criteriaId2")
            End Set
        End Property

        '''<remarks/>
        Public Property flagDate() As Boolean
            Get
                ' False by default. As a value type it is always present in the request.
                Return Me.flagDateField
            End Get
            Set(value As Boolean)
                ' The setter stores the flag, then raises "flagDate".
                Me.flagDateField = value
                Me.RaisePropertyChanged("flagDate")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)>
        Public Property lang() As String
            Get
                Return Me.langField
            End Get
            Set(value As String)
                Me.langField = value
                Me.RaisePropertyChanged("lang")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)>
        Public Property linkingTargetType() As String
            Get
                ' May be Nothing, which is written as nil because of IsNullable.
                Return Me.linkingTargetTypeField
            End Get
            Set(value As String)
                Me.linkingTargetTypeField = value
                Me.RaisePropertyChanged("linkingTargetType")
            End Set
        End Property

        '''<remarks/>
        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set(value As Integer)
                Me.providerField = value
                Me.RaisePropertyChanged("provider")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)>
        Public Property value1() As String
            Get
                ' Returned verbatim. Any trimming or number formatting is up to the caller.
                Return Me.value1Field
            End Get
            Set(value As String)
                Me.value1Field = value
                Me.RaisePropertyChanged("value1")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)>
        Public Property value2() As String
            Get
                Return Me.value2Field
            End Get
            Set(value As String)
                ' Stored without parsing. A value such as "abc" is accepted here and only fails,
                ' if at all, where it is used.
                Me.value2Field = value
                Me.RaisePropertyChanged("value2")
            End Set
        End Property

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The same raiser as the single-string variant. The two request classes share no base
            ' type.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>
    Public Class CriteriaFilterArticlesByValuesIntervalStringListRequest
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Unlike the single-string request, the ids here are a StringList wrapper, so each id can
        ''' be its own array element, with a separate empty flag.
        ''' </summary>
        Private articleIdsField As StringList

        ''' <summary>
        ''' Link ids in a StringList. Nothing sends nil for the whole list.
        ''' </summary>
        Private articleLinkIdsField As StringList

        Private countryField As String

        ''' <summary>
        ''' Nullable criteria id, with the same behavior as in the single-string request.
        ''' </summary>
        Private criteriaIdField As Nullable(Of Long)

        Private criteriaId2Field As Nullable(Of Long)

        ''' <summary>
        ''' Boolean flag, sent as False when unset.
        ''' </summary>
        Private flagDateField As Boolean

        Private langField As String

        Private linkingTargetTypeField As String

        Private providerField As Integer

        Private value1Field As String

        Private value2Field As String

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Public Sub New()
            MyBase.New()
        End Sub

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)>
        Public Property articleIds() As StringList
            Get
                ' Returns the wrapper reference. Editing its array raises events on the
                ' StringList, not on this request.
                Return Me.articleIdsField
            End Get
            Set(value As StringList)
                ' Replacing the list raises "articleIds". Event handlers on the old StringList
                ' stay attached to that old object.
                Me.articleIdsField = value
                Me.RaisePropertyChanged("articleIds")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)>
        Public Property articleLinkIds() As StringList
            Get
                Return Me.articleLinkIdsField
            End Get
            Set(value As StringList)
                ' Setting link ids leaves articleIds untouched. The two lists are independent.
                Me.articleLinkIdsField = value
                Me.RaisePropertyChanged("articleLinkIds")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)>
        Public Property country() As String
            Get
                Return Me.countryField
            End Get
            Set(value As String)
                Me.countryField = value
                Me.RaisePropertyChanged("country")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)>
        Public Property criteriaId() As Nullable(Of Long)
            Get
                Return Me.criteriaIdField
            End Get
            Set(value As Nullable(Of Long))
                Me.criteriaIdField = value
                Me.RaisePropertyChanged("criteriaId")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)>
        Public Property criteriaId2() As Nullable(Of Long)
            Get
                Return Me.criteriaId2Field
            End Get
            Set(value As Nullable(Of Long))
                Me.criteriaId2Field = value
                Me.RaisePropertyChanged("criteriaId2")
            End Set
        End Property

        '''<remarks/>
        Public Property flagDate() As Boolean
            Get
                ' Same default and notification behavior as in the single-string variant.
                Return Me.flagDateField
            End Get
            Set(value As Boolean)
                Me.flagDateField = value
                Me.RaisePropertyChanged("flagDate")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)>
        Public Property lang() As String
            Get
                Return Me.langField
            End Get
            Set(value As String)
                Me.langField = value
                Me.RaisePropertyChanged("lang")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)>
        Public Property linkingTargetType() As String
            Get
                Return Me.linkingTargetTypeField
            End Get
            Set(value As String)
                Me.linkingTargetTypeField = value
                Me.RaisePropertyChanged("linkingTargetType")
            End Set
        End Property

        '''<remarks/>
        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set(value As Integer)
                Me.providerField = value
                Me.RaisePropertyChanged("provider")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)>
        Public Property value1() As String
            Get
                ' String value with no parsing, as in the single-string request.
                Return Me.value1Field
            End Get
            Set(value As String)
                Me.value1Field = value
                Me.RaisePropertyChanged("value1")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)>
        Public Property value2() As String
            Get
                Return Me.value2Field
            End Get
            Set(value As String)
                Me.value2Field = value
                Me.RaisePropertyChanged("value2")
            End Set
        End Property

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Each instance raises only its own events.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://datatype.cat.tecdoc.net")>
    Public Class StringList
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' String array that may be Nothing, zero-length, or contain Nothing entries. All of these
        ''' are stored as given.
        ''' </summary>
        Private arrayField As String()

        ''' <summary>
        ''' Separate flag that is not derived from array. For example, a three-element array with
        ''' empty still False and one with empty True are both kept as set, so whoever fills a
        ''' StringList must set both.
        ''' </summary>
        Private emptyField As Boolean

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Public Sub New()
            MyBase.New()
        End Sub

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)>
        Public Property array() As String()
            Get
                ' Returns the array itself. Changing an element in place raises no notification.
                Return Me.arrayField
            End Get
            Set(value As String())
                ' Assigning a new array raises "array" without updating empty.
                Me.arrayField = value
                Me.RaisePropertyChanged("array")
            End Set
        End Property

        '''<remarks/>
        Public Property empty() As Boolean
            Get
                ' Reads False until it is set, even when array is Nothing.
                Return Me.emptyField
            End Get
            Set(value As Boolean)
                ' Setting empty changes only the flag. The array is not cleared.
                Me.emptyField = value
                Me.RaisePropertyChanged("empty")
            End Set
        End Property

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Raised with Me as sender, so a listener on several lists can tell which one changed.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>
    Public Class CriteriaFilterArticlesByValuesIntervalRecord
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Both ids in this result record are nullable. A record may carry either one, both or
        ''' neither.
        ''' </summary>
        Private articleIdField As Nullable(Of Long)

        ''' <summary>
        ''' Link id that can be Nothing independently of articleId. Test HasValue on each before
        ''' use.
        ''' </summary>
        Private articleLinkIdField As Nullable(Of Long)

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Public Sub New()
            MyBase.New()
        End Sub

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)>
        Public Property articleId() As Nullable(Of Long)
            Get
                ' Returns the Nullable as is. Converting it to Long when it is empty throws.
                Return Me.articleIdField
            End Get
            Set(value As Nullable(Of Long))
                Me.articleIdField = value
                ' The notification uses the literal "articleId", which must stay equal to the
                ' property name.
                Me.RaisePropertyChanged("articleId")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)>
        Public Property articleLinkId() As Nullable(Of Long)
            Get
                ' Can return Nothing even when articleId has a value.
                Return Me.articleLinkIdField
            End Get
            Set(value As Nullable(Of Long))
                ' Storing a link id does not touch articleId.
                Me.articleLinkIdField = value
                Me.RaisePropertyChanged("articleLinkId")
            End Set
        End Property

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Plain event raiser with no duplicate suppression.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>
    Public Class CriteriaFilterArticlesByValuesIntervalRecordSeq
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Result records for the criteria filter. They are kept in received order and may be
        ''' Nothing or empty.
        ''' </summary>
        Private arrayField As CriteriaFilterArticlesByValuesIntervalRecord()

        ''' <summary>
        ''' Independent of array, as in the other sequence types. Test array for Nothing before
        ''' looping over it.
        ''' </summary>
        Private emptyField As Boolean

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Public Sub New()
            MyBase.New()
        End Sub

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)>
        Public Property array() As CriteriaFilterArticlesByValuesIntervalRecord()
            Get
                ' Returns the stored array reference. Callers share it with this object.
                Return Me.arrayField
            End Get
            Set(value As CriteriaFilterArticlesByValuesIntervalRecord())
                ' Replacing the array raises "array". Per-element changes are reported only by
                ' each record's own event.
                Me.arrayField = value
                Me.RaisePropertyChanged("array")
            End Set
        End Property

        '''<remarks/>
        Public Property empty() As Boolean
            Get
                ' False by default, whatever the array holds.
                Return Me.emptyField
            End Get
            Set(value As Boolean)
                Me.emptyField = value
                Me.RaisePropertyChanged("empty")
            End Set
        End Property

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),
     System.SerializableAttribute(),
     System.Diagnostics.DebuggerStepThroughAttribute(),
     System.ComponentModel.DesignerCategoryAttribute("code"),
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>
    Public Class CriteriaFilterArticlesByValuesIntervalResponse
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Payload for the criteria filter reply. It is Nothing until it is set or deserialized.
        ''' </summary>
        Private dataField As CriteriaFilterArticlesByValuesIntervalRecordSeq

        ''' <summary>
        ''' Integer status that defaults to 0, like the other responses.
        ''' </summary>
        Private statusField As Integer

        ''' <summary>
        ''' Optional status text that may be Nothing.
        ''' </summary>
        Private statusTextField As String

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Public Sub New()
            MyBase.New()
        End Sub

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)>
        Public Property data() As CriteriaFilterArticlesByValuesIntervalRecordSeq
            Get
                ' Readers go through data and then array, checking each level for Nothing.
                Return Me.dataField
            End Get
            Set(value As CriteriaFilterArticlesByValuesIntervalRecordSeq)
                ' The field is assigned before the "data" notification, so handlers see the new
                ' wrapper.
                Me.dataField = value
                Me.RaisePropertyChanged("data")
            End Set
        End Property

        '''<remarks/>
        Public Property status() As Integer
            Get
                Return Me.statusField
            End Get
            Set(value As Integer)
                ' Stored without range checks. Any Integer is accepted.
                Me.statusField = value
                Me.RaisePropertyChanged("status")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)>
        Public Property statusText() As String
            Get
                Return Me.statusTextField
            End Get
            Set(value As String)
                ' Stored verbatim, with Nothing and empty kept distinct.
                Me.statusTextField = value
                Me.RaisePropertyChanged("statusText")
            End Set
        End Property

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Raises PropertyChanged for this response only. Nested wrappers and records raise
            ' their own events separately.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

End Namespace
