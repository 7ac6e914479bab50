' Request, response and record types that TecdocToCatService's operations name and no file of the
' folder held, written from those operations: a response carries status, statusText and its record
' sequence (data), a sequence its records (array), as every response and sequence of the proxy does;
' a request the provider and language that every request names. Members that no caller reads are
' not written.
Namespace TecDocProxy

    ''' <summary>
    ''' Record with no members: an instance carries nothing beyond its type, so a sequence of these
    ''' tells a reader only whether its array is set and how many elements it holds.
    ''' </summary>
    <System.Serializable()>  _
    Public Class AxleIdByTypeManCriteria3Record
    End Class

    ''' <summary>
    ''' Sequence shape used by every RecordSeq type here: a Boolean flag and an array that are set
    ''' independently, so nothing in the type keeps empty in step with array being Nothing or
    ''' zero-length.
    ''' </summary>
    <System.Serializable()>  _
    Public Class AxleIdByTypeManCriteria3RecordSeq
        ''' <summary>
        ''' A Boolean property defaults to False, so a sequence built in code reports non-empty
        ''' until empty is set explicitly.
        ''' </summary>
        Public Property empty As Boolean
        ''' <summary>
        ''' Array properties are Nothing until assigned, so code that reads array.Length or loops
        ''' over array needs a value set first.
        ''' </summary>
        Public Property array As AxleIdByTypeManCriteria3Record()
    End Class

    <System.Serializable()>  _
    Public Class AxleKeyNumbersRecord
    End Class

    <System.Serializable()>  _
    Public Class AxleKeyNumbersRecordSeq
        Public Property empty As Boolean
        Public Property array As AxleKeyNumbersRecord()
    End Class

    ''' <summary>
    ''' Request shape shared by most requests here: provider defaults to 0 and lang to Nothing on a
    ''' new instance, so both must be filled before the request is sent.
    ''' </summary>
    <System.Serializable()>  _
    Public Class AxleKeyNumbersRequest
        Public Property provider As Integer
        Public Property lang As String
    End Class

    ''' <summary>
    ''' Response shape shared by most responses here: status and statusText sit beside data, and
    ''' data is Nothing until set, so reading data.array needs data present first.
    ''' </summary>
    <System.Serializable()>  _
    Public Class AxleKeyNumbersResponse
        Public Property status As Integer
        Public Property statusText As String
        Public Property data As AxleKeyNumbersRecordSeq
    End Class

    ''' <summary>
    ''' Another member-less record; its sequence and response below repeat the common shapes
    ''' unchanged.
    ''' </summary>
    <System.Serializable()>  _
    Public Class AxleModelsRecord
    End Class

    <System.Serializable()>  _
    Public Class AxleModelsRecordSeq
        Public Property empty As Boolean
        Public Property array As AxleModelsRecord()
    End Class

    <System.Serializable()>  _
    Public Class AxleModelsRequest
        Public Property provider As Integer
        Public Property lang As String
    End Class

    <System.Serializable()>  _
    Public Class AxleModelsResponse
        Public Property status As Integer
        Public Property statusText As String
        Public Property data As AxleModelsRecordSeq
    End Class

    <System.Serializable()>  _
    Public Class AxleStylesRecord
    End Class

    <System.Serializable()>  _
    Public Class AxleStylesRecordSeq
        Public Property empty As Boolean
        Public Property array As AxleStylesRecord()
    End Class

    <System.Serializable()>  _
    Public Class AxleStylesRequest
        Public Property provider As Integer
        Public Property lang As String
    End Class

    <System.Serializable()>  _
    Public Class AxleStylesResponse
        Public Property status As Integer
        Public Property statusText As String
        Public Property data As AxleStylesRecordSeq
    End Class

    <System.Serializable()>  _
    Public Class AxleTypesRecord
    End Class

    <System.Serializable()>  _
    Public Class AxleTypesRecordSeq
        Public Property empty As Boolean
        Public Property array As AxleTypesRecord()
    End Class

    <System.Serializable()>  _
    Public Class AxleTypesRequest
        Public Property provider As Integer
        Public Property lang As String
    End Class

    <System.Serializable()>  _
    Public Class AxleTypesResponse
        Public Property status As Integer
        Public Property statusText As String
        Public Property data As AxleTypesRecordSeq
    End Class

    ''' <summary>
    ''' Same member-less pattern as the other records, under a numbered name; its request and
    ''' response repeat the common shapes.
    ''' </summary>
    <System.Serializable()>  _
    Public Class AxlesManufacturers2Record
    End Class

    <System.Serializable()>  _
    Public Class AxlesManufacturers2RecordSeq
        Public Property empty As Boolean
        Public Property array As AxlesManufacturers2Record()
    End Class

    <System.Serializable()>  _
    Public Class AxlesManufacturers2Request
        Public Property provider As Integer
        Public Property lang As String
    End Class

    <System.Serializable()>  _
    Public Class AxlesManufacturers2Response
        Public Property status As Integer
        Public Property statusText As String
        Public Property data As AxlesManufacturers2RecordSeq
    End Class

    <System.Serializable()>  _
    Public Class BrandsForAssortmentRecord
    End Class

    <System.Serializable()>  _
    Public Class BrandsForAssortmentRecordSeq
        Public Property empty As Boolean
        Public Property array As BrandsForAssortmentRecord()
    End Class

    <System.Serializable()>  _
    Public Class BrandsForAssortmentRequest
        Public Property provider As Integer
        Public Property lang As String
    End Class

    <System.Serializable()>  _
    Public Class BrandsForAssortmentResponse
        Public Property status As Integer
        Public Property statusText As String
        Public Property data As BrandsForAssortmentRecordSeq
    End Class

    ''' <summary>
    ''' Tree node record whose ids and hasChilds are Nullable: each may be Nothing, and reading
    ''' through GetValueOrDefault turns a missing id into 0 and a missing hasChilds into False, so a
    ''' maintainer who needs to tell absent from 0 must test HasValue.
    ''' </summary>
    <System.Serializable()>  _
    Public Class ChildNodesAllLinkingTarget2Record
        Public Property assemblyGroupName As String
        Public Property assemblyGroupNodeId As System.Nullable(Of Long)
        Public Property hasChilds As System.Nullable(Of Boolean)
        Public Property parentNodeId As System.Nullable(Of Long)
    End Class

    ''' <summary>
    ''' Same members as the other sequences, declared in the opposite order.
    ''' </summary>
    <System.Serializable()>  _
    Public Class ChildNodesAllLinkingTarget2RecordSeq
        Public Property array As ChildNodesAllLinkingTarget2Record()
        Public Property empty As Boolean
    End Class

    ''' <summary>
    ''' Wider than the two-member requests: childNodes is a plain Boolean and so False when not set,
    ''' while parentNodeId stays Nothing rather than 0 until assigned.
    ''' </summary>
    <System.Serializable()>  _
    Public Class ChildNodesAllLinkingTarget2Request
        Public Property childNodes As Boolean
        Public Property lang As String
        Public Property linkingTargetType As String
        Public Property parentNodeId As System.Nullable(Of Long)
        Public Property provider As Integer
    End Class

    ''' <summary>
    ''' This response has only data and status, with no statusText, so code written against the
    ''' common response shape cannot read a status text from it.
    ''' </summary>
    <System.Serializable()>  _
    Public Class ChildNodesAllLinkingTarget2Response
        Public Property data As ChildNodesAllLinkingTarget2RecordSeq
        Public Property status As Integer
    End Class

    <System.Serializable()>  _
    Public Class ChildNodesAllLinkingTargetShortCut2Request
        Public Property provider As Integer
        Public Property lang As String
    End Class

    ''' <summary>
    ''' Article record mixing Nullable numbers with plain strings: brandNo or genericArticleId may
    ''' be Nothing, and the names may be Nothing as well, so each needs its own check.
    ''' </summary>
    <System.Serializable()>  _
    Public Class GenericArticlesByManufacturer6Record
        Public Property articleNormName As String
        Public Property brandName As String
        Public Property brandNo As System.Nullable(Of Long)
        Public Property genericArticleId As System.Nullable(Of Long)
    End Class

    <System.Serializable()>  _
    Public Class GenericArticlesByManufacturer6RecordSeq
        Public Property array As GenericArticlesByManufacturer6Record()
        Public Property empty As Boolean
    End Class

    ''' <summary>
    ''' This request and the StringList one below have identical members but are distinct types, so
    ''' an instance of one cannot be passed where the other is expected.
    ''' </summary>
    <System.Serializable()>  _
    Public Class GenericArticlesByManufacturer6SingleRequest
        Public Property provider As Integer
        Public Property lang As String
    End Class

    <System.Serializable()>  _
    Public Class GenericArticlesByManufacturer6StringListRequest
        Public Property provider As Integer
        Public Property lang As String
    End Class

    <System.Serializable()>  _
    Public Class KeyValuesForTraderModeRecord
    End Class

    <System.Serializable()>  _
    Public Class KeyValuesForTraderModeRecordSeq
        Public Property empty As Boolean
        Public Property array As KeyValuesForTraderModeRecord()
    End Class

    <System.Serializable()>  _
    Public Class KeyValuesForTraderModeRequest
        Public Property provider As Integer
        Public Property lang As String
    End Class

    <System.Serializable()>  _
    Public Class KeyValuesForTraderModeResponse
        Public Property status As Integer
        Public Property statusText As String
        Public Property data As KeyValuesForTraderModeRecordSeq
    End Class

    <System.Serializable()>  _
    Public Class LanguagesRecord
    End Class

    <System.Serializable()>  _
    Public Class LanguagesRecordSeq
        Public Property empty As Boolean
        Public Property array As LanguagesRecord()
    End Class

    <System.Serializable()>  _
    Public Class LanguagesRequest
        Public Property provider As Integer
        Public Property lang As String
    End Class

    <System.Serializable()>  _
    Public Class LanguagesResponse
        Public Property status As Integer
        Public Property statusText As String
        Public Property data As LanguagesRecordSeq
    End Class

    ''' <summary>
    ''' Carries the same members as ChildNodesAllLinkingTarget2Request plus country and
    ''' linkingTargetId; both id properties are Nullable, so an unset id stays Nothing rather than
    ''' becoming 0.
    ''' </summary>
    <System.Serializable()>  _
    Public Class LinkedChildNodesAllLinkingTargetRequest
        Public Property childNodes As Boolean
        Public Property country As String
        Public Property lang As String
        Public Property linkingTargetId As System.Nullable(Of Long)
        Public Property linkingTargetType As String
        Public Property parentNodeId As System.Nullable(Of Long)
        Public Property provider As Integer
    End Class

    <System.Serializable()>  _
    Public Class LinkedChildNodesAllLinkingTargetShortCutRequest
        Public Property provider As Integer
        Public Property lang As String
    End Class

    <System.Serializable()>  _
    Public Class LinkedShortCutsRequest
        Public Property provider As Integer
        Public Property lang As String
    End Class

    ''' <summary>
    ''' Same two members as ManufacturerInfosByIdRequest below, but a separate type, so the two are
    ''' not interchangeable.
    ''' </summary>
    <System.Serializable()>  _
    Public Class ManufacturerInfosById2Request
        Public Property provider As Integer
        Public Property lang As String
    End Class

    <System.Serializable()>  _
    Public Class ManufacturerInfosByIdRecord
    End Class

    <System.Serializable()>  _
    Public Class ManufacturerInfosByIdRecordSeq
        Public Property empty As Boolean
        Public Property array As ManufacturerInfosByIdRecord()
    End Class

    <System.Serializable()>  _
    Public Class ManufacturerInfosByIdRequest
        Public Property provider As Integer
        Public Property lang As String
    End Class

    <System.Serializable()>  _
    Public Class ManufacturerInfosByIdResponse
        Public Property status As Integer
        Public Property statusText As String
        Public Property data As ManufacturerInfosByIdRecordSeq
    End Class

    ''' <summary>
    ''' Member-less record again; the response that carries it keeps the common status, statusText
    ''' and data shape.
    ''' </summary>
    <System.Serializable()>  _
    Public Class ShortCuts2Record
    End Class

    <System.Serializable()>  _
    Public Class ShortCuts2RecordSeq
        Public Property empty As Boolean
        Public Property array As ShortCuts2Record()
    End Class

    ''' <summary>
    ''' Integer status, text status and record sequence, like most responses here.
    ''' </summary>
    <System.Serializable()>  _
    Public Class ShortCuts2Response
        Public Property status As Integer
        Public Property statusText As String
        Public Property data As ShortCuts2RecordSeq
    End Class

End Namespace
