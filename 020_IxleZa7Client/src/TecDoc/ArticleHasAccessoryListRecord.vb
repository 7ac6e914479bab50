' Defines the three reply classes for an accessory check. The record holds one optional accessory
' identifier. The sequence wraps an array of those records together with an empty flag. The
' response carries a status, a status text and that sequence. A caller reaches an identifier
' through data, then array, then articleAccessoryId, and checks each level because any of them may
' be Nothing. All three classes share one change-notification pattern: assign the field, then
' raise PropertyChanged with the property name.
Option Strict On
Option Explicit On


Namespace TecDoc
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ArticleHasAccessoryListRecord
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' A record can arrive without an identifier. Then HasValue is False, reading Value throws
        ''' InvalidOperationException, and GetValueOrDefault returns 0 instead.
        ''' </summary>
        Private articleAccessoryIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' With IsNullable, a missing identifier is carried as a nil element. For example, an array
        ''' of three records where one is nil yields two usable identifiers.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property articleAccessoryId() As System.Nullable(Of Long)
            Get
                Return Me.articleAccessoryIdField
            End Get
            Set
                ' Setting Nothing is a valid assignment and still raises the event.
                Me.articleAccessoryIdField = value
                Me.RaisePropertyChanged("articleAccessoryId")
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
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ArticleHasAccessoryListRecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Nothing and a zero-length array are serialized differently, so a reply with no
        ''' accessories can show up either way.
        ''' </summary>
        Private arrayField() As ArticleHasAccessoryListRecord
        
        ''' <summary>
        ''' empty is a separate stored flag. The array setter does not touch it, so a reader sees
        ''' both values exactly as they were assigned.
        ''' </summary>
        Private emptyField As Boolean
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As ArticleHasAccessoryListRecord()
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
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ArticleHasAccessoryListResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' data can be Nothing, so check it before reading array or empty.
        ''' </summary>
        Private dataField As ArticleHasAccessoryListRecordSeq
        
        Private statusField As Integer
        
        Private statusTextField As String
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property data() As ArticleHasAccessoryListRecordSeq
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
                Me.RaisePropertyChanged("data")
            End Set
        End Property
        
        ''' <summary>
        ''' status is an Integer without a nullable marker, so it always has a value, and an unset
        ''' response reads 0.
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
        ''' statusText can be Nothing when the reply carries a nil element.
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
            ' The delegate is copied into a local before the test, so a handler removed on another
            ' thread in between cannot cause a null call.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
