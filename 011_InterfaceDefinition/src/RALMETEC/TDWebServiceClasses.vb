' Serializable data types that carry catalogue search results, article details, part-list groups
' and sortiment groups. TecDocResult collects TecDocItem objects in a SortedList under string keys
' built from the article ID. Every item it accepts also feeds a TecDocArticleSelectorList, which
' keeps one entry per generic-article and brand pair. A TecDocItem owns a list of PartlistGroup
' objects, each mapping string keys to PartlistGroupItem entries, plus a list of three-string
' TechnicalItem entries. SortimentGroupSelectorList wraps a one-based Visual Basic Collection
' keyed by item ID and groups its entries under names kept in a second Collection.
Namespace RALMETEC
    ''' <summary>
    ''' Flat property bag with no logic. The empty constructor assigns nothing, so string properties
    ''' stay Nothing and integer ones stay 0 until assigned.
    ''' </summary>
    <Serializable()> Public Class TdQuickSearchItem
        Public Property Manu As String
        Public Property Model As String
        Public Property Eng As String
        Public Property EngMCode As String
        Public Property ManuID As Integer
        Public Property ModelID As Integer
        Public Property EngID As Integer
        Public Property ModelFrom As Integer
        Public Property ModelTo As Integer
        Public Property EngFrom As Integer
        Public Property EngTo As Integer
        Public Property EngKW As Integer
        Public Property EngPS As Integer
        Public Property EngLit As Integer
        Public Property EngFuelX As Integer
        Public Property EngFuel As Integer

        Public Sub New()

        End Sub
    End Class

    ''' <summary>
    ''' Fixed after construction: the three values are set only by the only constructor and exposed
    ''' through read-only properties, so the field initialisers are always overwritten.
    ''' </summary>
    <Serializable()> Public Class PartlistGroupItem
        Private _nazev As String = ""
        Private _id As Integer = -1
        Private _kod As String = ""

        Sub New(ByVal id As Integer, ByVal kod As String, ByVal nazev As String)
            Me._id = id
            Me._kod = kod
            Me._nazev = nazev
        End Sub

        Public ReadOnly Property ID() As Integer
            Get
                Return Me._id
            End Get
        End Property
        Public ReadOnly Property Kod() As String
            Get
                Return Me._kod
            End Get
        End Property
        Public ReadOnly Property Nazev() As String
            Get
                Return Me._nazev
            End Get
        End Property
    End Class
    ''' <summary>
    ''' Holds PartlistGroupItem entries keyed by string. ID, Nazev and Oem are fixed at
    ''' construction, while Vyskyt and the dictionary can change afterwards.
    ''' </summary>
    <Serializable()> Public Class PartlistGroup
        Private _id As Integer = -1
        Private _oem As String = ""
        Private _nazev As String = ""
        ''' <summary>
        ''' Starts at 1 and both constructors reset it to 1; only the Vyskyt setter changes it.
        ''' </summary>
        Private _vyskyt As Integer = 1
        Private _partlistGroupItems As New Dictionary(Of String, PartlistGroupItem)

        Sub New()
            Me._id = -1
            Me._oem = ""
            Me._nazev = ""
            Me._vyskyt = 1
            ' Each instance gets its own dictionary here, so two groups share item storage only if
            ' the PartlistGroupItems setter hands them the same dictionary.
            Me._partlistGroupItems = New Dictionary(Of String, PartlistGroupItem)
        End Sub
        Sub New(ByVal id As Integer, ByVal nazev As String, ByVal oem As String)
            Me._id = id
            Me._oem = oem
            Me._nazev = nazev
            Me._vyskyt = 1
            Me._partlistGroupItems = New Dictionary(Of String, PartlistGroupItem)
        End Sub

        Public ReadOnly Property Nazev() As String
            Get
                Return Me._nazev
            End Get
        End Property
        Public ReadOnly Property Oem() As String
            Get
                Return Me._oem
            End Get
        End Property
        Public ReadOnly Property ID() As Integer
            Get
                Return Me._id
            End Get
        End Property
        Public Property Vyskyt() As Integer
            Get
                Return Me._vyskyt
            End Get
            Set(ByVal value As Integer)
                Me._vyskyt = value
            End Set
        End Property
        ''' <summary>
        ''' The getter returns the live dictionary, so callers add items to it directly. The setter
        ''' replaces it wholesale and accepts Nothing, after which this property returns Nothing.
        ''' </summary>
        Public Property PartlistGroupItems() As Dictionary(Of String, PartlistGroupItem)
            Get
                Return Me._partlistGroupItems
            End Get
            Set(ByVal value As Dictionary(Of String, PartlistGroupItem))
                Me._partlistGroupItems = value
            End Set
        End Property
    End Class
    ''' <summary>
    ''' Three strings set together by the only constructor and stored unparsed; with no
    ''' parameterless constructor, every instance needs all three.
    ''' </summary>
    <Serializable()> Public Class TechnicalItem
        Public Property Nazev As String
        Public Property Hodnota As String
        Public Property Jednotka As String

        Public Sub New(ByVal nazev As String, ByVal hodnota As String, ByVal jednotka As String)
            Me.Nazev = nazev
            Me.Hodnota = hodnota
            Me.Jednotka = jednotka
        End Sub
    End Class
    ''' <summary>
    ''' Article record. Valid stays False for an instance from the parameterless constructor until
    ''' SetValidity changes it, while the three other constructors set it True. The article number,
    ''' name, IDs, search number, Znacka and image lists are public fields; the rest are reached
    ''' through properties.
    ''' </summary>
    <Serializable()> Public Class TecDocItem
        Public ArticleNo As String = String.Empty
        Public ArticleSearchNo As String = String.Empty
        Public ArticleName As String = String.Empty
        Public ArticleID As Integer = -1
        Public ArticleLinkID As Integer = -1
        Private iBrandID As Integer = -1
        Private iBrandName As String = ""
        Private iManufactID As Integer = -1
        Private iModelID As Integer = -1
        Private iMotorID As Integer = -1
        Private iValid As Boolean = False
        Private iTecDocHasPartList As Boolean = False
        Private iTecDocHasCsGraphics As Boolean = False
        Private iGenericArticleID As Integer = -1
        Private iUsageNumber As String = ""
        Private iImageUrl As String = ""
        Private iThumbnailUrl As String = ""
        Private iOnStock As Boolean = False
        Private iStockState As Decimal = 0
        Private iIDOem As Integer = -1
        Private iOem As String = ""
        Private iOemZnacka As String = ""
        Public Znacka As String = ""
        ''' <summary>
        ''' Each item starts with its own empty lists; the list setters below can replace them,
        ''' including with Nothing.
        ''' </summary>
        Private iPartlistGroups As New List(Of PartlistGroup)
        Public ImagesBig As New List(Of String)
        Public ImagesSmall As New List(Of String)
        Private iTechnicalItems As New List(Of TechnicalItem)
        ''' <summary>
        ''' Only stored; no member of this class derives Hidden or OnStock from it.
        ''' </summary>
        Private iHideWhenOutOfStock As Boolean = False

        Public Property Hidden As Boolean = False

#Region " Constructors "
        ''' <summary>
        ''' Vehicle-linked form: fills ManufactID, ModelID, MotorID and GenericArticleID alongside
        ''' the article and brand. Image URLs stay empty, stock stays False and 0, and
        ''' ArticleSearchNo stays empty.
        ''' </summary>
        Public Sub New(ByVal ArticleNo As String, ByVal ArticleName As String, ByVal ArticleID As Integer, ByVal ArticleLinkID As Integer, ByVal BrandID As Integer, ByVal BrandName As String, ByVal ManufactID As Integer, ByVal ModelID As Integer, ByVal MotorID As Integer, ByVal GenericArticleID As Integer)
            Me.Hidden = False
            Me.ArticleNo = ArticleNo
            Me.ArticleName = ArticleName
            Me.ArticleID = ArticleID
            Me.ArticleLinkID = ArticleLinkID
            Me.iBrandID = BrandID
            Me.iBrandName = BrandName
            Me.iManufactID = ManufactID
            Me.iModelID = ModelID
            Me.iMotorID = MotorID
            Me.iValid = True
            Me.iGenericArticleID = GenericArticleID
        End Sub

        ''' <summary>
        ''' Stock form: carries image URLs and stock state, and explicitly sets ArticleLinkID,
        ''' ManufactID, ModelID, MotorID and GenericArticleID to -1.
        ''' </summary>
        Public Sub New(ByVal ArticleNo As String, ByVal ArticleName As String, ByVal ArticleID As Integer, ByVal BrandID As Integer, ByVal BrandName As String, ByVal ImageUrl As String, ByVal ThumbnailUrl As String, ByVal OnStock As Boolean, ByVal StockState As Decimal)
            Me.Hidden = False
            Me.ArticleNo = ArticleNo
            Me.ArticleName = ArticleName
            Me.ArticleID = ArticleID
            Me.ArticleLinkID = -1
            Me.iBrandID = BrandID
            Me.iBrandName = BrandName
            Me.iManufactID = -1
            Me.iModelID = -1
            Me.iMotorID = -1
            Me.iValid = True
            Me.iGenericArticleID = -1
            Me.iImageUrl = ImageUrl
            Me.iThumbnailUrl = ThumbnailUrl
            Me.iOnStock = OnStock
            Me.iStockState = StockState
        End Sub

        ''' <summary>
        ''' Leaves every field at its initialiser, including iValid False, so Valid reads False
        ''' until SetValidity(True) is called.
        ''' </summary>
        Public Sub New()
            Me.Hidden = False
        End Sub
#End Region
        Public ReadOnly Property Valid() As Boolean
            Get
                Return Me.iValid
            End Get
        End Property

        ''' <summary>
        ''' Search form: ArticleLinkID is copied from ArticleID rather than passed in,
        ''' ArticleSearchNo is stored, and the vehicle IDs keep their -1 field defaults.
        ''' </summary>
        Public Sub New(ByVal ArticleNo As String, ByVal ArticleName As String, ByVal ArticleID As Integer, ByVal BrandID As Integer, ByVal BrandName As String, ByVal GenericArticleID As Integer, ByVal ArticleSearchNo As String)
            Me.Hidden = False
            Me.ArticleNo = ArticleNo
            Me.ArticleName = ArticleName
            Me.ArticleID = ArticleID
            Me.ArticleLinkID = ArticleID
            Me.iBrandID = BrandID
            Me.iBrandName = BrandName
            Me.iValid = True
            Me.iGenericArticleID = GenericArticleID
            Me.ArticleSearchNo = ArticleSearchNo
        End Sub

        Public ReadOnly Property GenericArticleID() As Integer
            Get
                Return Me.iGenericArticleID
            End Get
        End Property
        Public Property BrandID() As Integer
            Get
                Return Me.iBrandID
            End Get
            Set(ByVal value As Integer)
                Me.iBrandID = value
            End Set
        End Property
        Public ReadOnly Property BrandName() As String
            Get
                Return Me.iBrandName
            End Get
        End Property
        Public ReadOnly Property ManufactID() As Integer
            Get
                Return Me.iManufactID
            End Get
        End Property
        Public ReadOnly Property ModelID() As Integer
            Get
                Return Me.iModelID
            End Get
        End Property
        Public ReadOnly Property MotorID() As Integer
            Get
                Return Me.iMotorID
            End Get
        End Property

        Public ReadOnly Property ImageUrl() As String
            Get
                Return Me.iImageUrl
            End Get
        End Property
        Public ReadOnly Property ThumbnailUrl() As String
            Get
                Return Me.iThumbnailUrl
            End Get
        End Property

        Public Property OnStock() As Boolean
            Get
                Return Me.iOnStock
            End Get
            Set(ByVal value As Boolean)
                Me.iOnStock = value
            End Set
        End Property
        Public Property StockState() As Decimal
            Get
                Return Me.iStockState
            End Get
            Set(ByVal value As Decimal)
                Me.iStockState = value
            End Set
        End Property

        Public Property IDOem() As Integer
            Get
                Return Me.iIDOem
            End Get
            Set(ByVal value As Integer)
                Me.iIDOem = value
            End Set
        End Property
        Public Property Oem() As String
            Get
                Return Me.iOem
            End Get
            Set(ByVal value As String)
                Me.iOem = value
            End Set
        End Property
        Public Property OemZnacka() As String
            Get
                Return Me.iOemZnacka
            End Get
            Set(ByVal value As String)
                Me.iOemZnacka = value
            End Set
        End Property

        Public Property PartlistGroups() As List(Of PartlistGroup)
            Get
                Return Me.iPartlistGroups
            End Get
            Set(ByVal value As List(Of PartlistGroup))
                Me.iPartlistGroups = value
            End Set
        End Property
        Public Property TecDocHasPartList() As Boolean
            Get
                Return Me.iTecDocHasPartList
            End Get
            Set(ByVal value As Boolean)
                Me.iTecDocHasPartList = value
            End Set
        End Property
        Public Property TecDocHasCsGraphics() As Boolean
            Get
                Return Me.iTecDocHasCsGraphics
            End Get
            Set(ByVal value As Boolean)
                Me.iTecDocHasCsGraphics = value
            End Set
        End Property
        Public Property UsageNumber() As String
            Get
                Return Me.iUsageNumber
            End Get
            Set(ByVal value As String)
                Me.iUsageNumber = value
            End Set
        End Property

        Public Property TechnicalItems() As List(Of TechnicalItem)
            Get
                Return Me.iTechnicalItems
            End Get
            Set(ByVal value As List(Of TechnicalItem))
                Me.iTechnicalItems = value
            End Set
        End Property

        Public Property HideWhenOutOfStock() As Boolean
            Get
                Return Me.iHideWhenOutOfStock
            End Get
            Set(ByVal value As Boolean)
                Me.iHideWhenOutOfStock = value
            End Set
        End Property

        ''' <summary>
        ''' The only way to change validity after construction; the flag is stored as given.
        ''' </summary>
        Public Sub SetValidity(ByVal validity As Boolean)
            Me.iValid = validity
        End Sub
    End Class

    ''' <summary>
    ''' Keys are strings, so Items enumerates in string comparison order rather than insertion or
    ''' numeric order. For example, "KEY_10" comes before "KEY_9".
    ''' </summary>
    <Serializable()> Public Class TecDocResult
        Private iList As New SortedList(Of String, TecDocItem)
        ''' <summary>
        ''' Receives an entry from every Add, Add2 and AddOem call that stores an item; its own
        ''' assembly-group and linking-target IDs stay -1 here.
        ''' </summary>
        Private iArticleSelectorList As New TecDocArticleSelectorList(-1, -1)
        Private iGenericArticleID As Integer = -1
        ''' <summary>
        ''' Status starts as OK and Exc as empty; no member of this class changes either of them.
        ''' </summary>
        Public Status As ResultStatus = ResultStatus.OK
        Public Exc As String = String.Empty
        Private iResultTime As Long = 0

        Public Sub New()
            Me.iList = New SortedList(Of String, TecDocItem)
            Me.iArticleSelectorList = New TecDocArticleSelectorList(-1, -1)
        End Sub

        Public Sub Add(ByVal Item As TecDocItem)
            ' The key depends on ArticleID alone, so a later item with the same ArticleID is
            ' silently ignored and the first one kept. For example, two items with ArticleID 42
            ' both map to "KEY_42".
            Dim key As String = "KEY_" & Item.ArticleID
            If Me.iList.ContainsKey(key) = False Then
                Me.iList.Add(key, Item)
                ' GenericArticleID goes into the selector's ArticleID slot, so the selector list
                ' ends up with one entry per GenericArticleID and BrandID pair, however many
                ' articles share that pair.
                Me.iArticleSelectorList.Add(Item.GenericArticleID, Item.BrandID, Item.ArticleName, Item.BrandName)
            End If
        End Sub

        Public Sub Add2(ByVal Item As TecDocItem)
            ' A fresh GUID suffix makes each key unique in practice, so repeated ArticleIDs are
            ' all stored. The direct key lookup in ItemByArticleID cannot reach these items; only
            ' its fallback scan can.
            Dim key As String = "KEY_" & Item.ArticleID & "_" & System.Guid.NewGuid.ToString
            If Me.iList.ContainsKey(key) = False Then
                Me.iList.Add(key, Item)
                Me.iArticleSelectorList.Add(Item.GenericArticleID, Item.BrandID, Item.ArticleName, Item.BrandName)
            End If
        End Sub

        Public Sub AddOem(ByVal Item As TecDocItem)
            ' The key is ArticleID plus the Oem text while IDOem is -1, otherwise ArticleID plus
            ' IDOem, so one article can be stored once per distinct OEM value. For example,
            ' ArticleID 7 with IDOem 15 gives "KEY_7_15", and an Oem text "15" with IDOem -1 gives
            ' the same key, so it would be skipped as a duplicate.
            If Item.IDOem = -1 Then
                If Me.iList.ContainsKey("KEY_" & Item.ArticleID & "_" & Item.Oem) = False Then
                    Me.iList.Add("KEY_" & Item.ArticleID & "_" & Item.Oem, Item)
                    Me.iArticleSelectorList.Add(Item.GenericArticleID, Item.BrandID, Item.ArticleName, Item.BrandName)
                End If
            Else
                If Me.iList.ContainsKey("KEY_" & Item.ArticleID & "_" & Item.IDOem) = False Then
                    Me.iList.Add("KEY_" & Item.ArticleID & "_" & Item.IDOem, Item)
                    Me.iArticleSelectorList.Add(Item.GenericArticleID, Item.BrandID, Item.ArticleName, Item.BrandName)
                End If
            End If
        End Sub

        ''' <summary>
        ''' Only stored: Add does not set it and ResultByGenericArticleID does not copy it.
        ''' </summary>
        Public Property GenericArticleID() As Integer
            Get
                Return Me.iGenericArticleID
            End Get
            Set(ByVal value As Integer)
                Me.iGenericArticleID = value
            End Set
        End Property
        ''' <summary>
        ''' Returns the live SortedList, so changes made through it bypass the selector-list update
        ''' that the Add methods perform.
        ''' </summary>
        Public ReadOnly Property Items() As SortedList(Of String, TecDocItem)
            Get
                Return Me.iList
            End Get
        End Property
        Default Public ReadOnly Property ItemByArticleID(ByVal ArticleID As Integer) As TecDocItem
            Get
                ' The exact key matches only items stored by Add. Items from Add2 or AddOem carry
                ' a suffix, so they are found by the linear scan, which returns the first match in
                ' key order. The result is Nothing when no item has that ArticleID.
                If Me.iList.ContainsKey("KEY_" & ArticleID) = True Then
                    Return Me.iList.Item("KEY_" & ArticleID)
                Else
                    If Me.iList.Count >= 1 Then
                        For Each item As TecDocItem In Me.iList.Values
                            If item.ArticleID = ArticleID Then
                                Return item
                            End If
                        Next
                    End If
                    Return Nothing
                End If
            End Get
        End Property
        ''' <summary>
        ''' Stored as given; this class applies no unit or timing to it.
        ''' </summary>
        Public Property ResultTime() As Long
            Get
                Return Me.iResultTime
            End Get
            Set(ByVal value As Long)
                Me.iResultTime = value
            End Set
        End Property
        ''' <summary>
        ''' Counts distinct ArticleName values using List.Contains, which compares strings ordinally
        ''' and case-sensitively, so "Filter" and "filter" count as two names. An empty result gives
        ''' 0, and the cost grows with the square of the item count.
        ''' </summary>
        Public ReadOnly Property ArticleNamesCount() As Integer
            Get
                Dim arrNames As New List(Of String)
                For Each item As TecDocItem In Me.Items.Values
                    If arrNames.Contains(item.ArticleName) = False Then
                        arrNames.Add(item.ArticleName)
                    End If
                Next
                Return arrNames.Count
            End Get
        End Property
        Public ReadOnly Property ArticleList() As TecDocArticleSelectorList
            Get
                Return Me.iArticleSelectorList
            End Get
        End Property
        ''' <summary>
        ''' Filters on each item's GenericArticleID and rebuilds the result through Add. Items
        ''' sharing an ArticleID, possible after Add2 or AddOem, therefore collapse to the first in
        ''' key order. Status, Exc, ResultTime and GenericArticleID of the new result keep their
        ''' defaults.
        ''' </summary>
        Public ReadOnly Property ResultByGenericArticleID(ByVal TecDocNameID As Integer) As TecDocResult
            Get
                Dim tdr As New TecDocResult
                For Each item As TecDocItem In Me.Items.Values
                    If item.GenericArticleID = TecDocNameID Then
                        tdr.Add(item)
                    End If
                Next
                Return tdr
            End Get
        End Property
    End Class
    ''' <summary>
    ''' Deduplicating list held in a SortedDictionary keyed by each item's ID string, so entries
    ''' stay ordered by that string. AssemblyGroupID and LinkingTargetID are fixed at construction
    ''' and only carried along.
    ''' </summary>
    <Serializable> Public Class TecDocArticleSelectorList
        Private iList As SortedDictionary(Of String, TecDocArticleSelectorListItem)
        Private iAssemblyGroupID As Integer = -1
        Private iLinkingTargetID As Integer = -1

        Public Sub New(ByVal AssemblyGroupID As Integer, ByVal LinkingTargetID As Integer)
            Me.iList = New SortedDictionary(Of String, TecDocArticleSelectorListItem)
            Me.iAssemblyGroupID = AssemblyGroupID
            Me.iLinkingTargetID = LinkingTargetID
        End Sub
        Public Sub Add(ByVal ArticleID As Integer, ByVal BrandID As Integer, ByVal ArticleName As String, ByVal BrandName As String)
            Dim listItem As New TecDocArticleSelectorListItem(ArticleID, BrandID, ArticleName, BrandName)
            ' A repeat of the same ArticleID and BrandID pair is dropped, keeping the ArticleName
            ' and BrandName from the first call.
            If Me.iList.ContainsKey(listItem.ID) = False Then
                Me.iList.Add(listItem.ID, listItem)
            End If
        End Sub

        Public ReadOnly Property AssemblyGroupID() As Integer
            Get
                Return Me.iAssemblyGroupID
            End Get
        End Property
        Public ReadOnly Property LinkingTargetID() As Integer
            Get
                Return Me.iLinkingTargetID
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.iList.Count
            End Get
        End Property
        ''' <summary>
        ''' Gives positional access by walking the values in key order, costing O(n) per call. An
        ''' Index below 0, or at or above Count, returns Nothing instead of throwing.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal Index As Integer) As TecDocArticleSelectorListItem
            Get
                Dim i As Integer = 0
                For Each listItem As TecDocArticleSelectorListItem In Me.iList.Values
                    If i = Index Then
                        Return listItem
                    End If
                    i += 1
                Next
                Return Nothing
            End Get
        End Property
        ''' <summary>
        ''' Copies matching entries into a new list that keeps this list's AssemblyGroupID and
        ''' LinkingTargetID. Every Item(i) call rewalks the dictionary, and it runs up to five times
        ''' per index, so the cost grows with the square of Count.
        ''' </summary>
        Public ReadOnly Property ListByArticleID(ByVal ArticleID As Integer) As TecDocArticleSelectorList
            Get
                Dim list As New TecDocArticleSelectorList(Me.AssemblyGroupID, Me.LinkingTargetID)
                For i As Integer = 0 To Me.iList.Count - 1
                    If Me.Item(i).ArticleID = ArticleID Then
                        list.Add(Me.Item(i).ArticleID, Me.Item(i).BrandID, Me.Item(i).ArticleName, Me.Item(i).BrandName)
                    End If
                Next
                Return list
            End Get
        End Property
        ''' <summary>
        ''' Counts distinct ArticleID values. Because the key also holds BrandID, one ArticleID
        ''' under two brands counts once here but twice in Count.
        ''' </summary>
        Public ReadOnly Property ArticlesCount() As Integer
            Get
                Dim arrArticles As New List(Of Integer)
                For Each listItem As TecDocArticleSelectorListItem In Me.iList.Values
                    If arrArticles.Contains(listItem.ArticleID) = False Then
                        arrArticles.Add(listItem.ArticleID)
                    End If
                Next
                Return arrArticles.Count
            End Get
        End Property
    End Class
    <Serializable> Public Class TecDocArticleSelectorListItem
        Private iArticleID As Integer = -1
        Private iBrandID As Integer = -1
        Private iArticleName As String = ""
        Private iBrandName As String = ""
        Sub New(ByVal ArticleID As Integer, ByVal BrandID As Integer, ByVal ArticleName As String, ByVal BrandName As String)
            Me.iArticleID = ArticleID
            Me.iBrandID = BrandID
            Me.iBrandName = BrandName
            Me.iArticleName = ArticleName
        End Sub

        Public ReadOnly Property ArticleID() As Integer
            Get
                Return Me.iArticleID
            End Get
        End Property

        Public ReadOnly Property BrandID() As Integer
            Get
                Return Me.iBrandID
            End Get
        End Property

        Public ReadOnly Property ArticleName() As String
            Get
                Return Me.iArticleName
            End Get
        End Property
        Public ReadOnly Property BrandName() As String
            Get
                Return Me.iBrandName
            End Get
        End Property

        ''' <summary>
        ''' Used as both the deduplication and sort key. For example, ArticleID 12 with BrandID 5
        ''' gives "KEY_12_5", which sorts before "KEY_3_5" because the comparison is by string.
        ''' </summary>
        Public ReadOnly Property ID() As String
            Get
                Return "KEY_" & Me.iArticleID & "_" & Me.iBrandID
            End Get
        End Property
    End Class

    ''' <summary>
    ''' iList holds the items keyed by their ID, and iListGroups holds the group names. Both
    ''' Collections are one-based, so Item, Group and GroupName expect indexes from 1 to their
    ''' count.
    ''' </summary>
    <Serializable()> Public Class SortimentGroupSelectorList
        Implements System.Collections.IEnumerable, System.Collections.IEnumerator
        Private iList As New Collection
        Private iListGroups As New Collection
        Private position As Integer = 0

        Public Sub Add(ByVal Item As SortimentGroupSelectorListItem)
            ' An item whose ID is already a key is skipped, keeping the first. Every Add also
            ' registers the single group name "Sortiment", so GroupCount is 0 for an empty list
            ' and 1 otherwise.
            If Me.iList.Contains(Item.ID) = False Then
                Me.iList.Add(Item, Item.ID)
            End If
            If Me.iListGroups.Contains("Sortiment") = False Then
                Me.iListGroups.Add("Sortiment", "Sortiment")
            End If
        End Sub
        ''' <summary>
        ''' Builds the item from the given values, then applies the same duplicate and group rules
        ''' as the other overload.
        ''' </summary>
        Public Sub Add(ByVal SortimentGroupID As Integer, ByVal SortimentGroupName As String, ByVal ImageUrl As String, ByVal ThumbnailUrl As String, ByVal ChildrenCount As Integer, ByVal ItemsCount As Integer)
            Dim listItem As New SortimentGroupSelectorListItem(SortimentGroupID, SortimentGroupName, ImageUrl, ThumbnailUrl, ChildrenCount, ItemsCount)
            If Me.iList.Contains(listItem.ID) = False Then
                Me.iList.Add(listItem, listItem.ID)
            End If
            If Me.iListGroups.Contains("Sortiment") = False Then
                Me.iListGroups.Add("Sortiment", "Sortiment")
            End If
        End Sub

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.iList.Count
            End Get
        End Property
        ''' <summary>
        ''' Because Index is an Integer, Collection.Item treats it as a position, not a key;
        ''' positions start at 1, and out-of-range values throw.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal Index As Integer) As SortimentGroupSelectorListItem
            Get
                Return Me.iList.Item(Index)
            End Get
        End Property
        ''' <summary>
        ''' Linear search by SortimentGroupID. When nothing matches it returns a new item built from
        ''' -1, empty strings and zero counts rather than Nothing, so callers test the returned
        ''' values instead of checking for Nothing.
        ''' </summary>
        Public ReadOnly Property ItemByID(ByVal ID As Integer) As SortimentGroupSelectorListItem
            Get
                For Each listItem As SortimentGroupSelectorListItem In Me.iList
                    If listItem.SortimentGroupID = ID Then
                        Return listItem
                    End If
                Next
                Return New SortimentGroupSelectorListItem(-1, "", "", "", 0, 0)
            End Get
        End Property

        Public ReadOnly Property GroupCount() As Integer
            Get
                Return Me.iListGroups.Count
            End Get
        End Property
        ''' <summary>
        ''' Builds a new list of the items whose Group equals the name at Index, looping from 1
        ''' because the Collection is one-based. Since Add only registers "Sortiment", items with
        ''' any other Group value appear in no group list.
        ''' </summary>
        Public ReadOnly Property Group(ByVal Index As Integer) As SortimentGroupSelectorList
            Get
                Dim groupKey As String = Me.iListGroups.Item(Index)
                Dim list As New SortimentGroupSelectorList
                For i As Integer = 1 To Me.Count
                    If Me.Item(i).Group = groupKey Then
                        list.Add(Me.Item(i))
                    End If
                Next

                Return list
            End Get
        End Property
        Public ReadOnly Property GroupName(ByVal Index As Integer) As String
            Get
                Return Me.iListGroups.Item(Index)
            End Get
        End Property

        ''' <summary>
        ''' Position 0 means before the first item, and MoveNext returns True for positions 1 to
        ''' Count, matching the one-based Collection. Reading Current before the first MoveNext asks
        ''' the Collection for index 0. For Each uses GetEnumerator, which returns the Collection's
        ''' own enumerator and leaves position untouched.
        ''' </summary>
        Public Function MoveNext() As Boolean Implements System.Collections.IEnumerator.MoveNext
            position = position + 1
            Return position <= iList.Count
        End Function
        Public Sub Reset() Implements System.Collections.IEnumerator.Reset
            position = 0
        End Sub

        Public ReadOnly Property Current() As Object Implements System.Collections.IEnumerator.Current
            Get
                Return iList(position)
            End Get
        End Property
        Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
            Return iList.GetEnumerator
        End Function
    End Class


End Namespace
