' Data classes for SOAP-encoded requests and responses about country groups, countries and
' languages. Each request class carries a lang string and a provider integer. Each response class
' carries a data object, an integer status and a statusText string. The data object is a RecordSeq
' that holds an array of records plus a separate empty flag. Every property setter stores its
' value in a private backing field and then raises PropertyChanged with that property's name, so
' bound views or other listeners see each assignment, including those the serializer makes while
' reading a reply.
Imports System.Xml.Serialization
Imports System.ComponentModel


Namespace TecDoc

    ''' <summary>
    ''' Wraps the country group records in a response. The array and the empty flag are set
    ''' independently: nothing here keeps empty in step with the array length, so a caller that
    ''' reads one should not assume the other.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://options.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class CountryGroupsRecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Backing store for array. It stays Nothing until it is assigned, either by code or by the
        ''' serializer.
        ''' </summary>
        Private arrayField() As CountryGroupsRecord

        ''' <summary>
        ''' Defaults to False on a new instance, even when array is Nothing.
        ''' </summary>
        Private emptyField As Boolean

        ''' <summary>
        ''' IsNullable makes the SOAP serializer write a Nothing array as an explicit nil element
        ''' instead of leaving the element out.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property array() As CountryGroupsRecord()
            Get
                Return Me.arrayField
            End Get
            Set(value As CountryGroupsRecord())
                ' The field is assigned before the event is raised, so a handler that reads array
                ' back gets the new value.
                Me.arrayField = value
                ' There is no equality check, so assigning the same array again still raises the
                ' event.
                Me.RaisePropertyChanged("array")
            End Set
        End Property

        ''' <summary>
        ''' A Boolean cannot be Nothing, so this property has no nullable attribute and is always
        ''' serialized as true or false.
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
        ''' For a VB event declared this way, the language keeps the subscribers in a hidden field
        ''' named PropertyChangedEvent, which RaisePropertyChanged reads below.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Protected so derived classes can raise notifications for their own properties. If no
        ''' handler is attached, it does nothing.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The delegate is copied to a local first. If a handler is removed on another thread
            ' between the test and the call, the local copy still holds the old list, so the call
            ' cannot hit Nothing.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' VB binds Is more tightly than Not, so this reads as Not (propertyChanged Is
            ' Nothing).
            If (Not (propertyChanged) Is Nothing) Then
                ' A multicast call runs each attached handler in turn with this object as sender.
                ' An exception in one handler stops the rest and propagates back to the setter
                ' that made the assignment.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    ''' <summary>
    ''' Reply envelope for the country groups call. The payload sits in data, and status and
    ''' statusText are carried alongside it. This class does not interpret the status value or check
    ''' it against data.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1")> _
    <System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://options.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class CountryGroupsResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Nothing until it is set. A reply that has no data element leaves it unset.
        ''' </summary>
        Private dataField As CountryGroupsRecordSeq

        ''' <summary>
        ''' Integer default is 0. A response built in code reports status 0 unless it is assigned.
        ''' </summary>
        Private statusField As Integer

        ''' <summary>
        ''' Free text that accompanies status. It can be Nothing.
        ''' </summary>
        Private statusTextField As String

        ''' <summary>
        ''' A Nothing data object is written as a nil element.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property data() As CountryGroupsRecordSeq
            Get
                Return Me.dataField
            End Get
            Set(value As CountryGroupsRecordSeq)
                Me.dataField = value
                Me.RaisePropertyChanged("data")
            End Set
        End Property

        ''' <summary>
        ''' A value type, so it is always present in the serialized form.
        ''' </summary>
        Public Property status() As Integer
            Get
                Return Me.statusField
            End Get
            Set(value As Integer)
                Me.statusField = value
                ' The event fires on every assignment. For example, setting status to 0 on a new
                ' instance leaves the field at 0 but still notifies listeners with "status".
                Me.RaisePropertyChanged("status")
            End Set
        End Property

        ''' <summary>
        ''' Nullable in the same way as data, so a Nothing text is written as nil rather than as an
        ''' empty string.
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

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Uses the same local-copy raise pattern as the other classes, and each class keeps its
        ''' own subscriber list.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    ''' <summary>
    ''' Request payload for the country groups call. It holds only the lang string and the provider
    ''' number that are sent with the call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1")> _
    <System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://options.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class CountryGroupsRequest
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Stays Nothing until set, and is then sent as a nil element.
        ''' </summary>
        Private langField As String

        ''' <summary>
        ''' Defaults to 0. A request that never sets provider sends 0.
        ''' </summary>
        Private providerField As Integer

        ''' <summary>
        ''' Nullable, so leaving lang unset produces an explicit nil value rather than an omitted
        ''' element.
        ''' </summary>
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

        ''' <summary>
        ''' Serialized as a plain integer with no nil form.
        ''' </summary>
        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set(value As Integer)
                Me.providerField = value
                ' The event name matches the property name exactly, so listeners that filter by
                ' name must use "provider".
                Me.RaisePropertyChanged("provider")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    ''' <summary>
    ''' One element of a countries array, holding a code and a name string. The two are independent,
    ''' and either can be Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1")> _
    <System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://options.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class CountriesRecord
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Holds whatever code string the reply supplied. No format or length is enforced.
        ''' </summary>
        Private countryCodeField As String

        Private countryNameField As String

        ''' <summary>
        ''' A Nothing code is written as nil.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property countryCode() As String
            Get
                Return Me.countryCodeField
            End Get
            Set(value As String)
                Me.countryCodeField = value
                Me.RaisePropertyChanged("countryCode")
            End Set
        End Property

        ''' <summary>
        ''' The name is nullable in the same way as the code.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property countryName() As String
            Get
                Return Me.countryNameField
            End Get
            Set(value As String)
                Me.countryNameField = value
                Me.RaisePropertyChanged("countryName")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Raises the event only when at least one handler is attached.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    ''' <summary>
    ''' Has the same array-plus-empty shape as the country group sequence, but its elements are
    ''' countries records. The SOAP type name comes from this class, so the two are not
    ''' interchangeable on the wire.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1")> _
    <System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://options.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class CountriesRecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Nothing until set. An empty array and a Nothing array serialize differently.
        ''' </summary>
        Private arrayField() As CountriesRecord

        ''' <summary>
        ''' This flag is independent of array, and its False default remains until it is assigned.
        ''' </summary>
        Private emptyField As Boolean

        ''' <summary>
        ''' Writes nil when array is Nothing.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property array() As CountriesRecord()
            Get
                Return Me.arrayField
            End Get
            Set(value As CountriesRecord())
                Me.arrayField = value
                Me.RaisePropertyChanged("array")
            End Set
        End Property

        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set(value As Boolean)
                Me.emptyField = value
                Me.RaisePropertyChanged("empty")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Same notification helper, scoped to this sequence's own listeners.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    ''' <summary>
    ''' Reply envelope for the countries call, with the same data, status and statusText layout as
    ''' the country groups reply, but data is typed as a countries sequence.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1")> _
    <System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://options.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class CountriesResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Nothing until the serializer or the caller fills it in.
        ''' </summary>
        Private dataField As CountriesRecordSeq

        ''' <summary>
        ''' 0 by default.
        ''' </summary>
        Private statusField As Integer

        ''' <summary>
        ''' Can be Nothing.
        ''' </summary>
        Private statusTextField As String

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property data() As CountriesRecordSeq
            Get
                Return Me.dataField
            End Get
            Set(value As CountriesRecordSeq)
                Me.dataField = value
                Me.RaisePropertyChanged("data")
            End Set
        End Property

        ''' <summary>
        ''' Always serialized, because an Integer has no Nothing state.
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

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Raises nothing when there are no subscribers.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    ''' <summary>
    ''' Request for the countries call, with the same two fields as the country groups request. It
    ''' is kept as its own type so that it maps to its own SOAP type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1")> _
    <System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://options.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class CountriesRequest
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Sent as nil if it is left as Nothing.
        ''' </summary>
        Private langField As String

        ''' <summary>
        ''' Defaults to 0 when it is never assigned.
        ''' </summary>
        Private providerField As Integer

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

        ''' <summary>
        ''' A value type, so it never serializes as nil.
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

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class


    ''' <summary>
    ''' One language entry, holding a code string and a name string. Either can be Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1")> _
    <System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://options.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class LanguagesRecord
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' No validation is done here. Any string from the reply is stored as is.
        ''' </summary>
        Private languageCodeField As String

        Private languageNameField As String

        ''' <summary>
        ''' A Nothing code is written as nil.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property languageCode() As String
            Get
                Return Me.languageCodeField
            End Get
            Set(value As String)
                Me.languageCodeField = value
                Me.RaisePropertyChanged("languageCode")
            End Set
        End Property

        ''' <summary>
        ''' Nullable in the same way as languageCode.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property languageName() As String
            Get
                Return Me.languageNameField
            End Get
            Set(value As String)
                Me.languageNameField = value
                Me.RaisePropertyChanged("languageName")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    ''' <summary>
    ''' Wraps the language records and the separate empty flag. As with the other sequences, the
    ''' flag is not derived from the array.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1")> _
    <System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://options.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class LanguagesRecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Nothing until it is assigned. A caller should check it before reading a length.
        ''' </summary>
        Private arrayField() As LanguagesRecord

        ''' <summary>
        ''' False by default, whatever the array holds.
        ''' </summary>
        Private emptyField As Boolean

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property array() As LanguagesRecord()
            Get
                Return Me.arrayField
            End Get
            Set(value As LanguagesRecord())
                Me.arrayField = value
                Me.RaisePropertyChanged("array")
            End Set
        End Property

        ''' <summary>
        ''' Serialized as true or false in every case.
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

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    ''' <summary>
    ''' Reply envelope for the languages call, with data typed as a languages sequence next to
    ''' status and statusText.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1")> _
    <System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://options.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class LanguagesResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Can be Nothing when a reply carries no data element.
        ''' </summary>
        Private dataField As LanguagesRecordSeq

        ''' <summary>
        ''' Starts at 0. The code gives no meaning to particular values.
        ''' </summary>
        Private statusField As Integer

        ''' <summary>
        ''' Text that accompanies status, and it can be Nothing.
        ''' </summary>
        Private statusTextField As String

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property data() As LanguagesRecordSeq
            Get
                Return Me.dataField
            End Get
            Set(value As LanguagesRecordSeq)
                Me.dataField = value
                Me.RaisePropertyChanged("data")
            End Set
        End Property

        ''' <summary>
        ''' Always present in the serialized form.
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

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' The final copy of the shared raise pattern. It notifies this response's listeners only.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

End Namespace
