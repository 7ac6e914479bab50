' Holds one document returned by a lookup by document identifier: its raw bytes, a file type
' string and the identifier itself. The serializer writes into these properties when it reads a
' reply, and each setter raises PropertyChanged after storing the value.
Option Strict On
Option Explicit On


Namespace TecDoc
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ArticleDocumentsByDocIdRecord
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private docDataField() As Byte
        
        Private docFileTypeField As String
        
        Private docIdField As String
        
        ''' <summary>
        ''' DataType base64Binary makes the serializer carry the bytes as base64 text, so every 3
        ''' bytes become 4 characters and a 300-byte document becomes 400 characters. Nothing is
        ''' sent as nil.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(DataType:="base64Binary", IsNullable:=true)>  _
        Public Property docData() As Byte()
            Get
                Return Me.docDataField
            End Get
            Set
                ' The array reference itself is stored, not a copy. Later changes to the elements
                ' of that array therefore show through docData without raising PropertyChanged.
                Me.docDataField = value
                Me.RaisePropertyChanged("docData")
            End Set
        End Property
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property docFileType() As String
            Get
                Return Me.docFileTypeField
            End Get
            Set
                Me.docFileTypeField = value
                Me.RaisePropertyChanged("docFileType")
            End Set
        End Property
        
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
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The local copy of the delegate keeps the test and the call consistent if a handler
            ' is removed between them.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
