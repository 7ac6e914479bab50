' Serializable data types that carry catalogue lookups between layers. Each *Result class pairs a
' Status that starts as OK and an Exc string that starts empty with a payload collection created
' when the object is built, so the payload is non-null until someone reassigns it. Engine,
' sortiment-group, criteria and article types take their data through constructors and expose it
' mostly read-only. TecDocArticleSelectorListNewGrouped holds article groups in an integer-keyed
' SortedList. Its Filter overloads build new instances from fresh article copies and leave the
' source untouched, and derived properties rescan the groups to collect distinct IDs in first-seen
' order.
Namespace RALMETEC

    <Serializable()> _
    Public Class ModelsListResult
        ''' <summary>
        ''' Producers that fail are expected to change Status and put the error text in Exc, while
        ''' ModelsList keeps whatever was collected, or stays empty.
        ''' </summary>
        Public Status As ResultStatus = ResultStatus.OK
        Public Exc As String = String.Empty

        Public ModelsList As New ModelsList
    End Class

    <Serializable()> _
    Public Class ModelsListAciResult
        Public Status As ResultStatus = ResultStatus.OK
        Public Exc As String = String.Empty

        Public ModelsList As New ModelsListAci
    End Class

    <Serializable()> _
    Public Class SortimentItemAci
        ''' <summary>
        ''' The default "-1" is a string, not a number, so a missing ID must be checked with a
        ''' string comparison against "-1".
        ''' </summary>
        Public Property SortimentID As String = "-1"
        Public Property SortimentName As String = String.Empty
        Public Property ImageUrl As String = String.Empty
        Public Property ThumbnailUrl As String = String.Empty
        Public Property ChildrenCount As Integer = 0
        Public Property Itemscount As Integer = 0

        Public Sub New()

        End Sub
        ''' <summary>
        ''' Sets the image, thumbnail and counts back to the same values the property initializers
        ''' already give, so this overload and the parameterless one produce equal objects apart
        ''' from ID and name.
        ''' </summary>
        Public Sub New(ByVal id As String, ByVal name As String)
            Me.SortimentID = id
            Me.SortimentName = name
            Me.ImageUrl = String.Empty
            Me.ThumbnailUrl = String.Empty
            Me.ChildrenCount = 0
            Me.Itemscount = 0
        End Sub
        ''' <summary>
        ''' Writes the compiler-generated backing fields of the auto-properties directly. With
        ''' auto-properties this is the same as assigning through the properties, because they
        ''' contain no setter logic.
        ''' </summary>
        Public Sub New(ByVal id As String, ByVal name As String, ByVal imageUrl As String, ByVal thumbnailUrl As String, ByVal childrenCount As Integer, ByVal itemsCount As Integer)
            _SortimentID = id
            _SortimentName = name
            _ImageUrl = imageUrl
            _ThumbnailUrl = thumbnailUrl
            _ChildrenCount = childrenCount
            _Itemscount = itemsCount
        End Sub
    End Class


    <Serializable()> _
    Public Class SortimentListAci
        Inherits List(Of SortimentItemAci)

        ''' <summary>
        ''' Only forwards to the parameterless List constructor, so a new list starts empty with the
        ''' default capacity.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    <Serializable()> _
    Public Class SortimentListAciResult
        Public Status As ResultStatus = ResultStatus.OK
        Public Exc As String = String.Empty

        ''' <summary>
        ''' The list starts empty, so a consumer that finds Status OK and no items should read that
        ''' as no sortiments rather than as a failure.
        ''' </summary>
        Public SortimentList As New SortimentListAci
    End Class

    <Serializable()> _
    Public Class TecDocEnginesResult
        Public Status As ResultStatus = ResultStatus.OK
        Public Exc As String = String.Empty

        ''' <summary>
        ''' Engine groups are keyed and ordered by string, so their order follows the string
        ''' comparer and not any numeric order inside the names.
        ''' </summary>
        Public EngineGroups As New TecDocEngineGroupsList
    End Class

    Public Class TecDocVehicleDetails
        Public Status As ResultStatus = ResultStatus.OK
        Public Exc As String = String.Empty
        ''' <summary>
        ''' Details has no initializer and stays Nothing until assigned, unlike the pre-built
        ''' payloads of the result classes, so callers must check it before use.
        ''' </summary>
        Public Details As VehicleDetails
    End Class

#Region "New TecDoc Engines"
    ''' <summary>
    ''' Keys are unique: calling Add with a group name that is already present throws
    ''' ArgumentException, so producers must test ContainsKey or use the indexer to merge.
    ''' </summary>
    <Serializable()> _
    Public Class TecDocEngineGroupsList
        Inherits SortedList(Of String, TecDocEngineGroup)
    End Class

    <Serializable()> _
    Public Class TecDocEngineGroup
        Public Property GroupName As String
        ''' <summary>
        ''' Each group creates its own engine map. Engine keys are strings, so "10" sorts before
        ''' "9".
        ''' </summary>
        Public Property Engines As New SortedList(Of String, TecDocEngine)
    End Class

    <Serializable()> _
    Public Class TecDocEnginesList2
        Inherits List(Of TecDocEngine)
    End Class

    <Serializable()> _
    Public Class TecDocEnginesResult2
        Public Status As ResultStatus = ResultStatus.OK
        Public Exc As String = String.Empty

        ''' <summary>
        ''' A flat, unsorted alternative to the grouped engine result; engines keep the order in
        ''' which they were added.
        ''' </summary>
        Public Engines As New TecDocEnginesList2
    End Class

    ''' <summary>
    ''' All values are fixed at construction except Ccm, and the string getters return trimmed text
    ''' while the stored fields keep the original spacing.
    ''' </summary>
    <Serializable()> _
    Public Class TecDocEngine

        Private _EngineID As Integer = -1
        Private _EngineName As String = String.Empty
        Private _EngineCode As String = String.Empty
        Private _PowerHP As Integer = 0
        Private _PowerKw As Integer = 0
        Private _YearFrom As String = String.Empty
        Private _YearTo As String = String.Empty
        Private _GroupName As String = String.Empty
        ''' <summary>
        ''' Neither constructor sets Ccm, so it stays 0 until the Ccm setter is called.
        ''' </summary>
        Private _Ccm As Integer
        ''' <summary>
        ''' The parameter order (power, then engine code, then years) differs from the field order,
        ''' so positional callers must follow the signature and not the field list. GroupName stays
        ''' empty with this overload.
        ''' </summary>
        Public Sub New(ByVal engineID As Integer, ByVal engineName As String, ByVal powerHP As Integer, ByVal powerKw As Integer, ByVal engineCode As String, ByVal yearFrom As String, ByVal yearTo As String)
            _EngineID = engineID
            _EngineName = engineName
            _EngineCode = engineCode
            _PowerHP = powerHP
            _PowerKw = powerKw
            _YearFrom = yearFrom
            _YearTo = yearTo
        End Sub
        ''' <summary>
        ''' Same as the seven-argument overload, but with the group name in third position. Only
        ''' this constructor fills GroupName.
        ''' </summary>
        Public Sub New(ByVal engineID As Integer, ByVal engineName As String, ByVal groupName As String, ByVal powerHP As Integer, ByVal powerKw As Integer, ByVal engineCode As String, ByVal yearFrom As String, ByVal yearTo As String)
            _EngineID = engineID
            _EngineName = engineName
            _GroupName = groupName
            _EngineCode = engineCode
            _PowerHP = powerHP
            _PowerKw = powerKw
            _YearFrom = yearFrom
            _YearTo = yearTo
        End Sub
        Public ReadOnly Property EngineID As Integer
            Get
                Return _EngineID
            End Get
        End Property

        ''' <summary>
        ''' Trim runs on every read. The constructor therefore needs a non-Nothing name, or reading
        ''' this property (and Group) raises NullReferenceException.
        ''' </summary>
        Public ReadOnly Property EngineName As String
            Get
                Return _EngineName.Trim
            End Get
        End Property

        Public ReadOnly Property EngineCode As String
            Get
                ' Every string passed to the constructor has the same non-Nothing precondition,
                ' because each getter calls Trim.
                Return _EngineCode.Trim
            End Get
        End Property

        Public ReadOnly Property YearFrom As String
            Get
                Return _YearFrom.Trim
            End Get
        End Property

        Public ReadOnly Property YearTo As String
            Get
                Return _YearTo.Trim
            End Get
        End Property

        Public ReadOnly Property PowerHP As Integer
            Get
                Return _PowerHP
            End Get
        End Property

        Public ReadOnly Property PowerKw As Integer
            Get
                Return _PowerKw
            End Get
        End Property

        ''' <summary>
        ''' Derived from the trimmed name: it takes the text before the first space. For example, "
        ''' 1.9 TDI " trims to "1.9 TDI" and gives "1.9". An empty name splits into one empty
        ''' element, so the result is an empty string.
        ''' </summary>
        Public ReadOnly Property Group As String
            Get
                Dim arr As Array = Split(EngineName, " ")
                If arr.Length > 0 Then
                    Return arr(0)
                End If
                Return EngineName
            End Get
        End Property

        ''' <summary>
        ''' Unlike Group, which is computed from the name, this returns the stored constructor value
        ''' untrimmed, and it is empty when the seven-argument constructor was used.
        ''' </summary>
        Public ReadOnly Property GroupName As String
            Get
                Return _GroupName
            End Get
        End Property

        Public Property Ccm As Integer
            Get
                Return _Ccm
            End Get
            Set(ByVal value As Integer)
                _Ccm = value
            End Set
        End Property

    End Class

#End Region

    <Serializable()> _
    Public Class TecDocSortimentGroupButtonsResult
        Public Status As ResultStatus = ResultStatus.OK
        Public Exc As String = String.Empty

        ''' <summary>
        ''' Buttons are ordered by ascending integer key, and adding a key that already exists
        ''' throws.
        ''' </summary>
        Public Buttons As New SortedList(Of Integer, String)
    End Class

    <Serializable()> _
    Public Class TecDocSortimentGroupsResult
        Public Status As ResultStatus = ResultStatus.OK
        Public Exc As String = String.Empty

        ''' <summary>
        ''' This result keeps groups as an ordered list, so duplicates are allowed. The grouped
        ''' variant below keys them by string, which forbids duplicates.
        ''' </summary>
        Public Groups As New TecDocSortimentGroups
    End Class


    <Serializable()> _
    Public Class TecDocSortimentGroupsGroupedResult
        Public Status As ResultStatus = ResultStatus.OK
        Public Exc As String = String.Empty

        Public Groups As New TecDocSortimentGroupsGrouped
    End Class

    <Serializable()> _
    Public Class TecDocSortimentGroups
        Inherits List(Of TecDocSortimentGroup)
    End Class


    <Serializable()> _
    Public Class TecDocSortimentGroupsGrouped
        Inherits SortedList(Of String, TecDocSortimentGroup)
    End Class


    ''' <summary>
    ''' The underscore fields are public, so ParentID and HasChildren can be read or changed only
    ''' through those fields, and even the read-only ID can be changed through _ID.
    ''' </summary>
    <Serializable()> _
    Public Class TecDocSortimentGroup
        ''' <summary>
        ''' A per-group status, separate from the Status of the result that contains the group.
        ''' </summary>
        Public Status As ResultStatus = ResultStatus.OK


        Public _ID As Long = -1
        Public _Name As String = String.Empty
        Public _ParentID As Long = -1
        Public _HasChildren As Boolean = False

        ''' <summary>
        ''' Takes the values as given, with no check that parentid refers to a group in the same
        ''' list.
        ''' </summary>
        Public Sub New(ByVal id As Long, ByVal name As String, ByVal parentid As Long, ByVal haschildren As Boolean)
            _ID = id
            _Name = name
            _ParentID = parentid
            _HasChildren = haschildren
        End Sub

        Public ReadOnly Property ID As Long
            Get
                Return _ID
            End Get
        End Property

        Public Property Name As String
            Get
                Return _Name
            End Get
            Set(ByVal value As String)
                _Name = value
            End Set
        End Property
    End Class

    <Serializable()> _
    Public Class TecDocCriteriaItemsListResult
        Public Status As ResultStatus = ResultStatus.OK
        Public Exc As String = String.Empty

        Public CriteriaItems As New TecDocCriteriaItemsList
    End Class

    ''' <summary>
    ''' Criteria are keyed by integer criteria ID in ascending order, and an ID that is already
    ''' present cannot be added a second time.
    ''' </summary>
    <Serializable()> _
    Public Class TecDocCriteriaItemsList
        Inherits SortedList(Of Integer, TecDocCriteriaItem)
    End Class

    <Serializable()> _
    Public Class TecDocCriteriaItem
        Private _ID As Integer = -1
        Private _Name As String = ""
        Private _Unit As String = ""
        Private _Type As CriteriaType = CriteriaType._NA
        Private _SuccessorID As Integer = -1
        Private _IsInterval As Boolean = False

        ''' <summary>
        ''' Maps the one-letter type code onto the enum. For example, "N" gives _numeric and "V"
        ''' gives _WithoutValue. Any other code, including Nothing, matches no case and leaves _Type
        ''' at _NA.
        ''' </summary>
        Public Sub New(ByVal ID As Integer, ByVal Name As String, ByVal Unit As String, ByVal criteriaType As String, ByVal SuccessorID As Integer, ByVal IsInterval As Boolean)
            _ID = ID
            _Name = Name
            _Unit = Unit
            Select Case criteriaType
                Case "A" : _Type = TecDocCriteriaItem.CriteriaType._alphanumeric
                Case "D" : _Type = TecDocCriteriaItem.CriteriaType._date
                Case "K" : _Type = TecDocCriteriaItem.CriteriaType._key
                Case "N" : _Type = TecDocCriteriaItem.CriteriaType._numeric
                Case "V" : _Type = TecDocCriteriaItem.CriteriaType._WithoutValue
            End Select
            ' SuccessorID is stored without any check, and -1 is the class default for it.
            _SuccessorID = SuccessorID
            _IsInterval = IsInterval
        End Sub

        Public ReadOnly Property ID As Integer
            Get
                Return _ID
            End Get
        End Property

        Public ReadOnly Property Name As String
            Get
                Return _Name
            End Get
        End Property


        Public ReadOnly Property Unit As String
            Get
                Return _Unit
            End Get
        End Property

        ''' <summary>
        ''' The constructor never produces _interval, so code that needs to know about intervals
        ''' should read IsInterval and not compare Type to _interval.
        ''' </summary>
        Public ReadOnly Property Type As CriteriaType
            Get
                Return _Type
            End Get
        End Property

        Public ReadOnly Property IsInterval As Boolean
            Get
                Return _IsInterval
            End Get
        End Property


        Public ReadOnly Property SuccessorID As Integer
            Get
                Return _SuccessorID
            End Get
        End Property

        ''' <summary>
        ''' The numeric values are explicit and are not consecutive (9 for _WithoutValue), so
        ''' persisted or transmitted values must use these numbers, not the declaration order.
        ''' </summary>
        Public Enum CriteriaType
            _NA = -1
            _numeric = 1
            _alphanumeric = 2
            _interval = 3
            _date = 4
            _key = 5
            _WithoutValue = 9
        End Enum
    End Class


#Region "TecDocArticleSelector"
    <Serializable()> _
    Public Class TecDocArticleSelectorListNew

        ''' <summary>
        ''' Starts as an empty list. The Articles setter replaces it, so the list can be swapped for
        ''' another list or for Nothing.
        ''' </summary>
        Private _articles As New List(Of TecDocArticleNew)
        Private _AssemblyGroupID As Integer = -1
        Private _LinkingTargetID As Integer = -1

        Public Sub New()

        End Sub
        Public Sub New(ByVal assemblyGroupID As Integer, ByVal linkingTargetID As Integer)
            _AssemblyGroupID = assemblyGroupID
            _LinkingTargetID = linkingTargetID
        End Sub

        ''' <summary>
        ''' Declared without an As clause, so the property is typed Object and callers get the
        ''' Integer boxed.
        ''' </summary>
        Public ReadOnly Property AssemblyGroupID
            Get
                Return _AssemblyGroupID
            End Get
        End Property

        ''' <summary>
        ''' Widens the Integer field to Long, so a caller can compare it with Long IDs without a
        ''' conversion.
        ''' </summary>
        Public ReadOnly Property LinkingTargetID As Long
            Get
                Return _LinkingTargetID
            End Get
        End Property


        Public Property Articles As List(Of TecDocArticleNew)
            Get
                Return _articles
            End Get
            Set(ByVal value As List(Of TecDocArticleNew))
                _articles = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' _articles and _groups are independent. Filter and the derived properties read only _groups,
    ''' so articles held only in Articles never take part in filtering.
    ''' </summary>
    <Serializable()> _
    Public Class TecDocArticleSelectorListNewGrouped

        Private _articles As New List(Of TecDocArticleNew)
        Private _groups As New SortedList(Of Integer, TecDocArticleGroup)
        Private _AssemblyGroupID As Integer = -1
        Private _LinkingTargetID As Integer = -1

        Public Sub New()

        End Sub
        Public Sub New(ByVal assemblyGroupID As Integer, ByVal linkingTargetID As Integer)
            _AssemblyGroupID = assemblyGroupID
            _LinkingTargetID = linkingTargetID
        End Sub

        Public Property AssemblyGroupID As Integer
            Get
                Return _AssemblyGroupID
            End Get
            Set(ByVal value As Integer)
                _AssemblyGroupID = value
            End Set
        End Property

        Public Property LinkingTargetID As Integer
            Get
                Return _LinkingTargetID
            End Get
            Set(ByVal value As Integer)
                _LinkingTargetID = value
            End Set
        End Property

        ''' <summary>
        ''' Takes the group stored under artID and regroups its articles by each article's own
        ''' ArticleID into a new instance with the same assembly and linking IDs. For example,
        ''' articles (100, brand 1), (100, brand 2) and (101, brand 3) give groups 100 with two
        ''' articles and 101 with one. The copies start with Hidden False.
        ''' </summary>
        Public Function Filter(ByVal artID As Integer) As TecDocArticleSelectorListNewGrouped
            Dim result As New TecDocArticleSelectorListNewGrouped(AssemblyGroupID, LinkingTargetID)

            ' The indexer throws KeyNotFoundException if there is no group under artID, so callers
            ' must pass a key that exists.
            For Each art As TecDocArticleNew In SortedGroups(artID).Articles

                If result.SortedGroups.ContainsKey(art.ArticleID) Then
                    result.SortedGroups(art.ArticleID).Articles.Add(New TecDocArticleNew(art.ArticleID, art.ArticleNo, art.ArticleName, art.BrandID, art.BrandName, art.SearchNo, art.GenericArticleID))

                Else
                    ' A new group takes its name from the first article seen for that ArticleID.
                    ' Later articles only append and never rename it.
                    Dim group As New TecDocArticleGroup(art.ArticleID, art.ArticleName)
                    result.SortedGroups.Add(art.ArticleID, group)
                    result.SortedGroups(art.ArticleID).Articles.Add(New TecDocArticleNew(art.ArticleID, art.ArticleNo, art.ArticleName, art.BrandID, art.BrandName, art.SearchNo, art.GenericArticleID))

                End If
            Next
            Return result
        End Function
        ''' <summary>
        ''' Keeps only articles whose brand is in brandIDs or hiddenBrandIDs, and marks those in
        ''' hiddenBrandIDs as Hidden. For example, with brandIDs {1} and hidden {2}, brand 1 is kept
        ''' visible, brand 2 is kept hidden and brand 3 is dropped. A brand in both lists is kept
        ''' and hidden. Both lists must be non-Nothing.
        ''' </summary>
        Public Function Filter(ByVal artID As Integer, ByVal brandIDs As List(Of Integer), ByVal hiddenBrandIDs As List(Of Integer)) As TecDocArticleSelectorListNewGrouped
            Dim result As New TecDocArticleSelectorListNewGrouped(AssemblyGroupID, LinkingTargetID)

            For Each art As TecDocArticleNew In SortedGroups(artID).Articles
                ' Because And does not short-circuit, both Contains calls run. The article is
                ' skipped only when its brand appears in neither list.
                If Not brandIDs.Contains(art.BrandID) And Not hiddenBrandIDs.Contains(art.BrandID) Then
                    Continue For
                End If
                If result.SortedGroups.ContainsKey(art.ArticleID) Then
                    Dim a As New TecDocArticleNew(art.ArticleID, art.ArticleNo, art.ArticleName, art.BrandID, art.BrandName, art.SearchNo, art.GenericArticleID)
                    ' The Hidden flag is set on the new copy, never on the source article, so the
                    ' original grouping is not changed.
                    If hiddenBrandIDs.Contains(art.BrandID) Then
                        a.Hidden = True
                    End If
                    result.SortedGroups(art.ArticleID).Articles.Add(a)
                Else
                    Dim group As New TecDocArticleGroup(art.ArticleID, art.ArticleName)
                    result.SortedGroups.Add(art.ArticleID, group)
                    Dim a As New TecDocArticleNew(art.ArticleID, art.ArticleNo, art.ArticleName, art.BrandID, art.BrandName, art.SearchNo, art.GenericArticleID)
                    If hiddenBrandIDs.Contains(art.BrandID) Then
                        a.Hidden = True
                    End If
                    result.SortedGroups(art.ArticleID).Articles.Add(a)

                End If
            Next
            Return result
        End Function

        ''' <summary>
        ''' Searches every group and keeps an article when the text "groupArtID;brandID" is in
        ''' filterItems. For example, group ArtID 100 with brand 5 matches the item "100;5". The key
        ''' uses the group's ArtID, but the result is regrouped by each article's ArticleID.
        ''' </summary>
        Public Function Filter(ByVal filterItems As List(Of String)) As TecDocArticleSelectorListNewGrouped
            Dim result As New TecDocArticleSelectorListNewGrouped(AssemblyGroupID, LinkingTargetID)

            For Each g As TecDocArticleGroup In SortedGroups.Values
                For Each art As TecDocArticleNew In g.Articles
                    ' The match is an exact string comparison, so extra spaces or a different
                    ' separator in filterItems make an item match nothing.
                    If filterItems.Contains(CType(g.ArtID, String) & ";" & CType(art.BrandID, String)) Then
                        If result.SortedGroups.ContainsKey(art.ArticleID) Then
                            result.SortedGroups(art.ArticleID).Articles.Add(New TecDocArticleNew(art.ArticleID, art.ArticleNo, art.ArticleName, art.BrandID, art.BrandName, art.SearchNo, art.GenericArticleID))

                        Else
                            Dim group As New TecDocArticleGroup(art.ArticleID, art.ArticleName)
                            result.SortedGroups.Add(art.ArticleID, group)
                            result.SortedGroups(art.ArticleID).Articles.Add(New TecDocArticleNew(art.ArticleID, art.ArticleNo, art.ArticleName, art.BrandID, art.BrandName, art.SearchNo, art.GenericArticleID))

                        End If
                    End If

                Next
            Next
            Return result
        End Function

        Public Property Articles As List(Of TecDocArticleNew)
            Get
                Return _articles
            End Get
            Set(ByVal value As List(Of TecDocArticleNew))
                _articles = value
            End Set
        End Property


        ''' <summary>
        ''' Collects each group's ArtID once, in ascending key order, widened to Long. The check is
        ''' needed because the ArtID setter lets several groups hold the same ArtID under different
        ''' keys.
        ''' </summary>
        Public ReadOnly Property ArtIDs As List(Of Long)
            Get
                Dim artIDList As New List(Of Long)
                For Each g As TecDocArticleGroup In SortedGroups.Values
                    If Not artIDList.Contains(g.ArtID) Then
                        artIDList.Add(g.ArtID)
                    End If
                Next
                Return artIDList
            End Get
        End Property

        ''' <summary>
        ''' Brand IDs of hidden articles in all groups, each listed once in the order first met.
        ''' This lets callers rebuild the hidden-brand list that was passed to Filter.
        ''' </summary>
        Public ReadOnly Property HiddenMarks As List(Of Integer)
            Get
                Dim hiddenMarkList As New List(Of Integer)
                For Each g As TecDocArticleGroup In SortedGroups.Values
                    For Each art As TecDocArticleNew In g.Articles
                        If art.Hidden Then
                            If Not hiddenMarkList.Contains(art.BrandID) Then
                                hiddenMarkList.Add(art.BrandID)
                            End If
                        End If
                    Next
                Next
                Return hiddenMarkList
            End Get
        End Property

        ''' <summary>
        ''' The setter replaces the whole map. Filter and the derived properties read whatever map
        ''' is set at the time they run.
        ''' </summary>
        Public Property SortedGroups As SortedList(Of Integer, TecDocArticleGroup)
            Get
                Return _groups
            End Get
            Set(ByVal value As SortedList(Of Integer, TecDocArticleGroup))
                _groups = value
            End Set
        End Property
        ''' <summary>
        ''' Returns a new list each time, so adding to or removing from it does not change
        ''' SortedGroups. The group objects themselves are shared, so edits to them are visible.
        ''' </summary>
        Public ReadOnly Property Groups As List(Of TecDocArticleGroup)
            Get
                Dim result As New List(Of TecDocArticleGroup)
                For Each g As TecDocArticleGroup In _groups.Values
                    result.Add(g)
                Next
                Return result
            End Get
        End Property
    End Class

    <Serializable()> _
    Public Class Brand
        ''' <summary>
        ''' A plain ID and name pair that TecDocArticleGroup builds when it lists the distinct
        ''' brands of its articles.
        ''' </summary>
        Private _brandID As Integer = -1
        Private _brandName As String = String.Empty

        Public Sub New(ByVal brandID As Integer, ByVal brandName As String)
            _brandID = brandID
            _brandName = brandName
        End Sub

        Public ReadOnly Property BrandID As Integer
            Get
                Return _brandID
            End Get
        End Property

        Public ReadOnly Property BrandName As String
            Get
                Return _brandName
            End Get
        End Property
    End Class
    <Serializable()> _
    Public Class TecDocArticleGroup
        Private _name As String = String.Empty
        ''' <summary>
        ''' Filter sets this to the ArticleID of the articles it groups, though the setter allows it
        ''' to be changed later.
        ''' </summary>
        Private _artID As Integer = -1
        Private _articles As New List(Of TecDocArticleNew)

        Public Sub New(ByVal artID As Integer, ByVal name As String)
            _artID = artID
            _name = name
        End Sub
        Public Property ArtID As Integer
            Get
                Return _artID
            End Get
            Set(ByVal value As Integer)
                _artID = value
            End Set
        End Property

        Public Property Name As String
            Get
                Return _name
            End Get
            Set(ByVal value As String)
                _name = value
            End Set
        End Property


        Public Property Articles As List(Of TecDocArticleNew)
            Get
                Return _articles
            End Get
            Set(ByVal value As List(Of TecDocArticleNew))
                _articles = value
            End Set
        End Property

        ''' <summary>
        ''' Distinct brands by BrandID, in article order. The name comes from the first article with
        ''' that ID. For example, articles with brands (5,"A"), (7,"B"), (5,"C") give [5 "A", 7
        ''' "B"].
        ''' </summary>
        Public ReadOnly Property Brands As List(Of Brand)
            Get
                Dim result As New List(Of Brand)
                Dim ids As New List(Of Integer)
                For Each item As TecDocArticleNew In Articles
                    If Not ids.Contains(item.BrandID) Then
                        result.Add(New Brand(item.BrandID, item.BrandName))
                        ids.Add(item.BrandID)
                    End If
                Next
                Return result
            End Get
        End Property
        ''' <summary>
        ''' Like Brands, but skips hidden articles. An ID is recorded only when it is added, so for
        ''' the brands (5 hidden "A") and (5 visible "C"), brand 5 still appears, with the name "C".
        ''' </summary>
        Public ReadOnly Property BrandsVisible As List(Of Brand)
            Get
                Dim result As New List(Of Brand)
                Dim ids As New List(Of Integer)
                For Each item As TecDocArticleNew In Articles
                    If Not ids.Contains(item.BrandID) And Not item.Hidden Then
                        result.Add(New Brand(item.BrandID, item.BrandName))
                        ids.Add(item.BrandID)
                    End If
                Next
                Return result
            End Get
        End Property
    End Class


    ''' <summary>
    ''' All values are fixed at construction except Hidden, which the brand-aware Filter uses to
    ''' mark the articles it keeps only for the hidden-brand list.
    ''' </summary>
    <Serializable()>
    Public Class TecDocArticleNew
        Private _articleID As Integer = -1
        Private _articleNo As String = String.Empty
        Private _articleName As String = String.Empty
        Private _brandID As Integer = -1
        Private _brandName As String = String.Empty
        Private _searchNo As String = String.Empty
        Private _genericArticleID As Integer = -1

        ''' <summary>
        ''' The Filter overloads copy articles through this constructor. Hidden is not a parameter,
        ''' so every copy starts visible unless the caller sets it afterwards.
        ''' </summary>
        Public Sub New(ByVal articleID As Integer, ByVal articleNo As String, ByVal articleName As String, ByVal brandID As Integer, ByVal brandName As String, ByVal searchNo As String, ByVal genericArticleID As Integer)
            _articleID = articleID
            _articleNo = articleNo
            _brandID = brandID
            _brandName = brandName
            _articleName = articleName
            _searchNo = searchNo
            _genericArticleID = genericArticleID
        End Sub

        ''' <summary>
        ''' Defaults to False, and in the code shown only the Filter overload that takes
        ''' hidden-brand IDs sets it to True.
        ''' </summary>
        Private _Hidden As Boolean = False
        Public Property Hidden As Boolean
            Get
                Return _Hidden
            End Get
            Set(ByVal value As Boolean)
                _Hidden = value
            End Set
        End Property

        Public ReadOnly Property ArticleID As Integer
            Get
                Return _articleID
            End Get
        End Property

        Public ReadOnly Property GenericArticleID As Integer
            Get
                Return _genericArticleID
            End Get
        End Property


        Public ReadOnly Property ArticleNo As String
            Get
                Return _articleNo
            End Get
        End Property

        Public ReadOnly Property BrandID As Integer
            Get
                Return _brandID
            End Get
        End Property

        Public ReadOnly Property ArticleName As String
            Get
                Return _articleName
            End Get
        End Property

        Public ReadOnly Property BrandName As String
            Get
                Return _brandName
            End Get
        End Property

        Public ReadOnly Property SearchNo As String
            Get
                Return _searchNo
            End Get
        End Property
    End Class

#End Region

    <Serializable()> _
    Public Class TecDocCriteriaByArticleList
        Inherits List(Of TecDocCriteriaByArticle)
    End Class

    <Serializable()> _
    Public Class TecDocCriteriaByArticle
        ''' <summary>
        ''' The nullable type lets an attribute value be stored without any criteria ID.
        ''' </summary>
        Private _criteriaID As Long?
        Private _attributeValue As String = String.Empty

        Public Sub New(ByVal criteriaID As Long?, ByVal attributeValue As String)
            _criteriaID = criteriaID
            _attributeValue = attributeValue
        End Sub

    End Class

    <Serializable()> _
    Public Class TecDocRequiredAttributesList
        Inherits List(Of TecDocRequiredAttributes)
    End Class

    ''' <summary>
    ''' Both values are nullable, so a missing criteria ID or duty flag is kept as Nothing instead
    ''' of being turned into 0 or False.
    ''' </summary>
    <Serializable()> _
    Public Class TecDocRequiredAttributes
        Private _criteriaID As Long?
        Private _dutyFlag As Boolean?

        Public Sub New(ByVal criteriaID As Long?, ByVal dutyFlag As Boolean?)
            _criteriaID = criteriaID
            _dutyFlag = dutyFlag
        End Sub

        Public ReadOnly Property CriteriaID As Long?
            Get
                Return _criteriaID
            End Get
        End Property

        ''' <summary>
        ''' Three states: True, False, or Nothing when no flag was supplied, so callers must handle
        ''' HasValue before reading Value.
        ''' </summary>
        Public ReadOnly Property DutyFlag As Boolean?
            Get
                Return _dutyFlag
            End Get
        End Property

    End Class


End Namespace
