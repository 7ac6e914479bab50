' Defines the message classes for a SOAP car-selection service. The first is a vehicle search
' request with many optional filters. The rest form three lookup families: fuel types,
' construction types and axis configurations. Each family has a request carrying lang and
' provider, and a response carrying status, statusText and data. The data is a sequence that wraps
' a record array plus an empty flag, and each record holds an ID and a name. Reading a result
' follows response, then data, then array, then each record. Every class keeps values in private
' backing fields and raises PropertyChanged from each setter; no class validates its values or
' links them to another's.
Namespace TecDoc

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.SerializableAttribute(), _
    System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")> _
    Partial Public Class VehicleIdsByCarTypeManuIdTermRequest
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' The backing fields hold the search criteria. Members typed Nullable(Of ...) or String
        ''' may be left as Nothing, and their properties carry SoapElement IsNullable:=True, so an
        ''' unset filter is written as a nil element rather than a value. The plain Integer, Long
        ''' and Boolean members (carType, countryGroupFlag, manuId, provider) cannot be Nothing.
        ''' They are always serialized, so a request built without setting them sends 0 or False.
        ''' </summary>
        Private axisConfigurationIdField As System.Nullable(Of Long)

        Private carTypeField As Integer

        ''' <summary>
        ''' This field has the same Nullable(Of Long) type as ConstructionTypesRecord.constrTypeID,
        ''' so an ID read from a record can be assigned to constructionTypeId directly, including
        ''' Nothing, which leaves this filter unset.
        ''' </summary>
        Private constructionTypeIdField As System.Nullable(Of Long)

        ''' <summary>
        ''' This is held as a single String. Nothing in this class splits, trims or checks its
        ''' contents, so whatever text the caller builds is sent unchanged.
        ''' </summary>
        Private countriesCarSelectionField As String

        Private countryGroupFlagField As Boolean

        ''' <summary>
        ''' cylinderCapacityFrom and cylinderCapacityTo are independent values that the class never
        ''' compares. From = 2000 with To = 1600 is stored and sent exactly as given. Either bound
        ''' may be left Nothing to send nil for that side alone.
        ''' </summary>
        Private cylinderCapacityFromField As System.Nullable(Of Integer)

        Private cylinderCapacityToField As System.Nullable(Of Integer)

        Private fuelTypeIdField As System.Nullable(Of Long)

        Private langField As String

        ''' <summary>
        ''' manuId is a Long, wider than the Integer carType and provider. A value above
        ''' Integer.MaxValue (2147483647) fits here but would not fit in those fields.
        ''' </summary>
        Private manuIdField As Long

        Private modelDescriptionField As String

        ''' <summary>
        ''' This is the same independent From/To pairing as the cylinder capacity bounds, here for
        ''' power; tonnage below follows the same pattern.
        ''' </summary>
        Private powerFromField As System.Nullable(Of Integer)

        ''' <summary>
        ''' This is a three-state value: Nothing, True or False. Because it is Nullable(Of Boolean),
        ''' leaving it unset stays distinguishable from False on the wire, as nil versus a false
        ''' value.
        ''' </summary>
        Private powerHpTypeField As System.Nullable(Of Boolean)

        Private powerToField As System.Nullable(Of Integer)

        Private providerField As Integer

        Private tonnageFromField As System.Nullable(Of Integer)

        Private tonnageToField As System.Nullable(Of Integer)

        ''' <summary>
        ''' yearOfConstruction is a single Nullable(Of Integer) rather than a From/To pair, and no
        ''' range or format check is applied to the number.
        ''' </summary>
        Private yearOfConstructionField As System.Nullable(Of Integer)

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property axisConfigurationId() As System.Nullable(Of Long)
            Get
                Return Me.axisConfigurationIdField
            End Get
            Set(ByVal value As System.Nullable(Of Long))
                ' The field is assigned before the event is raised, so a handler that reads
                ' axisConfigurationId back sees the new value. No comparison with the old value is
                ' made, so assigning the same value again still raises PropertyChanged.
                Me.axisConfigurationIdField = value
                ' The name string must match the property name exactly, because listeners such as
                ' data bindings find the property by this text. If the property is renamed without
                ' updating the literal, those listeners keep watching a name that no longer
                ' exists.
                Me.RaisePropertyChanged("axisConfigurationId")
            End Set
        End Property

        '''<remarks/>
        Public Property carType() As Integer
            Get
                Return Me.carTypeField
            End Get
            Set(ByVal value As Integer)
                Me.carTypeField = value
                Me.RaisePropertyChanged("carType")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property constructionTypeId() As System.Nullable(Of Long)
            Get
                Return Me.constructionTypeIdField
            End Get
            Set(ByVal value As System.Nullable(Of Long))
                Me.constructionTypeIdField = value
                Me.RaisePropertyChanged("constructionTypeId")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property countriesCarSelection() As String
            Get
                Return Me.countriesCarSelectionField
            End Get
            Set(ByVal value As String)
                Me.countriesCarSelectionField = value
                Me.RaisePropertyChanged("countriesCarSelection")
            End Set
        End Property

        '''<remarks/>
        Public Property countryGroupFlag() As Boolean
            Get
                Return Me.countryGroupFlagField
            End Get
            Set(ByVal value As Boolean)
                Me.countryGroupFlagField = value
                Me.RaisePropertyChanged("countryGroupFlag")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property cylinderCapacityFrom() As System.Nullable(Of Integer)
            Get
                Return Me.cylinderCapacityFromField
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                Me.cylinderCapacityFromField = value
                Me.RaisePropertyChanged("cylinderCapacityFrom")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property cylinderCapacityTo() As System.Nullable(Of Integer)
            Get
                Return Me.cylinderCapacityToField
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                Me.cylinderCapacityToField = value
                Me.RaisePropertyChanged("cylinderCapacityTo")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property fuelTypeId() As System.Nullable(Of Long)
            Get
                Return Me.fuelTypeIdField
            End Get
            Set(ByVal value As System.Nullable(Of Long))
                Me.fuelTypeIdField = value
                Me.RaisePropertyChanged("fuelTypeId")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property lang() As String
            Get
                Return Me.langField
            End Get
            Set(ByVal value As String)
                Me.langField = value
                Me.RaisePropertyChanged("lang")
            End Set
        End Property

        '''<remarks/>
        Public Property manuId() As Long
            Get
                Return Me.manuIdField
            End Get
            Set(ByVal value As Long)
                Me.manuIdField = value
                Me.RaisePropertyChanged("manuId")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property modelDescription() As String
            Get
                Return Me.modelDescriptionField
            End Get
            Set(ByVal value As String)
                Me.modelDescriptionField = value
                Me.RaisePropertyChanged("modelDescription")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property powerFrom() As System.Nullable(Of Integer)
            Get
                Return Me.powerFromField
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                Me.powerFromField = value
                Me.RaisePropertyChanged("powerFrom")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property powerHpType() As System.Nullable(Of Boolean)
            Get
                Return Me.powerHpTypeField
            End Get
            Set(ByVal value As System.Nullable(Of Boolean))
                Me.powerHpTypeField = value
                Me.RaisePropertyChanged("powerHpType")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property powerTo() As System.Nullable(Of Integer)
            Get
                Return Me.powerToField
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                Me.powerToField = value
                Me.RaisePropertyChanged("powerTo")
            End Set
        End Property

        '''<remarks/>
        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set(ByVal value As Integer)
                Me.providerField = value
                Me.RaisePropertyChanged("provider")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property tonnageFrom() As System.Nullable(Of Integer)
            Get
                Return Me.tonnageFromField
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                Me.tonnageFromField = value
                Me.RaisePropertyChanged("tonnageFrom")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property tonnageTo() As System.Nullable(Of Integer)
            Get
                Return Me.tonnageToField
            End Get
            Set(ByVal value As System.Nullable(Of Integer))
                Me.tonnageToField = value
                Me.RaisePropertyChanged("tonnageTo")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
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
        ''' The event is declared here, and derived classes raise it through the Protected
        ''' RaisePropertyChanged, because Visual Basic does not let a subclass use RaiseEvent on a
        ''' base class event.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent does nothing when no handler is attached, for example on an instance that
            ' XmlSerializer has just created during deserialization. Handlers run synchronously on
            ' the caller's thread before the setter returns. If a handler throws, the exception
            ' leaves the setter with the field already changed.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.SerializableAttribute(), _
    System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")> _
    Partial Public Class FuelTypesRecord
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' This is one lookup entry pairing an ID with a name. Both members are nullable, so a
        ''' record read from a response can hold Nothing in either. Reading fuelTypeID.Value without
        ''' first checking HasValue throws InvalidOperationException when the ID is empty; the type
        ''' matches the request's fuelTypeId, so the nullable can be passed straight across.
        ''' </summary>
        Private fuelTypeIDField As System.Nullable(Of Long)

        Private fuelTypeNameField As String

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property fuelTypeID() As System.Nullable(Of Long)
            Get
                Return Me.fuelTypeIDField
            End Get
            Set(ByVal value As System.Nullable(Of Long))
                ' Changing a record raises PropertyChanged only on that record. The
                ' FuelTypesRecordSeq and FuelTypesResponse that hold it are not notified, because
                ' no class here subscribes to another's event.
                Me.fuelTypeIDField = value
                Me.RaisePropertyChanged("fuelTypeID")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property fuelTypeName() As String
            Get
                Return Me.fuelTypeNameField
            End Get
            Set(ByVal value As String)
                Me.fuelTypeNameField = value
                Me.RaisePropertyChanged("fuelTypeName")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.SerializableAttribute(), _
    System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")> _
    Partial Public Class FuelTypesRecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' The array reference is stored as given rather than copied, so the sequence and the
        ''' caller share one array. Replacing an element through that array changes what the
        ''' sequence holds without raising PropertyChanged; only assigning a new array through the
        ''' property raises the event.
        ''' </summary>
        Private arrayField As FuelTypesRecord()

        ''' <summary>
        ''' empty is a separate Boolean with no link to arrayField. Nothing here sets it from the
        ''' array's length or clears the array when it is True, so one cannot be inferred from the
        ''' other.
        ''' </summary>
        Private emptyField As Boolean

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property array() As FuelTypesRecord()
            Get
                ' This returns the stored reference, which may be Nothing because IsNullable:=True
                ' allows a nil element. Running For Each over it without a Nothing check throws
                ' NullReferenceException.
                Return Me.arrayField
            End Get
            Set(ByVal value As FuelTypesRecord())
                Me.arrayField = value
                Me.RaisePropertyChanged("array")
            End Set
        End Property

        '''<remarks/>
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

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.SerializableAttribute(), _
    System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")> _
    Partial Public Class FuelTypesResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' The result arrives as a chain: data is a FuelTypesRecordSeq, its array holds
        ''' FuelTypesRecord items, and each item holds an ID and a name. Because data is nullable,
        ''' code reading data.array must check data for Nothing first.
        ''' </summary>
        Private dataField As FuelTypesRecordSeq

        ''' <summary>
        ''' status is a plain Integer and is always present. This class attaches no meaning to its
        ''' values and does not relate it to statusText or data.
        ''' </summary>
        Private statusField As Integer

        ''' <summary>
        ''' statusText may be Nothing. It is stored exactly as received and is not derived from
        ''' status.
        ''' </summary>
        Private statusTextField As String

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property data() As FuelTypesRecordSeq
            Get
                Return Me.dataField
            End Get
            Set(ByVal value As FuelTypesRecordSeq)
                ' Assigning a new sequence raises PropertyChanged("data") on the response. A
                ' handler still attached to the old sequence keeps receiving that object's events,
                ' because nothing here detaches or re-attaches handlers.
                Me.dataField = value
                Me.RaisePropertyChanged("data")
            End Set
        End Property

        '''<remarks/>
        Public Property status() As Integer
            Get
                Return Me.statusField
            End Get
            Set(ByVal value As Integer)
                Me.statusField = value
                Me.RaisePropertyChanged("status")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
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

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.SerializableAttribute(), _
    System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")> _
    Partial Public Class FuelTypesRequest
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' This request carries only lang and provider. lang is nullable and is sent as nil when
        ''' left as Nothing. provider, a plain Integer, is always sent and defaults to 0.
        ''' </summary>
        Private langField As String

        Private providerField As Integer

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property lang() As String
            Get
                Return Me.langField
            End Get
            Set(ByVal value As String)
                Me.langField = value
                Me.RaisePropertyChanged("lang")
            End Set
        End Property

        '''<remarks/>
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

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.SerializableAttribute(), _
    System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")> _
    Partial Public Class ConstructionTypesRecord
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' This has the same ID/name shape as FuelTypesRecord but is a distinct type. The two
        ''' cannot stand in for each other, because neither derives from the other and they share no
        ''' interface beyond INotifyPropertyChanged.
        ''' </summary>
        Private constrTypeIDField As System.Nullable(Of Long)

        Private constrTypeNameField As String

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property constrTypeID() As System.Nullable(Of Long)
            Get
                Return Me.constrTypeIDField
            End Get
            Set(ByVal value As System.Nullable(Of Long))
                Me.constrTypeIDField = value
                Me.RaisePropertyChanged("constrTypeID")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property constrTypeName() As String
            Get
                Return Me.constrTypeNameField
            End Get
            Set(ByVal value As String)
                Me.constrTypeNameField = value
                Me.RaisePropertyChanged("constrTypeName")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.SerializableAttribute(), _
    System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")> _
    Partial Public Class ConstructionTypesRecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' This wraps ConstructionTypesRecord items with the same array/empty pair as
        ''' FuelTypesRecordSeq, and the same rules apply. The array reference is shared with whoever
        ''' assigned it, and empty is not derived from the array.
        ''' </summary>
        Private arrayField As ConstructionTypesRecord()

        Private emptyField As Boolean

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property array() As ConstructionTypesRecord()
            Get
                Return Me.arrayField
            End Get
            Set(ByVal value As ConstructionTypesRecord())
                Me.arrayField = value
                Me.RaisePropertyChanged("array")
            End Set
        End Property

        '''<remarks/>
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

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.SerializableAttribute(), _
    System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")> _
    Partial Public Class ConstructionTypesResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Construction type results nest as data, then array, then ConstructionTypesRecord. If
        ''' data holds a sequence whose array contains two records, response.data.array.Length is 2.
        ''' If data is Nothing, the same expression throws NullReferenceException before array is
        ''' reached.
        ''' </summary>
        Private dataField As ConstructionTypesRecordSeq

        Private statusField As Integer

        Private statusTextField As String

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property data() As ConstructionTypesRecordSeq
            Get
                Return Me.dataField
            End Get
            Set(ByVal value As ConstructionTypesRecordSeq)
                Me.dataField = value
                Me.RaisePropertyChanged("data")
            End Set
        End Property

        '''<remarks/>
        Public Property status() As Integer
            Get
                Return Me.statusField
            End Get
            Set(ByVal value As Integer)
                Me.statusField = value
                Me.RaisePropertyChanged("status")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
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

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.SerializableAttribute(), _
    System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")> _
    Partial Public Class ConstructionTypesRequest
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' This has the same two members as FuelTypesRequest. Both classes share one XML namespace,
        ''' and SoapType takes the type name from the class name, so only their names tell the two
        ''' requests apart in the serialized form.
        ''' </summary>
        Private langField As String

        Private providerField As Integer

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property lang() As String
            Get
                Return Me.langField
            End Get
            Set(ByVal value As String)
                Me.langField = value
                Me.RaisePropertyChanged("lang")
            End Set
        End Property

        '''<remarks/>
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

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.SerializableAttribute(), _
    System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")> _
    Partial Public Class AxisConfigurationsRecord
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' axisConfigID has the same Nullable(Of Long) type as the search request's
        ''' axisConfigurationId. A chosen record's ID, including Nothing, can therefore be assigned
        ''' to that filter directly.
        ''' </summary>
        Private axisConfigIDField As System.Nullable(Of Long)

        Private axisConfigNameField As String

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property axisConfigID() As System.Nullable(Of Long)
            Get
                Return Me.axisConfigIDField
            End Get
            Set(ByVal value As System.Nullable(Of Long))
                ' During deserialization, values from the XML pass through this setter, so the
                ' stored ID is exactly what was read. No range check or lookup is applied.
                Me.axisConfigIDField = value
                Me.RaisePropertyChanged("axisConfigID")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property axisConfigName() As String
            Get
                Return Me.axisConfigNameField
            End Get
            Set(ByVal value As String)
                Me.axisConfigNameField = value
                Me.RaisePropertyChanged("axisConfigName")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.SerializableAttribute(), _
    System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")> _
    Partial Public Class AxisConfigurationsRecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' This holds AxisConfigurationsRecord items with the same array/empty pair as the other
        ''' sequence classes. For a sequence holding three records, array.Length is 3, while empty
        ''' keeps whatever value was set or read and is not computed from that count.
        ''' </summary>
        Private arrayField As AxisConfigurationsRecord()

        Private emptyField As Boolean

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property array() As AxisConfigurationsRecord()
            Get
                Return Me.arrayField
            End Get
            Set(ByVal value As AxisConfigurationsRecord())
                Me.arrayField = value
                Me.RaisePropertyChanged("array")
            End Set
        End Property

        '''<remarks/>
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

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.SerializableAttribute(), _
    System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")> _
    Partial Public Class AxisConfigurationsResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' data, status and statusText are set independently, and no setter cross-checks another. A
        ''' response object can therefore hold a nonzero status alongside records, or no records
        ''' with a status of 0, exactly as it was filled.
        ''' </summary>
        Private dataField As AxisConfigurationsRecordSeq

        Private statusField As Integer

        Private statusTextField As String

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property data() As AxisConfigurationsRecordSeq
            Get
                Return Me.dataField
            End Get
            Set(ByVal value As AxisConfigurationsRecordSeq)
                Me.dataField = value
                Me.RaisePropertyChanged("data")
            End Set
        End Property

        '''<remarks/>
        Public Property status() As Integer
            Get
                Return Me.statusField
            End Get
            Set(ByVal value As Integer)
                Me.statusField = value
                Me.RaisePropertyChanged("status")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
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

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
    System.ComponentModel.DesignerCategoryAttribute("code"), _
    System.Diagnostics.DebuggerStepThroughAttribute(), _
    System.SerializableAttribute(), _
    System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")> _
    Partial Public Class AxisConfigurationsRequest
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' lang and provider are the only inputs for the axis configuration lookup. As with the
        ''' other two lookup requests, an unset lang goes out as nil and an unset provider as 0.
        ''' </summary>
        Private langField As String

        Private providerField As Integer

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property lang() As String
            Get
                Return Me.langField
            End Get
            Set(ByVal value As String)
                Me.langField = value
                Me.RaisePropertyChanged("lang")
            End Set
        End Property

        '''<remarks/>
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
        ''' Each class declares its own PropertyChanged event and RaisePropertyChanged helper rather
        ''' than sharing a base class. A change to how notifications are raised must therefore be
        ''' repeated in every class of this namespace.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The sender passed is Me, so one handler subscribed to several instances can tell
            ' which object changed from the sender argument and which member changed from
            ' PropertyName.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

End Namespace
