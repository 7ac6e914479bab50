' Defines the SOAP-encoded data objects for article-id lookups. Request objects carry filter
' values such as node, brand, generic-article and linking-target ids, plus language, country,
' provider and sort. Response objects carry a numeric status, a status text and a sequence object,
' and each sequence pairs an array of records with a separate empty flag. The
' System.Xml.Serialization SOAP serializer reads and writes every object through its public
' read/write properties, so property names and types set the shape on the wire. Each setter stores
' its value first and then raises PropertyChanged with the property's name, so bound views and
' listeners see every edit.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace TecDoc
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class ArticleIds3Response
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds the response payload as an ArticleIds3RecordSeq and stays Nothing until a caller
        ''' or the serializer assigns it. It is declared alongside status and statusText, and no
        ''' code here makes one depend on the others.
        ''' </summary>
        Private dataField As ArticleIds3RecordSeq
        
        ''' <summary>
        ''' An Integer is a value type, so a response that never sets this field reads as 0 rather
        ''' than as a missing value.
        ''' </summary>
        Private statusField As Integer
        
        ''' <summary>
        ''' Free text that goes with status; it may be Nothing, and nothing here ties its contents
        ''' to the numeric code.
        ''' </summary>
        Private statusTextField As String
        
        ''' <summary>
        ''' With IsNullable true, a Nothing value is written as an element marked xsi:nil instead of
        ''' being left out, so receivers see an explicit null.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property data() As ArticleIds3RecordSeq
            Get
                ' Returns the stored reference itself. Edits made inside the returned sequence
                ' raise events only on that object's own PropertyChanged, never on this
                ' response's.
                Return Me.dataField
            End Get
            Set
                ' The value is stored before the event is raised, so a handler that reads data
                ' back during the notification already sees the new sequence.
                Me.dataField = value
                ' The string must match the property name exactly, because listeners usually
                ' compare PropertyName against it; renaming the property without changing this
                ' literal silently breaks those listeners.
                Me.RaisePropertyChanged("data")
            End Set
        End Property
        
        ''' <summary>
        ''' There is no IsNullable attribute because an Integer cannot be Nothing; the value is
        ''' always written, even when it was never set.
        ''' </summary>
        Public Property status() As Integer
            Get
                Return Me.statusField
            End Get
            Set
                ' No equality check guards the assignment, so setting status to 5 twice raises two
                ' PropertyChanged events, both named "status".
                Me.statusField = value
                Me.RaisePropertyChanged("status")
            End Set
        End Property
        
        ''' <summary>
        ''' A Nothing status text is serialized as a nil element and deserialized back to Nothing,
        ''' not to an empty string.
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
        
        ''' <summary>
        ''' Declaring the event makes Visual Basic create a hidden delegate field named
        ''' PropertyChangedEvent, which RaisePropertyChanged reads directly.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' It is Protected so that a derived class or another partial part can raise notifications
        ''' for values it computes itself; every setter in this class routes through it.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Copying the delegate into a local first means a handler removed on another thread
            ' between the check and the call cannot turn the invocation into a null call.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' The delegate is Nothing while no handler is attached, for example on the fresh
            ' instance the serializer fills during deserialization, so those setter calls notify
            ' no one.
            If (Not (propertyChanged) Is Nothing) Then
                ' Me is passed as the sender and a new event-args object is built on each call, so
                ' handlers can tell which instance and which property changed.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class ArticleIds3Request
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Unlike ArticleIds2Request, where this field is a plain Long, it is nullable here. An
        ''' unset node id therefore goes out as nil rather than as 0, and HasValue separates the two
        ''' cases.
        ''' </summary>
        Private assemblyGroupNodeIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Holds a brand filter of type LongList by reference. It is Nothing by default and is then
        ''' written as a nil element.
        ''' </summary>
        Private brandNoField As LongList
        
        ''' <summary>
        ''' Country value sent with the request; Nothing is serialized as nil, and the value is
        ''' passed on as given with no checks.
        ''' </summary>
        Private countryField As String
        
        ''' <summary>
        ''' Generic-article filter of the same LongList type as brandNo. It is set and raised
        ''' independently of brandNo, with no rule linking the two.
        ''' </summary>
        Private genericArticleIdField As LongList
        
        ''' <summary>
        ''' Language value for the request; like country, a Nothing value produces a nil element
        ''' rather than an omitted one.
        ''' </summary>
        Private langField As String
        
        ''' <summary>
        ''' Nullable, so a request with no linking target carries nil here rather than an id of 0.
        ''' </summary>
        Private linkingTargetIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Kind of the linking target, kept as a free string. Nothing here checks that it is set
        ''' whenever linkingTargetId has a value, or cleared when it does not.
        ''' </summary>
        Private linkingTargetTypeField As String
        
        ''' <summary>
        ''' Plain Integer with no nullable attribute, so the provider value is always sent and is 0
        ''' if the caller never assigned it.
        ''' </summary>
        Private providerField As Integer
        
        ''' <summary>
        ''' Sort value as a plain Integer; like provider it is always written, with 0 as the value
        ''' when unset.
        ''' </summary>
        Private sortField As Integer
        
        ''' <summary>
        ''' Because the property type is Nullable(Of Long), IsNullable here maps a value without
        ''' HasValue to an xsi:nil element.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property assemblyGroupNodeId() As System.Nullable(Of Long)
            Get
                Return Me.assemblyGroupNodeIdField
            End Get
            Set
                ' The store-then-raise order matches every other setter in the class, so handlers
                ' always see the stored value.
                Me.assemblyGroupNodeIdField = value
                Me.RaisePropertyChanged("assemblyGroupNodeId")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property brandNo() As LongList
            Get
                ' Returns the held list reference, so a caller that changes that list's contents
                ' raises no event on this request.
                Return Me.brandNoField
            End Get
            Set
                ' Assigning Nothing is allowed and still raises PropertyChanged for "brandNo",
                ' just like any other value.
                Me.brandNoField = value
                Me.RaisePropertyChanged("brandNo")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property country() As String
            Get
                ' Returns the string exactly as stored, with no trimming or case change.
                Return Me.countryField
            End Get
            Set
                Me.countryField = value
                Me.RaisePropertyChanged("country")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property genericArticleId() As LongList
            Get
                Return Me.genericArticleIdField
            End Get
            Set
                ' Replacing the list swaps the reference, and listeners get a "genericArticleId"
                ' notification even when the new list has the same contents as the old one.
                Me.genericArticleIdField = value
                Me.RaisePropertyChanged("genericArticleId")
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
                ' Returns the nullable as is; callers should check HasValue before reading Value,
                ' or they hit an InvalidOperationException when it is empty.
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
        
        ''' <summary>
        ''' No attribute is needed because an Integer cannot be nil; the serializer emits the
        ''' current value every time.
        ''' </summary>
        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set
                ' As with every setter here, a repeated assignment still raises PropertyChanged,
                ' so a listener reacting to "provider" runs again even when the value has not
                ' changed.
                Me.providerField = value
                Me.RaisePropertyChanged("provider")
            End Set
        End Property
        
        Public Property sort() As Integer
            Get
                Return Me.sortField
            End Get
            Set
                ' Stores the sort value without range checks; negative numbers pass through to the
                ' serializer unchanged.
                Me.sortField = value
                Me.RaisePropertyChanged("sort")
            End Set
        End Property
        
        ''' <summary>
        ''' This event field is separate from those of the other classes here; handlers attached to
        ''' one request never hear changes on another.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same null-safe raise pattern as in the response classes; subclasses may call it for
        ''' their own properties.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The snapshot keeps the null check and the call working on the same delegate, even if
            ' subscribers change at the same time.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class ArticleIds2SingleRequest
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Here the node id is a non-nullable Long, so a single request always sends a number.
        ''' Leaving it unset sends 0, not nil.
        ''' </summary>
        Private assemblyGroupNodeIdField As Long
        
        ''' <summary>
        ''' Holds one optional brand id, not a list. Leaving it as Nothing sends nil, while a value
        ''' such as 42 sends just that id.
        ''' </summary>
        Private brandNoField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Country for the single-brand request; Nothing is written as nil.
        ''' </summary>
        Private countryField As String
        
        ''' <summary>
        ''' One optional generic-article id. It is independent of brandNo, so either one, both or
        ''' neither may carry a value.
        ''' </summary>
        Private genericArticleIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Language for the request, sent as given or as nil when Nothing.
        ''' </summary>
        Private langField As String
        
        ''' <summary>
        ''' Optional linking-target id; no value is sent as nil, never as 0.
        ''' </summary>
        Private linkingTargetIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Linking-target type string, stored and sent unchecked.
        ''' </summary>
        Private linkingTargetTypeField As String
        
        ''' <summary>
        ''' Always sent, with 0 when unset, because Integer has no nil form here.
        ''' </summary>
        Private providerField As Integer
        
        ''' <summary>
        ''' Sort value as a plain Integer, always written.
        ''' </summary>
        Private sortField As Integer
        
        ''' <summary>
        ''' There is no IsNullable attribute because a Long always has a value; the element is
        ''' emitted on every serialization.
        ''' </summary>
        Public Property assemblyGroupNodeId() As Long
            Get
                Return Me.assemblyGroupNodeIdField
            End Get
            Set
                Me.assemblyGroupNodeIdField = value
                Me.RaisePropertyChanged("assemblyGroupNodeId")
            End Set
        End Property
        
        ''' <summary>
        ''' Nullable id with IsNullable, so no value becomes an explicit nil element on the wire.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property brandNo() As System.Nullable(Of Long)
            Get
                Return Me.brandNoField
            End Get
            Set
                ' Assigning Nothing clears the id and still raises the "brandNo" notification.
                Me.brandNoField = value
                Me.RaisePropertyChanged("brandNo")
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
        Public Property genericArticleId() As System.Nullable(Of Long)
            Get
                ' Callers must test HasValue before using Value on the returned nullable.
                Return Me.genericArticleIdField
            End Get
            Set
                Me.genericArticleIdField = value
                Me.RaisePropertyChanged("genericArticleId")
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
                ' Returns the stored nullable; a value of 0 and no value are distinct states.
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
        
        ''' <summary>
        ''' The value is always written, so this request cannot express an unset provider other than
        ''' by sending 0.
        ''' </summary>
        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set
                Me.providerField = value
                Me.RaisePropertyChanged("provider")
            End Set
        End Property
        
        Public Property sort() As Integer
            Get
                Return Me.sortField
            End Get
            Set
                ' No comparison with the old value, so re-setting the same sort raises
                ' PropertyChanged again.
                Me.sortField = value
                Me.RaisePropertyChanged("sort")
            End Set
        End Property
        
        ''' <summary>
        ''' Hidden backing field PropertyChangedEvent stays Nothing until a handler is added.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' The name passed in is not checked; an unknown name is still delivered to listeners as
        ''' given.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Snapshot of the handler list taken once per raise.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class ArticleIds2StringListRequest
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Non-nullable node id, as in ArticleIds2Request: unset means 0 is sent.
        ''' </summary>
        Private assemblyGroupNodeIdField As Long
        
        ''' <summary>
        ''' Brand filter held as a StringList, not a LongList, so the brand values are carried as
        ''' strings. Nothing here checks that they parse as numbers.
        ''' </summary>
        Private brandNoField As StringList
        
        ''' <summary>
        ''' Country string; Nothing becomes a nil element.
        ''' </summary>
        Private countryField As String
        
        ''' <summary>
        ''' Generic-article filter, also a StringList. It is set independently of brandNo.
        ''' </summary>
        Private genericArticleIdField As StringList
        
        ''' <summary>
        ''' Language string, passed through unchanged.
        ''' </summary>
        Private langField As String
        
        ''' <summary>
        ''' Optional linking-target id; nil when it has no value.
        ''' </summary>
        Private linkingTargetIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Linking-target type string, not validated against linkingTargetId.
        ''' </summary>
        Private linkingTargetTypeField As String
        
        ''' <summary>
        ''' Provider Integer, always sent, defaulting to 0.
        ''' </summary>
        Private providerField As Integer
        
        ''' <summary>
        ''' Sort Integer, always sent, defaulting to 0.
        ''' </summary>
        Private sortField As Integer
        
        Public Property assemblyGroupNodeId() As Long
            Get
                Return Me.assemblyGroupNodeIdField
            End Get
            Set
                Me.assemblyGroupNodeIdField = value
                Me.RaisePropertyChanged("assemblyGroupNodeId")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property brandNo() As StringList
            Get
                ' Returns the stored StringList reference; changes inside it bypass this object's
                ' event.
                Return Me.brandNoField
            End Get
            Set
                ' The new reference replaces the old one, and the notification fires whether or
                ' not it differs.
                Me.brandNoField = value
                Me.RaisePropertyChanged("brandNo")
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
        Public Property genericArticleId() As StringList
            Get
                ' Getter and setter mirror brandNo, so both filters behave the same way on
                ' Nothing.
                Return Me.genericArticleIdField
            End Get
            Set
                Me.genericArticleIdField = value
                Me.RaisePropertyChanged("genericArticleId")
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
                ' Returns the nullable id; check HasValue before reading Value.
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
        
        Public Property sort() As Integer
            Get
                Return Me.sortField
            End Get
            Set
                Me.sortField = value
                Me.RaisePropertyChanged("sort")
            End Set
        End Property
        
        ''' <summary>
        ''' This request's event is independent of every other instance's.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The local copy guards against a handler list that becomes Nothing between the check
            ' and the call.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class ArticleIds2Record
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Every id in a result record is nullable, so a record deserialized with a nil articleId
        ''' has HasValue False rather than an id of 0.
        ''' </summary>
        Private articleIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' A second nullable id, kept apart from articleId; a record may carry either one, both or
        ''' neither.
        ''' </summary>
        Private articleLinkIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' The article number is kept as text, so values with leading zeros or letters arrive as
        ''' sent.
        ''' </summary>
        Private articleNoField As String
        
        ''' <summary>
        ''' Brand name as text; it may be Nothing even when brandNo has a value, because nothing
        ''' here keeps the two together.
        ''' </summary>
        Private brandNameField As String
        
        ''' <summary>
        ''' Nullable brand id matching the single-valued brandNo on ArticleIds2SingleRequest in
        ''' type.
        ''' </summary>
        Private brandNoField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Nullable generic-article id that pairs with genericArticleName, though nothing here
        ''' requires both to be present.
        ''' </summary>
        Private genericArticleIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Generic-article name text; Nothing deserializes from a nil element.
        ''' </summary>
        Private genericArticleNameField As String
        
        ''' <summary>
        ''' Nullable Integer, so no sort number and a sort number of 0 are different states.
        ''' Ordering by sortNo needs a rule for entries with no value.
        ''' </summary>
        Private sortNoField As System.Nullable(Of Integer)
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleId() As System.Nullable(Of Long)
            Get
                ' Returns the stored nullable id without conversion.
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
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleNo() As String
            Get
                Return Me.articleNoField
            End Get
            Set
                ' The number is stored as given, and re-setting the same text still raises
                ' "articleNo".
                Me.articleNoField = value
                Me.RaisePropertyChanged("articleNo")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property brandName() As String
            Get
                Return Me.brandNameField
            End Get
            Set
                Me.brandNameField = value
                Me.RaisePropertyChanged("brandName")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property brandNo() As System.Nullable(Of Long)
            Get
                Return Me.brandNoField
            End Get
            Set
                Me.brandNoField = value
                Me.RaisePropertyChanged("brandNo")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property genericArticleId() As System.Nullable(Of Long)
            Get
                Return Me.genericArticleIdField
            End Get
            Set
                Me.genericArticleIdField = value
                Me.RaisePropertyChanged("genericArticleId")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property genericArticleName() As String
            Get
                Return Me.genericArticleNameField
            End Get
            Set
                Me.genericArticleNameField = value
                Me.RaisePropertyChanged("genericArticleName")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property sortNo() As System.Nullable(Of Integer)
            Get
                ' Callers must test HasValue first; reading Value on an empty sortNo throws
                ' InvalidOperationException.
                Return Me.sortNoField
            End Get
            Set
                Me.sortNoField = value
                Me.RaisePropertyChanged("sortNo")
            End Set
        End Property
        
        ''' <summary>
        ''' Record-level event, so a list of records needs a handler on each item to hear every
        ''' field change.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The delegate is copied once so the check and the call see the same handler list.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class ArticleIds2RecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The array is a reference type, so assignment keeps the caller's array itself. Later
        ''' writes into its elements change this sequence and raise no event.
        ''' </summary>
        Private arrayField() As ArticleIds2Record
        
        ''' <summary>
        ''' Stored separately from the array. Nothing in this class keeps empty in step with array
        ''' being Nothing or of length 0, so readers should check the array too.
        ''' </summary>
        Private emptyField As Boolean
        
        ''' <summary>
        ''' A Nothing array is written as nil, while a zero-length array is written as an empty
        ''' array element.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As ArticleIds2Record()
            Get
                ' May return Nothing; iterate only after a Nothing check.
                Return Me.arrayField
            End Get
            Set
                ' Replacing the array raises one "array" event, with no per-element notification.
                Me.arrayField = value
                Me.RaisePropertyChanged("array")
            End Set
        End Property
        
        ''' <summary>
        ''' A plain Boolean is always serialized and reads False when never set.
        ''' </summary>
        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set
                ' Setting empty does not touch the array, and setting the array does not touch
                ' empty.
                Me.emptyField = value
                Me.RaisePropertyChanged("empty")
            End Set
        End Property
        
        ''' <summary>
        ''' Listeners here hear only whole-array swaps and changes to the flag.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same snapshot-then-invoke raise used by every class in this namespace.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class ArticleIds2Response
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Same envelope shape as ArticleIds3Response, but the payload is the ArticleIds2RecordSeq
        ''' declared above, so records are reached through data, then array.
        ''' </summary>
        Private dataField As ArticleIds2RecordSeq
        
        ''' <summary>
        ''' Numeric status, 0 when never set. Its meaning is not interpreted anywhere in this code.
        ''' </summary>
        Private statusField As Integer
        
        ''' <summary>
        ''' Status text that goes with status; it may be Nothing.
        ''' </summary>
        Private statusTextField As String
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property data() As ArticleIds2RecordSeq
            Get
                ' May return Nothing, so check data before reading data.array.
                Return Me.dataField
            End Get
            Set
                ' The new sequence is stored and announced. Listeners of the old sequence object
                ' stay attached to that old object.
                Me.dataField = value
                Me.RaisePropertyChanged("data")
            End Set
        End Property
        
        ''' <summary>
        ''' Always serialized, as an Integer cannot be nil.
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
                ' Returns the status text as stored.
                Return Me.statusTextField
            End Get
            Set
                Me.statusTextField = value
                Me.RaisePropertyChanged("statusText")
            End Set
        End Property
        
        ''' <summary>
        ''' This response's own change event, separate from the events of the nested sequence and
        ''' records.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Local copy so a concurrent unsubscribe cannot leave a null call.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class ArticleIds2Request
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Plain Long node id, always sent. ArticleIds3Request uses a nullable one instead, so only
        ''' that request can send "no node".
        ''' </summary>
        Private assemblyGroupNodeIdField As Long
        
        ''' <summary>
        ''' Brand filter as a LongList, the same type ArticleIds3Request uses.
        ''' </summary>
        Private brandNoField As LongList
        
        ''' <summary>
        ''' Country string, nil when Nothing.
        ''' </summary>
        Private countryField As String
        
        ''' <summary>
        ''' Generic-article filter, also a LongList, set independently of brandNo.
        ''' </summary>
        Private genericArticleIdField As LongList
        
        ''' <summary>
        ''' Language string, sent unchanged.
        ''' </summary>
        Private langField As String
        
        ''' <summary>
        ''' Optional linking-target id, nil when it has no value.
        ''' </summary>
        Private linkingTargetIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Linking-target type string, unchecked.
        ''' </summary>
        Private linkingTargetTypeField As String
        
        ''' <summary>
        ''' Provider Integer, 0 when unset and always written.
        ''' </summary>
        Private providerField As Integer
        
        ''' <summary>
        ''' Sort Integer, 0 when unset and always written.
        ''' </summary>
        Private sortField As Integer
        
        ''' <summary>
        ''' A call that never sets this property sends 0 as the node id, and nothing here rejects
        ''' that value.
        ''' </summary>
        Public Property assemblyGroupNodeId() As Long
            Get
                Return Me.assemblyGroupNodeIdField
            End Get
            Set
                ' Stored, then announced, as in every other setter.
                Me.assemblyGroupNodeIdField = value
                Me.RaisePropertyChanged("assemblyGroupNodeId")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property brandNo() As LongList
            Get
                ' Returns the held LongList reference directly.
                Return Me.brandNoField
            End Get
            Set
                Me.brandNoField = value
                Me.RaisePropertyChanged("brandNo")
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
        Public Property genericArticleId() As LongList
            Get
                ' Returns the held genericArticleId list reference.
                Return Me.genericArticleIdField
            End Get
            Set
                Me.genericArticleIdField = value
                Me.RaisePropertyChanged("genericArticleId")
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
                ' Check HasValue on the result before reading Value.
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
        
        Public Property sort() As Integer
            Get
                Return Me.sortField
            End Get
            Set
                Me.sortField = value
                Me.RaisePropertyChanged("sort")
            End Set
        End Property
        
        ''' <summary>
        ''' Instance event, raised only by this class's setters or by subclasses through
        ''' RaisePropertyChanged.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Snapshot of the current handlers for this single raise.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class UsageNumbersRecord
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds one usage number as text; Nothing is written as nil.
        ''' </summary>
        Private usageNumberField As String
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property usageNumber() As String
            Get
                ' Returns the text unchanged.
                Return Me.usageNumberField
            End Get
            Set
                ' Stored as given, and the same value set twice raises two events.
                Me.usageNumberField = value
                Me.RaisePropertyChanged("usageNumber")
            End Set
        End Property
        
        ''' <summary>
        ''' The only event on this single-field record.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Same snapshot pattern, so a concurrent unsubscribe is harmless.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class UsageNumbersRecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Array of usage-number records, held by reference like the array in ArticleIds2RecordSeq.
        ''' </summary>
        Private arrayField() As UsageNumbersRecord
        
        ''' <summary>
        ''' An independent flag. As with the other sequence, it is not derived from the array's
        ''' length.
        ''' </summary>
        Private emptyField As Boolean
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As UsageNumbersRecord()
            Get
                ' May be Nothing; a zero-length array and Nothing are distinct states on the wire.
                Return Me.arrayField
            End Get
            Set
                ' Swapping the array raises a single "array" event.
                Me.arrayField = value
                Me.RaisePropertyChanged("array")
            End Set
        End Property
        
        ''' <summary>
        ''' Always serialized, and False by default.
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
        ''' Hears only whole-array swaps and changes to the flag.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Local copy taken before the null check.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class ReplacedNumbersRecord
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Nullable id for the replacement article; a replacement given only by number leaves this
        ''' without a value.
        ''' </summary>
        Private replaceArticleIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Replacement number as text, which may be present when replaceArticleId is not, and the
        ''' other way round.
        ''' </summary>
        Private replaceNumberField As String
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property replaceArticleId() As System.Nullable(Of Long)
            Get
                ' Callers must check HasValue before reading Value.
                Return Me.replaceArticleIdField
            End Get
            Set
                ' Clearing the id by assigning Nothing still raises "replaceArticleId".
                Me.replaceArticleIdField = value
                Me.RaisePropertyChanged("replaceArticleId")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property replaceNumber() As String
            Get
                Return Me.replaceNumberField
            End Get
            Set
                ' Stored unchanged, and the notification follows.
                Me.replaceNumberField = value
                Me.RaisePropertyChanged("replaceNumber")
            End Set
        End Property
        
        ''' <summary>
        ''' Event for the two fields of this record.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Handler snapshot so the check and the call use the same delegate.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
