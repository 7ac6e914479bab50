' Carries the inputs of an accessory check as one serializable object. articleId and provider are
' required value types, and universalFlag is a Boolean. carId, country, manuId, modelId and
' motorId can each be left as Nothing. Each setter stores its value and then raises
' PropertyChanged with the property name.
Option Strict On
Option Explicit On


Namespace TecDoc
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ArticleHasAccessoryListRequest
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' A Long with no nullable marker: if never assigned it is sent as 0.
        ''' </summary>
        Private articleIdField As Long
        
        Private carIdField As System.Nullable(Of Long)
        
        Private countryField As String
        
        Private manuIdField As System.Nullable(Of Long)
        
        Private modelIdField As System.Nullable(Of Long)
        
        Private motorIdField As System.Nullable(Of Long)
        
        Private providerField As Integer
        
        Private universalFlagField As Boolean
        
        Public Property articleId() As Long
            Get
                Return Me.articleIdField
            End Get
            Set
                Me.articleIdField = value
                Me.RaisePropertyChanged("articleId")
            End Set
        End Property
        
        ''' <summary>
        ''' carId, manuId, modelId and motorId are all Nullable(Of Long) with IsNullable, so each
        ''' can be left out on its own. A request with only manuId set sends the other three as nil
        ''' elements.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property carId() As System.Nullable(Of Long)
            Get
                Return Me.carIdField
            End Get
            Set
                Me.carIdField = value
                Me.RaisePropertyChanged("carId")
            End Set
        End Property
        
        ''' <summary>
        ''' A Nothing country is sent as a nil element.
        ''' </summary>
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
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property motorId() As System.Nullable(Of Long)
            Get
                Return Me.motorIdField
            End Get
            Set
                Me.motorIdField = value
                Me.RaisePropertyChanged("motorId")
            End Set
        End Property
        
        ''' <summary>
        ''' provider defaults to 0 when never assigned.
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
        ''' universalFlag defaults to False, so it is sent as False unless the caller sets it.
        ''' </summary>
        Public Property universalFlag() As Boolean
            Get
                Return Me.universalFlagField
            End Get
            Set
                Me.universalFlagField = value
                Me.RaisePropertyChanged("universalFlag")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Copying the delegate first keeps the null test and the call on the same handler
            ' list.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
