' Holds the reply to an accessory list query as three nested data classes.
' ArticleAccessoryList4Response carries a status code, a status text and an
' ArticleAccessoryList4RecordSeq. That sequence wraps an array of ArticleAccessoryList4Record, and
' each record pairs an attribute sequence with a details record. The SOAP serializer fills these
' objects through their property setters when it reads a reply, and reads them through the getters
' when it writes one. Every setter stores its value and then raises PropertyChanged with the
' property's own name, so listeners see each assignment, even one that leaves the value unchanged.
Option Strict On
Option Explicit On


Namespace TecDoc
    
    ''' <summary>
    ''' One accessory entry. Both members are object references that stay Nothing until assigned.
    ''' The SoapType attribute lets the serializer match the class by the type namespace named
    ''' there.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ArticleAccessoryList4Record
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private accessoryAttributsField As ArticleAccessoryImmediateAttributsRecordSeq
        
        Private accessoryDetailsField As ArticleAccessoryList3Record
        
        ''' <summary>
        ''' IsNullable true makes a Nothing value travel as an explicit nil element instead of being
        ''' dropped, so a reply can mark the attribute sequence as absent.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property accessoryAttributs() As ArticleAccessoryImmediateAttributsRecordSeq
            Get
                Return Me.accessoryAttributsField
            End Get
            Set
                ' The field is written before the event fires, so a handler that reads
                ' accessoryAttributs back sees the new value.
                Me.accessoryAttributsField = value
                Me.RaisePropertyChanged("accessoryAttributs")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property accessoryDetails() As ArticleAccessoryList3Record
            Get
                Return Me.accessoryDetailsField
            End Get
            Set
                Me.accessoryDetailsField = value
                Me.RaisePropertyChanged("accessoryDetails")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Every setter in this class calls this. The name passed is the string listeners receive
        ''' in PropertyChangedEventArgs, so it must match the property name exactly for binding to
        ''' react.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' PropertyChangedEvent is the hidden delegate field Visual Basic creates for the
            ' PropertyChanged event. Copying it to a local means that a handler removed on another
            ' thread between the test and the call cannot turn the call into a null reference.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' With no subscribers the delegate is Nothing, and the change passes without any
            ' notification.
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ArticleAccessoryList4RecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Nothing and a zero-length array serialize differently: Nothing as a nil element, a
        ''' zero-length array as an array element with no items.
        ''' </summary>
        Private arrayField() As ArticleAccessoryList4Record
        
        Private emptyField As Boolean
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As ArticleAccessoryList4Record()
            Get
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
                Me.RaisePropertyChanged("array")
            End Set
        End Property
        
        ''' <summary>
        ''' empty is stored on its own. Assigning array never updates it, and neither setter looks
        ''' at the other, so a reader sees both values exactly as they were last assigned.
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
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ArticleAccessoryList4Response
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' data can be Nothing after a reply is read, so check it before reaching into its array.
        ''' </summary>
        Private dataField As ArticleAccessoryList4RecordSeq
        
        Private statusField As Integer
        
        Private statusTextField As String
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property data() As ArticleAccessoryList4RecordSeq
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
                Me.RaisePropertyChanged("data")
            End Set
        End Property
        
        ''' <summary>
        ''' status is an Integer without a nullable marker, so it is always written, and an object
        ''' that was never assigned sends 0.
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
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
