' Defines the SOAP-encoded data shapes for article lookups. There are two requests that name
' articles by id pairs: a batch one that carries an ArticleIdPairSeq and a single one that holds
' one pair inline. Two more requests use either StringList or single Long? filters.
' ArticleIds3Record rows are wrapped in ArticleIds3RecordSeq. Every type keeps its state in
' private backing fields, and every property setter writes its field and then raises
' PropertyChanged with that property's own name, so listeners see each change at once. No member
' validates values or keeps two members consistent, so whoever fills an object must set every
' member the exchange needs.
Namespace TecDoc
''' <summary>
''' Wraps ArticleIds3Record rows as an array plus a separate empty flag. SoapType places the type in
''' the articles datatype namespace that the SOAP encoder writes. DebuggerStepThrough makes the
''' debugger step over these one-line accessors.
''' </summary>
<System.SerializableAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
 System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net"), _
 System.Diagnostics.DebuggerStepThroughAttribute()> _
Public Class ArticleIds3RecordSeq
    Implements ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Holds the caller's array reference as given. Changing elements of that array after
    ''' assignment changes what gets serialized but raises no PropertyChanged here.
    ''' </summary>
    Private arrayField() As ArticleIds3Record

    ''' <summary>
    ''' Independent of arrayField. Nothing derives it from the array's length, so an instance
    ''' holding a zero-length array still reports False until empty is assigned.
    ''' </summary>
    Private emptyField As Boolean

    ''' <summary>
    ''' IsNullable makes a Nothing array serialize as an explicit nil element rather than being left
    ''' out. The element name is taken from the property name, so renaming the property changes what
    ''' is sent.
    ''' </summary>
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
    Public Property array() As ArticleIds3Record()
        Get
            Return Me.arrayField
        End Get
        Set(value As ArticleIds3Record())
            ' The field is written before the event is raised, so a handler that reads array back
            ' already sees the new value. Every setter in these types keeps this order.
            Me.arrayField = value
            Me.RaisePropertyChanged("array")
        End Set
    End Property

    ''' <summary>
    ''' A plain Boolean that is always serialized, as False when never assigned.
    ''' </summary>
    Public Property empty() As Boolean
        Get
            Return Me.emptyField
        End Get
        Set(value As Boolean)
            ' Example: setting empty = True on a seq whose array holds three records stores True
            ' as given. This setter never inspects array.
            Me.emptyField = value
            Me.RaisePropertyChanged("empty")
        End Set
    End Property

    ''' <summary>
    ''' Implements INotifyPropertyChanged. Handlers run synchronously inside the setter call, on the
    ''' caller's thread.
    ''' </summary>
    Public Event PropertyChanged(sender As Object, e As ComponentModel.PropertyChangedEventArgs) Implements ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Every setter funnels through this sub. The string passed must match the property name
    ''' exactly, because bindings locate the changed property by that text.
    ''' </summary>
    Protected Sub RaisePropertyChanged(propertyName As String)
        ' RaiseEvent does nothing when no handler is attached, so unobserved objects work the same
        ' way. The setters do no equality check, so assigning the same value twice raises two
        ' events.
        RaiseEvent PropertyChanged(Me, New ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class


''' <summary>
''' Carries a batch of article id pairs together with a set of Boolean switches and optional
''' filters. Its flag and filter members match AssignedArticlesByIdsSingleRequest, which names one
''' article inline instead of holding a sequence.
''' </summary>
<System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")> _
Public Class AssignedArticlesByIdsRequest
    Implements ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Stores only the reference to an ArticleIdPairSeq. The seq's own array and empty members are
    ''' filled on that object, not through this request.
    ''' </summary>
    Private articleIdPairsField As ArticleIdPairSeq

    ''' <summary>
    ''' This Boolean and the others below default to False. A freshly constructed request therefore
    ''' sends every switch as false until the caller sets it.
    ''' </summary>
    Private attributsField As Boolean

    ''' <summary>
    ''' country and lang are stored without any format check. When they are Nothing, their
    ''' IsNullable properties send them as nil.
    ''' </summary>
    Private countryField As String

    Private documentsField As Boolean

    Private documentsDataField As Boolean

    Private eanNumbersField As Boolean

    Private immediateAttributsField As Boolean

    Private immediateInfoField As Boolean

    Private infoField As Boolean

    Private langField As String

    ''' <summary>
    ''' Long? lets the request leave this filter unset. HasValue False is serialized as a nil
    ''' element.
    ''' </summary>
    Private linkingTargetIdField As Long?

    ''' <summary>
    ''' Not tied to linkingTargetId in any way. Each can be set or left as Nothing on its own.
    ''' </summary>
    Private linkingTargetTypeField As String

    Private mainArticlesField As Boolean

    ''' <summary>
    ''' manuId and modId are independent Long? values. Neither setter checks or clears the other.
    ''' </summary>
    Private manuIdField As Long?

    Private modIdField As Long?

    Private normalAustauschPriceField As Boolean

    Private oeNumbersField As Boolean

    ''' <summary>
    ''' Nullable, so the request can omit a value. The integer is stored and sent exactly as given,
    ''' with no range check.
    ''' </summary>
    Private priceDateField As Integer?

    Private pricesField As Boolean

    ''' <summary>
    ''' A non-nullable Integer that starts at 0. A request where provider is never assigned sends 0,
    ''' and that cannot be told apart from an explicit 0.
    ''' </summary>
    Private providerField As Integer

    Private replacedByNumbersField As Boolean

    Private replacedNumbersField As Boolean

    Private usageNumbersField As Boolean

    ''' <summary>
    ''' A Nothing sequence is written as a nil element because of IsNullable.
    ''' </summary>
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
    Public Property articleIdPairs() As ArticleIdPairSeq
        Get
            Return Me.articleIdPairsField
        End Get
        Set(value As ArticleIdPairSeq)
            Me.articleIdPairsField = value
            ' Replacing the whole seq raises one event named articleIdPairs. Replacing the seq's
            ' inner array raises the event on the seq object instead, so a listener here does not
            ' see it.
            Me.RaisePropertyChanged("articleIdPairs")
        End Set
    End Property

    ''' <summary>
    ''' Setting attributs = True raises PropertyChanged with PropertyName attributs. The literal
    ''' must keep the property's exact spelling.
    ''' </summary>
    Public Property attributs() As Boolean
        Get
            Return Me.attributsField
        End Get
        Set(value As Boolean)
            Me.attributsField = value
            Me.RaisePropertyChanged("attributs")
        End Set
    End Property

    ''' <summary>
    ''' A reference-typed member marked IsNullable. Nothing goes out as nil instead of an empty
    ''' string.
    ''' </summary>
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
    Public Property country() As String
        Get
            Return Me.countryField
        End Get
        Set(value As String)
            Me.countryField = value
            Me.RaisePropertyChanged("country")
        End Set
    End Property

    ''' <summary>
    ''' documents and documentsData are separate switches. Setting one leaves the other unchanged.
    ''' </summary>
    Public Property documents() As Boolean
        Get
            Return Me.documentsField
        End Get
        Set(value As Boolean)
            Me.documentsField = value
            Me.RaisePropertyChanged("documents")
        End Set
    End Property

    Public Property documentsData() As Boolean
        Get
            Return Me.documentsDataField
        End Get
        Set(value As Boolean)
            Me.documentsDataField = value
            Me.RaisePropertyChanged("documentsData")
        End Set
    End Property

    Public Property eanNumbers() As Boolean
        Get
            Return Me.eanNumbersField
        End Get
        Set(value As Boolean)
            Me.eanNumbersField = value
            Me.RaisePropertyChanged("eanNumbers")
        End Set
    End Property

    ''' <summary>
    ''' immediateAttributs and attributs are separate fields. Neither setter touches the other, and
    ''' the same holds for immediateInfo and info.
    ''' </summary>
    Public Property immediateAttributs() As Boolean
        Get
            Return Me.immediateAttributsField
        End Get
        Set(value As Boolean)
            Me.immediateAttributsField = value
            Me.RaisePropertyChanged("immediateAttributs")
        End Set
    End Property

    Public Property immediateInfo() As Boolean
        Get
            Return Me.immediateInfoField
        End Get
        Set(value As Boolean)
            Me.immediateInfoField = value
            Me.RaisePropertyChanged("immediateInfo")
        End Set
    End Property

    Public Property info() As Boolean
        Get
            Return Me.infoField
        End Get
        Set(value As Boolean)
            Me.infoField = value
            Me.RaisePropertyChanged("info")
        End Set
    End Property

    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
    Public Property lang() As String
        Get
            Return Me.langField
        End Get
        Set(value As String)
            Me.langField = value
            Me.RaisePropertyChanged("lang")
        End Set
    End Property

    ''' <summary>
    ''' Example: assigning 42 stores a value with HasValue True. Assigning Nothing clears it, still
    ''' raises the event, and makes the element serialize as nil.
    ''' </summary>
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
    Public Property linkingTargetId() As Long?
        Get
            Return Me.linkingTargetIdField
        End Get
        Set(value As Long?)
            Me.linkingTargetIdField = value
            Me.RaisePropertyChanged("linkingTargetId")
        End Set
    End Property

    ''' <summary>
    ''' The string is stored as given. Nothing here checks it against linkingTargetId.
    ''' </summary>
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
    Public Property linkingTargetType() As String
        Get
            Return Me.linkingTargetTypeField
        End Get
        Set(value As String)
            Me.linkingTargetTypeField = value
            Me.RaisePropertyChanged("linkingTargetType")
        End Set
    End Property

    Public Property mainArticles() As Boolean
        Get
            Return Me.mainArticlesField
        End Get
        Set(value As Boolean)
            Me.mainArticlesField = value
            Me.RaisePropertyChanged("mainArticles")
        End Set
    End Property

    ''' <summary>
    ''' Filters are kept as Long?, so Nothing and 0 stay distinct on the wire, unlike provider.
    ''' </summary>
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
    Public Property manuId() As Long?
        Get
            Return Me.manuIdField
        End Get
        Set(value As Long?)
            Me.manuIdField = value
            Me.RaisePropertyChanged("manuId")
        End Set
    End Property

    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
    Public Property modId() As Long?
        Get
            Return Me.modIdField
        End Get
        Set(value As Long?)
            Me.modIdField = value
            Me.RaisePropertyChanged("modId")
        End Set
    End Property

    ''' <summary>
    ''' A Boolean switch that follows the same store-then-notify pattern. Its default of False is
    ''' always serialized.
    ''' </summary>
    Public Property normalAustauschPrice() As Boolean
        Get
            Return Me.normalAustauschPriceField
        End Get
        Set(value As Boolean)
            Me.normalAustauschPriceField = value
            Me.RaisePropertyChanged("normalAustauschPrice")
        End Set
    End Property

    Public Property oeNumbers() As Boolean
        Get
            Return Me.oeNumbersField
        End Get
        Set(value As Boolean)
            Me.oeNumbersField = value
            Me.RaisePropertyChanged("oeNumbers")
        End Set
    End Property

    ''' <summary>
    ''' The Integer? is passed through unchanged. Nothing here converts it or checks its range.
    ''' </summary>
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
    Public Property priceDate() As Integer?
        Get
            Return Me.priceDateField
        End Get
        Set(value As Integer?)
            Me.priceDateField = value
            Me.RaisePropertyChanged("priceDate")
        End Set
    End Property

    Public Property prices() As Boolean
        Get
            Return Me.pricesField
        End Get
        Set(value As Boolean)
            Me.pricesField = value
            Me.RaisePropertyChanged("prices")
        End Set
    End Property

    ''' <summary>
    ''' Carries no SoapElement attribute, and as a value type it is always written.
    ''' </summary>
    Public Property provider() As Integer
        Get
            Return Me.providerField
        End Get
        Set(value As Integer)
            Me.providerField = value
            ' Example: provider = 5 raises one event named provider. Setting 5 again raises a
            ' second event, because the setter does not compare values.
            Me.RaisePropertyChanged("provider")
        End Set
    End Property

    ''' <summary>
    ''' replacedByNumbers, replacedNumbers and usageNumbers are three separate switches with no
    ''' interplay in this class.
    ''' </summary>
    Public Property replacedByNumbers() As Boolean
        Get
            Return Me.replacedByNumbersField
        End Get
        Set(value As Boolean)
            Me.replacedByNumbersField = value
            Me.RaisePropertyChanged("replacedByNumbers")
        End Set
    End Property

    Public Property replacedNumbers() As Boolean
        Get
            Return Me.replacedNumbersField
        End Get
        Set(value As Boolean)
            Me.replacedNumbersField = value
            Me.RaisePropertyChanged("replacedNumbers")
        End Set
    End Property

    Public Property usageNumbers() As Boolean
        Get
            Return Me.usageNumbersField
        End Get
        Set(value As Boolean)
            Me.usageNumbersField = value
            Me.RaisePropertyChanged("usageNumbers")
        End Set
    End Property

    ''' <summary>
    ''' Same event contract as the other types. Handlers receive this request as sender.
    ''' </summary>
    Public Event PropertyChanged(sender As Object, e As ComponentModel.PropertyChangedEventArgs) Implements ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Protected, so a subclass can raise PropertyChanged for members it adds.
    ''' </summary>
    Protected Sub RaisePropertyChanged(propertyName As String)
        RaiseEvent PropertyChanged(Me, New ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class


''' <summary>
''' Holds the same switches and filters as AssignedArticlesByIdsRequest, but names its one article
''' with articleId and articleLinkId directly instead of through an ArticleIdPairSeq.
''' </summary>
<System.SerializableAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
 System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Diagnostics.DebuggerStepThroughAttribute()> _
Public Class AssignedArticlesByIdsSingleRequest
    Implements ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' A non-nullable Long that defaults to 0. A request where it is never assigned sends 0 for the
    ''' article id.
    ''' </summary>
    Private articleIdField As Long

    ''' <summary>
    ''' Set independently of articleId. No code checks that the two ids belong together.
    ''' </summary>
    Private articleLinkIdField As Long

    Private attributsField As Boolean

    Private countryField As String

    Private documentsField As Boolean

    Private documentsDataField As Boolean

    Private eanNumbersField As Boolean

    Private immediateAttributsField As Boolean

    Private immediateInfoField As Boolean

    Private infoField As Boolean

    Private langField As String

    Private linkingTargetIdField As Long?

    Private linkingTargetTypeField As String

    Private mainArticlesField As Boolean

    Private manuIdField As Long?

    Private modIdField As Long?

    Private normalAustauschPriceField As Boolean

    Private oeNumbersField As Boolean

    Private priceDateField As Integer?

    Private pricesField As Boolean

    Private providerField As Integer

    Private replacedByNumbersField As Boolean

    Private replacedNumbersField As Boolean

    Private usageNumbersField As Boolean

    ''' <summary>
    ''' Has no SoapElement attribute, so the element name defaults to the property name and the
    ''' value is always written.
    ''' </summary>
    Public Property articleId() As Long
        Get
            Return Me.articleIdField
        End Get
        Set(value As Long)
            Me.articleIdField = value
            Me.RaisePropertyChanged("articleId")
        End Set
    End Property

    ''' <summary>
    ''' Example: articleLinkId = 7 stores 7 and raises an event named articleLinkId. articleId keeps
    ''' whatever it held before.
    ''' </summary>
    Public Property articleLinkId() As Long
        Get
            Return Me.articleLinkIdField
        End Get
        Set(value As Long)
            Me.articleLinkIdField = value
            Me.RaisePropertyChanged("articleLinkId")
        End Set
    End Property

    ''' <summary>
    ''' The Boolean members from here on mirror the batch request one for one. A change to a switch
    ''' in one class has to be repeated in the other by hand.
    ''' </summary>
    Public Property attributs() As Boolean
        Get
            Return Me.attributsField
        End Get
        Set(value As Boolean)
            Me.attributsField = value
            Me.RaisePropertyChanged("attributs")
        End Set
    End Property

    ''' <summary>
    ''' Nothing is serialized as nil because of IsNullable.
    ''' </summary>
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
    Public Property country() As String
        Get
            Return Me.countryField
        End Get
        Set(value As String)
            Me.countryField = value
            Me.RaisePropertyChanged("country")
        End Set
    End Property

    Public Property documents() As Boolean
        Get
            Return Me.documentsField
        End Get
        Set(value As Boolean)
            Me.documentsField = value
            Me.RaisePropertyChanged("documents")
        End Set
    End Property

    Public Property documentsData() As Boolean
        Get
            Return Me.documentsDataField
        End Get
        Set(value As Boolean)
            Me.documentsDataField = value
            Me.RaisePropertyChanged("documentsData")
        End Set
    End Property

    Public Property eanNumbers() As Boolean
        Get
            Return Me.eanNumbersField
        End Get
        Set(value As Boolean)
            Me.eanNumbersField = value
            Me.RaisePropertyChanged("eanNumbers")
        End Set
    End Property

    Public Property immediateAttributs() As Boolean
        Get
            Return Me.immediateAttributsField
        End Get
        Set(value As Boolean)
            Me.immediateAttributsField = value
            Me.RaisePropertyChanged("immediateAttributs")
        End Set
    End Property

    Public Property immediateInfo() As Boolean
        Get
            Return Me.immediateInfoField
        End Get
        Set(value As Boolean)
            Me.immediateInfoField = value
            Me.RaisePropertyChanged("immediateInfo")
        End Set
    End Property

    Public Property info() As Boolean
        Get
            Return Me.infoField
        End Get
        Set(value As Boolean)
            Me.infoField = value
            Me.RaisePropertyChanged("info")
        End Set
    End Property

    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
    Public Property lang() As String
        Get
            Return Me.langField
        End Get
        Set(value As String)
            Me.langField = value
            Me.RaisePropertyChanged("lang")
        End Set
    End Property

    ''' <summary>
    ''' The nullable filters behave as in the batch request: Nothing becomes HasValue False and is
    ''' sent as nil.
    ''' </summary>
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
    Public Property linkingTargetId() As Long?
        Get
            Return Me.linkingTargetIdField
        End Get
        Set(value As Long?)
            Me.linkingTargetIdField = value
            Me.RaisePropertyChanged("linkingTargetId")
        End Set
    End Property

    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
    Public Property linkingTargetType() As String
        Get
            Return Me.linkingTargetTypeField
        End Get
        Set(value As String)
            Me.linkingTargetTypeField = value
            Me.RaisePropertyChanged("linkingTargetType")
        End Set
    End Property

    Public Property mainArticles() As Boolean
        Get
            Return Me.mainArticlesField
        End Get
        Set(value As Boolean)
            Me.mainArticlesField = value
            Me.RaisePropertyChanged("mainArticles")
        End Set
    End Property

    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
    Public Property manuId() As Long?
        Get
            Return Me.manuIdField
        End Get
        Set(value As Long?)
            Me.manuIdField = value
            Me.RaisePropertyChanged("manuId")
        End Set
    End Property

    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
    Public Property modId() As Long?
        Get
            Return Me.modIdField
        End Get
        Set(value As Long?)
            Me.modIdField = value
            Me.RaisePropertyChanged("modId")
        End Set
    End Property

    Public Property normalAustauschPrice() As Boolean
        Get
            Return Me.normalAustauschPriceField
        End Get
        Set(value As Boolean)
            Me.normalAustauschPriceField = value
            Me.RaisePropertyChanged("normalAustauschPrice")
        End Set
    End Property

    Public Property oeNumbers() As Boolean
        Get
            Return Me.oeNumbersField
        End Get
        Set(value As Boolean)
            Me.oeNumbersField = value
            Me.RaisePropertyChanged("oeNumbers")
        End Set
    End Property

    ''' <summary>
    ''' Stored and sent as given, with Nothing for no value.
    ''' </summary>
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
    Public Property priceDate() As Integer?
        Get
            Return Me.priceDateField
        End Get
        Set(value As Integer?)
            Me.priceDateField = value
            Me.RaisePropertyChanged("priceDate")
        End Set
    End Property

    Public Property prices() As Boolean
        Get
            Return Me.pricesField
        End Get
        Set(value As Boolean)
            Me.pricesField = value
            Me.RaisePropertyChanged("prices")
        End Set
    End Property

    ''' <summary>
    ''' Starts at 0 like the batch request's provider and is always written.
    ''' </summary>
    Public Property provider() As Integer
        Get
            Return Me.providerField
        End Get
        Set(value As Integer)
            Me.providerField = value
            Me.RaisePropertyChanged("provider")
        End Set
    End Property

    Public Property replacedByNumbers() As Boolean
        Get
            Return Me.replacedByNumbersField
        End Get
        Set(value As Boolean)
            Me.replacedByNumbersField = value
            Me.RaisePropertyChanged("replacedByNumbers")
        End Set
    End Property

    Public Property replacedNumbers() As Boolean
        Get
            Return Me.replacedNumbersField
        End Get
        Set(value As Boolean)
            Me.replacedNumbersField = value
            Me.RaisePropertyChanged("replacedNumbers")
        End Set
    End Property

    Public Property usageNumbers() As Boolean
        Get
            Return Me.usageNumbersField
        End Get
        Set(value As Boolean)
            Me.usageNumbersField = value
            Me.RaisePropertyChanged("usageNumbers")
        End Set
    End Property

    ''' <summary>
    ''' Handlers receive this single request as sender.
    ''' </summary>
    Public Event PropertyChanged(sender As Object, e As ComponentModel.PropertyChangedEventArgs) Implements ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(propertyName As String)
        RaiseEvent PropertyChanged(Me, New ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class


''' <summary>
''' Names one article by two Long ids. Its SoapType namespace differs from the articles datatype
''' namespace of the request types, so the encoded type is qualified under that other namespace.
''' Instances are placed in ArticleIdPairSeq.array.
''' </summary>
<System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://datatype.cat.tecdoc.net"), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1")> _
Public Class ArticleIdPair
    Implements ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Defaults to 0. A pair created with New and never assigned carries 0 for both ids.
    ''' </summary>
    Private articleIdField As Long

    Private articleLinkIdField As Long

    ''' <summary>
    ''' Example: pair.articleId = 1001 raises one event named articleId. The seq holding this pair
    ''' raises nothing, because it only keeps the array reference.
    ''' </summary>
    Public Property articleId() As Long
        Get
            Return Me.articleIdField
        End Get
        Set(value As Long)
            Me.articleIdField = value
            Me.RaisePropertyChanged("articleId")
        End Set
    End Property

    ''' <summary>
    ''' Independent of articleId. Neither setter validates or links the two values.
    ''' </summary>
    Public Property articleLinkId() As Long
        Get
            Return Me.articleLinkIdField
        End Get
        Set(value As Long)
            Me.articleLinkIdField = value
            Me.RaisePropertyChanged("articleLinkId")
        End Set
    End Property

    ''' <summary>
    ''' Listeners attach per pair. Watching the seq does not surface changes made to individual
    ''' pairs.
    ''' </summary>
    Public Event PropertyChanged(sender As Object, e As ComponentModel.PropertyChangedEventArgs) Implements ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(propertyName As String)
        RaiseEvent PropertyChanged(Me, New ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class


''' <summary>
''' Same array-plus-empty shape as ArticleIds3RecordSeq, but for ArticleIdPair elements. It sits in
''' the same namespace as ArticleIdPair.
''' </summary>
<System.SerializableAttribute(), _
 System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://datatype.cat.tecdoc.net"), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Diagnostics.DebuggerStepThroughAttribute()> _
Public Class ArticleIdPairSeq
    Implements ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' The reference is stored as given. Swapping elements inside it afterwards raises no event
    ''' here.
    ''' </summary>
    Private arrayField() As ArticleIdPair

    ''' <summary>
    ''' Never derived from arrayField. A zero-length or Nothing array leaves empty at whatever value
    ''' it last held, which is False by default.
    ''' </summary>
    Private emptyField As Boolean

    ''' <summary>
    ''' A Nothing array is sent as nil. A zero-length array is a separate case that this class does
    ''' not collapse into Nothing.
    ''' </summary>
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
    Public Property array() As ArticleIdPair()
        Get
            Return Me.arrayField
        End Get
        Set(value As ArticleIdPair())
            Me.arrayField = value
            Me.RaisePropertyChanged("array")
        End Set
    End Property

    ''' <summary>
    ''' A plain Boolean, always serialized, so it carries False unless assigned.
    ''' </summary>
    Public Property empty() As Boolean
        Get
            Return Me.emptyField
        End Get
        Set(value As Boolean)
            Me.emptyField = value
            Me.RaisePropertyChanged("empty")
        End Set
    End Property

    Public Event PropertyChanged(sender As Object, e As ComponentModel.PropertyChangedEventArgs) Implements ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(propertyName As String)
        RaiseEvent PropertyChanged(Me, New ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class


''' <summary>
''' A row of article identifiers and names in which every member is nullable and marked IsNullable.
''' Any member can arrive as nil, so readers check HasValue or Nothing before use.
''' </summary>
<System.SerializableAttribute(), _
 System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net"), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Diagnostics.DebuggerStepThroughAttribute()> _
Public Class ArticleIds3Record
    Implements ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Long? rather than Long. Reading .Value while HasValue is False throws
    ''' InvalidOperationException, so callers test HasValue first.
    ''' </summary>
    Private articleIdField As Long?

    Private articleLinkIdField As Long?

    ''' <summary>
    ''' articleNo is a String, not a number. Any text, including Nothing, is stored unchanged.
    ''' </summary>
    Private articleNoField As String

    Private brandNameField As String

    ''' <summary>
    ''' brandNo here is a single Long?. The StringList request uses a StringList under the same
    ''' member name.
    ''' </summary>
    Private brandNoField As Long?

    Private genericArticleIdField As Long?

    Private genericArticleNameField As String

    ''' <summary>
    ''' Nullable, so a row can lack a sort position.
    ''' </summary>
    Private sortNoField As Integer?

    ''' <summary>
    ''' Example: a row whose articleId element is nil deserializes with HasValue False here.
    ''' </summary>
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
    Public Property articleId() As Long?
        Get
            Return Me.articleIdField
        End Get
        Set(value As Long?)
            Me.articleIdField = value
            Me.RaisePropertyChanged("articleId")
        End Set
    End Property

    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
    Public Property articleLinkId() As Long?
        Get
            Return Me.articleLinkIdField
        End Get
        Set(value As Long?)
            Me.articleLinkIdField = value
            Me.RaisePropertyChanged("articleLinkId")
        End Set
    End Property

    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
    Public Property articleNo() As String
        Get
            Return Me.articleNoField
        End Get
        Set(value As String)
            Me.articleNoField = value
            Me.RaisePropertyChanged("articleNo")
        End Set
    End Property

    ''' <summary>
    ''' brandName and brandNo are stored separately. Nothing keeps them consistent with each other.
    ''' </summary>
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
    Public Property brandName() As String
        Get
            Return Me.brandNameField
        End Get
        Set(value As String)
            Me.brandNameField = value
            Me.RaisePropertyChanged("brandName")
        End Set
    End Property

    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
    Public Property brandNo() As Long?
        Get
            Return Me.brandNoField
        End Get
        Set(value As Long?)
            Me.brandNoField = value
            Me.RaisePropertyChanged("brandNo")
        End Set
    End Property

    ''' <summary>
    ''' genericArticleId and genericArticleName are independent members, just like the brand pair
    ''' above.
    ''' </summary>
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
    Public Property genericArticleId() As Long?
        Get
            Return Me.genericArticleIdField
        End Get
        Set(value As Long?)
            Me.genericArticleIdField = value
            Me.RaisePropertyChanged("genericArticleId")
        End Set
    End Property

    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
    Public Property genericArticleName() As String
        Get
            Return Me.genericArticleNameField
        End Get
        Set(value As String)
            Me.genericArticleNameField = value
            Me.RaisePropertyChanged("genericArticleName")
        End Set
    End Property

    ''' <summary>
    ''' sortNo is just a stored value. Nothing in ArticleIds3RecordSeq orders its array by it.
    ''' </summary>
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
    Public Property sortNo() As Integer?
        Get
            Return Me.sortNoField
        End Get
        Set(value As Integer?)
            Me.sortNoField = value
            Me.RaisePropertyChanged("sortNo")
        End Set
    End Property

    ''' <summary>
    ''' Handlers receive the row as sender.
    ''' </summary>
    Public Event PropertyChanged(sender As Object, e As ComponentModel.PropertyChangedEventArgs) Implements ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(propertyName As String)
        RaiseEvent PropertyChanged(Me, New ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class


''' <summary>
''' Carries the same members as ArticleIds3SingleRequest, except that brandNo and genericArticleId
''' hold a StringList instead of one Long?.
''' </summary>
<System.SerializableAttribute(), _
 System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net"), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1")> _
Public Class ArticleIds3StringListRequest
    Implements ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Long? filter that can be left as Nothing and is then sent as nil.
    ''' </summary>
    Private assemblyGroupNodeIdField As Long?

    ''' <summary>
    ''' Holds a StringList reference as given. Changes made inside that object raise no event on
    ''' this request.
    ''' </summary>
    Private brandNoField As StringList

    Private countryField As String

    Private genericArticleIdField As StringList

    Private langField As String

    Private linkingTargetIdField As Long?

    Private linkingTargetTypeField As String

    ''' <summary>
    ''' provider and sort are non-nullable Integers that default to 0. Both are always written, so
    ''' leaving them unset sends 0.
    ''' </summary>
    Private providerField As Integer

    Private sortField As Integer

    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
    Public Property assemblyGroupNodeId() As Long?
        Get
            Return Me.assemblyGroupNodeIdField
        End Get
        Set(value As Long?)
            Me.assemblyGroupNodeIdField = value
            Me.RaisePropertyChanged("assemblyGroupNodeId")
        End Set
    End Property

    ''' <summary>
    ''' Assigning Nothing clears the filter, and IsNullable then writes it as nil.
    ''' </summary>
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
    Public Property brandNo() As StringList
        Get
            Return Me.brandNoField
        End Get
        Set(value As StringList)
            Me.brandNoField = value
            Me.RaisePropertyChanged("brandNo")
        End Set
    End Property

    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
    Public Property country() As String
        Get
            Return Me.countryField
        End Get
        Set(value As String)
            Me.countryField = value
            Me.RaisePropertyChanged("country")
        End Set
    End Property

    ''' <summary>
    ''' Example: assigning a new StringList raises one event named genericArticleId. Editing that
    ''' list later raises nothing here.
    ''' </summary>
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
    Public Property genericArticleId() As StringList
        Get
            Return Me.genericArticleIdField
        End Get
        Set(value As StringList)
            Me.genericArticleIdField = value
            Me.RaisePropertyChanged("genericArticleId")
        End Set
    End Property

    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
    Public Property lang() As String
        Get
            Return Me.langField
        End Get
        Set(value As String)
            Me.langField = value
            Me.RaisePropertyChanged("lang")
        End Set
    End Property

    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
    Public Property linkingTargetId() As Long?
        Get
            Return Me.linkingTargetIdField
        End Get
        Set(value As Long?)
            Me.linkingTargetIdField = value
            Me.RaisePropertyChanged("linkingTargetId")
        End Set
    End Property

    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
    Public Property linkingTargetType() As String
        Get
            Return Me.linkingTargetTypeField
        End Get
        Set(value As String)
            Me.linkingTargetTypeField = value
            Me.RaisePropertyChanged("linkingTargetType")
        End Set
    End Property

    Public Property provider() As Integer
        Get
            Return Me.providerField
        End Get
        Set(value As Integer)
            Me.providerField = value
            Me.RaisePropertyChanged("provider")
        End Set
    End Property

    ''' <summary>
    ''' Any Integer is accepted. No range or allowed-value check exists in this class.
    ''' </summary>
    Public Property sort() As Integer
        Get
            Return Me.sortField
        End Get
        Set(value As Integer)
            Me.sortField = value
            Me.RaisePropertyChanged("sort")
        End Set
    End Property

    ''' <summary>
    ''' Handlers receive this request as sender.
    ''' </summary>
    Public Event PropertyChanged(sender As Object, e As ComponentModel.PropertyChangedEventArgs) Implements ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(propertyName As String)
        RaiseEvent PropertyChanged(Me, New ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class


''' <summary>
''' Single-value counterpart of ArticleIds3StringListRequest. brandNo and genericArticleId are each
''' one Long?, while the other members keep the same names and types.
''' </summary>
<System.SerializableAttribute(), _
 System.Diagnostics.DebuggerStepThroughAttribute(), _
 System.ComponentModel.DesignerCategoryAttribute("code"), _
 System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net"), _
 System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1")> _
Public Class ArticleIds3SingleRequest
    Implements ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Nullable filter with the same nil-on-Nothing handling as the other Long? members.
    ''' </summary>
    Private assemblyGroupNodeIdField As Long?

    ''' <summary>
    ''' One Long? where the list request holds a StringList. Code that fills both request shapes
    ''' must convert between the two.
    ''' </summary>
    Private brandNoField As Long?

    Private countryField As String

    Private genericArticleIdField As Long?

    Private langField As String

    Private linkingTargetIdField As Long?

    Private linkingTargetTypeField As String

    ''' <summary>
    ''' Defaults to 0 and is always written, as in the list request.
    ''' </summary>
    Private providerField As Integer

    Private sortField As Integer

    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
    Public Property assemblyGroupNodeId() As Long?
        Get
            Return Me.assemblyGroupNodeIdField
        End Get
        Set(value As Long?)
            Me.assemblyGroupNodeIdField = value
            Me.RaisePropertyChanged("assemblyGroupNodeId")
        End Set
    End Property

    ''' <summary>
    ''' Example: brandNo = 12 gives HasValue True and raises an event named brandNo. Setting Nothing
    ''' afterwards raises another event and serializes as nil.
    ''' </summary>
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
    Public Property brandNo() As Long?
        Get
            Return Me.brandNoField
        End Get
        Set(value As Long?)
            Me.brandNoField = value
            Me.RaisePropertyChanged("brandNo")
        End Set
    End Property

    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
    Public Property country() As String
        Get
            Return Me.countryField
        End Get
        Set(value As String)
            Me.countryField = value
            Me.RaisePropertyChanged("country")
        End Set
    End Property

    ''' <summary>
    ''' Independent of brandNo. Both filters can be set, left unset, or mixed.
    ''' </summary>
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
    Public Property genericArticleId() As Long?
        Get
            Return Me.genericArticleIdField
        End Get
        Set(value As Long?)
            Me.genericArticleIdField = value
            Me.RaisePropertyChanged("genericArticleId")
        End Set
    End Property

    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
    Public Property lang() As String
        Get
            Return Me.langField
        End Get
        Set(value As String)
            Me.langField = value
            Me.RaisePropertyChanged("lang")
        End Set
    End Property

    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
    Public Property linkingTargetId() As Long?
        Get
            Return Me.linkingTargetIdField
        End Get
        Set(value As Long?)
            Me.linkingTargetIdField = value
            Me.RaisePropertyChanged("linkingTargetId")
        End Set
    End Property

    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
    Public Property linkingTargetType() As String
        Get
            Return Me.linkingTargetTypeField
        End Get
        Set(value As String)
            Me.linkingTargetTypeField = value
            Me.RaisePropertyChanged("linkingTargetType")
        End Set
    End Property

    Public Property provider() As Integer
        Get
            Return Me.providerField
        End Get
        Set(value As Integer)
            Me.providerField = value
            Me.RaisePropertyChanged("provider")
        End Set
    End Property

    ''' <summary>
    ''' Stored without any check. 0 is sent when sort is never assigned.
    ''' </summary>
    Public Property sort() As Integer
        Get
            Return Me.sortField
        End Get
        Set(value As Integer)
            Me.sortField = value
            Me.RaisePropertyChanged("sort")
        End Set
    End Property

    Public Event PropertyChanged(sender As Object, e As ComponentModel.PropertyChangedEventArgs) Implements ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Shared by every setter in this request. The literal passed by each setter matches its
    ''' property name.
    ''' </summary>
    Protected Sub RaisePropertyChanged(propertyName As String)
        RaiseEvent PropertyChanged(Me, New ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class
End Namespace
