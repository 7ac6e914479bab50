' Defines the SOAP-encoded record types that the XML serializer maps to and from the service's
' messages about what an article is linked to: axles, marks, motors and immediate attributes,
' gathered under ArticleLinkedAllLinkingTargetsByIds2Record. Each list of records is wrapped in a
' RecordSeq class that carries the element array together with a separate empty flag, and the
' parent record holds one such wrapper per kind of link. Every class keeps its values in private
' backing fields and fires INotifyPropertyChanged from its own RaisePropertyChanged right after
' each setter stores a value, so bound views follow both deserialization and later assignments. No
' class validates or derives anything, so values, nils and the empty flag reach callers as they
' were set.
Option Strict On
Option Explicit On

Imports System
Imports System.ServiceModel

Namespace TecDoc
    
    ''' <summary>
    ''' Wraps a list of AxleByIdRecord items; the namespace in SoapType names the encoded type, so
    ''' changing it changes which incoming encoded type maps onto this class.
    ''' </summary>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class AxleByIdRecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Nothing and a zero-length array are distinct states here, and the class never turns one
        ''' into the other, so callers must handle both before iterating.
        ''' </summary>
        Private arrayField() As AxleByIdRecord
        
        ''' <summary>
        ''' Kept apart from arrayField with nothing tying the two together, so an array of 3 items
        ''' alongside empty True is stored exactly as set.
        ''' </summary>
        Private emptyField As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As AxleByIdRecord()
            Get
                ' Returns the stored array itself rather than a copy, so replacing an element
                ' through this reference changes the sequence without raising PropertyChanged.
                Return Me.arrayField
            End Get
            Set
                ' The value is stored before the notification, so a handler that reads array back
                ' already sees the new one.
                Me.arrayField = value
                ' Raised on every assignment, including one that assigns the same array again, so
                ' listeners must tolerate repeated notifications.
                Me.RaisePropertyChanged("array")
            End Set
        End Property
        
        '''<remarks/>
        Public Property empty() As Boolean
            Get
                ' Boolean defaults to False, so a freshly created sequence reports not empty even
                ' though its array is still Nothing.
                Return Me.emptyField
            End Get
            Set
                Me.emptyField = value
                ' The string must match the property name exactly; if the property is renamed and
                ' this string is not, data-bound views keep showing the old value.
                Me.RaisePropertyChanged("empty")
            End Set
        End Property
        
        ''' <summary>
        ''' Visual Basic backs this event with a hidden field named PropertyChangedEvent, which
        ''' RaisePropertyChanged reads directly instead of using RaiseEvent.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Called by every setter of this class; being Protected, it also lets a subclass announce
        ''' properties it adds.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Copying the handler into a local first means a listener that unsubscribes on another
            ' thread between the check and the call cannot leave a null delegate to invoke.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers the field is Nothing and the call is skipped, so setters work
            ' during deserialization before any listener is attached.
            If (Not (propertyChanged) Is Nothing) Then
                ' Handlers run synchronously on the setter's thread; if one throws, the new value
                ' is already stored and the exception surfaces from the setter.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class AxleByIdRecord
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Every field of this record is either a String or a Nullable, so an element sent as nil
        ''' maps to Nothing instead of a default such as 0.
        ''' </summary>
        Private axleDescriptionField As String
        
        ''' <summary>
        ''' An absent id reads back with HasValue False; using .Value without checking first throws
        ''' InvalidOperationException.
        ''' </summary>
        Private axleIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' axleLoadFrom and axleLoadUpto are stored independently and nothing checks their order,
        ''' so a pair such as 9000 and 6000 is kept unchanged.
        ''' </summary>
        Private axleLoadFromField As System.Nullable(Of Integer)
        
        Private axleLoadUptoField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' axleTypeId, manuId and modelId are separate numeric keys; this class enforces no
        ''' relation between them, so matching a model to a manufacturer is up to the caller.
        ''' </summary>
        Private axleTypeIdField As System.Nullable(Of Long)
        
        Private manuIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' manuName and manuShortName are kept as set, neither derived from the other, so one can
        ''' be Nothing while the other holds text.
        ''' </summary>
        Private manuNameField As String
        
        Private manuShortNameField As String
        
        Private modelIdField As System.Nullable(Of Long)
        
        Private modelNameField As String
        
        ''' <summary>
        ''' yearOfConstrFrom and yearOfConstrTo are plain Integers with no unit or format applied
        ''' here, and either end may be Nothing on its own.
        ''' </summary>
        Private yearOfConstrFromField As System.Nullable(Of Integer)
        
        Private yearOfConstrToField As System.Nullable(Of Integer)
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property axleDescription() As String
            Get
                ' A nil element yields Nothing here, not an empty string, so string calls on the
                ' result need a null check first.
                Return Me.axleDescriptionField
            End Get
            Set
                Me.axleDescriptionField = value
                Me.RaisePropertyChanged("axleDescription")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property axleId() As System.Nullable(Of Long)
            Get
                ' Compare against HasValue rather than 0: a record whose id element was nil gives
                ' Nothing, which is distinct from an id of 0.
                Return Me.axleIdField
            End Get
            Set
                Me.axleIdField = value
                Me.RaisePropertyChanged("axleId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property axleLoadFrom() As System.Nullable(Of Integer)
            Get
                ' Nullable values pass through the getter unchanged; no default is substituted
                ' when the element was absent.
                Return Me.axleLoadFromField
            End Get
            Set
                Me.axleLoadFromField = value
                Me.RaisePropertyChanged("axleLoadFrom")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property axleLoadUpto() As System.Nullable(Of Integer)
            Get
                ' In Visual Basic a comparison with a Nothing nullable yields Nothing, which If
                ' treats as False, so axleLoadUpto < 7000 with axleLoadUpto missing takes the Else
                ' branch.
                Return Me.axleLoadUptoField
            End Get
            Set
                Me.axleLoadUptoField = value
                Me.RaisePropertyChanged("axleLoadUpto")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property axleTypeId() As System.Nullable(Of Long)
            Get
                Return Me.axleTypeIdField
            End Get
            Set
                ' A plain store followed by notification; the new id is not checked against any
                ' other record.
                Me.axleTypeIdField = value
                Me.RaisePropertyChanged("axleTypeId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property manuId() As System.Nullable(Of Long)
            Get
                Return Me.manuIdField
            End Get
            Set
                ' Changing manuId does not touch manuName or manuShortName, so the names can
                ' describe a different manufacturer until they are set as well.
                Me.manuIdField = value
                Me.RaisePropertyChanged("manuId")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property manuShortName() As String
            Get
                Return Me.manuShortNameField
            End Get
            Set
                Me.manuShortNameField = value
                Me.RaisePropertyChanged("manuShortName")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property modelId() As System.Nullable(Of Long)
            Get
                Return Me.modelIdField
            End Get
            Set
                ' Setting modelId leaves modelName untouched; each change raises its own
                ' notification, so updating both raises two events.
                Me.modelIdField = value
                Me.RaisePropertyChanged("modelId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property modelName() As String
            Get
                Return Me.modelNameField
            End Get
            Set
                Me.modelNameField = value
                Me.RaisePropertyChanged("modelName")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property yearOfConstrFrom() As System.Nullable(Of Integer)
            Get
                Return Me.yearOfConstrFromField
            End Get
            Set
                ' Assigning Nothing is allowed and clears the value; listeners are still notified,
                ' as for any other value.
                Me.yearOfConstrFromField = value
                Me.RaisePropertyChanged("yearOfConstrFrom")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property yearOfConstrTo() As System.Nullable(Of Integer)
            Get
                Return Me.yearOfConstrToField
            End Get
            Set
                ' The end of the range is stored without comparing it to yearOfConstrFrom, so an
                ' end earlier than the start is kept as set.
                Me.yearOfConstrToField = value
                Me.RaisePropertyChanged("yearOfConstrTo")
            End Set
        End Property
        
        ''' <summary>
        ''' Each class declares its own event rather than sharing a base class, so a listener on a
        ''' sequence hears nothing when a record inside its array changes.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same pattern as in every other class here, repeated per class because the event field is
        ''' private to each.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class MarkByIdRecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Same shape as AxleByIdRecordSeq but mapped under a different SOAP namespace, so the two
        ''' sequence types are not interchangeable in encoded messages.
        ''' </summary>
        Private arrayField() As MarkByIdRecord
        
        ''' <summary>
        ''' Stored as received and never recomputed from the array, for example after items are
        ''' added or removed.
        ''' </summary>
        Private emptyField As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As MarkByIdRecord()
            Get
                ' The array may be Nothing even when empty is False, so test it before looping.
                Return Me.arrayField
            End Get
            Set
                ' Replacing the array swaps the whole reference; the earlier array is not altered.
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
                ' Setting this flag does not clear or create the array; the two properties change
                ' only when each is assigned.
                Me.emptyField = value
                Me.RaisePropertyChanged("empty")
            End Set
        End Property
        
        ''' <summary>
        ''' Listeners attached here are separate from those on the MarkByIdRecord items in the
        ''' array.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' The IsNot-style test is written as Not ... Is Nothing, which means the same in
            ' Visual Basic.
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class MarkByIdRecord
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' A nil element gives Nothing, distinct from a stored 0, so code that sums these values
        ''' has to decide how to treat a missing one.
        ''' </summary>
        Private linkedCarsField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' manuName is stored next to markId and markName with no link checked between them.
        ''' </summary>
        Private manuNameField As String
        
        ''' <summary>
        ''' Like the other ids here, a missing element gives Nothing rather than 0; check HasValue
        ''' before using it as a key.
        ''' </summary>
        Private markIdField As System.Nullable(Of Long)
        
        Private markNameField As String
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property linkedCars() As System.Nullable(Of Integer)
            Get
                ' Returns the Nullable as stored; reading .Value on a missing value throws rather
                ' than returning 0.
                Return Me.linkedCarsField
            End Get
            Set
                ' Each assignment raises PropertyChanged even when the number is unchanged, for
                ' example setting 4 over 4.
                Me.linkedCarsField = value
                Me.RaisePropertyChanged("linkedCars")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property markId() As System.Nullable(Of Long)
            Get
                Return Me.markIdField
            End Get
            Set
                ' Changing the id leaves markName as it was, so the pair can disagree until both
                ' are assigned.
                Me.markIdField = value
                Me.RaisePropertyChanged("markId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property markName() As String
            Get
                Return Me.markNameField
            End Get
            Set
                Me.markNameField = value
                Me.RaisePropertyChanged("markName")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' Handlers receive this record as sender, so one handler can serve many records by
                ' checking the sender.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ArticleLinkedMotorsByIdRecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds ArticleLinkedMotorsByIdRecord items; the array may be Nothing, empty or filled,
        ''' independently of the empty flag.
        ''' </summary>
        Private arrayField() As ArticleLinkedMotorsByIdRecord
        
        ''' <summary>
        ''' Defaults to False on construction and changes only through its setter.
        ''' </summary>
        Private emptyField As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As ArticleLinkedMotorsByIdRecord()
            Get
                ' The returned array is shared with this object, so sorting it in place reorders
                ' the stored items without any notification.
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
                ' No check against the array's length is made here; callers wanting a reliable
                ' count should look at the array.
                Me.emptyField = value
                Me.RaisePropertyChanged("empty")
            End Set
        End Property
        
        ''' <summary>
        ''' Subscribers attached here are notified only for array and empty, the two properties this
        ''' class defines.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ArticleLinkedMotorsByIdRecord
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' assembledFrom and assembledTo are kept as text and this class parses nothing, so any
        ''' conversion to a date or number happens in callers and must cope with Nothing.
        ''' </summary>
        Private assembledFromField As String
        
        Private assembledToField As String
        
        ''' <summary>
        ''' cylinder and cylinderCapacity are independent nullable Integers; one can be present
        ''' while the other is Nothing.
        ''' </summary>
        Private cylinderField As System.Nullable(Of Integer)
        
        Private cylinderCapacityField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' manuDesc is kept as set, with nothing checked against manuId.
        ''' </summary>
        Private manuDescField As String
        
        Private manuIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' motorCode is text and motorId is numeric; they are stored separately, and neither is
        ''' looked up from the other.
        ''' </summary>
        Private motorCodeField As String
        
        Private motorIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' powerHp and powerKw are stored independently and neither is computed from the other, so
        ''' they can disagree or one can be missing.
        ''' </summary>
        Private powerHpField As System.Nullable(Of Integer)
        
        Private powerKwField As System.Nullable(Of Integer)
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property assembledFrom() As String
            Get
                ' No trimming or normalisation is applied; the string comes back exactly as it was
                ' assigned.
                Return Me.assembledFromField
            End Get
            Set
                Me.assembledFromField = value
                Me.RaisePropertyChanged("assembledFrom")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property cylinder() As System.Nullable(Of Integer)
            Get
                Return Me.cylinderField
            End Get
            Set
                ' The store precedes the notification, as in every setter, so handlers observe the
                ' updated value.
                Me.cylinderField = value
                Me.RaisePropertyChanged("cylinder")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property manuId() As System.Nullable(Of Long)
            Get
                Return Me.manuIdField
            End Get
            Set
                ' Changing manuId raises only a manuId notification; manuDesc listeners are not
                ' told about it.
                Me.manuIdField = value
                Me.RaisePropertyChanged("manuId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property motorCode() As String
            Get
                Return Me.motorCodeField
            End Get
            Set
                Me.motorCodeField = value
                Me.RaisePropertyChanged("motorCode")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property motorId() As System.Nullable(Of Long)
            Get
                Return Me.motorIdField
            End Get
            Set
                Me.motorIdField = value
                Me.RaisePropertyChanged("motorId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property powerHp() As System.Nullable(Of Integer)
            Get
                Return Me.powerHpField
            End Get
            Set
                ' Setting powerHp leaves powerKw as it was; keeping the two in step, if wanted, is
                ' the caller's job.
                Me.powerHpField = value
                Me.RaisePropertyChanged("powerHp")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property powerKw() As System.Nullable(Of Integer)
            Get
                Return Me.powerKwField
            End Get
            Set
                ' Nothing is an accepted value and clears the stored power while still notifying
                ' listeners.
                Me.powerKwField = value
                Me.RaisePropertyChanged("powerKw")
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
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://specialselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ArticleLinkedAllLinkingTargetsByIds2RecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds the top-level records of a linking-target reply; each record in turn holds several
        ''' nested sequences.
        ''' </summary>
        Private arrayField() As ArticleLinkedAllLinkingTargetsByIds2Record
        
        ''' <summary>
        ''' Shares the rules of the other sequence wrappers: independent of the array and False
        ''' until set.
        ''' </summary>
        Private emptyField As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As ArticleLinkedAllLinkingTargetsByIds2Record()
            Get
                ' Callers reach nested data through this array, for example
                ' array(0).linkedAxles.array(0).axleId.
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
                Me.RaisePropertyChanged("empty")
            End Set
        End Property
        
        ''' <summary>
        ''' Only changes to this sequence's own two properties are announced; nested records raise
        ''' their own events.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://specialselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ArticleLinkedAllLinkingTargetsByIds2Record
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' articleLinkId and linkingTargetId are plain Long without IsNullable, so unlike the other
        ''' ids here a missing element reads as 0, not Nothing.
        ''' </summary>
        Private articleLinkIdField As Long
        
        ''' <summary>
        ''' Each linked field holds a whole sequence wrapper, which may be Nothing; check the
        ''' wrapper, then its array, before iterating.
        ''' </summary>
        Private linkedArticleImmediateAttributsField As ImmediateAttributsLinkedElementsRecordSeq
        
        ''' <summary>
        ''' Three states are possible: linkedAxles Nothing, linkedAxles.array Nothing, or an array
        ''' of items; only the last holds records.
        ''' </summary>
        Private linkedAxlesField As AxleByIdRecordSeq
        
        Private linkedMarksField As MarkByIdRecordSeq
        
        Private linkedMotorsField As ArticleLinkedMotorsByIdRecordSeq
        
        Private linkedVehiclesField As ArticleLinkedVehiclesByIdRecordSeq
        
        Private linkingTargetIdField As Long
        
        '''<remarks/>
        Public Property articleLinkId() As Long
            Get
                ' Returns 0 both when the value was 0 and when it was never set, since Long has no
                ' null state.
                Return Me.articleLinkIdField
            End Get
            Set
                Me.articleLinkIdField = value
                Me.RaisePropertyChanged("articleLinkId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property linkedArticleImmediateAttributs() As ImmediateAttributsLinkedElementsRecordSeq
            Get
                ' Returns the wrapper object itself, so changes made through it stay with this
                ' record but raise events only on the wrapper.
                Return Me.linkedArticleImmediateAttributsField
            End Get
            Set
                Me.linkedArticleImmediateAttributsField = value
                Me.RaisePropertyChanged("linkedArticleImmediateAttributs")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property linkedAxles() As AxleByIdRecordSeq
            Get
                Return Me.linkedAxlesField
            End Get
            Set
                ' Replacing the wrapper raises linkedAxles here, while listeners still attached to
                ' the old wrapper hear nothing further from this record.
                Me.linkedAxlesField = value
                Me.RaisePropertyChanged("linkedAxles")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property linkedMarks() As MarkByIdRecordSeq
            Get
                Return Me.linkedMarksField
            End Get
            Set
                Me.linkedMarksField = value
                Me.RaisePropertyChanged("linkedMarks")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property linkedMotors() As ArticleLinkedMotorsByIdRecordSeq
            Get
                Return Me.linkedMotorsField
            End Get
            Set
                ' The assigned wrapper is stored as is; no copy is made and its contents are not
                ' inspected.
                Me.linkedMotorsField = value
                Me.RaisePropertyChanged("linkedMotors")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property linkedVehicles() As ArticleLinkedVehiclesByIdRecordSeq
            Get
                Return Me.linkedVehiclesField
            End Get
            Set
                ' As with the other linked properties, Nothing is accepted and leaves this record
                ' with no linked vehicles sequence.
                Me.linkedVehiclesField = value
                Me.RaisePropertyChanged("linkedVehicles")
            End Set
        End Property
        
        '''<remarks/>
        Public Property linkingTargetId() As Long
            Get
                ' Like articleLinkId, this value defaults to 0 on a new record.
                Return Me.linkingTargetIdField
            End Get
            Set
                Me.linkingTargetIdField = value
                Me.RaisePropertyChanged("linkingTargetId")
            End Set
        End Property
        
        ''' <summary>
        ''' Not forwarded from nested sequences, so a view bound here updates only when a whole
        ''' property is reassigned.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' PropertyChangedEventArgs carries only the name; handlers read the new value back
                ' from the sender.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ImmediateAttributsLinkedElementsRecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds the immediate attribute records for one article link; the shape matches the other
        ''' sequence wrappers.
        ''' </summary>
        Private arrayField() As ImmediateAttributsLinkedElementsRecord
        
        ''' <summary>
        ''' Stored and returned as set; nothing derives it from the array.
        ''' </summary>
        Private emptyField As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As ImmediateAttributsLinkedElementsRecord()
            Get
                ' The array may be Nothing even when attributes exist elsewhere, so code must not
                ' assume a non-null result.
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
                ' Assigning empty does not touch array; each property changes only through its own
                ' setter.
                Me.emptyField = value
                Me.RaisePropertyChanged("empty")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' Raised with this sequence as sender, separate from events raised by the
                ' attribute records inside it.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ImmediateAttributsLinkedElementsRecord
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' attrBlockNo and attrId are nullable Longs; a nil element gives Nothing, distinct from 0.
        ''' </summary>
        Private attrBlockNoField As System.Nullable(Of Long)
        
        Private attrIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Nullable(Of Boolean) has three states; because If treats Nothing as False, If
        ''' rec.attrIsConditional Then skips both False and missing values.
        ''' </summary>
        Private attrIsConditionalField As System.Nullable(Of Boolean)
        
        ''' <summary>
        ''' Same three-state rule as attrIsConditional; test HasValue first when a missing value
        ''' must be told apart from False.
        ''' </summary>
        Private attrIsIntervalField As System.Nullable(Of Boolean)
        
        ''' <summary>
        ''' attrName and attrShortName are stored separately; neither is derived from the other.
        ''' </summary>
        Private attrNameField As String
        
        Private attrShortNameField As String
        
        ''' <summary>
        ''' Holds another attribute id as a number; nothing here resolves it to a record.
        ''' </summary>
        Private attrSuccessorIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' attrType, attrUnit and attrValue are all Strings; this class converts nothing by type or
        ''' unit.
        ''' </summary>
        Private attrTypeField As String
        
        Private attrUnitField As String
        
        ''' <summary>
        ''' attrValue stays text whatever attrType holds, so numeric use needs parsing by the
        ''' caller, which must also allow for Nothing.
        ''' </summary>
        Private attrValueField As String
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property attrBlockNo() As System.Nullable(Of Long)
            Get
                ' Returns Nothing when no block number was set.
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
                ' Assigning Nothing here resets the flag to the unknown state and still raises a
                ' notification.
                Me.attrIsConditionalField = value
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
                ' The successor id is stored without checking that a record with that id exists.
                Me.attrSuccessorIdField = value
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
                ' Stored exactly as given; no trimming or conversion is applied before notifying.
                Me.attrValueField = value
                Me.RaisePropertyChanged("attrValue")
            End Set
        End Property
        
        ''' <summary>
        ''' Listeners on this record hear only about its own ten properties.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' Invoked after the field assignment, so a handler that reads the property sees
                ' the value just set.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
