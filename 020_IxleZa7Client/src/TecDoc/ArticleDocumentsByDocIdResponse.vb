' Wraps the reply to a document-by-identifier request. ArticleDocumentsByDocIdResponse holds a
' status code, a status text and an ArticleDocumentsByDocIdRecordSeq. That sequence holds an array
' of ArticleDocumentsByDocIdRecord plus a separate empty flag. Reading a result means going from
' data to array and then to each record, and each of those references may be Nothing. Both classes
' use the same pattern: store the field, then raise PropertyChanged.
Option Strict On
Option Explicit On


Namespace TecDoc
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ArticleDocumentsByDocIdResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' data can be Nothing after a reply is read; check it before reading array.
        ''' </summary>
        Private dataField As ArticleDocumentsByDocIdRecordSeq
        
        Private statusField As Integer
        
        Private statusTextField As String
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property data() As ArticleDocumentsByDocIdRecordSeq
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
                Me.RaisePropertyChanged("data")
            End Set
        End Property
        
        ''' <summary>
        ''' status is always present as an Integer, and it reads 0 if the reply set nothing.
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
        ''' statusText can be Nothing, because the element is nullable.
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
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' The container for document records that data points to.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ArticleDocumentsByDocIdRecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private arrayField() As ArticleDocumentsByDocIdRecord
        
        Private emptyField As Boolean
        
        ''' <summary>
        ''' A Nothing array serializes as nil, while a zero-length array serializes as an array with
        ''' no items, so a reader may meet either one.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As ArticleDocumentsByDocIdRecord()
            Get
                Return Me.arrayField
            End Get
            Set
                Me.arrayField = value
                Me.RaisePropertyChanged("array")
            End Set
        End Property
        
        ''' <summary>
        ''' empty is kept apart from array: assigning one never changes the other, and neither
        ''' setter checks the other.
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
            ' The local copy prevents a null call if the last handler is removed between the test
            ' and the invocation.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
