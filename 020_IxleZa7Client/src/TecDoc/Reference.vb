' Defines data objects that XmlSerializer maps to and from SOAP-encoded messages: request objects
' the caller fills before a call, and response objects filled from a reply. Every property wraps a
' private field, and its setter stores the value and then raises PropertyChanged with the
' property's own name. Bound views therefore refresh after each assignment, including the
' assignments made while a reply is being deserialized. The classes ending in Src hold only the
' event and its raiser, and their SoapInclude attribute lets the serializer recognise the derived
' type wherever the base type is declared. Members marked IsNullable are written as nil elements
' when Nothing.
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace TecDoc
    
    ''' <summary>
    ''' Carries a lang string and a provider integer; if they are never set, they go out as a nil
    ''' element and as 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://options.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class LanguagesRequest
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private langField As String
        
        Private providerField As Integer
        
        ''' <summary>
        ''' IsNullable makes Nothing travel as an explicit nil element instead of being left out of
        ''' the message.
        ''' </summary>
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
        ''' An Integer has no unset state, so a provider that was never assigned is still
        ''' serialized, with the value 0.
        ''' </summary>
        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set
                ' The field is written before the event fires, so a handler reading provider sees
                ' the new value. Nothing compares old and new values, so setting 5 twice raises
                ' two events.
                Me.providerField = value
                Me.RaisePropertyChanged("provider")
            End Set
        End Property
        
        ''' <summary>
        ''' Handlers receive this object as sender and the property name in the event args. The
        ''' object holds a reference to each subscriber until it is removed.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent does nothing when no handler is attached, so the setters work without any
            ' subscribers.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Holds no data. It supplies PropertyChanged and RaisePropertyChanged to
    ''' DynamicAddressResponse, and its SoapInclude tells the serializer to accept that subtype
    ''' where this base is expected.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://datatype.cat.tecdoc.net"),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(DynamicAddressResponse))>  _
    Public Class DynamicAddressResponseSrc
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected so that setters in the derived class can raise the event, because in VB only
        ''' the class that declares an event can raise it directly.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply object holding status, statusText and validityHours exactly as received; nothing here
    ''' checks that the status number and its text agree.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://datatype.cat.tecdoc.net")>  _
    Public Class DynamicAddressResponse
        Inherits DynamicAddressResponseSrc
        
        Private statusField As Integer
        
        Private statusTextField As String
        
        Private validityHoursField As Integer
        
        ''' <summary>
        ''' status stays 0 until the reply sets it, so a reply that sets it to 0 looks the same as
        ''' one that leaves it out.
        ''' </summary>
        Public Property status() As Integer
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
                ' RaisePropertyChanged here is the inherited one, so listeners attach to the event
                ' declared on DynamicAddressResponseSrc.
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
        
        ''' <summary>
        ''' validityHours has no range check: a negative or zero value from the reply is stored
        ''' unchanged.
        ''' </summary>
        Public Property validityHours() As Integer
            Get
                Return Me.validityHoursField
            End Get
            Set
                Me.validityHoursField = value
                Me.RaisePropertyChanged("validityHours")
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Request-side counterpart of DynamicAddressResponseSrc: only the event and its raiser, plus a
    ''' SoapInclude naming DynamicAddressRequest.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://datatype.cat.tecdoc.net"),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(DynamicAddressRequest))>  _
    Public Class DynamicAddressRequestSrc
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Any change to how events are raised here must also be made in each other class in this
        ''' file, because every base and standalone class has its own copy of this raiser.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Request holding an address string and two integers, provider and validityHours. The two
    ''' integers are always serialized and are 0 when never assigned.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://datatype.cat.tecdoc.net")>  _
    Public Class DynamicAddressRequest
        Inherits DynamicAddressRequestSrc
        
        Private addressField As String
        
        Private providerField As Integer
        
        Private validityHoursField As Integer
        
        ''' <summary>
        ''' With IsNullable set, an address left as Nothing is sent as a nil element; an empty
        ''' string is a different value and is sent as an empty element.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property address() As String
            Get
                Return Me.addressField
            End Get
            Set
                Me.addressField = value
                Me.RaisePropertyChanged("address")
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
        ''' validityHours is not validated here, so, for example, -1 is sent exactly as set.
        ''' </summary>
        Public Property validityHours() As Integer
            Get
                Return Me.validityHoursField
            End Get
            Set
                Me.validityHoursField = value
                Me.RaisePropertyChanged("validityHours")
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Reply object keeping build, major, minor and revision as four separate integers. For
    ''' example, major 2, minor 5, revision 0 and build 131 arrive as four independent properties,
    ''' and any combined version text must be assembled by the caller. date stays a string and is
    ''' never parsed here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://datatype.cat.tecdoc.net")>  _
    Public Class VersionInfoResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private buildField As Integer
        
        Private dateField As String
        
        Private majorField As Integer
        
        Private minorField As Integer
        
        Private revisionField As Integer
        
        Private statusField As Integer
        
        Private statusTextField As String
        
        Public Property build() As Integer
            Get
                Return Me.buildField
            End Get
            Set
                Me.buildField = value
                Me.RaisePropertyChanged("build")
            End Set
        End Property
        
        ''' <summary>
        ''' The brackets in [date] only escape the VB keyword: the element name and the name raised
        ''' in the event are both date, so a binding path has to use date.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property [date]() As String
            Get
                Return Me.dateField
            End Get
            Set
                Me.dateField = value
                Me.RaisePropertyChanged("date")
            End Set
        End Property
        
        Public Property major() As Integer
            Get
                Return Me.majorField
            End Get
            Set
                Me.majorField = value
                Me.RaisePropertyChanged("major")
            End Set
        End Property
        
        Public Property minor() As Integer
            Get
                Return Me.minorField
            End Get
            Set
                Me.minorField = value
                Me.RaisePropertyChanged("minor")
            End Set
        End Property
        
        Public Property revision() As Integer
            Get
                Return Me.revisionField
            End Get
            Set
                Me.revisionField = value
                Me.RaisePropertyChanged("revision")
            End Set
        End Property
        
        ''' <summary>
        ''' Same status and statusText pair as DynamicAddressResponse, declared again because this
        ''' class does not share a base with it.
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
        
        ''' <summary>
        ''' This reply declares its own event instead of inheriting it from a Src base, so it
        ''' carries no SoapInclude.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Base for VersionInfoRequest, holding only the change event and its raiser; its SoapInclude
    ''' lets the serializer write the derived request where this type is declared.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://datatype.cat.tecdoc.net"),  _
     System.Xml.Serialization.SoapIncludeAttribute(GetType(VersionInfoRequest))>  _
    Public Class VersionInfoRequestSrc
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected so that the provider setter in VersionInfoRequest can raise the event declared
        ''' here.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' The single provider value is the entire payload; it is sent as 0 when never assigned.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://datatype.cat.tecdoc.net")>  _
    Public Class VersionInfoRequest
        Inherits VersionInfoRequestSrc
        
        Private providerField As Integer
        
        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set
                Me.providerField = value
                Me.RaisePropertyChanged("provider")
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Request naming one article link by articleId, articleLinkId, linkingTargetId and
    ''' linkingTargetType, with country, lang, provider and immediateAttributs alongside. The ids
    ''' are Long, so values above 2,147,483,647, the Integer maximum, still fit.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://specialselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ArticleLinkedAllLinkingTargetsByIds2SingleRequest
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private articleIdField As Long
        
        Private articleLinkIdField As Long
        
        Private countryField As String
        
        Private immediateAttributsField As Boolean
        
        Private langField As String
        
        Private linkingTargetIdField As Long
        
        Private linkingTargetTypeField As String
        
        Private providerField As Integer
        
        ''' <summary>
        ''' articleId, articleLinkId and linkingTargetId are non-nullable Long, so an id never
        ''' assigned is sent as 0 rather than left out of the message.
        ''' </summary>
        Public Property articleId() As Long
            Get
                Return Me.articleIdField
            End Get
            Set
                Me.articleIdField = value
                Me.RaisePropertyChanged("articleId")
            End Set
        End Property
        
        Public Property articleLinkId() As Long
            Get
                Return Me.articleLinkIdField
            End Get
            Set
                Me.articleLinkIdField = value
                Me.RaisePropertyChanged("articleLinkId")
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
        
        ''' <summary>
        ''' A Boolean defaults to False, so immediateAttributs is sent as false unless set. The
        ''' spelling is the element name the serializer writes, so renaming the property changes the
        ''' message.
        ''' </summary>
        Public Property immediateAttributs() As Boolean
            Get
                Return Me.immediateAttributsField
            End Get
            Set
                Me.immediateAttributsField = value
                Me.RaisePropertyChanged("immediateAttributs")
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
        
        Public Property linkingTargetId() As Long
            Get
                Return Me.linkingTargetIdField
            End Get
            Set
                Me.linkingTargetIdField = value
                Me.RaisePropertyChanged("linkingTargetId")
            End Set
        End Property
        
        ''' <summary>
        ''' Any text set here is sent unchanged; there is no check against a list of allowed target
        ''' types.
        ''' </summary>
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
        ''' provider is serialized even when never assigned, with the value 0, like the other
        ''' integer members.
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
    ''' One vehicle row in a reply: text descriptions plus numeric ids, ranges and sizes. Every
    ''' numeric member is Nullable, so a nil value in the reply shows as HasValue False. Reading
    ''' .Value on such a member throws InvalidOperationException, while GetValueOrDefault() returns
    ''' 0.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ArticleLinkedVehiclesByIdRecord
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private assembledFromField As String
        
        Private assembledToField As String
        
        Private axisConfigurationField As String
        
        Private carDescField As String
        
        ''' <summary>
        ''' carId, manuId and modelId are Long? rather than Integer?, matching the Long ids used by
        ''' the request classes.
        ''' </summary>
        Private carIdField As System.Nullable(Of Long)
        
        Private constructionTypeField As String
        
        Private cylinderCapacityField As System.Nullable(Of Integer)
        
        Private manuDescField As String
        
        Private manuIdField As System.Nullable(Of Long)
        
        Private modelDescField As String
        
        Private modelIdField As System.Nullable(Of Long)
        
        Private powerHpFromField As System.Nullable(Of Integer)
        
        Private powerHpToField As System.Nullable(Of Integer)
        
        Private powerKwFromField As System.Nullable(Of Integer)
        
        Private powerKwToField As System.Nullable(Of Integer)
        
        Private tonnageField As System.Nullable(Of Integer)
        
        Private yearOfConstructionFromField As System.Nullable(Of Integer)
        
        Private yearOfConstructionToField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' assembledFrom and assembledTo are text, not dates, so comparing or sorting them is done
        ''' on strings unless the caller parses them first.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property assembledFrom() As String
            Get
                Return Me.assembledFromField
            End Get
            Set
                Me.assembledFromField = value
                Me.RaisePropertyChanged("assembledFrom")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property assembledTo() As String
            Get
                Return Me.assembledToField
            End Get
            Set
                Me.assembledToField = value
                Me.RaisePropertyChanged("assembledTo")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property axisConfiguration() As String
            Get
                Return Me.axisConfigurationField
            End Get
            Set
                Me.axisConfigurationField = value
                Me.RaisePropertyChanged("axisConfiguration")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property carDesc() As String
            Get
                Return Me.carDescField
            End Get
            Set
                Me.carDescField = value
                Me.RaisePropertyChanged("carDesc")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property carId() As System.Nullable(Of Long)
            Get
                Return Me.carIdField
            End Get
            Set
                Me.carIdField = value
                Me.RaisePropertyChanged("carId")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property constructionType() As String
            Get
                Return Me.constructionTypeField
            End Get
            Set
                Me.constructionTypeField = value
                Me.RaisePropertyChanged("constructionType")
            End Set
        End Property
        
        ''' <summary>
        ''' cylinderCapacity is Integer?, so a missing value stays distinguishable from a real 0.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property cylinderCapacity() As System.Nullable(Of Integer)
            Get
                Return Me.cylinderCapacityField
            End Get
            Set
                Me.cylinderCapacityField = value
                Me.RaisePropertyChanged("cylinderCapacity")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property manuDesc() As String
            Get
                Return Me.manuDescField
            End Get
            Set
                Me.manuDescField = value
                Me.RaisePropertyChanged("manuDesc")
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
        Public Property modelDesc() As String
            Get
                Return Me.modelDescField
            End Get
            Set
                Me.modelDescField = value
                Me.RaisePropertyChanged("modelDesc")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property modelId() As System.Nullable(Of Long)
            Get
                Return Me.modelIdField
            End Get
            Set
                Me.modelIdField = value
                Me.RaisePropertyChanged("modelId")
            End Set
        End Property
        
        ''' <summary>
        ''' Power comes as a From/To pair in two units, and all four members are set independently.
        ''' A row can hold kW values with no hp values, or only one end of a range, so each member
        ''' needs its own HasValue check.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property powerHpFrom() As System.Nullable(Of Integer)
            Get
                Return Me.powerHpFromField
            End Get
            Set
                Me.powerHpFromField = value
                Me.RaisePropertyChanged("powerHpFrom")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property powerHpTo() As System.Nullable(Of Integer)
            Get
                Return Me.powerHpToField
            End Get
            Set
                Me.powerHpToField = value
                Me.RaisePropertyChanged("powerHpTo")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property powerKwFrom() As System.Nullable(Of Integer)
            Get
                Return Me.powerKwFromField
            End Get
            Set
                Me.powerKwFromField = value
                Me.RaisePropertyChanged("powerKwFrom")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property powerKwTo() As System.Nullable(Of Integer)
            Get
                Return Me.powerKwToField
            End Get
            Set
                Me.powerKwToField = value
                Me.RaisePropertyChanged("powerKwTo")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property tonnage() As System.Nullable(Of Integer)
            Get
                Return Me.tonnageField
            End Get
            Set
                Me.tonnageField = value
                Me.RaisePropertyChanged("tonnage")
            End Set
        End Property
        
        ''' <summary>
        ''' For example, From = 2005 with To.HasValue False leaves this object with a start year and
        ''' no end year; nothing here fills in the missing end.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property yearOfConstructionFrom() As System.Nullable(Of Integer)
            Get
                Return Me.yearOfConstructionFromField
            End Get
            Set
                Me.yearOfConstructionFromField = value
                Me.RaisePropertyChanged("yearOfConstructionFrom")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property yearOfConstructionTo() As System.Nullable(Of Integer)
            Get
                Return Me.yearOfConstructionToField
            End Get
            Set
                Me.yearOfConstructionToField = value
                Me.RaisePropertyChanged("yearOfConstructionTo")
            End Set
        End Property
        
        ''' <summary>
        ''' Each property change on a vehicle row raises this event once, so filling all eighteen
        ''' members during deserialization raises eighteen notifications.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Wraps the vehicle rows of a reply together with an empty flag; the two are stored and
    ''' serialized separately.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ArticleLinkedVehiclesByIdRecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private arrayField() As ArticleLinkedVehiclesByIdRecord
        
        Private emptyField As Boolean
        
        ''' <summary>
        ''' array can be Nothing when the reply sends nil, so test it before iterating. The setter
        ''' stores only the array reference, so later changes to its elements raise no
        ''' PropertyChanged.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As ArticleLinkedVehiclesByIdRecord()
            Get
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
                Me.RaisePropertyChanged("array")
            End Set
        End Property
        
        ''' <summary>
        ''' empty is its own field, and setting array never updates it, so the flag and the array
        ''' agree only when whoever fills the object sets both.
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
        
        ''' <summary>
        ''' Runs on every setter call in this class, including those made while a reply is being
        ''' read, so handlers attached before deserialization receive a notification for each member
        ''' set.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
End Namespace
