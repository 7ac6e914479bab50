' Keeps one TecDoc catalog result behind the grid, narrows it with brand, name and connection
' filters, opens a detail form for the selected row and builds an HTML email describing the
' selected rows. Filter choices are written to per-user settings, with the brand list also keyed
' by iConstGroupID. Detail enrichment runs in TecDocDetailLoader objects, each starting a
' BackgroundWorker when it is constructed. That worker fetches attributes, documents and usage
' numbers in one batched web-service call, then fetches an image. TecDocLoadersHandler collects
' the loaders, counts their finishes and disposes them all on cancel. Debug builds enable error,
' warning and debug logging; release builds keep only error logging.
#If DEBUG Then
#Const LogInfo = False
#Const LogError = True
#Const LogWarning = True
#Const LogDebug = True
#Else
#Const LogInfo = False
#Const LogError = True
#Const LogWarning = False
#Const LogDebug = False
#End If

Imports Ixleza.Controls
Imports Ixleza.Log
Imports Core.NETCore.Catalogs.Tecdoc
Imports Core.NETCore.UserSettings
Imports Core.NETCore.Formats
Imports System.IO
Imports Ixleza.DateUtils
Imports System.Text

Partial Public Class ctlTecDocGrid
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents IxleZaGrid1 As Core.IxleZaGrid
    Friend WithEvents optFilterItems_WithConnection_OnStock As Ixleza.Controls.IStandardOption
    Friend WithEvents optFilterItems_WithConnection As Ixleza.Controls.IStandardOption
    Friend WithEvents optFilterItems_All As Ixleza.Controls.IStandardOption
    Friend WithEvents lstFilterName As Ixleza.Controls.IListView
    Friend WithEvents lstFilterBrands As Ixleza.Controls.IListView

    Private Loaded As Boolean = False

    ''' <summary>
    ''' The catalog result shared by filtering, the edit handler and the email builder; every lookup
    ''' by a grid row's ID cell goes through its ItemByID.
    ''' </summary>
    Private iRes As New InterfaceDefinition.RALMETEC.WebCatalogResult
    Private iImages As Collection = New Collection
    ''' <summary>
    ''' Stays -1 until a group is set; SaveFiltersToUser stores the brand filter only when this is
    ''' above zero.
    ''' </summary>
    Private iConstGroupID As Integer = -1
    Private iSearchCode As String = ""

    ''' <summary>
    ''' Declared WithEvents so this control can receive the handler's OnStateChange count.
    ''' </summary>
    Private WithEvents TecDocLoaders As New TecDocLoadersHandler

    Private iNewFillRowDetailsRequest As Boolean = False

    ''' <summary>
    ''' The brand list is stored as the checked values, each followed by a semicolon: checking A and
    ''' C out of A, B, C gives "A;C;".
    ''' </summary>
    Private Sub SaveFiltersToUser()
        Try
            Dim iListBrands As String = ""
            Dim i As Integer
            If iConstGroupID > 0 Then
                ' When every brand is checked, the empty string is stored instead of the full
                ' list.
                If lstFilterBrands.CheckedItems.Count <> lstFilterBrands.Items.Count Then
                    For i = 0 To lstFilterBrands.CheckedItems.Count - 1
                        iListBrands = iListBrands & (lstFilterBrands.CheckedItems(i).Value & ";")
                    Next i
                End If
                Core.Settings.User.TecDoc.FilterBrandsSetting(Core.CurrentConnection.mdCurrent.User.ID, iConstGroupID) = iListBrands
            End If
            ' Connection mode is saved as 0 for all items, 1 for items with a connection and 2 for
            ' connected items on stock; if no option is checked, the stored value is left as it
            ' was.
            If optFilterItems_All.Checked Then
                Core.Settings.User.TecDoc.FilterConnectionSetting(Core.CurrentConnection.mdCurrent.User.ID) = 0
            ElseIf optFilterItems_WithConnection.Checked Then
                Core.Settings.User.TecDoc.FilterConnectionSetting(Core.CurrentConnection.mdCurrent.User.ID) = 1
            ElseIf optFilterItems_WithConnection_OnStock.Checked Then
                Core.Settings.User.TecDoc.FilterConnectionSetting(Core.CurrentConnection.mdCurrent.User.ID) = 2
            End If
        Catch ex As Exception
            ' Failures are reported through the shared error handler and not rethrown, so a brand
            ' setting may already be saved when the connection setting fails.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Collects the values of checked brand and name items and passes them to iRes.FilterApply. The
    ''' two booleans after the lists select connection-only and connection-plus-stock, matching the
    ''' three option buttons. With JustApplyFilters False, InitTecDocGrid runs afterwards.
    ''' </summary>
    Private Sub ApplyFilters(ByVal JustApplyFilters As Boolean)

        Dim i As Infragistics.Win.UltraWinListView.UltraListViewItem

        Dim iListBrands As New Collection
        For Each i In lstFilterBrands.Items
            If i.CheckState = CheckState.Checked Then
                iListBrands.Add((i.Value))
            End If
        Next i

        Dim iListName As New Collection
        For Each i In lstFilterName.Items
            If i.CheckState = CheckState.Checked Then
                iListName.Add((i.Value))
            End If
        Next i


        ' If none of the three options is checked, FilterApply is not called and this method
        ' leaves iRes untouched.
        If optFilterItems_All.Checked Then
            iRes.FilterApply(iListBrands, iListName, False, False, InterfaceDefinition.WEB2Configuration.GetDefaultConfiguration, False, Nothing)
        ElseIf optFilterItems_WithConnection.Checked Then
            iRes.FilterApply(iListBrands, iListName, True, False, InterfaceDefinition.WEB2Configuration.GetDefaultConfiguration, False, Nothing)
        ElseIf optFilterItems_WithConnection_OnStock.Checked Then
            iRes.FilterApply(iListBrands, iListName, True, True, InterfaceDefinition.WEB2Configuration.GetDefaultConfiguration, False, Nothing)
        End If


        If JustApplyFilters = False Then
            InitTecDocGrid()
        End If

    End Sub

    ''' <summary>
    ''' Uses only the first selected row, so at least one row must be selected when the grid raises
    ''' OnEdit; the form opens non-modally, owned by the parent form.
    ''' </summary>
    Private Sub IxleZaGrid1_OnEdit() Handles IxleZaGrid1.OnEdit
        Dim iIDItem As String = CStr(IxleZaGrid1.Selected.Rows(0).Cells("ID").Value)
        Dim iRow As InterfaceDefinition.RALMETEC.WebCatalogItem = iRes.ItemByID(iIDItem)
        Dim F As New frmTecDocDetail(iRow, Core.NETCore.Catalogs.Tecdoc.TecDocInterface.TecDocDetailSection.None)
        F.Show(Me.ParentForm)
    End Sub

    Private Sub IxleZaGrid1_OnSelectionChange() Handles IxleZaGrid1.OnSelectionChange
        SetButtonLayout()
    End Sub

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Button state is set once after the designer controls exist; later updates come from
        ' OnSelectionChange.
        SetButtonLayout()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    ''' <summary>
    ''' Builds the message from the selected grid rows. Recipients come from the current partner's
    ''' other and e-shop contacts, each followed by a semicolon. Every row contributes an item
    ''' table, its technical parameters, prices when the catalog item is valid, and an attached
    ''' image file when one is saved. The subject and labels are fixed Czech text.
    ''' </summary>
    Private Function createHtmlOutput() As Core.NETCore.Communication.Email.EmailMessage
        Dim iHtml As New StringBuilder
        Dim iMessage As New Core.NETCore.Communication.Email.EmailMessage
        iMessage.Subject = "Odeslání informací o položce"

        Dim iEmails As SortedList(Of String, Core.NETCore.Partneri.PartnerContactInfo)
        Dim iFile As String
        Dim iIndex As Integer

        ' Without a partner (IDPartner zero or less), Recipient stays as the new EmailMessage left
        ' it.
        If Core.CurrentConnection.mdCurrent.IDPartner > 0 Then
            iEmails = Core.NETCore.Partneri.Email.GetPartnerOthersEmails(Core.CurrentConnection.mdCurrent.IDPartner)
            For Each iContact As Core.NETCore.Partneri.PartnerContactInfo In iEmails.Values
                iMessage.Recipient &= iContact.Content & ";"
            Next
            iEmails = Core.NETCore.Partneri.Email.GetPartnerEshopEmails(Core.CurrentConnection.mdCurrent.IDPartner)
            For Each iEshopContact As Core.NETCore.Partneri.PartnerContactInfo In iEmails.Values
                iMessage.Recipient &= iEshopContact.Content & ";"
            Next
        End If

        iHtml.Append("<!DOCTYPE html PUBLIC ""-//W3C//DTD XHTML 1.0 Transitional//EN"" ""http://www.w3.org/TR/xhtml1/DTD/xhtml1-transitional.dtd""><html xmlns=""http://www.w3.org/1999/xhtml""><head><meta content=""text/html; charset=unicode"" http-equiv=""Content-Type""/><style type=""text/css""> .allContent{font-family: 'Arial' , 'Serif';color: black;font-size: 10pt;}.allContent table{width: 600px; border:0; border-bottom-style: solid; border-left-style: solid;border-collapse: collapse;border-top-style: solid;border-right-style: solid; background-color: #F5F5F5;font-family: 'Arial' , 'Serif';}.hlavickaTabulky{background-color: #B0C4DE; font-size: 11pt;font-family: 'Arial' , 'Serif';}.allContent .vnitrniTabulka{border:0;font-family: 'Arial' , 'Serif';font-size: 10pt;}.companyTitle{font-size: 9pt; color: black;}.companyTitle .red{color: red;}</style></head><body>")

        For Each iRow As Infragistics.Win.UltraWinGrid.UltraGridRow In IxleZaGrid1.Selected.Rows
            ' Each row opens its own outer table, which the "</table>" appended after the
            ' attachment section closes.
            iHtml.Append("<div class=""allContent""><table><tr><td class=""hlavickaTabulky""><em><b>Polozka</b></em></td></tr><tr><td><table class=""vnitrniTabulka""><tr><td>" & iRow.Cells("Number").Value & "</td>" & "<td>" & iRow.Cells("Brand").Value & "</td>" & "<td>" & iRow.Cells("Name").Value & "</td>" & "</tr>" & "</table>" & "</td>" & "</tr>")
            iHtml.Append("<tr><td class=""hlavickaTabulky""><em><b>Parametry:</b></em></td></tr>")
            ' Each entry of the item's TechnicalInformations becomes one row with its name, then
            ' its value followed by the unit.
            For iIndex = 0 To iRes.ItemByID(CStr(iRow.Cells("ID").Value)).TechnicalInformations.Count - 1
                With iRes.ItemByID(CStr(iRow.Cells("ID").Value)).TechnicalInformations(iIndex)
                    iHtml.Append("<tr><td><table class=""vnitrniTabulka""><tr><td style=""width:50%"" >" & .Name & ":</td><td style=""width:50%"">" & .Value & " " & .Unit & "</td></tr></table></td></tr>")
                End With
            Next

            If iRes.ItemByID(CStr(iRow.Cells("ID").Value)).CatalogItem.Valid Then
                iHtml.Append("<tr><td class=""hlavickaTabulky""><em><b>Ceny:</b></em></td></tr>")
                ' Selling and counter prices are formatted with two decimal places.
                iHtml.Append("<tr><td><table class=""vnitrniTabulka""><tr><td style=""width:50%"">Prodejni cena:</td><td style=""width:50%"">" & Format(iRes.ItemByID(CStr(iRow.Cells("ID").Value)).CatalogItemDetail.Cena.CenaProdejni, "# ### ##0.00") & "</td></tr></table></td></tr>")
                iHtml.Append("<tr><td><table class=""vnitrniTabulka""><tr><td style=""width:50%"">Maloobchodni cena:</td><td style=""width:50%"">" & Format(iRes.ItemByID(CStr(iRow.Cells("ID").Value)).CatalogItemDetail.Cena.CenaPultova, "# ### ##0.00") & "</td></tr></table></td></tr>")
            End If

            ' A non-empty path means an image file was written; it is attached and its file name
            ' listed.
            iFile = SaveTecDocImageToFile(iRes.ItemByID(CStr(iRow.Cells("ID").Value)))
            If iFile.Length > 0 Then
                iMessage.Attachments.Add(New Core.NETCore.Communication.Email.AttachmentItem(iFile))
                iHtml.Append("<tr><td class=""hlavickaTabulky""><em><b>Prilohy:</b></em></td></tr>")
                ' Mid is 1-based while LastIndexOf is 0-based, so +2 starts just past the last
                ' backslash: for "C:\t\a.jpg", LastIndexOf gives 4 and Mid from 6 yields "a.jpg".
                ' With no backslash, -1 + 2 = 1 returns the whole path.
                iHtml.Append(" <tr><td><table class=""vnitrniTabulka""><tr><td>" & Mid(iFile, iFile.LastIndexOf("\") + 2) & "</td></tr></table></td></tr>")
            End If
            iHtml.Append("</table> <br/>")
        Next

        ' The footer shows the running application's version number.
        iHtml.Append("<br/><br/><span class=""companyTitle""> Email byl vygenerovan systemem <span class=""red"">Ixleza</span> verze " & My.Application.Info.Version.ToString() & " </span><br/><span class=""red""><a href=""http://www.vendor.example"">www.vendor.example</a></span>")
        iHtml.Append("</div></body></html>")
        iMessage.Content = iHtml.ToString()
        Return iMessage
    End Function

    ''' <summary>
    ''' Holds the loaders started for the grid. Add subscribes to each loader's OnFinish, and every
    ''' finish lowers ActiveCount by one and reports the new value through OnStateChange. Add itself
    ''' leaves ActiveCount unchanged.
    ''' </summary>
    Private Class TecDocLoadersHandler

        Public Event OnStateChange(ActiveLoaders As Integer)

        Public Property Loaders As New List(Of TecDocDetailLoader)

        Public Property ActiveCount As Integer = 0

        Public Sub Add(l As TecDocDetailLoader)
            Loaders.Add(l)
            AddHandler l.OnFinish, AddressOf OnLoaderFinish
        End Sub

        ''' <summary>
        ''' Disposes each loader, then empties the list and resets the count to zero.
        ''' </summary>
        Public Sub CancelAll()
            For Each l In Loaders
                l.Dispose()
            Next
            Loaders.Clear()
            ActiveCount = 0
        End Sub

        ''' <summary>
        ''' Example: with ActiveCount at 3, one finish sets it to 2 and raises OnStateChange(2).
        ''' </summary>
        Private Sub OnLoaderFinish()
            ActiveCount -= 1
            RaiseEvent OnStateChange(Me.ActiveCount)
        End Sub
    End Class

    Partial Private Class TecDocDetailLoader
        Implements IDisposable

        Public Event OnFinish As OnFinishEventHandler

        Private iRow As Infragistics.Win.UltraWinGrid.UltraGridRow
        Private iItem As InterfaceDefinition.RALMETEC.WebCatalogItem
        ''' <summary>
        ''' Image produced by the worker; it stays Nothing until the fetch completes or when no
        ''' image document exists.
        ''' </summary>
        Dim iImage As Image = Nothing
        Private WithEvents BGRowDetails As System.ComponentModel.BackgroundWorker

        Private IsDisposing As Boolean = False

        ''' <summary>
        ''' The row and item are stored before RunWorkerAsync because DoWork reads iItem on another
        ''' thread as soon as the worker starts.
        ''' </summary>
        Public Sub New(ByRef r As Infragistics.Win.UltraWinGrid.UltraGridRow, ByRef i As InterfaceDefinition.RALMETEC.WebCatalogItem)

            iRow = r
            iItem = i

            BGRowDetails = New System.ComponentModel.BackgroundWorker()
            ' DoWork polls CancellationPending between its steps and returns early once
            ' cancellation is requested.
            BGRowDetails.WorkerSupportsCancellation = True
            BGRowDetails.RunWorkerAsync()

        End Sub

        ''' <summary>
        ''' Runs on a thread-pool thread. It wraps the single item in its own WebCatalogResult and
        ''' puts that into the request object taken from the worker argument. It then enriches the
        ''' result through TecDocGetDetails, loads the image and returns the request object as the
        ''' worker result. Returning on cancellation leaves e.Result unset.
        ''' </summary>
        Private Sub BGRowDetails_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BGRowDetails.DoWork
            Dim bw As System.ComponentModel.BackgroundWorker = DirectCast(sender, System.ComponentModel.BackgroundWorker)
            If bw.CancellationPending Then Return

            Dim iRes = New InterfaceDefinition.RALMETEC.WebCatalogResult()

            If bw.CancellationPending Then Return

            iRes.Add(iItem)
            If bw.CancellationPending Then Return

            Dim iRQ As iNewFillRowDetailsRequestObject = e.Argument
            If bw.CancellationPending Then Return
            iRQ.ResultSet = iRes

            Dim iTecDoc As Core.TecDocProxy.TecdocToCatService = Nothing
            Try
                If bw.CancellationPending Then Return
                Dim url As String = Core.Setting.SettingForTecDoc.IxlezaCustomURL
                If bw.CancellationPending Then Return
                ' A non-empty custom URL from settings overrides the proxy's default endpoint.
                If url.Length > 0 Then
                    iTecDoc = New Core.TecDocProxy.TecdocToCatService(url)
                Else
                    iTecDoc = New Core.TecDocProxy.TecdocToCatService()
                End If
                If bw.CancellationPending Then Return
                ' Runs before the image fetch, which reads TecDocImageDocumentID from iItem's
                ' TechnicalInformations.
                iRQ.ResultSet = TecDocGetDetails(iTecDoc, iRQ.ResultSet)
                If bw.CancellationPending Then Return
                iImage = Get_catalogitem_imagethumbnail_tecdoc(iItem)
                If bw.CancellationPending Then Return
            Catch
            Finally
                ' Finally also runs on the early returns inside Try, so the proxy is disposed
                ' whenever it was created.
                If iTecDoc IsNot Nothing Then iTecDoc.Dispose()
            End Try

            ' Also reached after a swallowed exception, so the request object is returned even
            ' when enrichment failed.
            e.Result = iRQ

        End Sub

        ''' <summary>
        ''' Returns Nothing when no image document was recorded (ID -1). Otherwise it fetches the
        ''' full document by its ID (thumbFlag False) and decodes the first returned entry's bytes
        ''' as an image. Any failure, such as an empty response or undecodable data, returns the
        ''' b_noimage resource instead.
        ''' </summary>
        Private Function Get_catalogitem_imagethumbnail_tecdoc(Item As InterfaceDefinition.RALMETEC.WebCatalogItem) As System.Drawing.Image
            If Item.TechnicalInformations.TecDocImageDocumentID = -1 Then Return Nothing

            Try
                Dim q As Core.TecDocProxy.ArticleDocumentsByDocIdRequest = New Core.TecDocProxy.ArticleDocumentsByDocIdRequest()
                Dim r As Core.TecDocProxy.ArticleDocumentsByDocIdResponse = New Core.TecDocProxy.ArticleDocumentsByDocIdResponse()
                q.provider = CInt(Core.Setting.SettingForTecDoc.Provider)
                q.thumbFlag = False
                q.docId = CStr(Item.TechnicalInformations.TecDocImageDocumentID)
                r = TecDoc.TecDocWebService.getArticleDocumentsByDocId(q)

                Dim MS As MemoryStream = New IO.MemoryStream()
                Dim BW As BinaryWriter = New BinaryWriter(MS)
                BW.Write(r.data.array(0).docData)
                Dim mas As Byte() = r.data.array(0).docData
                MS.Read(mas, 0, mas.Length)
                ' The position is reset to the start so Image.FromStream reads the written bytes
                ' from the beginning.
                MS.Position = 0
                Dim I As Image
                ' The decoded image is copied into a new Bitmap so the result no longer depends on
                ' the stream, which is disposed below.
                Using src As Image = Image.FromStream(MS)
                    I = New Bitmap(src)
                End Using
                BW.Close()
                BW.Dispose()
                MS.Dispose()

                If I IsNot Nothing Then
                    Return I
                Else
                    Return My.Resources.b_noimage
                End If

            Catch
                Return My.Resources.b_noimage
            Finally
            End Try
        End Function

        ''' <summary>
        ''' Sends one batched getAssignedArticlesByIds2 call for all items. Each returned article is
        ''' mapped back onto every Result item with the same ArticleID, setting its
        ''' TechnicalInformations and UsageNumber. Items with no matching article keep their values,
        ''' and the elapsed time is stored in ResultTimeTecDocAdditional.
        ''' </summary>
        Private Function TecDocGetDetails(TecDoc As Core.TecDocProxy.TecdocToCatService, Result As InterfaceDefinition.RALMETEC.WebCatalogResult) As InterfaceDefinition.RALMETEC.WebCatalogResult
            ' ********************************************************
            ' Optimalizace získávání detailních informací o artiklech.
            ' Místo jednoho požadavku na každý artikl se artikly spojí
            ' do jednoho pole a odešlou jedním hromadným požadavkem.
            ' Po provedení požadavku je výsledek rozložen a jednotlivé
            ' informace jsou zpětně přiřazeny k původním objektům.
            ' ********************************************************

            ' Pokud není co zpracovat tak se opustíme
            If Result.CountTecDocItems = 0 Then
                Return Result
            End If

            Dim ATime = Now()

            ' Naplním pole pro hromadný požadavek na TecDoc
            Dim ArticlesIDs() As Core.TecDocProxy.ArticleIdPair
            ' Result is indexed from 1 and the array from 0: with Count 3, Item(1) to Item(3) fill
            ' ArticlesIDs(0) to ArticlesIDs(2).
            ReDim ArticlesIDs(Result.Count - 1)
            Dim loc_articleIdPairSeq As New Core.TecDocProxy.ArticleIdPairSeq()
            Dim i As Integer
            For i = 1 To Result.Count
                ArticlesIDs(i - 1) = New Core.TecDocProxy.ArticleIdPair()
                ArticlesIDs(i - 1).articleId = Result.Item(i).TecDocItem.ArticleID
                ArticlesIDs(i - 1).articleLinkId = Result.Item(i).TecDocItem.ArticleLinkID
            Next

            ' Pokud není žádný artikl, tak skončíme
            If ArticlesIDs.Length = 0 Then
                Return Result
            End If

            loc_articleIdPairSeq.array = ArticlesIDs

            Dim loc_AssignedArticlesByIdsRequest As New Core.TecDocProxy.AssignedArticlesByIdsRequest()
            Dim loc_AssignedArticlesByIds2Response As New Core.TecDocProxy.ArticlesByIds2Response()

            loc_AssignedArticlesByIdsRequest.provider = CInt(Core.Setting.SettingForTecDoc.Provider)
            loc_AssignedArticlesByIdsRequest.lang = Core.Setting.SettingForTecDoc.Lang
            loc_AssignedArticlesByIdsRequest.country = Core.Setting.SettingForTecDoc.Country
            loc_AssignedArticlesByIdsRequest.linkingTargetType = "C"
            ' Manufacturer, model and motor come from the first item only, so the whole batch is
            ' queried against that one vehicle; the linking target type is fixed to "C".
            loc_AssignedArticlesByIdsRequest.manuId = Result.Item(1).TecDocItem.ManufactID
            loc_AssignedArticlesByIdsRequest.modId = Result.Item(1).TecDocItem.ModelID
            loc_AssignedArticlesByIdsRequest.linkingTargetId = Result.Item(1).TecDocItem.MotorID

            loc_AssignedArticlesByIdsRequest.articleIdPairs = loc_articleIdPairSeq

            ' Only attributes, documents and usage numbers are requested, and the loop below reads
            ' only those parts plus the part-list and graphics flags.
            loc_AssignedArticlesByIdsRequest.attributs = True
            loc_AssignedArticlesByIdsRequest.documents = True

            loc_AssignedArticlesByIdsRequest.eanNumbers = False
            loc_AssignedArticlesByIdsRequest.oeNumbers = False
            loc_AssignedArticlesByIdsRequest.mainArticles = False
            loc_AssignedArticlesByIdsRequest.immediateInfo = False
            loc_AssignedArticlesByIdsRequest.immediateAttributs = False
            loc_AssignedArticlesByIdsRequest.info = False
            loc_AssignedArticlesByIdsRequest.replacedNumbers = False
            loc_AssignedArticlesByIdsRequest.usageNumbers = True
            loc_AssignedArticlesByIdsRequest.prices = False
            loc_AssignedArticlesByIdsRequest.normalAustauschPrice = False
            loc_AssignedArticlesByIdsRequest.documentsData = False
            loc_AssignedArticlesByIdsRequest.priceDate = 20080101

            loc_AssignedArticlesByIds2Response = TecDoc.getAssignedArticlesByIds2(loc_AssignedArticlesByIdsRequest)
            ' A response without data returns every item unchanged, and no elapsed time is
            ' recorded in that case.
            If loc_AssignedArticlesByIds2Response.data Is Nothing OrElse loc_AssignedArticlesByIds2Response.data.array Is Nothing Then
                Return Result
            End If

            For Each loc_assignedArticle In loc_AssignedArticlesByIds2Response.data.array

                ' A fresh detail object is built per returned article and assigned to each Result
                ' item whose ArticleID matches.
                Dim iNewItem As New InterfaceDefinition.RALMETEC.WebCatalogItemDetail

                If loc_assignedArticle.assignedArticle.hasPartList Then iNewItem.TecDocHasPartList = True
                If loc_assignedArticle.assignedArticle.hasCsGraphics Then iNewItem.TecDocHasCsGraphics = True

                If loc_assignedArticle.articleAttributes IsNot Nothing AndAlso loc_assignedArticle.articleAttributes.array IsNot Nothing Then
                    For Each attribute In loc_assignedArticle.articleAttributes.array
                        iNewItem.Add(attribute.attrName.ToString, attribute.attrValue, attribute.attrUnit, InterfaceDefinition.RALMETEC.WebCatalogItem.WebCatalogItemSourceType.TecDoc)
                        ' Besides being added to the list, the attribute with id 100 is also kept
                        ' as AdditionalInfo.
                        If attribute.attrId = 100 Then
                            iNewItem.AdditionalInfo = attribute.attrValue.ToString()
                        End If
                    Next
                End If

                If loc_assignedArticle.articleDocuments IsNot Nothing AndAlso loc_assignedArticle.articleDocuments.array IsNot Nothing Then
                    For Each document In loc_assignedArticle.articleDocuments.array
                        ' The first document of type 5 or 1, in response order, supplies the
                        ' document ID the image loader later fetches.
                        If document.docTypeId = 5 Or document.docTypeId = 1 Then
                            iNewItem.TecDocImageDocumentID = CInt(document.docId)
                            Exit For
                        End If
                    Next
                End If

                For i = 1 To Result.Count
                    ' A missing article ID in the response compares as -1. The loop reuses i from
                    ' the request-building loop.
                    If Result.Item(i).TecDocItem.ArticleID = loc_assignedArticle.assignedArticle.articleId.GetValueOrDefault(-1) Then
                        Result.Item(i).TechnicalInformations = iNewItem
                        Dim UN As String = ""
                        If loc_assignedArticle.usageNumbers IsNot Nothing AndAlso loc_assignedArticle.usageNumbers.array IsNot Nothing Then
                            For Each u In loc_assignedArticle.usageNumbers.array
                                ' Usage numbers are joined with ", ": entries X and Y give "X, Y",
                                ' and no entries give an empty string.
                                UN = UN & IIf(UN.Length = 0, u.usageNumber, ", " & u.usageNumber)
                            Next
                        End If
                        Result.Item(i).TecDocItem.UsageNumber = UN
                    End If
                Next
            Next

            ' The tick difference is in 100-nanosecond units, so a call lasting 0.5 s stores
            ' 5,000,000.
            Result.ResultTimeTecDocAdditional = Now().Ticks - ATime.Ticks
            Return Result
        End Function

    End Class

End Class
