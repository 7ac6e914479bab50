' Stand-in for the record types of the TecDoc catalogue web service (Core.TecDocProxy), as the
' callers in 055, 022 and 024 read them: plain classes that TecdocToCatService fills.
Namespace Core.TecDocProxy
    Public Class ArticleDirectSearchAllNumbers2Request
        Public Property numberType As Integer
        Public Property country As String
        Public Property lang As String
        Public Property searchExact As Boolean
        Public Property provider As Integer
        Public Property articleNumber As String
        Public Property brandno As System.Nullable(Of Long)
        Public Property genericArticleId As System.Nullable(Of Long)
    End Class
    Public Class ArticleDirectSearchAllNumbersRecord
        Public Property numberType As System.Nullable(Of Integer)
        Public Property articleSearchNo As String
        Public Property brandNo As System.Nullable(Of Long)
        Public Property brandName As String
        Public Property articleName As String
        Public Property articleId As System.Nullable(Of Long)
        Public Property articleNo As String
        Public Property genericArticleId As System.Nullable(Of Long)
    End Class
    Public Class ArticleDirectSearchAllNumbersRecordSeq
        Public Property empty As Boolean
        Public Property array As ArticleDirectSearchAllNumbersRecord()
    End Class
    Public Class ArticleDirectSearchAllNumbersResponse
        Public Property status As Integer
        Public Property data As ArticleDirectSearchAllNumbersRecordSeq
    End Class
    Public Class ArticleDocumentsByDocIdRecord
        Public Property docId As String
        Public Property docFileType As String
        Public Property docData As Byte()
    End Class
    Public Class ArticleDocumentsByDocIdRecordSeq
        Public Property empty As Boolean
        Public Property array As ArticleDocumentsByDocIdRecord()
    End Class
    Public Class ArticleDocumentsByDocIdRequest
        Public Property docId As String
        Public Property thumbFlag As Boolean
        Public Property provider As Integer
    End Class
    Public Class ArticleDocumentsByDocIdResponse
        Public Property status As Integer
        Public Property data As ArticleDocumentsByDocIdRecordSeq
    End Class
    Public Class ArticleDocumentsRecord
        Public Property docFileName As String
        Public Property docTypeId As System.Nullable(Of Long)
        Public Property docId As String
        Public Property docTypeName As String
        Public Property docFileTypeName As String
    End Class
    Public Class ArticleDocumentsRecordSeq
        Public Property empty As Boolean
        Public Property array As ArticleDocumentsRecord()
    End Class
    Public Class ArticleIdPair
        Public Property articleId As Long
        Public Property articleLinkId As Long
    End Class
    Public Class ArticleIdPairSeq
        Public Property empty As Boolean
        Public Property array As ArticleIdPair()
    End Class
    Public Class ArticleIds2Record
        Public Property articleLinkId As System.Nullable(Of Long)
        Public Property brandNo As System.Nullable(Of Long)
        Public Property brandName As String
        Public Property articleId As System.Nullable(Of Long)
        Public Property sortNo As System.Nullable(Of Integer)
        Public Property articleNo As String
        Public Property genericArticleName As String
        Public Property genericArticleId As System.Nullable(Of Long)
    End Class
    Public Class ArticleIds2RecordSeq
        Public Property empty As Boolean
        Public Property array As ArticleIds2Record()
    End Class
    Public Class ArticleIds2Request
        Public Property brandNo As LongList
        Public Property country As String
        Public Property lang As String
        Public Property assemblyGroupNodeId As Long
        Public Property linkingTargetId As System.Nullable(Of Long)
        Public Property provider As Integer
        Public Property linkingTargetType As String
        Public Property genericArticleId As LongList
    End Class
    Public Class ArticleIds2Response
        Public Property status As Integer
        Public Property data As ArticleIds2RecordSeq
    End Class
    Public Class ArticleLinkedAllLinkingTarget2Request
        Public Property country As String
        Public Property articleId As Long
        Public Property lang As String
        Public Property linkingTargetId As System.Nullable(Of Long)
        Public Property provider As Integer
        Public Property linkingTargetType As String
        Public Property linkingTargetManuId As System.Nullable(Of Long)
    End Class
    Public Class ArticleLinkedAllLinkingTargetManufacturerRecord
        Public Property manuName As String
        Public Property manuId As System.Nullable(Of Long)
    End Class
    Public Class ArticleLinkedAllLinkingTargetManufacturerRecordSeq
        Public Property empty As Boolean
        Public Property array As ArticleLinkedAllLinkingTargetManufacturerRecord()
    End Class
    Public Class ArticleLinkedAllLinkingTargetManufacturerRequest
        Public Property provider As Integer
        Public Property country As String
        Public Property linkingTargetType As String
        Public Property articleId As Long
    End Class
    Public Class ArticleLinkedAllLinkingTargetManufacturerResponse
        Public Property status As Integer
        Public Property data As ArticleLinkedAllLinkingTargetManufacturerRecordSeq
    End Class
    Public Class ArticleLinkedAllLinkingTargetRecord
        Public Property articleLinkId As System.Nullable(Of Long)
        Public Property linkingTargetId As System.Nullable(Of Long)
        Public Property linkingTargetType As String
    End Class
    Public Class ArticleLinkedAllLinkingTargetRecordSeq
        Public Property empty As Boolean
        Public Property array As ArticleLinkedAllLinkingTargetRecord()
    End Class
    Public Class ArticleLinkedAllLinkingTargetResponse
        Public Property status As Integer
        Public Property data As ArticleLinkedAllLinkingTargetRecordSeq
    End Class
    Public Class ArticleLinkedAllLinkingTargetsByIds2Record
        Public Property articleLinkId As Long
        Public Property linkingTargetId As Long
        Public Property linkedVehicles As ArticleLinkedVehiclesByIdRecordSeq
    End Class
    Public Class ArticleLinkedAllLinkingTargetsByIds2RecordSeq
        Public Property empty As Boolean
        Public Property array As ArticleLinkedAllLinkingTargetsByIds2Record()
    End Class
    Public Class ArticleLinkedAllLinkingTargetsByIds2Request
        Public Property linkedArticlePairs As LinkedArticlePairSeq
        Public Property country As String
        Public Property articleId As Long
        Public Property lang As String
        Public Property provider As Integer
        Public Property linkingTargetType As String
        Public Property immediateAttributs As Boolean
    End Class
    Public Class ArticleLinkedAllLinkingTargetsByIds2Response
        Public Property status As Integer
        Public Property data As ArticleLinkedAllLinkingTargetsByIds2RecordSeq
    End Class
    Public Class ArticleLinkedVehiclesByIdRecord
        Public Property yearOfConstructionTo As System.Nullable(Of Integer)
        Public Property powerHpTo As System.Nullable(Of Integer)
        Public Property powerHpFrom As System.Nullable(Of Integer)
        Public Property modelDesc As String
        Public Property powerKwTo As System.Nullable(Of Integer)
        Public Property carDesc As String
        Public Property modelId As System.Nullable(Of Long)
        Public Property powerKwFrom As System.Nullable(Of Integer)
        Public Property manuId As System.Nullable(Of Long)
        Public Property cylinderCapacity As System.Nullable(Of Integer)
        Public Property carId As System.Nullable(Of Long)
        Public Property yearOfConstructionFrom As System.Nullable(Of Integer)
        Public Property manuDesc As String
    End Class
    Public Class ArticleLinkedVehiclesByIdRecordSeq
        Public Property empty As Boolean
        Public Property array As ArticleLinkedVehiclesByIdRecord()
    End Class
    Public Class ArticleOENumbersRecord
        Public Property blockNumber As System.Nullable(Of Integer)
        Public Property brandName As String
        Public Property oeNumber As String
    End Class
    Public Class ArticleOENumbersRecordSeq
        Public Property empty As Boolean
        Public Property array As ArticleOENumbersRecord()
    End Class
    Public Class ArticlePartList2Record
        Public Property articleNo As String
        Public Property hasPartList As System.Nullable(Of Boolean)
        Public Property genericArticleId As System.Nullable(Of Long)
        Public Property brandName As String
        Public Property brandNo As System.Nullable(Of Long)
        Public Property articleName As String
        Public Property partArticleId As System.Nullable(Of Long)
        Public Property genericArticleName As String
        Public Property quantity As System.Nullable(Of Integer)
        Public Property articleAddName As String
    End Class
    Public Class ArticlePartList2RecordSeq
        Public Property empty As Boolean
        Public Property array As ArticlePartList2Record()
    End Class
    Public Class ArticlePartList2Request
        Public Property articleLinkId As System.Nullable(Of Long)
        Public Property country As String
        Public Property articleId As Long
        Public Property lang As String
        Public Property priceDate As System.Nullable(Of Integer)
        Public Property carId As System.Nullable(Of Long)
        Public Property provider As Integer
    End Class
    Public Class ArticlePartList2Response
        Public Property status As Integer
        Public Property data As ArticlePartList2RecordSeq
    End Class
    Public Class ArticlePricesNormalAustauschRecord
    End Class
    Public Class ArticlePricesNormalAustauschRecordSeq
        Public Property empty As Boolean
        Public Property array As ArticlePricesNormalAustauschRecord()
    End Class
    Public Class ArticlesByIds2Record
        Public Property articleAttributes As AssignedArticleAttributsRecordSeq
        Public Property articleDocuments As ArticleDocumentsRecordSeq
        Public Property oenNumbers As ArticleOENumbersRecordSeq
        Public Property assignedArticle As AssignedArticleById2Record
        Public Property normalAustauschPrice As ArticlePricesNormalAustauschRecordSeq
        Public Property immediateInfo As ImmediateInfosRecordSeq
        Public Property usageNumbers As UsageNumbersRecordSeq
        Public Property immediateAttributs As ImmediateAttributsRecordSeq
    End Class
    Public Class ArticlesByIds2RecordSeq
        Public Property empty As Boolean
        Public Property array As ArticlesByIds2Record()
    End Class
    Public Class ArticlesByIds2Response
        Public Property status As Integer
        Public Property data As ArticlesByIds2RecordSeq
    End Class
    Public Class AssignedArticleAttributsRecord
        Public Property attrUnit As String
        Public Property attrId As System.Nullable(Of Long)
        Public Property attrValue As String
        Public Property attrName As String
    End Class
    Public Class AssignedArticleAttributsRecordSeq
        Public Property empty As Boolean
        Public Property array As AssignedArticleAttributsRecord()
    End Class
    Public Class AssignedArticleById2Record
        Public Property articleId As System.Nullable(Of Long)
        Public Property hasCsGraphics As System.Nullable(Of Boolean)
        Public Property articleNo As String
        Public Property hasPartList As System.Nullable(Of Boolean)
        Public Property articleLinkId As System.Nullable(Of Long)
        Public Property articleAddName As String
    End Class
    Public Class AssignedArticlesByIdsRequest
        Public Property oeNumbers As Boolean
        Public Property replacedNumbers As Boolean
        Public Property lang As String
        Public Property linkingTargetId As System.Nullable(Of Long)
        Public Property eanNumbers As Boolean
        Public Property replacedByNumbers As Boolean
        Public Property mainArticles As Boolean
        Public Property linkingTargetType As String
        Public Property attributs As Boolean
        Public Property articleIdPairs As ArticleIdPairSeq
        Public Property documents As Boolean
        Public Property info As Boolean
        Public Property modId As System.Nullable(Of Long)
        Public Property country As String
        Public Property normalAustauschPrice As Boolean
        Public Property manuId As System.Nullable(Of Long)
        Public Property priceDate As System.Nullable(Of Integer)
        Public Property provider As Integer
        Public Property prices As Boolean
        Public Property immediateInfo As Boolean
        Public Property documentsData As Boolean
        Public Property immediateAttributs As Boolean
        Public Property usageNumbers As Boolean
    End Class
    Public Class AssignedArticlesByIdsSingleRequest
        Public Property mainArticles As Boolean
        Public Property linkingTargetType As String
        Public Property documents As Boolean
        Public Property modId As System.Nullable(Of Long)
        Public Property normalAustauschPrice As Boolean
        Public Property priceDate As System.Nullable(Of Integer)
        Public Property documentsData As Boolean
        Public Property oeNumbers As Boolean
        Public Property replacedNumbers As Boolean
        Public Property articleId As Long
        Public Property lang As String
        Public Property linkingTargetId As System.Nullable(Of Long)
        Public Property eanNumbers As Boolean
        Public Property replacedByNumbers As Boolean
        Public Property attributs As Boolean
        Public Property articleLinkId As Long
        Public Property info As Boolean
        Public Property country As String
        Public Property manuId As System.Nullable(Of Long)
        Public Property provider As Integer
        Public Property prices As Boolean
        Public Property immediateInfo As Boolean
        Public Property immediateAttributs As Boolean
        Public Property usageNumbers As Boolean
    End Class
    Public Class ChildNodesAllLinkingTarget2Record
        Public Property assemblyGroupName As String
        Public Property assemblyGroupNodeId As System.Nullable(Of Long)
        Public Property hasChilds As System.Nullable(Of Boolean)
        Public Property parentNodeId As System.Nullable(Of Long)
    End Class
    Public Class ChildNodesAllLinkingTarget2RecordSeq
        Public Property array As ChildNodesAllLinkingTarget2Record()
        Public Property empty As Boolean
    End Class
    Public Class ChildNodesAllLinkingTarget2Request
        Public Property childNodes As Boolean
        Public Property lang As String
        Public Property linkingTargetType As String
        Public Property parentNodeId As System.Nullable(Of Long)
        Public Property provider As Integer
    End Class
    Public Class ChildNodesAllLinkingTarget2Response
        Public Property data As ChildNodesAllLinkingTarget2RecordSeq
        Public Property status As Integer
    End Class
    Public Class GenericArticlesByManufacturer6Record
        Public Property articleNormName As String
        Public Property brandName As String
        Public Property brandNo As System.Nullable(Of Long)
        Public Property genericArticleId As System.Nullable(Of Long)
    End Class
    Public Class GenericArticlesByManufacturer6RecordSeq
        Public Property array As GenericArticlesByManufacturer6Record()
        Public Property empty As Boolean
    End Class
    Public Class GenericArticlesByManufacturer6Request
        Public Property brandNo As LongList
        Public Property sortMode As Integer
        Public Property country As String
        Public Property lang As String
        Public Property assemblyGroupNodeId As System.Nullable(Of Long)
        Public Property linkingTargetId As System.Nullable(Of Long)
        Public Property provider As Integer
        Public Property linkingTargetType As String
        Public Property genericArticleId As LongList
    End Class
    Public Class GenericArticlesByManufacturer6Response
        Public Property status As Integer
        Public Property data As GenericArticlesByManufacturer6RecordSeq
    End Class
    Public Class ImmediateAttributsRecord
        Public Property attrUnit As String
        Public Property attrId As System.Nullable(Of Long)
        Public Property attrValue As String
        Public Property attrName As String
    End Class
    Public Class ImmediateAttributsRecordSeq
        Public Property empty As Boolean
        Public Property array As ImmediateAttributsRecord()
    End Class
    Public Class ImmediateInfosRecord
    End Class
    Public Class ImmediateInfosRecordSeq
        Public Property empty As Boolean
        Public Property array As ImmediateInfosRecord()
    End Class
    Public Class LinkedArticlePair
        Public Property articleLinkId As Long
        Public Property linkingTargetId As Long
    End Class
    Public Class LinkedArticlePairSeq
        Public Property empty As Boolean
        Public Property array As LinkedArticlePair()
    End Class
    Public Class LinkedChildNodesAllLinkingTargetRequest
        Public Property childNodes As Boolean
        Public Property country As String
        Public Property lang As String
        Public Property linkingTargetId As System.Nullable(Of Long)
        Public Property linkingTargetType As String
        Public Property parentNodeId As System.Nullable(Of Long)
        Public Property provider As Integer
    End Class
    Public Class LongList
        Public Property empty As Boolean
        Public Property array As Long()
    End Class
    Public Class MotorCodesByCarIdRecord
        Public Property motorCode As String
    End Class
    Public Class MotorCodesByCarIdRecordSeq
        Public Property empty As Boolean
        Public Property array As MotorCodesByCarIdRecord()
    End Class
    Public Class UsageNumbersRecord
        Public Property usageNumber As String
    End Class
    Public Class UsageNumbersRecordSeq
        Public Property empty As Boolean
        Public Property array As UsageNumbersRecord()
    End Class
    Public Class VehicleManufacturers2Record
        Public Property manuName As String
        Public Property manuId As System.Nullable(Of Long)
    End Class
    Public Class VehicleManufacturers2RecordSeq
        Public Property empty As Boolean
        Public Property array As VehicleManufacturers2Record()
    End Class
    Public Class VehicleManufacturers2Request
        Public Property countriesCarSelection As String
        Public Property countryGroupFlag As Boolean
        Public Property lang As String
        Public Property favouredList As System.Nullable(Of Integer)
        Public Property carType As Integer
        Public Property provider As Integer
        Public Property evalFavor As Boolean
    End Class
    Public Class VehicleManufacturers2Response
        Public Property status As Integer
        Public Property data As VehicleManufacturers2RecordSeq
    End Class
    Public Class VehicleModels2Record
        Public Property yearOfConstrFrom As System.Nullable(Of Integer)
        Public Property modelname As String
        Public Property modelId As System.Nullable(Of Long)
        Public Property yearOfConstrTo As System.Nullable(Of Integer)
    End Class
    Public Class VehicleModels2RecordSeq
        Public Property empty As Boolean
        Public Property array As VehicleModels2Record()
    End Class
    Public Class VehicleModels2Request
        Public Property countriesCarSelection As String
        Public Property countryGroupFlag As Boolean
        Public Property lang As String
        Public Property favouredList As System.Nullable(Of Integer)
        Public Property manuId As Long
        Public Property provider As Integer
        Public Property carType As Integer
        Public Property evalFavor As Boolean
    End Class
    Public Class VehicleModels2Response
        Public Property status As Integer
        Public Property data As VehicleModels2RecordSeq
    End Class
    Public Class VehicleSimplifiedSelection4Record
        Public Property motorCodes As MotorCodesByCarIdRecordSeq
        Public Property carDetails As VehicleSimplifiedSelectionRecord
    End Class
    Public Class VehicleSimplifiedSelection4RecordSeq
        Public Property empty As Boolean
        Public Property array As VehicleSimplifiedSelection4Record()
    End Class
    Public Class VehicleSimplifiedSelection4Response
        Public Property status As Integer
        Public Property data As VehicleSimplifiedSelection4RecordSeq
    End Class
    Public Class VehicleSimplifiedSelectionRecord
        Public Property yearOfConstrFrom As System.Nullable(Of Integer)
        Public Property linked As System.Nullable(Of Integer)
        Public Property carName As String
        Public Property powerKwFrom As System.Nullable(Of Integer)
        Public Property powerHpTo As System.Nullable(Of Integer)
        Public Property powerHpFrom As System.Nullable(Of Integer)
        Public Property carId As System.Nullable(Of Long)
        Public Property cylinderCapacity As System.Nullable(Of Integer)
        Public Property yearOfConstrTo As System.Nullable(Of Integer)
        Public Property powerKwTo As System.Nullable(Of Integer)
    End Class
    Public Class VehicleSimplifiedSelectionRequest
        Public Property modId As Long
        Public Property countriesCarSelection As String
        Public Property linked As Boolean
        Public Property countryGroupFlag As Boolean
        Public Property lang As String
        Public Property favouredList As Integer
        Public Property manuId As Long
        Public Property provider As Integer
        Public Property carType As String
    End Class

End Namespace
