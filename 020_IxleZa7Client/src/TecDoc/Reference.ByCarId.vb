' Holds vehicle data in classes that are exchanged as SOAP-encoded XML. Each record class keeps
' private fields behind public properties. Each ...Seq class wraps an array of one record class
' together with a separate empty flag. VehicleByIds2Record is the composite: it holds a carId, a
' Seq for each of axles, cabs, motor codes, secondary types and wheel bases, and three single
' detail records, and VehicleByIds2RecordSeq is a list of those composites. Every setter stores
' its value and then raises PropertyChanged with its own property name; nothing validates values,
' compares old and new, or requires calls in any order.
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace TecDoc

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class SecondaryTypesByCarIdRecord
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' One entry of a secondary-types list, found in SecondaryTypesByCarIdRecordSeq.array. Both
        ''' members can be Nothing after deserialization when the message carries them as nil.
        ''' </summary>
        Private subTypeDescriptionField As String

        ''' <summary>
        ''' Nullable(Of Long) rather than Long, so an absent id reads back as Nothing (HasValue
        ''' False) instead of 0. Reading .Value on an empty Nullable throws
        ''' InvalidOperationException, so check HasValue first.
        ''' </summary>
        Private subTypeIdField As System.Nullable(Of Long)

        ''' <summary>
        ''' IsNullable:=true makes the SOAP-encoded serializer write a nil-marked element for
        ''' Nothing instead of leaving the element out. No element name is given, so the property
        ''' name is the element name, and renaming the property changes what is sent and expected on
        ''' the wire.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property subTypeDescription() As String
            Get
                Return Me.subTypeDescriptionField
            End Get
            Set
                Me.subTypeDescriptionField = value
                ' Raised after the field is written, so a handler that reads subTypeDescription
                ' sees the new value. It fires on every assignment, even when the same value is
                ' set again. The string must match the property name exactly, or listeners bound
                ' to subTypeDescription will not refresh.
                Me.RaisePropertyChanged("subTypeDescription")
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property subTypeId() As System.Nullable(Of Long)
            Get
                Return Me.subTypeIdField
            End Get
            Set
                Me.subTypeIdField = value
                Me.RaisePropertyChanged("subTypeId")
            End Set
        End Property

        ''' <summary>
        ''' A field-like event with no custom add or remove, so handlers attach to this one
        ''' instance. While subscribed, this record holds a reference to each handler's target and
        ''' keeps it alive as long as the record lives.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' All setters of this class go through this method. In Visual Basic, RaiseEvent does
        ''' nothing when no handler is attached. The deserializer assigns through the setters while
        ''' it fills a new object, and at that point no handler can be attached yet, so those events
        ''' go nowhere.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The sender is Me, and the args carry only the name, not the old or new value, so a
            ' handler must read the property back to learn what changed.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class SecondaryTypesByCarIdRecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Sequence wrapper made of an array of records and a separate Boolean. Nothing here keeps
        ''' them in step: array can be Nothing or zero-length while empty is False, or hold items
        ''' while empty is True. Readers should check array for Nothing before iterating rather than
        ''' trusting empty alone.
        ''' </summary>
        Private arrayField() As SecondaryTypesByCarIdRecord

        ''' <summary>
        ''' A plain Boolean that defaults to False. The empty property has no nullable SoapElement
        ''' setting and is a value type, so it is always carried as a value and can never be nil.
        ''' </summary>
        Private emptyField As Boolean

        ''' <summary>
        ''' Replacing the whole array raises one notification for array. Assigning an element in
        ''' place, as in array(0) = x, goes through no setter and raises nothing here, although each
        ''' element's own property setters still notify on that element.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As SecondaryTypesByCarIdRecord()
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

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class CabsByCarIdRecord
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Single-field record for one cab entry. cabName is Nothing when the element arrives as
        ''' nil, so callers that concatenate or compare it need a Nothing check.
        ''' </summary>
        Private cabNameField As String

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property cabName() As String
            Get
                Return Me.cabNameField
            End Get
            Set
                Me.cabNameField = value
                Me.RaisePropertyChanged("cabName")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class CabsByCarIdRecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Same array-plus-flag shape as the secondary-types wrapper. To a reader, a cab list that
        ''' is Nothing and one of length 0 are different states, and setting either one does not
        ''' change empty.
        ''' </summary>
        Private arrayField() As CabsByCarIdRecord

        Private emptyField As Boolean

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As CabsByCarIdRecord()
            Get
                Return Me.arrayField
            End Get
            Set
                ' The array reference is stored as given, not copied, so caller and object share
                ' it. Later writes through the caller's reference change what array returns
                ' without raising any event.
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

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class AxleByCarIdRecord
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Four independent strings describing one axle. Each is a nil-able element, and none is
        ''' checked, trimmed or tied to the others, so any of them can be Nothing while the rest are
        ''' set.
        ''' </summary>
        Private axleDescriptionField As String

        Private axleManufacturerField As String

        Private axleModelField As String

        ''' <summary>
        ''' axlePosition is plain text, not an enumeration. Any test against it is a string
        ''' comparison whose case and spacing rules the caller must choose.
        ''' </summary>
        Private axlePositionField As String

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property axleDescription() As String
            Get
                Return Me.axleDescriptionField
            End Get
            Set
                Me.axleDescriptionField = value
                Me.RaisePropertyChanged("axleDescription")
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property axleManufacturer() As String
            Get
                Return Me.axleManufacturerField
            End Get
            Set
                Me.axleManufacturerField = value
                Me.RaisePropertyChanged("axleManufacturer")
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property axleModel() As String
            Get
                Return Me.axleModelField
            End Get
            Set
                Me.axleModelField = value
                Me.RaisePropertyChanged("axleModel")
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property axlePosition() As String
            Get
                Return Me.axlePositionField
            End Get
            Set
                Me.axlePositionField = value
                Me.RaisePropertyChanged("axlePosition")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class AxleByCarIdRecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Axle list wrapper. Reading one axle model safely takes a Nothing check on array and a
        ''' bounds check on array.Length before array(i).axleModel can be used.
        ''' </summary>
        Private arrayField() As AxleByCarIdRecord

        Private emptyField As Boolean

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As AxleByCarIdRecord()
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

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class VehicleByIds2Record
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Composite record: every child is a reference that may be Nothing. Reaching
        ''' axles.array(0).axleModel needs four guards: axles is not Nothing, axles.array is not
        ''' Nothing, axles.array.Length &gt; 0, and the element itself is not Nothing.
        ''' </summary>
        Private axlesField As AxleByCarIdRecordSeq

        Private cabsField As CabsByCarIdRecordSeq

        Private carIdField As Long

        Private motorCodesField As MotorCodesByCarIdRecordSeq

        Private secondaryTypesField As SecondaryTypesByCarIdRecordSeq

        ''' <summary>
        ''' vehicleDetails and vehicleTerms each carry their own nullable carId, and nothing here
        ''' checks them against carId. For example, carId can be 5 while vehicleDetails.carId is
        ''' Nothing or a different number.
        ''' </summary>
        Private vehicleDetailsField As VehicleByIdRecord

        Private vehicleDetails2Field As VehicleDetailsRecord

        Private vehicleTermsField As VehicleByIdWithTermRecord

        Private wheelBasesField As WheelBasesByCarIdRecordSeq

        ''' <summary>
        ''' With IsNullable:=true on a nested object, a nil axles element deserializes to Nothing.
        ''' That is distinct from a present wrapper whose empty flag is True, and from one whose
        ''' array has zero items; callers may see any of the three.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property axles() As AxleByCarIdRecordSeq
            Get
                Return Me.axlesField
            End Get
            Set
                Me.axlesField = value
                ' Only the reference is replaced. The event reports that axles changed, but this
                ' record does not subscribe to the new wrapper's own PropertyChanged, so edits
                ' inside it are not reported through this object.
                Me.RaisePropertyChanged("axles")
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property cabs() As CabsByCarIdRecordSeq
            Get
                Return Me.cabsField
            End Get
            Set
                Me.cabsField = value
                Me.RaisePropertyChanged("cabs")
            End Set
        End Property

        ''' <summary>
        ''' Unlike the Nullable(Of Long) carId of VehicleByIdRecord and VehicleByIdWithTermRecord,
        ''' this is a plain Long. A record whose id was never set reads 0, and with no nullable
        ''' SoapElement setting it can never be sent or received as nil.
        ''' </summary>
        Public Property carId() As Long
            Get
                Return Me.carIdField
            End Get
            Set
                Me.carIdField = value
                Me.RaisePropertyChanged("carId")
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property motorCodes() As MotorCodesByCarIdRecordSeq
            Get
                Return Me.motorCodesField
            End Get
            Set
                Me.motorCodesField = value
                Me.RaisePropertyChanged("motorCodes")
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property secondaryTypes() As SecondaryTypesByCarIdRecordSeq
            Get
                Return Me.secondaryTypesField
            End Get
            Set
                Me.secondaryTypesField = value
                Me.RaisePropertyChanged("secondaryTypes")
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property vehicleDetails() As VehicleByIdRecord
            Get
                Return Me.vehicleDetailsField
            End Get
            Set
                Me.vehicleDetailsField = value
                Me.RaisePropertyChanged("vehicleDetails")
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property vehicleDetails2() As VehicleDetailsRecord
            Get
                Return Me.vehicleDetails2Field
            End Get
            Set
                Me.vehicleDetails2Field = value
                Me.RaisePropertyChanged("vehicleDetails2")
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property vehicleTerms() As VehicleByIdWithTermRecord
            Get
                Return Me.vehicleTermsField
            End Get
            Set
                Me.vehicleTermsField = value
                Me.RaisePropertyChanged("vehicleTerms")
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property wheelBases() As WheelBasesByCarIdRecordSeq
            Get
                Return Me.wheelBasesField
            End Get
            Set
                Me.wheelBasesField = value
                Me.RaisePropertyChanged("wheelBases")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class MotorCodesByCarIdRecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Motor-code list wrapper with the same rules as the other sequences: empty and array are
        ''' set separately and never derived from each other.
        ''' </summary>
        Private arrayField() As MotorCodesByCarIdRecord

        Private emptyField As Boolean

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As MotorCodesByCarIdRecord()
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

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class MotorCodesByCarIdRecord
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Each motor code arrives as its own one-string record rather than as a bare string array,
        ''' so the codes of a composite are read as motorCodes.array(i).motorCode, after Nothing
        ''' checks on motorCodes and array.
        ''' </summary>
        Private motorCodeField As String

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

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class VehicleByIdRecord
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Flat record of nullable numbers and strings. Every numeric field is Nullable, so an
        ''' unknown value stays Nothing instead of collapsing to 0, and 0 can still be told apart
        ''' from missing.
        ''' </summary>
        Private axisConfigurationField As String

        ''' <summary>
        ''' Nullable here, in contrast to the plain Long carId of VehicleByIds2Record. Copying this
        ''' value into that one needs an explicit choice for Nothing, since assigning Nothing to a
        ''' Long yields 0.
        ''' </summary>
        Private carIdField As System.Nullable(Of Long)

        Private ccmTechField As System.Nullable(Of Integer)

        Private constructionTypeField As String

        Private manuIdField As System.Nullable(Of Long)

        Private modIdField As System.Nullable(Of Long)

        ''' <summary>
        ''' Power and construction-year values come as From/To pairs, and each half is stored on its
        ''' own. The class does not enforce From &lt;= To, and either end may be Nothing; for
        ''' example, powerHpFrom 75 with powerHpTo Nothing is accepted here.
        ''' </summary>
        Private powerHpFromField As System.Nullable(Of Integer)

        Private powerHpToField As System.Nullable(Of Integer)

        Private powerKwFromField As System.Nullable(Of Integer)

        ''' <summary>
        ''' Arithmetic on these uses Visual Basic's lifted nullable operators. powerKwTo -
        ''' powerKwFrom gives 77 - 55 = 22 when both are set, but gives Nothing, not an exception,
        ''' when either side is Nothing.
        ''' </summary>
        Private powerKwToField As System.Nullable(Of Integer)

        Private tonnageField As System.Nullable(Of Integer)

        ''' <summary>
        ''' A test such as If yearOfConstrFrom &gt; 2000 Then yields a Nothing Boolean when the
        ''' field is Nothing, and Visual Basic treats that as False. Records with an unknown start
        ''' year therefore drop out of such a filter silently.
        ''' </summary>
        Private yearOfConstrFromField As System.Nullable(Of Integer)

        Private yearOfConstrToField As System.Nullable(Of Integer)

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
        Public Property ccmTech() As System.Nullable(Of Integer)
            Get
                Return Me.ccmTechField
            End Get
            Set
                Me.ccmTechField = value
                Me.RaisePropertyChanged("ccmTech")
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
        Public Property modId() As System.Nullable(Of Long)
            Get
                Return Me.modIdField
            End Get
            Set
                Me.modIdField = value
                Me.RaisePropertyChanged("modId")
            End Set
        End Property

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

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property yearOfConstrFrom() As System.Nullable(Of Integer)
            Get
                Return Me.yearOfConstrFromField
            End Get
            Set
                Me.yearOfConstrFromField = value
                Me.RaisePropertyChanged("yearOfConstrFrom")
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property yearOfConstrTo() As System.Nullable(Of Integer)
            Get
                Return Me.yearOfConstrToField
            End Get
            Set
                Me.yearOfConstrToField = value
                Me.RaisePropertyChanged("yearOfConstrTo")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class VehicleByIdWithTermRecord
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Pairs ids with names: manuId with manuName, and modId with modelName. The two halves of
        ''' a pair are set separately, each with its own event. A handler reacting to manuId may
        ''' therefore run before manuName is updated if the caller assigns them in that order, so
        ''' set the name first or read both after the second event.
        ''' </summary>
        Private carIdField As System.Nullable(Of Long)

        Private carTypeField As String

        Private manuIdField As System.Nullable(Of Long)

        Private manuNameField As String

        Private modIdField As System.Nullable(Of Long)

        Private modelNameField As String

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
                ' No check ties manuName to manuId, so a record can hold a name with a Nothing id
                ' or the reverse.
                Me.manuNameField = value
                Me.RaisePropertyChanged("manuName")
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property modId() As System.Nullable(Of Long)
            Get
                Return Me.modIdField
            End Get
            Set
                Me.modIdField = value
                Me.RaisePropertyChanged("modId")
            End Set
        End Property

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

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class VehicleByIds2RecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Outermost list of composite vehicle records. To count vehicles, check array for Nothing
        ''' and then use array.Length; empty is stored as sent and is not computed from the array.
        ''' </summary>
        Private arrayField() As VehicleByIds2Record

        Private emptyField As Boolean

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As VehicleByIds2Record()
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
            ' The sender is this wrapper instance. A handler shared across several sequences must
            ' tell them apart by sender, because every sequence class reports the same names,
            ' array and empty.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

End Namespace
