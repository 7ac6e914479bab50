' Defines the SOAP-encoded data objects exchanged with the article-document operations. Request
' classes carry the query parameters. Response classes wrap a status code, a status text and a
' data payload, and each payload is a sequence class holding an array of records plus a separate
' empty flag. Every class keeps its values in private backing fields behind properties whose
' setters write the field and then raise PropertyChanged with the property's name, so observers
' see each assignment. The XmlSerializer, guided by the Soap attributes, fills these objects from
' a reply and reads them to write a request; no property validates its value or relates it to
' another.
Option Strict On
Option Explicit On


Namespace TecDoc
    
    ''' <summary>
    ''' Wraps an array of coordinate records with a separate empty flag. The two are assigned
    ''' independently and nothing here keeps empty in step with whether array is Nothing or has zero
    ''' length, so a reader should check both. The SoapType namespace must match the one the service
    ''' writes, or the serializer cannot map the incoming type to this class.
    ''' CsgDocumentDataByArticleId2Record holds one of these in coSeq.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class CoordinatesByArticleDocumentRecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Starts as Nothing until the setter or the serializer assigns it. The getter hands back
        ''' this same array reference, so changing an element in place raises no PropertyChanged;
        ''' only assigning a whole array does.
        ''' </summary>
        Private arrayField() As CoordinatesByArticleDocumentRecord
        
        ''' <summary>
        ''' A plain Boolean that defaults to False. Without IsNullable it is always written in a
        ''' request, and it stays False when a reply omits it.
        ''' </summary>
        Private emptyField As Boolean
        
        ''' <summary>
        ''' IsNullable makes the serializer write an explicit nil element when array is Nothing
        ''' rather than dropping the element, and read a nil element back as Nothing.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As CoordinatesByArticleDocumentRecord()
            Get
                Return Me.arrayField
            End Get
            Set
                ' The field is written before the event is raised, so a handler that reads array
                ' back sees the new value. No comparison is made, so assigning the same reference
                ' again still fires the event.
                Me.arrayField = value
                ' The literal must match the property name exactly, since listeners such as data
                ' bindings match notifications by name. Renaming the property without updating
                ' this string silently stops its updates.
                Me.RaisePropertyChanged("array")
            End Set
        End Property
        
        ''' <summary>
        ''' No SoapElement attribute, so the default mapping applies and the value cannot be sent as
        ''' nil.
        ''' </summary>
        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set
                Me.emptyField = value
                Me.RaisePropertyChanged("empty")
            End Set
        End Property
        
        ''' <summary>
        ''' Declared to satisfy INotifyPropertyChanged. When no handler is attached, RaiseEvent does
        ''' nothing, so the setters work whether or not anything subscribes.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected so a derived class can raise notifications for its own members. Each call
        ''' allocates new PropertyChangedEventArgs, and the handlers run synchronously on the
        ''' caller's thread before the setter returns.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Passes Me as the sender, so one handler attached to several objects can tell which
            ' one changed.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Holds one coordinate entry. Every member is a Nullable, so any of them may be absent in a
    ''' reply and read as Nothing; callers must test HasValue first, because .Value throws
    ''' InvalidOperationException when no value is present. The four x and y values are stored
    ''' independently and never compared, so a record with x1Value 40 and x2Value 10 is kept exactly
    ''' as given.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class CoordinatesByArticleDocumentRecord
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' An Integer, unlike the Long ids and coordinates, so a reply value outside the Int32
        ''' range cannot be read into it.
        ''' </summary>
        Private numberField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' A 64-bit Long, like partArticleLinkId, so ids above 2,147,483,647 fit.
        ''' </summary>
        Private partArticleIdField As System.Nullable(Of Long)
        
        Private partArticleLinkIdField As System.Nullable(Of Long)
        
        Private subNumberField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' A raw Integer; the code gives its values no meaning and maps none of them to an enum.
        ''' </summary>
        Private typeField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' A Long like the other three coordinate fields; no value is converted, scaled or
        ''' range-checked anywhere here.
        ''' </summary>
        Private x1ValueField As System.Nullable(Of Long)
        
        Private x2ValueField As System.Nullable(Of Long)
        
        Private y1ValueField As System.Nullable(Of Long)
        
        Private y2ValueField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' With IsNullable true, a Nothing value is serialized as a nil element rather than left
        ''' out. A reply with a nil or missing element leaves the property as Nothing.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property number() As System.Nullable(Of Integer)
            Get
                Return Me.numberField
            End Get
            Set
                ' Assigning 3 stores 3 and raises PropertyChanged with "number". Assigning Nothing
                ' raises it too, so observers must handle the cleared state.
                Me.numberField = value
                Me.RaisePropertyChanged("number")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property partArticleId() As System.Nullable(Of Long)
            Get
                Return Me.partArticleIdField
            End Get
            Set
                Me.partArticleIdField = value
                Me.RaisePropertyChanged("partArticleId")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property partArticleLinkId() As System.Nullable(Of Long)
            Get
                Return Me.partArticleLinkIdField
            End Get
            Set
                Me.partArticleLinkIdField = value
                Me.RaisePropertyChanged("partArticleLinkId")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property subNumber() As System.Nullable(Of Integer)
            Get
                Return Me.subNumberField
            End Get
            Set
                Me.subNumberField = value
                Me.RaisePropertyChanged("subNumber")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property type() As System.Nullable(Of Integer)
            Get
                Return Me.typeField
            End Get
            Set
                Me.typeField = value
                Me.RaisePropertyChanged("type")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property x1Value() As System.Nullable(Of Long)
            Get
                Return Me.x1ValueField
            End Get
            Set
                ' As with every setter here, the value is not checked against x2Value, and the
                ' event fires even when the new value equals the old one.
                Me.x1ValueField = value
                Me.RaisePropertyChanged("x1Value")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property x2Value() As System.Nullable(Of Long)
            Get
                Return Me.x2ValueField
            End Get
            Set
                Me.x2ValueField = value
                Me.RaisePropertyChanged("x2Value")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property y1Value() As System.Nullable(Of Long)
            Get
                Return Me.y1ValueField
            End Get
            Set
                Me.y1ValueField = value
                Me.RaisePropertyChanged("y1Value")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property y2Value() As System.Nullable(Of Long)
            Get
                Return Me.y2ValueField
            End Get
            Set
                Me.y2ValueField = value
                Me.RaisePropertyChanged("y2Value")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Identical to the helper in every other class here, because no common base class
            ' shares it.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Carries the parameters for a coordinates lookup. Both csgId and provider are value types
    ''' without IsNullable, so both are always serialized; leaving them unassigned sends 0 for each.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class CoordinatesByArticleDocumentRequest
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' A Long here, while CsgDocumentsByArticleIdRecord declares csgId as Nullable(Of Long).
        ''' Option Strict makes copying one into the other an explicit step through .Value or
        ''' GetValueOrDefault, and for a record whose csgId is Nothing, GetValueOrDefault yields 0.
        ''' </summary>
        Private csgIdField As Long
        
        Private providerField As Integer
        
        Public Property csgId() As Long
            Get
                Return Me.csgIdField
            End Get
            Set
                ' A negative or zero value is accepted unchanged, because no setter here checks
                ' ranges.
                Me.csgIdField = value
                Me.RaisePropertyChanged("csgId")
            End Set
        End Property
        
        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set
                Me.providerField = value
                Me.RaisePropertyChanged("provider")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Holds one document entry for an article: two strings and a nullable numeric csgId. Because
    ''' csgDocId is a String while csgId is a number, the two cannot be compared without a
    ''' conversion.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class CsgDocumentsByArticleIdRecord
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' A String, so an identifier with leading zeros keeps them. It may be Nothing when the
        ''' reply sends nil.
        ''' </summary>
        Private csgDocIdField As String
        
        Private csgFileNameField As String
        
        Private csgIdField As System.Nullable(Of Long)
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property csgDocId() As String
            Get
                Return Me.csgDocIdField
            End Get
            Set
                Me.csgDocIdField = value
                Me.RaisePropertyChanged("csgDocId")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property csgFileName() As String
            Get
                Return Me.csgFileNameField
            End Get
            Set
                Me.csgFileNameField = value
                Me.RaisePropertyChanged("csgFileName")
            End Set
        End Property
        
        ''' <summary>
        ''' May be Nothing when the reply omits it, so test HasValue before passing it on as a Long.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property csgId() As System.Nullable(Of Long)
            Get
                Return Me.csgIdField
            End Get
            Set
                Me.csgIdField = value
                Me.RaisePropertyChanged("csgId")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Has the same array-plus-empty shape as the coordinate sequence, but carries document
    ''' records; CsgDocumentsByArticleIdResponse exposes it as data.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class CsgDocumentsByArticleIdRecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private arrayField() As CsgDocumentsByArticleIdRecord
        
        Private emptyField As Boolean
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As CsgDocumentsByArticleIdRecord()
            Get
                ' Returns the stored reference, which may be Nothing or a zero-length array; code
                ' that loops over it must handle both.
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
                Me.RaisePropertyChanged("array")
            End Set
        End Property
        
        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set
                Me.emptyField = value
                Me.RaisePropertyChanged("empty")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Holds the reply to a documents-by-article query. status is a plain Integer that is always
    ''' present and defaults to 0, while data and statusText may be Nothing. Nothing here ties
    ''' status to data, so data can be Nothing whatever status holds, and callers must guard data,
    ''' data.array and each element separately.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class CsgDocumentsByArticleIdResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private dataField As CsgDocumentsByArticleIdRecordSeq
        
        Private statusField As Integer
        
        Private statusTextField As String
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property data() As CsgDocumentsByArticleIdRecordSeq
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
                Me.RaisePropertyChanged("data")
            End Set
        End Property
        
        ''' <summary>
        ''' The code gives no meaning to particular numbers; a reply that lacks the element leaves
        ''' it at 0.
        ''' </summary>
        Public Property status() As Integer
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
                Me.RaisePropertyChanged("status")
            End Set
        End Property
        
        ''' <summary>
        ''' Read as received and never parsed; it is Nothing when the reply sends nil.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property statusText() As String
            Get
                Return Me.statusTextField
            End Get
            Set
                Me.statusTextField = value
                Me.RaisePropertyChanged("statusText")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Carries the parameters for the documents-by-article query. articleId and provider are always
    ''' serialized and default to 0, while country and lang are sent as nil when Nothing. No format
    ''' check is made on either string.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class CsgDocumentsByArticleIdRequest
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private articleIdField As Long
        
        ''' <summary>
        ''' Any string is stored as given, including an empty string, which is sent as an empty
        ''' element rather than as nil.
        ''' </summary>
        Private countryField As String
        
        Private langField As String
        
        Private providerField As Integer
        
        Public Property articleId() As Long
            Get
                Return Me.articleIdField
            End Get
            Set
                Me.articleIdField = value
                Me.RaisePropertyChanged("articleId")
            End Set
        End Property
        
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
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property lang() As String
            Get
                Return Me.langField
            End Get
            Set
                Me.langField = value
                Me.RaisePropertyChanged("lang")
            End Set
        End Property
        
        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set
                Me.providerField = value
                Me.RaisePropertyChanged("provider")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Groups three parts of one document result: articleDoc, the sequence articleParSeq and the
    ''' coordinate sequence coSeq. Each is an independent reference that may be Nothing. Changing a
    ''' property of a nested object raises PropertyChanged on that nested object only, not on this
    ''' record, so an observer of this record sees only whole replacements.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class CsgDocumentDataByArticleId2Record
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private articleDocField As ArticleDocumentsByDocIdRecord
        
        Private articleParSeqField As ArticlePartList2RecordSeq
        
        ''' <summary>
        ''' Holds the coordinate records for this document. It may be Nothing, or may hold an array
        ''' that is itself Nothing, so both levels need a check.
        ''' </summary>
        Private coSeqField As CoordinatesByArticleDocumentRecordSeq
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleDoc() As ArticleDocumentsByDocIdRecord
            Get
                Return Me.articleDocField
            End Get
            Set
                ' Replaces the reference only. The previous object's own handlers stay attached to
                ' it and are not moved to the new one.
                Me.articleDocField = value
                Me.RaisePropertyChanged("articleDoc")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleParSeq() As ArticlePartList2RecordSeq
            Get
                Return Me.articleParSeqField
            End Get
            Set
                Me.articleParSeqField = value
                Me.RaisePropertyChanged("articleParSeq")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property coSeq() As CoordinatesByArticleDocumentRecordSeq
            Get
                Return Me.coSeqField
            End Get
            Set
                Me.coSeqField = value
                Me.RaisePropertyChanged("coSeq")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Sequence wrapper whose elements each bundle a document with its part list and coordinates;
    ''' CsgDocumentDataByArticleId2Response returns it as data.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class CsgDocumentDataByArticleId2RecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Each element may itself be Nothing when the reply encodes a nil item, in addition to the
        ''' array being Nothing.
        ''' </summary>
        Private arrayField() As CsgDocumentDataByArticleId2Record
        
        Private emptyField As Boolean
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As CsgDocumentDataByArticleId2Record()
            Get
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
                Me.RaisePropertyChanged("array")
            End Set
        End Property
        
        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set
                Me.emptyField = value
                Me.RaisePropertyChanged("empty")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Has the same status, statusText and data shape as CsgDocumentsByArticleIdResponse, but its
    ''' data is the bundled document sequence, so code written for one response type cannot read the
    ''' other's payload.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class CsgDocumentDataByArticleId2Response
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private dataField As CsgDocumentDataByArticleId2RecordSeq
        
        Private statusField As Integer
        
        Private statusTextField As String
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property data() As CsgDocumentDataByArticleId2RecordSeq
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
                Me.RaisePropertyChanged("data")
            End Set
        End Property
        
        ''' <summary>
        ''' Defaults to 0 and is always read, with no link enforced to whether data is filled.
        ''' </summary>
        Public Property status() As Integer
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
                Me.RaisePropertyChanged("status")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property statusText() As String
            Get
                Return Me.statusTextField
            End Get
            Set
                Me.statusTextField = value
                Me.RaisePropertyChanged("statusText")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Carries the parameters for the document-data query. articleId, articlePartList and provider
    ''' are value types that are always serialized. articleLinkId and linkingTargetId are nullable
    ''' and go out as nil when unset. Nothing checks that linkingTargetId and linkingTargetType are
    ''' given together, so either can be set alone.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class CsgDocumentDataByArticleIdRequest
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private articleIdField As Long
        
        ''' <summary>
        ''' Nothing by default, which the serializer writes as a nil element because of the
        ''' IsNullable attribute on the property.
        ''' </summary>
        Private articleLinkIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Defaults to False and is always sent, so leaving it unassigned sends an explicit False
        ''' rather than omitting the parameter.
        ''' </summary>
        Private articlePartListField As Boolean
        
        Private countryField As String
        
        Private langField As String
        
        Private linkingTargetIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' A free-form String with no allowed values defined or checked here.
        ''' </summary>
        Private linkingTargetTypeField As String
        
        Private providerField As Integer
        
        Public Property articleId() As Long
            Get
                Return Me.articleIdField
            End Get
            Set
                Me.articleIdField = value
                Me.RaisePropertyChanged("articleId")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleLinkId() As System.Nullable(Of Long)
            Get
                Return Me.articleLinkIdField
            End Get
            Set
                Me.articleLinkIdField = value
                Me.RaisePropertyChanged("articleLinkId")
            End Set
        End Property
        
        Public Property articlePartList() As Boolean
            Get
                Return Me.articlePartListField
            End Get
            Set
                Me.articlePartListField = value
                Me.RaisePropertyChanged("articlePartList")
            End Set
        End Property
        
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
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property lang() As String
            Get
                Return Me.langField
            End Get
            Set
                Me.langField = value
                Me.RaisePropertyChanged("lang")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property linkingTargetId() As System.Nullable(Of Long)
            Get
                Return Me.linkingTargetIdField
            End Get
            Set
                Me.linkingTargetIdField = value
                Me.RaisePropertyChanged("linkingTargetId")
            End Set
        End Property
        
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
        
        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set
                Me.providerField = value
                Me.RaisePropertyChanged("provider")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Holds one thumbnail entry for an article: two strings and a nullable numeric type id, each
    ''' of which may be Nothing in a reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ThumbnailByArticleIdRecord
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private thumbDocIdField As String
        
        Private thumbFileNameField As String
        
        ''' <summary>
        ''' A Nullable Long; a reply without it leaves Nothing, which callers must distinguish from
        ''' 0.
        ''' </summary>
        Private thumbTypeIdField As System.Nullable(Of Long)
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property thumbDocId() As String
            Get
                Return Me.thumbDocIdField
            End Get
            Set
                Me.thumbDocIdField = value
                Me.RaisePropertyChanged("thumbDocId")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property thumbFileName() As String
            Get
                Return Me.thumbFileNameField
            End Get
            Set
                Me.thumbFileNameField = value
                Me.RaisePropertyChanged("thumbFileName")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property thumbTypeId() As System.Nullable(Of Long)
            Get
                Return Me.thumbTypeIdField
            End Get
            Set
                Me.thumbTypeIdField = value
                Me.RaisePropertyChanged("thumbTypeId")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Sequence wrapper for thumbnail records, with the same independent array and empty members as
    ''' the other sequence classes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ThumbnailByArticleIdRecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Nothing until assigned; the getter returns this same reference, not a copy.
        ''' </summary>
        Private arrayField() As ThumbnailByArticleIdRecord
        
        Private emptyField As Boolean
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As ThumbnailByArticleIdRecord()
            Get
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
                Me.RaisePropertyChanged("array")
            End Set
        End Property
        
        ''' <summary>
        ''' Without IsNullable it is always serialized, and False is sent when it was never
        ''' assigned.
        ''' </summary>
        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set
                Me.emptyField = value
                Me.RaisePropertyChanged("empty")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Raised synchronously, so an exception thrown in a handler propagates out of the
            ' setter that triggered it, after the field has already changed.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
