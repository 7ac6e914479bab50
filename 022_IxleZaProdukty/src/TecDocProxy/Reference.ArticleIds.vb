' Defines serializable data shapes for a SOAP-encoded article service. Request types expose public
' properties that become outgoing parameters. Response types wrap an integer status, a status text
' and a sequence object that holds an empty flag plus an array of record rows. Every property is a
' plain get/set over a private backing field with no validation or defaults, so the XmlSerializer
' writes exactly what a caller assigned. Members typed as String, lists, arrays, sequence objects
' or Nullable are marked nillable, so Nothing goes out as an explicit nil element. Integer, Long
' and Boolean members are always written, as 0 or False when never set.
Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace TecDocProxy

    ''' <summary>
    ''' The version-3 article-id query in the variant where brandNo and genericArticleId are
    ''' StringList values. ArticleIds3Request uses LongList and ArticleIds3SingleRequest a single
    ''' Nullable(Of Long) for those two members, while the other seven members match field for
    ''' field. SoapType sets only a namespace, so the class name itself becomes the encoded type
    ''' name, and renaming the class changes what the service receives. DebuggerStepThrough, set on
    ''' each class here, makes the debugger step over these accessors.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class ArticleIds3StringListRequest

        ''' <summary>
        ''' StringList here, where the sibling request classes hold a LongList or a Nullable(Of
        ''' Long); pick the request class by the shape of the brand filter at hand.
        ''' </summary>
        Private brandNoField As StringList

        ''' <summary>
        ''' Country value as text; nillable, so Nothing is written as an explicit nil element, not
        ''' left out of the message.
        ''' </summary>
        Private countryField As String

        ''' <summary>
        ''' Same nil rule as country; the value is passed through as given, with no check of its
        ''' form here.
        ''' </summary>
        Private langField As String

        ''' <summary>
        ''' Plain Integer with no nillable marking, so a request whose sort was never assigned still
        ''' sends 0 and cannot leave this parameter out.
        ''' </summary>
        Private sortField As Integer

        ''' <summary>
        ''' Nullable(Of Long) in all three version-3 request classes, so this filter may be sent as
        ''' nil; the version-2 requests declare the same member as a plain Long that always carries
        ''' a number.
        ''' </summary>
        Private assemblyGroupNodeIdField As System.Nullable(Of Long)

        ''' <summary>
        ''' Nullable in both version families, so the linking target can be left as nil whichever
        ''' ArticleIds request class is used.
        ''' </summary>
        Private linkingTargetIdField As System.Nullable(Of Long)

        ''' <summary>
        ''' Like sort, an Integer that is always serialized; an unassigned provider goes out as 0.
        ''' </summary>
        Private providerField As Integer

        ''' <summary>
        ''' Text that sits next to linkingTargetId in every ArticleIds request class; each of the
        ''' two is nillable on its own, and nothing here requires them to be set together.
        ''' </summary>
        Private linkingTargetTypeField As String

        ''' <summary>
        ''' Second StringList-typed filter; together with brandNo it is what separates this class
        ''' from ArticleIds3Request and ArticleIds3SingleRequest.
        ''' </summary>
        Private genericArticleIdField As StringList

        ''' <summary>
        ''' SoapElement sets only IsNullable, so the element is named after the property exactly as
        ''' spelled, lowercase first letter included; renaming the property renames the element on
        ''' the wire.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property brandNo() As StringList
            Get
                Return Me.brandNoField
            End Get
            Set(value As StringList)
                Me.brandNoField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property country() As String
            Get
                Return Me.countryField
            End Get
            Set(value As String)
                Me.countryField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property lang() As String
            Get
                Return Me.langField
            End Get
            Set(value As String)
                Me.langField = value
            End Set
        End Property

        ''' <summary>
        ''' Carries no SoapElement attribute because an Integer cannot be Nothing; the serializer
        ''' writes it unconditionally.
        ''' </summary>
        Public Property sort() As Integer
            Get
                Return Me.sortField
            End Get
            Set(value As Integer)
                Me.sortField = value
            End Set
        End Property

        ''' <summary>
        ''' Assigning Nothing, or a Nullable without a value, makes the serializer emit a nil
        ''' element for this node filter instead of a number.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property assemblyGroupNodeId() As System.Nullable(Of Long)
            Get
                Return Me.assemblyGroupNodeIdField
            End Get
            Set(value As System.Nullable(Of Long))
                Me.assemblyGroupNodeIdField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property linkingTargetId() As System.Nullable(Of Long)
            Get
                Return Me.linkingTargetIdField
            End Get
            Set(value As System.Nullable(Of Long))
                Me.linkingTargetIdField = value
            End Set
        End Property

        ''' <summary>
        ''' The setter stores the value as given; there is no range check, so zero or negative
        ''' values reach the service unchanged.
        ''' </summary>
        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set(value As Integer)
                Me.providerField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property linkingTargetType() As String
            Get
                Return Me.linkingTargetTypeField
            End Get
            Set(value As String)
                Me.linkingTargetTypeField = value
            End Set
        End Property

        ''' <summary>
        ''' Left as Nothing, this filter is sent as nil alongside whatever brandNo holds; the two
        ''' lists are independent.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property genericArticleId() As StringList
            Get
                Return Me.genericArticleIdField
            End Get
            Set(value As StringList)
                Me.genericArticleIdField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Single-value variant of the version-3 query. brandNo and genericArticleId are Nullable(Of
    ''' Long), so at most one brand number and one generic article id are sent, and either can be
    ''' left as nil. The remaining members, including the nullable assemblyGroupNodeId, are declared
    ''' as in ArticleIds3Request.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class ArticleIds3SingleRequest

        ''' <summary>
        ''' One brand number or none; HasValue = False is written as a nil element rather than as 0.
        ''' </summary>
        Private brandNoField As System.Nullable(Of Long)

        Private countryField As String

        Private langField As String

        ''' <summary>
        ''' Same always-sent Integer as in the other request classes, 0 when never set.
        ''' </summary>
        Private sortField As Integer

        ''' <summary>
        ''' Nullable here as in every version-3 request; compare ArticleIds2SingleRequest, where the
        ''' same field is a plain Long.
        ''' </summary>
        Private assemblyGroupNodeIdField As System.Nullable(Of Long)

        Private linkingTargetIdField As System.Nullable(Of Long)

        Private providerField As Integer

        Private linkingTargetTypeField As String

        ''' <summary>
        ''' Second single-value filter beside brandNo; a request with both left without a value
        ''' sends two nil elements.
        ''' </summary>
        Private genericArticleIdField As System.Nullable(Of Long)

        ''' <summary>
        ''' A plain Long can be assigned directly through VB's widening conversion to Nullable(Of
        ''' Long), for example brandNo = 123. Reading brandNo.HasValue afterwards tells an unset
        ''' filter from a real number.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property brandNo() As System.Nullable(Of Long)
            Get
                Return Me.brandNoField
            End Get
            Set(value As System.Nullable(Of Long))
                Me.brandNoField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property country() As String
            Get
                Return Me.countryField
            End Get
            Set(value As String)
                Me.countryField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property lang() As String
            Get
                Return Me.langField
            End Get
            Set(value As String)
                Me.langField = value
            End Set
        End Property

        Public Property sort() As Integer
            Get
                Return Me.sortField
            End Get
            Set(value As Integer)
                Me.sortField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property assemblyGroupNodeId() As System.Nullable(Of Long)
            Get
                Return Me.assemblyGroupNodeIdField
            End Get
            Set(value As System.Nullable(Of Long))
                Me.assemblyGroupNodeIdField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property linkingTargetId() As System.Nullable(Of Long)
            Get
                Return Me.linkingTargetIdField
            End Get
            Set(value As System.Nullable(Of Long))
                Me.linkingTargetIdField = value
            End Set
        End Property

        ''' <summary>
        ''' No validation: any Integer, including 0 and negatives, is stored and serialized as is.
        ''' </summary>
        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set(value As Integer)
                Me.providerField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property linkingTargetType() As String
            Get
                Return Me.linkingTargetTypeField
            End Get
            Set(value As String)
                Me.linkingTargetTypeField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property genericArticleId() As System.Nullable(Of Long)
            Get
                Return Me.genericArticleIdField
            End Get
            Set(value As System.Nullable(Of Long))
                Me.genericArticleIdField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' One row of the version-3 article-id result, filled by deserialization into
    ''' ArticleIds3RecordSeq.array. Every member is nillable, so any id or name can arrive as
    ''' Nothing. Reading .Value on articleId, brandNo or another nullable member of such a row
    ''' throws InvalidOperationException, so test HasValue first.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class ArticleIds3Record

        ''' <summary>
        ''' Link id kept apart from articleId; either may be nil independently of the other.
        ''' </summary>
        Private articleLinkIdField As System.Nullable(Of Long)

        ''' <summary>
        ''' Numeric brand id; brandName is a separate String member in the same row, and either can
        ''' be nil without the other.
        ''' </summary>
        Private brandNoField As System.Nullable(Of Long)

        Private brandNameField As String

        Private articleIdField As System.Nullable(Of Long)

        ''' <summary>
        ''' The only Nullable(Of Integer) in the record, and unlike the Integer sort of the requests
        ''' it can arrive as nil. Ordering rows by it therefore needs a rule for missing values,
        ''' such as placing HasValue = False rows last.
        ''' </summary>
        Private sortNoField As System.Nullable(Of Integer)

        ''' <summary>
        ''' Text, held separately from the numeric articleId; nothing here converts between the two.
        ''' </summary>
        Private articleNoField As String

        Private genericArticleNameField As String

        ''' <summary>
        ''' Nullable(Of Long) in the record of both versions, while the requests send this filter as
        ''' a StringList, a LongList or a single Nullable(Of Long), depending on the class.
        ''' </summary>
        Private genericArticleIdField As System.Nullable(Of Long)

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property articleLinkId() As System.Nullable(Of Long)
            Get
                Return Me.articleLinkIdField
            End Get
            Set(value As System.Nullable(Of Long))
                Me.articleLinkIdField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property brandNo() As System.Nullable(Of Long)
            Get
                Return Me.brandNoField
            End Get
            Set(value As System.Nullable(Of Long))
                Me.brandNoField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property brandName() As String
            Get
                Return Me.brandNameField
            End Get
            Set(value As String)
                Me.brandNameField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property articleId() As System.Nullable(Of Long)
            Get
                Return Me.articleIdField
            End Get
            Set(value As System.Nullable(Of Long))
                Me.articleIdField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property sortNo() As System.Nullable(Of Integer)
            Get
                Return Me.sortNoField
            End Get
            Set(value As System.Nullable(Of Integer))
                Me.sortNoField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property articleNo() As String
            Get
                Return Me.articleNoField
            End Get
            Set(value As String)
                Me.articleNoField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property genericArticleName() As String
            Get
                Return Me.genericArticleNameField
            End Get
            Set(value As String)
                Me.genericArticleNameField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property genericArticleId() As System.Nullable(Of Long)
            Get
                Return Me.genericArticleIdField
            End Get
            Set(value As System.Nullable(Of Long))
                Me.genericArticleIdField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Holds the version-3 rows next to a separate empty flag. Nothing here keeps the two
    ''' consistent: empty is whatever was received, and array may still be Nothing or have zero
    ''' length. Test array before indexing rather than relying on empty alone.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class ArticleIds3RecordSeq

        ''' <summary>
        ''' A Boolean, so it always has a value after deserialization; it stays False if the element
        ''' was missing.
        ''' </summary>
        Private emptyField As Boolean

        ''' <summary>
        ''' A nil array element becomes Nothing rather than a zero-length array, so For Each over
        ''' array needs a null check first or it throws NullReferenceException.
        ''' </summary>
        Private arrayField() As ArticleIds3Record

        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set(value As Boolean)
                Me.emptyField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property array() As ArticleIds3Record()
            Get
                Return Me.arrayField
            End Get
            Set(value As ArticleIds3Record())
                Me.arrayField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Response envelope for the version-3 query: status and statusText describe the outcome, and
    ''' data holds the rows. Reaching a row takes two steps, data and then data.array, and either
    ''' can be Nothing. For instance, response.data.array(0) throws when data was nil.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class ArticleIds3Response

        ''' <summary>
        ''' Integer with no nillable marking; if the element is absent the property stays 0, which
        ''' this class cannot tell apart from a received 0.
        ''' </summary>
        Private statusField As Integer

        ''' <summary>
        ''' Free text next to status; nillable, so it may be Nothing even when status holds a
        ''' number.
        ''' </summary>
        Private statusTextField As String

        ''' <summary>
        ''' Nillable sequence object; Nothing here means neither rows nor an empty flag were
        ''' received.
        ''' </summary>
        Private dataField As ArticleIds3RecordSeq

        Public Property status() As Integer
            Get
                Return Me.statusField
            End Get
            Set(value As Integer)
                Me.statusField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property statusText() As String
            Get
                Return Me.statusTextField
            End Get
            Set(value As String)
                Me.statusTextField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property data() As ArticleIds3RecordSeq
            Get
                Return Me.dataField
            End Get
            Set(value As ArticleIds3RecordSeq)
                Me.dataField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Version-3 query whose brandNo and genericArticleId are LongList values. Otherwise it matches
    ''' ArticleIds3StringListRequest and ArticleIds3SingleRequest member for member, including the
    ''' nillable assemblyGroupNodeId.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class ArticleIds3Request

        ''' <summary>
        ''' LongList brand filter; Nothing sends a nil element.
        ''' </summary>
        Private brandNoField As LongList

        Private countryField As String

        Private langField As String

        Private sortField As Integer

        Private assemblyGroupNodeIdField As System.Nullable(Of Long)

        Private linkingTargetIdField As System.Nullable(Of Long)

        Private providerField As Integer

        Private linkingTargetTypeField As String

        ''' <summary>
        ''' Second LongList filter, nillable like brandNo and set independently of it.
        ''' </summary>
        Private genericArticleIdField As LongList

        ''' <summary>
        ''' Property names match those of the StringList and Single variants, so setter code looks
        ''' alike across the three classes while the assigned types differ.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property brandNo() As LongList
            Get
                Return Me.brandNoField
            End Get
            Set(value As LongList)
                Me.brandNoField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property country() As String
            Get
                Return Me.countryField
            End Get
            Set(value As String)
                Me.countryField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property lang() As String
            Get
                Return Me.langField
            End Get
            Set(value As String)
                Me.langField = value
            End Set
        End Property

        ''' <summary>
        ''' Sent as 0 when unset, as in every request class of this family.
        ''' </summary>
        Public Property sort() As Integer
            Get
                Return Me.sortField
            End Get
            Set(value As Integer)
                Me.sortField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property assemblyGroupNodeId() As System.Nullable(Of Long)
            Get
                Return Me.assemblyGroupNodeIdField
            End Get
            Set(value As System.Nullable(Of Long))
                Me.assemblyGroupNodeIdField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property linkingTargetId() As System.Nullable(Of Long)
            Get
                Return Me.linkingTargetIdField
            End Get
            Set(value As System.Nullable(Of Long))
                Me.linkingTargetIdField = value
            End Set
        End Property

        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set(value As Integer)
                Me.providerField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property linkingTargetType() As String
            Get
                Return Me.linkingTargetTypeField
            End Get
            Set(value As String)
                Me.linkingTargetTypeField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property genericArticleId() As LongList
            Get
                Return Me.genericArticleIdField
            End Get
            Set(value As LongList)
                Me.genericArticleIdField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Version-2 counterpart of ArticleIds3StringListRequest with one difference:
    ''' assemblyGroupNodeId is a plain Long without the nillable marking. Every version-2 request
    ''' therefore sends a number for it, 0 when unassigned, and nil cannot be expressed through
    ''' these types.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class ArticleIds2StringListRequest

        Private brandNoField As StringList

        Private countryField As String

        Private langField As String

        Private sortField As Integer

        ''' <summary>
        ''' Long, not Nullable(Of Long), so the default 0 is written when the caller never sets it.
        ''' </summary>
        Private assemblyGroupNodeIdField As Long

        Private linkingTargetIdField As System.Nullable(Of Long)

        Private providerField As Integer

        Private linkingTargetTypeField As String

        Private genericArticleIdField As StringList

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property brandNo() As StringList
            Get
                Return Me.brandNoField
            End Get
            Set(value As StringList)
                Me.brandNoField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property country() As String
            Get
                Return Me.countryField
            End Get
            Set(value As String)
                Me.countryField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property lang() As String
            Get
                Return Me.langField
            End Get
            Set(value As String)
                Me.langField = value
            End Set
        End Property

        Public Property sort() As Integer
            Get
                Return Me.sortField
            End Get
            Set(value As Integer)
                Me.sortField = value
            End Set
        End Property

        ''' <summary>
        ''' No SoapElement attribute, since a Long can never be Nothing; compare the nillable
        ''' property of the same name in ArticleIds3StringListRequest.
        ''' </summary>
        Public Property assemblyGroupNodeId() As Long
            Get
                Return Me.assemblyGroupNodeIdField
            End Get
            Set(value As Long)
                Me.assemblyGroupNodeIdField = value
            End Set
        End Property

        ''' <summary>
        ''' Still nillable in version 2; only the node id differs between the families in this
        ''' respect.
        ''' </summary>
        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property linkingTargetId() As System.Nullable(Of Long)
            Get
                Return Me.linkingTargetIdField
            End Get
            Set(value As System.Nullable(Of Long))
                Me.linkingTargetIdField = value
            End Set
        End Property

        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set(value As Integer)
                Me.providerField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property linkingTargetType() As String
            Get
                Return Me.linkingTargetTypeField
            End Get
            Set(value As String)
                Me.linkingTargetTypeField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property genericArticleId() As StringList
            Get
                Return Me.genericArticleIdField
            End Get
            Set(value As StringList)
                Me.genericArticleIdField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Version-2 single-value request. brandNo and genericArticleId are Nullable(Of Long) as in
    ''' ArticleIds3SingleRequest, while assemblyGroupNodeId is a plain Long that always goes out.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class ArticleIds2SingleRequest

        ''' <summary>
        ''' A missing brand is sent as nil here, whereas a missing node id is sent as 0, so the two
        ''' absent cases look different on the wire.
        ''' </summary>
        Private brandNoField As System.Nullable(Of Long)

        Private countryField As String

        Private langField As String

        Private sortField As Integer

        ''' <summary>
        ''' Always written; assigning it is the only way to send something other than 0.
        ''' </summary>
        Private assemblyGroupNodeIdField As Long

        Private linkingTargetIdField As System.Nullable(Of Long)

        Private providerField As Integer

        Private linkingTargetTypeField As String

        Private genericArticleIdField As System.Nullable(Of Long)

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property brandNo() As System.Nullable(Of Long)
            Get
                Return Me.brandNoField
            End Get
            Set(value As System.Nullable(Of Long))
                Me.brandNoField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property country() As String
            Get
                Return Me.countryField
            End Get
            Set(value As String)
                Me.countryField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property lang() As String
            Get
                Return Me.langField
            End Get
            Set(value As String)
                Me.langField = value
            End Set
        End Property

        Public Property sort() As Integer
            Get
                Return Me.sortField
            End Get
            Set(value As Integer)
                Me.sortField = value
            End Set
        End Property

        ''' <summary>
        ''' Accepts any Long, including 0 and negatives, without checks.
        ''' </summary>
        Public Property assemblyGroupNodeId() As Long
            Get
                Return Me.assemblyGroupNodeIdField
            End Get
            Set(value As Long)
                Me.assemblyGroupNodeIdField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property linkingTargetId() As System.Nullable(Of Long)
            Get
                Return Me.linkingTargetIdField
            End Get
            Set(value As System.Nullable(Of Long))
                Me.linkingTargetIdField = value
            End Set
        End Property

        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set(value As Integer)
                Me.providerField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property linkingTargetType() As String
            Get
                Return Me.linkingTargetTypeField
            End Get
            Set(value As String)
                Me.linkingTargetTypeField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property genericArticleId() As System.Nullable(Of Long)
            Get
                Return Me.genericArticleIdField
            End Get
            Set(value As System.Nullable(Of Long))
                Me.genericArticleIdField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Same eight members and types as ArticleIds3Record, yet a distinct class. A version-2 row
    ''' therefore cannot be assigned to a version-3 variable, and code handling both must copy the
    ''' members or be written once per type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class ArticleIds2Record

        ''' <summary>
        ''' Link id, nillable like every member of this record.
        ''' </summary>
        Private articleLinkIdField As System.Nullable(Of Long)

        Private brandNoField As System.Nullable(Of Long)

        Private brandNameField As String

        ''' <summary>
        ''' Numeric article id; check HasValue before use, since a nil element leaves it without a
        ''' value.
        ''' </summary>
        Private articleIdField As System.Nullable(Of Long)

        ''' <summary>
        ''' Nullable(Of Integer) as in version 3, so missing sort numbers need the same handling.
        ''' </summary>
        Private sortNoField As System.Nullable(Of Integer)

        Private articleNoField As String

        Private genericArticleNameField As String

        Private genericArticleIdField As System.Nullable(Of Long)

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property articleLinkId() As System.Nullable(Of Long)
            Get
                Return Me.articleLinkIdField
            End Get
            Set(value As System.Nullable(Of Long))
                Me.articleLinkIdField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property brandNo() As System.Nullable(Of Long)
            Get
                Return Me.brandNoField
            End Get
            Set(value As System.Nullable(Of Long))
                Me.brandNoField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property brandName() As String
            Get
                Return Me.brandNameField
            End Get
            Set(value As String)
                Me.brandNameField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property articleId() As System.Nullable(Of Long)
            Get
                Return Me.articleIdField
            End Get
            Set(value As System.Nullable(Of Long))
                Me.articleIdField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property sortNo() As System.Nullable(Of Integer)
            Get
                Return Me.sortNoField
            End Get
            Set(value As System.Nullable(Of Integer))
                Me.sortNoField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property articleNo() As String
            Get
                Return Me.articleNoField
            End Get
            Set(value As String)
                Me.articleNoField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property genericArticleName() As String
            Get
                Return Me.genericArticleNameField
            End Get
            Set(value As String)
                Me.genericArticleNameField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property genericArticleId() As System.Nullable(Of Long)
            Get
                Return Me.genericArticleIdField
            End Get
            Set(value As System.Nullable(Of Long))
                Me.genericArticleIdField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Sequence wrapper for version-2 rows, with the same empty-plus-array shape as
    ''' ArticleIds3RecordSeq and the same need to test array for Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class ArticleIds2RecordSeq

        ''' <summary>
        ''' Boolean flag, False by default and independent of the array contents.
        ''' </summary>
        Private emptyField As Boolean

        Private arrayField() As ArticleIds2Record

        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set(value As Boolean)
                Me.emptyField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property array() As ArticleIds2Record()
            Get
                Return Me.arrayField
            End Get
            Set(value As ArticleIds2Record())
                Me.arrayField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Version-2 response envelope; data is an ArticleIds2RecordSeq, so only version-2 rows can
    ''' arrive here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class ArticleIds2Response

        ''' <summary>
        ''' Default 0 applies if no status element was received.
        ''' </summary>
        Private statusField As Integer

        Private statusTextField As String

        Private dataField As ArticleIds2RecordSeq

        Public Property status() As Integer
            Get
                Return Me.statusField
            End Get
            Set(value As Integer)
                Me.statusField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property statusText() As String
            Get
                Return Me.statusTextField
            End Get
            Set(value As String)
                Me.statusTextField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property data() As ArticleIds2RecordSeq
            Get
                Return Me.dataField
            End Get
            Set(value As ArticleIds2RecordSeq)
                Me.dataField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Version-2 query with LongList filters. assemblyGroupNodeId is again a plain Long, so this
    ''' class differs from ArticleIds3Request only in that member's type.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class ArticleIds2Request

        Private brandNoField As LongList

        Private countryField As String

        Private langField As String

        Private sortField As Integer

        ''' <summary>
        ''' Always sent; 0 unless the caller assigns a node id.
        ''' </summary>
        Private assemblyGroupNodeIdField As Long

        Private linkingTargetIdField As System.Nullable(Of Long)

        Private providerField As Integer

        Private linkingTargetTypeField As String

        ''' <summary>
        ''' Nillable LongList; Nothing is sent as a nil element.
        ''' </summary>
        Private genericArticleIdField As LongList

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property brandNo() As LongList
            Get
                Return Me.brandNoField
            End Get
            Set(value As LongList)
                Me.brandNoField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property country() As String
            Get
                Return Me.countryField
            End Get
            Set(value As String)
                Me.countryField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property lang() As String
            Get
                Return Me.langField
            End Get
            Set(value As String)
                Me.langField = value
            End Set
        End Property

        Public Property sort() As Integer
            Get
                Return Me.sortField
            End Get
            Set(value As Integer)
                Me.sortField = value
            End Set
        End Property

        ''' <summary>
        ''' Plain Long property with no nillable marking, matching the other version-2 requests.
        ''' </summary>
        Public Property assemblyGroupNodeId() As Long
            Get
                Return Me.assemblyGroupNodeIdField
            End Get
            Set(value As Long)
                Me.assemblyGroupNodeIdField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property linkingTargetId() As System.Nullable(Of Long)
            Get
                Return Me.linkingTargetIdField
            End Get
            Set(value As System.Nullable(Of Long))
                Me.linkingTargetIdField = value
            End Set
        End Property

        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set(value As Integer)
                Me.providerField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property linkingTargetType() As String
            Get
                Return Me.linkingTargetTypeField
            End Get
            Set(value As String)
                Me.linkingTargetTypeField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property genericArticleId() As LongList
            Get
                Return Me.genericArticleIdField
            End Get
            Set(value As LongList)
                Me.genericArticleIdField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' A row holding one nillable accessory id. A row can exist yet have articleAccessoryId without
    ''' a value, so a list of ids built from these rows should skip HasValue = False entries.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class ArticleHasAccessoryListRecord

        ''' <summary>
        ''' The record's only field, nillable like the record members of the article-id rows.
        ''' </summary>
        Private articleAccessoryIdField As System.Nullable(Of Long)

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property articleAccessoryId() As System.Nullable(Of Long)
            Get
                Return Me.articleAccessoryIdField
            End Get
            Set(value As System.Nullable(Of Long))
                Me.articleAccessoryIdField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Sequence of accessory rows with the same empty flag and nillable array as the article-id
    ''' sequences; both must be checked, as neither is derived from the other.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class ArticleHasAccessoryListRecordSeq

        Private emptyField As Boolean

        Private arrayField() As ArticleHasAccessoryListRecord

        Public Property empty() As Boolean
            Get
                Return Me.emptyField
            End Get
            Set(value As Boolean)
                Me.emptyField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property array() As ArticleHasAccessoryListRecord()
            Get
                Return Me.arrayField
            End Get
            Set(value As ArticleHasAccessoryListRecord())
                Me.arrayField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Response envelope for the accessory query, with status, statusText and a nillable sequence,
    ''' each received independently.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class ArticleHasAccessoryListResponse

        Private statusField As Integer

        Private statusTextField As String

        Private dataField As ArticleHasAccessoryListRecordSeq

        Public Property status() As Integer
            Get
                Return Me.statusField
            End Get
            Set(value As Integer)
                Me.statusField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property statusText() As String
            Get
                Return Me.statusTextField
            End Get
            Set(value As String)
                Me.statusTextField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property data() As ArticleHasAccessoryListRecordSeq
            Get
                Return Me.dataField
            End Get
            Set(value As ArticleHasAccessoryListRecordSeq)
                Me.dataField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Accessory query parameters. articleId is a plain Long, and it is always sent, as are
    ''' universalFlag and provider. motorId, modelId, manuId and carId are nullable, so any of them
    ''' can be sent as nil. Unlike the article-id requests, this class has no lang member.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class ArticleHasAccessoryListRequest

        ''' <summary>
        ''' Boolean with no nillable marking, so an unset flag is sent as False.
        ''' </summary>
        Private universalFlagField As Boolean

        ''' <summary>
        ''' Nullable, so HasValue = False is written as nil rather than 0.
        ''' </summary>
        Private motorIdField As System.Nullable(Of Long)

        Private countryField As String

        ''' <summary>
        ''' The only Long here without a Nullable wrapper; leaving it unassigned sends 0 as the
        ''' article id.
        ''' </summary>
        Private articleIdField As Long

        ''' <summary>
        ''' Nullable like motorId; each of these four ids can be set or left nil on its own.
        ''' </summary>
        Private modelIdField As System.Nullable(Of Long)

        Private manuIdField As System.Nullable(Of Long)

        Private carIdField As System.Nullable(Of Long)

        Private providerField As Integer

        Public Property universalFlag() As Boolean
            Get
                Return Me.universalFlagField
            End Get
            Set(value As Boolean)
                Me.universalFlagField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property motorId() As System.Nullable(Of Long)
            Get
                Return Me.motorIdField
            End Get
            Set(value As System.Nullable(Of Long))
                Me.motorIdField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property country() As String
            Get
                Return Me.countryField
            End Get
            Set(value As String)
                Me.countryField = value
            End Set
        End Property

        ''' <summary>
        ''' No SoapElement attribute, as a Long cannot be Nothing.
        ''' </summary>
        Public Property articleId() As Long
            Get
                Return Me.articleIdField
            End Get
            Set(value As Long)
                Me.articleIdField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property modelId() As System.Nullable(Of Long)
            Get
                Return Me.modelIdField
            End Get
            Set(value As System.Nullable(Of Long))
                Me.modelIdField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property manuId() As System.Nullable(Of Long)
            Get
                Return Me.manuIdField
            End Get
            Set(value As System.Nullable(Of Long))
                Me.manuIdField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property carId() As System.Nullable(Of Long)
            Get
                Return Me.carIdField
            End Get
            Set(value As System.Nullable(Of Long))
                Me.carIdField = value
            End Set
        End Property

        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set(value As Integer)
                Me.providerField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Response envelope for the document lookup by docId. It has the same status, statusText and
    ''' nillable data layout as the other responses, with data typed as
    ''' ArticleDocumentsByDocIdRecordSeq.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class ArticleDocumentsByDocIdResponse

        Private statusField As Integer

        Private statusTextField As String

        ''' <summary>
        ''' Nillable; test for Nothing before reading its members.
        ''' </summary>
        Private dataField As ArticleDocumentsByDocIdRecordSeq

        Public Property status() As Integer
            Get
                Return Me.statusField
            End Get
            Set(value As Integer)
                Me.statusField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property statusText() As String
            Get
                Return Me.statusTextField
            End Get
            Set(value As String)
                Me.statusTextField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property data() As ArticleDocumentsByDocIdRecordSeq
            Get
                Return Me.dataField
            End Get
            Set(value As ArticleDocumentsByDocIdRecordSeq)
                Me.dataField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Document lookup keyed by text: docId is a String, while thumbFlag and provider are value
    ''' types that are always sent.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class ArticleDocumentsByDocIdRequest

        ''' <summary>
        ''' Nillable, so a request with docId left as Nothing still serializes and sends a nil
        ''' docId.
        ''' </summary>
        Private docIdField As String

        ''' <summary>
        ''' Boolean, sent as False when not set.
        ''' </summary>
        Private thumbFlagField As Boolean

        Private providerField As Integer

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property docId() As String
            Get
                Return Me.docIdField
            End Get
            Set(value As String)
                Me.docIdField = value
            End Set
        End Property

        Public Property thumbFlag() As Boolean
            Get
                Return Me.thumbFlagField
            End Get
            Set(value As Boolean)
                Me.thumbFlagField = value
            End Set
        End Property

        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set(value As Integer)
                Me.providerField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Response envelope for the article document query, with data typed as
    ''' ArticleDocumentsRecordSeq; check data for Nothing before reading it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class ArticleDocumentsResponse

        Private statusField As Integer

        Private statusTextField As String

        Private dataField As ArticleDocumentsRecordSeq

        Public Property status() As Integer
            Get
                Return Me.statusField
            End Get
            Set(value As Integer)
                Me.statusField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property statusText() As String
            Get
                Return Me.statusTextField
            End Get
            Set(value As String)
                Me.statusTextField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property data() As ArticleDocumentsRecordSeq
            Get
                Return Me.dataField
            End Get
            Set(value As ArticleDocumentsRecordSeq)
                Me.dataField = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Article document query. articleId is a plain Long and always sent, articleLinkId and
    ''' docTypeId are nullable, and country and lang are nillable strings.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.1"), _
     System.SerializableAttribute(), _
     System.Diagnostics.DebuggerStepThroughAttribute(), _
     System.ComponentModel.DesignerCategoryAttribute("code"), _
     System.Xml.Serialization.SoapTypeAttribute([Namespace]:="http://articles.datatype.tocinterface.cat.tecdoc.net")> _
    Public Class ArticleDocumentsRequest

        ''' <summary>
        ''' Nullable link id that can be sent as nil beside the required numeric articleId.
        ''' </summary>
        Private articleLinkIdField As System.Nullable(Of Long)

        Private countryField As String

        ''' <summary>
        ''' Plain Long, so 0 is sent if the caller never assigns an article id.
        ''' </summary>
        Private articleIdField As Long

        Private langField As String

        ''' <summary>
        ''' Nullable document type filter; without a value it is written as a nil element.
        ''' </summary>
        Private docTypeIdField As System.Nullable(Of Long)

        Private providerField As Integer

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property articleLinkId() As System.Nullable(Of Long)
            Get
                Return Me.articleLinkIdField
            End Get
            Set(value As System.Nullable(Of Long))
                Me.articleLinkIdField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property country() As String
            Get
                Return Me.countryField
            End Get
            Set(value As String)
                Me.countryField = value
            End Set
        End Property

        Public Property articleId() As Long
            Get
                Return Me.articleIdField
            End Get
            Set(value As Long)
                Me.articleIdField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property lang() As String
            Get
                Return Me.langField
            End Get
            Set(value As String)
                Me.langField = value
            End Set
        End Property

        <System.Xml.Serialization.SoapElementAttribute(IsNullable:=True)> _
        Public Property docTypeId() As System.Nullable(Of Long)
            Get
                Return Me.docTypeIdField
            End Get
            Set(value As System.Nullable(Of Long))
                Me.docTypeIdField = value
            End Set
        End Property

        Public Property provider() As Integer
            Get
                Return Me.providerField
            End Get
            Set(value As Integer)
                Me.providerField = value
            End Set
        End Property
    End Class

End Namespace
