' Holds the SOAP-encoded request, response and record shapes for three lookups: motor details for
' a list of ids, engine ids for an engine number, and motors by car type, manufacturer id and
' motor code. Each lookup uses the same chain. A Request carries the inputs. A Response carries
' status, statusText and a data object. That data object (a ...Seq class) pairs an array of Record
' objects with an empty flag, and each Record holds one result. Every class keeps its values in
' private fields and reports each assignment to INotifyPropertyChanged listeners through its own
' RaisePropertyChanged; no class validates, converts or links its values.
Option Strict Off
Option Explicit On

Imports System

Namespace TecDoc
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute(Namespace:="http://motorselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class MotorByIdsRecord
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds the nested details object; it is set separately from motorIdField, so nothing here
        ''' ties the details to that id.
        ''' </summary>
        Private motorDetailsField As MotorByIdRecord
        
        ''' <summary>
        ''' Plain Long with no nullable marker, so a record whose id was never assigned is
        ''' serialized with motorId 0 rather than a nil element.
        ''' </summary>
        Private motorIdField As Long
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property motorDetails() As MotorByIdRecord
            Get
                ' Returns the stored reference, so changes made through the returned object bypass
                ' this setter and raise no PropertyChanged on this record.
                Return Me.motorDetailsField
            End Get
            Set
                ' Stores before notifying, so a handler that reads motorDetails during the event
                ' sees the new object; the event fires on every assignment, even one that repeats
                ' the current value.
                Me.motorDetailsField = value
                Me.RaisePropertyChanged("motorDetails")
            End Set
        End Property
        
        '''<remarks/>
        Public Property motorId() As Long
            Get
                Return Me.motorIdField
            End Get
            Set
                ' The name passed on must match the property name exactly, because binding
                ' listeners compare this string to decide which property to read again.
                Me.motorIdField = value
                Me.RaisePropertyChanged("motorId")
            End Set
        End Property
        
        '''<remarks/>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        '''<remarks/>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Me.PropertyChangedEvent is the hidden delegate field VB keeps for the
            ' PropertyChanged event; copying it to a local means a listener removed on another
            ' thread between the test and the call cannot make the call dereference Nothing, since
            ' the local keeps the delegate list as it was when read.
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers the field is Nothing, so no PropertyChangedEventArgs is
            ' allocated and a setter on an unwatched object costs only the store.
            If (Not (handler) Is Nothing) Then
                ' Calls each subscribed handler in turn with this object as sender; an exception
                ' from a handler leaves the setter after the field has already changed.
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute(Namespace:="http://motorselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class MotorByIdsRecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Result entries of a MotorByIds response; Nothing until assigned or deserialized, and its
        ''' length is never compared with emptyField.
        ''' </summary>
        Private arrayField() As MotorByIdsRecord
        
        ''' <summary>
        ''' Independent Boolean, not computed from arrayField, so empty can be False while array is
        ''' Nothing or has zero length; readers should test both before iterating.
        ''' </summary>
        Private emptyField As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As MotorByIdsRecord()
            Get
                ' Returns the array itself, so replacing an element through the result changes
                ' this object with no notification; only assigning a whole new array raises
                ' PropertyChanged.
                Return Me.arrayField
            End Get
            Set
                ' Takes the caller's array reference as is; later writes into that array by the
                ' caller show up here without an event.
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
                ' Raises "empty" only and leaves the array alone, so making both agree takes two
                ' assignments and produces two events.
                Me.emptyField = value
                Me.RaisePropertyChanged("empty")
            End Set
        End Property
        
        '''<remarks/>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        '''<remarks/>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Same local-copy pattern as in MotorByIdsRecord; each class has its own event, so a
            ' listener on a response hears nothing when a property inside its data object or
            ' records changes.
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute(Namespace:="http://motorselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class MotorByIdsResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Top of the payload; a consumer reaches a record through data, then data.array, then an
        ''' element, and any of these can be Nothing, so each step needs its own check.
        ''' </summary>
        Private dataField As MotorByIdsRecordSeq
        
        ''' <summary>
        ''' Integer with no nullable marker, so it is always written and reads 0 when never
        ''' assigned; this class gives no meaning to any particular value.
        ''' </summary>
        Private statusField As Integer
        
        ''' <summary>
        ''' Text that travels with status; it may be Nothing and is not checked against status.
        ''' </summary>
        Private statusTextField As String
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property data() As MotorByIdsRecordSeq
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
                ' Replacing data raises one event for "data"; listeners that watched the old Seq
                ' object stay attached to it, not to the new one.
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
                ' Notifies even when the new status equals the old, as every setter here does.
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
        
        '''<remarks/>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        '''<remarks/>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' As in the other classes, a handler exception rises out of whichever setter triggered
            ' it, after that setter's field was already stored.
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute(Namespace:="http://motorselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class MotorByIdsRequest
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' country, lang and motorIds are reference-typed and marked IsNullable:=true, so any left
        ''' as Nothing is written as an element with xsi:null set to true rather than left out.
        ''' </summary>
        Private countryField As String
        
        Private langField As String
        
        ''' <summary>
        ''' The ids to look up, typed as LongList; this request applies no check on count or
        ''' contents and passes on whatever was assigned, including Nothing.
        ''' </summary>
        Private motorIdsField As LongList
        
        ''' <summary>
        ''' Plain Integer, so a request whose provider was never set sends 0 instead of omitting the
        ''' element.
        ''' </summary>
        Private providerField As Integer
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property country() As String
            Get
                Return Me.countryField
            End Get
            Set
                Me.countryField = value
                ' Stores the string unchanged; no trimming, case change or format check happens
                ' here.
                Me.RaisePropertyChanged("country")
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
                ' lang is stored as given; nothing relates it to country.
                Me.RaisePropertyChanged("lang")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property motorIds() As LongList
            Get
                Return Me.motorIdsField
            End Get
            Set
                Me.motorIdsField = value
                ' Assigning a new LongList raises "motorIds"; changes made inside an already
                ' assigned list do not pass through here.
                Me.RaisePropertyChanged("motorIds")
            End Set
        End Property
        
        '''<remarks/>
        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set
                Me.providerField = value
                ' Stores then notifies, so a handler reading provider sees the new number.
                Me.RaisePropertyChanged("provider")
            End Set
        End Property
        
        '''<remarks/>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        '''<remarks/>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Same delegate-copy and Nothing test as the other RaisePropertyChanged methods in
            ' this file.
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute(Namespace:="http://motorselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class EngineIdsByTecDocEngineNoRecord
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Nullable(Of Long), unlike MotorByIdsRecord.motorId, so a record can carry no id at all;
        ''' test HasValue first, because reading .Value of an empty Nullable throws
        ''' InvalidOperationException.
        ''' </summary>
        Private motorIdField As System.Nullable(Of Long)
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property motorId() As System.Nullable(Of Long)
            Get
                ' Returns the Nullable by value; a caller's copy does not change when motorId is
                ' assigned later.
                Return Me.motorIdField
            End Get
            Set
                ' Assigning Nothing here leaves HasValue False, and the property is then
                ' serialized as a nil element.
                Me.motorIdField = value
                Me.RaisePropertyChanged("motorId")
            End Set
        End Property
        
        '''<remarks/>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        '''<remarks/>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Raises for this record only; the containing Seq and Response raise nothing when an
            ' element's motorId changes.
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute(Namespace:="http://motorselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class EngineIdsByTecDocEngineNoRecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Same array-plus-flag pair as MotorByIdsRecordSeq; because each element's motorId may be
        ''' empty, a non-empty array can still yield no usable id.
        ''' </summary>
        Private arrayField() As EngineIdsByTecDocEngineNoRecord
        
        ''' <summary>
        ''' Set on its own, like the other empty flags; nothing here derives it from arrayField.
        ''' </summary>
        Private emptyField As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As EngineIdsByTecDocEngineNoRecord()
            Get
                ' Hands back the live array, so sorting it in place reorders this object's
                ' contents without notification.
                Return Me.arrayField
            End Get
            Set
                ' Any array length is accepted, including zero, and Nothing.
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
                ' Changing empty does not alter array; the two values can disagree.
                Me.emptyField = value
                Me.RaisePropertyChanged("empty")
            End Set
        End Property
        
        '''<remarks/>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        '''<remarks/>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Shares the event pattern of the other classes; subscribers are held per instance.
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute(Namespace:="http://motorselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class EngineIdsByTecDocEngineNoResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Payload for an engine-number lookup; same chain as MotorByIdsResponse, ending in records
        ''' whose motorId is nullable.
        ''' </summary>
        Private dataField As EngineIdsByTecDocEngineNoRecordSeq
        
        ''' <summary>
        ''' Defaults to 0 when never assigned, and is always serialized because it is a plain
        ''' Integer.
        ''' </summary>
        Private statusField As Integer
        
        ''' <summary>
        ''' Nullable text; nothing here compares it with status.
        ''' </summary>
        Private statusTextField As String
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property data() As EngineIdsByTecDocEngineNoRecordSeq
            Get
                ' Returns the stored Seq reference, so edits made through it are not announced by
                ' this response.
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
                ' A single event for "data", whatever the new Seq contains.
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
                ' Notifies on each assignment regardless of whether the value changed.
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
                ' Stored unchanged; Nothing is allowed and is serialized as a nil element.
                Me.RaisePropertyChanged("statusText")
            End Set
        End Property
        
        '''<remarks/>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        '''<remarks/>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Same delegate-copy and Nothing test as the other RaisePropertyChanged methods in
            ' this file.
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute(Namespace:="http://motorselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class EngineIdsByTecDocEngineNoRequest
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Only country is a nullable reference here; the other two fields are value types that are
        ''' always written.
        ''' </summary>
        Private countryField As String
        
        ''' <summary>
        ''' An Integer rather than a string, so leading zeros or letters cannot be held; for
        ''' example, an entry of "0042" can only be stored as 42, and an unset request sends 0.
        ''' </summary>
        Private motorNumberField As Integer
        
        ''' <summary>
        ''' Plain Integer; unset means 0 is sent.
        ''' </summary>
        Private providerField As Integer
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property country() As String
            Get
                Return Me.countryField
            End Get
            Set
                Me.countryField = value
                ' No format check; any string or Nothing is kept.
                Me.RaisePropertyChanged("country")
            End Set
        End Property
        
        '''<remarks/>
        Public Property motorNumber() As Integer
            Get
                Return Me.motorNumberField
            End Get
            Set
                Me.motorNumberField = value
                ' Any Integer is accepted, including 0 and negative numbers.
                Me.RaisePropertyChanged("motorNumber")
            End Set
        End Property
        
        '''<remarks/>
        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set
                Me.providerField = value
                ' Stores then notifies, matching every other setter in the file.
                Me.RaisePropertyChanged("provider")
            End Set
        End Property
        
        '''<remarks/>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        '''<remarks/>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Same delegate-copy and Nothing test as the other RaisePropertyChanged methods in
            ' this file.
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute(Namespace:="http://motorselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class MotorsByCarTypeManuIdTerm2Record
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Every numeric field of this record is nullable, so cylinder, cylinderCapacity, manuId,
        ''' motorId, powerHP and powerKW can each be absent on their own; arithmetic on them must
        ''' check each one first.
        ''' </summary>
        Private cylinderField As System.Nullable(Of Integer)
        
        Private cylinderCapacityField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' manuId and manuText are stored separately and never checked against each other.
        ''' </summary>
        Private manuIdField As System.Nullable(Of Long)
        
        Private manuTextField As String
        
        ''' <summary>
        ''' Kept as text, so codes with letters or leading zeros survive unchanged.
        ''' </summary>
        Private motorCodeField As String
        
        Private motorIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' powerHP and powerKW are independent fields that are never derived from each other here;
        ''' setting powerKW to 100 leaves powerHP as it was, so the two can disagree.
        ''' </summary>
        Private powerHPField As System.Nullable(Of Integer)
        
        Private powerKWField As System.Nullable(Of Integer)
        
        ''' <summary>
        ''' Free text; Nothing is allowed and is written as a nil element.
        ''' </summary>
        Private sellsTermField As String
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property cylinder() As System.Nullable(Of Integer)
            Get
                ' Returns a Nullable(Of Integer); HasValue False means the element was nil or was
                ' never set.
                Return Me.cylinderField
            End Get
            Set
                Me.cylinderField = value
                ' Assigning Nothing clears the value and still raises "cylinder".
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
                ' Stored as given; no unit conversion or range check takes place.
                Me.RaisePropertyChanged("cylinderCapacity")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property manuText() As String
            Get
                Return Me.manuTextField
            End Get
            Set
                Me.manuTextField = value
                Me.RaisePropertyChanged("manuText")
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
                ' Notifies under "motorCode", which listeners must match exactly.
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
                ' Same nullable behaviour as the motorId of EngineIdsByTecDocEngineNoRecord.
                Me.RaisePropertyChanged("motorId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property powerHP() As System.Nullable(Of Integer)
            Get
                Return Me.powerHPField
            End Get
            Set
                Me.powerHPField = value
                Me.RaisePropertyChanged("powerHP")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property powerKW() As System.Nullable(Of Integer)
            Get
                Return Me.powerKWField
            End Get
            Set
                Me.powerKWField = value
                ' Raises only "powerKW"; listeners on powerHP get nothing, because the two are not
                ' linked.
                Me.RaisePropertyChanged("powerKW")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property sellsTerm() As String
            Get
                Return Me.sellsTermField
            End Get
            Set
                Me.sellsTermField = value
                Me.RaisePropertyChanged("sellsTerm")
            End Set
        End Property
        
        '''<remarks/>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        '''<remarks/>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Same delegate-copy and Nothing test as the other RaisePropertyChanged methods in
            ' this file.
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute(Namespace:="http://motorselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class MotorsByCarTypeManuIdTerm2RecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Records for a car-type lookup; as in the other Seq classes, its presence and length are
        ''' independent of emptyField.
        ''' </summary>
        Private arrayField() As MotorsByCarTypeManuIdTerm2Record
        
        ''' <summary>
        ''' Plain Boolean defaulting to False, so a Seq created in code reports not-empty until told
        ''' otherwise, even while array is Nothing.
        ''' </summary>
        Private emptyField As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As MotorsByCarTypeManuIdTerm2Record()
            Get
                ' Returns the live array; in-place edits are not announced.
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
                ' Only the flag changes; the array stays as it was.
                Me.emptyField = value
                Me.RaisePropertyChanged("empty")
            End Set
        End Property
        
        '''<remarks/>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        '''<remarks/>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Per-instance event; changes inside records do not surface here.
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute(Namespace:="http://motorselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class MotorsByCarTypeManuIdTerm2Response
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Entry point for reading car-type results; check data, data.array and each element for
        ''' Nothing in that order.
        ''' </summary>
        Private dataField As MotorsByCarTypeManuIdTerm2RecordSeq
        
        ''' <summary>
        ''' Always serialized; reads 0 when never assigned.
        ''' </summary>
        Private statusField As Integer
        
        ''' <summary>
        ''' Nullable text; not checked against status.
        ''' </summary>
        Private statusTextField As String
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property data() As MotorsByCarTypeManuIdTerm2RecordSeq
            Get
                ' Returns the stored reference unchanged.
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
                ' Notifies under "statusText"; the value may be Nothing.
                Me.RaisePropertyChanged("statusText")
            End Set
        End Property
        
        '''<remarks/>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        '''<remarks/>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Same delegate-copy and Nothing test as the other RaisePropertyChanged methods in
            ' this file.
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute(Namespace:="http://motorselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class MotorsByCarTypeManuIdTerm2Request
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' carType, countriesCarSelection, lang and motorCode are strings stored as given; Nothing
        ''' is sent as a nil element because of IsNullable:=true.
        ''' </summary>
        Private carTypeField As String
        
        Private countriesCarSelectionField As String
        
        ''' <summary>
        ''' Plain Boolean, so it is always sent and defaults to False; unlike searchExact, it cannot
        ''' be left unspecified.
        ''' </summary>
        Private countryGroupFlagField As Boolean
        
        Private langField As String
        
        ''' <summary>
        ''' Nullable, so the request can leave the manufacturer unset, and it is then sent as nil
        ''' rather than 0.
        ''' </summary>
        Private manuIdField As System.Nullable(Of Long)
        
        Private motorCodeField As String
        
        ''' <summary>
        ''' Plain Integer; an unset provider is sent as 0.
        ''' </summary>
        Private providerField As Integer
        
        ''' <summary>
        ''' Three states: True, False, or Nothing. Nothing is written as a nil element, so it
        ''' reaches the receiver differently from an explicit False.
        ''' </summary>
        Private searchExactField As System.Nullable(Of Boolean)
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property carType() As String
            Get
                Return Me.carTypeField
            End Get
            Set
                Me.carTypeField = value
                ' Stores then notifies, so a handler reading carType sees the new text.
                Me.RaisePropertyChanged("carType")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property countriesCarSelection() As String
            Get
                Return Me.countriesCarSelectionField
            End Get
            Set
                Me.countriesCarSelectionField = value
                ' No parsing of the string; whatever list form the caller builds is passed on
                ' unchanged.
                Me.RaisePropertyChanged("countriesCarSelection")
            End Set
        End Property
        
        '''<remarks/>
        Public Property countryGroupFlag() As Boolean
            Get
                Return Me.countryGroupFlagField
            End Get
            Set
                Me.countryGroupFlagField = value
                ' Notifies on every assignment, even False to False.
                Me.RaisePropertyChanged("countryGroupFlag")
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
        Public Property manuId() As System.Nullable(Of Long)
            Get
                Return Me.manuIdField
            End Get
            Set
                Me.manuIdField = value
                ' Assigning Nothing clears HasValue and still raises "manuId".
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
                ' Stored as given; nothing here makes searchExact affect how motorCode is kept.
                Me.RaisePropertyChanged("motorCode")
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
        Public Property searchExact() As System.Nullable(Of Boolean)
            Get
                Return Me.searchExactField
            End Get
            Set
                Me.searchExactField = value
                ' Each of the three states triggers the same "searchExact" event.
                Me.RaisePropertyChanged("searchExact")
            End Set
        End Property
        
        '''<remarks/>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        '''<remarks/>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Same delegate-copy and Nothing test as the other RaisePropertyChanged methods in
            ' this file.
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
