' Defines the request, response and record shapes used for axle lookups by id, as property bags
' whose only logic is change notification. A caller fills an AxleByIdsRequest,
' AxleByIdsStringListRequest or AxleByIds2Request and the XML SOAP serializer writes it out. The
' reply is read into AxleByIdsResponse or AxleByIds2Response, whose data property holds a sequence
' wrapper of records. Each setter raises PropertyChanged only on its own object, so observers of
' one object hear nothing about changes inside the objects it holds.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace TecDoc
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class AxleDetailsByIdRecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Sequence wrapper for AxleDetailsByIdRecord items, used as AxleByIds2Record.axleDetails2.
        ''' arrayField starts as Nothing and stays so until a setter or the deserializer fills it,
        ''' so readers must test for Nothing before reading Length or looping.
        ''' </summary>
        Private arrayField() As AxleDetailsByIdRecord
        
        ''' <summary>
        ''' Defaults to False, and no code here keeps it in step with arrayField. Empty False with
        ''' array Nothing, or empty True with a non-empty array, are both reachable states, so
        ''' consumers should decide which one to trust rather than assume they agree.
        ''' </summary>
        Private emptyField As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As AxleDetailsByIdRecord()
            Get
                ' Returns the stored array reference itself, so a caller that writes into an
                ' element changes this object's content without any PropertyChanged being raised;
                ' only replacing the whole array through the setter notifies.
                Return Me.arrayField
            End Get
            Set
                ' The field is assigned before the event is raised so that a handler reading array
                ' inside its callback already sees the new value; reversing these two lines would
                ' hand handlers the stale array.
                Me.arrayField = value
                ' Raised on every set, with no equality test, so assigning the same reference
                ' again still notifies listeners.
                Me.RaisePropertyChanged("array")
            End Set
        End Property
        
        '''<remarks/>
        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set
                ' Setting empty never touches arrayField; writing True here leaves any existing
                ' array in place.
                Me.emptyField = value
                Me.RaisePropertyChanged("empty")
            End Set
        End Property
        
        ''' <summary>
        ''' VB backs this event with a hidden field named PropertyChangedEvent, which
        ''' RaisePropertyChanged reads directly; implementing INotifyPropertyChanged lets data
        ''' binding subscribe to this object's setters.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The delegate is copied into a local before the test so that a handler removed on
            ' another thread between the test and the call cannot leave a Nothing delegate to be
            ' invoked.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers the delegate is Nothing and the call is skipped, so every setter
            ' works when nothing listens, including during deserialization.
            If (Not (propertyChanged) Is Nothing) Then
                ' Handlers run synchronously inside the setter that called this; if one throws,
                ' the exception leaves the setter although the field already holds the new value.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class AxleByIds2Record
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' One result entry of the second-style lookup: a single AxleByIdRecord detail, nested
        ''' sequence wrappers for further details and body types, and two Boolean flags. Each nested
        ''' object has its own PropertyChanged, so changing, say, axleDetails2.array raises nothing
        ''' on this record.
        ''' </summary>
        Private axleDetailsField As AxleByIdRecord
        
        Private axleDetails2Field As AxleDetailsByIdRecordSeq
        
        ''' <summary>
        ''' Nullable so that a missing or nil axleId stays distinguishable from a real value: a
        ''' reply without it leaves HasValue False, whereas the plain Long in AxleByIdsRecord would
        ''' read 0 in the same case.
        ''' </summary>
        Private axleIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Despite the singular name this holds a whole AxleKeyNumbersRecordSeq; it is a different
        ''' member from the Boolean bodyTypes, and code reading body type entries needs this one.
        ''' </summary>
        Private bodyTypeField As AxleKeyNumbersRecordSeq
        
        ''' <summary>
        ''' Boolean members carry no IsNullable marking and cannot hold Nothing, so an absent value
        ''' reads False, the same as an explicit False.
        ''' </summary>
        Private bodyTypesField As Boolean
        
        ''' <summary>
        ''' Distinct from axleDetails2: this is a flag, while axleDetails2 holds the sequence of
        ''' AxleDetailsByIdRecord items.
        ''' </summary>
        Private details2Field As Boolean
        
        Private wheelBasesField As AxleWheelbasesRecordSeq
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property axleDetails() As AxleByIdRecord
            Get
                ' Returns the stored reference, which may be Nothing when the reply carried a nil
                ' element.
                Return Me.axleDetailsField
            End Get
            Set
                Me.axleDetailsField = value
                Me.RaisePropertyChanged("axleDetails")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property axleDetails2() As AxleDetailsByIdRecordSeq
            Get
                Return Me.axleDetails2Field
            End Get
            Set
                ' Replacing the wrapper raises axleDetails2 here, but later edits made through the
                ' returned wrapper notify only that wrapper's own listeners.
                Me.axleDetails2Field = value
                Me.RaisePropertyChanged("axleDetails2")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property axleId() As System.Nullable(Of Long)
            Get
                Return Me.axleIdField
            End Get
            Set
                ' Assigning a Long converts implicitly to Nullable(Of Long), and assigning Nothing
                ' clears HasValue; both paths raise axleId.
                Me.axleIdField = value
                Me.RaisePropertyChanged("axleId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property bodyType() As AxleKeyNumbersRecordSeq
            Get
                ' Callers should test this for Nothing and then test its array for Nothing before
                ' looping, because either level may be missing.
                Return Me.bodyTypeField
            End Get
            Set
                Me.bodyTypeField = value
                Me.RaisePropertyChanged("bodyType")
            End Set
        End Property
        
        '''<remarks/>
        Public Property bodyTypes() As Boolean
            Get
                Return Me.bodyTypesField
            End Get
            Set
                ' As with every setter in this file, the field is updated first and the
                ' notification follows, so a handler that throws cannot undo the assignment.
                Me.bodyTypesField = value
                Me.RaisePropertyChanged("bodyTypes")
            End Set
        End Property
        
        '''<remarks/>
        Public Property details2() As Boolean
            Get
                Return Me.details2Field
            End Get
            Set
                Me.details2Field = value
                Me.RaisePropertyChanged("details2")
            End Set
        End Property
        
        ''' <summary>
        ''' Each class declares its own event instead of sharing a base class, so subscribing to a
        ''' record does not subscribe to the sequences it contains.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected rather than Private, so a subclass can raise notifications for properties it
        ''' adds itself.
        ''' </summary>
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
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class AxleKeyNumbersRecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Sequence wrapper for AxleKeyNumbersRecord items, used as AxleByIds2Record.bodyType. Its
        ''' array and empty flag follow the same rules as AxleDetailsByIdRecordSeq: independent
        ''' values, both possibly at their defaults.
        ''' </summary>
        Private arrayField() As AxleKeyNumbersRecord
        
        Private emptyField As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As AxleKeyNumbersRecord()
            Get
                Return Me.arrayField
            End Get
            Set
                ' Replacing the array raises array only on this wrapper; the AxleByIds2Record that
                ' holds the wrapper raises nothing, because its bodyType reference has not
                ' changed.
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
                ' Reading empty alone can mislead: an array of length 0 may arrive with empty
                ' still False, since nothing derives one value from the other.
                Me.emptyField = value
                Me.RaisePropertyChanged("empty")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' The same copy-then-test pattern as the other classes; thread safety covers only the
        ''' delegate read, not concurrent writes to the fields.
        ''' </summary>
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
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class AxleKeyNumbersRecord
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' One body type entry with the text members bodyTypeName and manuName and the numeric
        ''' manuId; every member can be absent, so consumers should handle Nothing in each of them.
        ''' </summary>
        Private bodyTypeNameField As String
        
        ''' <summary>
        ''' Nullable like AxleByIds2Record.axleId, so a missing manuId reads as HasValue False
        ''' rather than 0.
        ''' </summary>
        Private manuIdField As System.Nullable(Of Long)
        
        Private manuNameField As String
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property bodyTypeName() As String
            Get
                Return Me.bodyTypeNameField
            End Get
            Set
                ' Strings here are stored as given, without trimming or validation; a Nothing
                ' value is written out as a nil element because of the IsNullable marking above
                ' the property.
                Me.bodyTypeNameField = value
                Me.RaisePropertyChanged("bodyTypeName")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property manuId() As System.Nullable(Of Long)
            Get
                Return Me.manuIdField
            End Get
            Set
                ' Passing a plain Long converts implicitly, so no explicit New Nullable(Of Long)
                ' is needed at call sites.
                Me.manuIdField = value
                Me.RaisePropertyChanged("manuId")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property manuName() As String
            Get
                Return Me.manuNameField
            End Get
            Set
                Me.manuNameField = value
                Me.RaisePropertyChanged("manuName")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected, as in the other classes, so a subclass can raise notifications for its own
        ''' additions.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                ' The sender passed is Me, so a handler shared across many entries can tell which
                ' entry changed.
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    '''<remarks/>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class AxleByIds2RecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Sequence wrapper for AxleByIds2Record items; it is the type of AxleByIds2Response.data,
        ''' so reaching one record takes response.data.array(i), with a Nothing check at each step.
        ''' </summary>
        Private arrayField() As AxleByIds2Record
        
        Private emptyField As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As AxleByIds2Record()
            Get
                Return Me.arrayField
            End Get
            Set
                ' Example: assigning a 3-element array sets array and raises array once, while
                ' empty keeps its previous value, False by default.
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
                ' Setting empty never clears or replaces the array, so writing True can leave
                ' records still reachable through array.
                Me.emptyField = value
                Me.RaisePropertyChanged("empty")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Listeners added while a notification is running are not called for that notification,
        ''' because the delegate was copied before invocation.
        ''' </summary>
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
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class AxleByIds2Response
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Reply of the second-style lookup: a data sequence plus status and statusText. Nothing
        ''' here checks status before data is read, so callers should test data for Nothing whatever
        ''' the status holds.
        ''' </summary>
        Private dataField As AxleByIds2RecordSeq
        
        ''' <summary>
        ''' Integer with no IsNullable marking, so it always has a value and reads 0 when the reply
        ''' left it out; what each value means is not defined here.
        ''' </summary>
        Private statusField As Integer
        
        Private statusTextField As String
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property data() As AxleByIds2RecordSeq
            Get
                ' May be Nothing when the reply carried a nil data element.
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
                ' Raises status even when the same code is assigned again, because setters compare
                ' nothing.
                Me.RaisePropertyChanged("status")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property statusText() As String
            Get
                ' Can be Nothing when the reply carried no text, so callers should guard before
                ' calling string methods on it.
                Return Me.statusTextField
            End Get
            Set
                Me.statusTextField = value
                Me.RaisePropertyChanged("statusText")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' propertyName arrives as the string literal each setter passes; renaming a property
        ''' without changing its literal would make bound listeners miss that property's changes.
        ''' </summary>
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
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class AxleByIds2Request
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Request for the second-style lookup. Its Boolean flags axleDetails2, bodyTypes and
        ''' wheelbases default to False and are written even when never set; nothing in this code
        ''' links them to the like-named members of AxleByIds2Record.
        ''' </summary>
        Private axleDetails2Field As Boolean
        
        ''' <summary>
        ''' The ids are carried as a LongList; left unset it stays Nothing and is written as a nil
        ''' element rather than being omitted.
        ''' </summary>
        Private axleIdsField As LongList
        
        Private bodyTypesField As Boolean
        
        ''' <summary>
        ''' country and lang are free text with no format check on the client side; Nothing is
        ''' written as nil.
        ''' </summary>
        Private countryField As String
        
        Private langField As String
        
        ''' <summary>
        ''' provider is an Integer, so a request built without setting it sends 0 rather than
        ''' leaving the value out.
        ''' </summary>
        Private providerField As Integer
        
        Private wheelbasesField As Boolean
        
        '''<remarks/>
        Public Property axleDetails2() As Boolean
            Get
                ' Returns only the stored flag; changing it after the request has been sent has no
                ' effect on that call.
                Return Me.axleDetails2Field
            End Get
            Set
                Me.axleDetails2Field = value
                Me.RaisePropertyChanged("axleDetails2")
            End Set
        End Property
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property axleIds() As LongList
            Get
                ' The stored LongList is returned by reference, so changes made through it later
                ' are not announced by this request's PropertyChanged.
                Return Me.axleIdsField
            End Get
            Set
                Me.axleIdsField = value
                Me.RaisePropertyChanged("axleIds")
            End Set
        End Property
        
        '''<remarks/>
        Public Property bodyTypes() As Boolean
            Get
                Return Me.bodyTypesField
            End Get
            Set
                Me.bodyTypesField = value
                Me.RaisePropertyChanged("bodyTypes")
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
        Public Property wheelbases() As Boolean
            Get
                ' wheelbases has no nullable form, so an explicit False cannot be told apart from
                ' an unset flag.
                Return Me.wheelbasesField
            End Get
            Set
                Me.wheelbasesField = value
                Me.RaisePropertyChanged("wheelbases")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same notification pattern as the other classes; a handler throwing here leaves the
        ''' already-assigned request field in place.
        ''' </summary>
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
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class AxleByIdsStringListRequest
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Same shape as AxleByIdsRequest except that the ids are carried as a StringList; it has
        ''' none of the Boolean flags of AxleByIds2Request.
        ''' </summary>
        Private axleIdsField As StringList
        
        Private countryField As String
        
        Private langField As String
        
        ''' <summary>
        ''' Like the other requests, provider defaults to 0 and is always written.
        ''' </summary>
        Private providerField As Integer
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property axleIds() As StringList
            Get
                Return Me.axleIdsField
            End Get
            Set
                ' Replacing the list raises axleIds; edits made through the held StringList do
                ' not.
                Me.axleIdsField = value
                Me.RaisePropertyChanged("axleIds")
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
        ''' Handlers run on whichever thread calls a setter; this method does no marshalling to a UI
        ''' thread.
        ''' </summary>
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
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class AxleByIdsRecord
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' One result entry of the first-style lookup: an AxleByIdRecord detail and the axleId it
        ''' belongs to, without the nested sequences and flags of AxleByIds2Record.
        ''' </summary>
        Private axleDetailsField As AxleByIdRecord
        
        ''' <summary>
        ''' A plain Long, not Nullable: if the reply omits axleId this reads 0, which cannot be told
        ''' apart from a real id of 0, unlike the Nullable axleId in AxleByIds2Record.
        ''' </summary>
        Private axleIdField As Long
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property axleDetails() As AxleByIdRecord
            Get
                Return Me.axleDetailsField
            End Get
            Set
                Me.axleDetailsField = value
                Me.RaisePropertyChanged("axleDetails")
            End Set
        End Property
        
        '''<remarks/>
        Public Property axleId() As Long
            Get
                ' Always returns a number, never Nothing; callers matching results to requested
                ' ids should treat 0 with care for the reason above.
                Return Me.axleIdField
            End Get
            Set
                Me.axleIdField = value
                Me.RaisePropertyChanged("axleId")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same copy-then-test pattern; with no listener the setter is only a field assignment.
        ''' </summary>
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
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class AxleByIdsRecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Sequence wrapper for AxleByIdsRecord items, the type of AxleByIdsResponse.data; array
        ''' and empty are independent, as in every wrapper in this file.
        ''' </summary>
        Private arrayField() As AxleByIdsRecord
        
        Private emptyField As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As AxleByIdsRecord()
            Get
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
                ' Defaults to False; a wrapper created with New and never filled reports empty
                ' False with array Nothing.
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
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class AxleByIdsResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Reply of the first-style lookup; same shape as AxleByIds2Response except that data wraps
        ''' AxleByIdsRecord items.
        ''' </summary>
        Private dataField As AxleByIdsRecordSeq
        
        Private statusField As Integer
        
        Private statusTextField As String
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property data() As AxleByIdsRecordSeq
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
                ' Reads 0 when the reply left it out, so 0 here does not prove the element was
                ' present.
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
                ' May be Nothing; guard before calling string methods.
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
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class AxleByIdsRequest
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Request of the first-style lookup carrying ids as a LongList with country, lang and
        ''' provider; compared with AxleByIds2Request it lacks the three Boolean flags.
        ''' </summary>
        Private axleIdsField As LongList
        
        Private countryField As String
        
        Private langField As String
        
        Private providerField As Integer
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property axleIds() As LongList
            Get
                Return Me.axleIdsField
            End Get
            Set
                Me.axleIdsField = value
                Me.RaisePropertyChanged("axleIds")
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
        Public Property provider() As Integer
            Get
                ' Integer default 0 applies when the caller never sets provider.
                Return Me.providerField
            End Get
            Set
                Me.providerField = value
                Me.RaisePropertyChanged("provider")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' As in each class here, the event is raised only after the field is written, so handlers
        ''' always observe the new value.
        ''' </summary>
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
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class AxleIdByKeyNumberRecord
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Record holding only a Nullable axleId, wrapped by AxleIdByKeyNumberRecordSeq; a nil or
        ''' missing element leaves HasValue False.
        ''' </summary>
        Private axleIdField As System.Nullable(Of Long)
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property axleId() As System.Nullable(Of Long)
            Get
                Return Me.axleIdField
            End Get
            Set
                ' Assigning Nothing clears the value and still raises axleId, so listeners also
                ' hear about the value being removed.
                Me.axleIdField = value
                Me.RaisePropertyChanged("axleId")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Same notification pattern as the other classes; nothing outside this class is notified.
        ''' </summary>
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
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://axlesselection.datatype.tocinterface.cat.tecdoc.net")>  _
    Partial Public Class AxleIdByKeyNumberRecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Sequence wrapper for AxleIdByKeyNumberRecord items; both the array and each item's
        ''' axleId may be absent, so consumers check array for Nothing and then HasValue on each
        ''' entry.
        ''' </summary>
        Private arrayField() As AxleIdByKeyNumberRecord
        
        Private emptyField As Boolean
        
        '''<remarks/>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As AxleIdByKeyNumberRecord()
            Get
                Return Me.arrayField
            End Get
            Set
                ' Example: assigning an array of two records whose axleId values are 5 and Nothing
                ' raises array once; empty stays False, and the second entry reports HasValue
                ' False.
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
        
        ''' <summary>
        ''' Same copy-then-test pattern; setting empty or array on this wrapper notifies only this
        ''' wrapper's own listeners.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
