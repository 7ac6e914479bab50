' Holds the message shapes for four lookups exchanged through SOAP-encoded XML serialization: axle
' types, axle styles, brake sizes and axle models. Each lookup has a Request carrying a language
' string and a provider number, and a Response that nests a RecordSeq, which in turn holds an
' array of Records. On a reply, data flows inward: the Response's data points to one sequence
' object, its array lists the records, and status and statusText sit beside data on the Response.
' The classes share no state and never call each other; each one repeats the same pattern, where a
' setter stores its value and then raises PropertyChanged with the property name as a literal
' string. Option Strict Off lets late binding and implicit narrowing conversions compile anywhere
' in this file.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace TecDoc
    
    <System.SerializableAttribute(),  _
     DebuggerStepThroughAttribute(),  _
     CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net"),  _
     DesignerCategoryAttribute("code")>  _
    Partial Public Class AxleTypesRecord
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Nullable so that a nil or missing identifier reads as Nothing rather than 0. Callers
        ''' must test HasValue before using Value, because Value throws on an empty Nullable.
        ''' </summary>
        Private axleTypeIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Free text kept exactly as received. The element may be nil, so this can be Nothing, and
        ''' nothing here trims or checks it.
        ''' </summary>
        Private axleTypeNameField As String
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property axleTypeId() As System.Nullable(Of Long)
            Get
                ' Returns the stored Nullable as it is. Because the class carries
                ' DebuggerStepThrough, the debugger steps over this accessor rather than into it.
                Return Me.axleTypeIdField
            End Get
            Set
                Me.axleTypeIdField = value
                ' Raised after the store, so a handler that reads axleTypeId back sees the new
                ' value. No comparison is made: setting 42 twice stores 42 twice and raises two
                ' events, each with PropertyName "axleTypeId".
                Me.RaisePropertyChanged("axleTypeId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property axleTypeName() As String
            Get
                Return Me.axleTypeNameField
            End Get
            Set
                Me.axleTypeNameField = value
                Me.RaisePropertyChanged("axleTypeName")
            End Set
        End Property
        
        ''' <summary>
        ''' Declaring the event makes Visual Basic create the hidden delegate field
        ''' PropertyChangedEvent, which RaisePropertyChanged reads directly. Handlers attached with
        ''' AddHandler are combined into that one delegate.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' The shared path for every setter in this class. The name passed in becomes
        ''' PropertyChangedEventArgs.PropertyName, so it must match a property name exactly or bound
        ''' listeners will not refresh.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Copies the delegate into a local first, so the null test and the call use the same
            ' delegate even if another thread removes the last handler in between.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers the delegate is Nothing and the setter just stores the value;
            ' raising is skipped rather than throwing.
            If (Not (propertyChanged) Is Nothing) Then
                ' Handlers run synchronously on the setter's thread. An exception from one
                ' propagates out of the setter after the field has already changed.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     DebuggerStepThroughAttribute(),  _
     CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net"),  _
     DesignerCategoryAttribute("code")>  _
    Partial Public Class AxleTypesRecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The records of one reply. Nothing and a zero-length array are different states: the
        ''' first may come from a nil element, the second from an element with no items.
        ''' </summary>
        Private arrayField() As AxleTypesRecord
        
        ''' <summary>
        ''' A separate flag carried in the message. It is not computed from arrayField, and no
        ''' setter keeps the two in step, so a caller should check both.
        ''' </summary>
        Private emptyField As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As AxleTypesRecord()
            Get
                ' Hands out the stored array reference itself. Editing its elements or swapping an
                ' item does not raise PropertyChanged here; only assigning a whole new array does.
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
                ' Fires for any assignment, including Nothing. For example, setting a three-record
                ' array and then Nothing produces two "array" notifications.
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
                ' Setting empty to True leaves array untouched. A sequence holding three records
                ' with empty True is accepted as it is.
                Me.RaisePropertyChanged("empty")
            End Set
        End Property
        
        ''' <summary>
        ''' Backed by its own hidden delegate field. Subscribing to one sequence does not report
        ''' changes made to the records inside its array, since those raise their own events.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Same snapshot step as the record class, for the same reason: the delegate may change
            ' between the check and the call.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.SerializableAttribute(),  _
     DebuggerStepThroughAttribute(),  _
     CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net"),  _
     DesignerCategoryAttribute("code")>  _
    Partial Public Class AxleTypesResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The nested sequence of a reply. Reaching one record takes data, then data.array, then an
        ''' index, and either of the first two can be Nothing after a nil element.
        ''' </summary>
        Private dataField As AxleTypesRecordSeq
        
        ''' <summary>
        ''' A plain Integer, so it can never be nil and reads 0 until something assigns it. This
        ''' class gives no meaning to particular codes.
        ''' </summary>
        Private statusField As Integer
        
        ''' <summary>
        ''' Text sent with the status. It may be Nothing, and nothing ties its content to the
        ''' numeric status.
        ''' </summary>
        Private statusTextField As String
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property data() As AxleTypesRecordSeq
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
                ' Replacing data notifies only "data". Listeners on the old sequence keep their
                ' handlers attached to that old object.
                Me.RaisePropertyChanged("data")
            End Set
        End Property
        
        '''<remarks/>
        Public Property status() As Integer
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
                ' Raised even when the same code is stored again, since the setter does no
                ' comparison.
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
                ' Runs after statusTextField holds the new text, so handlers reading statusText
                ' see the updated value.
                Me.RaisePropertyChanged("statusText")
            End Set
        End Property
        
        ''' <summary>
        ''' Events from the nested data object are not forwarded through this event; a caller must
        ''' subscribe to that object separately.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' One copy of the notification helper per class; the classes do not share a base type, so
        ''' each keeps its own delegate and its own helper.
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
     DebuggerStepThroughAttribute(),  _
     CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net"),  _
     DesignerCategoryAttribute("code")>  _
    Partial Public Class AxleTypesRequest
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Language code sent with the request. The element is nullable, so leaving this as Nothing
        ''' sends nil, not an empty string.
        ''' </summary>
        Private langField As String
        
        ''' <summary>
        ''' A plain Integer with no nullable marking, so it is always written out and defaults to 0
        ''' if never set.
        ''' </summary>
        Private providerField As Integer
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property lang() As String
            Get
                Return Me.langField
            End Get
            Set
                Me.langField = value
                ' Setting lang notifies even before the request is sent. The class keeps no sent
                ' or frozen state, so the value can change at any time.
                Me.RaisePropertyChanged("lang")
            End Set
        End Property
        
        '''<remarks/>
        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set
                Me.providerField = value
                ' Storing 0 explicitly still raises "provider", even though 0 is also the value a
                ' new instance starts with.
                Me.RaisePropertyChanged("provider")
            End Set
        End Property
        
        ''' <summary>
        ''' A request object rarely has listeners. With none attached, RaisePropertyChanged only
        ''' performs the null test.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Identical in shape to the other helpers. A renamed property needs its literal name in
        ''' the setter changed as well.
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
     DebuggerStepThroughAttribute(),  _
     CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net"),  _
     DesignerCategoryAttribute("code")>  _
    Partial Public Class AxleStylesRecord
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Nullable identifier for one axle style. It behaves the same way as the type identifier
        ''' above: Nothing means the value was absent, while 0 is a real value.
        ''' </summary>
        Private axleStyleIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' The display text paired with axleStyleIdField. The two fields are set independently, so
        ''' a record can hold a name with no id, or an id with no name.
        ''' </summary>
        Private axleStyleNameField As String
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property axleStyleId() As System.Nullable(Of Long)
            Get
                Return Me.axleStyleIdField
            End Get
            Set
                Me.axleStyleIdField = value
                ' Notifies with "axleStyleId". A listener that filters on "axleTypeId" from the
                ' type record will not match, because the names differ per class.
                Me.RaisePropertyChanged("axleStyleId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property axleStyleName() As String
            Get
                Return Me.axleStyleNameField
            End Get
            Set
                Me.axleStyleNameField = value
                Me.RaisePropertyChanged("axleStyleName")
            End Set
        End Property
        
        ''' <summary>
        ''' Declared separately from AxleTypesRecord's event, because the two classes share no base
        ''' type.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Invokes only this record's handlers. A sequence holding this record is not notified.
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
     DebuggerStepThroughAttribute(),  _
     CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net"),  _
     DesignerCategoryAttribute("code")>  _
    Partial Public Class AxleStylesRecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Element type is AxleStylesRecord. Assigning an array of a different record class will
        ''' not compile, even with Option Strict Off.
        ''' </summary>
        Private arrayField() As AxleStylesRecord
        
        ''' <summary>
        ''' Independent of arrayField, as in the other sequences. Reading empty tells nothing
        ''' certain about whether array is Nothing.
        ''' </summary>
        Private emptyField As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As AxleStylesRecord()
            Get
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
                ' Assigning the same array reference again still raises "array".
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
                ' Stored without any check against array. For example, a sequence with empty False
                ' and array Nothing is accepted as given.
                Me.RaisePropertyChanged("empty")
            End Set
        End Property
        
        ''' <summary>
        ''' Listeners bound here see whole-array replacements and changes to the empty flag, nothing
        ''' finer.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Reads PropertyChangedEvent, the hidden field behind the event declared just above.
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
     DebuggerStepThroughAttribute(),  _
     CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net"),  _
     DesignerCategoryAttribute("code")>  _
    Partial Public Class AxleStylesResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Points to one AxleStylesRecordSeq, which may be Nothing when the reply carries a nil
        ''' data element.
        ''' </summary>
        Private dataField As AxleStylesRecordSeq
        
        ''' <summary>
        ''' Reads 0 on a new instance. That default cannot be told apart from a received 0.
        ''' </summary>
        Private statusField As Integer
        
        ''' <summary>
        ''' Nullable text beside status. Nothing and an empty string are different values here.
        ''' </summary>
        Private statusTextField As String
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property data() As AxleStylesRecordSeq
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
                ' The old sequence object is not changed or detached when data is replaced; only
                ' the reference stored here changes.
                Me.RaisePropertyChanged("data")
            End Set
        End Property
        
        '''<remarks/>
        Public Property status() As Integer
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
                ' Each set raises one event, whatever the old value was.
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
                ' The event carries only the property name, not the old or new value, so a handler
                ' must read statusText itself.
                Me.RaisePropertyChanged("statusText")
            End Set
        End Property
        
        ''' <summary>
        ''' One event for the whole response. Handlers tell properties apart by PropertyName:
        ''' "data", "status" or "statusText".
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Passing Nothing or a name that matches no property is not rejected here; the event is
        ''' raised with whatever string arrives.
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
     DebuggerStepThroughAttribute(),  _
     CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net"),  _
     DesignerCategoryAttribute("code")>  _
    Partial Public Class AxleStylesRequest
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Same language slot as the other requests. Each request class keeps its own copy, so
        ''' setting one does not affect another.
        ''' </summary>
        Private langField As String
        
        ''' <summary>
        ''' Non-nullable and without a SoapElement attribute, so the serializer writes it with its
        ''' current value, 0 unless assigned.
        ''' </summary>
        Private providerField As Integer
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property lang() As String
            Get
                Return Me.langField
            End Get
            Set
                Me.langField = value
                ' Raises "lang" after the store, so a handler that reads lang sees the value just
                ' assigned.
                Me.RaisePropertyChanged("lang")
            End Set
        End Property
        
        '''<remarks/>
        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set
                Me.providerField = value
                ' Accepts any Integer, including negatives; no range is checked here.
                Me.RaisePropertyChanged("provider")
            End Set
        End Property
        
        ''' <summary>
        ''' Has no handlers unless a caller attaches some. The request works the same way either
        ''' way.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' The local copy makes the null test and the call act on the same delegate.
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
     DebuggerStepThroughAttribute(),  _
     CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net"),  _
     DesignerCategoryAttribute("code")>  _
    Partial Public Class AxleBrakeSizesRecord
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' A size string held apart from brakeSizeNameField. The record keeps both, and neither is
        ''' derived from the other.
        ''' </summary>
        Private brakeSizeField As String
        
        ''' <summary>
        ''' Nullable identifier of the brake size. It is declared between the two strings, but
        ''' fields have no order that callers depend on.
        ''' </summary>
        Private brakeSizeIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' The second free-text field of the record. All three fields can be Nothing at once.
        ''' </summary>
        Private brakeSizeNameField As String
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property brakeSize() As String
            Get
                Return Me.brakeSizeField
            End Get
            Set
                Me.brakeSizeField = value
                ' Notifies with "brakeSize". Note that "brakeSizeName" is a different name, so
                ' listeners must match the exact string.
                Me.RaisePropertyChanged("brakeSize")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property brakeSizeId() As System.Nullable(Of Long)
            Get
                Return Me.brakeSizeIdField
            End Get
            Set
                Me.brakeSizeIdField = value
                ' Assigning Nothing clears the id and still raises the event.
                Me.RaisePropertyChanged("brakeSizeId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property brakeSizeName() As String
            Get
                Return Me.brakeSizeNameField
            End Get
            Set
                Me.brakeSizeNameField = value
                ' Raised after the store, in the same order as every other setter in this file.
                Me.RaisePropertyChanged("brakeSizeName")
            End Set
        End Property
        
        ''' <summary>
        ''' The three setters of this record all report through this single event.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Carries only the name. For example, after brakeSize = "x" a handler receives "brakeSize"
        ''' and must read the property to learn "x".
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
     DebuggerStepThroughAttribute(),  _
     CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net"),  _
     DesignerCategoryAttribute("code")>  _
    Partial Public Class AxleBrakeSizesRecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds AxleBrakeSizesRecord items. The array length, not any field of this class, gives
        ''' the record count.
        ''' </summary>
        Private arrayField() As AxleBrakeSizesRecord
        
        ''' <summary>
        ''' Carried as a separate boolean in the message. Code that trusts it alone may meet a
        ''' non-empty array, or a Nothing one.
        ''' </summary>
        Private emptyField As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As AxleBrakeSizesRecord()
            Get
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
                ' Replacing the array does not unhook handlers attached to the records of the old
                ' array.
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
                ' The flag notifies like any other property, even when its value stays the same.
                Me.RaisePropertyChanged("empty")
            End Set
        End Property
        
        ''' <summary>
        ''' Independent of the records' own events, which fire on the individual records.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Helper that every setter of this sequence calls after storing its field.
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
     DebuggerStepThroughAttribute(),  _
     CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net"),  _
     DesignerCategoryAttribute("code")>  _
    Partial Public Class AxleBrakeSizesResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The brake-size sequence. Getting to records needs non-Nothing checks on data and then on
        ''' data.array.
        ''' </summary>
        Private dataField As AxleBrakeSizesRecordSeq
        
        ''' <summary>
        ''' An Integer with no nullable form, so a value is always present, 0 by default.
        ''' </summary>
        Private statusField As Integer
        
        ''' <summary>
        ''' Optional text that travels with status and may be Nothing.
        ''' </summary>
        Private statusTextField As String
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property data() As AxleBrakeSizesRecordSeq
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
                ' Notifies with "data" only. The data object's own array and empty flag keep their
                ' separate notifications.
                Me.RaisePropertyChanged("data")
            End Set
        End Property
        
        '''<remarks/>
        Public Property status() As Integer
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
                ' No lookup or validation of the code happens here; any Integer is stored.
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
                ' Stores first, then notifies, so handlers see the text just assigned.
                Me.RaisePropertyChanged("statusText")
            End Set
        End Property
        
        ''' <summary>
        ''' Listeners attached here learn only about top-level assignments on this response.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Does nothing beyond building the event arguments and calling the handlers; it keeps no
        ''' record of past changes.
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
     DebuggerStepThroughAttribute(),  _
     CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net"),  _
     DesignerCategoryAttribute("code")>  _
    Partial Public Class AxleBrakeSizesRequest
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Request language, nullable. Set it before the request is serialized, since nothing
        ''' supplies a fallback here.
        ''' </summary>
        Private langField As String
        
        ''' <summary>
        ''' Provider number, sent as an Integer. It is 0 if the caller never sets it.
        ''' </summary>
        Private providerField As Integer
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property lang() As String
            Get
                Return Me.langField
            End Get
            Set
                Me.langField = value
                ' Each assignment, even of an identical string, raises one "lang" event.
                Me.RaisePropertyChanged("lang")
            End Set
        End Property
        
        '''<remarks/>
        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set
                Me.providerField = value
                ' Notifies after storing; the request itself never reads this value.
                Me.RaisePropertyChanged("provider")
            End Set
        End Property
        
        ''' <summary>
        ''' Its own hidden delegate, separate from those of the other request classes.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' With handlers attached, each one is called once per setter call, in the order they were
        ''' added.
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
     DebuggerStepThroughAttribute(),  _
     CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net"),  _
     DesignerCategoryAttribute("code")>  _
    Partial Public Class AxleModelsRecord
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Nullable model identifier: Nothing when the element is nil.
        ''' </summary>
        Private modelIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Model text paired with modelIdField. The two may disagree, and nothing here reconciles
        ''' them.
        ''' </summary>
        Private modelNameField As String
        
        ''' <summary>
        ''' A nullable start year, so an unknown start is Nothing rather than 0.
        ''' </summary>
        Private yearOfConstrFromField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' A nullable end year. Nothing can mean no end was given. Neither setter compares the two
        ''' years: From 2010 with To 2005 is stored as is, and so is From 1998 with To Nothing.
        ''' </summary>
        Private yearOfConstrToField As System.Nullable(Of Integer)
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property modelId() As System.Nullable(Of Long)
            Get
                Return Me.modelIdField
            End Get
            Set
                Me.modelIdField = value
                ' Raises "modelId" after the store, matching the property name exactly.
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
                Me.yearOfConstrFromField = value
                ' Changing the start year raises only "yearOfConstrFrom". A listener interested in
                ' the range must watch both year names.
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
                Me.yearOfConstrToField = value
                ' Stored without checking yearOfConstrFrom, so the two years can be set in either
                ' order.
                Me.RaisePropertyChanged("yearOfConstrTo")
            End Set
        End Property
        
        ''' <summary>
        ''' One event covers all four record properties, told apart by the PropertyName string.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Builds a new PropertyChangedEventArgs on each call. When no handler is attached, nothing
        ''' is allocated, because the test comes first.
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
     DebuggerStepThroughAttribute(),  _
     CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net"),  _
     DesignerCategoryAttribute("code")>  _
    Partial Public Class AxleModelsRecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Array of model records. Its order is whatever the assigned array holds; nothing here
        ''' sorts it.
        ''' </summary>
        Private arrayField() As AxleModelsRecord
        
        ''' <summary>
        ''' Set on its own. A non-empty array does not switch this flag off.
        ''' </summary>
        Private emptyField As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As AxleModelsRecord()
            Get
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
                ' Notifies "array" for any assignment, including the same array reference again.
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
                ' Stored after no comparison, so an unchanged value still produces an event.
                Me.RaisePropertyChanged("empty")
            End Set
        End Property
        
        ''' <summary>
        ''' Reports only this sequence's own two properties.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Copies the delegate into a local before the test, like every helper in this file.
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
     DebuggerStepThroughAttribute(),  _
     CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net"),  _
     DesignerCategoryAttribute("code")>  _
    Partial Public Class AxleModelsResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The model sequence of a reply. It may be Nothing, in which case status and statusText
        ''' are the only data left to read.
        ''' </summary>
        Private dataField As AxleModelsRecordSeq
        
        ''' <summary>
        ''' The reply's numeric status, 0 on a fresh instance.
        ''' </summary>
        Private statusField As Integer
        
        ''' <summary>
        ''' Nullable text beside status. An empty string and Nothing are different values.
        ''' </summary>
        Private statusTextField As String
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property data() As AxleModelsRecordSeq
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
                ' Raised after the new sequence reference is stored. The previous sequence object
                ' is left untouched.
                Me.RaisePropertyChanged("data")
            End Set
        End Property
        
        '''<remarks/>
        Public Property status() As Integer
            Get
                Return Me.statusField
            End Get
            Set
                Me.statusField = value
                ' Raised on every set, even when the value stays the same.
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
                ' Handlers receive "statusText" and read the new value from the property.
                Me.RaisePropertyChanged("statusText")
            End Set
        End Property
        
        ''' <summary>
        ''' Subscribers here are separate from the ones on data, which has its own event.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Last copy of the shared pattern: take a snapshot of the delegate, test it for Nothing,
        ''' then call it synchronously with the property name.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
