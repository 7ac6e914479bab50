' Holds the message types exchanged with a SOAP article-catalog service. Callers fill in request
' objects before a call, and a response carries a status code, a status text and a sequence of
' article records. Every class keeps each value in a private backing field behind a property whose
' setter stores the value and then raises PropertyChanged with that property's name, so bindings
' and other listeners see every assignment. The SoapType namespace on each class and the
' IsNullable flags on reference and Nullable members decide how each value is written and read.
' Data moves from caller to request object to serializer, and back from serializer into a
' response, its record sequence and the records inside it. No member here performs a call or
' checks a value.
Namespace TecDoc

''' <summary>
''' Carries a country string, a generic article id and a provider number. No element names are given
''' in the attributes, so the serializer writes each property under its own spelling, and renaming a
''' property changes the XML the service receives.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
Public Class RequiredAttributesRequest
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Only country can be Nothing. genericArticleId and provider are value types with no Nullable
    ''' wrapper, so an untouched request still serializes 0 for both instead of leaving them out.
    ''' </summary>
    Private countryField As String

    Private genericArticleIdField As Long

    Private providerField As Integer

    ''' <summary>
    ''' IsNullable lets a Nothing country be written as an explicit nil element, so Nothing and an
    ''' empty string produce different XML.
    ''' </summary>
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property country() As String
        Get
            Return Me.countryField
        End Get
        Set(ByVal value As String)
            Me.countryField = value
            ' The event fires after the field is written, so a handler that reads country sees the
            ' new value. There is no equality check, so assigning the same value twice raises the
            ' event twice.
            Me.RaisePropertyChanged("country")
        End Set
    End Property

    Public Property genericArticleId() As Long
        Get
            Return Me.genericArticleIdField
        End Get
        Set(ByVal value As Long)
            Me.genericArticleIdField = value
            ' This string must match the property name exactly; a listener filtering on
            ' "genericArticleId" would miss changes if the two drifted apart after a rename.
            Me.RaisePropertyChanged("genericArticleId")
        End Set
    End Property

    Public Property provider() As Integer
        Get
            Return Me.providerField
        End Get
        Set(ByVal value As Integer)
            ' Because 0 is also the default, the serialized request looks the same whether
            ' provider was set to 0 or never set at all.
            Me.providerField = value
            Me.RaisePropertyChanged("provider")
        End Set
    End Property

    ''' <summary>
    ''' One event serves every property; the PropertyName in the event arguments says which member
    ''' changed.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Every setter in this class goes through this helper. RaiseEvent does nothing when no handler
    ''' is attached, so an instance built only for serialization needs no setup. Being Protected, it
    ''' also lets a derived class raise the event for its own names.
    ''' </summary>
    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class


''' <summary>
''' Requests one article by a single Long id. The other members are Boolean flags sent alongside the
''' id, plus country, lang, provider and an optional priceDate. The two list variants below repeat
''' this member set and differ only in the type of articleId.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
Public Class DirectArticlesByIdsSingleRequest
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' articleId is a plain Long, so it is always serialized, and it goes out as 0 if the caller
    ''' never sets it.
    ''' </summary>
    Private articleIdField As Long

    ''' <summary>
    ''' Each Boolean flag defaults to False and, lacking a Nullable wrapper, is always written, so a
    ''' caller only has to set the flags it wants True.
    ''' </summary>
    Private attributsField As Boolean

    Private countryField As String

    Private documentsField As Boolean

    Private documentsDataField As Boolean

    Private eanNumbersField As Boolean

    Private immediateAttributsField As Boolean

    Private immediateInfoField As Boolean

    Private infoField As Boolean

    ''' <summary>
    ''' lang and country are the only string members here. Both properties are marked nullable, so
    ''' leaving them as Nothing sends nil instead of omitting them.
    ''' </summary>
    Private langField As String

    Private mainArticlesField As Boolean

    Private normalAustauschPriceField As Boolean

    Private oeNumbersField As Boolean

    ''' <summary>
    ''' priceDate is the only optional number in this class. While HasValue is False it is
    ''' serialized as nil; once set to, say, 5, the integer 5 is written instead.
    ''' </summary>
    Private priceDateField As System.Nullable(Of Integer)

    Private pricesField As Boolean

    Private providerField As Integer

    Private replacedByNumbersField As Boolean

    Private replacedNumbersField As Boolean

    Private usageNumbersField As Boolean

    Public Property articleId() As Long
        Get
            Return Me.articleIdField
        End Get
        Set(ByVal value As Long)
            Me.articleIdField = value
            Me.RaisePropertyChanged("articleId")
        End Set
    End Property

    Public Property attributs() As Boolean
        Get
            Return Me.attributsField
        End Get
        Set(ByVal value As Boolean)
            Me.attributsField = value
            ' The property and event name keep the spelling attributs, and the serializer uses
            ' that spelling as the element name, so changing it would change the message.
            Me.RaisePropertyChanged("attributs")
        End Set
    End Property

    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property country() As String
        Get
            Return Me.countryField
        End Get
        Set(ByVal value As String)
            Me.countryField = value
            Me.RaisePropertyChanged("country")
        End Set
    End Property

    Public Property documents() As Boolean
        Get
            Return Me.documentsField
        End Get
        Set(ByVal value As Boolean)
            Me.documentsField = value
            ' documents and documentsData have separate backing fields, so setting one never
            ' changes or notifies the other.
            Me.RaisePropertyChanged("documents")
        End Set
    End Property

    Public Property documentsData() As Boolean
        Get
            Return Me.documentsDataField
        End Get
        Set(ByVal value As Boolean)
            Me.documentsDataField = value
            Me.RaisePropertyChanged("documentsData")
        End Set
    End Property

    Public Property eanNumbers() As Boolean
        Get
            Return Me.eanNumbersField
        End Get
        Set(ByVal value As Boolean)
            Me.eanNumbersField = value
            Me.RaisePropertyChanged("eanNumbers")
        End Set
    End Property

    Public Property immediateAttributs() As Boolean
        Get
            Return Me.immediateAttributsField
        End Get
        Set(ByVal value As Boolean)
            Me.immediateAttributsField = value
            ' immediateAttributs keeps the same attributs spelling, and the same rule applies: the
            ' name is part of the wire format.
            Me.RaisePropertyChanged("immediateAttributs")
        End Set
    End Property

    Public Property immediateInfo() As Boolean
        Get
            Return Me.immediateInfoField
        End Get
        Set(ByVal value As Boolean)
            Me.immediateInfoField = value
            Me.RaisePropertyChanged("immediateInfo")
        End Set
    End Property

    Public Property info() As Boolean
        Get
            Return Me.infoField
        End Get
        Set(ByVal value As Boolean)
            Me.infoField = value
            Me.RaisePropertyChanged("info")
        End Set
    End Property

    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property lang() As String
        Get
            Return Me.langField
        End Get
        Set(ByVal value As String)
            Me.langField = value
            ' Each setter notifies only its own name, never a dependent member, because no
            ' property here is computed from another.
            Me.RaisePropertyChanged("lang")
        End Set
    End Property

    Public Property mainArticles() As Boolean
        Get
            Return Me.mainArticlesField
        End Get
        Set(ByVal value As Boolean)
            Me.mainArticlesField = value
            Me.RaisePropertyChanged("mainArticles")
        End Set
    End Property

    Public Property normalAustauschPrice() As Boolean
        Get
            Return Me.normalAustauschPriceField
        End Get
        Set(ByVal value As Boolean)
            Me.normalAustauschPriceField = value
            Me.RaisePropertyChanged("normalAustauschPrice")
        End Set
    End Property

    Public Property oeNumbers() As Boolean
        Get
            Return Me.oeNumbersField
        End Get
        Set(ByVal value As Boolean)
            Me.oeNumbersField = value
            Me.RaisePropertyChanged("oeNumbers")
        End Set
    End Property

    ''' <summary>
    ''' On this value type, the Nullable wrapper is what allows priceDate to be Nothing at all; the
    ''' attribute then makes that Nothing appear as nil.
    ''' </summary>
    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property priceDate() As System.Nullable(Of Integer)
        Get
            Return Me.priceDateField
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            Me.priceDateField = value
            ' Assigning Nothing also raises the event, so a listener gets "priceDate" both when a
            ' value is set and when it is cleared.
            Me.RaisePropertyChanged("priceDate")
        End Set
    End Property

    Public Property prices() As Boolean
        Get
            Return Me.pricesField
        End Get
        Set(ByVal value As Boolean)
            Me.pricesField = value
            Me.RaisePropertyChanged("prices")
        End Set
    End Property

    Public Property provider() As Integer
        Get
            Return Me.providerField
        End Get
        Set(ByVal value As Integer)
            Me.providerField = value
            ' The setters validate nothing, so negative or out-of-range numbers pass unchanged to
            ' the serializer.
            Me.RaisePropertyChanged("provider")
        End Set
    End Property

    Public Property replacedByNumbers() As Boolean
        Get
            Return Me.replacedByNumbersField
        End Get
        Set(ByVal value As Boolean)
            Me.replacedByNumbersField = value
            Me.RaisePropertyChanged("replacedByNumbers")
        End Set
    End Property

    Public Property replacedNumbers() As Boolean
        Get
            Return Me.replacedNumbersField
        End Get
        Set(ByVal value As Boolean)
            Me.replacedNumbersField = value
            Me.RaisePropertyChanged("replacedNumbers")
        End Set
    End Property

    Public Property usageNumbers() As Boolean
        Get
            Return Me.usageNumbersField
        End Get
        Set(ByVal value As Boolean)
            Me.usageNumbersField = value
            Me.RaisePropertyChanged("usageNumbers")
        End Set
    End Property

    ''' <summary>
    ''' Handlers run synchronously on the thread that called the setter, and they finish before the
    ''' setter returns.
    ''' </summary>
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class


''' <summary>
''' Carries the same members as the single-id request, except that articleId is a StringList. Every
''' other member behaves exactly as in the Long variant.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
Public Class DirectArticlesByIdsStringListRequest
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' As a reference type, articleId starts as Nothing, and with IsNullable on the property an
    ''' unset list is written as nil.
    ''' </summary>
    Private articleIdField As StringList

    Private attributsField As Boolean

    Private countryField As String

    Private documentsField As Boolean

    Private documentsDataField As Boolean

    Private eanNumbersField As Boolean

    Private immediateAttributsField As Boolean

    Private immediateInfoField As Boolean

    Private infoField As Boolean

    Private langField As String

    Private mainArticlesField As Boolean

    Private normalAustauschPriceField As Boolean

    Private oeNumbersField As Boolean

    Private priceDateField As System.Nullable(Of Integer)

    Private pricesField As Boolean

    Private providerField As Integer

    Private replacedByNumbersField As Boolean

    Private replacedNumbersField As Boolean

    Private usageNumbersField As Boolean

    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property articleId() As StringList
        Get
            ' The getter returns the same reference the setter stored. Changes made inside that
            ' object do not pass through this setter and so raise no PropertyChanged for
            ' articleId.
            Return Me.articleIdField
        End Get
        Set(ByVal value As StringList)
            Me.articleIdField = value
            ' Replacing the list raises one event for the whole property, however many entries the
            ' list holds.
            Me.RaisePropertyChanged("articleId")
        End Set
    End Property

    Public Property attributs() As Boolean
        Get
            Return Me.attributsField
        End Get
        Set(ByVal value As Boolean)
            Me.attributsField = value
            Me.RaisePropertyChanged("attributs")
        End Set
    End Property

    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property country() As String
        Get
            Return Me.countryField
        End Get
        Set(ByVal value As String)
            Me.countryField = value
            Me.RaisePropertyChanged("country")
        End Set
    End Property

    Public Property documents() As Boolean
        Get
            Return Me.documentsField
        End Get
        Set(ByVal value As Boolean)
            Me.documentsField = value
            Me.RaisePropertyChanged("documents")
        End Set
    End Property

    Public Property documentsData() As Boolean
        Get
            Return Me.documentsDataField
        End Get
        Set(ByVal value As Boolean)
            Me.documentsDataField = value
            Me.RaisePropertyChanged("documentsData")
        End Set
    End Property

    Public Property eanNumbers() As Boolean
        Get
            Return Me.eanNumbersField
        End Get
        Set(ByVal value As Boolean)
            Me.eanNumbersField = value
            Me.RaisePropertyChanged("eanNumbers")
        End Set
    End Property

    Public Property immediateAttributs() As Boolean
        Get
            Return Me.immediateAttributsField
        End Get
        Set(ByVal value As Boolean)
            ' As in the other variants, each flag here is independent; setting immediateAttributs
            ' leaves attributs untouched.
            Me.immediateAttributsField = value
            Me.RaisePropertyChanged("immediateAttributs")
        End Set
    End Property

    Public Property immediateInfo() As Boolean
        Get
            Return Me.immediateInfoField
        End Get
        Set(ByVal value As Boolean)
            Me.immediateInfoField = value
            Me.RaisePropertyChanged("immediateInfo")
        End Set
    End Property

    Public Property info() As Boolean
        Get
            Return Me.infoField
        End Get
        Set(ByVal value As Boolean)
            Me.infoField = value
            Me.RaisePropertyChanged("info")
        End Set
    End Property

    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property lang() As String
        Get
            Return Me.langField
        End Get
        Set(ByVal value As String)
            Me.langField = value
            Me.RaisePropertyChanged("lang")
        End Set
    End Property

    Public Property mainArticles() As Boolean
        Get
            Return Me.mainArticlesField
        End Get
        Set(ByVal value As Boolean)
            Me.mainArticlesField = value
            Me.RaisePropertyChanged("mainArticles")
        End Set
    End Property

    Public Property normalAustauschPrice() As Boolean
        Get
            Return Me.normalAustauschPriceField
        End Get
        Set(ByVal value As Boolean)
            Me.normalAustauschPriceField = value
            Me.RaisePropertyChanged("normalAustauschPrice")
        End Set
    End Property

    Public Property oeNumbers() As Boolean
        Get
            Return Me.oeNumbersField
        End Get
        Set(ByVal value As Boolean)
            Me.oeNumbersField = value
            Me.RaisePropertyChanged("oeNumbers")
        End Set
    End Property

    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property priceDate() As System.Nullable(Of Integer)
        Get
            Return Me.priceDateField
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            Me.priceDateField = value
            Me.RaisePropertyChanged("priceDate")
        End Set
    End Property

    Public Property prices() As Boolean
        Get
            Return Me.pricesField
        End Get
        Set(ByVal value As Boolean)
            Me.pricesField = value
            Me.RaisePropertyChanged("prices")
        End Set
    End Property

    Public Property provider() As Integer
        Get
            Return Me.providerField
        End Get
        Set(ByVal value As Integer)
            Me.providerField = value
            ' provider follows the same rule as the single-id request: an Integer that defaults to
            ' 0 and is written whether or not it was set.
            Me.RaisePropertyChanged("provider")
        End Set
    End Property

    Public Property replacedByNumbers() As Boolean
        Get
            Return Me.replacedByNumbersField
        End Get
        Set(ByVal value As Boolean)
            Me.replacedByNumbersField = value
            Me.RaisePropertyChanged("replacedByNumbers")
        End Set
    End Property

    Public Property replacedNumbers() As Boolean
        Get
            Return Me.replacedNumbersField
        End Get
        Set(ByVal value As Boolean)
            Me.replacedNumbersField = value
            Me.RaisePropertyChanged("replacedNumbers")
        End Set
    End Property

    Public Property usageNumbers() As Boolean
        Get
            Return Me.usageNumbersField
        End Get
        Set(ByVal value As Boolean)
            Me.usageNumbersField = value
            Me.RaisePropertyChanged("usageNumbers")
        End Set
    End Property

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class


''' <summary>
''' A third variant that carries the ids as a LongList. Its flag, country, lang, provider and
''' priceDate members match the other two variants name for name, so code that fills one variant can
''' fill another by changing only articleId.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")>  _
Public Class DirectArticlesByIdsRequest
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' As with the StringList variant, this field starts as Nothing and is written as nil until a
    ''' list is assigned.
    ''' </summary>
    Private articleIdField As LongList

    Private attributsField As Boolean

    Private countryField As String

    Private documentsField As Boolean

    Private documentsDataField As Boolean

    Private eanNumbersField As Boolean

    Private immediateAttributsField As Boolean

    Private immediateInfoField As Boolean

    Private infoField As Boolean

    Private langField As String

    Private mainArticlesField As Boolean

    Private normalAustauschPriceField As Boolean

    Private oeNumbersField As Boolean

    Private priceDateField As System.Nullable(Of Integer)

    Private pricesField As Boolean

    Private providerField As Integer

    Private replacedByNumbersField As Boolean

    Private replacedNumbersField As Boolean

    Private usageNumbersField As Boolean

    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property articleId() As LongList
        Get
            Return Me.articleIdField
        End Get
        Set(ByVal value As LongList)
            Me.articleIdField = value
            ' The old reference is overwritten before the event is raised, so a handler that needs
            ' the previous list must have kept it itself.
            Me.RaisePropertyChanged("articleId")
        End Set
    End Property

    Public Property attributs() As Boolean
        Get
            Return Me.attributsField
        End Get
        Set(ByVal value As Boolean)
            Me.attributsField = value
            Me.RaisePropertyChanged("attributs")
        End Set
    End Property

    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property country() As String
        Get
            Return Me.countryField
        End Get
        Set(ByVal value As String)
            Me.countryField = value
            ' Country here is notified and serialized exactly as in the other two variants, so
            ' listeners shared across them can key on the same name.
            Me.RaisePropertyChanged("country")
        End Set
    End Property

    Public Property documents() As Boolean
        Get
            Return Me.documentsField
        End Get
        Set(ByVal value As Boolean)
            Me.documentsField = value
            Me.RaisePropertyChanged("documents")
        End Set
    End Property

    Public Property documentsData() As Boolean
        Get
            Return Me.documentsDataField
        End Get
        Set(ByVal value As Boolean)
            Me.documentsDataField = value
            Me.RaisePropertyChanged("documentsData")
        End Set
    End Property

    Public Property eanNumbers() As Boolean
        Get
            Return Me.eanNumbersField
        End Get
        Set(ByVal value As Boolean)
            Me.eanNumbersField = value
            Me.RaisePropertyChanged("eanNumbers")
        End Set
    End Property

    Public Property immediateAttributs() As Boolean
        Get
            Return Me.immediateAttributsField
        End Get
        Set(ByVal value As Boolean)
            Me.immediateAttributsField = value
            Me.RaisePropertyChanged("immediateAttributs")
        End Set
    End Property

    Public Property immediateInfo() As Boolean
        Get
            Return Me.immediateInfoField
        End Get
        Set(ByVal value As Boolean)
            Me.immediateInfoField = value
            Me.RaisePropertyChanged("immediateInfo")
        End Set
    End Property

    Public Property info() As Boolean
        Get
            Return Me.infoField
        End Get
        Set(ByVal value As Boolean)
            Me.infoField = value
            Me.RaisePropertyChanged("info")
        End Set
    End Property

    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property lang() As String
        Get
            Return Me.langField
        End Get
        Set(ByVal value As String)
            Me.langField = value
            Me.RaisePropertyChanged("lang")
        End Set
    End Property

    Public Property mainArticles() As Boolean
        Get
            Return Me.mainArticlesField
        End Get
        Set(ByVal value As Boolean)
            Me.mainArticlesField = value
            Me.RaisePropertyChanged("mainArticles")
        End Set
    End Property

    Public Property normalAustauschPrice() As Boolean
        Get
            Return Me.normalAustauschPriceField
        End Get
        Set(ByVal value As Boolean)
            Me.normalAustauschPriceField = value
            Me.RaisePropertyChanged("normalAustauschPrice")
        End Set
    End Property

    Public Property oeNumbers() As Boolean
        Get
            Return Me.oeNumbersField
        End Get
        Set(ByVal value As Boolean)
            Me.oeNumbersField = value
            Me.RaisePropertyChanged("oeNumbers")
        End Set
    End Property

    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property priceDate() As System.Nullable(Of Integer)
        Get
            Return Me.priceDateField
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            Me.priceDateField = value
            ' Clearing priceDate by assigning Nothing is the only way to switch it back to nil
            ' once a value has been set.
            Me.RaisePropertyChanged("priceDate")
        End Set
    End Property

    Public Property prices() As Boolean
        Get
            Return Me.pricesField
        End Get
        Set(ByVal value As Boolean)
            Me.pricesField = value
            Me.RaisePropertyChanged("prices")
        End Set
    End Property

    Public Property provider() As Integer
        Get
            Return Me.providerField
        End Get
        Set(ByVal value As Integer)
            Me.providerField = value
            Me.RaisePropertyChanged("provider")
        End Set
    End Property

    Public Property replacedByNumbers() As Boolean
        Get
            Return Me.replacedByNumbersField
        End Get
        Set(ByVal value As Boolean)
            Me.replacedByNumbersField = value
            Me.RaisePropertyChanged("replacedByNumbers")
        End Set
    End Property

    Public Property replacedNumbers() As Boolean
        Get
            Return Me.replacedNumbersField
        End Get
        Set(ByVal value As Boolean)
            Me.replacedNumbersField = value
            Me.RaisePropertyChanged("replacedNumbers")
        End Set
    End Property

    Public Property usageNumbers() As Boolean
        Get
            Return Me.usageNumbersField
        End Get
        Set(ByVal value As Boolean)
            Me.usageNumbersField = value
            ' This is the last setter. Setting the members in a different order changes only the
            ' order of events, not the serialized result.
            Me.RaisePropertyChanged("usageNumbers")
        End Set
    End Property

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' The sender passed to handlers is this instance, so a handler attached to several
        ' requests can tell which one changed.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class


''' <summary>
''' One result row of the number search, in the specialselection namespace instead of the articles
''' namespace used above. Every member is a String or a Nullable number marked IsNullable, so a
''' value the service omits or sends as nil reads as Nothing here, not as 0.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://specialselection.datatype.tocinterface.cat.tecdoc.net")>  _
Public Class ArticleDirectSearchAllNumbersRecord
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' Reading Value on a Nullable with no value throws InvalidOperationException, so check
    ''' HasValue before using articleId.
    ''' </summary>
    Private articleIdField As System.Nullable(Of Long)

    Private articleNameField As String

    Private articleNoField As String

    ''' <summary>
    ''' articleNo and articleSearchNo are stored independently; neither is derived from the other,
    ''' so each holds exactly what the service sent.
    ''' </summary>
    Private articleSearchNoField As String

    Private brandNameField As String

    Private brandNoField As System.Nullable(Of Long)

    Private genericArticleIdField As System.Nullable(Of Long)

    ''' <summary>
    ''' numberType is Nullable in this record but a plain Integer in
    ''' ArticleDirectSearchAllNumbers2Request, so a request always sends a number while a record may
    ''' carry none.
    ''' </summary>
    Private numberTypeField As System.Nullable(Of Integer)

    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property articleId() As System.Nullable(Of Long)
        Get
            Return Me.articleIdField
        End Get
        Set(ByVal value As System.Nullable(Of Long))
            Me.articleIdField = value
            Me.RaisePropertyChanged("articleId")
        End Set
    End Property

    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property articleName() As String
        Get
            Return Me.articleNameField
        End Get
        Set(ByVal value As String)
            Me.articleNameField = value
            Me.RaisePropertyChanged("articleName")
        End Set
    End Property

    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property articleNo() As String
        Get
            Return Me.articleNoField
        End Get
        Set(ByVal value As String)
            Me.articleNoField = value
            Me.RaisePropertyChanged("articleNo")
        End Set
    End Property

    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property articleSearchNo() As String
        Get
            Return Me.articleSearchNoField
        End Get
        Set(ByVal value As String)
            Me.articleSearchNoField = value
            Me.RaisePropertyChanged("articleSearchNo")
        End Set
    End Property

    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property brandName() As String
        Get
            Return Me.brandNameField
        End Get
        Set(ByVal value As String)
            Me.brandNameField = value
            Me.RaisePropertyChanged("brandName")
        End Set
    End Property

    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property brandNo() As System.Nullable(Of Long)
        Get
            Return Me.brandNoField
        End Get
        Set(ByVal value As System.Nullable(Of Long))
            Me.brandNoField = value
            ' brandNo in this record is spelled differently from brandno in the request. Element
            ' names follow the property spelling, so the two names stay distinct on the wire.
            Me.RaisePropertyChanged("brandNo")
        End Set
    End Property

    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property genericArticleId() As System.Nullable(Of Long)
        Get
            Return Me.genericArticleIdField
        End Get
        Set(ByVal value As System.Nullable(Of Long))
            Me.genericArticleIdField = value
            ' Setters on a record fire during deserialization too, so handlers attached before the
            ' object is filled would see one event per member read.
            Me.RaisePropertyChanged("genericArticleId")
        End Set
    End Property

    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property numberType() As System.Nullable(Of Integer)
        Get
            Return Me.numberTypeField
        End Get
        Set(ByVal value As System.Nullable(Of Integer))
            Me.numberTypeField = value
            Me.RaisePropertyChanged("numberType")
        End Set
    End Property

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class


''' <summary>
''' Wraps the record rows in an array together with an empty flag. The two are separate fields; this
''' class never computes empty from the array, so a reader that checks one cannot conclude anything
''' about the other.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://specialselection.datatype.tocinterface.cat.tecdoc.net")>  _
Public Class ArticleDirectSearchAllNumbersRecordSeq
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' The getter returns the same array object. Writing into its elements changes this sequence
    ''' without raising PropertyChanged; only assigning a new array notifies.
    ''' </summary>
    Private arrayField() As ArticleDirectSearchAllNumbersRecord

    Private emptyField As Boolean

    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property array() As ArticleDirectSearchAllNumbersRecord()
        Get
            Return Me.arrayField
        End Get
        Set(ByVal value() As ArticleDirectSearchAllNumbersRecord)
            Me.arrayField = value
            ' Assigning an array of three records raises a single "array" event, not one per
            ' element.
            Me.RaisePropertyChanged("array")
        End Set
    End Property

    Public Property empty() As Boolean
        Get
            Return Me.emptyField
        End Get
        Set(ByVal value As Boolean)
            Me.emptyField = value
            ' empty is a Boolean without a Nullable wrapper, so it is always serialized and
            ' defaults to False.
            Me.RaisePropertyChanged("empty")
        End Set
    End Property

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class


''' <summary>
''' The top-level reply, with status and statusText alongside data. status is a plain Integer that
''' defaults to 0, while statusText and data are references that may be Nothing. The class gives no
''' meaning to any status value, so callers interpret it themselves.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://specialselection.datatype.tocinterface.cat.tecdoc.net")>  _
Public Class ArticleDirectSearchAllNumbersResponse
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    ''' <summary>
    ''' data may be Nothing, and when present its array may also be Nothing, so reaching a record
    ''' takes two checks: first data, then data.array.
    ''' </summary>
    Private dataField As ArticleDirectSearchAllNumbersRecordSeq

    Private statusField As Integer

    Private statusTextField As String

    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property data() As ArticleDirectSearchAllNumbersRecordSeq
        Get
            Return Me.dataField
        End Get
        Set(ByVal value As ArticleDirectSearchAllNumbersRecordSeq)
            Me.dataField = value
            Me.RaisePropertyChanged("data")
        End Set
    End Property

    Public Property status() As Integer
        Get
            ' status is returned exactly as stored; nothing here turns it into an exception or
            ' connects it to statusText.
            Return Me.statusField
        End Get
        Set(ByVal value As Integer)
            Me.statusField = value
            Me.RaisePropertyChanged("status")
        End Set
    End Property

    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property statusText() As String
        Get
            Return Me.statusTextField
        End Get
        Set(ByVal value As String)
            ' statusText is stored unchanged, and Nothing and an empty string stay distinct
            ' because the property is marked nullable.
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
''' Inputs for the number search. articleNumber is a nullable string. brandno and genericArticleId
''' are Nullable, so they can stay unset and go out as nil. numberType, provider, searchExact and
''' sortType are plain values that default to 0, 0, False and 0 and are always sent.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"),  _
 System.SerializableAttribute(),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://specialselection.datatype.tocinterface.cat.tecdoc.net")>  _
Public Class ArticleDirectSearchAllNumbers2Request
    Inherits Object
    Implements System.ComponentModel.INotifyPropertyChanged

    Private articleNumberField As String

    ''' <summary>
    ''' brandno keeps a lowercase n. Since the element name is the property spelling, renaming it to
    ''' match the record's brandNo would change the request XML.
    ''' </summary>
    Private brandnoField As System.Nullable(Of Long)

    Private countryField As String

    Private genericArticleIdField As System.Nullable(Of Long)

    Private langField As String

    ''' <summary>
    ''' numberType and sortType accept any Integer; no range is enforced here, so any check has to
    ''' happen in the caller or the service.
    ''' </summary>
    Private numberTypeField As Integer

    Private providerField As Integer

    Private searchExactField As Boolean

    Private sortTypeField As Integer

    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property articleNumber() As String
        Get
            Return Me.articleNumberField
        End Get
        Set(ByVal value As String)
            Me.articleNumberField = value
            ' Setting articleNumber notifies listeners but does not trim, normalize or validate
            ' the text.
            Me.RaisePropertyChanged("articleNumber")
        End Set
    End Property

    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property brandno() As System.Nullable(Of Long)
        Get
            Return Me.brandnoField
        End Get
        Set(ByVal value As System.Nullable(Of Long))
            Me.brandnoField = value
            Me.RaisePropertyChanged("brandno")
        End Set
    End Property

    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property country() As String
        Get
            Return Me.countryField
        End Get
        Set(ByVal value As String)
            Me.countryField = value
            Me.RaisePropertyChanged("country")
        End Set
    End Property

    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property genericArticleId() As System.Nullable(Of Long)
        Get
            Return Me.genericArticleIdField
        End Get
        Set(ByVal value As System.Nullable(Of Long))
            Me.genericArticleIdField = value
            ' genericArticleId is Nullable here but a plain Long in RequiredAttributesRequest, so
            ' only this request can leave it out by sending nil.
            Me.RaisePropertyChanged("genericArticleId")
        End Set
    End Property

    <System.Xml.Serialization.SoapElementAttribute(IsNullable:=true)>  _
    Public Property lang() As String
        Get
            Return Me.langField
        End Get
        Set(ByVal value As String)
            Me.langField = value
            Me.RaisePropertyChanged("lang")
        End Set
    End Property

    Public Property numberType() As Integer
        Get
            Return Me.numberTypeField
        End Get
        Set(ByVal value As Integer)
            Me.numberTypeField = value
            Me.RaisePropertyChanged("numberType")
        End Set
    End Property

    Public Property provider() As Integer
        Get
            Return Me.providerField
        End Get
        Set(ByVal value As Integer)
            Me.providerField = value
            Me.RaisePropertyChanged("provider")
        End Set
    End Property

    Public Property searchExact() As Boolean
        Get
            Return Me.searchExactField
        End Get
        Set(ByVal value As Boolean)
            Me.searchExactField = value
            ' searchExact is False unless set, and that False is serialized just like an explicit
            ' one.
            Me.RaisePropertyChanged("searchExact")
        End Set
    End Property

    Public Property sortType() As Integer
        Get
            Return Me.sortTypeField
        End Get
        Set(ByVal value As Integer)
            Me.sortTypeField = value
            Me.RaisePropertyChanged("sortType")
        End Set
    End Property

    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged

    Protected Sub RaisePropertyChanged(ByVal propertyName As String)
        ' As in the other classes, this raises the event after the field update, so the new value
        ' is visible to every handler.
        RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
    End Sub
End Class

End Namespace
