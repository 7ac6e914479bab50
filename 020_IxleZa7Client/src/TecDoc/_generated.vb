' Defines the data shapes for three SOAP-encoded service calls: filtering articles by criteria
' values, reading criteria attributes for articles, and reading required attributes. A caller
' fills a Request object, which the XML serializer writes out. The reply is read back into a
' Response whose data property holds a RecordSeq, whose array holds the individual Record objects.
' Every class implements INotifyPropertyChanged the same way: each setter stores the value in its
' private field and then raises PropertyChanged with the property's name. Instances share no
' state, and no class needs its members set in a particular order.
Imports System.ComponentModel
Imports System.Xml.Serialization

Namespace TecDoc

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class CriteriaFilterArticlesByValuesRecord
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Nullable so that an element the reply sends as nil, or leaves out, comes back as Nothing
        ''' rather than 0; check HasValue before reading Value, because Value on an empty Nullable
        ''' throws InvalidOperationException.
        ''' </summary>
        Private articleIdField As System.Nullable(Of Long)

        ''' <summary>
        ''' Nullable for the same reason as articleIdField, so a record can carry one id while the
        ''' other is Nothing.
        ''' </summary>
        Private articleLinkIdField As System.Nullable(Of Long)

        ''' <summary>
        ''' IsNullable:=true makes the SOAP serializer write an explicit nil element when this
        ''' property is Nothing, so the element is still present in the message.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleId() As System.Nullable(Of Long)
            Get
                Return Me.articleIdField
            End Get
            Set
                ' The field is stored before the event is raised, so a handler that reads
                ' articleId inside its callback already sees the new value.
                Me.articleIdField = value
                ' There is no equality check, so assigning the value the field already holds still
                ' raises the event.
                Me.RaisePropertyChanged("articleId")
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleLinkId() As System.Nullable(Of Long)
            Get
                Return Me.articleLinkIdField
            End Get
            Set
                Me.articleLinkIdField = value
                Me.RaisePropertyChanged("articleLinkId")
            End Set
        End Property

        ''' <summary>
        ''' The Implements clause ties this event to the interface, so binding code that only knows
        ''' INotifyPropertyChanged can subscribe to it.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Protected, so only this class or a type derived from it can raise notifications; outside
        ''' callers trigger them by assigning a property.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent does nothing when no handler is attached, so no null check is needed. The
            ' name passed must match the property name exactly, because listeners compare the
            ' string with property names; renaming a property without updating its string leaves
            ' listeners refreshing the wrong member.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class CriteriaFilterArticlesByValuesRecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Holds the records of one reply and may be Nothing when the reply carries none, so check
        ''' it before reading Length or indexing.
        ''' </summary>
        Private arrayField() As CriteriaFilterArticlesByValuesRecord

        ''' <summary>
        ''' A Boolean defaults to False, and it is stored separately from arrayField: neither setter
        ''' updates the other. A sequence can therefore hold an array of 3 records while empty is
        ''' True, if both are assigned that way.
        ''' </summary>
        Private emptyField As Boolean

        ''' <summary>
        ''' The getter returns the stored array reference itself. Changing an element in place
        ''' raises no event; only assigning a whole new array does.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As CriteriaFilterArticlesByValuesRecord()
            Get
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
                Me.RaisePropertyChanged("array")
            End Set
        End Property

        ''' <summary>
        ''' No SoapElement attribute is needed here because a Boolean cannot be Nothing, so a value
        ''' is always written, False if it was never set.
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
            ' Same pattern as the record class: the event fires after the field is set, once per
            ' assignment.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class CriteriaFilterArticlesByValuesResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Entry point to the payload: reading the records means going Response.data, then
        ''' data.array, then each element, and any of the first two can be Nothing.
        ''' </summary>
        Private dataField As CriteriaFilterArticlesByValuesRecordSeq

        ''' <summary>
        ''' Integer with no nullable marker, so a reply that omits it leaves 0 here; the meaning of
        ''' individual codes is not defined in these classes.
        ''' </summary>
        Private statusField As Integer

        ''' <summary>
        ''' Text sent alongside status; it is kept as received and may be Nothing.
        ''' </summary>
        Private statusTextField As String

        ''' <summary>
        ''' Nil-able, so a reply without a payload yields Nothing here rather than an empty sequence
        ''' object.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property data() As CriteriaFilterArticlesByValuesRecordSeq
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
                Me.RaisePropertyChanged("data")
            End Set
        End Property

        ''' <summary>
        ''' Unlike data and statusText, this property is always present after deserialization
        ''' because a value type cannot be nil.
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

        ''' <summary>
        ''' IsNullable lets a missing text round-trip as Nothing instead of an empty string.
        ''' </summary>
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
            ' Each response class raises its own event, so listeners attached to the response are
            ' not told about changes inside data or its array.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class CriteriaFilterArticlesByValuesRequest
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' The request carries article ids as a LongList; the sibling requests further down carry
        ''' theirs as a StringList or as one String.
        ''' </summary>
        Private articleIdsField As LongList

        ''' <summary>
        ''' Link ids travel beside the article ids as a second, independent list; nothing here
        ''' checks that the two lists line up.
        ''' </summary>
        Private articleLinkIdsField As LongList

        ''' <summary>
        ''' This is the only request here with a list of attribute values; it is sent alongside the
        ''' id lists and the single criteriaId.
        ''' </summary>
        Private attributeValuesField As StringList

        ''' <summary>
        ''' Passed through unchanged; no format or length checks happen in this class.
        ''' </summary>
        Private countryField As String

        ''' <summary>
        ''' A plain Long, not Nullable: if the caller never sets it, 0 is serialized, so set it
        ''' before sending.
        ''' </summary>
        Private criteriaIdField As Long

        ''' <summary>
        ''' Like country, the language string is stored and sent exactly as assigned.
        ''' </summary>
        Private langField As String

        ''' <summary>
        ''' Appears only in this request among the request classes here, so code that converts
        ''' between request types cannot copy it across.
        ''' </summary>
        Private linkingTargetTypeField As String

        ''' <summary>
        ''' Integer that defaults to 0 when not assigned, and is always written because it has no
        ''' nullable marker.
        ''' </summary>
        Private providerField As Integer

        ''' <summary>
        ''' Assigning Nothing here is allowed and produces a nil element because of
        ''' IsNullable:=true.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleIds() As LongList
            Get
                Return Me.articleIdsField
            End Get
            Set
                Me.articleIdsField = value
                Me.RaisePropertyChanged("articleIds")
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleLinkIds() As LongList
            Get
                Return Me.articleLinkIdsField
            End Get
            Set
                Me.articleLinkIdsField = value
                Me.RaisePropertyChanged("articleLinkIds")
            End Set
        End Property

        ''' <summary>
        ''' Replacing the list raises an event, but adding items to the list it already holds does
        ''' not, since only this setter raises notifications.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property attributeValues() As StringList
            Get
                Return Me.attributeValuesField
            End Get
            Set
                Me.attributeValuesField = value
                Me.RaisePropertyChanged("attributeValues")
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

        ''' <summary>
        ''' Carries no SoapElement attribute, because a Long always has a value to write.
        ''' </summary>
        Public Property criteriaId() As Long
            Get
                Return Me.criteriaIdField
            End Get
            Set
                Me.criteriaIdField = value
                Me.RaisePropertyChanged("criteriaId")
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
        ''' Nil-able, so leaving it Nothing sends a nil element rather than an empty string.
        ''' </summary>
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

        ''' <summary>
        ''' Like criteriaId, always serialized; unset means 0.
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
            ' Fires after every setter in this request, so filling all eight properties raises
            ' eight events.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class CriteriaAttributesByCriteriaArticlesSingleRequest
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Carries the article ids as one String instead of a list; this class neither splits nor
        ''' validates that string.
        ''' </summary>
        Private articleIdsField As String

        ''' <summary>
        ''' Same single-string form as articleIdsField, kept as a separate value with no link to it.
        ''' </summary>
        Private articleLinkIdsField As String

        Private countryField As String

        ''' <summary>
        ''' Non-nullable, so an unset criteria id goes out as 0.
        ''' </summary>
        Private criteriaIdField As Long

        Private langField As String

        Private providerField As Integer

        ''' <summary>
        ''' A nil element is written when this is Nothing, which is distinct from sending an empty
        ''' string.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleIds() As String
            Get
                Return Me.articleIdsField
            End Get
            Set
                Me.articleIdsField = value
                Me.RaisePropertyChanged("articleIds")
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleLinkIds() As String
            Get
                Return Me.articleLinkIdsField
            End Get
            Set
                Me.articleLinkIdsField = value
                Me.RaisePropertyChanged("articleLinkIds")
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

        ''' <summary>
        ''' Setting criteriaId to the same number twice raises two events, as the setter does not
        ''' compare values.
        ''' </summary>
        Public Property criteriaId() As Long
            Get
                Return Me.criteriaIdField
            End Get
            Set
                Me.criteriaIdField = value
                Me.RaisePropertyChanged("criteriaId")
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
        ''' Default 0, and always present in the message.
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
            ' Same raising pattern as every other class in the namespace.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class CriteriaAttributesByCriteriaArticlesStringListRequest
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Same six members as the single-string and LongList requests, with the id sets held as
        ''' StringList values instead.
        ''' </summary>
        Private articleIdsField As StringList

        ''' <summary>
        ''' Independent of articleIdsField; either list may be Nothing on its own.
        ''' </summary>
        Private articleLinkIdsField As StringList

        Private countryField As String

        ''' <summary>
        ''' Non-nullable as in the other requests, so 0 is sent when unset.
        ''' </summary>
        Private criteriaIdField As Long

        Private langField As String

        Private providerField As Integer

        ''' <summary>
        ''' The getter hands back the stored list object, so changing its contents bypasses this
        ''' setter and raises no event.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleIds() As StringList
            Get
                Return Me.articleIdsField
            End Get
            Set
                Me.articleIdsField = value
                Me.RaisePropertyChanged("articleIds")
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleLinkIds() As StringList
            Get
                Return Me.articleLinkIdsField
            End Get
            Set
                Me.articleLinkIdsField = value
                Me.RaisePropertyChanged("articleLinkIds")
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

        ''' <summary>
        ''' No nullable marker here, unlike criteriaId on the record class, where it is Nullable.
        ''' </summary>
        Public Property criteriaId() As Long
            Get
                Return Me.criteriaIdField
            End Get
            Set
                Me.criteriaIdField = value
                Me.RaisePropertyChanged("criteriaId")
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

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Raised once per property assignment, never for changes inside the StringList
            ' objects.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class CriteriaAttributesByCriteriaArticlesRecord
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Stored as received; a nil element in the reply gives Nothing here.
        ''' </summary>
        Private attributeValueField As String

        ''' <summary>
        ''' Nullable here even though every request sends criteriaId as a plain Long, so a record
        ''' can come back without one; test HasValue before comparing it with a request's id.
        ''' </summary>
        Private criteriaIdField As System.Nullable(Of Long)

        ''' <summary>
        ''' IsNullable:=true keeps a nil attribute value as Nothing when the record is read or
        ''' written.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property attributeValue() As String
            Get
                Return Me.attributeValueField
            End Get
            Set
                Me.attributeValueField = value
                Me.RaisePropertyChanged("attributeValue")
            End Set
        End Property

        ''' <summary>
        ''' Comparing this with a Long when it is Nothing gives Nothing in VB, which an If treats as
        ''' False, so records without an id drop out of equality matches without an error.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property criteriaId() As System.Nullable(Of Long)
            Get
                Return Me.criteriaIdField
            End Get
            Set
                Me.criteriaIdField = value
                Me.RaisePropertyChanged("criteriaId")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Notifies listeners on this record only; the enclosing sequence and response raise
            ' nothing when a record changes.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class CriteriaAttributesByCriteriaArticlesRecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Array of records from the reply; it can be Nothing even when empty is False, because the
        ''' two fields are set independently.
        ''' </summary>
        Private arrayField() As CriteriaAttributesByCriteriaArticlesRecord

        ''' <summary>
        ''' False by default, so a sequence built by hand without setting it reports not empty
        ''' regardless of arrayField.
        ''' </summary>
        Private emptyField As Boolean

        ''' <summary>
        ''' Nil-able, so a reply with no records may deserialize to Nothing instead of a zero-length
        ''' array.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As CriteriaAttributesByCriteriaArticlesRecord()
            Get
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
                Me.RaisePropertyChanged("array")
            End Set
        End Property

        ''' <summary>
        ''' Always written, since a Boolean has no nil form.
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

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class CriteriaAttributesByCriteriaArticlesResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Path to the records: data, then data.array, checking each step for Nothing.
        ''' </summary>
        Private dataField As CriteriaAttributesByCriteriaArticlesRecordSeq

        ''' <summary>
        ''' Defaults to 0 when absent from the reply, because the property has no nullable marker.
        ''' </summary>
        Private statusField As Integer

        ''' <summary>
        ''' May be Nothing; the text is not interpreted by this class.
        ''' </summary>
        Private statusTextField As String

        ''' <summary>
        ''' IsNullable lets a reply without a payload come back as Nothing instead of raising an
        ''' error during reading.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property data() As CriteriaAttributesByCriteriaArticlesRecordSeq
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
                Me.RaisePropertyChanged("data")
            End Set
        End Property

        ''' <summary>
        ''' A value type, so it is always present after deserialization.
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
            ' Same pattern as the other response types, and equally silent about changes inside
            ' data.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class CriteriaAttributesByCriteriaArticlesRequest
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Holds the same six members as the single-string and StringList requests, with the id
        ''' sets as LongList values.
        ''' </summary>
        Private articleIdsField As LongList

        ''' <summary>
        ''' Independent of the article id list; each may be Nothing.
        ''' </summary>
        Private articleLinkIdsField As LongList

        Private countryField As String

        ''' <summary>
        ''' Non-nullable, so if never assigned it is sent as 0.
        ''' </summary>
        Private criteriaIdField As Long

        Private langField As String

        Private providerField As Integer

        ''' <summary>
        ''' A nil element goes out when this is Nothing, because of IsNullable:=true.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleIds() As LongList
            Get
                Return Me.articleIdsField
            End Get
            Set
                Me.articleIdsField = value
                Me.RaisePropertyChanged("articleIds")
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleLinkIds() As LongList
            Get
                Return Me.articleLinkIdsField
            End Get
            Set
                Me.articleLinkIdsField = value
                Me.RaisePropertyChanged("articleLinkIds")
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

        ''' <summary>
        ''' No SoapElement attribute is needed because a Long always has a value.
        ''' </summary>
        Public Property criteriaId() As Long
            Get
                Return Me.criteriaIdField
            End Get
            Set
                Me.criteriaIdField = value
                Me.RaisePropertyChanged("criteriaId")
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
        ''' Defaults to 0, and is always written.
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
            ' Raises one event per assignment, just like the other request classes.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class RequiredAttributesRecord
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Nullable so a record whose criteria id is nil keeps Nothing instead of 0.
        ''' </summary>
        Private criteriaIdField As System.Nullable(Of Long)

        ''' <summary>
        ''' Three states: True, False or Nothing. An If on this value treats Nothing as False, so
        ''' when the flag is missing it reads as not required; use HasValue to tell the two apart.
        ''' </summary>
        Private dutyFlagField As System.Nullable(Of Boolean)

        ''' <summary>
        ''' A nil element in the reply maps to Nothing here through IsNullable:=true.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property criteriaId() As System.Nullable(Of Long)
            Get
                Return Me.criteriaIdField
            End Get
            Set
                Me.criteriaIdField = value
                Me.RaisePropertyChanged("criteriaId")
            End Set
        End Property

        ''' <summary>
        ''' Reading dutyFlag.Value when HasValue is False throws InvalidOperationException, so
        ''' GetValueOrDefault is the non-throwing way to read it.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property dutyFlag() As System.Nullable(Of Boolean)
            Get
                Return Me.dutyFlagField
            End Get
            Set
                Me.dutyFlagField = value
                Me.RaisePropertyChanged("dutyFlag")
            End Set
        End Property

        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Listeners see the change after the field is already updated.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class RequiredAttributesRecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' May be Nothing when the reply lists no required attributes.
        ''' </summary>
        Private arrayField() As RequiredAttributesRecord

        ''' <summary>
        ''' Not derived from arrayField; the two can disagree if assigned separately.
        ''' </summary>
        Private emptyField As Boolean

        ''' <summary>
        ''' Returns the stored array reference, so element edits raise no event.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As RequiredAttributesRecord()
            Get
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
                Me.RaisePropertyChanged("array")
            End Set
        End Property

        ''' <summary>
        ''' Always serialized, because a Boolean cannot be nil.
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

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class RequiredAttributesResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        ''' <summary>
        ''' Reach the records through data and then data.array, checking each for Nothing.
        ''' </summary>
        Private dataField As RequiredAttributesRecordSeq

        ''' <summary>
        ''' Defaults to 0 when the reply omits it.
        ''' </summary>
        Private statusField As Integer

        ''' <summary>
        ''' May be Nothing; it is kept as received.
        ''' </summary>
        Private statusTextField As String

        ''' <summary>
        ''' Nil-able, so a reply without a payload yields Nothing here.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property data() As RequiredAttributesRecordSeq
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
                Me.RaisePropertyChanged("data")
            End Set
        End Property

        ''' <summary>
        ''' A value type, so it always has a value after the reply is read.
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
            ' As elsewhere, the event is raised after the field changes, once per assignment, with
            ' no equality check.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class

End Namespace
