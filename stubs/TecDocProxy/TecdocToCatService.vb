' Stand-in for the TecDoc catalogue web service (TecdocToCatService, the client proxy in
' Core.TecDocProxy). The outside service can't be had: this class answers the calls that the
' parts make from TECDOC_* tables (db/65_tecdoc.sql). Its Url is the connection string of the
' database that holds them; with none, the program's own database (Core.Shared.Database).
Namespace Core.TecDocProxy
    ''' <summary>
    ''' The real proxy inherits SoapHttpClientProtocol and sends every call as a SOAP request over
    ''' HTTP to Url. This stub is a plain class that answers synchronously from SQL tables, and it
    ''' offers no ...Async methods or ...Completed events.
    ''' </summary>
    Public Class TecdocToCatService
        Implements IDisposable

        Public Sub New()
            Me.Url = ""
        End Sub

        Public Sub New(ByVal url As String)
            Me.Url = url
        End Sub

        ''' <summary>Connection string of the catalogue database; empty for the program's own.</summary>
        Public Property Url As String
        ''' <summary>
        ''' The default matches the 100000 milliseconds of SoapHttpClientProtocol, but nothing in
        ''' this stub reads the value. Queries run with SqlCommand's own default timeout of 30
        ''' seconds, whereas in the real proxy Timeout bounds each web request.
        ''' </summary>
        Public Property Timeout As Integer = 100000

        ''' <summary>
        ''' The body is empty. The real proxy inherits Component.Dispose, which releases the
        ''' component and raises its Disposed event; here nothing happens, and each query closes its
        ''' own connection in Rows.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

        ''' <summary>
        ''' Replaces the SOAP round trip of the real Invoke with an SQL query run on the calling
        ''' thread. Url is read as a connection string, not as an HTTP address, and no SoapException
        ''' or web timeout can occur; database errors surface as SqlException instead.
        ''' </summary>
        Private Function Rows(ByVal Sql As String, ByVal ParamArray Values() As Object) As DataTable
            Dim Cn As SqlConnection
            If Url Is Nothing OrElse Url.Length = 0 Then
                Cn = Global.Core.Shared.Database.Connection
            Else
                Cn = New SqlConnection(Url) : Cn.Open()
            End If
            Try
                Dim Cmd As New SqlCommand(Sql, Cn)
                For i As Integer = 0 To Values.Length - 1
                    ' A missing value is a missing number (an ID the request leaves out).
                    If Values(i) Is Nothing Then
                        Cmd.Parameters.Add("@p" & i, SqlDbType.BigInt).Value = DBNull.Value
                    Else
                        Cmd.Parameters.AddWithValue("@p" & i, Values(i))
                    End If
                Next
                Dim T As New DataTable
                T.Load(Cmd.ExecuteReader())
                Return T
            Finally
                Cn.Close()
            End Try
        End Function

        Private Shared Function N(ByVal v As Object) As Long?
            If v Is Nothing OrElse IsDBNull(v) Then Return Nothing
            Return CLng(v)
        End Function

        Private Shared Function S(ByVal v As Object) As String
            If v Is Nothing OrElse IsDBNull(v) Then Return ""
            Return CStr(v)
        End Function

        Private Shared Function Ids(ByVal l As LongList) As String
            If l Is Nothing OrElse l.array Is Nothing OrElse l.array.Length = 0 Then Return ""
            Return String.Join(",", l.array.Select(Function(x) x.ToString()))
        End Function

        ''' <summary>
        ''' Articles whose number matches: numberType 0 the article number, 10 any number, other
        ''' types the numbers of that type (OE, trade, comparable ...). Numbers compare without
        ''' spaces, dots and dashes; searchExact False finds numbers that start with the text.
        ''' </summary>
        Public Function getArticleDirectSearchAllNumbers2(ByVal in0 As ArticleDirectSearchAllNumbers2Request) As ArticleDirectSearchAllNumbersResponse
            Dim Sql As String = "SELECT DISTINCT a.ArticleId, a.ArticleNo, a.ArticleName, a.BrandNo, b.Name AS BrandName, a.GenericArticleId, x.NumberType, x.Number " &
                "FROM TECDOC_Articles a JOIN (SELECT ArticleId, 0 AS NumberType, ArticleNo AS Number FROM TECDOC_Articles UNION ALL SELECT ArticleId, NumberType, Number FROM TECDOC_ArticleNumbers) x ON x.ArticleId = a.ArticleId " &
                "LEFT JOIN TECDOC_Brands b ON b.TecDoc_ID = a.BrandNo " &
                "WHERE (@p0 = 10 OR x.NumberType = @p0) AND (@p3 IS NULL OR a.BrandNo = @p3) AND " &
                "(REPLACE(REPLACE(REPLACE(x.Number,' ',''),'.',''),'-','') = @p1 OR (@p2 = 0 AND REPLACE(REPLACE(REPLACE(x.Number,' ',''),'.',''),'-','') LIKE @p1 + '%')) ORDER BY a.ArticleNo"
            Dim Number As String = Replace(Replace(Replace(in0.articleNumber & "", " ", ""), ".", ""), "-", "")
            Dim L As New List(Of ArticleDirectSearchAllNumbersRecord)
            For Each R As DataRow In Rows(Sql, in0.numberType, Number, If(in0.searchExact, 1, 0), in0.brandno).Rows
                L.Add(New ArticleDirectSearchAllNumbersRecord With {.articleId = N(R("ArticleId")), .articleNo = S(R("ArticleNo")), .articleName = S(R("ArticleName")),
                      .brandNo = N(R("BrandNo")), .brandName = S(R("BrandName")), .genericArticleId = N(R("GenericArticleId")), .numberType = CInt(R("NumberType")), .articleSearchNo = S(R("Number"))})
            Next
            Return New ArticleDirectSearchAllNumbersResponse With {.status = 200, .data = New ArticleDirectSearchAllNumbersRecordSeq With {.array = L.ToArray, .empty = L.Count = 0}}
        End Function

        ''' <summary>The stored file of a document (image) by its ID.</summary>
        Public Function getArticleDocumentsByDocId(ByVal in0 As ArticleDocumentsByDocIdRequest) As ArticleDocumentsByDocIdResponse
            Dim L As New List(Of ArticleDocumentsByDocIdRecord)
            For Each R As DataRow In Rows("SELECT DocId, DocFileType, DocData FROM TECDOC_ArticleDocuments WHERE DocId = @p0", in0.docId).Rows
                L.Add(New ArticleDocumentsByDocIdRecord With {.docId = S(R("DocId")), .docFileType = S(R("DocFileType")), .docData = If(IsDBNull(R("DocData")), Nothing, CType(R("DocData"), Byte()))})
            Next
            Return New ArticleDocumentsByDocIdResponse With {.status = 200, .data = New ArticleDocumentsByDocIdRecordSeq With {.array = L.ToArray, .empty = L.Count = 0}}
        End Function

        ''' <summary>Articles of the given generic articles (and brands) linked to a vehicle under an assembly group.</summary>
        Public Function getArticleIds2(ByVal in0 As ArticleIds2Request) As ArticleIds2Response
            Dim Sql As String = "SELECT a.ArticleId, l.ArticleLinkId, a.ArticleNo, a.BrandNo, b.Name AS BrandName, a.GenericArticleId, a.ArticleName " &
                "FROM TECDOC_Articles a JOIN TECDOC_ArticleLinks l ON l.ArticleId = a.ArticleId LEFT JOIN TECDOC_Brands b ON b.TecDoc_ID = a.BrandNo " &
                "WHERE (@p0 IS NULL OR l.CarId = @p0) AND (@p1 <= 0 OR l.NodeId = @p1)"
            Dim G = Ids(in0.genericArticleId), B = Ids(in0.brandNo)
            If G.Length > 0 Then Sql &= " AND a.GenericArticleId IN (" & G & ")"
            If B.Length > 0 Then Sql &= " AND a.BrandNo IN (" & B & ")"
            Dim L As New List(Of ArticleIds2Record)
            For Each R As DataRow In Rows(Sql & " ORDER BY a.ArticleNo", in0.linkingTargetId, in0.assemblyGroupNodeId).Rows
                L.Add(New ArticleIds2Record With {.articleId = N(R("ArticleId")), .articleLinkId = N(R("ArticleLinkId")), .articleNo = S(R("ArticleNo")), .brandNo = N(R("BrandNo")),
                      .brandName = S(R("BrandName")), .genericArticleId = N(R("GenericArticleId")), .genericArticleName = S(R("ArticleName")), .sortNo = L.Count + 1})
            Next
            Return New ArticleIds2Response With {.status = 200, .data = New ArticleIds2RecordSeq With {.array = L.ToArray, .empty = L.Count = 0}}
        End Function

        ''' <summary>The vehicles an article is linked to, optionally of one manufacturer.</summary>
        Public Function getArticleLinkedAllLinkingTarget2(ByVal in0 As ArticleLinkedAllLinkingTarget2Request) As ArticleLinkedAllLinkingTargetResponse
            Dim L As New List(Of ArticleLinkedAllLinkingTargetRecord)
            For Each R As DataRow In Rows("SELECT l.ArticleLinkId, l.CarId FROM TECDOC_ArticleLinks l JOIN TECDOC_Vehicles v ON v.CarId = l.CarId WHERE l.ArticleId = @p0 AND (@p1 IS NULL OR v.ManuId = @p1) AND (@p2 IS NULL OR l.CarId = @p2)",
                                          in0.articleId, in0.linkingTargetManuId, in0.linkingTargetId).Rows
                L.Add(New ArticleLinkedAllLinkingTargetRecord With {.articleLinkId = N(R("ArticleLinkId")), .linkingTargetId = N(R("CarId")), .linkingTargetType = in0.linkingTargetType})
            Next
            Return New ArticleLinkedAllLinkingTargetResponse With {.status = 200, .data = New ArticleLinkedAllLinkingTargetRecordSeq With {.array = L.ToArray, .empty = L.Count = 0}}
        End Function

        ''' <summary>The vehicle manufacturers of the vehicles an article is linked to.</summary>
        Public Function getArticleLinkedAllLinkingTargetManufacturer(ByVal in0 As ArticleLinkedAllLinkingTargetManufacturerRequest) As ArticleLinkedAllLinkingTargetManufacturerResponse
            Dim L As New List(Of ArticleLinkedAllLinkingTargetManufacturerRecord)
            For Each R As DataRow In Rows("SELECT DISTINCT m.ManuId, m.ManuName FROM TECDOC_ArticleLinks l JOIN TECDOC_Vehicles v ON v.CarId = l.CarId JOIN TECDOC_Manufacturers m ON m.ManuId = v.ManuId WHERE l.ArticleId = @p0 ORDER BY m.ManuName", in0.articleId).Rows
                L.Add(New ArticleLinkedAllLinkingTargetManufacturerRecord With {.manuId = N(R("ManuId")), .manuName = S(R("ManuName"))})
            Next
            Return New ArticleLinkedAllLinkingTargetManufacturerResponse With {.status = 200, .data = New ArticleLinkedAllLinkingTargetManufacturerRecordSeq With {.array = L.ToArray, .empty = L.Count = 0}}
        End Function

        ''' <summary>The linked vehicles of the given article links, with their details.</summary>
        Public Function getArticleLinkedAllLinkingTargetsByIds2(ByVal in0 As ArticleLinkedAllLinkingTargetsByIds2Request) As ArticleLinkedAllLinkingTargetsByIds2Response
            Dim L As New List(Of ArticleLinkedAllLinkingTargetsByIds2Record)
            If in0.linkedArticlePairs IsNot Nothing AndAlso in0.linkedArticlePairs.array IsNot Nothing Then
                For Each P In in0.linkedArticlePairs.array
                    For Each R As DataRow In Rows("SELECT v.CarId, v.ManuId, v.ModelId, v.CarName, v.YearFrom, v.YearTo, v.PowerKw, v.PowerHp, v.Capacity, m.ManuName, o.ModelName FROM TECDOC_Vehicles v JOIN TECDOC_Manufacturers m ON m.ManuId = v.ManuId JOIN TECDOC_Models o ON o.ModelId = v.ModelId WHERE v.CarId = @p0", P.linkingTargetId).Rows
                        Dim V As New ArticleLinkedVehiclesByIdRecord With {.carId = CLng(R("CarId")), .carDesc = S(R("CarName")), .manuId = N(R("ManuId")), .modelId = N(R("ModelId")), .manuDesc = S(R("ManuName")), .modelDesc = S(R("ModelName")),
                            .yearOfConstructionFrom = CType(N(R("YearFrom")), Integer?), .yearOfConstructionTo = CType(N(R("YearTo")), Integer?), .powerKwFrom = CType(N(R("PowerKw")), Integer?), .powerHpFrom = CType(N(R("PowerHp")), Integer?), .cylinderCapacity = CType(N(R("Capacity")), Integer?)}
                        L.Add(New ArticleLinkedAllLinkingTargetsByIds2Record With {.articleLinkId = P.articleLinkId, .linkingTargetId = P.linkingTargetId,
                              .linkedVehicles = New ArticleLinkedVehiclesByIdRecordSeq With {.array = {V}}})
                    Next
                Next
            End If
            Return New ArticleLinkedAllLinkingTargetsByIds2Response With {.status = 200, .data = New ArticleLinkedAllLinkingTargetsByIds2RecordSeq With {.array = L.ToArray, .empty = L.Count = 0}}
        End Function

        ''' <summary>The parts of an article's part list.</summary>
        Public Function getArticlePartList2(ByVal in0 As ArticlePartList2Request) As ArticlePartList2Response
            Dim L As New List(Of ArticlePartList2Record)
            For Each R As DataRow In Rows("SELECT a.ArticleId, a.ArticleNo, a.ArticleName, a.BrandNo, b.Name AS BrandName, a.GenericArticleId, p.Quantity FROM TECDOC_PartLists p JOIN TECDOC_Articles a ON a.ArticleId = p.PartArticleId LEFT JOIN TECDOC_Brands b ON b.TecDoc_ID = a.BrandNo WHERE p.ArticleId = @p0 ORDER BY a.ArticleNo", in0.articleId).Rows
                L.Add(New ArticlePartList2Record With {.partArticleId = N(R("ArticleId")), .articleNo = S(R("ArticleNo")), .articleName = S(R("ArticleName")), .brandNo = N(R("BrandNo")),
                      .brandName = S(R("BrandName")), .genericArticleId = N(R("GenericArticleId")), .genericArticleName = S(R("ArticleName")), .quantity = CType(N(R("Quantity")), Integer?)})
            Next
            Return New ArticlePartList2Response With {.status = 200, .data = New ArticlePartList2RecordSeq With {.array = L.ToArray, .empty = L.Count = 0}}
        End Function

        ''' <summary>Details (attributes, documents, part-list flag) of the given articles.</summary>
        Public Function getAssignedArticlesByIds2(ByVal in0 As AssignedArticlesByIdsRequest) As ArticlesByIds2Response
            Dim L As New List(Of ArticlesByIds2Record)
            If in0.articleIdPairs IsNot Nothing AndAlso in0.articleIdPairs.array IsNot Nothing Then
                For Each P In in0.articleIdPairs.array
                    Dim R = Assigned(P.articleId, P.articleLinkId)
                    If R IsNot Nothing Then L.Add(R)
                Next
            End If
            Return New ArticlesByIds2Response With {.status = 200, .data = New ArticlesByIds2RecordSeq With {.array = L.ToArray, .empty = L.Count = 0}}
        End Function

        Public Function getAssignedArticlesByIds2Single(ByVal in0 As AssignedArticlesByIdsSingleRequest) As ArticlesByIds2Response
            Dim L As New List(Of ArticlesByIds2Record)
            Dim R = Assigned(in0.articleId, in0.articleLinkId)
            If R IsNot Nothing Then L.Add(R)
            Return New ArticlesByIds2Response With {.status = 200, .data = New ArticlesByIds2RecordSeq With {.array = L.ToArray, .empty = L.Count = 0}}
        End Function

        Private Function Assigned(ByVal ArticleId As Long?, ByVal ArticleLinkId As Long?) As ArticlesByIds2Record
            Dim A = Rows("SELECT a.ArticleId, a.ArticleNo, a.ArticleName, a.BrandNo, b.Name AS BrandName, a.GenericArticleId, (SELECT COUNT(*) FROM TECDOC_PartLists p WHERE p.ArticleId = a.ArticleId) AS Parts FROM TECDOC_Articles a LEFT JOIN TECDOC_Brands b ON b.TecDoc_ID = a.BrandNo WHERE a.ArticleId = @p0", ArticleId)
            If A.Rows.Count = 0 Then Return Nothing
            Dim R = A.Rows(0)
            Dim Art As New AssignedArticleById2Record With {.articleId = N(R("ArticleId")), .articleNo = S(R("ArticleNo")), .articleAddName = S(R("ArticleName")), .hasPartList = CInt(R("Parts")) > 0, .hasCsGraphics = False, .articleLinkId = ArticleLinkId}
            Dim Attrs As New List(Of AssignedArticleAttributsRecord)
            For Each X As DataRow In Rows("SELECT AttrId, AttrName, AttrValue, AttrUnit FROM TECDOC_ArticleAttributes WHERE ArticleId = @p0 ORDER BY AttrId", ArticleId).Rows
                Attrs.Add(New AssignedArticleAttributsRecord With {.attrId = N(X("AttrId")), .attrName = S(X("AttrName")), .attrValue = S(X("AttrValue")), .attrUnit = S(X("AttrUnit"))})
            Next
            Dim Docs As New List(Of ArticleDocumentsRecord)
            For Each X As DataRow In Rows("SELECT DocId, DocTypeId, DocFileType FROM TECDOC_ArticleDocuments WHERE ArticleId = @p0 ORDER BY DocId", ArticleId).Rows
                Docs.Add(New ArticleDocumentsRecord With {.docId = S(X("DocId")), .docTypeId = N(X("DocTypeId")), .docFileTypeName = S(X("DocFileType"))})
            Next
            Dim Oen As New List(Of ArticleOENumbersRecord)
            For Each X As DataRow In Rows("SELECT Number FROM TECDOC_ArticleNumbers WHERE ArticleId = @p0 AND NumberType = 1 ORDER BY Number", ArticleId).Rows
                Oen.Add(New ArticleOENumbersRecord With {.oeNumber = S(X("Number"))})
            Next
            Return New ArticlesByIds2Record With {.assignedArticle = Art,
                .articleAttributes = New AssignedArticleAttributsRecordSeq With {.array = Attrs.ToArray, .empty = Attrs.Count = 0},
                .articleDocuments = New ArticleDocumentsRecordSeq With {.array = Docs.ToArray, .empty = Docs.Count = 0},
                .oenNumbers = New ArticleOENumbersRecordSeq With {.array = Oen.ToArray, .empty = Oen.Count = 0}}
        End Function

        ''' <summary>The generic articles (with their brands) linked to a vehicle under an assembly group.</summary>
        Public Function getGenericArticlesByManufacturer6(ByVal in0 As GenericArticlesByManufacturer6Request) As GenericArticlesByManufacturer6Response
            Dim L As New List(Of GenericArticlesByManufacturer6Record)
            For Each R As DataRow In Rows("SELECT DISTINCT a.GenericArticleId, a.ArticleName, a.BrandNo, b.Name AS BrandName FROM TECDOC_Articles a JOIN TECDOC_ArticleLinks l ON l.ArticleId = a.ArticleId LEFT JOIN TECDOC_Brands b ON b.TecDoc_ID = a.BrandNo WHERE (@p0 IS NULL OR l.CarId = @p0) AND (@p1 IS NULL OR l.NodeId = @p1) ORDER BY a.ArticleName",
                                          in0.linkingTargetId, in0.assemblyGroupNodeId).Rows
                L.Add(New GenericArticlesByManufacturer6Record With {.genericArticleId = N(R("GenericArticleId")), .articleNormName = S(R("ArticleName")), .brandNo = N(R("BrandNo")), .brandName = S(R("BrandName"))})
            Next
            Return New GenericArticlesByManufacturer6Response With {.status = 200, .data = New GenericArticlesByManufacturer6RecordSeq With {.array = L.ToArray, .empty = L.Count = 0}}
        End Function

        ''' <summary>The child assembly groups of a node (the root with none).</summary>
        Public Function getChildNodesAllLinkingTarget2(ByVal in0 As ChildNodesAllLinkingTarget2Request) As ChildNodesAllLinkingTarget2Response
            Return ChildNodes(in0.parentNodeId, Nothing)
        End Function

        ''' <summary>The child assembly groups of a node (the root with none) that hold articles linked to the vehicle.</summary>
        Public Function getLinkedChildNodesAllLinkingTarget(ByVal in0 As LinkedChildNodesAllLinkingTargetRequest) As ChildNodesAllLinkingTarget2Response
            Return ChildNodes(in0.parentNodeId, in0.linkingTargetId)
        End Function

        Private Function ChildNodes(ByVal ParentNodeId As Long?, ByVal LinkingTargetId As Long?) As ChildNodesAllLinkingTarget2Response
            Dim L As New List(Of ChildNodesAllLinkingTarget2Record)
            For Each R As DataRow In Rows("SELECT g.NodeId, g.ParentNodeId, g.Name, (SELECT COUNT(*) FROM TECDOC_AssemblyGroups c WHERE c.ParentNodeId = g.NodeId) AS Childs FROM TECDOC_AssemblyGroups g " &
                                          "WHERE ((@p0 IS NULL AND g.ParentNodeId IS NULL) OR g.ParentNodeId = @p0) AND (@p1 IS NULL OR EXISTS (SELECT 1 FROM TECDOC_ArticleLinks l JOIN TECDOC_AssemblyGroups n ON n.NodeId = l.NodeId WHERE l.CarId = @p1 AND (n.NodeId = g.NodeId OR n.ParentNodeId = g.NodeId))) ORDER BY g.Name",
                                          ParentNodeId, LinkingTargetId).Rows
                L.Add(New ChildNodesAllLinkingTarget2Record With {.assemblyGroupNodeId = N(R("NodeId")), .parentNodeId = N(R("ParentNodeId")), .assemblyGroupName = S(R("Name")), .hasChilds = CInt(R("Childs")) > 0})
            Next
            Return New ChildNodesAllLinkingTarget2Response With {.status = 200, .data = New ChildNodesAllLinkingTarget2RecordSeq With {.array = L.ToArray, .empty = L.Count = 0}}
        End Function

        Public Function getVehicleManufacturers2(ByVal in0 As VehicleManufacturers2Request) As VehicleManufacturers2Response
            Dim L As New List(Of VehicleManufacturers2Record)
            For Each R As DataRow In Rows("SELECT ManuId, ManuName FROM TECDOC_Manufacturers WHERE CarType = @p0 ORDER BY ManuName", in0.carType).Rows
                L.Add(New VehicleManufacturers2Record With {.manuId = N(R("ManuId")), .manuName = S(R("ManuName"))})
            Next
            Return New VehicleManufacturers2Response With {.status = 200, .data = New VehicleManufacturers2RecordSeq With {.array = L.ToArray, .empty = L.Count = 0}}
        End Function

        Public Function getVehicleModels2(ByVal in0 As VehicleModels2Request) As VehicleModels2Response
            Dim L As New List(Of VehicleModels2Record)
            For Each R As DataRow In Rows("SELECT ModelId, ModelName, YearFrom, YearTo FROM TECDOC_Models WHERE ManuId = @p0 ORDER BY ModelName", in0.manuId).Rows
                L.Add(New VehicleModels2Record With {.modelId = N(R("ModelId")), .modelname = S(R("ModelName")), .yearOfConstrFrom = CType(N(R("YearFrom")), Integer?), .yearOfConstrTo = CType(N(R("YearTo")), Integer?)})
            Next
            Return New VehicleModels2Response With {.status = 200, .data = New VehicleModels2RecordSeq With {.array = L.ToArray, .empty = L.Count = 0}}
        End Function

        ''' <summary>The vehicles (engines) of a model, with their motor codes.</summary>
        Public Function getVehicleSimplifiedSelection4(ByVal in0 As VehicleSimplifiedSelectionRequest) As VehicleSimplifiedSelection4Response
            Dim L As New List(Of VehicleSimplifiedSelection4Record)
            For Each R As DataRow In Rows("SELECT CarId, CarName, YearFrom, YearTo, PowerKw, PowerHp, Capacity, MotorCode FROM TECDOC_Vehicles WHERE ManuId = @p0 AND ModelId = @p1 ORDER BY CarName", in0.manuId, in0.modId).Rows
                Dim D As New VehicleSimplifiedSelectionRecord With {.carId = N(R("CarId")), .carName = S(R("CarName")), .yearOfConstrFrom = CType(N(R("YearFrom")), Integer?), .yearOfConstrTo = CType(N(R("YearTo")), Integer?),
                    .powerKwFrom = CType(N(R("PowerKw")), Integer?), .powerKwTo = CType(N(R("PowerKw")), Integer?), .powerHpFrom = CType(N(R("PowerHp")), Integer?), .powerHpTo = CType(N(R("PowerHp")), Integer?), .cylinderCapacity = CType(N(R("Capacity")), Integer?)}
                L.Add(New VehicleSimplifiedSelection4Record With {.carDetails = D, .motorCodes = New MotorCodesByCarIdRecordSeq With {.array = {New MotorCodesByCarIdRecord With {.motorCode = S(R("MotorCode"))}}}})
            Next
            Return New VehicleSimplifiedSelection4Response With {.status = 200, .data = New VehicleSimplifiedSelection4RecordSeq With {.array = L.ToArray, .empty = L.Count = 0}}
        End Function
    End Class
End Namespace
