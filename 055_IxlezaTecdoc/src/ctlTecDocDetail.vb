' Shows the TecDoc detail of one catalog article in a tabbed user control: the vehicles it fits,
' its OE numbers, images, technical properties and, when flagged, its part list. A request enters
' through three Init overloads that narrow step by step, from a product group to a code-and-brand
' search to one matched catalog item. The last overload starts a BackgroundWorker, which calls the
' TecDoc web service and leaves its results in four private fields. The completion handler copies
' those fields into the list views and switches to the data tab. A request that arrives while a
' load runs is parked in iItemNext and iSectionNext and replayed when that load completes.
Imports Core.TecDocProxy


Public Class ctlTecDocDetail

    ''' <summary>
    ''' Article whose detail is shown or being loaded. The background worker reads it, so it is
    ''' replaced only when the worker is idle.
    ''' </summary>
    Public Property iItem As InterfaceDefinition.RALMETEC.WebCatalogItem = Nothing

    ''' <summary>
    ''' False when no article is set or when its TecDoc part is marked invalid, so callers can test
    ''' this before using iItem.
    ''' </summary>
    Public ReadOnly Property ValidItem As Boolean
      Get
            If iItem Is Nothing Then Return False
            If iItem.TecDocItem.Valid = False Then Return False
            Return True
        End Get
    End Property
    ''' <summary>
    ''' Holds only the most recent request made while BGLoader is busy. A later request overwrites
    ''' an earlier one, so requests in between are dropped.
    ''' </summary>
    Private iItemNext As InterfaceDefinition.RALMETEC.WebCatalogItem = Nothing
    ''' <summary>
    ''' -1 matches none of the cases in ShowSection, so a replay without a section leaves the
    ''' selected detail tab unchanged.
    ''' </summary>
    Private iSectionNext As Core.NETCore.Catalogs.Tecdoc.TecDocInterface.TecDocDetailSection = -1

    ''' <summary>
    ''' These four fields are written by BGLoader_DoWork on the worker thread and read by
    ''' BGLoader_RunWorkerCompleted after it finishes. A field left as Nothing means that part was
    ''' not loaded.
    ''' </summary>
    Private CarApplications As System.Collections.Generic.List(Of CarApplication)
    Private OEMNumbers As System.Collections.Generic.List(Of OEMNumber)
    Private Images As TecDocImages
    Private TechProperties As System.Collections.Generic.List(Of TechProperty)

    Public Sub New()
        InitializeComponent()


        ' When the system reports that it has no data, the control opens on the empty tab instead
        ' of waiting for an Init call.
        If Core.CoreProperties.CoreInfo.State = Core.Enums.SystemState.NoData Then
            ShowNoData()
        End If
    End Sub


    ''' <summary>
    ''' tbMain has three tabs used as states: index 0 is no data, 1 is progress and 2 is the loaded
    ''' detail. ClearDetail also empties the lists so older results do not stay visible behind the
    ''' empty tab.
    ''' </summary>
    Private Sub ShowNoData()
        Me.tbMain.Tabs(0).Selected = True
        IChartProgress1.StopProgress()
        ClearDetail()


    End Sub
    Private Sub ShowProgress()
        Me.tbMain.Tabs(1).Selected = True
        IChartProgress1.Show()
        IChartProgress1.StartProgress()
    End Sub
    Private Sub ShowData()
        Me.tbMain.Tabs(2).Selected = True
        IChartProgress1.StopProgress()
    End Sub

  ''' <summary>
  ''' Entry point by product group: it looks up the group's TecDoc code and brand, then hands them
  ''' to the code-and-brand overload with section -1.
  ''' </summary>
  Public Sub Init(ByVal GroupID As Integer, ByVal Source As Object)
    Dim No As String, BrandID As Integer
    Try
      ' Group IDs below 1 have no TecDoc mapping, so the control goes straight to the empty state
      ' without any lookup.
      If GroupID < 1 Then
        ShowNoData()
        Exit Sub
      End If

      No = Core.NETCore.Produkty.Skupina.KodSkupinyTecDoc(GroupID)
      BrandID = Core.NETCore.Produkty.Skupina.TecDocBrandID(GroupID)
      ' Brand IDs outside 1..9999 are rejected before any web search is made.
      If BrandID < 1 Or BrandID > 9999 Or Trim(No.Length) < 3 Then
        ShowNoData()
      Else
        ClearDetail()
        ' The detail is cleared first so the lists stay empty while the search runs.
        Init(No, BrandID, -1, Source)
      End If
    Catch ex As Exception
      ShowNoData()
      Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
    End Try
  End Sub
  ''' <summary>
  ''' Searches TecDoc for the code, limited to this brand, and converts the hits into web catalog
  ''' items with stock data for the session's warehouse. It then keeps the hit whose article number
  ''' equals the code once spaces, dots and dashes are removed.
  ''' </summary>
  Public Sub Init(ByVal No As String, ByVal BrandID As Integer, ByVal Section As Core.NETCore.Catalogs.Tecdoc.TecDocInterface.TecDocDetailSection, ByVal Source As Object)
    Dim WCres As InterfaceDefinition.RALMETEC.WebCatalogResult, TDres As InterfaceDefinition.RALMETEC.TecDocResult, SWset As InterfaceDefinition.StockViewSetting
    Dim IDs As List(Of Integer), t As Date, TDItem As InterfaceDefinition.RALMETEC.WebCatalogItem
    Dim NumberShort As String, NumberSearch As String
    Dim FoundItem As InterfaceDefinition.RALMETEC.WebCatalogItem = Nothing
    Try
      IDs = New List(Of Integer)
      IDs.Add(BrandID)
      t = Now
      ' The brand filter is passed as a one-element list holding BrandID.
      TDres = TecDocSearchEngine.TecDocSearchByCode(No, 10, False, "", IDs).ResultSet
      ' An empty search result switches to the no-data tab. A result without a matching number,
      ' handled below, only shows a message and leaves the current display as it is.
      If TDres.Items.Count = 0 Then ShowNoData() : Exit Sub
      SWset = New InterfaceDefinition.StockViewSetting(True)
      SWset.HlavniSkladID = Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad
      ' The elapsed time since t is passed in ticks, and stock columns use HlavniSkladID from the
      ' current session.
      WCres = TecDocSearchEngine.TecDocResultToWebCatalogResult(TDres, SWset, True, Now.Ticks - t.Ticks, 0, New InterfaceDefinition.UserSettingClass, InterfaceDefinition.RALMETEC.WebCatalogItem.WebCatalogItemSourceType.TecDoc)
      If WCres.Count > 0 Then
        For Each TDItem In WCres.Items.Values
          ' Both numbers are normalized the same way, so "0 986-45.2" and "098645.2-" both become
          ' "0986452" and compare equal.
          NumberShort = Replace(Replace(Replace(TDItem.TecDocItem.ArticleNo, " ", ""), ".", ""), "-", "")
          NumberSearch = Replace(Replace(Replace(No, " ", ""), ".", ""), "-", "")
          ' FoundItem is set only when a number matches. With no match, it stays Nothing and the
          ' check below shows the message.
          If NumberShort = NumberSearch Then FoundItem = TDItem : Exit For
        Next
      End If
      ' A match that exists but is flagged invalid is treated as no match.
      If FoundItem Is Nothing OrElse FoundItem.TecDocItem.Valid = False Then
        Ixleza.Controls.UI.MsgboxTranslated("Žádná data ke zobrazení", MsgBoxStyle.OkOnly, Nothing, "")
        Exit Sub
      End If
      Init(FoundItem, Section)
    Catch ex As Exception
      ShowNoData()
      Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
    End Try

  End Sub

  ''' <summary>
  '''  . Rozdělí zpracování dat do 2 vláken
  ''' </summary>
  ''' <param name="Item">TecDocItem Polozky</param>
  Public Sub Init(ByVal Item As InterfaceDefinition.RALMETEC.WebCatalogItem, ByVal Section As Core.NETCore.Catalogs.Tecdoc.TecDocInterface.TecDocDetailSection)

    ' Only one load may run at a time. The request is stored, and BGLoader_RunWorkerCompleted
    ' replays it after the current load has been shown.
    If BGLoader.IsBusy Then
      iItemNext = Item
      Me.iSectionNext = Section
      Exit Sub
    End If

    ' iItem is set before the validity check, so ValidItem reflects this item even when the
    ' no-data tab is shown.
    iItem = Item

    If Item.TecDocItem.Valid = False Then
      ShowNoData()
    Else
      Try


        ' Order matters here: the progress tab and the requested detail tab are shown first, the
        ' old lists are cleared, and then the worker starts reading iItem.
        ShowProgress()
        ShowSection(Section)
        ClearDetail()

        BGLoader.RunWorkerAsync()

        ' LoadTails runs synchronously on this thread while the worker loads the other sections.
        ' The Tails tab is shown only for articles flagged as having a part list.
        If Item.TechnicalInformations.TecDocHasPartList Then
          LoadTails()
          Me.tbDetail.Tabs("Tails").Visible = True
        Else
          Me.tbDetail.Tabs("Tails").Visible = False
        End If

        ' The viewtail tab depends only on the graphics flag. Nothing on it is loaded in this
        ' control.
        If Item.TechnicalInformations.TecDocHasCsGraphics Then
          Me.tbDetail.Tabs("viewtail").Visible = True
        Else
          Me.tbDetail.Tabs("viewtail").Visible = False
        End If

      Catch ex As Exception
        'Obnovit gui
        Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        ShowNoData()
      End Try
    End If
  End Sub

  ''' <summary>
  ''' Empties the images control and the three list views. The part-list grid is left as it is.
  ''' </summary>
  Private Sub ClearDetail()
    Me.CtlTecDocImages1.Clear()
    Me.lstCarAplication.Items.Clear()
    Me.lstOENumbers.Items.Clear()
    Me.lstVlastnosti.Items.Clear()
  End Sub

  ''' <summary>
  ''' Selects the detail tab that matches the requested section by its tab key. Any other value,
  ''' such as -1, leaves the current tab selected.
  ''' </summary>
  Private Sub ShowSection(ByVal Section As Core.NETCore.Catalogs.Tecdoc.TecDocInterface.TecDocDetailSection)
    Select Case Section
      Case Core.NETCore.Catalogs.Tecdoc.TecDocInterface.TecDocDetailSection.Replacing
        Me.tbDetail.SelectedTab = Me.tbDetail.Tabs("Replacing")
      Case Core.NETCore.Catalogs.Tecdoc.TecDocInterface.TecDocDetailSection.Application
        Me.tbDetail.SelectedTab = Me.tbDetail.Tabs("carap")
      Case Core.NETCore.Catalogs.Tecdoc.TecDocInterface.TecDocDetailSection.OriginalNumbers
        Me.tbDetail.SelectedTab = Me.tbDetail.Tabs("oenum")
      Case Core.NETCore.Catalogs.Tecdoc.TecDocInterface.TecDocDetailSection.PartList
        Me.tbDetail.SelectedTab = Me.tbDetail.Tabs("Tails")
      Case Core.NETCore.Catalogs.Tecdoc.TecDocInterface.TecDocDetailSection.Illustration
        Me.tbDetail.SelectedTab = Me.tbDetail.Tabs("viewtail")
    End Select
  End Sub


#Region "TecDoc Detail Background Load"

  ''' <summary>
  ''' The single worker that serializes detail loads. Its IsBusy state drives the queueing in Init.
  ''' </summary>
  Private WithEvents BGLoader As New System.ComponentModel.BackgroundWorker


  ''' <summary>
  ''' The four fields are reset first, so if a fetch throws, that fetch and every later one stay
  ''' Nothing and their lists keep the empty state ClearDetail left. Fetches run in a fixed order:
  ''' applications, OE numbers, images, properties.
  ''' </summary>
  Private Sub BGLoader_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BGLoader.DoWork
    Try
      Me.CarApplications = Nothing
      Me.OEMNumbers = Nothing
      Me.Images = Nothing
      Me.TechProperties = Nothing
      Me.CarApplications = GetCarAplications(Me.iItem)
      Me.OEMNumbers = GetOEMNumbers(Me.iItem)
      Me.Images = GetTecDocImageIDs(Me.iItem)
      Me.TechProperties = GetTechProperties(Me.iItem)
    Catch ex As Exception
      ' A control disposed while loading does not report the error.
      If Me.IsDisposed Then Exit Sub
      Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
    End Try
  End Sub

  ''' <summary>
  ''' Runs when the worker finishes. It fills each list only when its field is not Nothing, then
  ''' shows the data tab, even if some parts failed to load, and finally replays any queued request.
  ''' </summary>
  Private Sub BGLoader_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BGLoader.RunWorkerCompleted
    Dim row As Infragistics.Win.UltraWinListView.UltraListViewItem, CarApplication As ctlTecDocDetail.CarApplication
    Dim Item As Infragistics.Win.UltraWinListView.UltraListViewItem, OEMNumber As ctlTecDocDetail.OEMNumber
    Dim row1 As Infragistics.Win.UltraWinListView.UltraListViewItem, TechProperty As ctlTecDocDetail.TechProperty

    ' Disposal can happen while the worker runs. Touching the controls after that would fail.
    If Me.IsDisposed Then Exit Sub

    If Me.CarApplications IsNot Nothing Then

      ' The list is hidden while it is rebuilt and shown again only after every row and group is
      ' in place.
      Me.lstCarAplication.Visible = False

      Me.lstCarAplication.Items.Clear()
      Me.lstCarAplication.Groups.Clear()
      Me.lstCarAplication.ViewSettingsDetails.ImageSize = System.Drawing.Size.Empty
      For Each CarApplication In Me.CarApplications
        ' One group per manufacturer, keyed "KEY_" plus ManuID. Later applications with the same
        ' ManuID join the existing group.
        If Me.lstCarAplication.Groups.Exists("KEY_" & CarApplication.ManuID) = False Then
          Me.lstCarAplication.Groups.Add("KEY_" & CarApplication.ManuID, CarApplication.ManuName)

        End If
        row = New Infragistics.Win.UltraWinListView.UltraListViewItem
        row.Value = CarApplication.ManuName
        Me.lstCarAplication.Items.Add(row)
        row.Group = Me.lstCarAplication.Groups.Item("KEY_" & CarApplication.ManuID)
        row.SubItems.Item("model").Value = CarApplication.ModelName
        ' Power is shown as both units in one cell, for example 85 and 116 become "85 Kw/116 Hp".
        row.SubItems.Item("power").Value = CStr(CarApplication.PowerKw) & " Kw/" & CStr(CarApplication.PowerHP) & " Hp"
        row.SubItems.Item("yearfrom").Value = CarApplication.YearFrom
        row.SubItems.Item("yearto").Value = CarApplication.YearTo
        row.SubItems.Item("type").Value = CarApplication.EngineName
      Next
      Me.lstCarAplication.Visible = True
    End If

    If Me.OEMNumbers IsNot Nothing Then

      Me.lstOENumbers.Items.Clear()
      For Each OEMNumber In Me.OEMNumbers

        Item = New Infragistics.Win.UltraWinListView.UltraListViewItem
        Item.Value = OEMNumber.Number
        Me.lstOENumbers.Items.Add(Item)
        
        ' The first subitem column holds the brand that issued the OE number.
        Item.SubItems.Item(0).Value = OEMNumber.ManuName

      Next

    End If

    If Me.Images IsNot Nothing Then
      ' The images control receives the article together with the joined image strings from
      ' GetTecDocImageIDs and does its own display.
      Me.CtlTecDocImages1.Init(Me.iItem, Me.Images)
    End If


    If Me.TechProperties IsNot Nothing Then

      Me.lstVlastnosti.Items.Clear()

      For Each TechProperty In Me.TechProperties
        row1 = New Infragistics.Win.UltraWinListView.UltraListViewItem
        row1.Value = TechProperty.PropertyName
        Me.lstVlastnosti.Items.Add(row1)
        row1.SubItems.Item("Hodnota").Value = TechProperty.PropertyValue
        row1.SubItems.Item("Jednotka").Value = TechProperty.PropertyUnit

      Next

    End If

    ShowData()
    ' The queued item replaces iItem only after this load has been shown. Init then reloads the
    ' detail for it with the queued section.
    If Me.iItemNext IsNot Nothing Then
      Me.iItem = Me.iItemNext
      Me.iItemNext = Nothing
      Init(Me.iItem, Me.iSectionNext)
    End If


  End Sub


  ''' <summary>
  ''' Naplni data App
  ''' </summary>
  ''' <param name="Item">TecDocItem</param>
  ''' <returns>List appliaci</returns>
  Public Function GetCarAplications(ByVal Item As InterfaceDefinition.RALMETEC.WebCatalogItem) As List(Of ctlTecDocDetail.CarApplication)

    Dim CarAplications As New List(Of ctlTecDocDetail.CarApplication)
    Dim ArticleLinkedAllLinkingTargetManufacturer As ArticleLinkedAllLinkingTargetManufacturerResponse
    Dim CounterManufacturer As Integer
    Try
      Dim ManufacturerRequest As New ArticleLinkedAllLinkingTargetManufacturerRequest
      With ManufacturerRequest
        ArticleLinkedAllLinkingTargetManufacturer = New ArticleLinkedAllLinkingTargetManufacturerResponse

        .provider = CInt(Core.Setting.SettingForTecDoc.Provider)
        .country = Core.Setting.SettingForTecDoc.Country
        .articleId = Item.TecDocItem.ArticleID
        ' "C" is sent as the linking target type in every request this control makes.
        .linkingTargetType = "C"

        ' Volá metodu Web Reference, která realizuje volání služby
        ArticleLinkedAllLinkingTargetManufacturer = TecDoc.TecDocWebService.getArticleLinkedAllLinkingTargetManufacturer(ManufacturerRequest)


        ' Counts processed manufacturers. The check at the end of the loop first passes when the
        ' counter is 11, so at most twelve manufacturers are processed.
        CounterManufacturer = 0
        ' Odpověď služby se nyní nachází v vlastnosti data a může být vyhodnocena.
        For Each rowManufacturer In ArticleLinkedAllLinkingTargetManufacturer.data.array

          Dim LinkingTargetRequest As New ArticleLinkedAllLinkingTarget2Request
          With LinkingTargetRequest
            Dim ArticleLinkedAllLinkingTarget As New ArticleLinkedAllLinkingTargetResponse

            .provider = CInt(Core.Setting.SettingForTecDoc.Provider)
            .lang = Core.Setting.SettingForTecDoc.Lang
            .country = Core.Setting.SettingForTecDoc.Country
            .articleId = Item.TecDocItem.ArticleID
            .linkingTargetType = "C"
            ' A missing manufacturer ID is sent as 0.
            .linkingTargetManuId = rowManufacturer.manuId.GetValueOrDefault()
            .linkingTargetId = Item.TecDocItem.MotorID
            ' Volá metodu Web Reference, která realizuje volání služby
            ArticleLinkedAllLinkingTarget = TecDoc.TecDocWebService.getArticleLinkedAllLinkingTarget2(LinkingTargetRequest)

            Dim PairSeq As New LinkedArticlePairSeq

            Dim idx As Integer = 0

            Dim s As Integer = 0
            Dim pLinkedArticlePairs As LinkedArticlePair()
            ' At most the first 25 link pairs are passed to the details request. For example, 40
            ' pairs give s = 25 and 7 pairs give s = 7. For an empty response the array is
            ' redimensioned to index -1, which makes it empty.
            If ArticleLinkedAllLinkingTarget.data.array.Length < 25 Then
              ReDim Preserve pLinkedArticlePairs(ArticleLinkedAllLinkingTarget.data.array.Length - 1)
              s = ArticleLinkedAllLinkingTarget.data.array.Length
            Else
              ReDim Preserve pLinkedArticlePairs(24)
              s = 25
            End If

            For x = 0 To s - 1
              Dim linkedArticle As New LinkedArticlePair
              ' Null IDs in the response become 0 in the pair.
              linkedArticle.articleLinkId = ArticleLinkedAllLinkingTarget.data.array(x).articleLinkId.GetValueOrDefault()
              linkedArticle.linkingTargetId = ArticleLinkedAllLinkingTarget.data.array(x).linkingTargetId.GetValueOrDefault()
              pLinkedArticlePairs(x) = linkedArticle
            Next
            PairSeq.array = pLinkedArticlePairs

            Dim ByIdsRequest As New ArticleLinkedAllLinkingTargetsByIds2Request
            With ByIdsRequest
              Dim ArticleLinkedAllLinkingTargetsById As New ArticleLinkedAllLinkingTargetsByIds2Response

              .provider = CInt(Core.Setting.SettingForTecDoc.Provider)
              .lang = Core.Setting.SettingForTecDoc.Lang
              .country = Core.Setting.SettingForTecDoc.Country
              .articleId = Item.TecDocItem.ArticleID
              .linkedArticlePairs = PairSeq
              .linkingTargetType = "C"

              ' Volá metodu Web Reference, která realizuje volání služby
              ArticleLinkedAllLinkingTargetsById = TecDoc.TecDocWebService.getArticleLinkedAllLinkingTargetsByIds2(ByIdsRequest)

              ' Each detail row becomes one application taken from its first linked vehicle.
              ' TypeName and EngineName both receive the vehicle description.
              For Each row In ArticleLinkedAllLinkingTargetsById.data.array

                Dim CarAplication As New CarApplication
                CarAplication.TypeID = 1

                CarAplication.ManuID = CInt(row.linkedVehicles.array(0).manuId)
                CarAplication.ModelID = CInt(row.linkedVehicles.array(0).modelId)
                CarAplication.EngineID = CInt(row.linkedVehicles.array(0).carId)
                CarAplication.TypeName = row.linkedVehicles.array(0).carDesc
                CarAplication.ManuName = row.linkedVehicles.array(0).manuDesc
                CarAplication.ModelName = row.linkedVehicles.array(0).modelDesc
                CarAplication.EngineName = row.linkedVehicles.array(0).carDesc
                CarAplication.PowerKw = row.linkedVehicles.array(0).powerKwFrom.GetValueOrDefault()
                CarAplication.PowerHP = row.linkedVehicles.array(0).powerHpFrom.GetValueOrDefault()
                ' Construction dates arrive as integers and are turned into month.year text by
                ' ReformatContructionDate.
                CarAplication.YearFrom = ReformatContructionDate(row.linkedVehicles.array(0).yearOfConstructionFrom.GetValueOrDefault())
                CarAplication.YearTo = ReformatContructionDate(row.linkedVehicles.array(0).yearOfConstructionTo.GetValueOrDefault())

                'Vratí seznam aplikací
                CarAplications.Add(CarAplication)

              Next

            End With


            'Pouze 10 modelu
            If CounterManufacturer > 10 Then Exit For
            CounterManufacturer = CounterManufacturer + 1


          End With

        Next
        Return CarAplications

      End With
    Catch ex As Exception
      Throw ex
    Finally
    End Try

  End Function

  ''' <summary>
  ''' Asks the service for the current iItem's assigned article with only info and OE numbers
  ''' enabled, then flattens every OE number of every returned row into one list.
  ''' </summary>
  Public Function GetOEMNumbers(ByVal Item As InterfaceDefinition.RALMETEC.WebCatalogItem) As List(Of ctlTecDocDetail.OEMNumber)

    Dim OEMNumbers As New List(Of ctlTecDocDetail.OEMNumber)
    Try

      Dim Request As New AssignedArticlesByIdsSingleRequest
      With Request
        Dim Response As New ArticlesByIds2Response

        .provider = CInt(Core.Setting.SettingForTecDoc.Provider)
        .lang = Core.Setting.SettingForTecDoc.Lang
        .country = Core.Setting.SettingForTecDoc.Country
        .manuId = iItem.TecDocItem.ManufactID
        .modId = iItem.TecDocItem.ModelID
        .linkingTargetId = iItem.TecDocItem.ModelID
        .linkingTargetType = "C"
        .articleId = iItem.TecDocItem.ArticleID
        .articleLinkId = iItem.TecDocItem.ArticleLinkID
        .attributs = False
        .documents = False
        .eanNumbers = False
        .mainArticles = False
        .immediateInfo = False
        .immediateAttributs = False
        .info = True
        .oeNumbers = True
        ' Volá metodu Web Reference, která realizuje volání služby
        Response = TecDoc.TecDocWebService.getAssignedArticlesByIds2Single(Request)

        ' Odpověď služby se nyní nachází v vlastnosti data a může být vyhodnocena.
        If Response.data.array.Length > 0 Then

          For Each row In Response.data.array
            ' A row contributes one entry per OE number. A missing block number becomes "0".
            For x = 0 To row.oenNumbers.array.Length - 1
              Dim OEMNumberElement As New ctlTecDocDetail.OEMNumber
              OEMNumberElement.Number = row.oenNumbers.array(x).oeNumber.ToString
              OEMNumberElement.ManuName = row.oenNumbers.array(x).brandName.ToString
              OEMNumberElement.BlockNumber = row.oenNumbers.array(x).blockNumber.GetValueOrDefault().ToString
              OEMNumbers.Add(OEMNumberElement)
            Next

          Next
        End If

      End With

     
      Return OEMNumbers
    Catch ex As Exception
      Throw ex
    End Try


  End Function

  ''' <summary>
  ''' Requests the documents of the current iItem and keeps one joined string per matching document,
  ''' in the form docId/#/fileName/#/typeId/#/typeName, for the images control to split.
  ''' </summary>
  Public Function GetTecDocImageIDs(ByVal Item As InterfaceDefinition.RALMETEC.WebCatalogItem) As ctlTecDocDetail.TecDocImages

    Dim TecDocImg As New ctlTecDocDetail.TecDocImages

    Try

      Dim Request As New AssignedArticlesByIdsSingleRequest
      With Request

        Dim ArticlePairs As ArticleIdPair(), ArticlePairsSeq As ArticleIdPairSeq, Response As New ArticlesByIds2Response
        ArticlePairsSeq = New ArticleIdPairSeq
        ReDim ArticlePairs(1)
        ArticlePairs(0) = New ArticleIdPair
        ArticlePairs(0).articleId = iItem.TecDocItem.ArticleID
        ArticlePairs(0).articleLinkId = iItem.TecDocItem.ArticleLinkID
        ArticlePairsSeq.array = ArticlePairs
        .provider = CInt(Core.Setting.SettingForTecDoc.Provider)
        .lang = Core.Setting.SettingForTecDoc.Lang
        .country = Core.Setting.SettingForTecDoc.Country
        .manuId = iItem.TecDocItem.ManufactID
        .modId = iItem.TecDocItem.ModelID
        .articleId = iItem.TecDocItem.ArticleID
        .articleLinkId = iItem.TecDocItem.ArticleLinkID
        .linkingTargetId = iItem.TecDocItem.ModelID
        .linkingTargetType = "C"
        .attributs = False
        .documents = True
        .eanNumbers = False
        .mainArticles = False
        .immediateInfo = False
        .immediateAttributs = False
        .info = False
        .oeNumbers = False
        .documentsData = False
        .normalAustauschPrice = False
        .prices = False
        .replacedByNumbers = False
        .replacedNumbers = False
        .usageNumbers = False


        ' Volá metodu Web Reference, která realizuje volání služby
        Response = TecDoc.TecDocWebService.getAssignedArticlesByIds2Single(Request)


        ' Odpověď služby se nyní nachází v vlastnosti data a může být vyhodnocena.

        For Each row In Response.data.array

          Dim ModelName = ""
          For Counter = 0 To row.articleDocuments.array.Length - 1
            ' Only documents with type ID 5 or 1 are kept. Documents of other types are skipped.
            If (row.articleDocuments.array(Counter).docTypeId = 5 Or row.articleDocuments.array(Counter).docTypeId = 1) Then
              TecDocImg.TecDocImages.Add(row.articleDocuments.array(Counter).docId & "/#/" & row.articleDocuments.array(Counter).docFileName & "/#/" & CStr(row.articleDocuments.array(Counter).docTypeId) & "/#/" & row.articleDocuments.array(Counter).docTypeName)

            End If
          Next
        Next

      End With

      Return TecDocImg

    Catch ex As Exception
      Throw ex
    End Try


  End Function

  ''' <summary>
  ''' Requests the current iItem's article with attributes enabled and turns each returned attribute
  ''' into a name, value and unit entry, in the order the service returns them.
  ''' </summary>
  Public Function GetTechProperties(ByVal Item As InterfaceDefinition.RALMETEC.WebCatalogItem) As List(Of ctlTecDocDetail.TechProperty)

    Dim TechProperties As New List(Of ctlTecDocDetail.TechProperty)

    Try

      Dim Request As New AssignedArticlesByIdsSingleRequest
      With Request
        Dim ArticlePairs As ArticleIdPair(), ArticlePairsSeq As ArticleIdPairSeq, Response As New ArticlesByIds2Response
        ArticlePairsSeq = New ArticleIdPairSeq
        ReDim ArticlePairs(1)
        ArticlePairs(0) = New ArticleIdPair
        ArticlePairs(0).articleId = iItem.TecDocItem.ArticleID
        ArticlePairs(0).articleLinkId = iItem.TecDocItem.ArticleLinkID
        ArticlePairsSeq.array = ArticlePairs
        .provider = CInt(Core.Setting.SettingForTecDoc.Provider)
        .lang = Core.Setting.SettingForTecDoc.Lang
        .country = Core.Setting.SettingForTecDoc.Country
        .manuId = iItem.TecDocItem.ManufactID
        .modId = iItem.TecDocItem.ModelID
        .articleId = iItem.TecDocItem.ArticleID
        .articleLinkId = iItem.TecDocItem.ArticleLinkID
        .linkingTargetId = iItem.TecDocItem.ModelID
        .linkingTargetType = "C"
        .attributs = True
        .documents = True
        .eanNumbers = False
        .mainArticles = False
        .immediateInfo = False
        .immediateAttributs = False
        .info = False
        .oeNumbers = False
        .documentsData = False
        .normalAustauschPrice = False
        .prices = False
        .replacedByNumbers = False
        .replacedNumbers = False
        .usageNumbers = False

        ' Volá metodu Web Reference, která realizuje volání služby
        Response = TecDoc.TecDocWebService.getAssignedArticlesByIds2Single(Request)


        ' Odpověď služby se nyní nachází v vlastnosti data a může být vyhodnocena.


        For Each row In Response.data.array
          For Each Attribute In row.articleAttributes.array
            Dim TechProperty As New ctlTecDocDetail.TechProperty
            TechProperty.PropertyName = Attribute.attrName.ToString
            TechProperty.PropertyValue = Attribute.attrValue
            TechProperty.PropertyUnit = Attribute.attrUnit
            TechProperties.Add(TechProperty)
          Next

        Next
      End With

      Return TechProperties
    Catch ex As Exception
      Throw ex
    End Try


  End Function

  ''' <summary>
  ''' Fetches the part list for iItem's article, converts it with the same stock settings as the
  ''' code search, and shows it in the grid 25 rows per page. Errors are reported here and do not
  ''' stop Init.
  ''' </summary>
  Private Sub LoadTails()
    Dim WCres As InterfaceDefinition.RALMETEC.WebCatalogResult, TDres As InterfaceDefinition.RALMETEC.TecDocResult, SWset As InterfaceDefinition.StockViewSetting
    Dim t As Date
    Try

      t = Now
      TDres = TecDocSearchEngine.TecDocGetPartListForArticle(Me.iItem.TecDocItem.ArticleID).ResultSet
      SWset = New InterfaceDefinition.StockViewSetting(True)
      SWset.HlavniSkladID = Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad
      WCres = TecDocSearchEngine.TecDocResultToWebCatalogResult(TDres, SWset, True, Now.Ticks - t.Ticks, 0, New InterfaceDefinition.UserSettingClass, InterfaceDefinition.RALMETEC.WebCatalogItem.WebCatalogItemSourceType.TecDoc)
      WCres.PageSize = 25
      Me.CtlTecDocGrid2.InitTecDocGrid(WCres, -1, "")
    Catch ex As Exception
      Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
    End Try

  End Sub

  ''' <summary>
  ''' Expects a year-and-month integer. For example, 200503 gives Mid = "03" and Left = "2005",
  ''' returning "03.2005". Zero or a negative value returns the localized text for key 101.
  ''' </summary>
  Private Function ReformatContructionDate(ByVal d As Integer) As String
    If d > 0 Then
      Return Mid(CStr(d), 5, 2) & "." & Microsoft.VisualBasic.Left(CStr(d), 4)
    Else
      Return Translator.LocalizedStringByKey("<LS:101#>")
    End If
  End Function
#End Region

#Region "Sets"
  ''' <summary>
  ''' Selecting an OE number starts a TecDoc number search for its text through the shared TecDoc
  ''' interface, using only the first selected item.
  ''' </summary>
  Private Sub lstOENumbers_ItemSelectionChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinListView.ItemSelectionChangedEventArgs) Handles lstOENumbers.ItemSelectionChanged
    If Me.lstOENumbers.SelectedItems.Count > 0 Then
      Core.NETCore.Catalogs.Tecdoc.TecDocInterface.GetInterface.SearchNumber(CStr(Me.lstOENumbers.SelectedItems(0).Value))
    End If
  End Sub
#End Region

  ''' <summary>
  ''' Drops the article reference when the control is disposed.
  ''' </summary>
  Private Sub ctlTecDocDetail_Disposed(sender As Object, e As System.EventArgs) Handles Me.Disposed
    iItem = Nothing
  End Sub

#Region "Type"

  ''' <summary>
  ''' Tedleta app
  ''' </summary>
  Public Class CarApplication

    Private _TypeID As Integer = -1

    Private _ManuID As Integer = -1

    Private _ModelID As Integer = -1

    Private _EngineID As Integer = -1

    Private _TypeName As String = ""

    Private _ManuName As String = ""

    Private _ModelName As String = ""

    Private _EngineName As String = ""

    Private _EngineCode As String = ""

    Private _YearFrom As String = ""

    Private _YearTo As String = ""

    Private _PowerKw As Integer = 0

    Private _PowerHP As Integer = 0


    Public Property TypeID As Integer
      Get
        Return Me._TypeID
      End Get
      Set(value As Integer)
        Me._TypeID = value
      End Set
    End Property

    Public Property ManuID As Integer
      Get
        Return Me._ManuID
      End Get
      Set(value As Integer)
        Me._ManuID = value
      End Set
    End Property

    Public Property ModelID As Integer
      Get
        Return Me._ModelID
      End Get
      Set(value As Integer)
        Me._ModelID = value
      End Set
    End Property

    Public Property EngineID As Integer
      Get
        Return Me._EngineID
      End Get
      Set(value As Integer)
        Me._EngineID = value
      End Set
    End Property

    Public Property TypeName As String
      Get
        Return Me._TypeName
      End Get
      Set(value As String)
        Me._TypeName = value
      End Set
    End Property

    Public Property ManuName As String
      Get
        Return Me._ManuName
      End Get
      Set(value As String)
        Me._ManuName = value
      End Set
    End Property

    Public Property ModelName As String
      Get
        Return Me._ModelName
      End Get
      Set(value As String)
        Me._ModelName = value
      End Set
    End Property

    Public Property EngineName As String
      Get
        Return Me._EngineName
      End Get
      Set(value As String)
        Me._EngineName = value
      End Set
    End Property

    Public Property EngineCode As String
      Get
        Return Me._EngineCode
      End Get
      Set(value As String)
        Me._EngineCode = value
      End Set
    End Property

    Public Property YearFrom As String
      Get
        Return Me._YearFrom
      End Get
      Set(value As String)
        Me._YearFrom = value
      End Set
    End Property

    Public Property YearTo As String
      Get
        Return Me._YearTo
      End Get
      Set(value As String)
        Me._YearTo = value
      End Set
    End Property

    Public Property PowerKw As Integer
      Get
        Return Me._PowerKw
      End Get
      Set(value As Integer)
        Me._PowerKw = value
      End Set
    End Property

    Public Property PowerHP As Integer
      Get
        Return Me._PowerHP
      End Get
      Set(value As Integer)
        Me._PowerHP = value
      End Set
    End Property

  End Class

  ''' <summary>
  ''' One OE number with the brand that issued it. BlockNumber is kept as text.
  ''' </summary>
  Public Class OEMNumber
    Private _Number As String = ""
    Private _ManuName As String = ""
    Private _BlockNumber As String = ""
    Public Property Number As String
      Get
        Return Me._Number
      End Get
      Set(value As String)
        Me._Number = value
      End Set
    End Property
    Public Property ManuName As String
      Get
        Return Me._ManuName
      End Get
      Set(value As String)
        Me._ManuName = value
      End Set
    End Property
    Public Property BlockNumber As String
      Get
        Return Me._BlockNumber
      End Get
      Set(value As String)
        Me._BlockNumber = value
      End Set
    End Property
  End Class

  ''' <summary>
  ''' Holds the joined document strings built by GetTecDocImageIDs. TecDocImagesCount counts the
  ''' current list.
  ''' </summary>
  Public Class TecDocImages


    Private _TecDocImages As New List(Of String)
    Public Property TecDocImages As List(Of String)
      Get
        Return Me._TecDocImages
      End Get
      Set(value As List(Of String))
        Me._TecDocImages = value
      End Set
    End Property
    Public ReadOnly Property TecDocImagesCount As Integer
      Get
        Return Me.TecDocImages.Count
      End Get

    End Property

  End Class

  ''' <summary>
  ''' One technical attribute as a name, value and unit, all as text.
  ''' </summary>
  Public Class TechProperty
    Private _PropertyName As String = ""

    Private _PropertyValue As String = ""

    Private _PropertyUnit As String = ""

    Public Property PropertyName As String
      Get
        Return Me._PropertyName
      End Get
      Set(value As String)
        Me._PropertyName = value
      End Set
    End Property

    Public Property PropertyValue As String
      Get
        Return Me._PropertyValue
      End Get
      Set(value As String)
        Me._PropertyValue = value
      End Set
    End Property

    Public Property PropertyUnit As String
      Get
        Return Me._PropertyUnit
      End Get
      Set(value As String)
        Me._PropertyUnit = value
      End Set
    End Property
  End Class


#End Region

End Class
