' Defines the request and response message classes for an axle-selection SOAP service, mapped by
' XmlSerializer in SOAP-encoded mode to the namespace named in each SoapTypeAttribute. Request
' classes hold search inputs such as language, country, provider, manufacturer, key-number pattern
' and axle criteria. Response classes share one shape: an Integer status, a statusText, and a data
' wrapper whose array holds result records alongside a separately stored empty flag. A caller
' fills a request's properties before it is serialized and reads a response's status, statusText
' and data after it is deserialized. Every property setter stores its value and then raises
' PropertyChanged with that property's name, so any subscriber sees each assignment.
Namespace TecDoc

<System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml",  "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class AxleIdByKeyNumberResponse
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Payload wrapper for the key-number lookup; it stays Nothing until assigned, so readers must
    ''' check it before touching its members.
    ''' </summary>
    Private dataField As AxleIdByKeyNumberRecordSeq
    
    ''' <summary>
    ''' Numeric result code; as a plain Integer it defaults to 0 and always has a value, so it can
    ''' never be absent from the message.
    ''' </summary>
    Private statusField As Integer
    
    ''' <summary>
    ''' Text that goes with status; it may be Nothing.
    ''' </summary>
    Private statusTextField As String
    
    ''' <summary>
    ''' IsNullable:=true tells the serializer to mark a Nothing value as nil in the message rather
    ''' than drop the element, so an absent payload is still represented.
    ''' </summary>
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property data() As AxleIdByKeyNumberRecordSeq
        Get
            Return Me.dataField
        End Get
        Set
            Me.dataField = value
            ' Raised after the field is assigned, so a handler that reads data sees the new value;
            ' there is no equality check, so assigning the same object again still fires the
            ' event.
            Me.RaisePropertyChanged("data")
        End Set
    End Property
    
    ''' <summary>
    ''' No IsNullable attribute here because Integer is a value type and can't be Nothing.
    ''' </summary>
    Public Property status() As Integer
        Get
            Return Me.statusField
        End Get
        Set
            Me.statusField = value
            ' The string must match the property name exactly; listeners that filter on the name,
            ' such as data binding, would miss the change if the two drifted apart.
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
    ''' Implements the interface event; until a handler is attached, no one is notified.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' VB's RaiseEvent does nothing when no handler is attached, so setters are harmless before
    ''' anyone subscribes. Handlers run synchronously on the setter's thread, so an exception thrown
    ''' by a handler leaves the setter after the field has already changed.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml",  "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class AxleIdByKeyNumberRequest
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Left as Nothing, country goes out as a nil element, which differs from an empty string.
    ''' </summary>
    Private countryField As String
    
    Private langField As String
    
    ''' <summary>
    ''' A non-nullable Long: if the caller never assigns it, 0 is sent, and the receiver can't tell
    ''' that apart from an explicit 0.
    ''' </summary>
    Private manuIdField As Long
    
    ''' <summary>
    ''' Like manuId, a plain Integer that defaults to 0 when unset.
    ''' </summary>
    Private providerField As Integer
    
    ''' <summary>
    ''' Free-text pattern passed through as given; nothing here trims, validates or limits its
    ''' length.
    ''' </summary>
    Private searchPatternField As String
    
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
    
    Public Property manuId() As Long
        Get
            Return Me.manuIdField
        End Get
        Set
            Me.manuIdField = value
            ' Fires on every assignment; setting manuId from 5 to 5 still raises one "manuId"
            ' notification.
            Me.RaisePropertyChanged("manuId")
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
    ''' Each class declares its own event and raiser rather than sharing a base class, so
    ''' subscribing to a request tells you nothing about the response it produces.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Protected so other parts of this partial class or subclasses can raise notifications for
    ''' members they add.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml",  "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class AxleKeyNumbersResponse
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' A different record sequence type from the key-number lookup response, though status and
    ''' statusText have the same meaning and defaults.
    ''' </summary>
    Private dataField As AxleKeyNumbersRecordSeq
    
    Private statusField As Integer
    
    Private statusTextField As String
    
    ''' <summary>
    ''' Nothing here means the data element was nil or missing; the status fields still carry values
    ''' because they are value types.
    ''' </summary>
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property data() As AxleKeyNumbersRecordSeq
        Get
            Return Me.dataField
        End Get
        Set
            Me.dataField = value
            Me.RaisePropertyChanged("data")
        End Set
    End Property
    
    ''' <summary>
    ''' Defaults to 0 when the message did not set it.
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
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Raises PropertyChanged for the given property name.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net"),  _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml",  "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class AxleKeyNumbersRequest
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Nullable, so HasValue False means "not given" and is sent as nil, whereas 0 would be sent as
    ''' a real id.
    ''' </summary>
    Private axleIdField As System.Nullable(Of Long)
    
    Private countryField As String
    
    Private langField As String
    
    ''' <summary>
    ''' Unlike axleId, provider has no unset state; 0 is sent when it is never assigned.
    ''' </summary>
    Private providerField As Integer
    
    ''' <summary>
    ''' Three states: True, False or Nothing; Nothing is sent as nil.
    ''' </summary>
    Private searchExactField As System.Nullable(Of Boolean)
    
    Private searchPatternField As String
    
    ''' <summary>
    ''' For example, axleId = 42 gives HasValue True and Value 42, while axleId = Nothing gives
    ''' HasValue False and a nil element; reading Value in the second case throws
    ''' InvalidOperationException.
    ''' </summary>
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property axleId() As System.Nullable(Of Long)
        Get
            Return Me.axleIdField
        End Get
        Set
            Me.axleIdField = value
            ' Assigning Nothing still raises "axleId", so listeners must handle a value without
            ' HasValue.
            Me.RaisePropertyChanged("axleId")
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
    ''' Nullable(Of Boolean) needs IsNullable:=true for Nothing to reach the message as nil.
    ''' </summary>
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property searchExact() As System.Nullable(Of Boolean)
        Get
            Return Me.searchExactField
        End Get
        Set
            Me.searchExactField = value
            Me.RaisePropertyChanged("searchExact")
        End Set
    End Property
    
    ''' <summary>
    ''' Pairs with searchExact; this class applies no matching itself, it only carries both values.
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
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' Uses the same raising pattern as the other classes here; any name passed in is forwarded
    ''' unchanged.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml",  "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Partial Public Class AxleIdByTypeManCriteria2Record
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' The only member of a result row is a nullable id, so a row can exist with no id; check
    ''' HasValue before Value.
    ''' </summary>
    Private axleIdField As System.Nullable(Of Long)
    
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property axleId() As System.Nullable(Of Long)
        Get
            Return Me.axleIdField
        End Get
        Set
            Me.axleIdField = value
            ' Setting the id on an existing row raises "axleId" only on that row, not on the
            ' sequence or response that holds it.
            Me.RaisePropertyChanged("axleId")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml",  "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net")>  _
Partial Public Class AxleIdByTypeManCriteria2RecordSeq
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Result rows; may be Nothing or zero length, and single elements may be Nothing too.
    ''' </summary>
    Private arrayField() As AxleIdByTypeManCriteria2Record
    
    ''' <summary>
    ''' Stored on its own, not computed from array; nothing here keeps the two in step, so code that
    ''' needs the row count should inspect array itself.
    ''' </summary>
    Private emptyField As Boolean
    
    ''' <summary>
    ''' Returns the same array reference held in the field; replacing an element in place, such as
    ''' array(0) = r, raises no PropertyChanged, only assigning a whole new array does.
    ''' </summary>
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property array() As AxleIdByTypeManCriteria2Record()
        Get
            Return Me.arrayField
        End Get
        Set
            Me.arrayField = value
            Me.RaisePropertyChanged("array")
        End Set
    End Property
    
    ''' <summary>
    ''' Defaults to False when never set, even if array is Nothing.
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
        ' Raises PropertyChanged for either of this sequence's two properties.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml",  "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net")>  _
Partial Public Class AxleIdByTypeManCriteria2Response
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Wraps the Criteria2 record sequence; a caller reaches ids through data, then data.array,
    ''' then each row's axleId, checking for Nothing at each step.
    ''' </summary>
    Private dataField As AxleIdByTypeManCriteria2RecordSeq
    
    Private statusField As Integer
    
    Private statusTextField As String
    
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property data() As AxleIdByTypeManCriteria2RecordSeq
        Get
            Return Me.dataField
        End Get
        Set
            Me.dataField = value
            Me.RaisePropertyChanged("data")
        End Set
    End Property
    
    ''' <summary>
    ''' As in the other responses, 0 is both the default and a possible real code.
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
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' Raises PropertyChanged for this response's properties.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml",  "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net")>  _
Partial Public Class AxleIdByTypeManCriteria2Request
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Free-text axle description criterion; Nothing is sent as nil.
    ''' </summary>
    Private axleDescriptionField As String
    
    ''' <summary>
    ''' The style, type and brake-size ids are optional filters: each is Nullable(Of Long), so an
    ''' unset one is sent as nil rather than 0.
    ''' </summary>
    Private axleStyleIdField As System.Nullable(Of Long)
    
    Private axleTypeIdField As System.Nullable(Of Long)
    
    Private brakeSizeIdField As System.Nullable(Of Long)
    
    Private langField As String
    
    ''' <summary>
    ''' Required Long here, unlike the Criteria3 request where manuId is nullable; never set, this
    ''' class sends 0 while Criteria3 sends nil.
    ''' </summary>
    Private manuIdField As Long
    
    ''' <summary>
    ''' Optional model filter with the same nil-when-Nothing handling as the other nullable ids.
    ''' </summary>
    Private modelIdField As System.Nullable(Of Long)
    
    Private providerField As Integer
    
    ''' <summary>
    ''' Nullable(Of Integer) with no range check; any Integer or Nothing is accepted and passed on.
    ''' </summary>
    Private yearOfConstructionField As System.Nullable(Of Integer)
    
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
    Public Property axleStyleId() As System.Nullable(Of Long)
        Get
            Return Me.axleStyleIdField
        End Get
        Set
            Me.axleStyleIdField = value
            Me.RaisePropertyChanged("axleStyleId")
        End Set
    End Property
    
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property axleTypeId() As System.Nullable(Of Long)
        Get
            Return Me.axleTypeIdField
        End Get
        Set
            Me.axleTypeIdField = value
            Me.RaisePropertyChanged("axleTypeId")
        End Set
    End Property
    
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property brakeSizeId() As System.Nullable(Of Long)
        Get
            Return Me.brakeSizeIdField
        End Get
        Set
            Me.brakeSizeIdField = value
            Me.RaisePropertyChanged("brakeSizeId")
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
    
    ''' <summary>
    ''' No IsNullable attribute because the Long can't be Nothing; compare the nullable manuId on
    ''' the Criteria3 request.
    ''' </summary>
    Public Property manuId() As Long
        Get
            Return Me.manuIdField
        End Get
        Set
            Me.manuIdField = value
            Me.RaisePropertyChanged("manuId")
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
    ''' Nothing here is sent as nil, so leaving the year unset differs from sending 0.
    ''' </summary>
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property yearOfConstruction() As System.Nullable(Of Integer)
        Get
            Return Me.yearOfConstructionField
        End Get
        Set
            Me.yearOfConstructionField = value
            Me.RaisePropertyChanged("yearOfConstruction")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' Raises PropertyChanged for any of this request's nine properties.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml",  "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net")>  _
Partial Public Class AxleIdByTypeManCriteria3Record
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Same shape as the Criteria2 row; the two are separate types, so a Criteria2 row can't be
    ''' assigned where a Criteria3 row is expected.
    ''' </summary>
    Private axleIdField As System.Nullable(Of Long)
    
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property axleId() As System.Nullable(Of Long)
        Get
            Return Me.axleIdField
        End Get
        Set
            Me.axleIdField = value
            Me.RaisePropertyChanged("axleId")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' Raises PropertyChanged for the row's single property.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml",  "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net")>  _
Partial Public Class AxleIdByTypeManCriteria3RecordSeq
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Rows for the Criteria3 response; the same Nothing, empty-array and separate empty-flag cases
    ''' apply as for Criteria2.
    ''' </summary>
    Private arrayField() As AxleIdByTypeManCriteria3Record
    
    ''' <summary>
    ''' Independent of array, like the Criteria2 flag.
    ''' </summary>
    Private emptyField As Boolean
    
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property array() As AxleIdByTypeManCriteria3Record()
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
        ' Raises PropertyChanged for this sequence's properties.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml",  "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net")>  _
Partial Public Class AxleIdByTypeManCriteria3Response
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' Payload for the Criteria3 response; check it and its array for Nothing before iterating.
    ''' </summary>
    Private dataField As AxleIdByTypeManCriteria3RecordSeq
    
    Private statusField As Integer
    
    Private statusTextField As String
    
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property data() As AxleIdByTypeManCriteria3RecordSeq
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
        ' Raises PropertyChanged for this response's properties.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml",  "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net")>  _
Partial Public Class AxleIdByTypeManCriteria3Request
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged
    
    ''' <summary>
    ''' The criteria match the Criteria2 request, with manuId made nullable and searchExact added,
    ''' so this request can be sent with no manufacturer at all.
    ''' </summary>
    Private axleDescriptionField As String
    
    Private axleStyleIdField As System.Nullable(Of Long)
    
    Private axleTypeIdField As System.Nullable(Of Long)
    
    Private brakeSizeIdField As System.Nullable(Of Long)
    
    Private langField As String
    
    ''' <summary>
    ''' Nullable(Of Long): Nothing is sent as nil, so the manufacturer can be left out here, unlike
    ''' in the Criteria2 request.
    ''' </summary>
    Private manuIdField As System.Nullable(Of Long)
    
    Private modelIdField As System.Nullable(Of Long)
    
    ''' <summary>
    ''' The only criterion here that is neither a string nor nullable; it is sent as 0 when unset.
    ''' </summary>
    Private providerField As Integer
    
    ''' <summary>
    ''' Tri-state flag; Nothing is sent as nil.
    ''' </summary>
    Private searchExactField As System.Nullable(Of Boolean)
    
    Private yearOfConstructionField As System.Nullable(Of Integer)
    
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
    Public Property axleStyleId() As System.Nullable(Of Long)
        Get
            Return Me.axleStyleIdField
        End Get
        Set
            Me.axleStyleIdField = value
            Me.RaisePropertyChanged("axleStyleId")
        End Set
    End Property
    
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property axleTypeId() As System.Nullable(Of Long)
        Get
            Return Me.axleTypeIdField
        End Get
        Set
            Me.axleTypeIdField = value
            Me.RaisePropertyChanged("axleTypeId")
        End Set
    End Property
    
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property brakeSizeId() As System.Nullable(Of Long)
        Get
            Return Me.brakeSizeIdField
        End Get
        Set
            Me.brakeSizeIdField = value
            Me.RaisePropertyChanged("brakeSizeId")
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
    
    ''' <summary>
    ''' IsNullable:=true is present here because the type is Nullable(Of Long); the Criteria2
    ''' manuId, a plain Long, has no such attribute.
    ''' </summary>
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
    Public Property modelId() As System.Nullable(Of Long)
        Get
            Return Me.modelIdField
        End Get
        Set
            Me.modelIdField = value
            Me.RaisePropertyChanged("modelId")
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
    ''' Assigning True, False or Nothing each raises "searchExact", even when the value is
    ''' unchanged.
    ''' </summary>
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property searchExact() As System.Nullable(Of Boolean)
        Get
            Return Me.searchExactField
        End Get
        Set
            Me.searchExactField = value
            Me.RaisePropertyChanged("searchExact")
        End Set
    End Property
    
    ''' <summary>
    ''' No range or format check; Nothing and any Integer are accepted.
    ''' </summary>
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property yearOfConstruction() As System.Nullable(Of Integer)
        Get
            Return Me.yearOfConstructionField
        End Get
        Set
            Me.yearOfConstructionField = value
            Me.RaisePropertyChanged("yearOfConstruction")
        End Set
    End Property
    
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' Raises PropertyChanged for any of this request's ten properties; the event object is
        ' created on each call and carries only the name.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

End Namespace
