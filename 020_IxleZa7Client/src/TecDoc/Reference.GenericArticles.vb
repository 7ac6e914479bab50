' Holds the request and response messages of a SOAP-encoded service operation, in two numbered
' families, 6 and 5, all written and read by the XML serializer through their public properties. A
' caller fills a request with filters such as assemblyGroupNodeId, brandNo, genericArticleId,
' country, lang and the linking target, and the reply comes back as a Response whose data holds a
' RecordSeq, whose array holds the Records. The family 6 request shapes differ only in how brandNo
' and genericArticleId are typed: one nullable Long, a StringList or a LongList. Every setter
' stores its value and then raises PropertyChanged with its own property name.
Namespace TecDoc
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute(Namespace:="http://assemblygroupselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class GenericArticlesByManufacturer6SingleRequest
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Nullable(Of Long) keeps "not set" apart from 0. Left as Nothing, the property is written
        ''' as a nil element because of IsNullable on the property, while a plain Long would always
        ''' send a number.
        ''' </summary>
        Private assemblyGroupNodeIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' In this request shape brandNo is a single nullable number. The StringList and LongList
        ''' request classes below carry the same element name with a list type instead.
        ''' </summary>
        Private brandNoField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Strings start as Nothing, which IsNullable writes as a nil element. An assigned empty
        ''' string is written as an empty element instead, so the service receives the two
        ''' differently.
        ''' </summary>
        Private countryField As String
        
        Private genericArticleIdField As System.Nullable(Of Long)
        
        Private langField As String
        
        Private linkingTargetIdField As System.Nullable(Of Long)
        
        Private linkingTargetTypeField As String
        
        ''' <summary>
        ''' provider is a plain Integer and its property has no IsNullable, so it is always
        ''' serialized. A fresh request sends 0 here unless the caller assigns a value.
        ''' </summary>
        Private providerField As Integer
        
        ''' <summary>
        ''' resultMode is nullable and can be left out as nil. sortMode on the next field is a plain
        ''' Integer and is always sent.
        ''' </summary>
        Private resultModeField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' Like provider, sortMode has no "unset" state. A new object carries 0, and that 0 goes
        ''' out on the wire.
        ''' </summary>
        Private sortModeField As Integer
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property assemblyGroupNodeId() As System.Nullable(Of Long)
            Get
                ' Returns the field exactly as stored, with no default put in its place. An
                ' untouched instance reads back with HasValue False.
                Return Me.assemblyGroupNodeIdField
            End Get
            Set
                ' The value is stored before the event is raised, so a PropertyChanged handler
                ' that reads assemblyGroupNodeId back sees the new value. Swapping the two lines
                ' would hand handlers the old one.
                Me.assemblyGroupNodeIdField = value
                ' The string must match the property name exactly, because binding clients compare
                ' it with the property they watch. There is no equality check, so assigning 7
                ' twice raises the event twice.
                Me.RaisePropertyChanged("assemblyGroupNodeId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property brandNo() As System.Nullable(Of Long)
            Get
                ' Returns the stored brandNo. A nullable value type is copied on return, so
                ' changing the result cannot alter this object.
                Return Me.brandNoField
            End Get
            Set
                ' Assigning Nothing clears the brand filter back to nil on the wire, and the
                ' change notification still fires.
                Me.brandNoField = value
                Me.RaisePropertyChanged("brandNo")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property country() As String
            Get
                ' No trimming or case change happens here. Whatever string the caller assigned is
                ' what the serializer writes.
                Return Me.countryField
            End Get
            Set
                ' Any string is accepted, including Nothing or an empty string. No format of
                ' country code is checked in this class.
                Me.countryField = value
                Me.RaisePropertyChanged("country")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property genericArticleId() As System.Nullable(Of Long)
            Get
                Return Me.genericArticleIdField
            End Get
            Set
                ' Stores the single generic article number. The serializer reads it through the
                ' getter, so a value set here after serialization has no effect on a request
                ' already sent.
                Me.genericArticleIdField = value
                Me.RaisePropertyChanged("genericArticleId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property lang() As String
            Get
                ' lang is returned unchanged. As with country, no language-code format is enforced
                ' here.
                Return Me.langField
            End Get
            Set
                Me.langField = value
                Me.RaisePropertyChanged("lang")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property linkingTargetId() As System.Nullable(Of Long)
            Get
                ' linkingTargetId and linkingTargetType are stored independently. Nothing in this
                ' class requires both to be set together, so any pairing is up to the caller or
                ' the service.
                Return Me.linkingTargetIdField
            End Get
            Set
                Me.linkingTargetIdField = value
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
                ' The type is a free-form string. Unlike the Integer fields it can be left as
                ' Nothing and sent as nil.
                Me.linkingTargetTypeField = value
                Me.RaisePropertyChanged("linkingTargetType")
            End Set
        End Property
        
        '''<remarks/>
        Public Property provider() As Integer
            Get
                ' provider can never be Nothing. Reading it from a new instance returns 0.
                Return Me.providerField
            End Get
            Set
                ' Any Integer is accepted, negatives included. No range check is made here.
                Me.providerField = value
                Me.RaisePropertyChanged("provider")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property resultMode() As System.Nullable(Of Integer)
            Get
                Return Me.resultModeField
            End Get
            Set
                ' Setting resultMode to Nothing makes it nil again. Setting it to 0 sends an
                ' explicit 0, which differs from leaving it unset.
                Me.resultModeField = value
                Me.RaisePropertyChanged("resultMode")
            End Set
        End Property
        
        '''<remarks/>
        Public Property sortMode() As Integer
            Get
                Return Me.sortModeField
            End Get
            Set
                ' Stores before notifying, like every setter in this file, so observers never see
                ' a stale sortMode during the event.
                Me.sortModeField = value
                Me.RaisePropertyChanged("sortMode")
            End Set
        End Property
        
        ''' <summary>
        ''' Satisfies INotifyPropertyChanged. VB keeps the delegate list for this event, and
        ''' handlers run synchronously on whichever thread calls a setter.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected, so a derived class can raise notifications for its own properties. RaiseEvent
        ''' with no subscribers does nothing in VB, so no Nothing check is needed before it.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Sends Me as the sender and a new PropertyChangedEventArgs on each call. Callers pass
            ' the literal name of the property that just changed.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute(Namespace:="http://assemblygroupselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class GenericArticlesByManufacturer6StringListRequest
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Same nullable node id as the single-value request. Only brandNo and genericArticleId
        ''' change type in this class.
        ''' </summary>
        Private assemblyGroupNodeIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Here brandNo is typed StringList rather than Nullable(Of Long), so several brand values
        ''' can go in one request under the same element name.
        ''' </summary>
        Private brandNoField As StringList
        
        Private countryField As String
        
        ''' <summary>
        ''' genericArticleId also takes the StringList type. Its IsNullable attribute lets it be
        ''' sent as nil when left unassigned.
        ''' </summary>
        Private genericArticleIdField As StringList
        
        Private langField As String
        
        Private linkingTargetIdField As System.Nullable(Of Long)
        
        Private linkingTargetTypeField As String
        
        ''' <summary>
        ''' provider remains a plain Integer in every request shape in this file. It is always sent,
        ''' 0 by default.
        ''' </summary>
        Private providerField As Integer
        
        Private resultModeField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' sortMode is always serialized here as well, with 0 on a fresh instance.
        ''' </summary>
        Private sortModeField As Integer
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property brandNo() As StringList
            Get
                ' Returns the same StringList the caller last assigned. The getter adds no
                ' wrapping and no copy.
                Return Me.brandNoField
            End Get
            Set
                ' Only assigning a new StringList to the property raises PropertyChanged. Changes
                ' made inside the StringList itself do not pass through this setter.
                Me.brandNoField = value
                Me.RaisePropertyChanged("brandNo")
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
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property genericArticleId() As StringList
            Get
                ' Returns the stored StringList of article ids as is.
                Return Me.genericArticleIdField
            End Get
            Set
                ' Replaces the whole list at once and notifies with "genericArticleId".
                Me.genericArticleIdField = value
                Me.RaisePropertyChanged("genericArticleId")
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
                ' Assignment and notification follow the same store-then-raise order as in the
                ' single-value request.
                Me.linkingTargetIdField = value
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
        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set
                Me.providerField = value
                Me.RaisePropertyChanged("provider")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property resultMode() As System.Nullable(Of Integer)
            Get
                Return Me.resultModeField
            End Get
            Set
                ' resultMode may be Nothing here too, which leaves the element nil on the wire.
                Me.resultModeField = value
                Me.RaisePropertyChanged("resultMode")
            End Set
        End Property
        
        '''<remarks/>
        Public Property sortMode() As Integer
            Get
                Return Me.sortModeField
            End Get
            Set
                Me.sortModeField = value
                Me.RaisePropertyChanged("sortMode")
            End Set
        End Property
        
        ''' <summary>
        ''' Each request instance has its own subscriber list. Handlers attached to one object are
        ''' not told about changes to another.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Subscribers are called in the order they were added. An exception thrown by one handler
        ''' propagates out of the property setter that raised it.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute(Namespace:="http://assemblygroupselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class GenericArticlesByManufacturer6Record
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Record fields are filled from the reply. The serializer calls these setters while
        ''' reading, before a consumer can subscribe, so those early notifications reach no one.
        ''' </summary>
        Private articleNormNameField As String
        
        ''' <summary>
        ''' brandName may come back nil, which leaves it as Nothing. Code displaying it must allow
        ''' for that.
        ''' </summary>
        Private brandNameField As String
        
        ''' <summary>
        ''' brandNo in a record is a single nullable number, whichever request shape produced the
        ''' reply.
        ''' </summary>
        Private brandNoField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' A record without a genericArticleId element, or with a nil one, reads back with HasValue
        ''' False rather than 0.
        ''' </summary>
        Private genericArticleIdField As System.Nullable(Of Long)
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleNormName() As String
            Get
                ' Returns the name text exactly as deserialized.
                Return Me.articleNormNameField
            End Get
            Set
                Me.articleNormNameField = value
                Me.RaisePropertyChanged("articleNormName")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property brandNo() As System.Nullable(Of Long)
            Get
                Return Me.brandNoField
            End Get
            Set
                ' Records can also be built or edited by hand, and each assignment notifies like
                ' the request classes do.
                Me.brandNoField = value
                Me.RaisePropertyChanged("brandNo")
            End Set
        End Property
        
        '''<remarks/>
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
        
        ''' <summary>
        ''' Lets a record bound in a grid or list refresh its row when one of its four properties is
        ''' reassigned.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute(Namespace:="http://assemblygroupselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class GenericArticlesByManufacturer6RecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The array of records carried by the reply. Arrays are reference types, so the getter
        ''' hands out this same array, and replacing an element through it alters this object
        ''' without any notification.
        ''' </summary>
        Private arrayField() As GenericArticlesByManufacturer6Record
        
        ''' <summary>
        ''' empty is a plain Boolean that is always serialized and starts as False. It is stored
        ''' apart from array, and nothing here derives one from the other.
        ''' </summary>
        Private emptyField As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As GenericArticlesByManufacturer6Record()
            Get
                ' May return Nothing when the reply carried a nil array, whatever empty holds, so
                ' check both before iterating.
                Return Me.arrayField
            End Get
            Set
                ' Only assigning a whole new array raises "array". Element-level edits stay
                ' silent.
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
                ' Stores the flag as received. No code here checks it against the array's length.
                Me.emptyField = value
                Me.RaisePropertyChanged("empty")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute(Namespace:="http://assemblygroupselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class GenericArticlesByManufacturer6Response
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The reply's payload. A consumer walks data, then its array, then each record, and must
        ''' check for Nothing at each of the first two steps because either can arrive as nil.
        ''' </summary>
        Private dataField As GenericArticlesByManufacturer6RecordSeq
        
        ''' <summary>
        ''' status is a plain Integer without IsNullable. A reply lacking the element leaves it at
        ''' its default of 0.
        ''' </summary>
        Private statusField As Integer
        
        ''' <summary>
        ''' statusText is nullable and may be Nothing even when status is set. The meaning of
        ''' particular status values is not defined in this class.
        ''' </summary>
        Private statusTextField As String
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property data() As GenericArticlesByManufacturer6RecordSeq
            Get
                ' Returns the stored RecordSeq reference with no check for Nothing.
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
                ' Stores the numeric status and notifies. Any Integer is accepted.
                Me.statusField = value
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
                ' Text is kept exactly as received, with no trimming.
                Me.statusTextField = value
                Me.RaisePropertyChanged("statusText")
            End Set
        End Property
        
        ''' <summary>
        ''' Same notification contract as the other types. A window bound to the response can react
        ''' when data is replaced after a new call.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute(Namespace:="http://assemblygroupselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class GenericArticlesByManufacturer6Request
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' This request shape carries brandNo and genericArticleId as LongList. All other fields
        ''' match the single-value and StringList shapes.
        ''' </summary>
        Private assemblyGroupNodeIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' The numeric list counterpart of the StringList brandNo. It is nil on the wire when
        ''' unassigned.
        ''' </summary>
        Private brandNoField As LongList
        
        Private countryField As String
        
        ''' <summary>
        ''' A list of article ids as numbers rather than strings. Replacing it raises
        ''' "genericArticleId".
        ''' </summary>
        Private genericArticleIdField As LongList
        
        Private langField As String
        
        Private linkingTargetIdField As System.Nullable(Of Long)
        
        Private linkingTargetTypeField As String
        
        ''' <summary>
        ''' provider is still a non-nullable Integer in this shape, sent as 0 unless it is set.
        ''' </summary>
        Private providerField As Integer
        
        Private resultModeField As System.Nullable(Of Integer)
        
        Private sortModeField As Integer
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property brandNo() As LongList
            Get
                ' Returns the LongList last assigned, with no copy and no defaulting.
                Return Me.brandNoField
            End Get
            Set
                ' Notification fires on whole-list assignment only.
                Me.brandNoField = value
                Me.RaisePropertyChanged("brandNo")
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
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property genericArticleId() As LongList
            Get
                Return Me.genericArticleIdField
            End Get
            Set
                ' Stores the new LongList before raising the event, so handlers read the updated
                ' list.
                Me.genericArticleIdField = value
                Me.RaisePropertyChanged("genericArticleId")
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
                ' linkingTargetType stays a string in all three request shapes of family 6.
                Me.linkingTargetTypeField = value
                Me.RaisePropertyChanged("linkingTargetType")
            End Set
        End Property
        
        '''<remarks/>
        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set
                Me.providerField = value
                Me.RaisePropertyChanged("provider")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property resultMode() As System.Nullable(Of Integer)
            Get
                Return Me.resultModeField
            End Get
            Set
                Me.resultModeField = value
                Me.RaisePropertyChanged("resultMode")
            End Set
        End Property
        
        '''<remarks/>
        Public Property sortMode() As Integer
            Get
                Return Me.sortModeField
            End Get
            Set
                Me.sortModeField = value
                Me.RaisePropertyChanged("sortMode")
            End Set
        End Property
        
        ''' <summary>
        ''' Implements the interface member for this request shape. The event has the same signature
        ''' as in the other classes.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Sender is this request. The argument carries the property name supplied by the
            ' setter.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute(Namespace:="http://assemblygroupselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class GenericArticlesByManufacturer5SingleRequest
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Field for field and type for type, this class matches
        ''' GenericArticlesByManufacturer6SingleRequest. They are still distinct classes, so an
        ''' instance of one cannot be assigned where the other is expected.
        ''' </summary>
        Private assemblyGroupNodeIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' A single nullable brand number. Left as Nothing, it is sent as nil.
        ''' </summary>
        Private brandNoField As System.Nullable(Of Long)
        
        Private countryField As String
        
        Private genericArticleIdField As System.Nullable(Of Long)
        
        Private langField As String
        
        Private linkingTargetIdField As System.Nullable(Of Long)
        
        Private linkingTargetTypeField As String
        
        ''' <summary>
        ''' provider is a non-nullable Integer, always sent and 0 by default, as in family 6.
        ''' </summary>
        Private providerField As Integer
        
        Private resultModeField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' sortMode behaves the same way: always present, defaulting to 0.
        ''' </summary>
        Private sortModeField As Integer
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property brandNo() As System.Nullable(Of Long)
            Get
                ' Returns the stored nullable brandNo. A copy of a value type is returned, so the
                ' caller cannot change the field through it.
                Return Me.brandNoField
            End Get
            Set
                Me.brandNoField = value
                Me.RaisePropertyChanged("brandNo")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property country() As String
            Get
                Return Me.countryField
            End Get
            Set
                ' country is stored unvalidated. Both an empty string and Nothing are accepted but
                ' serialize differently.
                Me.countryField = value
                Me.RaisePropertyChanged("country")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property linkingTargetId() As System.Nullable(Of Long)
            Get
                Return Me.linkingTargetIdField
            End Get
            Set
                ' The nullable linking target id is stored without regard to linkingTargetType.
                Me.linkingTargetIdField = value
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
        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set
                Me.providerField = value
                Me.RaisePropertyChanged("provider")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property resultMode() As System.Nullable(Of Integer)
            Get
                Return Me.resultModeField
            End Get
            Set
                ' resultMode can go back to nil by assigning Nothing.
                Me.resultModeField = value
                Me.RaisePropertyChanged("resultMode")
            End Set
        End Property
        
        '''<remarks/>
        Public Property sortMode() As Integer
            Get
                Return Me.sortModeField
            End Get
            Set
                Me.sortModeField = value
                Me.RaisePropertyChanged("sortMode")
            End Set
        End Property
        
        ''' <summary>
        ''' Notification event for this family 5 request. Subscribers attach exactly as they do on
        ''' the family 6 classes.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute(Namespace:="http://assemblygroupselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class GenericArticlesByManufacturer5Record
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Family 5 records carry six fields, adding category and sortNo to the four fields a
        ''' family 6 record holds.
        ''' </summary>
        Private articleNormNameField As String
        
        Private brandNameField As String
        
        Private brandNoField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' category is a nullable string. Nil in the reply leaves it as Nothing.
        ''' </summary>
        Private categoryField As String
        
        Private genericArticleIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' sortNo is Nullable(Of Integer), so a record without it reads HasValue False. Sorting on
        ''' it must decide where such records go, since no default is put in here.
        ''' </summary>
        Private sortNoField As System.Nullable(Of Integer)
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleNormName() As String
            Get
                Return Me.articleNormNameField
            End Get
            Set
                Me.articleNormNameField = value
                Me.RaisePropertyChanged("articleNormName")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property category() As String
            Get
                ' Returns the category text as received.
                Return Me.categoryField
            End Get
            Set
                Me.categoryField = value
                Me.RaisePropertyChanged("category")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property sortNo() As System.Nullable(Of Integer)
            Get
                ' Returns the nullable sortNo unchanged. Comparing two unset values needs HasValue
                ' checks rather than plain Integer comparison.
                Return Me.sortNoField
            End Get
            Set
                ' Assigning a sortNo does not reorder any array that holds this record. Only this
                ' record's field and its notification change.
                Me.sortNoField = value
                Me.RaisePropertyChanged("sortNo")
            End Set
        End Property
        
        ''' <summary>
        ''' Lets bound views refresh a single family 5 record when one of its six properties is
        ''' reassigned.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute(Namespace:="http://assemblygroupselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class GenericArticlesByManufacturer5RecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds the family 5 records in the order the serializer read them. The getter exposes
        ''' this same array object.
        ''' </summary>
        Private arrayField() As GenericArticlesByManufacturer5Record
        
        ''' <summary>
        ''' Like family 6, empty is a non-nullable Boolean that is always serialized and kept apart
        ''' from the array.
        ''' </summary>
        Private emptyField As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As GenericArticlesByManufacturer5Record()
            Get
                ' Can be Nothing. Check it before reading its Length or looping over it.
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
                ' Stores the flag and notifies with "empty". The array is left untouched.
                Me.emptyField = value
                Me.RaisePropertyChanged("empty")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute(Namespace:="http://assemblygroupselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class GenericArticlesByManufacturer5Response
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The family 5 payload: data, then array, then the records, each step possibly Nothing.
        ''' </summary>
        Private dataField As GenericArticlesByManufacturer5RecordSeq
        
        ''' <summary>
        ''' A missing status element leaves this at 0, the Integer default.
        ''' </summary>
        Private statusField As Integer
        
        Private statusTextField As String
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property data() As GenericArticlesByManufacturer5RecordSeq
            Get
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
                ' Any Integer status is stored as given. No mapping to text happens here, and
                ' statusText is set separately.
                Me.statusField = value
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
                Me.RaisePropertyChanged("statusText")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Raised from each of the three setters of this response with that setter's property
            ' name.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
