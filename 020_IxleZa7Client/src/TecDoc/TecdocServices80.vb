' Declares the SOAP-encoded message types used to exchange requests and results with a TecDoc
' catalogue service, so that XmlSerializer can turn them into and out of SOAP XML. Request classes
' carry query inputs such as provider, language, country, brand number or key table id. Results
' arrive as a response object holding a numeric status, a status text and a data sequence, and
' that sequence wraps an array of flat record objects plus an "empty" flag. Every class follows
' the same property pattern: a private backing field, a getter that returns it, and a setter that
' stores the value and then raises PropertyChanged with the property's name.
Namespace TecDoc

    ''' <summary>
    ''' Request message that asks for manufacturer information by brand number. The SoapType
    ''' namespace decides the XML type namespace the serializer writes, so changing it changes what
    ''' the service receives. DebuggerStepThrough makes the debugger step over these accessors.
    ''' DesignerCategory("code") keeps the designer from trying to open the class visually.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class ManufacturerInfosByIdRequest
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Plain Long, not Nullable, so an unset value is still sent as 0 rather than left out or
        ''' sent as nil; a caller that forgets to assign brandNo therefore asks for brand 0.
        ''' </summary>
        Private brandNoField As Long

        ''' <summary>
        ''' Holds the country value; it can be Nothing, and the IsNullable setting on its property
        ''' decides how Nothing goes on the wire.
        ''' </summary>
        Private countryField As String

        Private langField As String

        Private providerField As Integer

        ''' <summary>
        ''' Property names are used unchanged as SOAP element names, because no SoapElement
        ''' ElementName is given, so renaming or recasing a property changes the XML and breaks the
        ''' exchange.
        ''' </summary>
        Public Property brandNo() As Long
            Get
                Return Me.brandNoField
            End Get
            Set
                ' The field is assigned before the event fires, so a PropertyChanged handler that
                ' reads brandNo already sees the new value; swapping these two lines would hand
                ' handlers the old value.
                Me.brandNoField = value
                ' No equality check comes first, so assigning the same value twice, for example 42
                ' and then 42 again, raises two PropertyChanged events.
                Me.RaisePropertyChanged("brandNo")
            End Set
        End Property

        ''' <summary>
        ''' IsNullable:=true makes the serializer write a Nothing country as an element marked
        ''' xsi:nil instead of dropping it, which lets the receiver tell "no value" apart from a
        ''' missing element.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property country() As String
            Get
                Return Me.countryField
            End Get
            Set
                Me.countryField = value
                Me.RaisePropertyChanged("country")
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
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
        ''' Non-nullable Integer like brandNo, so it is always serialized and defaults to 0 when
        ''' never set.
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

        ''' <summary>
        ''' INotifyPropertyChanged lets data-binding code or other listeners follow edits to this
        ''' object; the event carries only the property name, not the old or new value.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Shared by all setters in the class; the string passed in must match the property name
        ''' exactly, or listeners keyed on that name will miss the change. VB's RaiseEvent does
        ''' nothing when no handler is attached, so setting properties with no listeners is
        ''' harmless.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' A single brand entry returned inside BrandsForAssortmentRecordSeq; both of its values may
    ''' come back as nil.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://options.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class BrandsForAssortmentRecord
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private brandNameField As String

        ''' <summary>
        ''' Unlike the request's Long brandNo, this is Nullable(Of Long), so a nil element from the
        ''' service becomes Nothing instead of 0; callers must check HasValue before using .Value.
        ''' </summary>
        Private brandNoField As System.Nullable(Of Long)

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property brandName() As String
            Get
                Return Me.brandNameField
            End Get
            Set
                Me.brandNameField = value
                Me.RaisePropertyChanged("brandName")
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property brandNo() As System.Nullable(Of Long)
            Get
                Return Me.brandNoField
            End Get
            Set
                Me.brandNoField = value
                Me.RaisePropertyChanged("brandNo")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Wraps a list of BrandsForAssortmentRecord for the response. It holds the array together with
    ''' a separate empty flag, a shape repeated by the other Seq classes here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://options.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class BrandsForAssortmentRecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' May be Nothing when the service sends a nil array, so code that walks it should test for
        ''' Nothing before reading Length.
        ''' </summary>
        Private arrayField() As BrandsForAssortmentRecord

        ''' <summary>
        ''' Stored on its own and never worked out from arrayField: setting array does not update
        ''' empty, and setting empty does not clear array, so the two can disagree unless whoever
        ''' fills the object keeps them in step.
        ''' </summary>
        Private emptyField As Boolean

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property array() As BrandsForAssortmentRecord()
            Get
                Return Me.arrayField
            End Get
            Set
                ' Stores the caller's array reference as given, so later changes to the elements
                ' of that same array show through this property without raising PropertyChanged;
                ' only replacing the whole array raises the event.
                Me.arrayField = value
                Me.RaisePropertyChanged("array")
            End Set
        End Property

        ''' <summary>
        ''' Plain Boolean, so it is always serialized and reads False when never set, even if array
        ''' is Nothing.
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
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Result envelope for the brands-for-assortment call: data carries the records, while status
    ''' and statusText describe the outcome. Nothing here checks status before data is read, so
    ''' callers decide how to treat a non-zero or unexpected status.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://options.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class BrandsForAssortmentResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Can be Nothing on a nil response, so reaching records needs two checks: data itself,
        ''' then data.array.
        ''' </summary>
        Private dataField As BrandsForAssortmentRecordSeq

        ''' <summary>
        ''' Non-nullable Integer: when the element is absent on deserialization it stays at its
        ''' default of 0. The meaning of particular codes is not defined in this class.
        ''' </summary>
        Private statusField As Integer

        Private statusTextField As String

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property data() As BrandsForAssortmentRecordSeq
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

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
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
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Request for the brands-for-assortment call, carrying only provider, so unlike
    ''' ManufacturerInfosByIdRequest it sends no language or country.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://options.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class BrandsForAssortmentRequest
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private providerField As Integer

        ''' <summary>
        ''' provider defaults to 0 when never assigned and is still written into the request.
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
    ''' One criterion definition returned inside Criteria2RecordSeq. Every value is nullable, so any
    ''' of them can come back as Nothing and must be checked before use.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class Criteria2Record
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Nullable(Of Long) id; Nothing means the service sent nil, which differs from an id of 0.
        ''' </summary>
        Private criteriaIdField As System.Nullable(Of Long)

        Private criteriaNameField As String

        Private criteriaShortNameField As String

        ''' <summary>
        ''' Carried as free text; this class neither checks nor limits the values it may hold.
        ''' </summary>
        Private criteriaTypeField As String

        Private criteriaUnitField As String

        ''' <summary>
        ''' Tri-state: True, False or Nothing. Code written as If rec.isInterval Then ... treats
        ''' Nothing like False, so test HasValue first when "unknown" must be handled apart.
        ''' </summary>
        Private isIntervalField As System.Nullable(Of Boolean)

        ''' <summary>
        ''' Nullable id kept beside criteriaId; this class does not resolve it to another record or
        ''' check that it points anywhere.
        ''' </summary>
        Private successorIdField As System.Nullable(Of Long)

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property criteriaId() As System.Nullable(Of Long)
            Get
                Return Me.criteriaIdField
            End Get
            Set
                Me.criteriaIdField = value
                Me.RaisePropertyChanged("criteriaId")
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property criteriaName() As String
            Get
                Return Me.criteriaNameField
            End Get
            Set
                Me.criteriaNameField = value
                Me.RaisePropertyChanged("criteriaName")
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property criteriaShortName() As String
            Get
                Return Me.criteriaShortNameField
            End Get
            Set
                Me.criteriaShortNameField = value
                Me.RaisePropertyChanged("criteriaShortName")
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property criteriaType() As String
            Get
                Return Me.criteriaTypeField
            End Get
            Set
                Me.criteriaTypeField = value
                Me.RaisePropertyChanged("criteriaType")
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property criteriaUnit() As String
            Get
                Return Me.criteriaUnitField
            End Get
            Set
                Me.criteriaUnitField = value
                Me.RaisePropertyChanged("criteriaUnit")
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property isInterval() As System.Nullable(Of Boolean)
            Get
                Return Me.isIntervalField
            End Get
            Set
                Me.isIntervalField = value
                Me.RaisePropertyChanged("isInterval")
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property successorId() As System.Nullable(Of Long)
            Get
                Return Me.successorIdField
            End Get
            Set
                Me.successorIdField = value
                Me.RaisePropertyChanged("successorId")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Sequence wrapper for Criteria2Record, with the same array-plus-independent-empty-flag
    ''' pattern as BrandsForAssortmentRecordSeq.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class Criteria2RecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Nothing when the service sends nil; the empty flag below does not guard against that.
        ''' </summary>
        Private arrayField() As Criteria2Record

        Private emptyField As Boolean

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property array() As Criteria2Record()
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

    ''' <summary>
    ''' Result envelope for the criteria call: status and statusText report the outcome and data
    ''' holds the Criteria2Record sequence, which may itself be Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class Criteria2Response
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private dataField As Criteria2RecordSeq

        Private statusField As Integer

        Private statusTextField As String

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property data() As Criteria2RecordSeq
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
                Me.RaisePropertyChanged("data")
            End Set
        End Property

        ''' <summary>
        ''' Set from the response during deserialization; it stays 0 if the element is not present.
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

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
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
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Request for the criteria list, sending only lang and provider. A Nothing lang is written as
    ''' a nil element because of IsNullable.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class CriteriaRequest
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private langField As String

        Private providerField As Integer

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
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
        ''' Non-nullable, so 0 is sent when the caller never sets it.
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
    ''' One key/value pair for trader mode, returned inside KeyValuesForTraderModeRecordSeq; keyId
    ''' and keyValue are both strings and may be Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://controlpanel.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class KeyValuesForTraderModeRecord
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private keyIdField As String

        ''' <summary>
        ''' Nullable here, while the request's keyTableId is a plain Integer, so the same name can
        ''' be Nothing in a result but never in a request.
        ''' </summary>
        Private keyTableIdField As System.Nullable(Of Integer)

        Private keyValueField As String

        ''' <summary>
        ''' Stored as String even when it holds a numeric-looking id; this class does no parsing or
        ''' checking.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property keyId() As String
            Get
                Return Me.keyIdField
            End Get
            Set
                Me.keyIdField = value
                Me.RaisePropertyChanged("keyId")
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property keyTableId() As System.Nullable(Of Integer)
            Get
                Return Me.keyTableIdField
            End Get
            Set
                Me.keyTableIdField = value
                Me.RaisePropertyChanged("keyTableId")
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property keyValue() As String
            Get
                Return Me.keyValueField
            End Get
            Set
                Me.keyValueField = value
                Me.RaisePropertyChanged("keyValue")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Sequence wrapper for KeyValuesForTraderModeRecord; as in the other Seq classes, array and
    ''' empty are set separately and are not kept consistent by this class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://controlpanel.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class KeyValuesForTraderModeRecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Can be Nothing or a zero-length array; both need handling by readers.
        ''' </summary>
        Private arrayField() As KeyValuesForTraderModeRecord

        Private emptyField As Boolean

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property array() As KeyValuesForTraderModeRecord()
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

    ''' <summary>
    ''' Result envelope for the trader-mode key values call: status and statusText plus a
    ''' KeyValuesForTraderModeRecordSeq that may be Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://controlpanel.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class KeyValuesForTraderModeResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Nothing on a nil response, so check it before reaching data.array.
        ''' </summary>
        Private dataField As KeyValuesForTraderModeRecordSeq

        Private statusField As Integer

        Private statusTextField As String

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property data() As KeyValuesForTraderModeRecordSeq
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

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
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
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' Request for key values of one key table, filtered by provider and optionally by language.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://controlpanel.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class KeyValuesForTraderModeRequest
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Non-nullable Integer, so a request that never sets it asks for key table 0 instead of
        ''' leaving the value out.
        ''' </summary>
        Private keyTableIdField As Integer

        Private langField As String

        Private providerField As Integer

        Public Property keyTableId() As Integer
            Get
                Return Me.keyTableIdField
            End Get
            Set
                Me.keyTableIdField = value
                Me.RaisePropertyChanged("keyTableId")
            End Set
        End Property

        ''' <summary>
        ''' Nothing is sent as a nil element instead of being dropped, because of IsNullable:=true.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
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

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    ''' <summary>
    ''' A single country entry pairing a display name with a code; both strings are nullable and are
    ''' carried without validation.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://options.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class CountryGroupsRecord
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        Private countryNameField As String

        ''' <summary>
        ''' Kept as String, so any leading zeros or letters in the code stay as the service sent
        ''' them.
        ''' </summary>
        Private tecdocCodeField As String

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property countryName() As String
            Get
                Return Me.countryNameField
            End Get
            Set
                Me.countryNameField = value
                Me.RaisePropertyChanged("countryName")
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)> _
        Public Property tecdocCode() As String
            Get
                Return Me.tecdocCodeField
            End Get
            Set
                Me.tecdocCodeField = value
                Me.RaisePropertyChanged("tecdocCode")
            End Set
        End Property

        ''' <summary>
        ''' As in the other classes, listeners get only the property name, so they must read the
        ''' property again to learn the new value.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Raised once for each setter call, including the assignments XmlSerializer makes while
        ''' reading a response, so handlers attached before deserialization will see one event for
        ''' each element it sets.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

End Namespace
