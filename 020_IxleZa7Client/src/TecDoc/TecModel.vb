' Holds the data classes exchanged with a SOAP service for motor, motor-manufacturer and axle
' selection. Request classes carry the filter values a caller fills in; record, sequence and
' response classes receive the deserialized reply. Every class follows one pattern: a private
' backing field per property, a setter that stores the value and then raises PropertyChanged with
' the property's name, and a protected RaisePropertyChanged that sends the event with the instance
' as sender. MotorManufacturers2Response holds a MotorManufacturers2RecordSeq, whose array holds
' MotorManufacturers2Record items, and AxleWheelbasesRecordSeq wraps AxleWheelbasesRecord items
' the same way. No class validates its values or relates them to each other, so properties can be
' set in any order and are read back exactly as stored.
Namespace TecDoc

    ''' <summary>
    ''' SoapType fixes the XML namespace this type is qualified with when SOAP-encoded, and changing
    ''' it changes the type name written on the wire. DebuggerStepThrough makes the debugger step
    ''' over these accessors. Serializable enables runtime serialization, which is separate from the
    ''' SOAP XML path. Of the fourteen members, only carType, manuId and provider are plain value
    ''' types. They are always written and carry 0 when never set, while every other member may be
    ''' Nothing.
    ''' </summary>
    <System.Serializable(), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.0.30319.1"), _
     System.Xml.Serialization.SoapType([Namespace]:="http://motorselection.datatype.tocinterface.cat.tecdoc.net"), _
     System.ComponentModel.DesignerCategory("code"), _
     System.Diagnostics.DebuggerStepThrough()> _
    Public Class MotorIdsByManuIdCriteriaRequest
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Backing fields are touched only through their properties, so every change made from
        ''' outside goes through a setter and raises a notification.
        ''' </summary>
        Private carTypeField As Integer
        Private countryField As String
        ''' <summary>
        ''' cylinderCapacityFrom and cylinderCapacityTo form a pair of bounds. Nothing here checks
        ''' that From is at most To, and either one may stay Nothing on its own, giving an
        ''' open-ended range such as From 1600 with To Nothing.
        ''' </summary>
        Private cylinderCapacityFromField As System.Nullable(Of Integer)
        Private cylinderCapacityToField As System.Nullable(Of Integer)
        Private fuelTypeIdField As System.Nullable(Of Long)
        Private langField As String
        Private manuIdField As Long
        Private motorCodeField As String
        ''' <summary>
        ''' powerFrom and powerTo are a second pair of independent bounds with the same rules as the
        ''' cylinder capacity pair: no ordering check, and each may be Nothing.
        ''' </summary>
        Private powerFromField As System.Nullable(Of Integer)
        ''' <summary>
        ''' As Nullable(Of Boolean), this field has three states (Nothing, True, False), and only
        ''' Nothing is written as nil.
        ''' </summary>
        Private powerHpTypeField As System.Nullable(Of Boolean)
        Private powerToField As System.Nullable(Of Integer)
        Private providerField As Integer
        Private sellsTermField As String
        ''' <summary>
        ''' Unlike the paired bounds above, the construction year is a single optional value rather
        ''' than a range.
        ''' </summary>
        Private yearOfConstructionField As System.Nullable(Of Integer)

        ''' <summary>
        ''' XmlSerializer creates the object through this public parameterless constructor before
        ''' assigning its properties. Adding another constructor without keeping this one would stop
        ''' deserialization, because Visual Basic then supplies no default constructor.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' The setter raises PropertyChanged on every assignment, even when the new value equals
        ''' the old one. Setting carType to 1 twice therefore notifies listeners twice.
        ''' </summary>
        Public Property carType() As Integer
            Get
                Return Me.carTypeField
            End Get
            Set(ByVal value As Integer)
                Me.carTypeField = value
                ' The literal must match the property name exactly, because listeners such as data
                ' bindings compare against it. Renaming the property without updating this string
                ' leaves them waiting for a name that is never raised.
                Me.RaisePropertyChanged("carType")
            End Set
        End Property

        ''' <summary>
        ''' IsNullable:=True makes a Nothing value be written as an element marked null rather than
        ''' being left out. An unset country therefore reaches the server as present but null.
        ''' </summary>
        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property country() As String
            Get
                Return Me.countryField
            End Get
            Set(ByVal value As String)
                Me.countryField = value
                Me.RaisePropertyChanged("country")
            End Set
        End Property

        ''' <summary>
        ''' Nullable(Of Integer) together with IsNullable lets a bound be sent as null. With a plain
        ''' Integer, an unset bound would go out as 0 and could not be told apart from a real 0.
        ''' </summary>
        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property cylinderCapacityFrom() As System.Nullable(Of Integer)
            Get
                Return Me.cylinderCapacityFromField
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                Me.cylinderCapacityFromField = value
                Me.RaisePropertyChanged("cylinderCapacityFrom")
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property cylinderCapacityTo() As System.Nullable(Of Integer)
            Get
                Return Me.cylinderCapacityToField
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                Me.cylinderCapacityToField = value
                Me.RaisePropertyChanged("cylinderCapacityTo")
            End Set
        End Property

        ''' <summary>
        ''' Nullable(Of Long) follows the same rule as the Integer bounds: Nothing is written as
        ''' null, and any value, including 0, is sent as given.
        ''' </summary>
        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property fuelTypeId() As System.Nullable(Of Long)
            Get
                Return Me.fuelTypeIdField
            End Get
            Set(ByVal value As System.Nullable(Of Long))
                Me.fuelTypeIdField = value
                Me.RaisePropertyChanged("fuelTypeId")
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property lang() As String
            Get
                Return Me.langField
            End Get
            Set(ByVal value As String)
                Me.langField = value
                Me.RaisePropertyChanged("lang")
            End Set
        End Property

        ''' <summary>
        ''' manuId is a plain Long rather than a Nullable, so it is always serialized. A request
        ''' built without setting it carries 0.
        ''' </summary>
        Public Property manuId() As Long
            Get
                Return Me.manuIdField
            End Get
            Set(ByVal value As Long)
                Me.manuIdField = value
                Me.RaisePropertyChanged("manuId")
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property motorCode() As String
            Get
                Return Me.motorCodeField
            End Get
            Set(ByVal value As String)
                Me.motorCodeField = value
                Me.RaisePropertyChanged("motorCode")
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property powerFrom() As System.Nullable(Of Integer)
            Get
                Return Me.powerFromField
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                Me.powerFromField = value
                Me.RaisePropertyChanged("powerFrom")
            End Set
        End Property

        ''' <summary>
        ''' Reading powerHpType.Value while HasValue is False throws InvalidOperationException, so
        ''' readers should test HasValue or use GetValueOrDefault, which yields False.
        ''' </summary>
        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property powerHpType() As System.Nullable(Of Boolean)
            Get
                Return Me.powerHpTypeField
            End Get
            Set(ByVal value As System.Nullable(Of Boolean))
                Me.powerHpTypeField = value
                Me.RaisePropertyChanged("powerHpType")
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property powerTo() As System.Nullable(Of Integer)
            Get
                Return Me.powerToField
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                Me.powerToField = value
                Me.RaisePropertyChanged("powerTo")
            End Set
        End Property

        ''' <summary>
        ''' provider is a plain Integer with no IsNullable attribute, so it is always written and
        ''' defaults to 0.
        ''' </summary>
        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set(ByVal value As Integer)
                Me.providerField = value
                Me.RaisePropertyChanged("provider")
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property sellsTerm() As String
            Get
                Return Me.sellsTermField
            End Get
            Set(ByVal value As String)
                Me.sellsTermField = value
                Me.RaisePropertyChanged("sellsTerm")
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property yearOfConstruction() As System.Nullable(Of Integer)
            Get
                Return Me.yearOfConstructionField
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                Me.yearOfConstructionField = value
                Me.RaisePropertyChanged("yearOfConstruction")
            End Set
        End Property

        ''' <summary>
        ''' Handlers receive Me as sender and a PropertyChangedEventArgs holding the property name.
        ''' Changes inside objects held by a property are not forwarded through this event.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' RaiseEvent does nothing when no handler is subscribed, so setters run without any
        ''' listener attached. Because the method is Protected, a derived class can raise the same
        ''' event for members it adds.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' One manufacturer entry from a MotorManufacturers2Response. Its SoapType namespace differs
    ''' from the request class above, so the two types are qualified differently on the wire. Both
    ''' members are nullable, so an entry whose elements came back null reads as Nothing.
    ''' </summary>
    <System.Serializable(), _
     System.Xml.Serialization.SoapType([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net"), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.0.30319.1"), _
     System.ComponentModel.DesignerCategory("code"), _
     System.Diagnostics.DebuggerStepThrough()> _
    Public Class MotorManufacturers2Record
        Implements System.ComponentModel.INotifyPropertyChanged

        Private manuIdField As System.Nullable(Of Long)
        Private manuNameField As String

        Public Sub New()
        End Sub

        ''' <summary>
        ''' If the reply left this element null, manuId.HasValue is False, and reading .Value throws
        ''' InvalidOperationException.
        ''' </summary>
        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property manuId() As System.Nullable(Of Long)
            Get
                Return Me.manuIdField
            End Get
            Set(ByVal value As System.Nullable(Of Long))
                Me.manuIdField = value
                Me.RaisePropertyChanged("manuId")
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property manuName() As String
            Get
                Return Me.manuNameField
            End Get
            Set(ByVal value As String)
                Me.manuNameField = value
                Me.RaisePropertyChanged("manuName")
            End Set
        End Property

        ''' <summary>
        ''' Each class declares its own event and helper rather than sharing a base class, so any
        ''' change to how notification works has to be repeated in every class.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Wraps a reply list as an array plus a separate empty flag. Nothing in the class ties empty
    ''' to the array, so a reader checks array for Nothing as well as reading empty. For example,
    ''' empty False with array Nothing still throws on array(0).
    ''' </summary>
    <System.Serializable(), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.0.30319.1"), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.Xml.Serialization.SoapType([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net"), _
     System.ComponentModel.DesignerCategory("code")> _
    Public Class MotorManufacturers2RecordSeq
        Implements System.ComponentModel.INotifyPropertyChanged

        Private arrayField() As MotorManufacturers2Record
        Private emptyField As Boolean

        Public Sub New()
        End Sub

        ''' <summary>
        ''' The getter returns the stored array itself. Replacing an element, as in seq.array(0) =
        ''' rec, changes this object without raising PropertyChanged; only assigning a whole new
        ''' array notifies.
        ''' </summary>
        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property array() As MotorManufacturers2Record()
            Get
                Return Me.arrayField
            End Get
            Set(ByVal value As MotorManufacturers2Record())
                Me.arrayField = value
                Me.RaisePropertyChanged("array")
            End Set
        End Property

        ''' <summary>
        ''' empty is a plain Boolean, so it is always written and is False until something sets it.
        ''' </summary>
        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set(ByVal value As Boolean)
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
    ''' Reply envelope for the manufacturer list: status and statusText describe the outcome, and
    ''' data carries the records. Reaching a record takes three steps (data, then array, then an
    ''' index), and data and array can each be Nothing, so each level is checked before it is
    ''' dereferenced.
    ''' </summary>
    <System.Serializable(), _
     System.ComponentModel.DesignerCategory("code"), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.0.30319.1"), _
     System.Xml.Serialization.SoapType([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net"), _
     System.Diagnostics.DebuggerStepThrough()> _
    Public Class MotorManufacturers2Response
        Implements System.ComponentModel.INotifyPropertyChanged

        Private dataField As MotorManufacturers2RecordSeq
        ''' <summary>
        ''' status is a plain Integer, so a reply that never set it reads as 0.
        ''' </summary>
        Private statusField As Integer
        Private statusTextField As String

        Public Sub New()
        End Sub

        ''' <summary>
        ''' data is an object reference, so listeners on this response hear only when the whole
        ''' sequence is replaced, not when its array or records change.
        ''' </summary>
        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property data() As MotorManufacturers2RecordSeq
            Get
                Return Me.dataField
            End Get
            Set(ByVal value As MotorManufacturers2RecordSeq)
                Me.dataField = value
                Me.RaisePropertyChanged("data")
            End Set
        End Property

        Public Property status() As Integer
            Get
                Return Me.statusField
            End Get
            Set(ByVal value As Integer)
                Me.statusField = value
                Me.RaisePropertyChanged("status")
            End Set
        End Property

        ''' <summary>
        ''' statusText is nullable and may be Nothing even when status has a value, so code reading
        ''' it tolerates Nothing.
        ''' </summary>
        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property statusText() As String
            Get
                Return Me.statusTextField
            End Get
            Set(ByVal value As String)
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
    ''' Request with only three members, the locale pair country and lang plus provider. provider is
    ''' always sent and is 0 if unset; country and lang go out as null when left as Nothing.
    ''' </summary>
    <System.Serializable(), _
     System.Xml.Serialization.SoapType([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net"), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.0.30319.1"), _
     System.ComponentModel.DesignerCategory("code")> _
    Public Class MotorManufacturers2Request
        Implements System.ComponentModel.INotifyPropertyChanged

        Private countryField As String
        Private langField As String
        Private providerField As Integer

        ''' <summary>
        ''' Same parameterless constructor that XmlSerializer needs to create the object during
        ''' deserialization.
        ''' </summary>
        Public Sub New()
        End Sub

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property country() As String
            Get
                Return Me.countryField
            End Get
            Set(ByVal value As String)
                Me.countryField = value
                Me.RaisePropertyChanged("country")
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property lang() As String
            Get
                Return Me.langField
            End Get
            Set(ByVal value As String)
                Me.langField = value
                Me.RaisePropertyChanged("lang")
            End Set
        End Property

        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set(ByVal value As Integer)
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
    ''' Has the same members as AxleByIds2StringListRequest except axleIds, which here is a single
    ''' Long rather than a StringList. The three Boolean members have no Nullable wrapper, so each
    ''' is always written and is False unless set.
    ''' </summary>
    <System.Serializable(), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.0.30319.1"), _
     System.Xml.Serialization.SoapType([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net"), _
     System.ComponentModel.DesignerCategory("code"), _
     System.Diagnostics.DebuggerStepThrough()> _
    Public Class AxleByIds2SingleRequest
        Implements System.ComponentModel.INotifyPropertyChanged

        Private axleDetails2Field As Boolean
        ''' <summary>
        ''' Despite the plural name, this field holds one Long and cannot be Nothing. An unset
        ''' request sends 0.
        ''' </summary>
        Private axleIdsField As Long
        Private bodyTypesField As Boolean
        Private countryField As String
        Private langField As String
        Private providerField As Integer
        Private wheelbasesField As Boolean

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Like bodyTypes and wheelbases, axleDetails2 is a two-state flag. Unlike powerHpType
        ''' above, it cannot express an absent value.
        ''' </summary>
        Public Property axleDetails2() As Boolean
            Get
                Return Me.axleDetails2Field
            End Get
            Set(ByVal value As Boolean)
                Me.axleDetails2Field = value
                Me.RaisePropertyChanged("axleDetails2")
            End Set
        End Property

        Public Property axleIds() As Long
            Get
                Return Me.axleIdsField
            End Get
            Set(ByVal value As Long)
                Me.axleIdsField = value
                Me.RaisePropertyChanged("axleIds")
            End Set
        End Property

        Public Property bodyTypes() As Boolean
            Get
                Return Me.bodyTypesField
            End Get
            Set(ByVal value As Boolean)
                Me.bodyTypesField = value
                Me.RaisePropertyChanged("bodyTypes")
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property country() As String
            Get
                Return Me.countryField
            End Get
            Set(ByVal value As String)
                Me.countryField = value
                Me.RaisePropertyChanged("country")
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property lang() As String
            Get
                Return Me.langField
            End Get
            Set(ByVal value As String)
                Me.langField = value
                Me.RaisePropertyChanged("lang")
            End Set
        End Property

        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set(ByVal value As Integer)
                Me.providerField = value
                Me.RaisePropertyChanged("provider")
            End Set
        End Property

        Public Property wheelbases() As Boolean
            Get
                Return Me.wheelbasesField
            End Get
            Set(ByVal value As Boolean)
                Me.wheelbasesField = value
                Me.RaisePropertyChanged("wheelbases")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Has the same members as AxleByIds2SingleRequest, but axleIds is a StringList reference, so
    ''' it may be Nothing, in which case it is written as null.
    ''' </summary>
    <System.Serializable(), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.ComponentModel.DesignerCategory("code"), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.0.30319.1"), _
     System.Xml.Serialization.SoapType([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class AxleByIds2StringListRequest
        Implements System.ComponentModel.INotifyPropertyChanged

        Private axleDetails2Field As Boolean
        Private axleIdsField As StringList
        Private bodyTypesField As Boolean
        Private countryField As String
        Private langField As String
        Private providerField As Integer
        Private wheelbasesField As Boolean

        Public Sub New()
        End Sub

        Public Property axleDetails2() As Boolean
            Get
                Return Me.axleDetails2Field
            End Get
            Set(ByVal value As Boolean)
                Me.axleDetails2Field = value
                Me.RaisePropertyChanged("axleDetails2")
            End Set
        End Property

        ''' <summary>
        ''' The getter returns the held StringList instance. Changes made inside that instance raise
        ''' no PropertyChanged here; only assigning a different instance does.
        ''' </summary>
        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property axleIds() As StringList
            Get
                Return Me.axleIdsField
            End Get
            Set(ByVal value As StringList)
                Me.axleIdsField = value
                Me.RaisePropertyChanged("axleIds")
            End Set
        End Property

        Public Property bodyTypes() As Boolean
            Get
                Return Me.bodyTypesField
            End Get
            Set(ByVal value As Boolean)
                Me.bodyTypesField = value
                Me.RaisePropertyChanged("bodyTypes")
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property country() As String
            Get
                Return Me.countryField
            End Get
            Set(ByVal value As String)
                Me.countryField = value
                Me.RaisePropertyChanged("country")
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property lang() As String
            Get
                Return Me.langField
            End Get
            Set(ByVal value As String)
                Me.langField = value
                Me.RaisePropertyChanged("lang")
            End Set
        End Property

        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set(ByVal value As Integer)
                Me.providerField = value
                Me.RaisePropertyChanged("provider")
            End Set
        End Property

        ''' <summary>
        ''' wheelbases is set independently of bodyTypes and axleDetails2; the class imposes no
        ''' combination rule among the three flags.
        ''' </summary>
        Public Property wheelbases() As Boolean
            Get
                Return Me.wheelbasesField
            End Get
            Set(ByVal value As Boolean)
                Me.wheelbasesField = value
                Me.RaisePropertyChanged("wheelbases")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Entry pairing an axle position with a wheelbase. All three members can be Nothing
    ''' independently, so a record may carry a position name without an id or a wheelbase, or the
    ''' reverse.
    ''' </summary>
    <System.Serializable(), _
     System.ComponentModel.DesignerCategory("code"), _
     System.Xml.Serialization.SoapType([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net"), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.0.30319.1")> _
    Public Class AxleWheelbasesRecord
        Implements System.ComponentModel.INotifyPropertyChanged

        Private axlePositionIdField As System.Nullable(Of Long)
        Private axlePositionNameField As String
        Private wheelbaseField As System.Nullable(Of Integer)

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Reading axlePositionId.Value when the reply left it null throws
        ''' InvalidOperationException, so HasValue is checked first.
        ''' </summary>
        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property axlePositionId() As System.Nullable(Of Long)
            Get
                Return Me.axlePositionIdField
            End Get
            Set(ByVal value As System.Nullable(Of Long))
                Me.axlePositionIdField = value
                Me.RaisePropertyChanged("axlePositionId")
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property axlePositionName() As String
            Get
                Return Me.axlePositionNameField
            End Get
            Set(ByVal value As String)
                Me.axlePositionNameField = value
                Me.RaisePropertyChanged("axlePositionName")
            End Set
        End Property

        ''' <summary>
        ''' wheelbase is a Nullable(Of Integer): a stored 0 is a real value, distinct from Nothing,
        ''' which means the element came back null.
        ''' </summary>
        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property wheelbase() As System.Nullable(Of Integer)
            Get
                Return Me.wheelbaseField
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                Me.wheelbaseField = value
                Me.RaisePropertyChanged("wheelbase")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Same shape as MotorManufacturers2RecordSeq, with an array plus an independent empty flag.
    ''' The same checks apply: test array for Nothing before indexing, whatever empty says.
    ''' </summary>
    <System.Serializable(), _
     System.Xml.Serialization.SoapType([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net"), _
     System.ComponentModel.DesignerCategory("code"), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.0.30319.1")> _
    Public Class AxleWheelbasesRecordSeq
        Implements System.ComponentModel.INotifyPropertyChanged

        Private arrayField() As AxleWheelbasesRecord
        Private emptyField As Boolean

        Public Sub New()
        End Sub

        ''' <summary>
        ''' Returns the stored array itself; assigning into its elements does not raise
        ''' PropertyChanged.
        ''' </summary>
        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property array() As AxleWheelbasesRecord()
            Get
                Return Me.arrayField
            End Get
            Set(ByVal value As AxleWheelbasesRecord())
                Me.arrayField = value
                Me.RaisePropertyChanged("array")
            End Set
        End Property

        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set(ByVal value As Boolean)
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
    ''' Largest record here, with seventeen members, each a String or a Nullable value, so any field
    ''' may be absent in the reply. Range data arrives as From/To pairs (axleLoad, driveHeight,
    ''' yearOfConstr), stored independently with no ordering check.
    ''' </summary>
    <System.Serializable(), _
     System.Diagnostics.DebuggerStepThrough(), _
     System.ComponentModel.DesignerCategory("code"), _
     System.CodeDom.Compiler.GeneratedCode("System.Xml", "4.0.30319.1"), _
     System.Xml.Serialization.SoapType([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class AxleDetailsByIdRecord
        Implements System.ComponentModel.INotifyPropertyChanged

        Private axleBodyTypeField As String
        Private axleDescriptionField As String
        ''' <summary>
        ''' axleId is nullable here even though the request classes send axle ids as a non-nullable
        ''' Long or a StringList, so a record can arrive without its id.
        ''' </summary>
        Private axleIdField As System.Nullable(Of Long)
        ''' <summary>
        ''' For example, axleLoadFrom 5000 with axleLoadTo Nothing is kept exactly as given. Code
        ''' that reads the pair has to handle a missing upper or lower bound.
        ''' </summary>
        Private axleLoadFromField As System.Nullable(Of Integer)
        Private axleLoadToField As System.Nullable(Of Integer)
        Private axleManufacturerField As String
        Private axleModelField As String
        Private axleStyleField As String
        Private axleTypeField As String
        Private brakeTypeField As String
        ''' <summary>
        ''' driveHeightFrom and driveHeightTo follow the same independent-bound rule as the axle
        ''' load pair.
        ''' </summary>
        Private driveHeightFromField As System.Nullable(Of Integer)
        Private driveHeightToField As System.Nullable(Of Integer)
        Private hubSystemField As String
        ''' <summary>
        ''' trackGauge is a single optional value, not a range.
        ''' </summary>
        Private trackGaugeField As System.Nullable(Of Integer)
        Private wheelMountField As String
        ''' <summary>
        ''' yearOfConstrFrom and yearOfConstrTo are the third From/To pair. A record with only the
        ''' From year set stores To as Nothing, not 0.
        ''' </summary>
        Private yearOfConstrFromField As System.Nullable(Of Integer)
        Private yearOfConstrToField As System.Nullable(Of Integer)

        Public Sub New()
        End Sub

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property axleBodyType() As String
            Get
                Return Me.axleBodyTypeField
            End Get
            Set(ByVal value As String)
                Me.axleBodyTypeField = value
                Me.RaisePropertyChanged("axleBodyType")
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property axleDescription() As String
            Get
                Return Me.axleDescriptionField
            End Get
            Set(ByVal value As String)
                Me.axleDescriptionField = value
                Me.RaisePropertyChanged("axleDescription")
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property axleId() As System.Nullable(Of Long)
            Get
                Return Me.axleIdField
            End Get
            Set(ByVal value As System.Nullable(Of Long))
                Me.axleIdField = value
                Me.RaisePropertyChanged("axleId")
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property axleLoadFrom() As System.Nullable(Of Integer)
            Get
                Return Me.axleLoadFromField
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                Me.axleLoadFromField = value
                Me.RaisePropertyChanged("axleLoadFrom")
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property axleLoadTo() As System.Nullable(Of Integer)
            Get
                Return Me.axleLoadToField
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                Me.axleLoadToField = value
                Me.RaisePropertyChanged("axleLoadTo")
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property axleManufacturer() As String
            Get
                Return Me.axleManufacturerField
            End Get
            Set(ByVal value As String)
                Me.axleManufacturerField = value
                Me.RaisePropertyChanged("axleManufacturer")
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property axleModel() As String
            Get
                Return Me.axleModelField
            End Get
            Set(ByVal value As String)
                Me.axleModelField = value
                Me.RaisePropertyChanged("axleModel")
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property axleStyle() As String
            Get
                Return Me.axleStyleField
            End Get
            Set(ByVal value As String)
                Me.axleStyleField = value
                Me.RaisePropertyChanged("axleStyle")
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property axleType() As String
            Get
                Return Me.axleTypeField
            End Get
            Set(ByVal value As String)
                Me.axleTypeField = value
                Me.RaisePropertyChanged("axleType")
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property brakeType() As String
            Get
                Return Me.brakeTypeField
            End Get
            Set(ByVal value As String)
                Me.brakeTypeField = value
                Me.RaisePropertyChanged("brakeType")
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property driveHeightFrom() As System.Nullable(Of Integer)
            Get
                Return Me.driveHeightFromField
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                Me.driveHeightFromField = value
                Me.RaisePropertyChanged("driveHeightFrom")
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property driveHeightTo() As System.Nullable(Of Integer)
            Get
                Return Me.driveHeightToField
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                Me.driveHeightToField = value
                Me.RaisePropertyChanged("driveHeightTo")
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property hubSystem() As String
            Get
                Return Me.hubSystemField
            End Get
            Set(ByVal value As String)
                Me.hubSystemField = value
                Me.RaisePropertyChanged("hubSystem")
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property trackGauge() As System.Nullable(Of Integer)
            Get
                Return Me.trackGaugeField
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                Me.trackGaugeField = value
                Me.RaisePropertyChanged("trackGauge")
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property wheelMount() As String
            Get
                Return Me.wheelMountField
            End Get
            Set(ByVal value As String)
                Me.wheelMountField = value
                Me.RaisePropertyChanged("wheelMount")
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property yearOfConstrFrom() As System.Nullable(Of Integer)
            Get
                Return Me.yearOfConstrFromField
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                Me.yearOfConstrFromField = value
                Me.RaisePropertyChanged("yearOfConstrFrom")
            End Set
        End Property

        <System.Xml.Serialization.SoapElement(IsNullable:=True)> _
        Public Property yearOfConstrTo() As System.Nullable(Of Integer)
            Get
                Return Me.yearOfConstrToField
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                Me.yearOfConstrToField = value
                Me.RaisePropertyChanged("yearOfConstrTo")
            End Set
        End Property

        ''' <summary>
        ''' Listeners attached to a record receive its own property names. A sequence holding the
        ''' record raises nothing when a record's property changes.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Same helper as in the other classes. Each setter calls it after storing the value, so a
        ''' handler that reads the property sees the new value.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

End Namespace
