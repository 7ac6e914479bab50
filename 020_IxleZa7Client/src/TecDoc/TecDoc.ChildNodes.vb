' Defines the SOAP-encoded message shapes for asking about child nodes in a hierarchy and for
' carrying the answers back. Five request classes hold query parameters. Two parallel response
' families each nest a Response (status code, status text, data) around a RecordSeq, whose array
' holds the individual Record objects. Every setter in the file stores the new value first and
' then raises PropertyChanged with the property's name as a string, so listeners read the updated
' value when notified. The Soap attributes only take effect when an XmlSerializer is built from
' SOAP type mappings; a plain XmlSerializer ignores them.
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace TecDoc

    ''' <summary>
    ''' Request that selects by a text pattern rather than by a parent node: it has searchPattern
    ''' and has neither childNodes nor parentNodeId. The SoapType namespace sets the qualified type
    ''' name written into encoded messages, so editing it changes every serialized instance of this
    ''' class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://specialselection.datatype.tocinterface.cat.tecdoc.net"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class ChildNodesPatternRequest
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Backing fields are meant to change only through their properties, because a direct
        ''' assignment inside the class skips the PropertyChanged notification. A new instance
        ''' starts with Nothing in the string and Nullable fields and 0 in providerField.
        ''' </summary>
        Private countryField As String
        
        Private langField As String
        
        ''' <summary>
        ''' Nullable(Of Long) lets the id be left unset. Because its property is marked IsNullable,
        ''' Nothing is written as an element flagged nil rather than as 0 or as a missing element.
        ''' </summary>
        Private linkingTargetIdField As System.Nullable(Of Long)
        
        Private linkingTargetTypeField As String
        
        ''' <summary>
        ''' Plain Integer, so it cannot be left unset: a request built without assigning provider
        ''' carries 0.
        ''' </summary>
        Private providerField As Integer
        
        Private searchPatternField As String
        
        ''' <summary>
        ''' With IsNullable:=true, the SOAP serializer writes a nil element for Nothing instead of
        ''' leaving the element out, so the message still lists country, with a null value.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property country() As String
            Get
                Return Me.countryField
            End Get
            Set
                ' The value is stored before the event is raised, so a handler that reads country
                ' back gets the new value.
                Me.countryField = value
                ' There is no equality check. Assigning the same value again still raises
                ' PropertyChanged, so handlers should tolerate repeated notifications.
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
                ' Assigning a Long directly works through VB's widening conversion to Nullable(Of
                ' Long). Assigning Nothing clears the value and still raises the event.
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
        ''' No SoapElement attribute: being a value type, provider is written as a number in every
        ''' serialized request, 0 if never set.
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
        ''' The pattern string is stored exactly as given. Nothing in this class trims, validates or
        ''' escapes it, and Nothing is sent as a nil element.
        ''' </summary>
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
        
        ''' <summary>
        ''' One event serves every setter in the class. Handlers receive the instance as sender and
        ''' the property name in PropertyChangedEventArgs.PropertyName.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected so a subclass can raise notifications with its own names. RaiseEvent does
        ''' nothing when no handler is attached, so setters work on objects nobody observes. Each
        ''' setter passes its name as a string literal, so renaming a property without editing that
        ''' literal leaves listeners matching on the old name.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' The widest request in the file. It combines the parent-node fields used by the other
    ''' linking-target requests with country, linkingTargetId and shortCutId, eight settable values
    ''' in all. The property order below follows the field order; serialized element order follows
    ''' member declaration order.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://specialselection.datatype.tocinterface.cat.tecdoc.net"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class LinkedChildNodesAllLinkingTargetShortCutRequest
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Boolean, so it defaults to False and cannot be omitted. A caller that wants True must
        ''' set it explicitly.
        ''' </summary>
        Private childNodesField As Boolean
        
        Private countryField As String
        
        Private langField As String
        
        Private linkingTargetIdField As System.Nullable(Of Long)
        
        Private linkingTargetTypeField As String
        
        ''' <summary>
        ''' Nothing means no parent id is supplied; the encoded message then carries a nil
        ''' parentNodeId element.
        ''' </summary>
        Private parentNodeIdField As System.Nullable(Of Long)
        
        Private providerField As Integer
        
        ''' <summary>
        ''' Not nullable, unlike the id fields next to it. An unset shortCutId goes out as 0, which
        ''' on the wire looks the same as an explicit 0.
        ''' </summary>
        Private shortCutIdField As Long
        
        ''' <summary>
        ''' Unlike the string and Nullable properties, this value-type property has no IsNullable
        ''' marker, because a Boolean cannot hold Nothing.
        ''' </summary>
        Public Property childNodes() As Boolean
            Get
                Return Me.childNodesField
            End Get
            Set
                Me.childNodesField = value
                Me.RaisePropertyChanged("childNodes")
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
        
        ''' <summary>
        ''' Same Nullable pattern as linkingTargetId. Setting it to a value and later back to
        ''' Nothing raises PropertyChanged both times.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property parentNodeId() As System.Nullable(Of Long)
            Get
                Return Me.parentNodeIdField
            End Get
            Set
                Me.parentNodeIdField = value
                Me.RaisePropertyChanged("parentNodeId")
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
        ''' The setter accepts any Long, including negative values; no range check runs here.
        ''' </summary>
        Public Property shortCutId() As Long
            Get
                Return Me.shortCutIdField
            End Get
            Set
                Me.shortCutIdField = value
                Me.RaisePropertyChanged("shortCutId")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Builds a new PropertyChangedEventArgs on every call. A burst of assignments therefore
        ''' produces one event, and one allocation, per property set.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' One element of a shortcut-family response. Every member is nullable, so a record read from a
    ''' response can lack any of its values, and consumers must check for Nothing before using one.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://specialselection.datatype.tocinterface.cat.tecdoc.net"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class ChildNodesAllLinkingTargetShortCut2Record
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private assemblyGroupNameField As String
        
        ''' <summary>
        ''' Reading .Value while this is Nothing throws InvalidOperationException. GetValueOrDefault
        ''' returns 0 instead, which cannot be told apart from a real id of 0.
        ''' </summary>
        Private assemblyGroupNodeIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Three states: True, False, or Nothing when no value was set or received. In a VB If
        ''' condition, Nothing counts as False, so If rec.hasChilds Then treats a missing flag like
        ''' False; check HasValue to tell the two apart.
        ''' </summary>
        Private hasChildsField As System.Nullable(Of Boolean)
        
        Private parentNodeIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' A nil element or an unset value both leave this as Nothing, so code that displays the
        ''' name needs a fallback for that case.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property assemblyGroupName() As String
            Get
                Return Me.assemblyGroupNameField
            End Get
            Set
                Me.assemblyGroupNameField = value
                Me.RaisePropertyChanged("assemblyGroupName")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property assemblyGroupNodeId() As System.Nullable(Of Long)
            Get
                Return Me.assemblyGroupNodeIdField
            End Get
            Set
                Me.assemblyGroupNodeIdField = value
                Me.RaisePropertyChanged("assemblyGroupNodeId")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property hasChilds() As System.Nullable(Of Boolean)
            Get
                Return Me.hasChildsField
            End Get
            Set
                Me.hasChildsField = value
                Me.RaisePropertyChanged("hasChilds")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property parentNodeId() As System.Nullable(Of Long)
            Get
                Return Me.parentNodeIdField
            End Get
            Set
                Me.parentNodeIdField = value
                Me.RaisePropertyChanged("parentNodeId")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Wraps the record array together with a separate empty flag. The two setters are independent,
    ''' so array can be Nothing, zero-length or filled whatever empty says. Code should not index
    ''' array on the strength of empty alone.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://specialselection.datatype.tocinterface.cat.tecdoc.net"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class ChildNodesAllLinkingTargetShortCut2RecordSeq
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Arrays are reference types, so the setter keeps the caller's array itself. Later changes
        ''' to its elements show through here without any event; PropertyChanged fires only when the
        ''' whole array is replaced.
        ''' </summary>
        Private arrayField() As ChildNodesAllLinkingTargetShortCut2Record
        
        ''' <summary>
        ''' Defaults to False. A new RecordSeq therefore reports not empty while its array is still
        ''' Nothing.
        ''' </summary>
        Private emptyField As Boolean
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As ChildNodesAllLinkingTargetShortCut2Record()
            Get
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
                Me.RaisePropertyChanged("array")
            End Set
        End Property
        
        ''' <summary>
        ''' The flag is a plain stored Boolean. It is never derived from array.Length in this class.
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
    ''' Top of the shortcut response chain: data holds the RecordSeq, and status with statusText
    ''' report the outcome. Reaching a record takes response.data.array(i); data and array may each
    ''' be Nothing, so every level needs a null check before indexing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://specialselection.datatype.tocinterface.cat.tecdoc.net"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class ChildNodesAllLinkingTargetShortCut2Response
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private dataField As ChildNodesAllLinkingTargetShortCut2RecordSeq
        
        ''' <summary>
        ''' An Integer with no nullable form, so an instance whose status was never assigned reports
        ''' 0.
        ''' </summary>
        Private statusField As Integer
        
        Private statusTextField As String
        
        ''' <summary>
        ''' Replacing data raises one PropertyChanged for data only. Listeners on the inner
        ''' RecordSeq are not told, because they are attached to the old object.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property data() As ChildNodesAllLinkingTargetShortCut2RecordSeq
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
                Me.RaisePropertyChanged("data")
            End Set
        End Property
        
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
        ''' Free text kept exactly as received or assigned. No code here ties its content to the
        ''' status number.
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
    ''' Shortcut request without country and linkingTargetId, six values in all. It otherwise
    ''' mirrors LinkedChildNodesAllLinkingTargetShortCutRequest member for member, so the two cannot
    ''' be swapped without copying properties across.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://specialselection.datatype.tocinterface.cat.tecdoc.net"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class ChildNodesAllLinkingTargetShortCut2Request
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Defaults to False like the other Boolean flags in this file, so it must be set
        ''' explicitly when True is needed.
        ''' </summary>
        Private childNodesField As Boolean
        
        Private langField As String
        
        Private linkingTargetTypeField As String
        
        ''' <summary>
        ''' Nothing here serializes as a nil element, which differs from sending a parent id of 0.
        ''' </summary>
        Private parentNodeIdField As System.Nullable(Of Long)
        
        Private providerField As Integer
        
        ''' <summary>
        ''' Non-nullable Long: an instance built without assigning it sends shortCutId as 0.
        ''' </summary>
        Private shortCutIdField As Long
        
        Public Property childNodes() As Boolean
            Get
                Return Me.childNodesField
            End Get
            Set
                Me.childNodesField = value
                Me.RaisePropertyChanged("childNodes")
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
        Public Property linkingTargetType() As String
            Get
                Return Me.linkingTargetTypeField
            End Get
            Set
                Me.linkingTargetTypeField = value
                Me.RaisePropertyChanged("linkingTargetType")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property parentNodeId() As System.Nullable(Of Long)
            Get
                Return Me.parentNodeIdField
            End Get
            Set
                Me.parentNodeIdField = value
                Me.RaisePropertyChanged("parentNodeId")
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
        
        Public Property shortCutId() As Long
            Get
                Return Me.shortCutIdField
            End Get
            Set
                Me.shortCutIdField = value
                Me.RaisePropertyChanged("shortCutId")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same notification helper as in the other classes. A subscriber attached to one request
        ''' instance hears only that instance's changes.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Parent-node request carrying country and linkingTargetId but no shortCutId, seven values in
    ''' all. Apart from that missing member it has the same shape as the widest shortcut request.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://specialselection.datatype.tocinterface.cat.tecdoc.net"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class LinkedChildNodesAllLinkingTargetRequest
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' False by default; cannot be left unset.
        ''' </summary>
        Private childNodesField As Boolean
        
        Private countryField As String
        
        Private langField As String
        
        ''' <summary>
        ''' Optional target id. Nothing is written as nil, while HasValue with 0 is written as 0, so
        ''' the two reach the receiver differently.
        ''' </summary>
        Private linkingTargetIdField As System.Nullable(Of Long)
        
        Private linkingTargetTypeField As String
        
        Private parentNodeIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Defaults to 0 and is written out even when never assigned.
        ''' </summary>
        Private providerField As Integer
        
        Public Property childNodes() As Boolean
            Get
                Return Me.childNodesField
            End Get
            Set
                Me.childNodesField = value
                Me.RaisePropertyChanged("childNodes")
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
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property parentNodeId() As System.Nullable(Of Long)
            Get
                Return Me.parentNodeIdField
            End Get
            Set
                Me.parentNodeIdField = value
                Me.RaisePropertyChanged("parentNodeId")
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
    ''' Same four members as ChildNodesAllLinkingTargetShortCut2Record, but a separate type. Records
    ''' of one family cannot be placed in the other family's RecordSeq array without copying each
    ''' field.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://specialselection.datatype.tocinterface.cat.tecdoc.net"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class ChildNodesAllLinkingTarget2Record
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private assemblyGroupNameField As String
        
        Private assemblyGroupNodeIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Nullable(Of Boolean): use hasChilds.GetValueOrDefault() for a False fallback, or
        ''' HasValue to detect a missing flag, rather than .Value, which throws when the flag is
        ''' Nothing.
        ''' </summary>
        Private hasChildsField As System.Nullable(Of Boolean)
        
        ''' <summary>
        ''' Nothing in a record means no parent id was set or received; a root-level record cannot
        ''' be inferred from this alone.
        ''' </summary>
        Private parentNodeIdField As System.Nullable(Of Long)
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property assemblyGroupName() As String
            Get
                Return Me.assemblyGroupNameField
            End Get
            Set
                Me.assemblyGroupNameField = value
                Me.RaisePropertyChanged("assemblyGroupName")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property assemblyGroupNodeId() As System.Nullable(Of Long)
            Get
                Return Me.assemblyGroupNodeIdField
            End Get
            Set
                Me.assemblyGroupNodeIdField = value
                Me.RaisePropertyChanged("assemblyGroupNodeId")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property hasChilds() As System.Nullable(Of Boolean)
            Get
                Return Me.hasChildsField
            End Get
            Set
                Me.hasChildsField = value
                Me.RaisePropertyChanged("hasChilds")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property parentNodeId() As System.Nullable(Of Long)
            Get
                Return Me.parentNodeIdField
            End Get
            Set
                Me.parentNodeIdField = value
                Me.RaisePropertyChanged("parentNodeId")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Container for ChildNodesAllLinkingTarget2Record items. As with the other RecordSeq, array
    ''' and empty are set independently, and a zero-length array is possible while empty is False.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://specialselection.datatype.tocinterface.cat.tecdoc.net"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class ChildNodesAllLinkingTarget2RecordSeq
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds the caller's array by reference. Element changes raise no event here.
        ''' </summary>
        Private arrayField() As ChildNodesAllLinkingTarget2Record
        
        Private emptyField As Boolean
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As ChildNodesAllLinkingTarget2Record()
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
    ''' Response for the ChildNodesAllLinkingTarget2 family. It is shaped like the shortcut
    ''' response, but its data property accepts only ChildNodesAllLinkingTarget2RecordSeq.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://specialselection.datatype.tocinterface.cat.tecdoc.net"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class ChildNodesAllLinkingTarget2Response
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private dataField As ChildNodesAllLinkingTarget2RecordSeq
        
        ''' <summary>
        ''' Defaults to 0 when unassigned, like the status of the shortcut response.
        ''' </summary>
        Private statusField As Integer
        
        Private statusTextField As String
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property data() As ChildNodesAllLinkingTarget2RecordSeq
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
                Me.RaisePropertyChanged("data")
            End Set
        End Property
        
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
    ''' Smallest of the parent-node requests: five values, with no country, linkingTargetId or
    ''' shortCutId.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://specialselection.datatype.tocinterface.cat.tecdoc.net"),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute()>  _
    Public Class ChildNodesAllLinkingTarget2Request
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Boolean flag that defaults to False, like childNodes in the other requests.
        ''' </summary>
        Private childNodesField As Boolean
        
        Private langField As String
        
        Private linkingTargetTypeField As String
        
        ''' <summary>
        ''' Optional parent id. Leaving it as Nothing sends a nil element rather than omitting the
        ''' field.
        ''' </summary>
        Private parentNodeIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Integer that defaults to 0 and cannot be left out of the serialized request.
        ''' </summary>
        Private providerField As Integer
        
        Public Property childNodes() As Boolean
            Get
                Return Me.childNodesField
            End Get
            Set
                Me.childNodesField = value
                Me.RaisePropertyChanged("childNodes")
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
        Public Property linkingTargetType() As String
            Get
                Return Me.linkingTargetTypeField
            End Get
            Set
                Me.linkingTargetTypeField = value
                Me.RaisePropertyChanged("linkingTargetType")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property parentNodeId() As System.Nullable(Of Long)
            Get
                Return Me.parentNodeIdField
            End Get
            Set
                Me.parentNodeIdField = value
                Me.RaisePropertyChanged("parentNodeId")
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
        
        ''' <summary>
        ''' The last notification helper in the file, identical to the others: it raises
        ''' PropertyChanged with the given name and does nothing when no handler is attached.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
