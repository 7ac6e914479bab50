' Defines SOAP-encoded message classes that XmlSerializer turns into outgoing requests and builds
' back from incoming responses. Request classes hold query parameters. Response classes hold an
' Integer status, a statusText and a data wrapper whose array property lists record objects, so
' results are read as response.data.array(i); after deserialization, any level of that path may be
' Nothing. All thirteen classes follow one pattern: each property has a private backing field, and
' its setter stores the value and then raises PropertyChanged with the property name written as a
' literal string. No class validates, copies or cross-checks what it stores, so a caller must
' check both status and data.
Namespace TecDoc

    ''' <summary>
    ''' Serializable allows runtime serialization of the private fields, DebuggerStepThrough makes
    ''' the debugger step over these accessors, and DesignerCategory("code") opens the class as code
    ''' instead of in a designer. SoapTypeAttribute sets the XML namespace of the encoded type name.
    ''' The first five classes share one such namespace and the last eight share another. Moving a
    ''' class to the other group or editing that string changes the qualified type name that the
    ''' serializer writes and expects. LinkedShortCutsRequest has the same members as
    ''' ShortCuts2Request plus country and linkingTargetId.
    ''' </summary>
    <System.Serializable(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://assemblygroupselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class LinkedShortCutsRequest
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Stored exactly as assigned, with no format or length check, so whatever the caller sets,
        ''' including Nothing, is what gets serialized.
        ''' </summary>
        Private countryField As String
        
        Private langField As String
        
        ''' <summary>
        ''' Nullable lets a request leave the target id unset; with IsNullable:=true on the
        ''' property, Nothing is written as an element marked null instead of being dropped.
        ''' </summary>
        Private linkingTargetIdField As System.Nullable(Of Long)
        
        Private linkingTargetTypeField As String
        
        ''' <summary>
        ''' A value type cannot be Nothing, so this property has no IsNullable mark and is always
        ''' written; a request that never assigns it sends 0.
        ''' </summary>
        Private providerField As Integer
        
        ''' <summary>
        ''' The field is written before the event is raised, so a handler that reads the property
        ''' back sees the new value. No comparison with the old value is made: assigning the same
        ''' country twice raises PropertyChanged twice. The literal "country" must match the
        ''' property name exactly, or bound views refresh the wrong member or none.
        ''' </summary>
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
        
        ''' <summary>
        ''' Like the other value-type properties in these classes, this setter raises the event for
        ''' 0 just as for any other number, and nothing limits the range beyond Integer itself.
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
        
        ''' <summary>
        ''' A new instance has no subscribers, and RaiseEvent with no handler attached does nothing,
        ''' so the setters also work on objects that the serializer creates and fills.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Builds a new PropertyChangedEventArgs on each call and passes Me as sender. Handlers run
        ''' synchronously inside the setter that called this method, so an exception thrown by a
        ''' handler comes out of that property assignment after the field has already changed. The
        ''' method is Protected, so a derived class can raise the notification for its own members.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' One result row with a nullable id and a name. Because either may come back as a null
    ''' element, shortCutId.HasValue should be tested before .Value, since .Value on an empty
    ''' Nullable throws InvalidOperationException.
    ''' </summary>
    <System.Serializable(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://assemblygroupselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ShortCuts2Record
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds Nothing until a value is assigned or deserialized; that is distinct from an id of
        ''' 0.
        ''' </summary>
        Private shortCutIdField As System.Nullable(Of Long)
        
        Private shortCutNameField As String
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property shortCutId() As System.Nullable(Of Long)
            Get
                Return Me.shortCutIdField
            End Get
            Set
                Me.shortCutIdField = value
                Me.RaisePropertyChanged("shortCutId")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property shortCutName() As String
            Get
                Return Me.shortCutNameField
            End Get
            Set
                Me.shortCutNameField = value
                Me.RaisePropertyChanged("shortCutName")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Wraps a result list. array holds the rows, and empty is a separate Boolean that nothing here
    ''' keeps in step with it. Assigning three records to array leaves empty unchanged and raises
    ''' only "array". empty defaults to False, so a caller that checks only empty can still meet an
    ''' array that is Nothing.
    ''' </summary>
    <System.Serializable(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://assemblygroupselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ShortCuts2RecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The setter keeps the reference it is given, not a copy, so later changes to elements of
        ''' the caller's array show through this property without any PropertyChanged event.
        ''' </summary>
        Private arrayField() As ShortCuts2Record
        
        Private emptyField As Boolean
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As ShortCuts2Record()
            Get
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
                Me.RaisePropertyChanged("array")
            End Set
        End Property
        
        ''' <summary>
        ''' A plain Boolean is always serialized, so an unset value goes out as False, and a missing
        ''' element cannot be told apart from False.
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
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Response for the ShortCuts2 pair. status is always present and defaults to 0, while
    ''' statusText and data may be Nothing. Nothing here ties status to data, so code that reads
    ''' data.array must test data and then array for Nothing, whatever status holds.
    ''' </summary>
    <System.Serializable(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://assemblygroupselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ShortCuts2Response
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' A reference to the wrapper, not a copy; with IsNullable:=true a null element
        ''' deserializes to Nothing here.
        ''' </summary>
        Private dataField As ShortCuts2RecordSeq
        
        Private statusField As Integer
        
        Private statusTextField As String
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property data() As ShortCuts2RecordSeq
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
                Me.RaisePropertyChanged("data")
            End Set
        End Property
        
        ''' <summary>
        ''' The meaning of particular status numbers is not defined in these classes; they are
        ''' stored and raised like any other Integer.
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
    ''' Carries only lang, linkingTargetType and provider. Because it is its own class, it is
    ''' encoded under its own type name even though its members are a subset of
    ''' LinkedShortCutsRequest.
    ''' </summary>
    <System.Serializable(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://assemblygroupselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ShortCuts2Request
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Passed through unchanged; with IsNullable:=true, leaving it Nothing sends a null element
        ''' instead of omitting it.
        ''' </summary>
        Private langField As String
        
        Private linkingTargetTypeField As String
        
        Private providerField As Integer
        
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
        ''' Has no IsNullable mark, so it is written even if never set, in which case it is 0.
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
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Same status, statusText and data shape as the other responses, but data holds a
    ''' MarkByIdRecordSeq and the type lives in the second SOAP namespace.
    ''' </summary>
    <System.Serializable(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class MarkByIdResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Deserializes to Nothing when the response carries a null data element, so test it before
        ''' reaching into it.
        ''' </summary>
        Private dataField As MarkByIdRecordSeq
        
        Private statusField As Integer
        
        Private statusTextField As String
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property data() As MarkByIdRecordSeq
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
                Me.RaisePropertyChanged("data")
            End Set
        End Property
        
        ''' <summary>
        ''' Stored with no range check; 0 is both the default and a value the serializer can read
        ''' back, so an unassigned status and a received 0 look the same.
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
    ''' Selects by markId. Unlike the records, every numeric and flag member here is a plain value
    ''' type, so each one is always sent, and unset members go out as their defaults: 0 for markId
    ''' and provider, False for linked.
    ''' </summary>
    <System.Serializable(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class MarkByIdRequest
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private countryField As String
        
        Private langField As String
        
        ''' <summary>
        ''' Because a Boolean cannot be Nothing, the request cannot leave this out; a request that
        ''' never assigns it sends False.
        ''' </summary>
        Private linkedField As Boolean
        
        ''' <summary>
        ''' Plain Long, whereas the records hold markId as Nullable(Of Long). Copying a record's
        ''' markId into this property needs HasValue checked first: if the record's value is
        ''' Nothing, .Value throws InvalidOperationException.
        ''' </summary>
        Private markIdField As Long
        
        Private providerField As Integer
        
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
        
        ''' <summary>
        ''' Raises the event for every assignment, including False to False.
        ''' </summary>
        Public Property linked() As Boolean
            Get
                Return Me.linkedField
            End Get
            Set
                Me.linkedField = value
                Me.RaisePropertyChanged("linked")
            End Set
        End Property
        
        ''' <summary>
        ''' Any Long is accepted; negative values and 0 are stored and sent as they are.
        ''' </summary>
        Public Property markId() As Long
            Get
                Return Me.markIdField
            End Get
            Set
                Me.markIdField = value
                Me.RaisePropertyChanged("markId")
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
    ''' Row with six nullable members. Any of them can come back as Nothing, and a Nothing count is
    ''' distinct from a count of 0.
    ''' </summary>
    <System.Serializable(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VendorIds2Record
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Lifted VB arithmetic propagates Nothing: 12 plus a linkedCars of Nothing gives Nothing,
        ''' not 12. Totals therefore need GetValueOrDefault or a HasValue test on each value.
        ''' </summary>
        Private linkedArticlesField As System.Nullable(Of Integer)
        
        Private linkedCarsField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' 64-bit id that may be Nothing; it travels with manuName, but the class does not check
        ''' that the two match or are both present.
        ''' </summary>
        Private manuIdField As System.Nullable(Of Long)
        
        Private manuNameField As String
        
        ''' <summary>
        ''' Same nullable Long as markId in VendorIdsRecord. It has to be unwrapped before it can go
        ''' into MarkByIdRequest.markId, which is a plain Long.
        ''' </summary>
        Private markIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' May be Nothing on its own, even when markId has a value.
        ''' </summary>
        Private vendorNameField As String
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property linkedArticles() As System.Nullable(Of Integer)
            Get
                Return Me.linkedArticlesField
            End Get
            Set
                Me.linkedArticlesField = value
                Me.RaisePropertyChanged("linkedArticles")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property linkedCars() As System.Nullable(Of Integer)
            Get
                Return Me.linkedCarsField
            End Get
            Set
                Me.linkedCarsField = value
                Me.RaisePropertyChanged("linkedCars")
            End Set
        End Property
        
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
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property manuName() As String
            Get
                Return Me.manuNameField
            End Get
            Set
                Me.manuNameField = value
                Me.RaisePropertyChanged("manuName")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property markId() As System.Nullable(Of Long)
            Get
                Return Me.markIdField
            End Get
            Set
                Me.markIdField = value
                Me.RaisePropertyChanged("markId")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property vendorName() As String
            Get
                Return Me.vendorNameField
            End Get
            Set
                Me.vendorNameField = value
                Me.RaisePropertyChanged("vendorName")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Same array-plus-empty shape as ShortCuts2RecordSeq. Setting one member never updates the
    ''' other, so both must be checked.
    ''' </summary>
    <System.Serializable(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VendorIds2RecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Stores the assigned array reference directly; a null element in the response leaves it
        ''' Nothing rather than an empty array.
        ''' </summary>
        Private arrayField() As VendorIds2Record
        
        Private emptyField As Boolean
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As VendorIds2Record()
            Get
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
                Me.RaisePropertyChanged("array")
            End Set
        End Property
        
        ''' <summary>
        ''' Set only by the deserializer or a caller, never derived from array.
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
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Response for VendorIds2Request. data may be Nothing, and data.array may also be Nothing,
    ''' regardless of status.
    ''' </summary>
    <System.Serializable(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VendorIds2Response
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Both this wrapper and its array may be Nothing after deserialization, so
        ''' response.data.array(0) needs two Nothing checks and a length check before it.
        ''' </summary>
        Private dataField As VendorIds2RecordSeq
        
        Private statusField As Integer
        
        Private statusTextField As String
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property data() As VendorIds2RecordSeq
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
                Me.RaisePropertyChanged("data")
            End Set
        End Property
        
        ''' <summary>
        ''' Always written and read because it is a value type; 0 is indistinguishable from a
        ''' missing value.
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
    ''' The widest request here: five strings, two Booleans and one Integer. The strings have
    ''' IsNullable:=true and are sent as null elements when Nothing. The three value types are
    ''' always sent, with False or 0 when unset.
    ''' </summary>
    <System.Serializable(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VendorIds2Request
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Stored as given; no allowed values are checked here.
        ''' </summary>
        Private carTypeField As String
        
        ''' <summary>
        ''' A single string, not a list: any splitting or joining of multiple values happens outside
        ''' this class.
        ''' </summary>
        Private countriesCarSelectionField As String
        
        ''' <summary>
        ''' Defaults to False and is always sent, so leaving it unset is the same as sending False.
        ''' </summary>
        Private countryGroupFlagField As Boolean
        
        ''' <summary>
        ''' Stored independently of countriesCarSelection and countryGroupFlag; the class enforces
        ''' no relation among the three.
        ''' </summary>
        Private countryUserSettingField As String
        
        Private langField As String
        
        Private providerField As Integer
        
        ''' <summary>
        ''' Independent of searchPattern; the class never checks that a pattern is present when this
        ''' flag is True.
        ''' </summary>
        Private searchExactField As Boolean
        
        ''' <summary>
        ''' Sent as assigned, with no trimming or escaping; Nothing becomes a null element.
        ''' </summary>
        Private searchPatternField As String
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property carType() As String
            Get
                Return Me.carTypeField
            End Get
            Set
                Me.carTypeField = value
                Me.RaisePropertyChanged("carType")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property countriesCarSelection() As String
            Get
                Return Me.countriesCarSelectionField
            End Get
            Set
                Me.countriesCarSelectionField = value
                Me.RaisePropertyChanged("countriesCarSelection")
            End Set
        End Property
        
        Public Property countryGroupFlag() As Boolean
            Get
                Return Me.countryGroupFlagField
            End Get
            Set
                Me.countryGroupFlagField = value
                Me.RaisePropertyChanged("countryGroupFlag")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property countryUserSetting() As String
            Get
                Return Me.countryUserSettingField
            End Get
            Set
                Me.countryUserSettingField = value
                Me.RaisePropertyChanged("countryUserSetting")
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
        
        ''' <summary>
        ''' Because it is a Boolean, the request always carries it, and an unassigned request sends
        ''' False.
        ''' </summary>
        Public Property searchExact() As Boolean
            Get
                Return Me.searchExactField
            End Get
            Set
                Me.searchExactField = value
                Me.RaisePropertyChanged("searchExact")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property searchPattern() As String
            Get
                Return Me.searchPatternField
            End Get
            Set
                Me.searchPatternField = value
                Me.RaisePropertyChanged("searchPattern")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Has the same six members and types as VendorIds2Record but is a distinct type with its own
    ''' encoded name. Nothing here converts one into the other, so code handling both must copy
    ''' property by property, checking each Nullable as it goes.
    ''' </summary>
    <System.Serializable(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VendorIdsRecord
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Nullable count; as with VendorIds2Record, Nothing must be handled before arithmetic or
        ''' comparison, or the result is Nothing.
        ''' </summary>
        Private linkedArticlesField As System.Nullable(Of Integer)
        
        Private linkedCarsField As System.Nullable(Of Integer)
        
        Private manuIdField As System.Nullable(Of Long)
        
        Private manuNameField As String
        
        Private markIdField As System.Nullable(Of Long)
        
        Private vendorNameField As String
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property linkedArticles() As System.Nullable(Of Integer)
            Get
                Return Me.linkedArticlesField
            End Get
            Set
                Me.linkedArticlesField = value
                Me.RaisePropertyChanged("linkedArticles")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property linkedCars() As System.Nullable(Of Integer)
            Get
                Return Me.linkedCarsField
            End Get
            Set
                Me.linkedCarsField = value
                Me.RaisePropertyChanged("linkedCars")
            End Set
        End Property
        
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
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property manuName() As String
            Get
                Return Me.manuNameField
            End Get
            Set
                Me.manuNameField = value
                Me.RaisePropertyChanged("manuName")
            End Set
        End Property
        
        ''' <summary>
        ''' Nullable; test HasValue before feeding it to MarkByIdRequest.markId, which cannot take
        ''' Nothing.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property markId() As System.Nullable(Of Long)
            Get
                Return Me.markIdField
            End Get
            Set
                Me.markIdField = value
                Me.RaisePropertyChanged("markId")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property vendorName() As String
            Get
                Return Me.vendorNameField
            End Get
            Set
                Me.vendorNameField = value
                Me.RaisePropertyChanged("vendorName")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Same array-plus-empty pattern as the other sequence classes, holding VendorIdsRecord rows.
    ''' Its array and empty members are independent, and neither is derived from the other.
    ''' </summary>
    <System.Serializable(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VendorIdsRecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds the caller's array reference directly, so element edits made elsewhere raise no
        ''' PropertyChanged.
        ''' </summary>
        Private arrayField() As VendorIdsRecord
        
        Private emptyField As Boolean
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As VendorIdsRecord()
            Get
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
                Me.RaisePropertyChanged("array")
            End Set
        End Property
        
        ''' <summary>
        ''' Plain Boolean defaulting to False; it is not recomputed when array changes.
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
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
