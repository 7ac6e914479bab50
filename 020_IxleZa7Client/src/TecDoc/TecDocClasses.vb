' Holds the data classes for SOAP calls in two XML namespaces. One set queries generic articles by
' manufacturer: four request shapes plus a record, sequence and response for the results. The
' other is a record, sequence and response for child nodes. Each class keeps private backing
' fields behind public properties, and every setter stores the value and then raises
' PropertyChanged with the property's name. Responses nest three levels: a Response holds a
' RecordSeq in data next to status and statusText, and the RecordSeq holds an array of Records
' plus an empty flag. XmlSerializer reads the SoapType namespaces and the SoapElement nullability
' to decide how each value is written; nothing here calls a service or checks values.
Namespace TecDoc
#Region " Records "
    ''' <summary>
    ''' Serializable covers runtime formatters only, since XmlSerializer ignores it.
    ''' DebuggerStepThrough makes the debugger step over these accessors, and
    ''' DesignerCategory("code") keeps Visual Studio in code view. SoapType puts the type in the
    ''' assembly-group-selection namespace, shared with the next five classes. In this request alone
    ''' assemblyGroupNodeId is Nullable, so the node filter can be left out entirely.
    ''' </summary>
    <System.Serializable(), _
     System.ComponentModel.DesignerCategory("code"), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.0.30319.1"), _
     System.Xml.Serialization.SoapType([Namespace]:="http://assemblygroupselection.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class GenericArticlesByManufacturer5Request
        Implements System.ComponentModel.INotifyPropertyChanged
        ''' <summary>
        ''' Nullable here, unlike the Long used by the three other requests, so an unset node id is
        ''' sent as a nil element instead of the number 0.
        ''' </summary>
        Private assemblyGroupNodeIdField As Nullable(Of Long)
        ''' <summary>
        ''' A reference type that stays Nothing until a caller assigns it, so a new request carries
        ''' no brand filter by default.
        ''' </summary>
        Private brandNoField As LongList
        Private countryField As String
        Private genericArticleIdField As LongList
        Private langField As String
        Private linkingTargetIdField As Nullable(Of Long)
        Private linkingTargetTypeField As String
        ''' <summary>
        ''' Plain Integer with no nullable wrapper: a request whose provider is never set still
        ''' carries 0, and nothing here rejects that value.
        ''' </summary>
        Private providerField As Integer
        ''' <summary>
        ''' Nullable(Of Integer), so unlike sortMode, the result mode can be truly absent rather
        ''' than defaulting to 0.
        ''' </summary>
        Private resultModeField As Nullable(Of Integer)
        Private sortModeField As Integer
        ''' <summary>
        ''' IsNullable:=True makes the SOAP serializer write a Nothing value as an element marked
        ''' xsi:nil instead of omitting it. The element takes the property's name, so renaming a
        ''' property changes the wire format.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property assemblyGroupNodeId() As Nullable(Of Long)
            Get
                Return Me.assemblyGroupNodeIdField
            End Get
            Set(value As Nullable(Of Long))
                Me.assemblyGroupNodeIdField = value
                Me.RaisePropertyChanged("assemblyGroupNodeId")
            End Set
        End Property
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property brandNo() As LongList
            Get
                Return Me.brandNoField
            End Get
            Set(value As LongList)
                Me.brandNoField = value
                Me.RaisePropertyChanged("brandNo")
            End Set
        End Property
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property country() As String
            Get
                Return Me.countryField
            End Get
            Set(value As String)
                Me.countryField = value
                Me.RaisePropertyChanged("country")
            End Set
        End Property
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property genericArticleId() As LongList
            Get
                Return Me.genericArticleIdField
            End Get
            Set(value As LongList)
                Me.genericArticleIdField = value
                Me.RaisePropertyChanged("genericArticleId")
            End Set
        End Property
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property lang() As String
            Get
                Return Me.langField
            End Get
            Set(value As String)
                Me.langField = value
                Me.RaisePropertyChanged("lang")
            End Set
        End Property
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property linkingTargetId() As Nullable(Of Long)
            Get
                Return Me.linkingTargetIdField
            End Get
            Set(value As Nullable(Of Long))
                Me.linkingTargetIdField = value
                Me.RaisePropertyChanged("linkingTargetId")
            End Set
        End Property
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property linkingTargetType() As String
            Get
                Return Me.linkingTargetTypeField
            End Get
            Set(value As String)
                Me.linkingTargetTypeField = value
                Me.RaisePropertyChanged("linkingTargetType")
            End Set
        End Property
        ''' <summary>
        ''' Carries no SoapElement attribute because an Integer can never be Nothing; the value is
        ''' always written, 0 when unset.
        ''' </summary>
        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set(value As Integer)
                Me.providerField = value
                Me.RaisePropertyChanged("provider")
            End Set
        End Property
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property resultMode() As Nullable(Of Integer)
            Get
                Return Me.resultModeField
            End Get
            Set(value As Nullable(Of Integer))
                Me.resultModeField = value
                Me.RaisePropertyChanged("resultMode")
            End Set
        End Property
        ''' <summary>
        ''' Like provider, a non-nullable Integer written on every request, 0 by default.
        ''' </summary>
        Public Property sortMode() As Integer
            Get
                Return Me.sortModeField
            End Get
            Set(value As Integer)
                Me.sortModeField = value
                Me.RaisePropertyChanged("sortMode")
            End Set
        End Property
        ''' <summary>
        ''' Field-like event: it stays Nothing until a handler is added with AddHandler or Handles.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        ''' <summary>
        ''' Every setter routes through here. In VB, RaiseEvent on an event with no handlers does
        ''' nothing, so no Nothing check is needed. The names are literal strings, so renaming a
        ''' property without updating its string leaves listeners told about a property that no
        ''' longer exists.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    ''' <summary>
    ''' Same fields as the other requests, but brandNo and genericArticleId each hold one optional
    ''' Long rather than a list, so a call filters on at most one brand and one generic article.
    ''' </summary>
    <System.Serializable(), _
     System.ComponentModel.DesignerCategory("code"), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.Xml.Serialization.SoapType([Namespace]:="http://assemblygroupselection.datatype.tocinterface.cat.tecdoc.net"), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.0.30319.1")> _
    Public Class GenericArticlesByManufacturer4SingleRequest
        Implements System.ComponentModel.INotifyPropertyChanged
        ''' <summary>
        ''' Non-nullable Long: if the caller never sets it, the request goes out with node id 0.
        ''' </summary>
        Private assemblyGroupNodeIdField As Long
        ''' <summary>
        ''' One optional brand number. For example, leaving it unset gives HasValue = False, which
        ''' the serializer writes as nil because of IsNullable on the property.
        ''' </summary>
        Private brandNoField As Nullable(Of Long)
        Private countryField As String
        ''' <summary>
        ''' One optional generic article id, handled the same way as brandNo.
        ''' </summary>
        Private genericArticleIdField As Nullable(Of Long)
        Private langField As String
        Private linkingTargetIdField As Nullable(Of Long)
        Private linkingTargetTypeField As String
        Private providerField As Integer
        Private resultModeField As Nullable(Of Integer)
        Private sortModeField As Integer
        ''' <summary>
        ''' No SoapElement attribute, since a Long cannot be Nothing; the value is always sent.
        ''' </summary>
        Public Property assemblyGroupNodeId() As Long
            Get
                Return Me.assemblyGroupNodeIdField
            End Get
            Set(value As Long)
                Me.assemblyGroupNodeIdField = value
                Me.RaisePropertyChanged("assemblyGroupNodeId")
            End Set
        End Property
        ''' <summary>
        ''' Nullable(Of Long) together with IsNullable lets a caller clear the brand filter by
        ''' assigning Nothing, which raises PropertyChanged like any other assignment.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property brandNo() As Nullable(Of Long)
            Get
                Return Me.brandNoField
            End Get
            Set(value As Nullable(Of Long))
                Me.brandNoField = value
                Me.RaisePropertyChanged("brandNo")
            End Set
        End Property
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property country() As String
            Get
                Return Me.countryField
            End Get
            Set(value As String)
                Me.countryField = value
                Me.RaisePropertyChanged("country")
            End Set
        End Property
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property genericArticleId() As Nullable(Of Long)
            Get
                Return Me.genericArticleIdField
            End Get
            Set(value As Nullable(Of Long))
                Me.genericArticleIdField = value
                Me.RaisePropertyChanged("genericArticleId")
            End Set
        End Property
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property lang() As String
            Get
                Return Me.langField
            End Get
            Set(value As String)
                Me.langField = value
                Me.RaisePropertyChanged("lang")
            End Set
        End Property
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property linkingTargetId() As Nullable(Of Long)
            Get
                Return Me.linkingTargetIdField
            End Get
            Set(value As Nullable(Of Long))
                Me.linkingTargetIdField = value
                Me.RaisePropertyChanged("linkingTargetId")
            End Set
        End Property
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property linkingTargetType() As String
            Get
                Return Me.linkingTargetTypeField
            End Get
            Set(value As String)
                Me.linkingTargetTypeField = value
                Me.RaisePropertyChanged("linkingTargetType")
            End Set
        End Property
        ''' <summary>
        ''' Matches provider in the other requests: a non-nullable Integer, always written.
        ''' </summary>
        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set(value As Integer)
                Me.providerField = value
                Me.RaisePropertyChanged("provider")
            End Set
        End Property
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property resultMode() As Nullable(Of Integer)
            Get
                Return Me.resultModeField
            End Get
            Set(value As Nullable(Of Integer))
                Me.resultModeField = value
                Me.RaisePropertyChanged("resultMode")
            End Set
        End Property
        Public Property sortMode() As Integer
            Get
                Return Me.sortModeField
            End Get
            Set(value As Integer)
                Me.sortModeField = value
                Me.RaisePropertyChanged("sortMode")
            End Set
        End Property
        ''' <summary>
        ''' Same notification pattern as in the other classes; it has no handlers until one is
        ''' attached.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        ''' <summary>
        ''' Protected, so a derived class can raise notifications for properties it adds.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    ''' <summary>
    ''' Same layout as the LongList request, except that brandNo and genericArticleId are
    ''' StringList. Any numeric content must be passed as strings, and nothing here checks that it
    ''' parses.
    ''' </summary>
    <System.Serializable(), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.ComponentModel.DesignerCategory("code"), _
     System.Xml.Serialization.SoapType([Namespace]:="http://assemblygroupselection.datatype.tocinterface.cat.tecdoc.net"), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.0.30319.1")> _
    Public Class GenericArticlesByManufacturer4StringListRequest
        Implements System.ComponentModel.INotifyPropertyChanged
        ''' <summary>
        ''' Non-nullable, so 0 is sent when unset, as in the other fixed-node requests.
        ''' </summary>
        Private assemblyGroupNodeIdField As Long
        ''' <summary>
        ''' Stays Nothing until assigned, giving a nil brandNo element on the wire.
        ''' </summary>
        Private brandNoField As StringList
        Private countryField As String
        ''' <summary>
        ''' Same StringList type as brandNo, with the same Nothing default.
        ''' </summary>
        Private genericArticleIdField As StringList
        Private langField As String
        Private linkingTargetIdField As Nullable(Of Long)
        Private linkingTargetTypeField As String
        Private providerField As Integer
        Private resultModeField As Nullable(Of Integer)
        Private sortModeField As Integer
        ''' <summary>
        ''' No IsNullable attribute because the Long always has a value.
        ''' </summary>
        Public Property assemblyGroupNodeId() As Long
            Get
                Return Me.assemblyGroupNodeIdField
            End Get
            Set(value As Long)
                Me.assemblyGroupNodeIdField = value
                Me.RaisePropertyChanged("assemblyGroupNodeId")
            End Set
        End Property
        ''' <summary>
        ''' The property type differs from the sibling requests, so code that copies values between
        ''' request shapes cannot assign brandNo directly.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property brandNo() As StringList
            Get
                Return Me.brandNoField
            End Get
            Set(value As StringList)
                Me.brandNoField = value
                Me.RaisePropertyChanged("brandNo")
            End Set
        End Property
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property country() As String
            Get
                Return Me.countryField
            End Get
            Set(value As String)
                Me.countryField = value
                Me.RaisePropertyChanged("country")
            End Set
        End Property
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property genericArticleId() As StringList
            Get
                Return Me.genericArticleIdField
            End Get
            Set(value As StringList)
                Me.genericArticleIdField = value
                Me.RaisePropertyChanged("genericArticleId")
            End Set
        End Property
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property lang() As String
            Get
                Return Me.langField
            End Get
            Set(value As String)
                Me.langField = value
                Me.RaisePropertyChanged("lang")
            End Set
        End Property
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property linkingTargetId() As Nullable(Of Long)
            Get
                Return Me.linkingTargetIdField
            End Get
            Set(value As Nullable(Of Long))
                Me.linkingTargetIdField = value
                Me.RaisePropertyChanged("linkingTargetId")
            End Set
        End Property
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property linkingTargetType() As String
            Get
                Return Me.linkingTargetTypeField
            End Get
            Set(value As String)
                Me.linkingTargetTypeField = value
                Me.RaisePropertyChanged("linkingTargetType")
            End Set
        End Property
        ''' <summary>
        ''' Non-nullable Integer, always serialized.
        ''' </summary>
        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set(value As Integer)
                Me.providerField = value
                Me.RaisePropertyChanged("provider")
            End Set
        End Property
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property resultMode() As Nullable(Of Integer)
            Get
                Return Me.resultModeField
            End Get
            Set(value As Nullable(Of Integer))
                Me.resultModeField = value
                Me.RaisePropertyChanged("resultMode")
            End Set
        End Property
        ''' <summary>
        ''' Always serialized, 0 when unset.
        ''' </summary>
        Public Property sortMode() As Integer
            Get
                Return Me.sortModeField
            End Get
            Set(value As Integer)
                Me.sortModeField = value
                Me.RaisePropertyChanged("sortMode")
            End Set
        End Property
        ''' <summary>
        ''' Only handlers added to this instance hear changes; the event is per object.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        ''' <summary>
        ''' Each call allocates a new PropertyChangedEventArgs even when there are no listeners.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    ''' <summary>
    ''' One result row of the by-manufacturer query. All four fields are nullable, so any of them
    ''' may come back missing and readers must check HasValue or Nothing before use.
    ''' </summary>
    <System.Serializable(), _
     System.ComponentModel.DesignerCategory("code"), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.0.30319.1"), _
     System.Xml.Serialization.SoapType([Namespace]:="http://assemblygroupselection.datatype.tocinterface.cat.tecdoc.net"), _
     System.Diagnostics.DebuggerStepThrough()> _
    Public Class GenericArticlesByManufacturer4Record
        Implements System.ComponentModel.INotifyPropertyChanged
        ''' <summary>
        ''' A string that may be Nothing when the reply omits it or marks it nil.
        ''' </summary>
        Private articleNormNameField As String
        Private brandNameField As String
        ''' <summary>
        ''' Nullable, unlike the request variants where brandNo can be a list; one record carries at
        ''' most one brand number.
        ''' </summary>
        Private brandNoField As Nullable(Of Long)
        ''' <summary>
        ''' Nullable, so a missing id reads as HasValue = False rather than 0.
        ''' </summary>
        Private genericArticleIdField As Nullable(Of Long)
        ''' <summary>
        ''' IsNullable makes a nil element read back as Nothing.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property articleNormName() As String
            Get
                Return Me.articleNormNameField
            End Get
            Set(value As String)
                Me.articleNormNameField = value
                Me.RaisePropertyChanged("articleNormName")
            End Set
        End Property
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property brandName() As String
            Get
                Return Me.brandNameField
            End Get
            Set(value As String)
                Me.brandNameField = value
                Me.RaisePropertyChanged("brandName")
            End Set
        End Property
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property brandNo() As Nullable(Of Long)
            Get
                Return Me.brandNoField
            End Get
            Set(value As Nullable(Of Long))
                Me.brandNoField = value
                Me.RaisePropertyChanged("brandNo")
            End Set
        End Property
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property genericArticleId() As Nullable(Of Long)
            Get
                Return Me.genericArticleIdField
            End Get
            Set(value As Nullable(Of Long))
                Me.genericArticleIdField = value
                Me.RaisePropertyChanged("genericArticleId")
            End Set
        End Property
        ''' <summary>
        ''' Raised by every setter, including when the deserializer fills the object in.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    ''' <summary>
    ''' Wraps the result rows: an array of records plus a separate empty flag.
    ''' </summary>
    <System.Serializable(), _
     System.Xml.Serialization.SoapType([Namespace]:="http://assemblygroupselection.datatype.tocinterface.cat.tecdoc.net"), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.0.30319.1"), _
     System.ComponentModel.DesignerCategory("code")> _
    Public Class GenericArticlesByManufacturer4RecordSeq
        Implements System.ComponentModel.INotifyPropertyChanged
        ''' <summary>
        ''' Stays Nothing until assigned, so a reader must handle a Nothing array as well as a
        ''' zero-length one.
        ''' </summary>
        Private arrayField() As GenericArticlesByManufacturer4Record
        ''' <summary>
        ''' Independent of arrayField: nothing in this class sets it from the array's length. Empty
        ''' = False with a Nothing array, or True with elements, both remain possible here.
        ''' </summary>
        Private emptyField As Boolean
        ''' <summary>
        ''' Returns the stored array itself, so changing its elements changes this object's contents
        ''' without raising PropertyChanged.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property array() As GenericArticlesByManufacturer4Record()
            Get
                Return Me.arrayField
            End Get
            Set(value() As GenericArticlesByManufacturer4Record)
                Me.arrayField = value
                Me.RaisePropertyChanged("array")
            End Set
        End Property
        ''' <summary>
        ''' A Boolean without IsNullable, so it is always written and is False by default.
        ''' </summary>
        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set(value As Boolean)
                Me.emptyField = value
                Me.RaisePropertyChanged("empty")
            End Set
        End Property
        ''' <summary>
        ''' Notifies on whole-array replacement and on empty changes only.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        ''' <summary>
        ''' Same helper as the other classes, with the property name passed as a string.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    ''' <summary>
    ''' Outer reply for the by-manufacturer query: data holds the rows, and status with statusText
    ''' report the outcome.
    ''' </summary>
    <System.Serializable(), _
     System.Xml.Serialization.SoapType([Namespace]:="http://assemblygroupselection.datatype.tocinterface.cat.tecdoc.net"), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.0.30319.1"), _
     System.ComponentModel.DesignerCategory("code")> _
    Public Class GenericArticlesByManufacturer4Response
        Implements System.ComponentModel.INotifyPropertyChanged
        ''' <summary>
        ''' May be Nothing when the reply carries no data element or marks it nil; check it before
        ''' reading array.
        ''' </summary>
        Private dataField As GenericArticlesByManufacturer4RecordSeq
        ''' <summary>
        ''' Non-nullable Integer, so a reply without a status reads as 0, and this class cannot tell
        ''' the two apart.
        ''' </summary>
        Private statusField As Integer
        Private statusTextField As String
        ''' <summary>
        ''' A nil data element deserializes to Nothing because of IsNullable.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property data() As GenericArticlesByManufacturer4RecordSeq
            Get
                Return Me.dataField
            End Get
            Set(value As GenericArticlesByManufacturer4RecordSeq)
                Me.dataField = value
                Me.RaisePropertyChanged("data")
            End Set
        End Property
        ''' <summary>
        ''' No IsNullable attribute; the value is always written.
        ''' </summary>
        Public Property status() As Integer
            Get
                Return Me.statusField
            End Get
            Set(value As Integer)
                Me.statusField = value
                Me.RaisePropertyChanged("status")
            End Set
        End Property
        ''' <summary>
        ''' Text may be Nothing independently of status; nothing here ties the two together.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property statusText() As String
            Get
                Return Me.statusTextField
            End Get
            Set(value As String)
                Me.statusTextField = value
                Me.RaisePropertyChanged("statusText")
            End Set
        End Property
        ''' <summary>
        ''' Raised once for each property set, including during deserialization.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        ''' <summary>
        ''' Property names passed here must match the declared names exactly for bindings to pick
        ''' them up.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    ''' <summary>
    ''' List form of the fixed-node request: assemblyGroupNodeId is a required Long, while brandNo
    ''' and genericArticleId are LongList, so one call can name several brands and generic articles.
    ''' </summary>
    <System.Serializable(), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.0.30319.1"), _
     System.ComponentModel.DesignerCategory("code"), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.Xml.Serialization.SoapType([Namespace]:="http://assemblygroupselection.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class GenericArticlesByManufacturer4Request
        Implements System.ComponentModel.INotifyPropertyChanged
        ''' <summary>
        ''' Non-nullable, so 0 is sent when unset. Its nullable counterpart is in the request with
        ''' the 5 suffix.
        ''' </summary>
        Private assemblyGroupNodeIdField As Long
        ''' <summary>
        ''' Stays Nothing until assigned.
        ''' </summary>
        Private brandNoField As LongList
        Private countryField As String
        ''' <summary>
        ''' Same LongList type as brandNo, with the same default.
        ''' </summary>
        Private genericArticleIdField As LongList
        Private langField As String
        ''' <summary>
        ''' Optional target id, sent as nil when Nothing.
        ''' </summary>
        Private linkingTargetIdField As Nullable(Of Long)
        Private linkingTargetTypeField As String
        Private providerField As Integer
        Private resultModeField As Nullable(Of Integer)
        Private sortModeField As Integer
        ''' <summary>
        ''' Written with no IsNullable handling because the Long always holds a value.
        ''' </summary>
        Public Property assemblyGroupNodeId() As Long
            Get
                Return Me.assemblyGroupNodeIdField
            End Get
            Set(value As Long)
                Me.assemblyGroupNodeIdField = value
                Me.RaisePropertyChanged("assemblyGroupNodeId")
            End Set
        End Property
        ''' <summary>
        ''' Assigning a new LongList replaces the reference. Changing an existing list in place
        ''' raises no notification from this class.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property brandNo() As LongList
            Get
                Return Me.brandNoField
            End Get
            Set(value As LongList)
                Me.brandNoField = value
                Me.RaisePropertyChanged("brandNo")
            End Set
        End Property
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property country() As String
            Get
                Return Me.countryField
            End Get
            Set(value As String)
                Me.countryField = value
                Me.RaisePropertyChanged("country")
            End Set
        End Property
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property genericArticleId() As LongList
            Get
                Return Me.genericArticleIdField
            End Get
            Set(value As LongList)
                Me.genericArticleIdField = value
                Me.RaisePropertyChanged("genericArticleId")
            End Set
        End Property
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property lang() As String
            Get
                Return Me.langField
            End Get
            Set(value As String)
                Me.langField = value
                Me.RaisePropertyChanged("lang")
            End Set
        End Property
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property linkingTargetId() As Nullable(Of Long)
            Get
                Return Me.linkingTargetIdField
            End Get
            Set(value As Nullable(Of Long))
                Me.linkingTargetIdField = value
                Me.RaisePropertyChanged("linkingTargetId")
            End Set
        End Property
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property linkingTargetType() As String
            Get
                Return Me.linkingTargetTypeField
            End Get
            Set(value As String)
                Me.linkingTargetTypeField = value
                Me.RaisePropertyChanged("linkingTargetType")
            End Set
        End Property
        ''' <summary>
        ''' Non-nullable Integer, always written.
        ''' </summary>
        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set(value As Integer)
                Me.providerField = value
                Me.RaisePropertyChanged("provider")
            End Set
        End Property
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property resultMode() As Nullable(Of Integer)
            Get
                Return Me.resultModeField
            End Get
            Set(value As Nullable(Of Integer))
                Me.resultModeField = value
                Me.RaisePropertyChanged("resultMode")
            End Set
        End Property
        ''' <summary>
        ''' Non-nullable Integer, always written.
        ''' </summary>
        Public Property sortMode() As Integer
            Get
                Return Me.sortModeField
            End Get
            Set(value As Integer)
                Me.sortModeField = value
                Me.RaisePropertyChanged("sortMode")
            End Set
        End Property
        ''' <summary>
        ''' Per-instance event with no handlers by default.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        ''' <summary>
        ''' Same notification helper as in the sibling classes.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

#End Region

#Region " Record seq "
#End Region

#Region " Response "
#End Region

#Region " Request "
#End Region

    ''' <summary>
    ''' Child-node record in the special-selection namespace, which differs from the
    ''' assembly-group-selection namespace above; swapping the SoapType namespace would change how
    ''' the serializer names this type.
    ''' </summary>
    <System.Serializable(), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.0.30319.1"), _
     System.Xml.Serialization.SoapType([Namespace]:="http://specialselection.datatype.tocinterface.cat.tecdoc.net"), _
     System.ComponentModel.DesignerCategory("code"), _
     System.Diagnostics.DebuggerStepThrough()> _
    Public Class ChildNodesPatternRecord
        Implements System.ComponentModel.INotifyPropertyChanged
        ''' <summary>
        ''' May be Nothing when the reply omits the name.
        ''' </summary>
        Private assemblyGroupNameField As String
        ''' <summary>
        ''' Nullable, so a missing node id is HasValue = False rather than 0.
        ''' </summary>
        Private assemblyGroupNodeIdField As Nullable(Of Long)
        ''' <summary>
        ''' A second nullable id stored next to assemblyGroupNodeId; this class does not relate the
        ''' two or check them against each other.
        ''' </summary>
        Private parentNodeIdField As Nullable(Of Long)
        ''' <summary>
        ''' IsNullable makes a nil name element deserialize to Nothing.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property assemblyGroupName() As String
            Get
                Return Me.assemblyGroupNameField
            End Get
            Set(value As String)
                Me.assemblyGroupNameField = value
                Me.RaisePropertyChanged("assemblyGroupName")
            End Set
        End Property
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property assemblyGroupNodeId() As Nullable(Of Long)
            Get
                Return Me.assemblyGroupNodeIdField
            End Get
            Set(value As Nullable(Of Long))
                Me.assemblyGroupNodeIdField = value
                Me.RaisePropertyChanged("assemblyGroupNodeId")
            End Set
        End Property
        ''' <summary>
        ''' Nullable with IsNullable, so a record with no parent id can be told apart from one whose
        ''' parent id is 0.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property parentNodeId() As Nullable(Of Long)
            Get
                Return Me.parentNodeIdField
            End Get
            Set(value As Nullable(Of Long))
                Me.parentNodeIdField = value
                Me.RaisePropertyChanged("parentNodeId")
            End Set
        End Property
        ''' <summary>
        ''' Per-instance event, Nothing until a handler is attached.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        ''' <summary>
        ''' Raised from every setter, whether or not the value changed.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    ''' <summary>
    ''' Same array-plus-flag shape as the by-manufacturer sequence, but typed to child-node records.
    ''' </summary>
    <System.Serializable(), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.ComponentModel.DesignerCategory("code"), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.0.30319.1"), _
     System.Xml.Serialization.SoapType([Namespace]:="http://specialselection.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class ChildNodesPatternRecordSeq
        Implements System.ComponentModel.INotifyPropertyChanged
        ''' <summary>
        ''' Nothing until assigned, and returned by reference, so element edits bypass
        ''' notifications.
        ''' </summary>
        Private arrayField() As ChildNodesPatternRecord
        ''' <summary>
        ''' Not derived from arrayField; a reader cannot assume empty matches the array length.
        ''' </summary>
        Private emptyField As Boolean
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property array() As ChildNodesPatternRecord()
            Get
                Return Me.arrayField
            End Get
            Set(value() As ChildNodesPatternRecord)
                Me.arrayField = value
                Me.RaisePropertyChanged("array")
            End Set
        End Property
        ''' <summary>
        ''' Boolean without IsNullable, always written and False by default.
        ''' </summary>
        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set(value As Boolean)
                Me.emptyField = value
                Me.RaisePropertyChanged("empty")
            End Set
        End Property
        ''' <summary>
        ''' Notifies only when array or empty is replaced.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    ''' <summary>
    ''' Outer reply for child nodes, with the same data, status and statusText layout as the
    ''' by-manufacturer response.
    ''' </summary>
    <System.Serializable(), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.ComponentModel.DesignerCategory("code"), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.0.30319.1"), _
     System.Xml.Serialization.SoapType([Namespace]:="http://specialselection.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class ChildNodesPatternResponse
        Implements System.ComponentModel.INotifyPropertyChanged
        ''' <summary>
        ''' May be Nothing; check it before reading data.array.
        ''' </summary>
        Private dataField As ChildNodesPatternRecordSeq
        ''' <summary>
        ''' Defaults to 0 when absent, so an absent status reads the same as a status of 0.
        ''' </summary>
        Private statusField As Integer
        ''' <summary>
        ''' Nullable text, independent of status.
        ''' </summary>
        Private statusTextField As String
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property data() As ChildNodesPatternRecordSeq
            Get
                Return Me.dataField
            End Get
            Set(value As ChildNodesPatternRecordSeq)
                Me.dataField = value
                Me.RaisePropertyChanged("data")
            End Set
        End Property
        Public Property status() As Integer
            Get
                Return Me.statusField
            End Get
            Set(value As Integer)
                Me.statusField = value
                Me.RaisePropertyChanged("status")
            End Set
        End Property
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property statusText() As String
            Get
                Return Me.statusTextField
            End Get
            Set(value As String)
                Me.statusTextField = value
                Me.RaisePropertyChanged("statusText")
            End Set
        End Property
        ''' <summary>
        ''' Raised by each setter, including during deserialization.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        ''' <summary>
        ''' Property names are passed as literal strings and must track renames.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

End Namespace
