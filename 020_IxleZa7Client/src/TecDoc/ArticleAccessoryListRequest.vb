' Collects the parameters of an accessory list request in one serializable object, whose
' properties the SOAP serializer reads when it builds the call. The caller sets the members it
' needs and passes the object on. articleId and provider are plain value types and always carry a
' number. The Nullable(Of Long), Nullable(Of Integer) and String members can be left as Nothing.
' Each setter stores its value first and then raises PropertyChanged with the property name.
Option Strict On
Option Explicit On


Namespace TecDoc
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
    Public Class ArticleAccessoryListRequest
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' A Long with no nullable marker: if left unset it is sent as 0 rather than omitted.
        ''' </summary>
        Private articleIdField As Long
        
        Private articleLinkIdField As System.Nullable(Of Long)
        
        Private countryField As String
        
        Private langField As String
        
        Private linkingTargetIdField As System.Nullable(Of Long)
        
        Private linkingTargetTypeField As String
        
        Private manuIdField As System.Nullable(Of Long)
        
        Private modIdField As System.Nullable(Of Long)
        
        Private priceDateField As System.Nullable(Of Integer)
        
        Private providerField As Integer
        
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
        ''' Nullable(Of Long) together with IsNullable keeps "not given" apart from a real value.
        ''' For example, an unset articleLinkId has HasValue False and goes out as nil, while an
        ''' assigned 0 goes out as 0.
        ''' </summary>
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
        ''' A Nothing country is sent as a nil element; the same holds for lang and
        ''' linkingTargetType below.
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
        ''' linkingTargetId and linkingTargetType are separate members, and nothing here requires
        ''' both to be set together.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property linkingTargetId() As System.Nullable(Of Long)
            Get
                Return Me.linkingTargetIdField
            End Get
            Set
                Me.linkingTargetIdField = value
                Me.RaisePropertyChanged("linkingTargetId")
            End Set
        End Property
        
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
        Public Property modId() As System.Nullable(Of Long)
            Get
                Return Me.modIdField
            End Get
            Set
                Me.modIdField = value
                Me.RaisePropertyChanged("modId")
            End Set
        End Property
        
        ''' <summary>
        ''' priceDate is Nullable(Of Integer) rather than Long like the identifier members, so it
        ''' only holds values in the Int32 range.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property priceDate() As System.Nullable(Of Integer)
            Get
                Return Me.priceDateField
            End Get
            Set
                Me.priceDateField = value
                Me.RaisePropertyChanged("priceDate")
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
        ''' Declared with Implements, so binding code that knows only INotifyPropertyChanged can
        ''' subscribe.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The local copy keeps the null test and the call working on the same delegate, even
            ' if a handler is removed in between.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
End Namespace
