' Holds the data classes that carry article filter requests and a numeric filter response over a
' SOAP-encoded XML interface. The XmlSerializer reads the SoapType namespaces and SoapElement
' attributes to shape the wire format. The five request shapes differ in how they pass article ids
' and attribute values: as plain strings, as StringList instances or as LongList instances, or,
' for the interval request, as two criteria ids with two bounding values. The response holds a
' status code, a status text and a sequence wrapper whose array pairs an optional article id with
' an optional article link id. Every class keeps each value in a private backing field and raises
' PropertyChanged from its setter through its own RaisePropertyChanged; no class validates, copies
' or cross-checks what it is given.
Option Strict On
Option Explicit On

Imports System

Namespace TecDoc
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class CriteriaFilterArticlesByValuesIntervalRequest
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds the LongList reference exactly as assigned. Later edits to that list's array are
        ''' shared with whoever built it, and this request's PropertyChanged does not announce them.
        ''' </summary>
        Private articleIdsField As LongList
        
        ''' <summary>
        ''' Follows the same sharing rule as articleIdsField. Nothing here requires either id list
        ''' to be set or checks the two lists against each other.
        ''' </summary>
        Private articleLinkIdsField As LongList
        
        Private countryField As String
        
        ''' <summary>
        ''' Nullable so that an unset criterion goes out as an explicit null element, through
        ''' IsNullable on the property, instead of as 0. The plain Long criteriaId in the other
        ''' request classes sends 0 when left unassigned.
        ''' </summary>
        Private criteriaIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Second criterion id of the interval request, handled exactly like criteriaIdField.
        ''' Nothing requires it to be set together with the first, or to differ from it.
        ''' </summary>
        Private criteriaId2Field As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Plain Boolean whose property has no IsNullable attribute, so it is always serialized and
        ''' goes out as False when never assigned.
        ''' </summary>
        Private flagDateField As Boolean
        
        Private langField As String
        
        Private linkingTargetTypeField As String
        
        ''' <summary>
        ''' Integer value type that is always serialized; a provider that is never assigned is sent
        ''' as 0.
        ''' </summary>
        Private providerField As Integer
        
        ''' <summary>
        ''' The interval bounds are strings, not numbers, so no parsing, ordering or range check
        ''' happens on this side. For example, value1 "10" with value2 "5" is stored and sent
        ''' unchanged.
        ''' </summary>
        Private value1Field As String
        
        ''' <summary>
        ''' Second bound of the interval; because of IsNullable on the value2 property, Nothing is
        ''' written as a null element rather than dropped.
        ''' </summary>
        Private value2Field As String
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleIds() As LongList
            Get
                Return Me.articleIdsField
            End Get
            Set
                ' The field is written before the event fires, so a handler that reads articleIds
                ' back inside PropertyChanged sees the new list, not the old one.
                Me.articleIdsField = value
                ' The property name is passed as a string literal. If the property is renamed
                ' without updating this string, listeners receive a name that matches no property.
                Me.RaisePropertyChanged("articleIds")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property criteriaId() As System.Nullable(Of Long)
            Get
                ' Returns the Nullable as stored. Callers must test HasValue before reading Value,
                ' because Value on an unset criterion throws InvalidOperationException.
                Return Me.criteriaIdField
            End Get
            Set
                ' Assigning Nothing stores an empty Nullable with HasValue False and still raises
                ' PropertyChanged, so clearing a criterion is announced like any other change.
                Me.criteriaIdField = value
                Me.RaisePropertyChanged("criteriaId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property criteriaId2() As System.Nullable(Of Long)
            Get
                Return Me.criteriaId2Field
            End Get
            Set
                Me.criteriaId2Field = value
                Me.RaisePropertyChanged("criteriaId2")
            End Set
        End Property
        
        '''<remarks/>
        Public Property flagDate() As Boolean
            Get
                Return Me.flagDateField
            End Get
            Set
                ' The new value is never compared with the old one. Setting flagDate to True twice
                ' raises PropertyChanged twice, and every setter in these classes behaves the same
                ' way.
                Me.flagDateField = value
                Me.RaisePropertyChanged("flagDate")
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
        Public Property linkingTargetType() As String
            Get
                Return Me.linkingTargetTypeField
            End Get
            Set
                Me.linkingTargetTypeField = value
                Me.RaisePropertyChanged("linkingTargetType")
            End Set
        End Property
        
        '''<remarks/>
        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set
                ' Any Integer is accepted, including 0 and negative values; no range is enforced
                ' before the value is stored and announced.
                Me.providerField = value
                Me.RaisePropertyChanged("provider")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property value1() As String
            Get
                Return Me.value1Field
            End Get
            Set
                ' Stored verbatim, with no trimming or format check, so the text assigned here is
                ' exactly the text the serializer writes.
                Me.value1Field = value
                Me.RaisePropertyChanged("value1")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property value2() As String
            Get
                Return Me.value2Field
            End Get
            Set
                Me.value2Field = value
                Me.RaisePropertyChanged("value2")
            End Set
        End Property
        
        ''' <summary>
        ''' Satisfies INotifyPropertyChanged through an explicit Implements clause. Visual Basic
        ''' backs this event with a hidden PropertyChangedEvent field, which RaisePropertyChanged
        ''' reads directly.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected, so only this class and its derived classes can fire the event. Each setter
        ''' calls it with its own property's name after storing the field.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Copies the delegate into a local before testing it. A handler removed on another
            ' thread between the check and the call therefore cannot cause a
            ' NullReferenceException.
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers the backing field is Nothing, and the setter's assignment
            ' completes without notifying anyone.
            If (Not (handler) Is Nothing) Then
                ' Handlers run synchronously on the setter's thread, in subscription order. If one
                ' throws, later handlers are skipped and the exception leaves the property setter
                ' after the field has already changed.
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://datatype.cat.tecdoc.net")>  _
    Partial Public Class LongList
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The array reference is stored as given. Changing its elements in place raises no
        ''' PropertyChanged; only replacing the whole array through the property does.
        ''' </summary>
        Private arrayField() As Long
        
        ''' <summary>
        ''' Independent of arrayField, because nothing sets it from the array's length. A list with
        ''' array Nothing and empty False, or a filled array with empty True, can both be built and
        ''' sent as they are.
        ''' </summary>
        Private emptyField As Boolean
        
        '''<remarks/>
        Public Property array() As Long()
            Get
                Return Me.arrayField
            End Get
            Set
                ' Assigning Nothing is allowed and is announced like any other array. This setter
                ' leaves empty alone, so a caller who fills the list should also set empty to
                ' match.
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
                ' Setting empty does not clear or replace arrayField; each value stays exactly as
                ' it was last assigned.
                Me.emptyField = value
                Me.RaisePropertyChanged("empty")
            End Set
        End Property
        
        ''' <summary>
        ''' Uses the same event pattern as the request classes, repeated here because each type
        ''' implements INotifyPropertyChanged on its own rather than through a shared base class.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Fires PropertyChanged with this list as the sender. Listeners on a request that holds
        ''' the list hear nothing, because the request does not subscribe to the list's event.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' Skips the call when no handler is attached, so a list built only for serialization
            ' costs no more than the null test.
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class CriteriaFilterArticlesByValuesNumericSingleRequest
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Here the article ids travel as one String rather than as a list type. Any separator or
        ''' format inside that string is up to the caller, because nothing in this class splits or
        ''' checks it.
        ''' </summary>
        Private articleIdsField As String
        
        Private articleLinkIdsField As String
        
        ''' <summary>
        ''' Attribute values are also one String, the single-text counterpart of the StringList used
        ''' by the list-based requests.
        ''' </summary>
        Private attributeValuesField As String
        
        Private countryField As String
        
        ''' <summary>
        ''' Non-nullable Long whose property has no IsNullable attribute, so it is always serialized
        ''' and an unassigned criterion goes out as 0 rather than as null.
        ''' </summary>
        Private criteriaIdField As Long
        
        Private langField As String
        
        Private linkingTargetTypeField As String
        
        Private providerField As Integer
        
        '''<remarks/>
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
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property attributeValues() As String
            Get
                Return Me.attributeValuesField
            End Get
            Set
                ' The stored text is not checked against criteriaId or against the id strings; any
                ' combination of the three is accepted.
                Me.attributeValuesField = value
                Me.RaisePropertyChanged("attributeValues")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
        Public Property criteriaId() As Long
            Get
                Return Me.criteriaIdField
            End Get
            Set
                ' Any Long is stored, including 0 and negative ids. This class cannot tell an
                ' unset criterion from an explicit 0.
                Me.criteriaIdField = value
                Me.RaisePropertyChanged("criteriaId")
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
        Public Property linkingTargetType() As String
            Get
                Return Me.linkingTargetTypeField
            End Get
            Set
                Me.linkingTargetTypeField = value
                Me.RaisePropertyChanged("linkingTargetType")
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
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Behaves the same as every other RaisePropertyChanged in this file. Changing the
        ''' notification pattern means editing each class's copy separately.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class CriteriaFilterArticlesByValuesNumericStringListRequest
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' A StringList reference shared with the caller, like the LongList fields of the interval
        ''' request, so the ids travel as separate list entries rather than as one joined String.
        ''' </summary>
        Private articleIdsField As StringList
        
        Private articleLinkIdsField As StringList
        
        ''' <summary>
        ''' Attribute values are carried as a StringList; this class does no parsing or numeric
        ''' check on its entries.
        ''' </summary>
        Private attributeValuesField As StringList
        
        Private countryField As String
        
        ''' <summary>
        ''' Always serialized as a plain Long, so it is sent as 0 when never assigned.
        ''' </summary>
        Private criteriaIdField As Long
        
        Private langField As String
        
        Private linkingTargetTypeField As String
        
        Private providerField As Integer
        
        '''<remarks/>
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
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property attributeValues() As StringList
            Get
                Return Me.attributeValuesField
            End Get
            Set
                ' Replacing the list reference is announced, but adding entries to the existing
                ' StringList is not, because only this setter raises the request's event.
                Me.attributeValuesField = value
                Me.RaisePropertyChanged("attributeValues")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
        Public Property criteriaId() As Long
            Get
                Return Me.criteriaIdField
            End Get
            Set
                ' The value is stored first and announced second, so a listener that reads
                ' criteriaId inside its handler already sees the new value.
                Me.criteriaIdField = value
                Me.RaisePropertyChanged("criteriaId")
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
        Public Property linkingTargetType() As String
            Get
                Return Me.linkingTargetTypeField
            End Get
            Set
                Me.linkingTargetTypeField = value
                Me.RaisePropertyChanged("linkingTargetType")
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
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Uses the same copy-then-test pattern; with no listeners attached, a setter does nothing
        ''' beyond writing its field.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class CriteriaFilterArticlesByValuesNumericRecord
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Nullable, so a record can report an article id, a link id or neither; a reader must test
        ''' HasValue on each before using it.
        ''' </summary>
        Private articleIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' No rule ties this to articleIdField, so a record with both ids set and a record with
        ''' only one set are equally possible.
        ''' </summary>
        Private articleLinkIdField As System.Nullable(Of Long)
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleId() As System.Nullable(Of Long)
            Get
                Return Me.articleIdField
            End Get
            Set
                ' Assigning Nothing clears the id and is announced. Assigning a Long wraps it, so
                ' setting 42 gives HasValue True and Value 42.
                Me.articleIdField = value
                Me.RaisePropertyChanged("articleId")
            End Set
        End Property
        
        '''<remarks/>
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
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Notifies listeners on this single record only; the sequence or response that holds the
        ''' record is not told when one of its records changes.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class CriteriaFilterArticlesByValuesNumericRecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds the records of the numeric filter result. The array, and any element inside it,
        ''' may be Nothing, so a reader walking it should check both.
        ''' </summary>
        Private arrayField() As CriteriaFilterArticlesByValuesNumericRecord
        
        ''' <summary>
        ''' Set separately from arrayField, and nothing derives one from the other. A consumer
        ''' should not assume that empty False means the array has elements.
        ''' </summary>
        Private emptyField As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As CriteriaFilterArticlesByValuesNumericRecord()
            Get
                Return Me.arrayField
            End Get
            Set
                ' Unlike LongList.array, this property is marked IsNullable, so an array of
                ' Nothing is written as an explicit null element.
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
                ' Changing empty leaves the array untouched. If a caller sets three records and
                ' never assigns empty, it still reads its default, False.
                Me.emptyField = value
                Me.RaisePropertyChanged("empty")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Raises the event for this sequence object only; replacing an element inside the array
        ''' bypasses it entirely.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class CriteriaFilterArticlesByValuesNumericResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The records are reached through data.array, so a reader must check both data and
        ''' data.array for Nothing before iterating.
        ''' </summary>
        Private dataField As CriteriaFilterArticlesByValuesNumericRecordSeq
        
        ''' <summary>
        ''' Integer code that is always serialized. It reads 0 when never assigned, and this class
        ''' gives no meaning to any value.
        ''' </summary>
        Private statusField As Integer
        
        ''' <summary>
        ''' Accompanies status but is not tied to it by anything here, so a status can arrive with
        ''' statusText Nothing.
        ''' </summary>
        Private statusTextField As String
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property data() As CriteriaFilterArticlesByValuesNumericRecordSeq
            Get
                Return Me.dataField
            End Get
            Set
                ' Assigning a new sequence announces data only; no PropertyChanged is raised for
                ' the records inside it.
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
                ' The status is stored and announced even when it equals the previous code, so
                ' listeners see every assignment, not only changes.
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
                ' Stored without checks, like status; nothing here keeps the two consistent when
                ' only one of them is updated.
                Me.statusTextField = value
                Me.RaisePropertyChanged("statusText")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Notifications from this response cover only its own three properties, not the nested
        ''' sequence or its records.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class CriteriaFilterArticlesByValuesNumericRequest
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' This request mixes types: the ids are LongList, as in the interval request, but
        ''' attributeValuesField below is a StringList, as in the list request.
        ''' </summary>
        Private articleIdsField As LongList
        
        Private articleLinkIdsField As LongList
        
        ''' <summary>
        ''' Attribute values stay textual even though the ids beside them are numeric lists; this
        ''' class converts nothing between the two forms.
        ''' </summary>
        Private attributeValuesField As StringList
        
        Private countryField As String
        
        ''' <summary>
        ''' Always serialized, so an unassigned criterion is sent as 0 rather than as a null
        ''' element.
        ''' </summary>
        Private criteriaIdField As Long
        
        Private langField As String
        
        Private linkingTargetTypeField As String
        
        Private providerField As Integer
        
        '''<remarks/>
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
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property attributeValues() As StringList
            Get
                Return Me.attributeValuesField
            End Get
            Set
                ' Like the id setters, this swaps the whole StringList reference; entries changed
                ' later through the old or the new list raise nothing on this request.
                Me.attributeValuesField = value
                Me.RaisePropertyChanged("attributeValues")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
        Public Property criteriaId() As Long
            Get
                Return Me.criteriaIdField
            End Get
            Set
                ' Any Long passes straight through to the field and the event, with no check
                ' against the lists above.
                Me.criteriaIdField = value
                Me.RaisePropertyChanged("criteriaId")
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
        Public Property linkingTargetType() As String
            Get
                Return Me.linkingTargetTypeField
            End Get
            Set
                Me.linkingTargetTypeField = value
                Me.RaisePropertyChanged("linkingTargetType")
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
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same notification contract as the other classes: the field is already updated when
        ''' handlers run, and an exception from a handler propagates to the setter's caller.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class CriteriaFilterArticlesByValuesSingleRequest
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Single-string form of the ids, mirroring the numeric single request field for field; any
        ''' grouping inside the text is left to the caller.
        ''' </summary>
        Private articleIdsField As String
        
        Private articleLinkIdsField As String
        
        ''' <summary>
        ''' Attribute values as one String; Nothing is written as a null element because of
        ''' IsNullable on the attributeValues property.
        ''' </summary>
        Private attributeValuesField As String
        
        Private countryField As String
        
        ''' <summary>
        ''' A plain Long that is always written, 0 when unassigned, unlike the Nullable criteria of
        ''' the interval request.
        ''' </summary>
        Private criteriaIdField As Long
        
        Private langField As String
        
        Private linkingTargetTypeField As String
        
        Private providerField As Integer
        
        '''<remarks/>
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
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property attributeValues() As String
            Get
                Return Me.attributeValuesField
            End Get
            Set
                ' Stores the text as given; an earlier value is simply overwritten, and listeners
                ' receive only the property name, not the old value.
                Me.attributeValuesField = value
                Me.RaisePropertyChanged("attributeValues")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
        Public Property criteriaId() As Long
            Get
                Return Me.criteriaIdField
            End Get
            Set
                ' Announced on every assignment, so binding code that reacts to criteriaId also
                ' runs when the same id is set again.
                Me.criteriaIdField = value
                Me.RaisePropertyChanged("criteriaId")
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
        Public Property linkingTargetType() As String
            Get
                Return Me.linkingTargetTypeField
            End Get
            Set
                Me.linkingTargetTypeField = value
                Me.RaisePropertyChanged("linkingTargetType")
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
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Invoked by every setter of this class, so subscribing once is enough to observe all
        ''' eight properties.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class CriteriaFilterArticlesByValuesStringListRequest
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The ids are a StringList here, field for field the same layout as the numeric string
        ''' list request; only the type name and the SOAP type registration differ.
        ''' </summary>
        Private articleIdsField As StringList
        
        Private articleLinkIdsField As StringList
        
        ''' <summary>
        ''' Attribute values as a StringList, with the same sharing rule as the id lists: the
        ''' caller's instance is kept, not copied.
        ''' </summary>
        Private attributeValuesField As StringList
        
        Private countryField As String
        
        ''' <summary>
        ''' Always serialized Long criterion; to send a criterion the caller must assign it,
        ''' otherwise 0 goes out.
        ''' </summary>
        Private criteriaIdField As Long
        
        Private langField As String
        
        Private linkingTargetTypeField As String
        
        Private providerField As Integer
        
        '''<remarks/>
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
        
        '''<remarks/>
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
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property attributeValues() As StringList
            Get
                Return Me.attributeValuesField
            End Get
            Set
                ' Assigning Nothing is allowed and is sent as a null element; the event still
                ' fires with the name attributeValues.
                Me.attributeValuesField = value
                Me.RaisePropertyChanged("attributeValues")
            End Set
        End Property
        
        '''<remarks/>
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
        
        '''<remarks/>
        Public Property criteriaId() As Long
            Get
                Return Me.criteriaIdField
            End Get
            Set
                ' Stored before the event is raised, so handlers observe the new criterion, as in
                ' every setter in this file.
                Me.criteriaIdField = value
                Me.RaisePropertyChanged("criteriaId")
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
        Public Property linkingTargetType() As String
            Get
                Return Me.linkingTargetTypeField
            End Get
            Set
                Me.linkingTargetTypeField = value
                Me.RaisePropertyChanged("linkingTargetType")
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
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Last copy of the shared notification helper; the sender passed to handlers is always
        ''' this request instance.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim handler As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (handler) Is Nothing) Then
                ' A new PropertyChangedEventArgs is created for each notification, carrying only
                ' the literal name passed in by the setter.
                handler(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
