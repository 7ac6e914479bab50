' Searches an external parts catalog through its web service and merges the articles it returns
' with local SQL Server product, stock, VAT, price and basket data. The search functions fill
' request objects from Setting.SettingForTecDoc and turn the response records into a TecDocResult.
' TecDocResultToWebCatalogResult matches those articles to local products by normalized article
' number and brand, and builds a WebCatalogResult. Later passes enrich that same result in place:
' service details, prices via a ranked product per group, technical parameters and stock states.
' All SQL runs on the shared Database.Connection, and readers are released through Database.Close.
Imports System.Data.sqlclient
Imports InterfaceDefinition.RALMETEC
Imports Core.NETCore
Imports Core.NETCore.UI
Imports Core.TecDocProxy
Imports InterfaceDefinition
Imports Core

Public Class TecDocSearchEngine
    ''' <summary>
    ''' Two search kinds are kept as distinct numeric values, starting at 1.
    ''' </summary>
    Public Enum TecDocSearchType
        ByCar = 1
        ByEngine = 2
    End Enum


    ''' <summary>
    ''' _NA is only the starting value that each search writes before it knows the outcome. Every
    ''' path that returns sets one of the other four. NoRecords means the service returned an empty
    ''' record array, and OverLoad means the service reported status 413.
    ''' </summary>
    Public Enum ResponseStatus
        _NA = -1
        OK = 1
        Err = 2
        NoRecords = 5
        OverLoad = 6
    End Enum

    ''' <summary>
    ''' Whatever the outcome, the search functions always leave ResultSet as a TecDocResult object,
    ''' a fresh empty one on every non-OK path, so callers can read it without a null check.
    ''' StatusText is empty on success and on NoRecords, and holds either a localized message or the
    ''' full exception text on failure.
    ''' </summary>
    Public Structure TecDocSearchResult
        Public ResultSet As TecDocResult
        Public Status As TecDocSearchEngine.ResponseStatus
        Public StatusText As String
    End Structure

    ''' <summary>
    ''' Runs one article-number search and converts each returned record into a TecDocItem. IDOblast
    ''' is passed as the number type, and HledatPodobne decides exact or loose matching. Only the
    ''' first entry of Brands is sent as a brand filter. FilterArticleName keeps only records whose
    ''' article name equals it. A Nothing Brands or FilterArticleName throws inside the Try and so
    ''' ends as Err.
    ''' </summary>
    Public Shared Function TecDocSearchByCode(ByVal Kod As String, ByVal IDOblast As Integer, ByVal HledatPodobne As Boolean, ByVal FilterArticleName As String, ByVal Brands As List(Of Integer)) As TecDocSearchResult
        Dim Result As New TecDocSearchResult
        ' Preset values, so that the result is well formed even if a later step throws before it
        ' sets its own status.
        Result.Status = TecDocSearchEngine.ResponseStatus._NA
        Result.StatusText = ""
        Result.ResultSet = New TecDocResult

        Try
            Dim StartTime As Date = Now()
            Dim Tecdoc_Kod As String = ""

            ' -1 is rejected before any service call and comes back as Err with a localized
            ' message, not as NoRecords.
            If IDOblast = -1 Then
                Result.Status = ResponseStatus.Err
                Result.StatusText = Translator.LocalizedStringByKey("<LS:119#>")
                Result.ResultSet = New TecDocResult
                Return Result
            End If

            Dim TrgRequest As New ArticleDirectSearchAllNumbers2Request
            Dim TrgResponse As New ArticleDirectSearchAllNumbersResponse
            TrgRequest.provider = Setting.SettingForTecDoc.Provider
            TrgRequest.lang = Setting.SettingForTecDoc.Lang
            TrgRequest.country = Setting.SettingForTecDoc.Country
            TrgRequest.numberType = IDOblast
            TrgRequest.articleNumber = Kod
            ' The flag is inverted: HledatPodobne = True sends searchExact = False (similar
            ' numbers allowed), and False sends searchExact = True.
            TrgRequest.searchExact = IIf(HledatPodobne = True, False, True)
            ' Only Brands.Item(0) reaches the request, so a list such as {12, 40} filters by brand
            ' 12 alone. An empty list leaves brandno unset.
            If Brands.Count > 0 Then TrgRequest.brandno = Brands.Item(0)

            TrgResponse = TecDoc.TecDocWebService.getArticleDirectSearchAllNumbers2(TrgRequest)

            ' The overload status is checked before data is touched, so an overloaded reply
            ' returns OverLoad with an empty set and skips the record loop.
            If TrgResponse.status = 413 Then
                Result.Status = ResponseStatus.OverLoad
                Result.StatusText = Translator.LocalizedStringByKey("<LS:120#>")
                Result.ResultSet = New TecDocResult
                Return Result
            End If

            Dim TecDocItems As New InterfaceDefinition.RALMETEC.TecDocResult
            ' An empty array gives NoRecords. A response whose data or array is Nothing throws
            ' here instead, and the Catch reports it as Err.
            If TrgResponse.data.array.Length > 0 Then
                Dim TrgRecord As ArticleDirectSearchAllNumbersRecord
                For Each TrgRecord In TrgResponse.data.array
                    ' An empty filter keeps every record. Otherwise the whole name must match,
                    ' ignoring case: a filter of "oil filter" keeps "Oil Filter" but drops "Oil
                    ' Filter Kit".
                    If FilterArticleName.Length > 0 Then
                        If TrgRecord.articleName.Equals(FilterArticleName, StringComparison.OrdinalIgnoreCase) Then
                            ' A missing articleId becomes -1. articleNo fills both the first and
                            ' the last constructor argument.
                            Dim TecDocItem As New InterfaceDefinition.RALMETEC.TecDocItem(TrgRecord.articleNo, TrgRecord.articleName, CType(TrgRecord.articleId, Integer?).GetValueOrDefault(-1), CType(TrgRecord.brandNo, Integer), TrgRecord.brandName, TrgRecord.genericArticleId, TrgRecord.articleNo)
                            TecDocItems.Add(TecDocItem)
                        End If
                    Else
                        Dim TecDocItem As New InterfaceDefinition.RALMETEC.TecDocItem(TrgRecord.articleNo, TrgRecord.articleName, CType(TrgRecord.articleId, Integer?).GetValueOrDefault(-1), CType(TrgRecord.brandNo, Integer), TrgRecord.brandName, TrgRecord.genericArticleId, TrgRecord.articleNo)
                        TecDocItems.Add(TecDocItem)
                    End If
                Next
                ' The status is OK whenever the service returned records, even if the name filter
                ' dropped all of them, so OK can come with an empty set.
                Result.Status = ResponseStatus.OK
                Result.ResultSet = TecDocItems
                ' The elapsed time is in ticks of 100 ns and includes the web call. For example,
                ' 0.25 s gives 2,500,000.
                Result.ResultSet.ResultTime = Now.Ticks - StartTime.Ticks
            Else
                Result.Status = ResponseStatus.NoRecords
                Result.StatusText = ""
                Result.ResultSet = New TecDocResult
            End If
        Catch e As Exception
            ' The full exception text, stack included, becomes StatusText, and the set is replaced
            ' by an empty one.
            Result.Status = ResponseStatus.Err
            Result.StatusText = e.ToString
            Result.ResultSet = New TecDocResult
        End Try
        Return Result
    End Function

    ''' <summary>
    ''' Sends one batched request with an article/link ID pair for every item, then copies the
    ''' attributes and document info from each returned record into a WebCatalogItemDetail. That
    ''' detail is attached to every item whose ArticleID matches. The body has no Try, so service or
    ''' null errors propagate to the caller.
    ''' </summary>
    Public Shared Function TecDocGetDetails(ByVal TecDoc As TecdocToCatService, ByVal Result As WebCatalogResult) As WebCatalogResult
        'This function will enhance Tecdoc details for detail of catalog item
        If Result.CountTecDocItems = 0 Then Return Result

        ' Start of the timing that is stored at the end in ResultTimeTecDocAdditional.
        Dim StartTime As Date = Now

        Dim TrgRecord As ArticlesByIds2Record


        ' Result.Item is 1-based while the array is 0-based, hence the i - 1 indexing. With
        ' Result.Count = 3 the array has slots 0 to 2, filled from items 1 to 3.
        Dim articleIdPairs(Result.Count - 1) As ArticleIdPair
        Dim articleIdPairsSeq As New ArticleIdPairSeq

        For i As Integer = 1 To Result.Count
            articleIdPairs(i - 1) = New ArticleIdPair
            articleIdPairs(i - 1).articleId = Result.Item(i).TecDocItem.ArticleID
            articleIdPairs(i - 1).articleLinkId = Result.Item(i).TecDocItem.ArticleLinkID
        Next

        ' This is reached with an empty array only when Result.Count is 0, because the Dim then
        ' declares upper bound -1.
        If articleIdPairs.Length = 0 Then Return Result
        articleIdPairsSeq.array = articleIdPairs

        Dim AssignTrgRequest As New AssignedArticlesByIdsRequest
        Dim AssignTrgResponse As New ArticlesByIds2Response
        AssignTrgRequest.provider = Setting.SettingForTecDoc.Provider
        AssignTrgRequest.lang = Setting.SettingForTecDoc.Lang
        AssignTrgRequest.country = Setting.SettingForTecDoc.Country
        AssignTrgRequest.linkingTargetType = "C"
        ' Manufacturer, model and motor are read from item 1 alone and applied to the whole batch.
        ' The pairs are therefore all looked up against that one vehicle.
        AssignTrgRequest.manuId = Result.Item(1).TecDocItem.ManufactID
        AssignTrgRequest.modId = Result.Item(1).TecDocItem.ModelID
        AssignTrgRequest.linkingTargetId = Result.Item(1).TecDocItem.MotorID
        AssignTrgRequest.articleIdPairs = articleIdPairsSeq

        ' Only attributes and documents are requested, and they are the only two parts the loop
        ' below reads. Every other optional block is switched off.
        AssignTrgRequest.attributs = True
        AssignTrgRequest.documents = True
        AssignTrgRequest.eanNumbers = False
        AssignTrgRequest.oeNumbers = False
        AssignTrgRequest.mainArticles = False
        AssignTrgRequest.immediateInfo = False
        AssignTrgRequest.immediateAttributs = False
        AssignTrgRequest.info = False
        AssignTrgRequest.replacedNumbers = False
        AssignTrgRequest.usageNumbers = False
        AssignTrgRequest.prices = False
        AssignTrgRequest.normalAustauschPrice = False
        AssignTrgRequest.documentsData = False
        AssignTrgRequest.priceDate = 20080101

        AssignTrgResponse = TecDoc.getAssignedArticlesByIds2(AssignTrgRequest)
        Dim i2 As Integer = 0

        ' Each level is checked for Nothing, so a reply without data leaves every item's
        ' TechnicalInformations unchanged and still records the timing.
        If AssignTrgResponse.data IsNot Nothing AndAlso AssignTrgResponse.data.array IsNot Nothing Then
            For Each TrgRecord In AssignTrgResponse.data.array
                Dim TecDocItemDetail As New WebCatalogItemDetail

                ' The two flags are set only when true, so a false value keeps whatever default
                ' WebCatalogItemDetail starts with.
                If TrgRecord.assignedArticle.hasPartList Then TecDocItemDetail.TecDocHasPartList = True
                If TrgRecord.assignedArticle.hasCsGraphics Then TecDocItemDetail.TecDocHasCsGraphics = True

                'Attributes
                If TrgRecord.articleAttributes IsNot Nothing AndAlso TrgRecord.articleAttributes.array IsNot Nothing Then
                    For Each AttributsRecord As Core.TecDocProxy.AssignedArticleAttributsRecord In TrgRecord.articleAttributes.array
                        ' Every attribute is added, with TecDoc as its source. An attribute with
                        ' attrId 100 is also copied into AdditionalInfo, and a later one with the
                        ' same ID overwrites the earlier one.
                        TecDocItemDetail.Add(AttributsRecord.attrName.ToString, AttributsRecord.attrValue, AttributsRecord.attrUnit, InterfaceDefinition.RALMETEC.WebCatalogItem.WebCatalogItemSourceType.TecDoc)
                        If AttributsRecord.attrId = 100 Then TecDocItemDetail.AdditionalInfo = AttributsRecord.attrValue.ToString
                    Next
                End If

                'Documents
                If TrgRecord.articleDocuments IsNot Nothing AndAlso TrgRecord.articleDocuments.array IsNot Nothing Then
                    For Each DocRecord As ArticleDocumentsRecord In TrgRecord.articleDocuments.array
                        ' The first document whose type is 5 or 1 supplies the image document ID,
                        ' and Exit For stops the search. Later matching documents are ignored.
                        If DocRecord.docTypeId = 5 Or DocRecord.docTypeId = 1 Then
                            TecDocItemDetail.TecDocImageDocumentID = DocRecord.docId
                            Exit For
                        End If
                    Next
                End If

                ' The scan covers every item, so several items with the same ArticleID all receive
                ' the same detail object. A returned article without an ID is compared as -1.
                For FindItemsIndex As Integer = 1 To Result.Count
                    If Result.Item(FindItemsIndex).TecDocItem.ArticleID = TrgRecord.assignedArticle.articleId.GetValueOrDefault(-1) Then
                        Result.Item(FindItemsIndex).TechnicalInformations = TecDocItemDetail
                    End If
                Next
            Next
        End If

        ' Stored as ticks, covering the request and the mapping loop.
        Result.ResultTimeTecDocAdditional = Now.Ticks - StartTime.Ticks
        Return Result
    End Function

    ''' <summary>
    ''' Fetches the part list of one article and converts each part into a TecDocItem, using the
    ''' same status scheme as the number search. There is no overload check. A reply without data
    ''' throws and becomes Err.
    ''' </summary>
    Public Shared Function TecDocGetPartListForArticle(ByVal ArticleID As Integer) As TecDocSearchResult
        Dim Result As New TecDocSearchResult
        Result.Status = TecDocSearchEngine.ResponseStatus._NA
        Result.StatusText = ""
        Result.ResultSet = New TecDocResult

        Try
            Dim TrgRequest As New ArticlePartList2Request
            Dim TrgResponse As New ArticlePartList2Response
            TrgRequest.articleId = ArticleID
            TrgRequest.provider = Setting.SettingForTecDoc.Provider
            TrgRequest.lang = Setting.SettingForTecDoc.Lang
            TrgRequest.country = Setting.SettingForTecDoc.Country

            TrgResponse = TecDoc.TecDocWebService.getArticlePartList2(TrgRequest)

            Dim TecDocItems As New InterfaceDefinition.RALMETEC.TecDocResult
            ' The timer starts after the web call, so ResultTime here measures only the conversion
            ' loop.
            Dim StartTime As Date = Now
            If TrgResponse.data.array.Length > 0 Then
                Dim TrgRecord As ArticlePartList2Record

                For Each TrgRecord In TrgResponse.data.array
                    ' partArticleId, not the parent ArticleID, becomes the item's article ID.
                    ' articleNo fills both the first and the last argument, as in the number
                    ' search.
                    Dim TecDocItem As New InterfaceDefinition.RALMETEC.TecDocItem(TrgRecord.articleNo, TrgRecord.articleName, CType(TrgRecord.partArticleId, Integer), CType(TrgRecord.brandNo, Integer), TrgRecord.brandName, CType(TrgRecord.genericArticleId, Integer), TrgRecord.articleNo)
                    TecDocItems.Add(TecDocItem)
                Next
                Result.Status = ResponseStatus.OK
                Result.ResultSet = TecDocItems
                Result.ResultSet.ResultTime = Now.Ticks - StartTime.Ticks
            Else
                Result.Status = ResponseStatus.NoRecords
                Result.StatusText = ""
                Result.ResultSet = New TecDocResult
            End If
        Catch e As Exception
            Result.Status = ResponseStatus.Err
            Result.StatusText = e.ToString
            Result.ResultSet = New TecDocResult
        End Try
        Return Result
    End Function

    ''' <summary>
    ''' Asks the service for the generic articles linked to engine EngineID under assembly node
    ''' SelNode. It collects them both as a flat list and grouped by generic article ID, then hands
    ''' the list to TecDocArticleListToTecDocResult for the second lookup. A failure in the first
    ''' call is logged, and the conversion still runs on whatever was collected.
    ''' </summary>
    Public Shared Function TecDocGetPartsByCar2(ByVal ManufactID As Integer, ByVal ModelID As Integer, ByVal EngineID As Integer, ByVal SelNode As Integer) As TecDocResult
        Dim TecDocItem As New TecDocArticleSelectorListNewGrouped(SelNode, EngineID)
        ' SelNode = -1 returns an empty result without any service call. The list object built
        ' above is simply dropped.
        If SelNode = -1 Then Return New TecDocResult

        Try
            Dim TrgRequest As New GenericArticlesByManufacturer6Request
            TrgRequest.provider = Setting.SettingForTecDoc.Provider
            TrgRequest.lang = Setting.SettingForTecDoc.Lang
            TrgRequest.country = Setting.SettingForTecDoc.Country
            TrgRequest.linkingTargetType = "C"
            TrgRequest.linkingTargetId = EngineID
            TrgRequest.assemblyGroupNodeId = SelNode
            TrgRequest.sortMode = 2

            Dim TrgResponse As New GenericArticlesByManufacturer6Response
            TrgResponse = TecDoc.TecDocWebService.getGenericArticlesByManufacturer6(TrgRequest)

            If TrgResponse.data IsNot Nothing AndAlso TrgResponse.data.array IsNot Nothing Then
                Dim TrgRecord As GenericArticlesByManufacturer6Record
                Dim NewGroupID As Integer, NewGroupName As String

                For Each TrgRecord In TrgResponse.data.array
                    NewGroupName = TrgRecord.articleNormName
                    NewGroupID = TrgRecord.genericArticleId

                    ' Each record is added to the flat Articles list and also to its group. The
                    ' first record with a given generic ID creates the group under its
                    ' articleNormName. For example, two records with generic ID 7 give one group 7
                    ' holding 2 articles and add 2 entries to Articles.
                    TecDocItem.Articles.Add(New TecDocArticleNew(TrgRecord.genericArticleId, "", TrgRecord.articleNormName, TrgRecord.brandNo, TrgRecord.brandName, String.Empty, -1))
                    If TecDocItem.SortedGroups.ContainsKey(NewGroupID) Then
                        TecDocItem.SortedGroups.Item(NewGroupID).Articles.Add(New TecDocArticleNew(TrgRecord.genericArticleId, "", TrgRecord.articleNormName, TrgRecord.brandNo, TrgRecord.brandName, String.Empty, -1))
                    Else
                        TecDocItem.SortedGroups.Add(NewGroupID, New TecDocArticleGroup(NewGroupID, NewGroupName))
                        TecDocItem.SortedGroups.Item(NewGroupID).Articles.Add(New TecDocArticleNew(TrgRecord.genericArticleId, "", TrgRecord.articleNormName, TrgRecord.brandNo, TrgRecord.brandName, String.Empty, -1))
                    End If
                Next
            End If

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try

        ' ManufactID and ModelID are not sent to the service. They are only passed through so that
        ' each resulting TecDocItem carries them.
        Return TecDocArticleListToTecDocResult(ManufactID, ModelID, EngineID, TecDocItem)
    End Function

    ''' <summary>
    ''' An articleList without articles returns an empty result.
    ''' </summary>
    Public Shared Function TecDocArticleListToTecDocResult(ByVal manuID As Integer, ByVal modelID As Integer, ByVal engineID As Integer, ByVal articleList As InterfaceDefinition.RALMETEC.TecDocArticleSelectorListNewGrouped) As InterfaceDefinition.RALMETEC.TecDocResult
        ' Sends one article-ID query with one brand number per article and the list's generic IDs,
        ' assembly group and linking target. Each returned record becomes a TecDocItem carrying
        ' the given manufacturer, model and engine.
        Dim Result As New InterfaceDefinition.RALMETEC.TecDocResult
        If articleList.Articles.Count = 0 Then Return Result
        ' The first article's ArticleID is stored as the result's GenericArticleID before the
        ' service is called, so it is set even if the call fails.
        Result.GenericArticleID = articleList.Articles(0).ArticleID

        Try
            Dim TrgRequest As New ArticleIds2Request
            TrgRequest.provider = Setting.SettingForTecDoc.Provider
            TrgRequest.country = Setting.SettingForTecDoc.Country
            TrgRequest.lang = Setting.SettingForTecDoc.Lang
            ' The brand array runs parallel to Articles, one entry per article, so a brand that
            ' appears several times is sent several times.
            Dim BrandNos(articleList.Articles.Count - 1) As Long
            For i As Integer = 0 To articleList.Articles.Count - 1
                BrandNos(i) = articleList.Articles(i).BrandID
            Next
            Dim BrandList As New LongList
            BrandList.array = BrandNos
            TrgRequest.brandNo = BrandList
            Dim GenericIDs As New LongList
            GenericIDs.array = articleList.ArtIDs.ToArray

            TrgRequest.genericArticleId = GenericIDs
            TrgRequest.assemblyGroupNodeId = articleList.AssemblyGroupID
            TrgRequest.linkingTargetId = articleList.LinkingTargetID
            TrgRequest.linkingTargetType = "C"

            Dim TrgResponse As ArticleIds2Response
            TrgResponse = TecDoc.TecDocWebService.getArticleIds2(TrgRequest)
            If TrgResponse.data IsNot Nothing AndAlso TrgResponse.data.array IsNot Nothing AndAlso TrgResponse.data.array.Length > 0 Then
                Dim TrgRecord As ArticleIds2Record
                For Each TrgRecord In TrgResponse.data.array
                    Dim TecDocItem As New InterfaceDefinition.RALMETEC.TecDocItem(TrgRecord.articleNo, TrgRecord.genericArticleName, CType(TrgRecord.articleId, Integer?).GetValueOrDefault(-1), CType(TrgRecord.articleLinkId, Integer), CType(TrgRecord.brandNo, Integer), TrgRecord.brandName, manuID, modelID, engineID, CType(TrgRecord.genericArticleId, Integer))
                    ' Items are keyed "KEY_" plus the article ID, and a repeated article keeps its
                    ' first record. For example, two records for article 5501 yield a single
                    ' "KEY_5501" entry.
                    If Not Result.Items.ContainsKey("KEY_" & TrgRecord.articleId) Then
                        Result.Items.Add("KEY_" & TrgRecord.articleId, TecDocItem)
                    End If
                Next
            End If
        Catch ex As Exception

        Finally

        End Try

        Return Result
    End Function

    ''' <summary>
    ''' Performs the same two lookups as TecDocGetPartsByCar2, but inline and without building
    ''' groups. Failures in either step are logged. An error in the second step returns an empty
    ''' result instead of a partial one.
    ''' </summary>
    Public Shared Function TecDocGetPartsByCar3(ByVal ManufactID As Integer, ByVal ModelID As Integer, ByVal EngineID As Integer, ByVal SelNode As Integer, ByVal IsPartList As Boolean) As TecDocResult
        Dim start = Now
        Dim TecDocItem As New TecDocArticleSelectorListNewGrouped(SelNode, EngineID)
        If SelNode = -1 Then Return New TecDocResult

        Try
            Dim TrgRequest As New GenericArticlesByManufacturer6Request
            TrgRequest.provider = Setting.SettingForTecDoc.Provider
            TrgRequest.lang = Setting.SettingForTecDoc.Lang
            TrgRequest.country = Setting.SettingForTecDoc.Country
            TrgRequest.linkingTargetType = "C"
            TrgRequest.linkingTargetId = EngineID
            TrgRequest.assemblyGroupNodeId = SelNode
            TrgRequest.sortMode = 2

            Dim TrgResponse As New GenericArticlesByManufacturer6Response
            TrgResponse = TecDoc.TecDocWebService.getGenericArticlesByManufacturer6(TrgRequest)

            If TrgResponse.data IsNot Nothing AndAlso TrgResponse.data.array IsNot Nothing Then
                Dim TrgRecord As GenericArticlesByManufacturer6Record
                Dim NewGroupID As Integer, NewGroupName As String

                For Each TrgRecord In TrgResponse.data.array
                    NewGroupName = TrgRecord.articleNormName
                    NewGroupID = TrgRecord.genericArticleId

                    ' Only the flat Articles list is filled; SortedGroups stays empty in this
                    ' variant.
                    TecDocItem.Articles.Add(New TecDocArticleNew(TrgRecord.genericArticleId, "", TrgRecord.articleNormName, TrgRecord.brandNo, TrgRecord.brandName, String.Empty, -1))

                Next
            End If
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try

        ' If the first step failed before adding anything, the empty-list check below returns an
        ' empty result.
        Dim CituyResult As New TecDocResult
        ' Without any article, an empty result is returned.
        If TecDocItem.Articles.Count = 0 Then Return CituyResult
        CituyResult.GenericArticleID = TecDocItem.Articles(0).ArticleID

        Try
            Dim TrgRequest As New ArticleIds2Request
            TrgRequest.provider = Setting.SettingForTecDoc.Provider
            TrgRequest.lang = Setting.SettingForTecDoc.Lang
            TrgRequest.country = Setting.SettingForTecDoc.Country
            ' Brand numbers are sent one per collected article, in the same order as Articles.
            Dim BrandNos(TecDocItem.Articles.Count - 1) As Long
            For i As Integer = 0 To TecDocItem.Articles.Count - 1
                BrandNos(i) = TecDocItem.Articles(i).BrandID
            Next
            Dim BrandList As New LongList
            BrandList.array = BrandNos
            TrgRequest.brandNo = BrandList
            Dim GenericIDs As New LongList
            GenericIDs.array = TecDocItem.ArtIDs.ToArray

            TrgRequest.genericArticleId = GenericIDs
            TrgRequest.assemblyGroupNodeId = TecDocItem.AssemblyGroupID
            TrgRequest.linkingTargetId = TecDocItem.LinkingTargetID
            TrgRequest.linkingTargetType = "C"

            Dim TrgResponse As ArticleIds2Response
            TrgResponse = TecDoc.TecDocWebService.getArticleIds2(TrgRequest)
            If TrgResponse.data IsNot Nothing AndAlso TrgResponse.data.array IsNot Nothing AndAlso TrgResponse.data.array.Length > 0 Then
                Dim TrgRecord As ArticleIds2Record
                For Each TrgRecord In TrgResponse.data.array
                    Dim TecDocItemDetail As New InterfaceDefinition.RALMETEC.TecDocItem(TrgRecord.articleNo, TrgRecord.genericArticleName, CType(TrgRecord.articleId, Integer?).GetValueOrDefault(-1), CType(TrgRecord.articleLinkId, Integer), CType(TrgRecord.brandNo, Integer), TrgRecord.brandName, ManufactID, ModelID, EngineID, CType(TrgRecord.genericArticleId, Integer))
                    ' Deduplicates by article ID in the same way as
                    ' TecDocArticleListToTecDocResult, keeping the first record.
                    If Not CituyResult.Items.ContainsKey("KEY_" & TrgRecord.articleId) Then
                        CituyResult.Items.Add("KEY_" & TrgRecord.articleId, TecDocItemDetail)
                    End If
                Next
            End If

            Return CituyResult

        Catch ex As Exception
            ' The exception is logged, and the partially filled CituyResult is replaced by an
            ' empty one.
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
            Return New TecDocResult
        End Try
    End Function

    ''' <summary>
    ''' Looks up the concrete articles for exactly one generic article and one brand, linked to the
    ''' given engine and assembly node. Each record is added through result.Add with no
    ''' deduplication by article ID. Any error, including a reply without data, is logged and yields
    ''' an empty result.
    ''' </summary>
    Public Shared Function TecDocGetPartsByGenericArticle(ByVal GenericArticleID As Integer, ByVal BrandID As Integer, ByVal ManufactID As Integer, ByVal ModelID As Integer, ByVal EngineID As Integer, ByVal SelNode As Integer) As TecDocResult
        Try
            Dim trgRequest As New ArticleIds2Request
            Dim trgResponse As New ArticleIds2Response
            Dim result As TecDocResult
            Dim startTime As Date = Now()

            Dim idsLongListEntity As New LongList
            Dim brandnosLongListEntity2 As New LongList

            ' Dim x(0) declares one element, so each list sent carries exactly one value.
            Dim brandnosLong(0) As Long
            Dim idsLong(0) As Long

            brandnosLong(0) = BrandID
            idsLong(0) = GenericArticleID

            brandnosLongListEntity2.array = brandnosLong
            idsLongListEntity.array = idsLong

            trgRequest.assemblyGroupNodeId = SelNode
            trgRequest.brandNo = brandnosLongListEntity2
            trgRequest.genericArticleId = idsLongListEntity
            trgRequest.provider = Setting.SettingForTecDoc.Provider
            trgRequest.lang = Setting.SettingForTecDoc.Lang
            trgRequest.country = Setting.SettingForTecDoc.Country
            trgRequest.linkingTargetType = "C"
            trgRequest.linkingTargetId = EngineID

            trgResponse = TecDoc.TecDocWebService.getArticleIds2(trgRequest)
            result = New TecDocResult
            ' An empty array returns a new empty result rather than the empty result just created;
            ' the two are equivalent.
            If trgResponse.data.array.Length > 0 Then
                Dim trgRecord As ArticleIds2Record

                For Each trgRecord In trgResponse.data.array
                    Dim TecDocItem As New InterfaceDefinition.RALMETEC.TecDocItem(trgRecord.articleNo, trgRecord.genericArticleName, CType(trgRecord.articleId, Integer?).GetValueOrDefault(-1), CType(trgRecord.articleLinkId, Integer), CType(trgRecord.brandNo, Integer), trgRecord.brandName, ManufactID, ModelID, EngineID, CType(trgRecord.genericArticleId, Integer))
                    result.Add(TecDocItem)
                Next
                Return result
            End If
            Return New TecDocResult

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
            Return New TecDocResult
        End Try
    End Function

    ''' <summary>
    ''' Builds one T-SQL batch. It loads the service items into a table variable and matches them to
    ''' local level-1 products, directly or through the cross-number table, giving unmatched items
    ''' -1. It then returns per item the product data, VAT, main and per-warehouse stock, supplier
    ''' stock and basket quantity. Each row becomes a WebCatalogItem in two result sets: one for
    ''' matched items only and one for all. Which of the two is returned depends on
    ''' ViewTecDocOtherNo and on whether any catalog item matched.
    ''' </summary>
    Public Shared Function TecDocResultToWebCatalogResult(ByVal Result As InterfaceDefinition.RALMETEC.TecDocResult, ByVal StockSetting As InterfaceDefinition.StockViewSetting, ByVal ViewTecDocOtherNo As Boolean, ByVal TecDocResultTime As Long, ByVal logged As Integer, ByVal US As InterfaceDefinition.UserSettingClass, ByVal itemType As InterfaceDefinition.RALMETEC.WebCatalogItem.WebCatalogItemSourceType) As WebCatalogResult

        ' Set _1 collects only items that are tied to a local product by the rules below, while _2
        ' collects every row. Both carry the same service timing.
        Dim WebCatalogResult_1 As New WebCatalogResult
        Dim WebCatalogResult_2 As New WebCatalogResult
        WebCatalogResult_1.ResultTimeTecDoc = TecDocResultTime
        WebCatalogResult_2.ResultTimeTecDoc = TecDocResultTime

        Dim StartTime As Date = Now

        Dim TempTable As String
        ' @CrossTable holds the raw service items. @TempTable holds the same items plus the
        ' matched product ID in IDSkupina.
        TempTable = "DECLARE @CrossTable Table (ArticleNo nvarchar(50), ArticleNo_Pair nvarchar(50), ArticleName nvarchar(250), ArticleID int, ArticleLinkID int, " & _
                              "BrandID int, BrandName nvarchar(250), ManufactID int, ModelID int) " & vbCrLf
        TempTable = TempTable & "DECLARE @TempTable Table (IDSkupina int, ArticleNo nvarchar(50), ArticleNo_Pair nvarchar(50), ArticleName nvarchar(250), ArticleID int, ArticleLinkID int, " & _
                              "BrandID int, BrandName nvarchar(250), ManufactID int, ModelID int) " & vbCrLf

        Dim TecDocItem As InterfaceDefinition.RALMETEC.TecDocItem
        For Each TecDocItem In Result.Items.Values
            ' ArticleNo_Pair is the article number with spaces, dots, hyphens and slashes removed:
            ' "AB-12 3/4" becomes "AB1234". This is the form compared with TecDoc_Kod_Pair and
            ' TecDocNo_Raw. Single quotes in every text value are doubled so that they stay inside
            ' the SQL literals.
            TempTable = TempTable & "INSERT INTO @CrossTable (ArticleNo, ArticleNo_Pair, ArticleName, ArticleID, ArticleLinkID, BrandID, BrandName, ManufactID, ModelID )" & vbCrLf & _
            "       SELECT '" & Replace(TecDocItem.ArticleNo, "'", "''") & "', '" & Replace(Replace(Replace(Replace(Replace(TecDocItem.ArticleNo, " ", ""), ".", ""), "-", ""), "/", ""), "'", "''") & "', '" & Replace(TecDocItem.ArticleName, "'", "''") & "', " & _
                TecDocItem.ArticleID & ", " & TecDocItem.ArticleLinkID & ", " & TecDocItem.BrandID & ", '" & TecDocItem.BrandName.Replace("'", "''") & "', " & _
            TecDocItem.ManufactID & ", " & TecDocItem.ModelID & vbCrLf
        Next
        TempTable = TempTable & vbCrLf

        ' First pass: the UNION joins direct matches on normalized number and brand with matches
        ' through sklad_produkty_tecdocccnumbers. Both are limited to level-1 products that are
        ' not hidden in the e-shop, and UNION removes identical rows.
        TempTable = TempTable & "INSERT INTO" & vbTab & "@TempTable  "
        TempTable = TempTable & vbTab & vbTab & vbTab & vbTab & "(IDSkupina , ArticleNo, ArticleNo_Pair, ArticleName, ArticleID, ArticleLinkID, BrandID, BrandName, ManufactID, ModelID ) " & vbCrLf
        TempTable = TempTable & "SELECT" & vbTab & vbTab & "isnull(Skupiny.ID,-1) , ArticleNo, ArticleNo_Pair, ArticleName, ArticleID, ArticleLinkID, BrandID, BrandName, ManufactID, ModelID  " & vbCrLf
        TempTable = TempTable & "FROM" & vbTab & vbTab & vbTab & "@CrossTable CrossTable " & vbCrLf
        TempTable = TempTable & vbTab & vbTab & vbTab & vbTab & "LEFT JOIN " & vbCrLf
        TempTable = TempTable & vbTab & vbTab & vbTab & vbTab & "SKLAD_Produkty Skupiny  with (nolock) ON Skupiny.TecDoc_Kod_Pair = CrossTable.ArticleNo_Pair AND Skupiny.TecDoc_BrandID=CrossTable.BrandID  " & vbCrLf
        TempTable = TempTable & "WHERE" & vbTab & vbTab & vbTab & "Skupiny.ID_Level=1 and isnull(Skupiny.eshop_hide,0)=0 " & vbCrLf
        TempTable = TempTable & "UNION" & vbTab & vbTab & vbTab & vbCrLf
        TempTable = TempTable & "SELECT" & vbTab & vbTab & "isnull(tdcc.ID_Skupina ,-1), ArticleNo, ArticleNo_Pair, ArticleName, ArticleID, ArticleLinkID, BrandID, BrandName, ManufactID, ModelID  " & vbCrLf
        TempTable = TempTable & "FROM" & vbTab & vbTab & vbTab & "@CrossTable CrossTable " & vbCrLf
        TempTable = TempTable & vbTab & vbTab & vbTab & vbTab & "LEFT JOIN  " & vbCrLf
        TempTable = TempTable & vbTab & vbTab & vbTab & vbTab & "sklad_produkty_tecdocccnumbers tdcc with (nolock) ON tdcc.TecDocNo_Raw = CrossTable.ArticleNo_Pair AND tdcc.TecDocBrandID=CrossTable.BrandID " & vbCrLf
        TempTable = TempTable & vbTab & vbTab & vbTab & vbTab & "LEFT JOIN " & vbCrLf
        TempTable = TempTable & vbTab & vbTab & vbTab & vbTab & "SKLAD_Produkty Skupiny  with (nolock) ON Skupiny.ID = tdcc.ID_Skupina " & vbCrLf
        TempTable = TempTable & "WHERE" & vbTab & vbTab & vbTab & "tdcc.ID is not null AND Skupiny.ID_Level=1 and isnull(Skupiny.eshop_hide,0)=0 " & vbCrLf
        TempTable = TempTable & vbCrLf
        ' Second pass: every @CrossTable row that found no match on number and brand is added with
        ' IDSkupina -1, so each service item reaches the final select at least once.
        TempTable = TempTable & "INSERT INTO" & vbTab & "@TempTable  "
        TempTable = TempTable & vbTab & vbTab & vbTab & vbTab & "(IDSkupina , ArticleNo, ArticleNo_Pair, ArticleName, ArticleID, ArticleLinkID, BrandID, BrandName, ManufactID, ModelID ) " & vbCrLf
        TempTable = TempTable & "SELECT" & vbTab & vbTab & "-1 , CrossTable.ArticleNo, CrossTable.ArticleNo_Pair, CrossTable.ArticleName, CrossTable.ArticleID, CrossTable.ArticleLinkID, CrossTable.BrandID, CrossTable.BrandName, CrossTable.ManufactID, CrossTable.ModelID  " & vbCrLf
        TempTable = TempTable & "FROM" & vbTab & vbTab & vbTab & "@CrossTable CrossTable " & vbCrLf
        TempTable = TempTable & vbTab & vbTab & vbTab & vbTab & "LEFT JOIN " & vbCrLf
        TempTable = TempTable & vbTab & vbTab & vbTab & vbTab & "@TempTable TempTable  ON TempTable.ArticleNo_Pair = CrossTable.ArticleNo_Pair AND TempTable.BrandID=CrossTable.BrandID  " & vbCrLf
        TempTable = TempTable & "WHERE" & vbTab & vbTab & vbTab & "TempTable.IDSkupina is null " & vbCrLf
        ' The final select joins product, name, VAT, stock and basket data onto every @TempTable
        ' row. Missing values are replaced by neutral defaults such as -1, '' or 0.0, so the
        ' reader below sees no DBNull in these columns.
        TempTable = TempTable & "SELECT TempTable.ArticleNo, TempTable.ArticleNo_Pair, TempTable.ArticleName, TempTable.ArticleID, TempTable.ArticleLinkID, "
        TempTable = TempTable & "TempTable.BrandID, TempTable.BrandName, TempTable.ManufactID, TempTable.ModelID, "
        TempTable = TempTable & "isnull(SKLAD_Produkty.ID,-1) as IDSkupina, "
        TempTable = TempTable & "isnull(SKLAD_Produkty.Kod_Zbozi,'') as Kod_Zbozi, "
        TempTable = TempTable & "isnull(SKLAD_Produkty.Nazev_2,'') as Nazev_2, "
        TempTable = TempTable & "isnull(GLOBAL_DPH_Sazby.ID,-1) as IDDPH, "
        TempTable = TempTable & "isnull(GLOBAL_DPH_Sazby.Hodnota,0.0) as DPHSazba , "
        TempTable = TempTable & "isnull(SKLAD_Produkty.TecDoc_BrandName,'') as Znacka, "
        ' MinOrderMJ defaults to 1.0 when the product has none.
        TempTable = TempTable & "isnull(SKLAD_Produkty.MinOrderMJ,1.0) as MinOrderMJ, "
        ' When the warehouse's show flag is 1, the fixed fictive state replaces the real
        ' main-warehouse quantity.
        TempTable = TempTable & "case sklad_hlavni.eshopfictivestateshow when 1 then sklad_hlavni.eshopfictivestate else isnull(Sklad_Hlavni.MJ_FIFO,0.0) end as MJ_FIFO_Hlavni, "
        TempTable = TempTable & "isnull((SELECT NameEshop FROM PROVOZOVNY_CIS_Sklady with (nolock) WHERE ID=" & StockSetting.HlavniSkladID & "),'') as NazevSkladu_Hlavni, "
        TempTable = TempTable & "isnull(Basket.MJ,0.0) as BasketMJ, "

        ' The MJ_FIFO_<ID> columns are read back by the same generated names in the reader loop,
        ' so both loops must run over the same StockSetting.Items.
        For Each StockItem As InterfaceDefinition.StockItem In StockSetting.Items
            TempTable = TempTable & " isnull(Sklad_" & StockItem.ID & ".MJ_FIFO,0.0) as MJ_FIFO_" & StockItem.ID & ", "
        Next

        ' This column exists only when ViewDistributionStock is set, and the reader reads it only
        ' under the same flag.
        If StockSetting.ViewDistributionStock = True Then
            TempTable = TempTable & "isnull(SkladDodavatele.MJ_Skladem,0.0) as MJ_Skladem_Dodavatel, "
        End If

        ' skupina comes from the main-warehouse aggregate, so it is -1 when a product has no stock
        ' cards there. That value drives which result set an item joins.
        TempTable = TempTable & "isnull(SKLAD_CIS_Nazvy.Nazev,'') as Nazev, isnull(Sklad_Hlavni.ID_Skupina, -1) as skupina, isnull(has_replacing,0) has_replacing " & vbCrLf

        TempTable = TempTable & vbTab & "FROM" & vbCrLf & " @TempTable TempTable  " & vbCrLf
        ' The level and visibility filter sits inside the derived table, so rows that fail it keep
        ' their @TempTable data with null product columns instead of disappearing.
        TempTable = TempTable & "  LEFT JOIN (SELECT ID, Kod_Zbozi, TecDoc_Kod_Pair, TecDoc_BrandID, TecDoc_BrandName, Nazev_2, ID_Nazev, ID_SazbaDPH, MinOrderMJ, has_replacing FROM SKLAD_Produkty with (nolock) WHERE ID_Level=1 and isnull(eshop_hide,0)=0) SKLAD_Produkty ON SKLAD_Produkty.ID = TempTable.IDSkupina " & vbCrLf
        TempTable = TempTable & "  LEFT JOIN GLOBAL_DPH_Sazby with (nolock) ON GLOBAL_DPH_Sazby.ID = SKLAD_Produkty.ID_SazbaDPH " & vbCrLf
        TempTable = TempTable & "  LEFT JOIN SKLAD_CIS_Nazvy with (nolock) ON  SKLAD_CIS_Nazvy.ID=SKLAD_Produkty.ID_Nazev " & vbCrLf
        ' For each level-1 product, the main-warehouse stock is the sum of MJ_FIFO minus
        ' MJ_Rezervace over its level-2 child products. For example, children with 5 minus 1 and 3
        ' minus 0 give 7. Both fictive-state values are always read from warehouse row ID = 1.
        TempTable = TempTable & "LEFT JOIN" & vbTab & "(SELECT" & vbTab & vbTab & vbTab & "Sum(isnull(SkladKarty.MJ_FIFO,0.0) - isnull(SkladKarty.MJ_Rezervace,0.0)) as MJ_FIFO,  " & _
            vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "Produkty.ID_Parent as ID_Skupina,  " & _
            vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "isnull((SELECT" & vbTab & vbTab & vbTab & "EshopFictiveState FROM PROVOZOVNY_CIS_SKLADY WHERE ID=1),0) as  eshopfictivestate,  " & _
            vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "isnull((SELECT" & vbTab & vbTab & vbTab & "EshopFictiveStateShow FROM PROVOZOVNY_CIS_SKLADY WHERE ID=1), 0) as eshopfictivestateshow  " & _
            vbTab & vbTab & vbTab & "FROM" & vbTab & vbTab & vbTab & "SKLAD_Karty" & vbTab & vbTab & "SkladKarty with (nolock)  " & _
            vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "LEFT JOIN " & _
            vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "SKLAD_Produkty" & vbTab & "Produkty  with (nolock) ON SkladKarty.ID_Produkt=Produkty.ID  " & _
            vbTab & vbTab & vbTab & "WHERE" & vbTab & vbTab & vbTab & "SkladKarty.ID_Sklad=" & StockSetting.HlavniSkladID & " and  " & _
            vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "Produkty.id_level = 2 " & _
            vbTab & vbTab & vbTab & "GROUP BY" & vbTab & vbTab & "Produkty.ID_Parent) Sklad_Hlavni ON Sklad_Hlavni.ID_Skupina=SKLAD_Produkty.ID "

        ' The same aggregate is repeated for each configured warehouse, aliased Sklad_<ID> so that
        ' each one matches its MJ_FIFO_<ID> column.
        For Each StockItem As InterfaceDefinition.StockItem In StockSetting.Items
            TempTable = TempTable & "LEFT JOIN" & vbTab & "(SELECT" & vbTab & vbTab & vbTab & "Sum(isnull(SkladKarty.MJ_FIFO,0.0) - isnull(SkladKarty.MJ_Rezervace,0.0)) as MJ_FIFO,  " & _
                vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "Produkty.ID_Parent as ID_Skupina,  " & _
                vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "isnull((SELECT" & vbTab & vbTab & vbTab & "EshopFictiveState FROM PROVOZOVNY_CIS_SKLADY WHERE ID=1),0) as  eshopfictivestate,  " & _
                vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "isnull((SELECT" & vbTab & vbTab & vbTab & "EshopFictiveStateShow FROM PROVOZOVNY_CIS_SKLADY WHERE ID=1), 0) as eshopfictivestateshow  " & _
                vbTab & vbTab & vbTab & "FROM" & vbTab & vbTab & vbTab & "SKLAD_Karty" & vbTab & vbTab & "SkladKarty with (nolock)  " & _
                vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "LEFT JOIN " & _
                vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "SKLAD_Produkty" & vbTab & "Produkty  with (nolock) ON SkladKarty.ID_Produkt=Produkty.ID  " & _
                vbTab & vbTab & vbTab & "WHERE" & vbTab & vbTab & vbTab & "SkladKarty.ID_Sklad=" & StockItem.ID & " and  " & _
                vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "Produkty.id_level = 2 " & _
                vbTab & vbTab & vbTab & "GROUP BY" & vbTab & vbTab & "Produkty.ID_Parent) Sklad_" & StockItem.ID & " ON Sklad_" & StockItem.ID & ".ID_Skupina=SKLAD_Produkty.ID "
        Next

        If StockSetting.ViewDistributionStock = True Then
            ' Supplier stock is summed per product group across all supplier rows.
            TempTable = TempTable & "  Left Join (SELECT SUM(MJ_Skladem) as MJ_Skladem ,ID_Skupina FROM SYSTEM_Kontakty_Dodavatele_StavSkladu with (nolock) GROUP BY ID_Skupina) SkladDodavatele ON SkladDodavatele.ID_Skupina=SKLAD_Produkty.ID " & vbCrLf
        End If

        'pres eshop basket
        TempTable = TempTable & "  LEFT JOIN (SELECT isnull(Sum(MJ_Objednano),0.0) as MJ , ID_Skupina FROM (SELECT * FROM SHOP_Basket with (nolock) WHERE ID_Objednavka=-1 AND ID_Zakaznik=" & US.IDPartner & " AND ID_Zakaznik_Provozovna=" & US.IDProvozovna & ") Basket GROUP BY ID_Skupina) Basket ON Basket.ID_Skupina=SKLAD_Produkty.ID "
        ' The whole batch runs as one command on the shared connection. Its reader is closed
        ' through Database.Close only after every row is consumed.
        Dim cmd As New SqlCommand(TempTable, Database.Connection)
        Dim read As SqlDataReader = cmd.ExecuteReader
        Dim Skupina As Integer
        While read.Read
            ' skupina is the main-warehouse group ID, which is different from IDSkupina, the
            ' matched product.
            Skupina = read.Item("skupina")
            ' Each row is mapped back to its service item by ArticleID.
            TecDocItem = Result.ItemByArticleID(read.Item("ArticleID"))
            Dim catItem As New CatalogItem(read.Item("IDSkupina"), read.Item("Kod_Zbozi"), read.Item("Nazev") & "", read.Item("Nazev_2"), _
                        read.Item("Znacka"), "", "", False, _
                        Val(read.Item("IDDPH") & "") _
                        , read.Item("DPHSazba"), read.Item("BasketMJ"), CatalogItem.ItemStateInfoOptions._NA, CatalogItem.ItemReturnInfoOptions._NA, 1)

            ' Val on the text form turns a null value into 0. Only a positive product ID gets a
            ' filled CatalogItem with stock states; unmatched rows get an empty CatalogItem.
            If Val(read.Item("IDSkupina") & "") > 0 Then
                catItem = New CatalogItem(read.Item("IDSkupina"), read.Item("Kod_Zbozi"), read.Item("Nazev") & "", read.Item("Nazev_2"), _
                        read.Item("Znacka"), "", "", False, _
                        Val(read.Item("IDDPH") & "") _
                        , read.Item("DPHSazba"), read.Item("BasketMJ"), CatalogItem.ItemStateInfoOptions._NA, CatalogItem.ItemReturnInfoOptions._NA, 1)

                ' A stored minimum order of 0 is treated as 1, and any other value is kept as is.
                catItem.MinimumOrderSize = IIf(read.Item("MinOrderMJ") = 0, 1, read.Item("MinOrderMJ"))
                catItem.HasSystemReplacements = read.Item("has_replacing") > 0
                catItem.StavySkladu.Sklad_Hlavni_Dispozice = read.Item("MJ_FIFO_Hlavni")
                ' The warehouse list is cleared first and refilled in StockSetting order, one
                ' entry per configured warehouse ID.
                catItem.StavySkladu.Sklady.Clear()
                For Each Item As InterfaceDefinition.StockItem In StockSetting.Items
                    catItem.StavySkladu.Sklady.Add(Item.ID, read.Item("MJ_FIFO_" & Item.ID))
                Next

                If StockSetting.ViewDistributionStock = True Then
                    catItem.StavySkladu.Sklad_Dodavatel_Dispozice = read.Item("MJ_Skladem_Dodavatel")
                End If
            Else
                catItem = New CatalogItem
            End If

            Dim WebCatalogItem As New WebCatalogItem(TecDocItem, catItem, itemType)


            ' With ViewTecDocOtherNo False, set _1 takes only items with a product ID above 0 and
            ' main-warehouse stock cards. With True, the stock-card condition alone decides. For
            ' example, a product 42 with no main-warehouse cards goes only into _2 in both modes.
            ' Every row always goes into _2.
            If ViewTecDocOtherNo = False Then
                If catItem.IDSkupina > 0 And Skupina <> -1 Then
                    WebCatalogResult_1.Add(WebCatalogItem)
                End If
                WebCatalogResult_2.Add(WebCatalogItem)
            Else
                If Skupina <> -1 Then WebCatalogResult_1.Add(WebCatalogItem)
                WebCatalogResult_2.Add(WebCatalogItem)
            End If
        End While

        Database.Close(read, cmd)
        ' Both sets get the same system time, measured from StartTime to just after the reader is
        ' closed.
        WebCatalogResult_1.ResultTimeSystem = Now.Ticks - StartTime.Ticks
        WebCatalogResult_2.ResultTimeSystem = Now.Ticks - StartTime.Ticks

        ' If no catalog item matched, _2 is returned, and in the filtered mode it is also flagged
        ' for the full alternate view. Otherwise ViewTecDocOtherNo True returns _2, and False
        ' returns the filtered _1.
        If WebCatalogResult_1.CountCatalogItems = 0 Then
            If ViewTecDocOtherNo = False Then WebCatalogResult_2.UseTecDocOtherAlternateFullView = True
            Return WebCatalogResult_2
        Else
            If ViewTecDocOtherNo = True Then Return WebCatalogResult_2
            Return WebCatalogResult_1
        End If

    End Function

    ''' <summary>
    ''' For each item tied to a local product, the first query adds its catalog properties to
    ''' TechnicalInformations. The second reads its returns text, using CatalogItemDetail.IDProdukt,
    ''' which WebCatalogResultToWebCatalogResultWithDetails fills. Each query has its own Try, so a
    ''' failure is logged and the loop goes on with the next query or item.
    ''' </summary>
    Public Shared Function WebCatalogResultAddCatalogTechnicalParameters(ByVal Result As WebCatalogResult, ByVal US As InterfaceDefinition.UserSettingClass) As WebCatalogResult
        Dim cmd As SqlCommand
        Dim read As SqlDataReader

        For i As Integer = 1 To Result.Count
            If Result.Item(i).CatalogItem.IDSkupina > 0 Then
                Try
                    Dim TempTable As String
                    ' The properties are those whose ID_Produkt is the matched product ID and
                    ' whose ID_Produkt_Typ is 1, with the unit name read from a_Ciselnik.
                    TempTable = "SELECT         ID_Produkt as ID_Skupina, " & _
                               "               CROSS_Vlastnosti.ID, " & _
                               "               Hodnota_Cislo, " & _
                               "               Nazev, " & _
                               "               Hodnota_Text, " & _
                               "               Val_3 as MJednotka" & _
                               " FROM          CROSS_Vlastnosti with (nolock) " & _
                               "              LEFT JOIN" & _
                               "              a_Ciselnik with (nolock) " & _
                               "              ON a_Ciselnik.ID = CROSS_Vlastnosti.ID_MernaJednotka" & _
                               "              LEFT JOIN " & _
                               "               SKLAD_CIS_Vlastnosti  with (nolock)" & _
                               "              ON CROSS_Vlastnosti.ID_Vlastnost = SKLAD_CIS_Vlastnosti.ID where " & _
                               "              ID_Produkt=" & Result.Item(i).CatalogItem.IDSkupina & " AND " & _
                               "              ID_Produkt_Typ=" & 1
                    cmd = New SqlCommand(TempTable, Database.Connection)
                    read = cmd.ExecuteReader

                    While read.Read
                        ' A non-zero numeric value is shown as the number. Otherwise the text
                        ' value is used, so a numeric 0 with an empty text is added as an empty
                        ' value.
                        If Database.cSysnum(read.Item("Hodnota_Cislo") & "") <> 0 Then
                            Result.Item(i).TechnicalInformations.Add(Trim(read.Item("Nazev") & ""), Database.cSysnum(read.Item("Hodnota_Cislo") & ""), Trim(read.Item("MJednotka") & ""), WebCatalogItem.WebCatalogItemSourceType.CatalogElement)
                        Else
                            Result.Item(i).TechnicalInformations.Add(Trim(read.Item("Nazev") & ""), read.Item("Hodnota_Text") & "", Trim(read.Item("MJednotka") & ""), WebCatalogItem.WebCatalogItemSourceType.CatalogElement)
                        End If

                    End While
                Catch e As Exception
                    ErrorHandler.HandleErr(e, Reflection.MethodBase.GetCurrentMethod)
                Finally
                    ' The reader and command are released even if reading failed, before the same
                    ' variables are reused for the second query.
                    Database.Close(read, cmd)
                End Try

                Try
                    Dim TempTable As String
                    ' The returns text is read for the ranked product that was attached as
                    ' CatalogItemDetail, not for the matched product group itself.
                    TempTable = "select Info_VraceniZbozi from sklad_produkty where id=" & Result.Item(i).CatalogItemDetail.IDProdukt
                    cmd = New SqlCommand(TempTable, Database.Connection)
                    read = cmd.ExecuteReader
                    If read.Read Then
                        Result.Item(i).ReturnsInfo = read.Item("Info_VraceniZbozi") & ""
                    End If
                    read.Close()
                Catch e As Exception
                    ErrorHandler.HandleErr(e, Reflection.MethodBase.GetCurrentMethod)
                Finally
                    Database.Close(read, cmd)
                End Try
            End If
        Next

        Return Result
    End Function

    ''' <summary>
    ''' Collects the matched product IDs and asks GetCatalogItemsPriorized for one ranked detail per
    ''' product group, then attaches it to every item. It then fetches the customer prices for all
    ''' attached product IDs in one call and stores each item's price in its detail. The total time
    ''' is written to ResultTimeSystemAdditional.
    ''' </summary>
    Public Shared Function WebCatalogResultToWebCatalogResultWithDetails(ByVal Result As WebCatalogResult, ByVal StockSetting As InterfaceDefinition.StockViewSetting, ByVal US As InterfaceDefinition.UserSettingClass, ByVal UseEshopDiscount As Boolean) As WebCatalogResult
        Dim start As Date = Now()
        Dim idSkupinList As New Collection
        For i As Integer = 1 To Result.Count
            ' Items without a local product (-1) are left out of the list sent for ranking.
            If idSkupinList.Contains(Result.Item(i).CatalogItem.IDSkupina) = False Then
                If Result.Item(i).CatalogItem.IDSkupina <> -1 Then
                    idSkupinList.Add(Result.Item(i).CatalogItem.IDSkupina)
                End If
            End If
        Next

        Dim Groups As SortedList(Of Integer, CatalogItemDetail) = GetCatalogItemsPriorized(idSkupinList, StockSetting, US)
        Dim Detail As CatalogItemDetail
        For i As Integer = 1 To Result.Count
            If Result.Item(i).CatalogItem.IDSkupina <> -1 Then
                ' A group with no ranked product gets an empty CatalogItemDetail. Items with
                ' IDSkupina -1 keep whatever detail they already had.
                If Groups.ContainsKey(Result.Item(i).CatalogItem.IDSkupina) Then
                    Detail = Groups.Item(Result.Item(i).CatalogItem.IDSkupina)
                    Result.Item(i).CatalogItemDetail = Detail
                Else
                    Result.Item(i).CatalogItemDetail = New CatalogItemDetail
                End If
            End If
        Next

        idSkupinList = New Collection
        For i As Integer = 1 To Result.Count
            If idSkupinList.Contains(Result.Item(i).CatalogItemDetail.IDProdukt) = False Then
                If Result.Item(i).CatalogItemDetail.IDProdukt <> -1 Then
                    ' Here each ID is also added with its text as the key, so the Contains check
                    ' finds earlier entries and each product ID is listed once.
                    idSkupinList.Add(Result.Item(i).CatalogItemDetail.IDProdukt, CType(Result.Item(i).CatalogItemDetail.IDProdukt, String))
                End If
            End If
        Next

        ' One price query covers all product IDs for the customer and branch in US, so prices are
        ' not fetched item by item.
        Dim PriceResult As CatalogItemPriceResult = Core.[Shared].NETCore.Ceny.Prodejni.Zakaznika.Cena(US.IDPartner, US.IDProvozovna, idSkupinList, False)
        Dim Price As CatalogItemPrice

        For i As Integer = 1 To Result.Count
            ' The price is looked up for every item, including those whose IDProdukt is -1.
            Price = PriceResult.ItemByIDProdukt(Result.Item(i).CatalogItemDetail.IDProdukt)

            Result.Item(i).CatalogItemDetail.Cena = Price
        Next

        Result.ResultTimeSystemAdditional = Now.Ticks - start.Ticks
        Return Result
    End Function

    ''' <summary>
    ''' Loads the child products of the given group IDs with their stock, supplier stock, purchase
    ''' price and priority, and builds a sortable text key for each one. Keys are kept in a
    ''' SortedList, and the first product in key order for each group is returned as that group's
    ''' detail.
    ''' </summary>
    Public Shared Function GetCatalogItemsPriorized(ByVal GroupIDs As Collection, ByVal StockSetting As InterfaceDefinition.StockViewSetting, ByVal US As InterfaceDefinition.UserSettingClass) As SortedList(Of Integer, CatalogItemDetail)
        ' All three ranking switches are fixed to True, so the supplier-stock, price and priority
        ' segments are always considered.
        Dim SortByStockState_MainForNotOnlyAccesibleAtDocument As Boolean = True
        Dim SortByPrice As Boolean = True
        Dim SortByPrior As Boolean = True

        ' An empty collection returns at once, because the WHERE clause below would otherwise be
        ' empty.
        If GroupIDs.Count = 0 Then Return New SortedList(Of Integer, CatalogItemDetail)

        Dim TempTable As String = ""
        Dim ArtikSkupiny As String = ""
        ' Builds an OR chain, and Left then removes the trailing " OR ". For example, IDs 5 and 9
        ' give " ID_Parent=5 OR  ID_Parent=9".
        For Each ID_Parent As Integer In GroupIDs
            ArtikSkupiny = ArtikSkupiny & " ID_Parent=" & ID_Parent & " OR "
        Next
        ArtikSkupiny = Left(ArtikSkupiny, ArtikSkupiny.Length - 4)

        TempTable = TempTable & ""
        TempTable = TempTable & "select * from "
        TempTable = TempTable & "("
        TempTable = TempTable & "SELECT  Produkty.ID, "
        TempTable = TempTable & "         Produkty.ID_Dodavatel, "
        TempTable = TempTable & "         Produkty.ID_Parent as ID_Skupina, "
        TempTable = TempTable & "         isnull(Produkty.Kod_Zbozi,'') as Kod_Produktu, "
        TempTable = TempTable & "         isnull(Produkty.Cena_Nakupni,0.00) as NC, "
        ' The product's own Priorita is used when its group has Priorita_Indiv = 1. Otherwise the
        ' supplier's priority is used, and null becomes 0.
        TempTable = TempTable & "            isnull(CASE WHEN isnull(Skupiny.Priorita_Indiv,0) = 1 THEN Produkty.Priorita ELSE SYSTEM_Kontakty.JeDodavatel_Priorita END, 0) as Priorita , "


        For Each StockItem As InterfaceDefinition.StockItem In StockSetting.Items
            TempTable = TempTable & "   isnull(Karty_" & StockItem.ID & ".MJ_FIFO,0.0) as MJ_FIFO_" & StockItem.ID & ","
        Next

        ' When supplier stock is off, a constant 0.0 column is still produced, so the reader can
        ' read MJ_Skladem_Dodavatel without checking the flag.
        If StockSetting.ViewDistributionStock = True Then
            TempTable = TempTable & vbTab & vbTab & vbTab & "isnull(SkladDodavatele.MJ_Skladem,0.0) as MJ_Skladem_Dodavatel , "
        Else
            TempTable = TempTable & vbTab & vbTab & vbTab & "0.0 as MJ_Skladem_Dodavatel , "
        End If

        TempTable = TempTable & "            SYSTEM_Kontakty.JeDodavatel_SkrytKdyzNeni_Eshop as SkrytPokudNeniSkladem , "
        TempTable = TempTable & "            CASE WHEN isnull(Produkty.Eshop_IndivDod,0)= 0 THEN SYSTEM_Kontakty.JeDodavatel_ZkratkaEshop ELSE Produkty.Eshop_IndivDodText END as ZkratkaDodavatele, "
        ' BasketMJ is a constant 0.0 here.
        TempTable = TempTable & "            0.0 as BasketMJ "

        TempTable = TempTable & "FROM       (SELECT ID, ID_Parent, ID_Dodavatel,Priorita_Indiv,Priorita,Eshop_IndivDod,Eshop_IndivDodText, Kod_Zbozi, Cena_Nakupni " & _
                                " FROM SKLAD_Produkty with (nolock) " & _
                                "WHERE " & ArtikSkupiny & " ) Produkty "

        ' Each configured warehouse adds its own join, with the free quantity per stock card
        ' computed as MJ_FIFO minus MJ_Rezervace.
        For Each StockItem As InterfaceDefinition.StockItem In StockSetting.Items
            TempTable = TempTable & _
            "            Left Join (SELECT SKLAD_Karty.ID, SKLAD_Karty.ID_Produkt, " & _
                   "isnull(SKLAD_Karty.MJ_FIFO,0.0) - isnull(SKLAD_Karty.MJ_Rezervace,0.0) as MJ_FIFO " & _
                    "FROM SKLAD_Karty " & _
                    "WHERE sklad_karty.ID_Sklad=" & StockItem.ID & ") Karty_" & StockItem.ID & " ON " & _
            "Karty_" & StockItem.ID & ".ID_Produkt=Produkty.ID "
        Next

        If StockSetting.ViewDistributionStock = True Then
            TempTable = TempTable & "            Left Join "
            TempTable = TempTable & "            (SELECT SUM(MJ_Skladem) as MJ_Skladem ,ID_Produkt FROM SYSTEM_Kontakty_Dodavatele_StavSkladu with (nolock) GROUP BY ID_Produkt) SkladDodavatele ON SkladDodavatele.ID_Produkt=Produkty.ID "
        End If

        TempTable = TempTable & "            Left Join "
        TempTable = TempTable & "            SYSTEM_Kontakty with (nolock) ON SYSTEM_Kontakty.ID=Produkty.ID_Dodavatel"
        TempTable = TempTable & "            Left Join "
        TempTable = TempTable & "   (SELECT ID, Priorita_Indiv FROM SKLAD_Produkty with (nolock)) Skupiny"
        TempTable = TempTable & "   ON Skupiny.ID=Produkty.ID_Parent "
        TempTable = TempTable & ") dtbl  "
        TempTable = TempTable & "  "

        Dim cmd As New SqlCommand(TempTable, Database.Connection)
        Dim read As SqlDataReader = cmd.ExecuteReader
        Dim StrPriotiry As String
        Dim SortedList_1 As New SortedList(Of String, CatalogItemDetail)
        While read.Read
            StrPriotiry = ""
            Dim DecPrirMJFifo_Import As Decimal
            DecPrirMJFifo_Import = 0

            ' Only the warehouse equal to US.ProviderIDSklad affects ranking. If it is not among
            ' StockSetting.Items, the value stays 0 and the product counts as out of stock.
            For Each StockItem As InterfaceDefinition.StockItem In StockSetting.Items
                If US.ProviderIDSklad = StockItem.ID Then
                    DecPrirMJFifo_Import = read.Item("MJ_FIFO_" & StockItem.ID)
                End If
            Next

            ' The key segments are joined by "_": provider stock ("000001" if positive, else
            ' "000009"), supplier stock the same way, the purchase price, the inverted priority,
            ' and the ID padded to 10 digits. Lower keys rank first. For example, stock 3, no
            ' supplier stock, NC 125.5, Priorita 20 and ID 812 give
            ' "000001_000009_00125.50_009980_0000000812".
            StrPriotiry = StrPriotiry & IIf(DecPrirMJFifo_Import > 0, "1".PadLeft(6, "0"), "9".PadLeft(6, "0"))
            If SortByStockState_MainForNotOnlyAccesibleAtDocument = True Then
                StrPriotiry = StrPriotiry & "_" & _
                              IIf(read.Item("MJ_Skladem_Dodavatel") > 0, "1".PadLeft(6, "0"), _
                                                                         "9".PadLeft(6, "0"))

            Else : StrPriotiry = StrPriotiry & "_" & "9".PadLeft(6, "0")
            End If
            ' A purchase price of 0 or less leaves out the price segment, so the next segment is
            ' compared in its place. Prices of up to 8 characters sort correctly, while longer
            ' prices are not padded.
            If SortByPrice = True And read.Item("NC") > 0 Then
                StrPriotiry = StrPriotiry & "_" & Format(read.Item("NC"), "#0.00").ToString.PadLeft(8, "0")
            End If
            If SortByPrior = True Then
                ' Subtracting from 10000 makes a higher priority sort first: Priorita 20 gives
                ' 009980, which comes before 009995 for Priorita 5.
                StrPriotiry = StrPriotiry & "_" & (10000 - read.Item("Priorita")).ToString.PadLeft(6, "0")
            End If
            StrPriotiry = StrPriotiry & "_" & read.Item("ID").ToString.PadLeft(10, "0")

            Dim SortedList_2 As New SortedList(Of Integer, CatalogItemDetail)
            ' A stored flag of 1 becomes True for hiding when not in stock, and any other value
            ' becomes False.
            Dim CatalogItemDetail As New CatalogItemDetail(read.Item("ID_Skupina"), _
                                                         read.Item("ID"), _
                                                         read.Item("Kod_Produktu") & "", _
                                                         read.Item("ZkratkaDodavatele") & "", _
                                                         IIf(Val(read.Item("SkrytPokudNeniSkladem") & "") = 1, True, False), read.item("BasketMJ"))

            For Each StockItem As InterfaceDefinition.StockItem In StockSetting.Items
                CatalogItemDetail.StavySkladu.Sklady.Add(StockItem.ID, read.Item("MJ_FIFO_" & StockItem.ID))
            Next
            CatalogItemDetail.StavySkladu.Sklad_Dodavatel_Dispozice = read.Item("MJ_Skladem_Dodavatel")

            ' Keys end with the product ID, so they differ between products. A repeated row for
            ' the same product keeps only its first occurrence.
            If SortedList_1.ContainsKey(StrPriotiry) = False Then
                SortedList_1.Add(StrPriotiry, CatalogItemDetail)
            End If

        End While
        Database.Close(read, cmd)

        ' SortedList values come out in ascending key order, so the first detail stored per
        ' IDSkupina is the best-ranked product of that group.
        Dim SortedList_3 As New SortedList(Of Integer, CatalogItemDetail)
        For Each CatItem As CatalogItemDetail In SortedList_1.Values
            If SortedList_3.ContainsKey(CatItem.IDSkupina) = False Then
                SortedList_3.Add(CatItem.IDSkupina, CatItem)
            End If
        Next

        Return SortedList_3
    End Function

    ''' <summary>
    ''' Refreshes VAT, main-warehouse stock, per-warehouse stock and, optionally, supplier stock for
    ''' every item's matched product group. It uses one query over all groups and copies each
    ''' returned row onto every item with the same IDSkupina. An empty result returns at once.
    ''' </summary>
    Public Shared Function WebCatalogResultAddStockStates(ByVal wcr As WebCatalogResult, ByVal StockSetting As StockViewSetting, ByVal US As UserSettingClass) As WebCatalogResult
        If wcr.Count = 0 Then
            Return wcr
        End If

        ' Builds "ID=a OR ID=b ..." from every item, including -1 from unmatched items, which
        ' match no row. The trailing " OR " is cut off below.
        Dim strInSkupiny As New System.Text.StringBuilder
        For Each wk1 As WebCatalogItem In wcr.Items.Values
            strInSkupiny.Append("ID=")
            strInSkupiny.Append(wk1.CatalogItem.IDSkupina)
            strInSkupiny.Append(" OR ")
        Next
        Dim strInSkupinySql As String = Left(strInSkupiny.ToString, strInSkupiny.Length - 4)

        Dim sql As New System.Text.StringBuilder
        sql.AppendLine("SELECT")
        sql.AppendLine("    Skupiny.ID as ID_Skupina, Skupiny.Kod_Zbozi  as KodSkupiny, Skupiny.TecDoc_BrandName as Znacka,")
        sql.AppendLine("    isnull(GLOBAL_DPH_Sazby.Hodnota,0.0) as DPHSazba, isnull(GLOBAL_DPH_Sazby.ID,-1) as IDDPH,")
        sql.AppendLine("    isnull(Skupiny.Popis,'') as Popis, isnull(Skupiny.Nazev_2,'') as Nazev_2, isnull(SKLAD_CIS_Nazvy.Nazev,'') as Nazev,")
        sql.AppendLine("    isnull(Sklad_Hlavni.MJ_FIFO,0.0) as MJ_FIFO_Hlavni, isnull((SELECT NameEshop FROM PROVOZOVNY_CIS_SKLADY with (nolock) WHERE ID=" & StockSetting.HlavniSkladID & "),'') as NazevSkladu_Hlavni")

        For Each StockItem As StockItem In StockSetting.Items
            sql.AppendLine("    ,isnull(Sklad_" & StockItem.ID & ".MJ_FIFO,0.0) as MJ_FIFO_" & StockItem.ID)
        Next
        If StockSetting.ViewDistributionStock = True Then sql.AppendLine("    ,isnull(SkladDodavatele.MJ_Skladem,0.0) as MJ_Skladem_Dodavatel")

        sql.AppendLine("FROM")
        sql.AppendLine("    (SELECT * FROM SKLAD_Produkty with (nolock) WHERE " & strInSkupinySql & ") Skupiny")
        sql.AppendLine("    LEFT JOIN SKLAD_CIS_Nazvy with (nolock) ON Skupiny.ID_Nazev=SKLAD_CIS_Nazvy.ID")
        sql.AppendLine("    LEFT JOIN GLOBAL_DPH_Sazby with (nolock) ON GLOBAL_DPH_Sazby.ID = Skupiny.ID_SazbaDPH")
        ' The main-warehouse stock is the sum of free quantity over the level-2 children of each
        ' group. Unlike TecDocResultToWebCatalogResult, no fictive state is applied here.
        sql.AppendLine("    LEFT JOIN (SELECT Sum(SkladKarty.MJ_FIFO) as MJ_FIFO, Produkty.ID_Parent as ID_Skupina FROM (SELECT ID,ID_Parent FROM SKLAD_Produkty with (nolock) WHERE ID_Level=2) Produkty LEFT JOIN (SELECT isnull(MJ_FIFO,0.0) - isnull(MJ_Rezervace,0.0) as MJ_FIFO, ID_Produkt FROM SKLAD_Karty with (nolock) WHERE ID_Sklad=" & StockSetting.HlavniSkladID & ") SkladKarty  ON SkladKarty.ID_Produkt=Produkty.ID  GROUP BY Produkty.ID_Parent) Sklad_Hlavni ON Sklad_Hlavni.ID_Skupina=Skupiny.ID")

        For Each StockItem As StockItem In StockSetting.Items
            sql.AppendLine("    LEFT JOIN (SELECT Sum(SkladKarty.MJ_FIFO) as MJ_FIFO, Produkty.ID_Parent as ID_Skupina FROM (SELECT ID,ID_Parent FROM SKLAD_Produkty with (nolock) WHERE ID_Level=2) Produkty LEFT JOIN (SELECT isnull(MJ_FIFO,0.0) - isnull(MJ_Rezervace,0.0) as MJ_FIFO, ID_Produkt FROM SKLAD_Karty with (nolock) WHERE ID_Sklad=" & StockItem.ID & ") SkladKarty  ON SkladKarty.ID_Produkt=Produkty.ID  GROUP BY Produkty.ID_Parent) Sklad_" & StockItem.ID & " ON Sklad_" & StockItem.ID & ".ID_Skupina=Skupiny.ID")
        Next
        If StockSetting.ViewDistributionStock = True Then sql.AppendLine("    LEFT JOIN (SELECT SUM(MJ_Skladem) as MJ_Skladem ,ID_Skupina FROM SYSTEM_Kontakty_Dodavatele_StavSkladu with (nolock) GROUP BY ID_Skupina) SkladDodavatele ON SkladDodavatele.ID_Skupina=Skupiny.ID")

        Dim cmd As New SqlCommand(sql.ToString, Database.Connection)
        Dim read As SqlDataReader = cmd.ExecuteReader

        ' Each row is compared with every item, so items sharing a group all receive the same
        ' values. The cost grows as rows times items.
        While read.Read
            For Each wcrItem As InterfaceDefinition.RALMETEC.WebCatalogItem In wcr.Items.Values
                If wcrItem.CatalogItem.IDSkupina <> read.Item("ID_Skupina") Then
                    Continue For
                Else
                    With wcrItem.CatalogItem
                        ' Val and cSysnum work on the text form, so null values arrive as 0
                        ' instead of raising.
                        .IDDph = Val(read.Item("IDDPH") & "")
                        .DPHSazba = Database.cSysnum(read.Item("DPHSazba") & "")
                        .StavySkladu.Sklad_Hlavni_Dispozice = Database.cSysnum(read.Item("MJ_FIFO_Hlavni") & "")
                        ' The per-warehouse list is cleared and refilled in StockSetting order
                        ' from the MJ_FIFO_<ID> columns generated above.
                        .StavySkladu.Sklady.Clear()
                        For Each StockItem As StockItem In StockSetting.Items
                            .StavySkladu.Sklady.Add(StockItem.ID, read.Item("MJ_FIFO_" & StockItem.ID))
                        Next
                        If StockSetting.ViewDistributionStock Then
                            .StavySkladu.Sklad_Dodavatel_Dispozice = Database.cSysnum(read.Item("MJ_Skladem_Dodavatel") & "")
                        End If
                    End With
                End If
            Next
        End While

        Database.Close(read, cmd)
        Return wcr

    End Function


    ''' <summary>
    ''' Returns up to 10 of the partner's most recent search-history entries, newest ID first.
    ''' _ByTechParameters is served by the entries of the two car-based search types together. Every
    ''' other type matches only entries of that exact type.
    ''' </summary>
    Default Public ReadOnly Property SearchHistory2(ByVal IDPartner As Integer, ByVal IDProvozovna As Integer, ByVal Type As SearchHistoryType) As SearchHistory2
        Get
            Dim cmd As SqlCommand
            Dim read As SqlDataReader
            Dim SearchHistoty2 As New SearchHistory2
            Dim SearchHistoryItem As SearchHistoryItem

            If Type = SearchHistoryType._ByTechParameters Then
                cmd = New SqlCommand("SELECT TOP 10 * FROM SHOP_SearchHistory with (nolock) WHERE ID_Partner=" & IDPartner & "  AND SearchType in (" & SearchHistoryType.ByCarManu & "," & SearchHistoryType.ByCarType & ") ORDER BY ID Desc", Database.Connection)
            Else
                cmd = New SqlCommand("SELECT TOP 10 * FROM SHOP_SearchHistory with (nolock) WHERE ID_Partner=" & IDPartner & "  AND SearchType=" & Type & " ORDER BY ID Desc", Database.Connection)
            End If

            read = cmd.ExecuteReader

            While read.Read
                ' Search_Number fills two constructor arguments. The three name columns are
                ' appended with "" so that nulls become empty text.
                SearchHistoryItem = New SearchHistoryItem(read.Item("ID"), read.Item("Search_Description"), read.Item("SearchType"), read.Item("Search_CarTypeID"), read.Item("Search_CarManuID"), read.Item("CarManuName") & "", read.Item("Search_CarModelID"), read.Item("CarModelName") & "", read.Item("Search_CarEngineID"), read.Item("CarEngineName") & "", -1, -1, "", "", read.Item("Search_Number"), read.Item("Search_Number"), CDate(read.Item("Date")))
                SearchHistoty2.Add(SearchHistoryItem)
            End While
            Database.Close(read, cmd)

            Return SearchHistoty2
        End Get

    End Property

    ''' <summary>
    ''' Lists every stored SPZ entry of the customer, sorted by SPZ, each with a SearchHistoryItem
    ''' built from the same row. Any failure returns an empty list, and the command is always passed
    ''' to Database.Close.
    ''' </summary>
    Public ReadOnly Property EnhancedInfo_SPZ_List(ByVal CustomerID As Integer) As EnhancedInfo_SPZ_List
        Get
            Dim cmd As New SqlCommand
            Dim r As SqlDataReader
            Try
                cmd = New SqlCommand("SELECT * FROM SHOP_EnhancedInfo_SPZ with (nolock) WHERE CustomerID=" & CustomerID & " ORDER BY SPZ ", Database.Connection)
                r = cmd.ExecuteReader
                Dim tmp As New EnhancedInfo_SPZ_List
                While r.Read
                    ' The row's own ID is passed as the last argument through Val, so a null ID
                    ' becomes 0.
                    Dim sh = New SearchHistoryItem(r.Item("Search_Description"), r.Item("SearchType"), r.Item("Search_CarTypeID"), _
                            r.Item("Search_CarManuID"), r.Item("Search_CarModelID"), r.Item("Search_CarEngineID"), "", "", Val(r.Item("ID") & ""))
                    sh.Datum = r.Item("Date")

                    ' Each entry pairs SPZ, VIN and description with the search-history item built
                    ' from the same row.
                    Dim it As New EnhancedInfo_SPZ_ListItem(r.Item("ID"), r.Item("SPZ"), r.Item("VIN"), r.Item("Description"), sh)
                    tmp.Add(it)
                End While
                Return tmp
            Catch ex As Exception
                Return New EnhancedInfo_SPZ_List
            Finally
                Database.Close(cmd)
            End Try
        End Get
    End Property

End Class
