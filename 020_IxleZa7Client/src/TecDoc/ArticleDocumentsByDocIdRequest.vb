' Carries the inputs of a document-by-identifier request: the identifier string, an Integer
' provider and a Boolean thumbFlag, each raising PropertyChanged when set. docId is the only
' member that can be Nothing; the two value-type members always hold a value.
Option Strict On
Option Explicit On


Namespace TecDoc
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ArticleDocumentsByDocIdRequest
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private docIdField As String
        
        Private providerField As Integer
        
        Private thumbFlagField As Boolean
        
        ''' <summary>
        ''' A Nothing docId is sent as a nil element rather than left out.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property docId() As String
            Get
                Return Me.docIdField
            End Get
            Set
                Me.docIdField = value
                Me.RaisePropertyChanged("docId")
            End Set
        End Property
        
        ''' <summary>
        ''' provider defaults to 0 when never assigned, and it is always written because it has no
        ''' nullable marker.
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
        ''' thumbFlag defaults to False, so an untouched request is sent with False rather than
        ''' without the flag.
        ''' </summary>
        Public Property thumbFlag() As Boolean
            Get
                Return Me.thumbFlagField
            End Get
            Set
                Me.thumbFlagField = value
                Me.RaisePropertyChanged("thumbFlag")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The delegate is copied first so the null test and the call use the same handler
            ' list.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
