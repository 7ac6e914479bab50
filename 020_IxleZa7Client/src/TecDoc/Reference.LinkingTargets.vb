' Defines the data objects exchanged with a SOAP service. Request types hold query parameters;
' response types wrap a status code, status text and a data sequence; each sequence type pairs an
' element array with a separate empty flag. XmlSerializer, using SOAP encoding, maps each class to
' the XML namespace in its SoapType attribute and reads and writes the public properties by name.
' Every property setter stores its value first and then raises PropertyChanged with that
' property's own name, so bound listeners see each assignment.
' ArticleLinkedAllLinkingTargetsByIds2Request nests a LinkedArticlePairSeq of LinkedArticlePair
' items, and the responses nest their record sequences in the same way.
Option Strict Off
Option Explicit On

Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace TecDoc
    
    ''' <summary>
    ''' Response envelope for the by-IDs lookup: status and statusText describe the outcome of the
    ''' call, and data carries the payload sequence. DebuggerStepThrough makes the debugger step
    ''' over these accessors. The SoapType namespace must match the one the service uses for this
    ''' type, or the encoded element will not bind to this class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute(Namespace:="http://specialselection.datatype.tocinterface.cat.tecdoc.net"),  _
     System.Serializable()>  _
    Public Class ArticleLinkedAllLinkingTargetsByIds2Response
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds the payload reference and stays Nothing until something sets it, so readers must
        ''' test it before reaching into the sequence.
        ''' </summary>
        Private dataField As ArticleLinkedAllLinkingTargetsByIds2RecordSeq
        
        ''' <summary>
        ''' A plain Integer with no nullable marker, so it is always written and reads back as 0
        ''' when the reply carries no value for it.
        ''' </summary>
        Private statusField As Integer
        
        Private statusTextField As String
        
        ''' <summary>
        ''' IsNullable makes the serializer write a Nothing value as an element marked nil rather
        ''' than leaving it out, and read a nil element back as Nothing.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property data() As ArticleLinkedAllLinkingTargetsByIds2RecordSeq
            Get
                ' Returns the stored reference itself rather than a copy, so changes made through
                ' it to the sequence's members are visible to every holder of this response.
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
                ' Fires on every assignment, even when the new value equals the old one, and also
                ' while the serializer fills a fresh instance during deserialization.
                Me.RaisePropertyChanged("data")
            End Set
        End Property
        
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
        ''' Free text that accompanies status; a nil element on the wire arrives as Nothing, not as
        ''' an empty string.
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
        
        ''' <summary>
        ''' Required by the INotifyPropertyChanged contract; binding code subscribes here so it can
        ''' refresh whenever one of the setters above runs.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected so a derived class can signal its own properties. The name passed must spell
        ''' the property exactly as declared, because listeners match on that string. Renaming a
        ''' property without updating its string silently stops updates for it.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' RaiseEvent does nothing when no handler is attached, so no null check is needed.
            ' Handlers run synchronously on the setter's thread before the setter returns.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' One pair of identifiers sent inside the LinkedArticlePairSeq of the by-IDs request. It is
    ''' bound to a different SOAP namespace than the request and response types, so the serializer
    ''' qualifies its encoded type differently from theirs.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute(Namespace:="http://datatype.cat.tecdoc.net"),  _
     System.Serializable()>  _
    Public Class LinkedArticlePair
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' A non-nullable Long, so every pair always carries both IDs, and a default instance sends
        ''' 0 for each.
        ''' </summary>
        Private articleLinkIdField As Long
        
        ''' <summary>
        ''' When filling a pair from an ArticleLinkedAllLinkingTargetRecord, whose IDs are Nullable,
        ''' the caller must decide how to handle Nothing. Reading .Value on a record ID of Nothing
        ''' throws InvalidOperationException, while GetValueOrDefault would send 0.
        ''' </summary>
        Private linkingTargetIdField As Long
        
        Public Property articleLinkId() As Long
            Get
                Return Me.articleLinkIdField
            End Get
            Set
                Me.articleLinkIdField = value
                Me.RaisePropertyChanged("articleLinkId")
            End Set
        End Property
        
        Public Property linkingTargetId() As Long
            Get
                Return Me.linkingTargetIdField
            End Get
            Set
                Me.linkingTargetIdField = value
                Me.RaisePropertyChanged("linkingTargetId")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Carries a list of pairs as an array plus a separate empty flag. The two are independent
    ''' fields, and nothing in this class derives one from the other.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute(Namespace:="http://datatype.cat.tecdoc.net"),  _
     System.Serializable()>  _
    Public Class LinkedArticlePairSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' May be Nothing, an empty array or a filled one. Nothing keeps the empty flag in step
        ''' with this array, so code that sets one should set the other too, for example three pairs
        ''' with empty False, or Nothing with empty True.
        ''' </summary>
        Private arrayField() As LinkedArticlePair
        
        ''' <summary>
        ''' Defaults to False, so a freshly created sequence with no array reports that it is not
        ''' empty until empty is set.
        ''' </summary>
        Private emptyField As Boolean
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As LinkedArticlePair()
            Get
                ' Returns the array itself, so writing into its slots changes this sequence's
                ' contents without raising PropertyChanged; only replacing the whole reference
                ' through the setter does.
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
                ' Stores the flag exactly as given; setting it True does not clear array.
                Me.RaisePropertyChanged("empty")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Parameters for the by-IDs lookup: an article ID, country and language codes, a linking
    ''' target type, a provider number, a flag named immediateAttributs, and the
    ''' LinkedArticlePairSeq of ID pairs to query.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute(Namespace:="http://specialselection.datatype.tocinterface.cat.tecdoc.net"),  _
     System.Serializable()>  _
    Public Class ArticleLinkedAllLinkingTargetsByIds2Request
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' A Long without a nullable marker, so it is always sent, and a request whose articleId
        ''' was never assigned sends 0.
        ''' </summary>
        Private articleIdField As Long
        
        Private countryField As String
        
        ''' <summary>
        ''' A Boolean that defaults to False and is always serialized, so leaving it unset is the
        ''' same as sending False.
        ''' </summary>
        Private immediateAttributsField As Boolean
        
        Private langField As String
        
        ''' <summary>
        ''' Holds the pairs to query. Nothing is sent as a nil element, which on the wire differs
        ''' from a sequence whose array is empty.
        ''' </summary>
        Private linkedArticlePairsField As LinkedArticlePairSeq
        
        Private linkingTargetTypeField As String
        
        ''' <summary>
        ''' An Integer that is always written; it sends 0 when never assigned.
        ''' </summary>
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
        
        Public Property immediateAttributs() As Boolean
            Get
                Return Me.immediateAttributsField
            End Get
            Set
                Me.immediateAttributsField = value
                Me.RaisePropertyChanged("immediateAttributs")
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
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property linkedArticlePairs() As LinkedArticlePairSeq
            Get
                Return Me.linkedArticlePairsField
            End Get
            Set
                Me.linkedArticlePairsField = value
                Me.RaisePropertyChanged("linkedArticlePairs")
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
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' One manufacturer entry in a manufacturer response. Both members are nullable on the wire, so
    ''' either may come back as Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute(Namespace:="http://specialselection.datatype.tocinterface.cat.tecdoc.net"),  _
     System.Serializable()>  _
    Public Class ArticleLinkedAllLinkingTargetManufacturerRecord
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Nullable(Of Long), so a missing ID is Nothing rather than 0, and HasValue should be
        ''' tested before use. ArticleLinkedAllLinkingTarget2Request.linkingTargetManuId has the
        ''' same type, so this value can be passed straight through, Nothing included.
        ''' </summary>
        Private manuIdField As System.Nullable(Of Long)
        
        Private manuNameField As String
        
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
        Public Property manuName() As String
            Get
                ' Returns whatever the reply carried, which may be Nothing when the element was
                ' nil.
                Return Me.manuNameField
            End Get
            Set
                Me.manuNameField = value
                Me.RaisePropertyChanged("manuName")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Manufacturer list, in the same array-plus-flag shape as LinkedArticlePairSeq.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute(Namespace:="http://specialselection.datatype.tocinterface.cat.tecdoc.net"),  _
     System.Serializable()>  _
    Public Class ArticleLinkedAllLinkingTargetManufacturerRecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Loop over this only after checking it for Nothing, because the empty flag alone does not
        ''' guarantee that an array is present.
        ''' </summary>
        Private arrayField() As ArticleLinkedAllLinkingTargetManufacturerRecord
        
        Private emptyField As Boolean
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As ArticleLinkedAllLinkingTargetManufacturerRecord()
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
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Outcome of the manufacturer lookup, wrapping the status code, its text and the manufacturer
    ''' sequence.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute(Namespace:="http://specialselection.datatype.tocinterface.cat.tecdoc.net"),  _
     System.Serializable()>  _
    Public Class ArticleLinkedAllLinkingTargetManufacturerResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Two levels can be absent here, data itself and data.array, so reaching a single record
        ''' takes both checks.
        ''' </summary>
        Private dataField As ArticleLinkedAllLinkingTargetManufacturerRecordSeq
        
        Private statusField As Integer
        
        Private statusTextField As String
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property data() As ArticleLinkedAllLinkingTargetManufacturerRecordSeq
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
                Me.RaisePropertyChanged("data")
            End Set
        End Property
        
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
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Parameters for the manufacturer lookup. Unlike the other requests in this file, it takes no
    ''' language and no ID pairs; it takes only the article, country, target type and provider.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute(Namespace:="http://specialselection.datatype.tocinterface.cat.tecdoc.net"),  _
     System.Serializable()>  _
    Public Class ArticleLinkedAllLinkingTargetManufacturerRequest
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private articleIdField As Long
        
        Private countryField As String
        
        ''' <summary>
        ''' A String that is nullable on the wire; Nothing is sent as nil, not as an empty string.
        ''' </summary>
        Private linkingTargetTypeField As String
        
        Private providerField As Integer
        
        ''' <summary>
        ''' Always serialized as a plain Long, so this request cannot express a missing article ID;
        ''' an unassigned one goes out as 0.
        ''' </summary>
        Public Property articleId() As Long
            Get
                Return Me.articleIdField
            End Get
            Set
                Me.articleIdField = value
                Me.RaisePropertyChanged("articleId")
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
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' One link between an article and a linking target, together with its target type. All three
    ''' members may be absent in a reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute(Namespace:="http://specialselection.datatype.tocinterface.cat.tecdoc.net"),  _
     System.Serializable()>  _
    Public Class ArticleLinkedAllLinkingTargetRecord
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Nothing when the reply omits the element or marks it nil. HasValue tells that case apart
        ''' from a real ID of 0.
        ''' </summary>
        Private articleLinkIdField As System.Nullable(Of Long)
        
        Private linkingTargetIdField As System.Nullable(Of Long)
        
        Private linkingTargetTypeField As String
        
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
        
        ''' <summary>
        ''' Carried on each record, so code reading a record takes the target type from here instead
        ''' of from the request that produced the reply.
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
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Record list for ArticleLinkedAllLinkingTargetResponse, in the same array-and-flag shape as
    ''' the other sequences.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute(Namespace:="http://specialselection.datatype.tocinterface.cat.tecdoc.net"),  _
     System.Serializable()>  _
    Public Class ArticleLinkedAllLinkingTargetRecordSeq
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Elements keep the order of the encoded array in the reply; nothing here sorts or
        ''' deduplicates them.
        ''' </summary>
        Private arrayField() As ArticleLinkedAllLinkingTargetRecord
        
        Private emptyField As Boolean
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property array() As ArticleLinkedAllLinkingTargetRecord()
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
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply for the link lookup, wrapping status, status text and the link record sequence.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute(Namespace:="http://specialselection.datatype.tocinterface.cat.tecdoc.net"),  _
     System.Serializable()>  _
    Public Class ArticleLinkedAllLinkingTargetResponse
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Nothing until deserialization or a caller assigns it, so consumers test it before using
        ''' data.array.
        ''' </summary>
        Private dataField As ArticleLinkedAllLinkingTargetRecordSeq
        
        Private statusField As Integer
        
        Private statusTextField As String
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property data() As ArticleLinkedAllLinkingTargetRecordSeq
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
                Me.RaisePropertyChanged("data")
            End Set
        End Property
        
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
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Parameters for a link lookup. Besides the article, country, language, target type and
    ''' provider, it adds an optional single linking target ID and an optional manufacturer ID.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute(Namespace:="http://specialselection.datatype.tocinterface.cat.tecdoc.net"),  _
     System.Serializable()>  _
    Public Class ArticleLinkedAllLinkingTarget2Request
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        Private articleIdField As Long
        
        Private countryField As String
        
        Private langField As String
        
        ''' <summary>
        ''' Nullable with IsNullable, so leaving it unset sends a nil element rather than 0. A value
        ''' of 0 and Nothing are therefore different requests on the wire.
        ''' </summary>
        Private linkingTargetIdField As System.Nullable(Of Long)
        
        ''' <summary>
        ''' Same Nullable(Of Long) type as ArticleLinkedAllLinkingTargetManufacturerRecord.manuId,
        ''' so a manufacturer record's ID can be assigned directly, including Nothing.
        ''' </summary>
        Private linkingTargetManuIdField As System.Nullable(Of Long)
        
        Private linkingTargetTypeField As String
        
        ''' <summary>
        ''' An Integer that is always sent, so it goes out as 0 when never assigned.
        ''' </summary>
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
        Public Property linkingTargetManuId() As System.Nullable(Of Long)
            Get
                Return Me.linkingTargetManuIdField
            End Get
            Set
                Me.linkingTargetManuIdField = value
                Me.RaisePropertyChanged("linkingTargetManuId")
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
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Reply envelope in the same status, status text and data shape. It is bound to a different
    ''' SOAP namespace from the link types above and must keep that namespace for the serializer to
    ''' match the reply.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.SoapTypeAttribute(Namespace:="http://articles.datatype.tocinterface.cat.tecdoc.net"),  _
     System.Serializable()>  _
    Public Class ArticlePartList2Response
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Payload sequence for the parts list; it is Nothing when the reply has no data element or
        ''' a nil one.
        ''' </summary>
        Private dataField As ArticlePartList2RecordSeq
        
        Private statusField As Integer
        
        Private statusTextField As String
        
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
        Public Property data() As ArticlePartList2RecordSeq
            Get
                Return Me.dataField
            End Get
            Set
                Me.dataField = value
                Me.RaisePropertyChanged("data")
            End Set
        End Property
        
        ''' <summary>
        ''' Check this together with statusText before trusting data, since all three are filled
        ''' independently from the reply.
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
                ' Like every setter in this file, this one raises the event after storing the
                ' value, so a handler that reads statusText sees the new value.
                Me.RaisePropertyChanged("statusText")
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The sender is this response, which lets one handler serve several responses and tell
            ' them apart by sender and property name.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
