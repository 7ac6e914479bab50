' Defines SOAP data classes for a vehicle lookup exchange: request classes hold the selection
' criteria, record classes hold single result rows, sequence classes wrap an array of records
' together with an empty flag, and response classes pair a sequence with an integer status and a
' status text. A response's data property holds a sequence, and that sequence's array property
' holds the records. Each class keeps its values in private fields and raises PropertyChanged from
' every setter through its own RaisePropertyChanged, so bound views or other observers see each
' assignment. No class validates its members or keeps them consistent with each other, so any such
' rules are up to the code that fills them.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace TecDoc
    ''' <summary>
    ''' Vehicle response.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleSimplifiedSelection2Response
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Holds the result payload of this response; it stays Nothing until assigned or
        ''' deserialized, and with IsNullable on the property a Nothing value is written as a nil
        ''' element rather than being left out.
        ''' </summary>
        Private dataField As VehicleSimplifiedSelection2RecordSeq

        ''' <summary>
        ''' A plain Integer with no nullability marking, so a response whose status was never set
        ''' reads as 0, exactly like one that carried an explicit 0.
        ''' </summary>
        Private statusField As Integer

        ''' <summary>
        ''' May be Nothing, both when never set and when the SOAP message carries a nil element for
        ''' it.
        ''' </summary>
        Private statusTextField As String

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property data() As VehicleSimplifiedSelection2RecordSeq
            Get
                Return Me.dataField
            End Get
            Set
                ' The field is stored before the event is raised, so a handler that reads data
                ' back inside PropertyChanged already sees the new value.
                Me.dataField = value
                ' Raised on every assignment, including one that assigns the same reference again,
                ' because the setter does not compare old and new values.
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
                ' The string passed here must match the property name exactly; renaming the
                ' property without changing this literal leaves bindings listening for a name that
                ' is never raised.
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

        ''' <summary>
        ''' VB backs this event with a hidden delegate field named PropertyChangedEvent, which
        ''' RaisePropertyChanged reads directly instead of using RaiseEvent.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Protected so that derived classes can raise change notifications for their own
        ''' properties; each class in this namespace declares its own copy with the same body.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The delegate is copied into a local first, so a handler removed on another thread
            ' between the Nothing test and the call cannot leave the call running on a Nothing
            ' reference.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers the delegate is Nothing and the notification is skipped, so
            ' setters work the same whether or not anything listens.
            If (Not (propertyChanged) Is Nothing) Then
                ' Handlers run in subscription order; if one throws, later handlers are skipped
                ' and the exception reaches the setter's caller after the field has already been
                ' changed.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class

    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleSimplifiedSelection2Request
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' An Integer here, while the request class further down types carType as String; copying
        ''' between the two relies on the conversions Option Strict Off allows, which throw at run
        ''' time for non-numeric text.
        ''' </summary>
        Private carTypeField As Integer

        Private countriesCarSelectionField As String

        ''' <summary>
        ''' Non-nullable Boolean, so an unset flag is False and cannot be told apart from an
        ''' explicit False.
        ''' </summary>
        Private countryGroupFlagField As Boolean

        Private countryUserSettingField As String

        ''' <summary>
        ''' Defaults to 0 when never assigned; nothing in this class limits its range.
        ''' </summary>
        Private favouredListField As Integer

        Private langField As String

        ''' <summary>
        ''' Defaults to False; like the other value-type members it has no SoapElementAttribute, so
        ''' it is always written with its current value.
        ''' </summary>
        Private linkedField As Boolean

        ''' <summary>
        ''' Long values for manuId and modId default to 0 when unset, and the class does not reject
        ''' 0 or negative numbers.
        ''' </summary>
        Private manuIdField As Long

        Private modIdField As Long

        ''' <summary>
        ''' Integer with no checks; an unset provider reads as 0.
        ''' </summary>
        Private providerField As Integer

        '''<remarks/>
        Public Property carType() As Integer
            Get
                Return Me.carTypeField
            End Get
            Set
                Me.carTypeField = value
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
                ' Like every setter here, a Nothing assignment is stored as given and still raises
                ' the event.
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
                Me.RaisePropertyChanged("countryGroupFlag")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property countryUserSetting() As String
            Get
                Return Me.countryUserSettingField
            End Get
            Set
                ' No format or length check is applied to this text before it is stored.
                Me.countryUserSettingField = value
                Me.RaisePropertyChanged("countryUserSetting")
            End Set
        End Property

        '''<remarks/>
        Public Property favouredList() As Integer
            Get
                Return Me.favouredListField
            End Get
            Set
                Me.favouredListField = value
                Me.RaisePropertyChanged("favouredList")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property lang() As String
            Get
                Return Me.langField
            End Get
            Set
                ' The language string is kept exactly as assigned, including Nothing or an empty
                ' string.
                Me.langField = value
                Me.RaisePropertyChanged("lang")
            End Set
        End Property

        '''<remarks/>
        Public Property linked() As Boolean
            Get
                Return Me.linkedField
            End Get
            Set
                Me.linkedField = value
                Me.RaisePropertyChanged("linked")
            End Set
        End Property

        '''<remarks/>
        Public Property manuId() As Long
            Get
                Return Me.manuIdField
            End Get
            Set
                Me.manuIdField = value
                ' A change to manuId notifies only under the name "manuId"; observers that depend
                ' on the manuId and modId pair must listen for both names.
                Me.RaisePropertyChanged("manuId")
            End Set
        End Property

        '''<remarks/>
        Public Property modId() As Long
            Get
                Return Me.modIdField
            End Get
            Set
                Me.modIdField = value
                Me.RaisePropertyChanged("modId")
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

        ''' <summary>
        ''' Every class here exposes its own event, so a listener attached to a response does not
        ''' hear changes made to the nested sequence or its records.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' The sender passed is Me, so a handler shared across several instances can tell
                ' which object changed.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class


    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleIdsByCarTypeManuIdModelIdCriteria3Record
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Nullable Long: a nil carId in the message leaves HasValue False, and reading Value in
        ''' that state throws InvalidOperationException, so callers check HasValue first.
        ''' </summary>
        Private carIdField As System.Nullable(Of Long)

        ''' <summary>
        ''' Text of the row as received; it may be Nothing because the property is marked
        ''' IsNullable.
        ''' </summary>
        Private carNameField As String

        ''' <summary>
        ''' Stored as received, with no checking of its format.
        ''' </summary>
        Private firstCountryField As String

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property carId() As System.Nullable(Of Long)
            Get
                Return Me.carIdField
            End Get
            Set
                ' Assigning Nothing clears the stored value so HasValue becomes False, and the
                ' event is still raised.
                Me.carIdField = value
                Me.RaisePropertyChanged("carId")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property carName() As String
            Get
                Return Me.carNameField
            End Get
            Set
                Me.carNameField = value
                Me.RaisePropertyChanged("carName")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property firstCountry() As String
            Get
                Return Me.firstCountryField
            End Get
            Set
                Me.firstCountryField = value
                Me.RaisePropertyChanged("firstCountry")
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
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleIdsByCarTypeManuIdModelIdCriteria3RecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Holds a reference to the caller's array and makes no copy, so replacing an element
        ''' inside the array changes what this object returns but raises no PropertyChanged.
        ''' </summary>
        Private arrayField() As VehicleIdsByCarTypeManuIdModelIdCriteria3Record

        ''' <summary>
        ''' Kept apart from array: the two fields are never reconciled, so a three-element array
        ''' paired with empty True, or a Nothing array with empty False, is stored exactly as given.
        ''' </summary>
        Private emptyField As Boolean

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As VehicleIdsByCarTypeManuIdModelIdCriteria3Record()
            Get
                Return Me.arrayField
            End Get
            Set
                ' Only replacing the whole array raises the event; setting array does not touch
                ' empty, so code that fills this object sets both.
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
                ' The notification names only "empty"; no event is raised for array when the flag
                ' changes.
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


    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleIdsByCarTypeManuIdModelIdCriteria3Response
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' The nested sequence is a separate observable object; its own changes do not raise this
        ''' response's PropertyChanged.
        ''' </summary>
        Private dataField As VehicleIdsByCarTypeManuIdModelIdCriteria3RecordSeq

        ''' <summary>
        ''' Read status together with statusText and data; the class attaches no meaning to any
        ''' particular number.
        ''' </summary>
        Private statusField As Integer

        Private statusTextField As String

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property data() As VehicleIdsByCarTypeManuIdModelIdCriteria3RecordSeq
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
                ' Assigning a new sequence raises "data" here, but handlers attached to the old
                ' sequence stay attached to it.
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
                Me.RaisePropertyChanged("statusText")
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
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleIdsByCarTypeManuIdModelIdCriteria3Request
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Nullable criteria such as this one use Nothing to mean no value set, and IsNullable
        ''' makes them serialize as nil elements.
        ''' </summary>
        Private axisConfigurationIdField As System.Nullable(Of Long)

        ''' <summary>
        ''' A String in this request, unlike the Integer carType of the simplified selection
        ''' request; the class accepts any text, including Nothing.
        ''' </summary>
        Private carTypeField As String

        ''' <summary>
        ''' Nothing means unset; no range or existence check is made before sending.
        ''' </summary>
        Private constructionTypeIdField As System.Nullable(Of Long)

        Private countriesCarSelectionField As String

        ''' <summary>
        ''' A plain Boolean, so it is always sent and an unset flag is False.
        ''' </summary>
        Private countryGroupFlagField As Boolean

        ''' <summary>
        ''' Lower bound of a cylinder capacity pair; the two bounds are stored independently, so
        ''' From 2000 with To 1600 is kept exactly as given without any ordering check.
        ''' </summary>
        Private cylinderCapacityFromField As System.Nullable(Of Integer)

        ''' <summary>
        ''' Either bound may be Nothing while the other has a value, leaving one end of the pair
        ''' open.
        ''' </summary>
        Private cylinderCapacityToField As System.Nullable(Of Integer)

        ''' <summary>
        ''' Nullable Long, so Nothing and an explicit value of 0 stay distinct here, unlike manuId
        ''' and modId.
        ''' </summary>
        Private fuelTypeIdField As System.Nullable(Of Long)

        ''' <summary>
        ''' The language string is passed through unchanged; this class does not check that it is
        ''' empty or well formed.
        ''' </summary>
        Private langField As String

        ''' <summary>
        ''' Non-nullable, so it is always serialized; a request built without setting manuId sends
        ''' 0.
        ''' </summary>
        Private manuIdField As Long

        ''' <summary>
        ''' Same as manuId: always sent, and 0 when never assigned.
        ''' </summary>
        Private modIdField As Long

        ''' <summary>
        ''' Lower power bound; together with powerTo it forms a pair that is stored, not checked.
        ''' </summary>
        Private powerFromField As System.Nullable(Of Integer)

        ''' <summary>
        ''' A Nullable Boolean with three states: True, False and Nothing, and the last is written
        ''' as a nil element.
        ''' </summary>
        Private powerHpTypeField As System.Nullable(Of Boolean)

        ''' <summary>
        ''' Upper power bound; nothing relates it to powerFrom or powerHpType inside this class.
        ''' </summary>
        Private powerToField As System.Nullable(Of Integer)

        ''' <summary>
        ''' Integer defaulting to 0, written on every request because it has no nullability marking.
        ''' </summary>
        Private providerField As Integer

        ''' <summary>
        ''' Tonnage bounds follow the same From and To pattern as cylinder capacity and power, with
        ''' no ordering enforced.
        ''' </summary>
        Private tonnageFromField As System.Nullable(Of Integer)

        Private tonnageToField As System.Nullable(Of Integer)

        ''' <summary>
        ''' A Nullable Integer with no range check, so any Integer value or Nothing is stored.
        ''' </summary>
        Private yearOfConstructionField As System.Nullable(Of Integer)

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property axisConfigurationId() As System.Nullable(Of Long)
            Get
                Return Me.axisConfigurationIdField
            End Get
            Set
                Me.axisConfigurationIdField = value
                ' Each nullable criterion's setter raises its own name, so a form can track which
                ' filters changed.
                Me.RaisePropertyChanged("axisConfigurationId")
            End Set
        End Property

        '''<remarks/>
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

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property constructionTypeId() As System.Nullable(Of Long)
            Get
                Return Me.constructionTypeIdField
            End Get
            Set
                Me.constructionTypeIdField = value
                Me.RaisePropertyChanged("constructionTypeId")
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
                Me.RaisePropertyChanged("countryGroupFlag")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property cylinderCapacityFrom() As System.Nullable(Of Integer)
            Get
                Return Me.cylinderCapacityFromField
            End Get
            Set
                Me.cylinderCapacityFromField = value
                ' Changing one bound raises only that bound's name; listeners that need the pair
                ' read both properties.
                Me.RaisePropertyChanged("cylinderCapacityFrom")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property cylinderCapacityTo() As System.Nullable(Of Integer)
            Get
                Return Me.cylinderCapacityToField
            End Get
            Set
                Me.cylinderCapacityToField = value
                Me.RaisePropertyChanged("cylinderCapacityTo")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property fuelTypeId() As System.Nullable(Of Long)
            Get
                Return Me.fuelTypeIdField
            End Get
            Set
                Me.fuelTypeIdField = value
                Me.RaisePropertyChanged("fuelTypeId")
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
        Public Property manuId() As Long
            Get
                Return Me.manuIdField
            End Get
            Set
                Me.manuIdField = value
                Me.RaisePropertyChanged("manuId")
            End Set
        End Property

        '''<remarks/>
        Public Property modId() As Long
            Get
                Return Me.modIdField
            End Get
            Set
                Me.modIdField = value
                Me.RaisePropertyChanged("modId")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property powerFrom() As System.Nullable(Of Integer)
            Get
                Return Me.powerFromField
            End Get
            Set
                Me.powerFromField = value
                Me.RaisePropertyChanged("powerFrom")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property powerHpType() As System.Nullable(Of Boolean)
            Get
                Return Me.powerHpTypeField
            End Get
            Set
                Me.powerHpTypeField = value
                ' Setting Nothing is a real change of state here, moving from True or False back
                ' to unset.
                Me.RaisePropertyChanged("powerHpType")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property powerTo() As System.Nullable(Of Integer)
            Get
                Return Me.powerToField
            End Get
            Set
                Me.powerToField = value
                Me.RaisePropertyChanged("powerTo")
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
        Public Property tonnageFrom() As System.Nullable(Of Integer)
            Get
                Return Me.tonnageFromField
            End Get
            Set
                Me.tonnageFromField = value
                Me.RaisePropertyChanged("tonnageFrom")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property tonnageTo() As System.Nullable(Of Integer)
            Get
                Return Me.tonnageToField
            End Get
            Set
                Me.tonnageToField = value
                Me.RaisePropertyChanged("tonnageTo")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property yearOfConstruction() As System.Nullable(Of Integer)
            Get
                Return Me.yearOfConstructionField
            End Get
            Set
                Me.yearOfConstructionField = value
                ' As with the other setters, a value equal to the current one still raises the
                ' event.
                Me.RaisePropertyChanged("yearOfConstruction")
            End Set
        End Property

        ''' <summary>
        ''' Listeners attached here see changes to the criteria only; they are not told when the
        ''' request is sent or answered.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' The event arguments carry only the property name; handlers read the new value
                ' back from the property itself.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class


    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleIdsByCarTypeManuIdModelIdCriteria2Record
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Same shape as the Criteria3 record: carId as a Nullable Long, plus two nullable strings.
        ''' </summary>
        Private carIdField As System.Nullable(Of Long)

        ''' <summary>
        ''' May be Nothing when the server sends a nil element.
        ''' </summary>
        Private carNameField As String

        ''' <summary>
        ''' Kept as received text with no checks.
        ''' </summary>
        Private firstCountryField As String

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property carId() As System.Nullable(Of Long)
            Get
                Return Me.carIdField
            End Get
            Set
                Me.carIdField = value
                ' Assigning Nothing raises "carId" just as a numeric value does.
                Me.RaisePropertyChanged("carId")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property carName() As String
            Get
                Return Me.carNameField
            End Get
            Set
                Me.carNameField = value
                Me.RaisePropertyChanged("carName")
            End Set
        End Property

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property firstCountry() As String
            Get
                Return Me.firstCountryField
            End Get
            Set
                Me.firstCountryField = value
                Me.RaisePropertyChanged("firstCountry")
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
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleIdsByCarTypeManuIdModelIdCriteria2RecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Holds the caller's array by reference; elements changed in place raise no event.
        ''' </summary>
        Private arrayField() As VehicleIdsByCarTypeManuIdModelIdCriteria2Record

        ''' <summary>
        ''' Defaults to False and is never derived from the array's length, so array and empty can
        ''' disagree.
        ''' </summary>
        Private emptyField As Boolean

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As VehicleIdsByCarTypeManuIdModelIdCriteria2Record()
            Get
                Return Me.arrayField
            End Get
            Set
                ' Replacing the array leaves empty unchanged; callers keep the two consistent
                ' themselves.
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

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class


    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://carselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class VehicleIdsByCarTypeManuIdModelIdCriteria2Response
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' The payload for this response type, Nothing until assigned or until it arrives as a nil
        ''' element.
        ''' </summary>
        Private dataField As VehicleIdsByCarTypeManuIdModelIdCriteria2RecordSeq

        ''' <summary>
        ''' Reads as 0 when never set, the same as an explicit 0.
        ''' </summary>
        Private statusField As Integer

        Private statusTextField As String

        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property data() As VehicleIdsByCarTypeManuIdModelIdCriteria2RecordSeq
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
                ' Status changes notify under "status" only; statusText and data raise separately.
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

        ''' <summary>
        ''' Observers of this response are not told about changes inside the nested sequence or its
        ''' records.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' Runs on the thread that called the setter, so UI handlers may need to marshal
                ' work back to their own thread.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
End Namespace
