' Holds the items of a catalog search result in two dictionaries: iListUnfiltered keeps every item
' added, while iList is the current view that counting, paging, lookups, filter lists and export
' read. The Add methods insert into both. The FilterApply overloads reset the view from
' iListUnfiltered through FilterReset, mark items through their Filtered flag, rebuild iList from
' the marked ones and then re-sort with the order and mode stored by the last Sort. Sort and the
' SortElectro methods encode each item's ranking as a string key, let a SortedList order those
' keys, and rebuild iList in that order. Paging and ToB2CXml then follow that order.
Imports System.Web

Namespace RALMETEC

  ''' <summary>
  ''' Result snad produktov vyhledanch v katalogu
  ''' </summary>
  ''' <remarks></remarks>
  <Serializable()> Public Class WebCatalogResult

    ''' <summary>
    ''' Zpsobsortovn
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum WebCatalogItemSortOrder
      ''' <summary>
      ''' _none has no branch of its own in Sort; only Descending reverses the key list, so _none
      ''' orders ascending.
      ''' </summary>
      _none = -1
      Ascending = 1
      Descending = 2
      ' Jmena, pod kterymi radi katalog TecDoc (055): vzestupne, klic urci rezim.
      Number = Ascending
      Brand = Ascending
      ByArticleCodeCustomOEF = Ascending
    End Enum

    ''' <summary>
    ''' Reim sortovn
    ''' </summary>
    ''' <remarks></remarks>
    Public Enum WebCatalogItemSortMode
      ''' <summary>
      ''' Sort's Select Case branches on these numeric values. The aliases below reuse them, so each
      ''' alias runs exactly the branch of the mode it equals.
      ''' </summary>
      Vychozi = 99
      VazbaSystemu_StavSkladu_KodPolozky = 1
      VazbaSystemu_KodPolozky = 2
      VazbaSystemu_StavSkladu_KodTecDoc = 3
      VazbaSystemu_KodTecDoc = 4
      Znacka = 5
      Znacka_KodPolozky = 6
      KodTecDoc = 8
      StavSkladu_KodTecDoc = 31
      StavSkladu_KodPolozky = 33
      CenaVzestupne = 90
      CenaSestupne = 91
      Nazev = 92
      Znacka_Sklad = 93
      VazbaSystemu_StavSkladu_Cena = 94
      VazbaSystemu_StavSkladu = 95
      ' Jmena, pod kterymi radi katalog TecDoc (055).
      Alfanumeric = VazbaSystemu_KodTecDoc
      Name = Nazev
      Group = Vychozi
      Relevance = Vychozi
      Without_Constraint = Vychozi
    End Enum

    'OLDies
    Private iList As New Generic.Dictionary(Of String, WebCatalogItem) 'List obsahuje jen limitovan poet poloek
    ''' <summary>
    ''' Only the Add methods and ReplaceItem write here, and FilterReset copies it back into iList,
    ''' so every filter pass starts from this dictionary. iList itself is replaced wholesale by
    ''' filtering and sorting.
    ''' </summary>
    Private iListUnfiltered As New Generic.Dictionary(Of String, WebCatalogItem) '...a tady zase obsahuje vechny nalezen (bez dispozice)
    Private iUseTecDocOtherAlternateFullView As Boolean = False

    ''' <summary>
    ''' Defaults to WebCatalogType.System; this class only stores the value.
    ''' </summary>
    Public WebCatalogType As WebCatalogType = InterfaceDefinition.RALMETEC.WebCatalogType.System

    ''' <summary>
    ''' Konstruktor
    ''' </summary>
    ''' <param name="PageSize">Poet poloek na strnce</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal PageSize As Integer)
      iList = New Generic.Dictionary(Of String, WebCatalogItem)
      iListUnfiltered = New Generic.Dictionary(Of String, WebCatalogItem)
      ' The page size drives PageCount and Page; the parameterless constructor keeps the field
      ' default of 20.
      iPageSize = PageSize
    End Sub

    ''' <summary>
    ''' Konstruktor
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
      ' Page builds each page object through this constructor, so a page keeps the default page
      ' size of 20 whatever this result's PageSize is.
      iList = New Generic.Dictionary(Of String, WebCatalogItem)
      iListUnfiltered = New Generic.Dictionary(Of String, WebCatalogItem)
    End Sub

    ''' <summary>
    ''' Poet navrcench WebCatalogItem
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property Count() As Integer
      Get
        ' Counts only the current view; items hidden by the last filter are not included.
        Return iList.Count
      End Get
    End Property

    ''' <summary>
    ''' Poet polokek zkatalogu TecDoc
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property CountTecDocItems() As Integer
      Get
        ' An item valid on both the TecDoc and the system side is counted here and also in
        ' CountCatalogItems.
        Dim Count As Integer = 0
        For Each cItem As WebCatalogItem In iList.Values
          If cItem.TecDocItem.Valid Then
            Count = Count + 1
          End If
        Next
        Return Count
      End Get
    End Property

    ''' <summary>
    ''' Vr TecDoc katalog
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property TecDocResult() As TecDocResult
      Get
        ' A new TecDocResult is built on every read from the current view. GenericArticleID is
        ' overwritten per valid item, so it ends as the value of the last one in iList's order,
        ' and it keeps the TecDocResult default when none is valid.
        Dim tdCatalog As New TecDocResult

        For Each cItem As WebCatalogItem In iList.Values
          If cItem.TecDocItem.Valid Then
            tdCatalog.GenericArticleID = cItem.TecDocItem.GenericArticleID
            tdCatalog.Add(cItem.TecDocItem)
          End If
        Next

        Return tdCatalog

      End Get
    End Property

    ''' <summary>
    ''' Vr TecDoc katalog
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property TecDocResultUnfiltered() As TecDocResult
      Get

        ' Same construction as TecDocResult but over iListUnfiltered, so items hidden by filters
        ' are included.
        Dim tdCatalog As New TecDocResult

        For Each cItem As WebCatalogItem In iListUnfiltered.Values
          If cItem.TecDocItem.Valid Then
            tdCatalog.GenericArticleID = cItem.TecDocItem.GenericArticleID
            tdCatalog.Add(cItem.TecDocItem)
          End If
        Next

        Return tdCatalog

      End Get
    End Property

    ''' <summary>
    ''' Poet polok v systmovm katalogu
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property CountCatalogItems() As Integer
      Get
        ' Counts current-view items whose CatalogItem is valid.
        Dim Count As Integer = 0
        For Each cItem As WebCatalogItem In iList.Values
          If cItem.CatalogItem.Valid Then
            Count = Count + 1
          End If
        Next
        Return Count
      End Get
    End Property

    Public Property UseTecDocOtherAlternateFullView() As Boolean
      Get
        Return iUseTecDocOtherAlternateFullView
      End Get
      Set(ByVal value As Boolean)
        iUseTecDocOtherAlternateFullView = value
      End Set
    End Property

    ''' <summary>
    ''' Klc poloky WebCatalogItem
    ''' </summary>
    ''' <param name="item">Poloka, pro kterou je addvn kl</param>
    ''' <returns>kl jako String</returns>
    ''' <remarks></remarks>
    Public Function GetItemKey(ByVal item As WebCatalogItem) As String
      ' Builds the same key form as Add: ArticleID 10, IDSkupina 55 and IDOem -1 give ID_10_55_-1.
      ' If building it throws, for example because a sub-object is Nothing, the empty string is
      ' returned instead.
      Dim ikey As String
      Try
        ikey = "ID_" & item.TecDocItem.ArticleID & "_" & item.CatalogItem.IDSkupina & "_" & item.CrossItem.IDOem
      Catch ex As Exception
        ikey = ""
      End Try
      GetItemKey = ikey
    End Function

    ''' <summary>
    ''' Pid poloky do kolekce (pokud neexistuje)
    ''' </summary>
    ''' <param name="Item">WebCatalogItem, kter se ma addvat</param>
    ''' <remarks></remarks>
    Public Sub Add(ByVal Item As WebCatalogItem)
      ' The item is skipped in both lists when the current view already holds an item whose valid
      ' CatalogItem has the same IDSkupina. The check reads iList only, so an item hidden by a
      ' filter does not block the new one.
      For Each cItem As WebCatalogItem In iList.Values
        If cItem.CatalogItem.Valid And Item.CatalogItem.Valid Then
          If cItem.CatalogItem.IDSkupina = Item.CatalogItem.IDSkupina Then
            Exit Sub
          End If
        End If
      Next

      ' Each dictionary is checked on its own, since after filtering iList can lack a key that
      ' iListUnfiltered holds; adding the same item twice leaves one entry in each.
      If Not iList.ContainsKey("ID_" & Item.TecDocItem.ArticleID & "_" & Item.CatalogItem.IDSkupina & "_" & Item.CrossItem.IDOem) Then
        iList.Add("ID_" & Item.TecDocItem.ArticleID & "_" & Item.CatalogItem.IDSkupina & "_" & Item.CrossItem.IDOem, Item)
      End If
      If Not iListUnfiltered.ContainsKey("ID_" & Item.TecDocItem.ArticleID & "_" & Item.CatalogItem.IDSkupina & "_" & Item.CrossItem.IDOem) Then
        iListUnfiltered.Add("ID_" & Item.TecDocItem.ArticleID & "_" & Item.CatalogItem.IDSkupina & "_" & Item.CrossItem.IDOem, Item)
      End If
    End Sub

    ''' <summary>
    ''' Pid poloky do kolekce i pokud existuje
    ''' </summary>
    ''' <param name="Item"></param>
    ''' <remarks></remarks>
    Public Sub AddWithDuplicity(ByVal Item As WebCatalogItem)
      For Each cItem As WebCatalogItem In iList.Values
        If cItem.CatalogItem.Valid And Item.CatalogItem.Valid Then
          If cItem.CatalogItem.IDSkupina = Item.CatalogItem.IDSkupina Then
          End If
        End If
      Next

      ' Appending ImportGUID lets items that share ArticleID, IDSkupina and IDOem coexist. Add is
      ' called without a ContainsKey check, so a key already present raises ArgumentException.
      iList.Add("ID_" & Item.TecDocItem.ArticleID & "_" & Item.CatalogItem.IDSkupina & "_" & Item.CrossItem.IDOem & "_" & Item.CatalogItem.ImportGUID, Item)
      iListUnfiltered.Add("ID_" & Item.TecDocItem.ArticleID & "_" & Item.CatalogItem.IDSkupina & "_" & Item.CrossItem.IDOem & "_" & Item.CatalogItem.ImportGUID, Item)

    End Sub

    ''' <summary>
    ''' Pid poloky do kolekce (pokud neexistuje) v reimu OEM
    ''' </summary>
    ''' <param name="Item">WebCatalogItem, kter se ma addvat</param>
    ''' <remarks></remarks>
    Public Sub AddOem(ByVal Item As WebCatalogItem)
      ' Same IDSkupina check against the current view as in Add.
      For Each cItem As WebCatalogItem In iList.Values
        If cItem.CatalogItem.Valid And Item.CatalogItem.Valid Then
          If cItem.CatalogItem.IDSkupina = Item.CatalogItem.IDSkupina Then
            Exit Sub
          End If
        End If
      Next
      'Alternativn polka (nenalezena) je ve filtrovacm reimu zobrazena vdy
      If Item.TecDocItem.IDOem = -1 Then
        ' With IDOem -1 the last key part is the OEM text TecDocItem.Oem, so OEM codes without an
        ' ID stay separate entries: Oem X1 with ArticleID 7 and IDSkupina -1 gives ID_7_-1_X1.
        If Not iList.ContainsKey("ID_" & Item.TecDocItem.ArticleID & "_" & Item.CatalogItem.IDSkupina & "_" & Item.TecDocItem.Oem) Then
          iList.Add("ID_" & Item.TecDocItem.ArticleID & "_" & Item.CatalogItem.IDSkupina & "_" & Item.TecDocItem.Oem, Item)
        End If
        If Not iListUnfiltered.ContainsKey("ID_" & Item.TecDocItem.ArticleID & "_" & Item.CatalogItem.IDSkupina & "_" & Item.TecDocItem.Oem) Then
          iListUnfiltered.Add("ID_" & Item.TecDocItem.ArticleID & "_" & Item.CatalogItem.IDSkupina & "_" & Item.TecDocItem.Oem, Item)
        End If
      Else
        ' Otherwise the key ends in TecDocItem.IDOem, for example ID_7_55_301, whereas Add takes
        ' the OEM ID from CrossItem.
        If Not iList.ContainsKey("ID_" & Item.TecDocItem.ArticleID & "_" & Item.CatalogItem.IDSkupina & "_" & Item.TecDocItem.IDOem) Then
          iList.Add("ID_" & Item.TecDocItem.ArticleID & "_" & Item.CatalogItem.IDSkupina & "_" & Item.TecDocItem.IDOem, Item)
        End If
        If Not iListUnfiltered.ContainsKey("ID_" & Item.TecDocItem.ArticleID & "_" & Item.CatalogItem.IDSkupina & "_" & Item.TecDocItem.IDOem) Then
          iListUnfiltered.Add("ID_" & Item.TecDocItem.ArticleID & "_" & Item.CatalogItem.IDSkupina & "_" & Item.TecDocItem.IDOem, Item)
        End If
      End If


    End Sub

    ''' <summary>
    ''' Pid poloky do kolekce (pokud neexistuje) v reimu APSi
    ''' </summary>
    ''' <param name="Item">WebCatalogItem, kter se ma addvat</param>
    ''' <remarks></remarks>
    Public Sub AddElectro(ByVal Item As WebCatalogItem)
      ' Keys start with CatalogItemDetail.IDProdukt instead of an article ID, and there is no
      ' IDSkupina check, so two products of one group both stay. IDProdukt 12, IDSkupina -1 and
      ' IDOem 77 give ID_12_-1_77.
      If Not iList.ContainsKey("ID_" & Item.CatalogItemDetail.IDProdukt & "_" & Item.CatalogItem.IDSkupina & "_" & Item.CrossItem.IDOem) Then
        iList.Add("ID_" & Item.CatalogItemDetail.IDProdukt & "_" & Item.CatalogItem.IDSkupina & "_" & Item.CrossItem.IDOem, Item)

        '20141023 odstraneni nasedlych duplicit (tam kde nasel s OEM i ho vratil az po fulltextu i bez OEM)
        If (Item.CatalogItemDetail.IDProdukt <> -1 Or Item.CatalogItem.IDSkupina <> -1) And (iList.ContainsKey("ID_-1_-1_" & Item.CrossItem.IDOem)) Then
          Try
            iList.Remove("ID_-1_-1_" & Item.CrossItem.IDOem)
          Catch
          End Try
        End If
      End If
      ' The same insert and placeholder removal are repeated for iListUnfiltered, so a later
      ' FilterReset does not bring the placeholder back.
      If Not iListUnfiltered.ContainsKey("ID_" & Item.CatalogItemDetail.IDProdukt & "_" & Item.CatalogItem.IDSkupina & "_" & Item.CrossItem.IDOem) Then
        iListUnfiltered.Add("ID_" & Item.CatalogItemDetail.IDProdukt & "_" & Item.CatalogItem.IDSkupina & "_" & Item.CrossItem.IDOem, Item)
        '20141023 odstraneni nasedlych duplicit (tam kde nasel s OEM i ho vratil az po fulltextu i bez OEM)
        If (Item.CatalogItemDetail.IDProdukt <> -1 Or Item.CatalogItem.IDSkupina <> -1) And (iListUnfiltered.ContainsKey("ID_-1_-1_" & Item.CrossItem.IDOem)) Then
          Try
            iListUnfiltered.Remove("ID_-1_-1_" & Item.CrossItem.IDOem)
          Catch
          End Try
        End If
      End If
    End Sub

    ''' <summary>
    ''' Returns iList itself, not a copy, so callers that add or remove entries change the current
    ''' view. Setting it replaces only iList; the next FilterReset rebuilds the view from
    ''' iListUnfiltered.
    ''' </summary>
    Public Property Items() As Generic.Dictionary(Of String, WebCatalogItem)
      Get
        Return iList
      End Get
      Set(ByVal value As Generic.Dictionary(Of String, WebCatalogItem))
        iList = value
      End Set
    End Property

    ''' <summary>
    ''' Vrcen polokek
    ''' </summary>
    ''' <param name="Index">Index</param>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Default Public ReadOnly Property Item(ByVal Index As Integer) As WebCatalogItem
      Get
        ' Index counts from 1 in iList's enumeration order, which is the order the last sort or
        ' filter built. Each call walks from the start, and an Index of 0, below 0 or above Count
        ' returns Nothing.
        Dim i As Integer = 1
        For Each cItem As WebCatalogItem In iList.Values
          If i = Index Then
            Return cItem
          Else
            i = i + 1
          End If
        Next
        Return Nothing
      End Get
    End Property

    ''' <summary>
    ''' Vrati polok na dan pozici pouze pokud se dan ID nachz ve vsledku
    ''' </summary>
    ''' <param name="TecDocArticleID">TecDoc ID polky k nalezen</param>
    ''' <param name="IDSkupina">IDSkupina polky k nalezen</param>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property ItemByID_TecDocMode(ByVal TecDocArticleID As Integer, ByVal IDSkupina As Integer) As WebCatalogItem
      Get
        ' Matches only entries stored under the ID_<article>_<group>_<oem> form with OEM -1.
        ' Entries keyed by Item.ID after FilterReset or Sort are found only if that ID has the
        ' same form.
        If iList.ContainsKey("ID_" & TecDocArticleID & "_" & IDSkupina & "_-1") Then
          Return iList("ID_" & TecDocArticleID & "_" & IDSkupina & "_-1")
        End If
        Return Nothing
      End Get
    End Property

    ''' <summary>
    ''' Vrati polok na dan pozici pouze pokud se dan ID nachz ve vsledku
    ''' </summary>
    ''' <param name="IDOem">TecDoc ID oem polky k nalezen</param>
    ''' <param name="IDSkupina">IDSkupina polky k nalezen</param>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property ItemByID_CrossMode(ByVal IDOem As Integer, ByVal IDSkupina As Integer) As WebCatalogItem
      Get
        ' Looks up the form with article -1: IDOem 301 and IDSkupina 55 give ID_-1_55_301. The
        ' same key-form condition as ItemByID_TecDocMode applies.
        If iList.ContainsKey("ID_-1" & "_" & IDSkupina & "_" & IDOem) Then
          Return iList("ID_-1" & "_" & IDSkupina & "_" & IDOem)
        End If
        Return Nothing
      End Get
    End Property

    ''' <summary>
    ''' Vrati polok na dan pozici pouze pokud se dan ID nachz ve vsledku
    ''' </summary>
    ''' <param name="ID">ID polky k nalezen</param>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property ItemByID(ByVal ID As String) As WebCatalogItem
      Get
        ' Sort maps each sorted key back to its item through this lookup by Item.ID, so it depends
        ' on iList being keyed by Item.ID.
        If iList.ContainsKey(ID) Then
          Return iList(ID)
        End If
        Return Nothing
      End Get
    End Property

    ''' <summary>
    ''' Vrati polok na dan pozici pouze pokud se dan ID nachz ve vsledku
    ''' </summary>
    ''' <param name="IDelectro">ID polky k nalezen</param>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property ItemByIDElectro(ByVal IDelectro As String) As WebCatalogItem
      Get
        ' Linear scan returning the first current-view item with the given IDElectro; the
        ' SortElectro methods use it to turn each sorted IDElectro back into an item.
        For Each Item As WebCatalogItem In iList.Values
          If Item.IDElectro = IDelectro Then
            Return Item
          End If
        Next
        Return Nothing
      End Get
    End Property

    ''' <summary>
    ''' Remove returns False on an absent key, so this also inserts new keys. Writing both lists
    ''' lets the replacement survive FilterReset. A Nothing key makes the first Remove throw, and
    ''' the swallowed exception leaves both lists as they were.
    ''' </summary>
    Public Sub ReplaceItem(ByVal key As String, ByVal item As WebCatalogItem)
      Try
        iList.Remove(key)
        iList.Add(key, item)

        iListUnfiltered.Remove(key)
        iListUnfiltered.Add(key, item)
      Catch ex As Exception

      End Try

    End Sub

    ''' <summary>
    ''' Default page size; PageCount divides by it and Page uses it to pick positions.
    ''' </summary>
    Private iPageSize As Integer = 20
    ''' <summary>
    ''' Current page, counted from 1; the FilterApply overloads and FilterAllstar set it back to 1,
    ''' and reading Page(Index) stores Index here.
    ''' </summary>
    Private iPageIndex As Integer = 1
    ''' <summary>
    ''' Order and mode of the last Sort call, or the mode from SetSortModeCombo. The FilterApply
    ''' overloads re-sort with them, starting from ascending VazbaSystemu_StavSkladu_KodTecDoc.
    ''' </summary>
    Private iSortOrder As WebCatalogItemSortOrder = WebCatalogItemSortOrder.Ascending
    Private iSortMode As WebCatalogItemSortMode = WebCatalogItemSortMode.VazbaSystemu_StavSkladu_KodTecDoc
    ''' <summary>
    ''' Poet polokek ma vstupn na stranu katalogu
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property PageSize() As Integer
      Get
        Return iPageSize
      End Get
      Set(ByVal value As Integer)
        ' No range check: with 0, PageCount divides by zero once the view has items, and Page
        ' selects nothing.
        iPageSize = value
      End Set
    End Property

    ''' <summary>
    ''' ta strnky, kter se zobrazuje
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property PageIndex() As Integer
      Get
        Return iPageIndex
      End Get
      Set(ByVal value As Integer)
        ' Not checked against PageCount; a value past the last page makes Page return an empty
        ' result.
        iPageIndex = value
      End Set
    End Property

    ''' <summary>
    ''' Poet stran ve vsledku hledn
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property PageCount() As Integer
      Get
        ' Integer ceiling of Count / PageSize with a minimum of 1: an empty view still reports one
        ' page, 40 items at size 20 give 2, and 45 give 45 \ 20 + 1 = 3.
        If iList.Count <= iPageSize Then
          Return 1
        Else
          If iList.Count Mod iPageSize = 0 Then
            Return iList.Count \ iPageSize 'Integer Division
          Else
            Return (iList.Count \ iPageSize) + 1
          End If
        End If
      End Get
    End Property
    ''' <summary>
    ''' aktuln strnka
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property Page() As WebCatalogResult
      Get
        ' Uses the stored PageIndex; like Page(Index) it builds a new result object on every
        ' access.
        Return Page(iPageIndex)
      End Get
    End Property

    ''' <summary>
    ''' strnka s indexem
    ''' </summary>
    ''' <param name="Index">index strnky</param>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property Page(ByVal Index As Integer) As WebCatalogResult
      Get
        ' Reading this property also moves PageIndex to Index. Positions (Index - 1) * PageSize +
        ' 1 through Index * PageSize are copied, so with size 20 page 3 takes items 41 to 60, and
        ' a short last page takes what remains.
        iPageIndex = Index 'Set PageIndex
        Dim wRes As New WebCatalogResult
        For i As Integer = 1 To iList.Count
          If (i >= (Index * iPageSize) - iPageSize + 1) And (i <= Index * iPageSize) Then
            ' Items pass through the new result's Add, so its IDSkupina and key duplicate checks
            ' apply on the page too; each Item(i) call walks iList from the start.
            wRes.Add(Item(i))
          End If
        Next
        Return wRes
      End Get
    End Property

    Public ReadOnly Property FiltersEnabled As Boolean
      Get
        ' True when the current view holds a different number of items than iListUnfiltered, so a
        ' filter that keeps every item reports False.
        Return IIf(Me.iListUnfiltered.Count <> iList.Count, True, False)
      End Get
    End Property


    Public Function FilterList_Names(ByVal InfoSrcPriority As InterfaceDefinition.Enums.PriorizedInformationSources) As SortedSet(Of String)
      ' Collects distinct non-empty names of the current view, in the SortedSet's default string
      ' order, as choices for a name filter; InfoSrcPriority is passed through to Item.Name.
      Dim list As New SortedSet(Of String)
      For Each Item As WebCatalogItem In iList.Values
        If Not list.Contains(Item.Name(InfoSrcPriority)) And Item.Name(InfoSrcPriority).Length > 0 Then
          list.Add(Item.Name(InfoSrcPriority))
        End If
      Next
      Return list
    End Function

    Public Function FilterList_Brands(ByVal InfoSrcPriority As InterfaceDefinition.Enums.PriorizedInformationSources) As SortedSet(Of String)
      ' Same as FilterList_Names but over Item.Brand.
      Dim list As New SortedSet(Of String)
      For Each Item As WebCatalogItem In iList.Values
        If Not list.Contains(Item.Brand(InfoSrcPriority)) And Item.Brand(InfoSrcPriority).Length > 0 Then
          list.Add(Item.Brand(InfoSrcPriority))
        End If
      Next
      Return list
    End Function

    Public Function FilterList_AdditionalInfo() As SortedSet(Of String)
      ' Same collection over TechnicalInformations.AdditionalInfo, without a priority argument.
      Dim list As New SortedSet(Of String)
      For Each Item As WebCatalogItem In iList.Values
        If Not list.Contains(Item.TechnicalInformations.AdditionalInfo) And Item.TechnicalInformations.AdditionalInfo.Length > 0 Then
          list.Add(Item.TechnicalInformations.AdditionalInfo)
        End If
      Next
      Return list
    End Function

    Public Sub FilterApply(ByVal tdResult As TecDocResult, ByVal cf As WEB2Configuration, ByVal favoredAsPrioritized As Boolean, ByVal selectedBrands As List(Of Integer))
      ' Delegates with New StockViewSetting(True) and userStockID -1.
      FilterApply(tdResult, cf, New StockViewSetting(True), -1, favoredAsPrioritized, selectedBrands)
    End Sub

    Public Sub FilterApply(ByVal tdResult As TecDocResult, ByVal cf As WEB2Configuration, ByVal stocks As StockViewSetting, ByVal userStockID As Integer, ByVal favoredAsPrioritized As Boolean, ByVal selectedBrands As List(Of Integer))
      ' After FilterReset every item is marked out, and only items whose valid TecDocItem has an
      ' ArticleNo present in tdResult are marked back in, so items without a valid TecDocItem are
      ' always dropped.
      PageIndex = 1

      FilterReset(cf, stocks, userStockID)

      For Each Item As WebCatalogItem In iList.Values
        Item.Filtered = False
      Next

      For Each cItem As WebCatalogItem In iList.Values
        If Not cItem.TecDocItem.Valid Then Continue For
        ' Every item is compared with every tdResult entry, so the cost grows with the product of
        ' both sizes.
        For Each tdItem As TecDocItem In tdResult.Items.Values
          If cItem.TecDocItem.ArticleNo = tdItem.ArticleNo Then
            cItem.Filtered = True
          End If
        Next
      Next
      ' The new view is keyed by Item.ID, the form Sort and ItemByID expect.
      Dim newList As New Generic.Dictionary(Of String, WebCatalogItem)
      For Each Item As WebCatalogItem In iList.Values
        If Item.Filtered Then
          newList.Add(Item.ID, Item)
        End If
      Next

      iList = newList
      ' The rebuilt dictionary follows iListUnfiltered's order, so the previous ranking is
      ' restored by sorting again with the stored order and mode.
      Sort(iSortOrder, iSortMode, cf, stocks, userStockID, favoredAsPrioritized, selectedBrands)
    End Sub

    Public Sub FilterApply(ByVal FilterBrands As Collection, ByVal FilterNames As Collection, ByVal FilterInSystemOnly As Boolean, ByVal FilterOnStockOnly As Boolean, ByVal cf As WEB2Configuration, ByVal favoredAsPrioritized As Boolean, ByVal selectedBrands As List(Of Integer))
      FilterApply(FilterBrands, FilterNames, FilterInSystemOnly, FilterOnStockOnly, cf, New StockViewSetting(True), -1, favoredAsPrioritized, selectedBrands)
    End Sub

    Public Sub FilterApply(ByVal FilterBrands As Collection, ByVal FilterNames As Collection, ByVal FilterInSystemOnly As Boolean, ByVal FilterOnStockOnly As Boolean, ByVal cf As WEB2Configuration, ByVal stocks As StockViewSetting, ByVal userStockID As Integer, ByVal favoredAsPrioritized As Boolean, ByVal selectedBrands As List(Of Integer))
      ' Every item starts marked in, and each active criterion ANDs its test into Filtered, so an
      ' item stays only if it passes all of them. An empty FilterNames or FilterBrands collection
      ' switches that criterion off.
      PageIndex = 1

      FilterReset(cf, stocks, userStockID)

      For Each Item As WebCatalogItem In iList.Values
        Item.Filtered = True
      Next
      For Each cItem As WebCatalogItem In iList.Values
        If FilterNames.Count > 0 Then 'Jestlize je koleke nastaven, pak se aplikuje filtr
          Dim NameMatch As Boolean = False
          ' Patterns use VB's Like operator, so wildcards such as * and ? work, and one matching
          ' pattern is enough: with Brake* and Oil*, an item named Brake disc passes.
          For Each Name As String In FilterNames
            If cItem.Name(cf.InformationSourcePriorityNames) Like Name Then
              NameMatch = True
              Exit For
            End If
          Next
          cItem.Filtered = cItem.Filtered And NameMatch
        End If
        If FilterBrands.Count > 0 Then 'Jestlize je koleke nastaven, pak se aplikuje filtr
          Dim BrandMatch As Boolean = False
          For Each Brand As String In FilterBrands
            If cItem.Brand(cf.InformationSourcePriorityBrands) Like Brand Then
              BrandMatch = True
              Exit For
            End If
          Next
          cItem.Filtered = cItem.Filtered And BrandMatch
        End If
        ' Drops items without a valid system CatalogItem, whatever the other tests gave.
        If FilterInSystemOnly Then
          If Not cItem.CatalogItem.Valid Then
            cItem.Filtered = False
          End If
        End If
        If FilterOnStockOnly Then
          ' Filtered stays True only when CatalogItem.StavySkladu(True) is also True.
          cItem.Filtered = cItem.Filtered And cItem.CatalogItem.StavySkladu(True)
        End If
      Next
      Dim newList As New Generic.Dictionary(Of String, WebCatalogItem)
      For Each Item As WebCatalogItem In iList.Values
        If Item.Filtered Then
          newList.Add(Item.ID, Item)
        End If
      Next

      iList = newList
      Sort(iSortOrder, iSortMode, cf, stocks, userStockID, favoredAsPrioritized, selectedBrands)
    End Sub

    Public Sub FilterApply(ByVal FilterName As Boolean, ByVal Name As String, ByVal FilterBrand As Boolean, ByVal Brand As String, ByVal FilterAdditionalInfo As Boolean, ByVal AdditionalInfo As String, ByVal FilterOnStockOnly As Boolean, ByVal cf As WEB2Configuration, ByVal stocks As StockViewSetting, ByVal userStockID As Integer, ByVal favoredAsPrioritized As Boolean, ByVal selectedBrands As List(Of Integer))
      PageIndex = 1

      FilterReset(cf, stocks, userStockID)

      ' Each Boolean switch enables one Like test against its single pattern; with all switches
      ' False every item from iListUnfiltered stays, and only the re-sort changes the view.
      For Each Item As WebCatalogItem In iList.Values
        Item.Filtered = True
      Next
      For Each cItem As WebCatalogItem In iList.Values
        If FilterName Then 'Jestlize je koleke nastaven, pak se aplikuje filtr
          cItem.Filtered = cItem.Filtered And (cItem.Name(cf.InformationSourcePriorityNames) Like Name)
        End If
        If FilterBrand Then 'Jestlize je koleke nastaven, pak se aplikuje filtr
          cItem.Filtered = cItem.Filtered And (cItem.Brand(cf.InformationSourcePriorityBrands) Like Brand)
        End If
        If FilterAdditionalInfo Then 'Jestlize je koleke nastaven, pak se aplikuje filtr
          cItem.Filtered = cItem.Filtered And (cItem.TechnicalInformations.AdditionalInfo Like AdditionalInfo)
        End If
        If FilterOnStockOnly Then
          cItem.Filtered = cItem.Filtered And cItem.CatalogItem.StavySkladu(True)
        End If
      Next
      Dim newList As New Generic.Dictionary(Of String, WebCatalogItem)
      For Each Item As WebCatalogItem In iList.Values
        If Item.Filtered Then
          newList.Add(Item.ID, Item)
        End If
      Next
      iList = newList
      Sort(iSortOrder, iSortMode, cf, stocks, userStockID, favoredAsPrioritized, selectedBrands)
    End Sub

    Public Sub FilterApply(ByVal BrandFilter As SortedSet(Of String), ByVal cf As WEB2Configuration, ByVal stocks As StockViewSetting, ByVal userStockID As Integer, ByVal selectedBrands As List(Of Integer))
      ' Brand-only variant: actionOnly, onStockOnly and favoredAsPrioritized are False, and code
      ' and preferredMark are empty.
      FilterApply(BrandFilter, cf, stocks, userStockID, False, False, String.Empty, String.Empty, False, selectedBrands)
    End Sub

    Public Sub SetSortModeCombo(ByVal sortMode As WebCatalogItemSortMode)
      ' Stores only the mode; the reordering waits for the next Sort or FilterApply.
      iSortMode = sortMode
    End Sub

    Public Sub FilterApply(ByVal BrandFilter As SortedSet(Of String), ByVal cf As WEB2Configuration, ByVal stocks As StockViewSetting, ByVal userStockID As Integer, ByVal actionOnly As Boolean, ByVal onStockOnly As Boolean, ByVal code As String, ByVal preferredMark As String, ByVal favoredAsPrioritized As Boolean, ByVal selectedBrands As List(Of Integer))
      ' These overloads keep the Filtered value FilterReset set to True and AND each test into it.
      ' The brand set is matched exactly through Contains against the brand chosen by
      ' cf.InformationSourcePriorityBrands, and an empty set keeps every brand.
      PageIndex = 1

      Dim startTime, endTime As Date
      Dim duration As TimeSpan

      startTime = Date.Now
      FilterReset(cf, stocks, userStockID)
      duration = Date.Now - startTime
      startTime = Date.Now

      Dim NoBrandFilter As Boolean = BrandFilter.Count = 0

      For Each Item As WebCatalogItem In iList.Values
        If NoBrandFilter Then
          Item.Filtered = Item.Filtered 'no filter - Item Is all
        Else
          Item.Filtered = Item.Filtered And BrandFilter.Contains(Item.Brand(cf.InformationSourcePriorityBrands))
        End If

        ' If reading the action price throws, for example when a price object is Nothing, Filtered
        ' keeps its value, so such an item stays.
        If actionOnly Then
          Try
            Item.Filtered = Item.Filtered And Item.CatalogItemDetail.Cena.CenaAkcniNastavena
          Catch ex As Exception

          End Try
        End If

        If onStockOnly Then
          ' This stock test takes the caller's StockViewSetting, whereas the pattern overloads
          ' call StavySkladu(True).
          Item.Filtered = Item.Filtered And Item.CatalogItem.StavySkladu(stocks, True)
        End If
      Next

      endTime = Date.Now
      duration = endTime - startTime
      startTime = Date.Now


      Dim newList As New Generic.Dictionary(Of String, WebCatalogItem)
      For Each Item As WebCatalogItem In iList.Values
        If Item.Filtered Then
          newList.Add(Item.ID, Item)
        End If
      Next
      ' The filtered dictionary, keyed by Item.ID, becomes the view before Sort runs; Sort gets
      ' moc False and this call's code, so exact code matches rank first.
      iList = newList

      endTime = Date.Now
      duration = endTime - startTime
      startTime = Date.Now


      'Prevent Recursion in Sort code
      Sort(iSortOrder, iSortMode, cf, False, stocks, userStockID, code, preferredMark, favoredAsPrioritized, selectedBrands)
      endTime = Date.Now
      duration = endTime - startTime
    End Sub

    Public Sub FilterApply(ByVal BrandFilter As SortedSet(Of String), ByVal cf As WEB2Configuration, ByVal stocks As StockViewSetting, ByVal userStockID As Integer, ByVal actionOnly As Boolean, ByVal onStockOnly As Boolean, ByVal isNew As Boolean, ByVal code As String, ByVal PreferredMark As String, ByVal favoredAsPrioritized As Boolean, ByVal selectedBrands As List(Of Integer))
      PageIndex = 1

      Dim startTime, endTime As Date
      Dim duration As TimeSpan

      startTime = Date.Now
      FilterReset(cf, stocks, userStockID)
      duration = Date.Now - startTime
      startTime = Date.Now

      Dim NoBrandFilter As Boolean = BrandFilter.Count = 0

      For Each Item As WebCatalogItem In iList.Values
        If NoBrandFilter Then
          Item.Filtered = Item.Filtered 'no filter - Item Is all
        Else
          Item.Filtered = Item.Filtered And BrandFilter.Contains(Item.Brand(cf.InformationSourcePriorityBrands))
        End If

        If actionOnly Then
          Try
            Item.Filtered = Item.Filtered And Item.CatalogItemDetail.Cena.CenaAkcniNastavena
          Catch ex As Exception

          End Try
        End If

        If onStockOnly Then
          Item.Filtered = Item.Filtered And Item.CatalogItem.StavySkladu(stocks, True)
        End If
        ' isNew additionally requires Item.GetNew; otherwise this overload filters like the one
        ' above.
        If isNew Then
          Item.Filtered = Item.Filtered And Item.GetNew
        End If
      Next

      endTime = Date.Now
      duration = endTime - startTime
      startTime = Date.Now


      Dim newList As New Generic.Dictionary(Of String, WebCatalogItem)
      For Each Item As WebCatalogItem In iList.Values
        If Item.Filtered Then
          newList.Add(Item.ID, Item)
        End If
      Next
      iList = newList

      endTime = Date.Now
      duration = endTime - startTime
      startTime = Date.Now


      'Prevent Recursion in Sort code
      Sort(iSortOrder, iSortMode, cf, False, stocks, userStockID, code, PreferredMark, favoredAsPrioritized, selectedBrands)
      endTime = Date.Now
      duration = endTime - startTime
    End Sub

    Public Sub FilterAllstar(ByVal cf As WEB2Configuration, ByVal stocks As StockViewSetting, ByVal userStockID As Integer)
      ' Starts from the full set but neither marks Filtered nor sorts, so the view keeps
      ' iListUnfiltered's order. Items not flagged HideWhenOutOfStock always stay.
      PageIndex = 1

      FilterReset(cf, stocks, userStockID)

      Dim newList As New Generic.Dictionary(Of String, WebCatalogItem)
      For Each Item As WebCatalogItem In iList.Values
        If Item.TecDocItem.HideWhenOutOfStock Then
          Dim InStock As Boolean = Item.CatalogItem.StavySkladu(True) Or (Item.TecDocItem.StockState > 0)
          ' The condition reduces to InStock Or PartlistGroups.Count <> 0: an out-of-stock item
          ' with two partlist groups stays, one with none is dropped.
          If Not ((Not InStock) And (Item.TecDocItem.PartlistGroups.Count = 0)) Then
            newList.Add(Item.ID, Item)
          End If
        Else
          newList.Add(Item.ID, Item)
        End If
      Next
      iList = newList
    End Sub

    Public Sub FilterReset(ByVal cf As WEB2Configuration)
      ' Delegates with New StockViewSetting(True) and userStockID -1.
      FilterReset(cf, New StockViewSetting(True), -1)
    End Sub

    Public Sub FilterReset(ByVal cf As WEB2Configuration, ByVal stocks As StockViewSetting, ByVal userStockID As Integer)
      ' Clears and refills iList in place, keyed by Item.ID in iListUnfiltered's enumeration
      ' order, so any earlier ranking is lost. Marking every item Filtered True gives the brand
      ' and action overloads their starting value. Two unfiltered items with the same ID make Add
      ' throw, and nothing here catches it.
      iList.Clear()
      For Each Item As WebCatalogItem In iListUnfiltered.Values
        Item.Filtered = True
        iList.Add(Item.ID, Item)
      Next
    End Sub

    Public Sub Sort(ByVal Order As WebCatalogItemSortOrder, ByVal Mode As WebCatalogItemSortMode, ByVal cf As WEB2Configuration, ByVal favoredAsPrioritized As Boolean)
      ' The overloads below fill defaults and end in the ten-parameter Sort: moc False, New
      ' StockViewSetting(True), userStockID -1, empty code and preferredMark, favoredAsPrioritized
      ' False and selectedBrands Nothing where not given.
      Sort(Order, Mode, cf, favoredAsPrioritized, Nothing)
    End Sub

    Public Sub Sort(ByVal Order As WebCatalogItemSortOrder, ByVal Mode As WebCatalogItemSortMode, ByVal cf As WEB2Configuration, ByVal moc As Boolean, ByVal stockSetting As StockViewSetting, ByVal userStockID As Integer, ByVal code As String)
      Sort(Order, Mode, cf, moc, stockSetting, userStockID, code, String.Empty, False, Nothing)
    End Sub

    Public Sub Sort(ByVal Order As WebCatalogItemSortOrder, ByVal Mode As WebCatalogItemSortMode, ByVal cf As WEB2Configuration, ByVal favoredAsPrioritized As Boolean, ByVal selectedBrands As List(Of Integer))
      Sort(Order, Mode, cf, False, New StockViewSetting(True), -1, favoredAsPrioritized, selectedBrands)
    End Sub

    Public Sub Sort(ByVal Order As WebCatalogItemSortOrder, ByVal Mode As WebCatalogItemSortMode, ByVal cf As WEB2Configuration, ByVal stockSetting As StockViewSetting, ByVal userStockID As Integer, ByVal favoredAsPrioritized As Boolean, ByVal selectedBrands As List(Of Integer))
      Sort(Order, Mode, cf, False, stockSetting, userStockID, favoredAsPrioritized, selectedBrands)
    End Sub

    Public Sub Sort(ByVal Order As WebCatalogItemSortOrder, ByVal Mode As WebCatalogItemSortMode, ByVal cf As WEB2Configuration, ByVal moc As Boolean, ByVal stockSetting As StockViewSetting, ByVal userStockID As Integer, ByVal favoredAsPrioritized As Boolean, ByVal selectedBrands As List(Of Integer))
      Sort(Order, Mode, cf, moc, stockSetting, userStockID, String.Empty, String.Empty, favoredAsPrioritized, selectedBrands)
    End Sub

    Public Sub Sort(ByVal Order As WebCatalogItemSortOrder, ByVal Mode As WebCatalogItemSortMode, ByVal cf As WEB2Configuration, ByVal moc As Boolean, ByVal stockSetting As StockViewSetting, ByVal userStockID As Integer, ByVal code As String, ByVal preferredMark As String, ByVal favoredAsPrioritized As Boolean, ByVal selectedBrands As List(Of Integer))
      Try
        ' Order and mode are stored before any key is built, so even a sort that fails and keeps
        ' the old iList changes what the next FilterApply sorts with.
        Me.iSortOrder = Order
        Me.iSortMode = Mode

        ' Maps key text to Item.ID. SortedList orders keys with the default string comparer, and
        ' most keys end in Item.ID so that items do not collide. A duplicate key throws inside the
        ' Try, and the catch leaves iList in its previous order.
        Dim TmpList As New Generic.SortedList(Of String, String)

        For Each Item As WebCatalogItem In iList.Values
          If IsNothing(Item) Then Continue For

          Dim codePriority As String = "1_"
          Dim codePriorityFiltered As String = "1_"
          If Item.CatalogItem.Valid Then
            ' The searched code is compared lower-case with spaces removed: code AB 12 matches
            ' KodSkupiny ab12 and gets 0_, which sorts before 1_. codePriorityFiltered keeps only
            ' this rank, because the stock-based keys place brandCodePriority later, after the
            ' stock part.
            If Not String.IsNullOrEmpty(code) And (Item.CatalogItem.KodSkupiny.ToLower().Replace(" ", "") = code.ToLower().Replace(" ", "")) Then
              codePriority = "0_"
              codePriorityFiltered = "0_"
            End If
          End If

          If Item.ItemSourceType = WebCatalogItem.WebCatalogItemSourceType.TecDoc Then
            ' Items of source type TecDoc get the same rank from their ArticleNo, so a match on
            ' either side lifts the item.
            If Not String.IsNullOrEmpty(code) And (Item.TecDocItem.ArticleNo.ToLower().Replace(" ", "") = code.ToLower().Replace(" ", "")) Then
              codePriority = "0_"
              codePriorityFiltered = "0_"
            End If
          End If

          ' Preferred brands always come from cf.PreferredMark, split on semicolons. Each
          ' non-matching brand appends 1_ until the first match appends 0_: with A;B, brand A adds
          ' 0_, brand B adds 1_0_ and others 1_1_, so they sort A, then B, then the rest.
          preferredMark = cf.PreferredMark
          Dim brandCodePriority As String = String.Empty
          If Not String.IsNullOrEmpty(preferredMark) Then
            Dim prefferedMarks As String() = preferredMark.Split(";")
            If Item.CatalogItem.Valid Then
              For Each preferredBrand As String In prefferedMarks
                If Item.CatalogItem.Znacka.ToLower = preferredBrand.ToLower Then
                  codePriority = codePriority & "0_"
                  brandCodePriority = brandCodePriority & "0_"
                  Exit For
                Else
                  codePriority = codePriority & "1_"
                  brandCodePriority = brandCodePriority & "1_"
                End If
              Next
            End If
            ' The same loop runs on TecDocItem.BrandName; an item with a valid CatalogItem and
            ' source type TecDoc receives both sequences.
            If Item.ItemSourceType = WebCatalogItem.WebCatalogItemSourceType.TecDoc Then
              For Each preferredBrand As String In prefferedMarks
                If Item.TecDocItem.BrandName.ToLower = preferredBrand.ToLower Then
                  codePriority = codePriority & "0_"
                  brandCodePriority = brandCodePriority & "0_"
                  Exit For
                Else
                  codePriority = codePriority & "1_"
                  brandCodePriority = brandCodePriority & "1_"
                End If
              Next
            End If
          End If

          'Favored brand
          If favoredAsPrioritized And Not IsNothing(selectedBrands) Then
            ' Unlike the preferred-mark loop this does not stop at a match; one rank is appended
            ' per selected brand. With IDs 5 and 7, brand 5 adds 0_1_, brand 7 adds 1_0_ and
            ' others 1_1_, ranking in list order. Only codePriority is extended.
            For Each brandID As Integer In selectedBrands
              If brandID = Item.TecDocItem.BrandID Then
                codePriority = codePriority & "0_"
              Else
                codePriority = codePriority & "1_"
              End If
            Next
          End If

          ' Sum of all values in StavySkladu.Sklady; only the Vychozi branch reads it.
          Dim stockValue As Integer = 0
          For Each stock As Integer In Item.CatalogItem.StavySkladu.Sklady.Values
            stockValue = stockValue + stock
          Next

          'Get Item Code if Alrerex item
          Dim itemCode As String = ""
          ' Alrerex items carry TecDocItem.IDOem zero-padded to 10 digits, so string order follows
          ' the number: 42 becomes _0000000042 and sorts before 1234, which becomes _0000001234.
          If Item.ItemSourceType = WebCatalogItem.WebCatalogItemSourceType.Alrerex Then
            itemCode = "_" & Item.TecDocItem.IDOem.ToString.PadLeft(10, "0"c)
          End If

          Dim sb As New Text.StringBuilder

          Select Case Mode
            Case WebCatalogItemSortMode.Vychozi
              ' Items with Priority -1 and a stock total of 0 get no key, so this mode removes
              ' them from the view while iListUnfiltered still holds them.
              If (Item.CatalogItem.Priority = -1) And (stockValue = 0) Then
                Continue For 'Kdy se nic nepespom, nemuzeme fungovat na LIKE
              Else
                If cf.ConnectorType = ConnectorTypes.VelvaLor Then
                  ' Key layout: code match, linked to the system catalog (IDSkupina > 0 gives
                  ' "0"), Alrerex code, stock value, preferred brand, 5 - Priority, then group
                  ' code and ID. With single-digit values, Priority 4 gives "1" and sorts before
                  ' Priority 1, which gives "4".
                  TmpList.Add(codePriorityFiltered & IIf(Item.CatalogItem.IDSkupina > 0, 0, 1) & itemCode & "_" & Item.CatalogItem.StavySkladu.VELVALOROnStockSortValue(stockSetting, userStockID) & "_" & brandCodePriority & "_" & (5 - Item.CatalogItem.Priority) & "_" & Item.CatalogItem.KodSkupiny & Item.ID, Item.ID)
                ElseIf cf.ConnectorType = ConnectorTypes.IxlezaLiteAPPL Then
                  ' For IxlezaLiteAPPL the stock part is only 0 or 1, depending on whether
                  ' Sklad_Hlavni_Dispozice is above zero, instead of a sort value from
                  ' StavySkladu.
                  TmpList.Add(codePriorityFiltered & IIf(Item.CatalogItem.IDSkupina > 0, 0, 1) & itemCode & "_" & IIf(Item.CatalogItem.StavySkladu.Sklad_Hlavni_Dispozice > 0, "0", "1") & "_" & brandCodePriority & "_" & (5 - Item.CatalogItem.Priority) & "_" & Item.CatalogItem.KodSkupiny & Item.ID, Item.ID)
                Else
                  ' Other connectors use OnStockSortValue for the caller's stock setting and user
                  ' stock; the remaining parts match the VelvaLor layout.
                  TmpList.Add(codePriorityFiltered & IIf(Item.CatalogItem.IDSkupina > 0, 0, 1) & itemCode & "_" & Item.CatalogItem.StavySkladu.OnStockSortValue(stockSetting, userStockID) & "_" & brandCodePriority & "_" & (5 - Item.CatalogItem.Priority) & "_" & Item.CatalogItem.KodSkupiny & Item.ID, Item.ID)
                End If
              End If
            Case WebCatalogItemSortMode.VazbaSystemu_StavSkladu
              ' PriceComp is CenaPultova when moc is True, else CenaProdejni; in this mode it only
              ' puts zero-priced items (1) after priced ones (0), before group code and ID.
              Dim PriceComp As Double = IIf(moc, Item.CatalogItemDetail.Cena.CenaPultova, Item.CatalogItemDetail.Cena.CenaProdejni)
              If cf.ConnectorType = ConnectorTypes.VelvaLor Then
                TmpList.Add(codePriorityFiltered & IIf(Item.CatalogItem.IDSkupina > 0, 0, 1) & itemCode & "_" & Item.CatalogItem.StavySkladu.VELVALOROnStockSortValue(stockSetting, userStockID) & "_" & brandCodePriority & "_" & IIf(PriceComp = 0, "1", "0") & Item.CatalogItem.KodSkupiny & Item.ID, Item.ID)
              ElseIf cf.ConnectorType = ConnectorTypes.IxlezaLiteAPPL Then
                TmpList.Add(codePriorityFiltered & IIf(Item.CatalogItem.IDSkupina > 0, 0, 1) & itemCode & "_" & IIf(Item.CatalogItem.StavySkladu.Sklad_Hlavni_Dispozice > 0, "0", "1") & "_" & brandCodePriority & "_" & IIf(PriceComp = 0, "1", "0") & Item.CatalogItem.KodSkupiny & Item.ID, Item.ID)
              Else
                TmpList.Add(codePriorityFiltered & IIf(Item.CatalogItem.IDSkupina > 0, 0, 1) & itemCode & "_" & Item.CatalogItem.StavySkladu.OnStockSortValue(stockSetting, userStockID) & "_" & brandCodePriority & "_" & IIf(PriceComp = 0, "1", "0") & Item.CatalogItem.KodSkupiny & Item.ID, Item.ID)
              End If

            Case WebCatalogItemSortMode.VazbaSystemu_StavSkladu_Cena
              Dim PriceComp As Double = IIf(moc, Item.CatalogItemDetail.Cena.CenaPultova, Item.CatalogItemDetail.Cena.CenaProdejni)
              If cf.ConnectorType = ConnectorTypes.IxlezaLiteAPPL Then
                ' The price becomes fixed-width text so string order matches numeric order for
                ' non-negative prices: 12.5 becomes 12.50, in the current culture's format,
                ' zero-padded to 20 characters, and sorts before 100.00 padded the same way.
                TmpList.Add(codePriorityFiltered & IIf(Item.CatalogItem.IDSkupina > 0, 0, 1) & itemCode & "_" & IIf(Item.CatalogItem.StavySkladu.Sklad_Hlavni_Dispozice > 0, "0", "1") & "_" & brandCodePriority & "_" & PriceComp.ToString("#0.00").PadLeft(20, "0"c) & "_" & Item.ID, Item.ID)
              Else
                TmpList.Add(codePriorityFiltered & IIf(Item.CatalogItem.IDSkupina > 0, 0, 1) & itemCode & "_" & Item.CatalogItem.StavySkladu.OnStockSortValue(stockSetting, userStockID) & "_" & brandCodePriority & "_" & PriceComp.ToString("#0.00").PadLeft(20, "0"c) & "_" & Item.ID, Item.ID)
              End If

            Case WebCatalogItemSortMode.VazbaSystemu_StavSkladu_KodPolozky
              If cf.ConnectorType = ConnectorTypes.IxlezaLiteAPPL Then
                ' Ranks by code match, link, Alrerex code, stock and preferred brand, then
                ' KodSkupiny; the __ separator and Item.ID keep equal codes apart.
                TmpList.Add(codePriorityFiltered & IIf(Item.CatalogItem.IDSkupina > 0, 0, 1) & itemCode & "_" & IIf(Item.CatalogItem.StavySkladu.Sklad_Hlavni_Dispozice > 0, "0", "1") & "_" & brandCodePriority & "_" & Item.CatalogItem.KodSkupiny & "_" & "__" & Item.ID, Item.ID)
              Else
                TmpList.Add(codePriorityFiltered & IIf(Item.CatalogItem.IDSkupina > 0, 0, 1) & itemCode & "_" & Item.CatalogItem.StavySkladu.OnStockSortValue(stockSetting, userStockID) & "_" & brandCodePriority & "_" & Item.CatalogItem.KodSkupiny & "_" & "__" & Item.ID, Item.ID)
              End If

            Case WebCatalogItemSortMode.StavSkladu_KodPolozky
              If cf.ConnectorType = ConnectorTypes.IxlezaLiteAPPL Then
                TmpList.Add(codePriorityFiltered & IIf(Item.CatalogItem.IDSkupina > 0, 0, 1) & itemCode & "_" & IIf(Item.CatalogItem.StavySkladu.Sklad_Hlavni_Dispozice > 0, "0", "1") & "_" & brandCodePriority & "_" & Item.CatalogItem.KodSkupiny & "_" & "__" & Item.ID, Item.ID)
              Else
                TmpList.Add(codePriorityFiltered & IIf(Item.CatalogItem.IDSkupina > 0, 0, 1) & itemCode & "_" & Item.CatalogItem.StavySkladu.OnStockSortValue(stockSetting, userStockID) & "_" & brandCodePriority & "_" & Item.CatalogItem.KodSkupiny & "_" & "__" & Item.ID, Item.ID)
              End If

            Case WebCatalogItemSortMode.VazbaSystemu_KodPolozky
              ' No stock part: the full codePriority, the link rank and the Alrerex code come
              ' before KodSkupiny.
              TmpList.Add(codePriority & IIf(Item.CatalogItem.IDSkupina > 0, 0, 1) & itemCode & "_" & Item.CatalogItem.KodSkupiny & "_" & "__" & Item.ID, Item.ID)

            Case WebCatalogItemSortMode.VazbaSystemu_StavSkladu_KodTecDoc
              ' Built with a StringBuilder but in the same shape as the other keys: codePriority,
              ' link rank, Alrerex code, stock part, ArticleNo and Item.ID.
              sb.Append(codePriority)
              sb.Append(IIf(Item.CatalogItem.IDSkupina > 0, 0, 1))
              sb.Append(itemCode)
              sb.Append("_")
              If cf.ConnectorType = ConnectorTypes.IxlezaLiteAPPL Then
                sb.Append(IIf(Item.CatalogItem.StavySkladu.Sklad_Hlavni_Dispozice > 0, "0", "1"))
              Else
                sb.Append(Item.CatalogItem.StavySkladu.OnStockSortValue(stockSetting, userStockID))
              End If
              sb.Append("_")
              sb.Append(Item.TecDocItem.ArticleNo)
              sb.Append("_")
              sb.Append(Item.ID)
              TmpList.Add(sb.ToString, Item.ID)

            Case WebCatalogItemSortMode.StavSkladu_KodTecDoc
              If cf.ConnectorType = ConnectorTypes.IxlezaLiteAPPL Then
                ' Stock comes before ArticleNo, with the full codePriority, including brand ranks,
                ' at the front.
                TmpList.Add(codePriority & IIf(Item.CatalogItem.IDSkupina > 0, 0, 1) & itemCode & "_" & IIf(Item.CatalogItem.StavySkladu.Sklad_Hlavni_Dispozice > 0, "0", "1") & "_" & Item.TecDocItem.ArticleNo & "_" & "__" & Item.ID, Item.ID)
              Else
                TmpList.Add(codePriority & IIf(Item.CatalogItem.IDSkupina > 0, 0, 1) & itemCode & "_" & Item.CatalogItem.StavySkladu.OnStockSortValue(stockSetting, userStockID) & "_" & Item.TecDocItem.ArticleNo & "_" & "__" & Item.ID, Item.ID)
              End If

            Case WebCatalogItemSortMode.VazbaSystemu_KodTecDoc
              TmpList.Add(codePriority & IIf(Item.CatalogItem.IDSkupina > 0, 0, 1) & itemCode & "_" & Item.TecDocItem.ArticleNo & "_" & "__" & Item.ID, Item.ID)

            Case WebCatalogItemSortMode.Znacka
              ' Brand text with spaces removed follows the code rank directly, so A B and AB sort
              ' together; the brand and name modes have no link rank.
              TmpList.Add(codePriority & itemCode & Replace(Item.Brand(cf.InformationSourcePriorityBrands), " ", "") & "___" & Item.ID, Item.ID)

            Case WebCatalogItemSortMode.Znacka_KodPolozky
              TmpList.Add(codePriority & itemCode & Replace(Item.Brand(cf.InformationSourcePriorityBrands), " ", "") & "_" & Item.TecDocItem.ArticleNo & "___" & Item.ID, Item.ID)

            Case WebCatalogItemSortMode.Znacka_Sklad
              If cf.ConnectorType = ConnectorTypes.IxlezaLiteAPPL Then
                TmpList.Add(codePriority & itemCode & Replace(Item.Brand(cf.InformationSourcePriorityBrands), " ", "") & "_" & IIf(Item.CatalogItem.StavySkladu.Sklad_Hlavni_Dispozice > 0, "0", "1") & "_" & "__" & Item.ID, Item.ID)
              Else
                TmpList.Add(codePriority & itemCode & Replace(Item.Brand(cf.InformationSourcePriorityBrands), " ", "") & "_" & Item.CatalogItem.StavySkladu.OnStockSortValue(stockSetting, userStockID) & "_" & "__" & Item.ID, Item.ID)
              End If

            Case WebCatalogItemSortMode.Nazev
              ' Same shape as Znacka but on the name chosen by cf.InformationSourcePriorityNames.
              TmpList.Add(codePriority & itemCode & Replace(Item.Name(cf.InformationSourcePriorityNames), " ", "") & "___" & Item.ID, Item.ID)

            Case WebCatalogItemSortMode.CenaVzestupne
              ' Items with a CenaProdejni of 0 get X_ instead of a price; digits sort before X, so
              ' unpriced items follow all priced ones with the same code rank. The key ends in
              ' IDSkupina, or in ArticleID when IDSkupina is -1.
              If Item.CatalogItemDetail.Cena.CenaProdejni = 0 Then
                If Item.CatalogItem.IDSkupina <> -1 Then
                  TmpList.Add(codePriority & "X_" & Item.CatalogItem.IDSkupina, Item.ID)
                Else
                  TmpList.Add(codePriority & "X_" & Item.TecDocItem.ArticleID, Item.ID)
                End If
              Else
                ' Priced items get the 20-character price text, then IDSkupina or, for IDSkupina
                ' -1, ArticleID.
                Dim PriceComp As Double = IIf(moc, Item.CatalogItemDetail.Cena.CenaPultova, Item.CatalogItemDetail.Cena.CenaProdejni)
                If Item.CatalogItem.IDSkupina <> -1 Then
                  TmpList.Add(codePriority & PriceComp.ToString("#0.00").PadLeft(20, "0"c) & "_" & Item.CatalogItem.IDSkupina, Item.ID)
                Else
                  TmpList.Add(codePriority & PriceComp.ToString("#0.00").PadLeft(20, "0"c) & "_" & Item.TecDocItem.ArticleID, Item.ID)
                End If
              End If
            Case WebCatalogItemSortMode.CenaSestupne
              If Item.CatalogItemDetail.Cena.CenaProdejni = 0 Then
                If Item.CatalogItem.IDSkupina <> -1 Then
                  TmpList.Add(codePriority & "X_" & Item.CatalogItem.IDSkupina, Item.ID)
                Else
                  TmpList.Add(codePriority & "X_" & Item.TecDocItem.ArticleID, Item.ID)
                End If
              Else
                ' Subtracting from Decimal.MaxValue inverts the order, so the ascending key list
                ' puts the highest price first: 100 gives 79228162514264337593543950235, below the
                ' value for 50. Padding to 40 characters keeps the texts the same width.
                Dim LowestPrice As Decimal = Nothing
                Try
                  LowestPrice = Decimal.MaxValue - Item.CatalogItemDetail.Cena.CenaProdejni
                Catch ex As Exception

                End Try
                Dim LowestPriceString As String = LowestPrice.ToString("#0.00")
                LowestPriceString = LowestPriceString.PadLeft(40, "0"c)
                If Item.CatalogItem.IDSkupina <> -1 Then
                  TmpList.Add(codePriority & LowestPriceString & "_" & Item.CatalogItem.IDSkupina, Item.ID)
                Else
                  TmpList.Add(codePriority & LowestPriceString & "_" & Item.TecDocItem.ArticleID, Item.ID)
                End If
              End If
          End Select
        Next

        Dim OldidxText As String = ""
        Dim SortedList As New Generic.Dictionary(Of String, WebCatalogItem)

        ' Rebuilds the dictionary in key order, reversed for Descending. Item(), Page and ToB2CXml
        ' walk the dictionary's values in this stored order.
        Dim SortedKeys As New List(Of String)(TmpList.Keys)
        If Order = WebCatalogItemSortOrder.Descending Then SortedKeys.Reverse()
        ' Each Item.ID is resolved through ItemByID against the iList being replaced, so the new
        ' dictionary holds the same objects in the new order; iList is swapped only after every
        ' key is placed.
        For Each idxText As String In SortedKeys
          If Order = WebCatalogItemSortOrder.Ascending Then
            SortedList.Add(TmpList(idxText), ItemByID(TmpList(idxText)))
          Else
            SortedList.Add(TmpList(idxText), ItemByID(TmpList(idxText)))
          End If
          OldidxText = TmpList(idxText)
        Next
        iList = SortedList
      Catch ex As Exception
        ' Any exception ends here with iList in its previous order, because the new dictionary is
        ' assigned only on success.
        Dim ErrMessage As String = ex.Message.ToString

      End Try

    End Sub

    Public Sub SortElectroOE(ByVal cf As WEB2Configuration, ByVal stockSetting As StockViewSetting, ByVal userStockID As Integer)
      Try
        ' Always ascending. Items with a valid cross item come first in OEM code order, the rest
        ' after under a fixed filler; then discount items, stock, margin, supplier, IDSkupina and
        ' IDProdukt. The value is IDElectro, which ItemByIDElectro resolves when rebuilding.
        Dim TmpList As New Generic.SortedList(Of String, String)
        For Each Item As WebCatalogItem In iList.Values
          Dim sb As New Text.StringBuilder
          If Item.CrossItem.Valid Then
            ' PadRight(50) makes shorter codes compare as if followed by spaces, so 12 sorts
            ' before 123 and the following fields line up.
            sb.Append("0_" & Item.CrossItem.KodOem.PadRight(50))
          Else
            sb.Append("1_xxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxx")
          End If
          sb.Append("_")
          sb.Append(IIf(Item.CatalogItem.GetIsDiscount = True, "0", "1"))
          sb.Append("_")
          sb.Append(Item.CatalogItem.StavySkladu.OnStockSortValue(stockSetting, userStockID))
          sb.Append("_")
          ' 100000000 minus the margin (CenaProdejni - CenaNakupni), rounded to a whole number,
          ' puts larger margins first: margin 50 gives 99999950, margin 20 gives 99999980.
          ' Math.Round rounds exact halves to the even neighbour.
          sb.Append(Math.Round(100000000 - (Item.CatalogItemDetail.Cena.CenaProdejni - Item.CatalogItemDetail.Cena.CenaNakupni), 0).ToString)
          sb.Append("_")
          sb.Append(Item.CatalogItemDetail.Dodavatel.PadRight(50))
          sb.Append("__")
          sb.Append(Item.CatalogItem.IDSkupina)
          sb.Append("_")
          sb.Append(Item.CatalogItemDetail.IDProdukt)
          ' A key produced twice makes Add throw, and the empty catch leaves iList in its previous
          ' order.
          TmpList.Add(sb.ToString, Item.IDElectro)
        Next

        Dim SortedList As New Generic.Dictionary(Of String, WebCatalogItem)
        Dim idx As String = ""
        For Each idxText As String In TmpList.Keys
          ' The rebuilt view is keyed by IDElectro, not Item.ID.
          SortedList.Add(TmpList(idxText), ItemByIDElectro(TmpList(idxText)))
          idx = TmpList(idxText)
        Next

        iList = SortedList

      Catch ex As Exception
      End Try
    End Sub

    Public Sub SortElectroDiscount(ByVal cf As WEB2Configuration, ByVal stockSetting As StockViewSetting, ByVal userStockID As Integer)
      Try
        Dim TmpList As New Generic.SortedList(Of String, String)
        For Each Item As WebCatalogItem In iList.Values
          Dim sb As New Text.StringBuilder
          If Item.CrossItem.Valid Then
            sb.Append("0_" & Item.CrossItem.KodOem.PadRight(50))
          Else
            sb.Append("1_xxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxx")
          End If
          sb.Append("_")
          sb.Append(IIf(Item.CatalogItem.GetIsDiscount = True, "0", "1"))
          sb.Append("_")
          sb.Append(Item.CatalogItem.StavySkladu.OnStockSortValue(stockSetting, userStockID))
          sb.Append("_")
          sb.Append(Math.Round(100000000 - (Item.CatalogItemDetail.Cena.CenaProdejni - Item.CatalogItemDetail.Cena.CenaNakupni), 0).ToString)
          sb.Append("_")
          sb.Append(Item.CatalogItemDetail.Dodavatel.PadRight(50))
          sb.Append("__")
          sb.Append(Item.CatalogItem.IDSkupina)
          sb.Append("_")
          sb.Append(Item.CatalogItemDetail.IDProdukt)
          ' Same key as SortElectroOE, but only items passing StavySkladu(stockSetting, True) get
          ' one, so the rest leave the view; iListUnfiltered still holds them for FilterReset.
          If Item.CatalogItem.StavySkladu(stockSetting, True) Then
            TmpList.Add(sb.ToString, Item.IDElectro)
          End If
        Next

        Dim SortedList As New Generic.Dictionary(Of String, WebCatalogItem)
        Dim idx As String = ""
        For Each idxText As String In TmpList.Keys
          SortedList.Add(TmpList(idxText), ItemByIDElectro(TmpList(idxText)))
          idx = TmpList(idxText)
        Next

        iList = SortedList

      Catch ex As Exception
      End Try
    End Sub

    Public Sub SortElectro(ByVal cf As WEB2Configuration, ByVal stockSetting As StockViewSetting, ByVal userStockID As Integer)
      Try
        Dim TmpList As New Generic.SortedList(Of String, String)
        For Each Item As WebCatalogItem In iList.Values
          Dim sb As New Text.StringBuilder
          ' The SortElectroOE fields without the cross-item prefix, so the discount flag, 0 when
          ' GetIsDiscount is True, leads the key.
          sb.Append(IIf(Item.CatalogItem.GetIsDiscount = True, "0", "1"))
          sb.Append("_")
          sb.Append(Item.CatalogItem.StavySkladu.OnStockSortValue(stockSetting, userStockID))
          sb.Append("_")
          sb.Append(Math.Round(100000000 - (Item.CatalogItemDetail.Cena.CenaProdejni - Item.CatalogItemDetail.Cena.CenaNakupni), 0).ToString)
          sb.Append("_")
          sb.Append(Item.CatalogItemDetail.Dodavatel.PadRight(50))
          sb.Append("__")
          sb.Append(Item.CatalogItem.IDSkupina)
          sb.Append("_")
          sb.Append(Item.CatalogItemDetail.IDProdukt)
          ' A repeated key is skipped, so of several items with identical discount, stock, margin,
          ' supplier, group and product values only the first stays in the view.
          If Not TmpList.ContainsKey(sb.ToString) Then
            TmpList.Add(sb.ToString, Item.IDElectro)
          End If
        Next

        Dim SortedList As New Generic.Dictionary(Of String, WebCatalogItem)
        Dim idx As String = ""
        For Each idxText As String In TmpList.Keys
          SortedList.Add(TmpList(idxText), ItemByIDElectro(TmpList(idxText)))
          idx = TmpList(idxText)
        Next

        iList = SortedList

      Catch ex As Exception
      End Try
    End Sub

    ''' <summary>
    ''' Stored for callers; nothing in this class uses them beyond their properties.
    ''' </summary>
    Private iResultTimeTecDoc As Long = 0
    Private iResultTimeTecDocAdditional As Long = 0
    Private iResultTimeSystem As Long = 0
    Private iResultTimeSystemAdditional As Long = 0
    Private iResultTimeCross As Long = 0
    Public Property ResultTimeTecDoc() As Long
      Get
        Return iResultTimeTecDoc
      End Get
      Set(ByVal value As Long)
        iResultTimeTecDoc = value
      End Set
    End Property
    Public Property ResultTimeTecDocAdditional() As Long
      Get
        Return iResultTimeTecDocAdditional
      End Get
      Set(ByVal value As Long)
        iResultTimeTecDocAdditional = value
      End Set
    End Property
    Public Property ResultTimeSystem() As Long
      Get
        Return iResultTimeSystem
      End Get
      Set(ByVal value As Long)
        iResultTimeSystem = value
      End Set
    End Property
    Public Property ResultTimeSystemAdditional() As Long
      Get
        Return iResultTimeSystemAdditional
      End Get
      Set(ByVal value As Long)
        iResultTimeSystemAdditional = value
      End Set
    End Property

    Public Property ResultTimeCross() As Long
      Get
        Return iResultTimeCross
      End Get
      Set(ByVal value As Long)
        iResultTimeCross = value
      End Set
    End Property

    Public Sub AlternateViewTypePrice(ByVal Type As InterfaceDefinition.Enums.PriceViewTypes)
      ' Changes only items in the current view; items hidden by a filter keep their previous
      ' ViewTypePrice.
      For Each Item As WebCatalogItem In iList.Values
        Item.ViewTypePrice = Type
      Next
    End Sub

    Public Sub AlternateViewTypeItem(ByVal Type As InterfaceDefinition.Enums.ItemViewTypes)
      ' Like AlternateViewTypePrice, only current-view items change.
      For Each Item As WebCatalogItem In iList.Values
        Item.ViewTypeItem = Type
      Next
    End Sub

    Public Function ToB2CXml(ByVal doc As System.Xml.XmlDocument, ByVal elementName As String, ByVal currency As String, ByVal CompareList As List(Of Integer), ByVal imgCount As Integer, ByVal catalogType As String) As Xml.XmlElement
      Dim eProducts As Xml.XmlElement
      ' Writes the current view in iList's order, one Item element per entry, so sorting and
      ' filtering done beforehand shape the output.
      eProducts = doc.CreateElement(elementName)
      For Each cItem As WebCatalogItem In Me.Items.Values
        Dim eProduct As Xml.XmlElement
        eProduct = doc.CreateElement("Item")
        ' Integer and Boolean values go through the String overload of CreateXmlElement by
        ' implicit conversion, so IsForCompare is written as True or False; prices and rating use
        ' the Double overload.
        eProduct.AppendChild(CreateXmlElement(doc, "ID", cItem.CatalogItem.IDSkupina, False))
        eProduct.AppendChild(CreateXmlElement(doc, "Url", InterfaceFunctions.GenerateSeoUrl("prod", cItem.CatalogItem.Nazev, cItem.CatalogItem.IDSkupina), False))
        ' Title and both descriptions are wrapped in CDATA; the other text fields are escaped
        ' through InnerText.
        eProduct.AppendChild(CreateXmlElement(doc, "Title", cItem.CatalogItem.Nazev, True))
        eProduct.AppendChild(CreateXmlElement(doc, "Code", cItem.CatalogItem.KodSkupiny, False))
        eProduct.AppendChild(CreateXmlElement(doc, "BrandName", cItem.CatalogItem.Znacka, False))
        eProduct.AppendChild(CreateXmlElement(doc, "Price", cItem.CatalogItemDetail.Cena.CenaProdejniCizi))
        eProduct.AppendChild(CreateXmlElement(doc, "PriceVat", cItem.CatalogItemDetail.Cena.CenaProdejniCizi_SDPH))
        eProduct.AppendChild(CreateXmlElement(doc, "Currency", currency, False))
        eProduct.AppendChild(CreateXmlElement(doc, "IsForCompare", (CompareList.Contains(cItem.CatalogItem.IDSkupina)), False))
        eProduct.AppendChild(CreateXmlElement(doc, "CatalogType", catalogType, False))
        ' ArticleID, ACITyp and ACIUrl are written only when catalogType is ACI.
        If catalogType = "ACI" Then
          eProduct.AppendChild(CreateXmlElement(doc, "ArticleID", cItem.TecDocItem.ArticleID, False))
          eProduct.AppendChild(CreateXmlElement(doc, "ACITyp", Val(Enums.SelectorLevel.Item), False))
          ' The URL is HTML-encoded and then escaped again by InnerText, so after XML parsing a
          ' reader still sees "&amp;" where the URL has "&".
          eProduct.AppendChild(CreateXmlElement(doc, "ACIUrl", HttpUtility.HtmlEncode(cItem.TecDocItem.ImageUrl), False))
        End If
        eProduct.AppendChild(CreateXmlElement(doc, "Description1", cItem.CatalogItem.Popis1, True))
        eProduct.AppendChild(CreateXmlElement(doc, "Description2", cItem.CatalogItem.Popis2, True))

        Dim eFlags As Xml.XmlElement = doc.CreateElement("Flags")
        ' Flags are attributes set to 1 or 0; onstock reads CatalogItemDetail.StavySkladu(True),
        ' not the CatalogItem one the filters use.
        eFlags.SetAttribute("action", IIf(cItem.CatalogItemDetail.Cena.CenaAkcniNastavena, "1", "0"))
        eFlags.SetAttribute("onstock", IIf(cItem.CatalogItemDetail.StavySkladu(True), "1", "0"))
        eFlags.SetAttribute("IsNew", IIf(cItem.GetNew, "1", "0"))
        eProduct.AppendChild(eFlags)


        Dim eImages As Xml.XmlElement = doc.CreateElement("Images")
        ' Creates imgCount - 1 empty Image elements indexed from 1: imgCount 3 gives indexes 1 and
        ' 2, and 1 or less gives an empty Images element.
        For i As Integer = 1 To imgCount - 1
          Dim eImg As Xml.XmlElement = doc.CreateElement("Image")
          eImg.SetAttribute("Index", i)
          eImages.AppendChild(eImg)
        Next
        eProduct.AppendChild(eImages)

        Dim eParams As Xml.XmlElement = doc.CreateElement("Parameters")
        For Each tpParam As WebCatalogItemTechnicalParameter In cItem.TechnicalInformations.Params
          Dim eParam As Xml.XmlElement = doc.CreateElement("Parameter")
          eParam.SetAttribute("name", tpParam.Name)
          ' Value and unit are joined with a space, so 12 and V give 12 V, and an empty unit
          ' leaves a trailing space.
          eParam.SetAttribute("value", tpParam.Value & " " & tpParam.Unit)
          eParams.AppendChild(eParam)
        Next
        eProduct.AppendChild(eParams)
        eProducts.AppendChild(eProduct)

        ' Appended after eProduct is attached, so Rating lands as eProduct's last child, after
        ' Parameters; it is rounded to a whole number and written through the Double overload.
        eProduct.AppendChild(CreateXmlElement(doc, "Rating", Math.Round(cItem.CatalogItem.Rating, 0)))
      Next
      Return eProducts
    End Function

    Private Function CreateXmlElement(ByVal doc As System.Xml.XmlDocument, ByVal name As String, ByVal value As String, ByVal cdata As Boolean) As Xml.XmlElement
      Dim e As Xml.XmlElement
      e = doc.CreateElement(name)

      If cdata Then
        ' Any ]]> in the value is removed so it cannot end the CDATA section early; a Nothing
        ' value makes Replace throw.
        e.InnerXml = "<![CDATA[" & value.Replace("]]>", "") & "]]>"
      Else
        ' InnerText escapes characters such as < and & for the document.
        e.InnerText = value
      End If

      Return e
    End Function

    Private Function CreateXmlElement(ByVal doc As System.Xml.XmlDocument, ByVal name As String, ByVal value As Double) As Xml.XmlElement
      Dim e As Xml.XmlElement
      e = doc.CreateElement(name)
      ' XmlConvert writes the number independently of culture, so 12.5 is always 12.5.
      e.InnerText = Xml.XmlConvert.ToString(value)
      Return e
    End Function

  End Class

End Namespace
