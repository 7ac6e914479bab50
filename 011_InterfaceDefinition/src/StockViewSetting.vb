''' <summary>
''' Shows stock view setting
''' </summary>
<Serializable()> _
Public Class StockViewSetting

    ''' <summary>
    ''' List of stocks
    ''' </summary>
    Public Property Items As New List(Of StockItem)

    ''' <summary>
    ''' Returns stock item based on ID
    ''' </summary>
    Default Public ReadOnly Property ItemByID(ByVal id As Integer) As StockItem
        Get
            ' Linear scan over Items in list order; the first item whose ID equals id wins, so
            ' with duplicate IDs the later ones cannot be reached through this indexer. Because
            ' the property is Default, callers can write setting(id).
            Try
                For Each item In Me.Items
                    If item.ID = id Then Return item
                Next
                ' When no item matches, a new default StockItem is returned instead of Nothing,
                ' with ID -1, empty Name and all flags False, so callers can read its members
                ' without a null check. It is not added to Items, so changes made to it are not
                ' kept.
                Return New StockItem
            Catch ex As Exception
                ' An exception raised during enumeration, for example when Items is changed while
                ' the loop runs, yields the same kind of detached default item.
                Return New StockItem
            End Try
        End Get
    End Property

    ''' <summary>
    ''' Stores value on every item whose ID matches, not just the first as the indexer does; an id
    ''' that no item has changes nothing.
    ''' </summary>
    Public Sub SetShortcut(ByVal id As Integer, ByVal value As String)
        ' Exceptions are caught and ignored, so items visited before the failure keep the new
        ' shortcut and the rest keep their old one.
        Try
            For Each item In Me.Items
                If item.ID = id Then
                    item.SetShortcut(value)
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns the shortcut of the first matching item, the same lookup order as the indexer. The
    ''' shortcut lives in a private field of StockItem, so it changes only through SetShortcut here
    ''' or on the item itself.
    ''' </summary>
    Public Function GetShortcut(ByVal id As Integer) As String
        Try
            For Each item In Me.Items
                If item.ID = id Then
                    Return item.GetShortcut()
                End If
            Next
        Catch ex As Exception
            ' An exception during the scan gives String.Empty.
            Return String.Empty
        End Try
    End Function
    ''' <summary>
    ''' Builds a new list on every read, keeping Items order and dropping distributive stocks.
    ''' Adding to or removing from the result does not change Items, though the StockItem objects
    ''' inside are the same ones.
    ''' </summary>
    Public ReadOnly Property ItemsNormal() As List(Of StockItem)
        Get
            Dim list As New List(Of StockItem)
            For Each item In Me.Items
                If Not item.Distributive Then list.Add(item)
            Next
            Return list
        End Get
    End Property

    ''' <summary>
    ''' Like ItemsNormal but also drops items with IsSeparated set. Example: items A (plain), B
    ''' (separated) and C (distributive) give a list holding only A.
    ''' </summary>
    Public ReadOnly Property ItemsOtherNotSeparated() As List(Of StockItem)
        Get
            Dim list As New List(Of StockItem)
            For Each item In Me.Items
                If item.Distributive = False And item.IsSeparated = False Then list.Add(item)
            Next
            Return list
        End Get
    End Property

    ''' <summary>
    ''' True as soon as any item has IsSeparated; an empty Items list gives False. The loop does not
    ''' stop at the first hit, so every item is visited.
    ''' </summary>
    Public ReadOnly Property HasSeparatedStock() As Boolean
        Get
            Dim hide As Boolean = False
            Dim stockItems As New List(Of StockItem)
            For Each item In Me.Items
                If item.IsSeparated Then hide = True
            Next
            Return hide
        End Get
    End Property


    ''' <summary>
    ''' Returns every item whose ID differs from both id1 and id2, in Items order; distributive
    ''' items are not filtered out. Example: IDs 1, 2, 3 with id1 = 1 and id2 = 3 give only the item
    ''' with ID 2; passing the same value twice excludes just that one ID.
    ''' </summary>
    Public ReadOnly Property ItemsOtherAts(ByVal id1 As Integer, ByVal id2 As Integer) As List(Of StockItem)
        Get
            Dim list As New List(Of StockItem)
            For Each item In Me.Items
                If Not item.ID = id1 And Not item.ID = id2 Then list.Add(item)
            Next
            Return list
        End Get
    End Property

    ''' <summary>
    ''' Complement of ItemsNormal: the two lists together split Items by the Distributive flag. The
    ''' result is a new list built on each read, so items added to it do not reach Items.
    ''' </summary>
    Public ReadOnly Property ItemsDistributive() As List(Of StockItem)
        Get
            Dim list As New List(Of StockItem)
            For Each item In Me.Items
                If item.Distributive Then list.Add(item)
            Next
            Return list
        End Get
    End Property
    ''' <summary>
    ''' Dictionary for distributive stock ID -> real stock ID
    ''' </summary>
    Public Property Distributor2Stock As New SortedList(Of Integer, Integer)
    ''' <summary>
    ''' Dictionary for distributive stock ID -> real stock ID
    ''' </summary>
    Public Property DistributorBranch2Stock As New SortedList(Of String, Integer)
    ''' <summary>
    ''' Dictionary for distributive stock ID -> prior order lists
    ''' </summary>
    Public Property Distributor2PriorStocks As New SortedList(Of Integer, List(Of Integer))

    ''' <summary>
    ''' Main stock ID and name; -1 and an empty string mean none is set.
    ''' </summary>
    Private iHlavniSkladID As Integer = -1
    Private iHlavniSkladNazev As String = ""

    ''' <summary>
    ''' Eight fixed slots for other stocks, each spread over parallel fields sharing the same digit:
    ''' a visibility flag here, then an ID, a name, a distributive flag and an icon flag below.
    ''' Every slot starts hidden, with ID -1 and an empty name.
    ''' </summary>
    Private iViewOtherStock1 As Boolean = False
    Private iViewOtherStock2 As Boolean = False
    Private iViewOtherStock3 As Boolean = False
    Private iViewOtherStock4 As Boolean = False
    Private iViewOtherStock5 As Boolean = False
    Private iViewOtherStock6 As Boolean = False
    Private iViewOtherStock7 As Boolean = False
    Private iViewOtherStock8 As Boolean = False

    ''' <summary>
    ''' A slot ID of -1 means the slot names no stock; nothing in this class checks that a slot ID
    ''' exists in Items.
    ''' </summary>
    Private iViewOtherStock1ID As Integer = -1
    Private iViewOtherStock2ID As Integer = -1
    Private iViewOtherStock3ID As Integer = -1
    Private iViewOtherStock4ID As Integer = -1
    Private iViewOtherStock5ID As Integer = -1
    Private iViewOtherStock6ID As Integer = -1
    Private iViewOtherStock7ID As Integer = -1
    Private iViewOtherStock8ID As Integer = -1

    Private iViewOtherStock1Name As String = ""
    Private iViewOtherStock2Name As String = ""
    Private iViewOtherStock3Name As String = ""
    Private iViewOtherStock4Name As String = ""
    Private iViewOtherStock5Name As String = ""
    Private iViewOtherStock6Name As String = ""
    Private iViewOtherStock7Name As String = ""
    Private iViewOtherStock8Name As String = ""

    Private iViewOtherStock1Distributive As Boolean = False
    Private iViewOtherStock2Distributive As Boolean = False
    Private iViewOtherStock3Distributive As Boolean = False
    Private iViewOtherStock4Distributive As Boolean = False
    Private iViewOtherStock5Distributive As Boolean = False
    Private iViewOtherStock6Distributive As Boolean = False
    Private iViewOtherStock7Distributive As Boolean = False
    Private iViewOtherStock8Distributive As Boolean = False

    Private iViewOtherStock1IconOnly As Boolean = False
    Private iViewOtherStock2IconOnly As Boolean = False
    Private iViewOtherStock3IconOnly As Boolean = False
    Private iViewOtherStock4IconOnly As Boolean = False
    Private iViewOtherStock5IconOnly As Boolean = False
    Private iViewOtherStock6IconOnly As Boolean = False
    Private iViewOtherStock7IconOnly As Boolean = False
    Private iViewOtherStock8IconOnly As Boolean = False

    ''' <summary>
    ''' Unlike the slot flags, showing distribution stock starts as True.
    ''' </summary>
    Private iViewDistributionStock As Boolean = True

    ''' <summary>
    ''' Set only by the constructor and exposed read-only, so validity cannot change after
    ''' construction.
    ''' </summary>
    Private iValid As Boolean = False
    ''' <summary>
    ''' The only constructor takes the validity flag, so every instance is created with an explicit
    ''' Valid value; StockViewSettingUser.ToStockViewSetting passes True.
    ''' </summary>
    Public Sub New(ByVal Valid As Boolean)
        iValid = Valid
    End Sub

    Public ReadOnly Property Valid() As Boolean
        Get
            Return iValid
        End Get
    End Property

    ''' <summary>
    ''' Plain stored value with no check against Items, so the ID may name a stock that is not in
    ''' the list.
    ''' </summary>
    Public Property HlavniSkladID() As Integer
        Get
            Return iHlavniSkladID
        End Get
        Set(ByVal value As Integer)
            iHlavniSkladID = value
        End Set
    End Property

    ''' <summary>
    ''' Stored apart from HlavniSkladID; setting one does not update the other.
    ''' </summary>
    Public Property HlavniSkladNazev() As String
        Get
            Return iHlavniSkladNazev
        End Get
        Set(ByVal value As String)
            iHlavniSkladNazev = value
        End Set
    End Property

    ''' <summary>
    ''' Slot 1 visibility. Slots 1 to 8 each follow the same pattern of four properties (flag, ID,
    ''' Name, Distributive), each a plain get and set over its own field.
    ''' </summary>
    Public Property ViewOtherStock1() As Boolean
        Get
            Return iViewOtherStock1
        End Get
        Set(ByVal value As Boolean)
            iViewOtherStock1 = value
        End Set
    End Property

    ''' <summary>
    ''' Setting a slot ID does not update that slot's name or distributive flag; each must be set
    ''' separately to keep the slot consistent.
    ''' </summary>
    Public Property ViewOtherStock1ID() As Integer
        Get
            Return iViewOtherStock1ID
        End Get
        Set(ByVal value As Integer)
            iViewOtherStock1ID = value
        End Set
    End Property

    Public Property ViewOtherStock1Name() As String
        Get
            Return iViewOtherStock1Name
        End Get
        Set(ByVal value As String)
            iViewOtherStock1Name = value
        End Set
    End Property

    ''' <summary>
    ''' Kept apart from the Distributive flag of the StockItem with the same ID, so the two values
    ''' can differ.
    ''' </summary>
    Public Property ViewOtherStock1Distributive() As Boolean
        Get
            Return iViewOtherStock1Distributive
        End Get
        Set(ByVal value As Boolean)
            iViewOtherStock1Distributive = value
        End Set
    End Property

    Public Property ViewOtherStock2() As Boolean
        Get
            Return iViewOtherStock2
        End Get
        Set(ByVal value As Boolean)
            iViewOtherStock2 = value
        End Set
    End Property

    Public Property ViewOtherStock2ID() As Integer
        Get
            Return iViewOtherStock2ID
        End Get
        Set(ByVal value As Integer)
            iViewOtherStock2ID = value
        End Set
    End Property

    Public Property ViewOtherStock2Name() As String
        Get
            Return iViewOtherStock2Name
        End Get
        Set(ByVal value As String)
            iViewOtherStock2Name = value
        End Set
    End Property

    Public Property ViewOtherStock2Distributive() As Boolean
        Get
            Return iViewOtherStock2Distributive
        End Get
        Set(ByVal value As Boolean)
            iViewOtherStock2Distributive = value
        End Set
    End Property

    ''' <summary>
    ''' Slot 3, same four-property pattern as slot 1.
    ''' </summary>
    Public Property ViewOtherStock3() As Boolean
        Get
            Return iViewOtherStock3
        End Get
        Set(ByVal value As Boolean)
            iViewOtherStock3 = value
        End Set
    End Property

    Public Property ViewOtherStock3ID() As Integer
        Get
            Return iViewOtherStock3ID
        End Get
        Set(ByVal value As Integer)
            iViewOtherStock3ID = value
        End Set
    End Property

    Public Property ViewOtherStock3Name() As String
        Get
            Return iViewOtherStock3Name
        End Get
        Set(ByVal value As String)
            iViewOtherStock3Name = value
        End Set
    End Property

    Public Property ViewOtherStock3Distributive() As Boolean
        Get
            Return iViewOtherStock3Distributive
        End Get
        Set(ByVal value As Boolean)
            iViewOtherStock3Distributive = value
        End Set
    End Property

    Public Property ViewOtherStock4() As Boolean
        Get
            Return iViewOtherStock4
        End Get
        Set(ByVal value As Boolean)
            iViewOtherStock4 = value
        End Set
    End Property

    Public Property ViewOtherStock4ID() As Integer
        Get
            Return iViewOtherStock4ID
        End Get
        Set(ByVal value As Integer)
            iViewOtherStock4ID = value
        End Set
    End Property

    Public Property ViewOtherStock4Name() As String
        Get
            Return iViewOtherStock4Name
        End Get
        Set(ByVal value As String)
            iViewOtherStock4Name = value
        End Set
    End Property

    Public Property ViewOtherStock4Distributive() As Boolean
        Get
            Return iViewOtherStock4Distributive
        End Get
        Set(ByVal value As Boolean)
            iViewOtherStock4Distributive = value
        End Set
    End Property

    ''' <summary>
    ''' Slot 5, same pattern; its ID likewise defaults to -1 and its name to an empty string.
    ''' </summary>
    Public Property ViewOtherStock5() As Boolean
        Get
            Return iViewOtherStock5
        End Get
        Set(ByVal value As Boolean)
            iViewOtherStock5 = value
        End Set
    End Property

    Public Property ViewOtherStock5ID() As Integer
        Get
            Return iViewOtherStock5ID
        End Get
        Set(ByVal value As Integer)
            iViewOtherStock5ID = value
        End Set
    End Property

    Public Property ViewOtherStock5Name() As String
        Get
            Return iViewOtherStock5Name
        End Get
        Set(ByVal value As String)
            iViewOtherStock5Name = value
        End Set
    End Property

    Public Property ViewOtherStock5Distributive() As Boolean
        Get
            Return iViewOtherStock5Distributive
        End Get
        Set(ByVal value As Boolean)
            iViewOtherStock5Distributive = value
        End Set
    End Property

    Public Property ViewOtherStock6() As Boolean
        Get
            Return iViewOtherStock6
        End Get
        Set(ByVal value As Boolean)
            iViewOtherStock6 = value
        End Set
    End Property

    Public Property ViewOtherStock6ID() As Integer
        Get
            Return iViewOtherStock6ID
        End Get
        Set(ByVal value As Integer)
            iViewOtherStock6ID = value
        End Set
    End Property

    Public Property ViewOtherStock6Name() As String
        Get
            Return iViewOtherStock6Name
        End Get
        Set(ByVal value As String)
            iViewOtherStock6Name = value
        End Set
    End Property

    Public Property ViewOtherStock6Distributive() As Boolean
        Get
            Return iViewOtherStock6Distributive
        End Get
        Set(ByVal value As Boolean)
            iViewOtherStock6Distributive = value
        End Set
    End Property

    Public Property ViewOtherStock7() As Boolean
        Get
            Return iViewOtherStock7
        End Get
        Set(ByVal value As Boolean)
            iViewOtherStock7 = value
        End Set
    End Property

    Public Property ViewOtherStock7ID() As Integer
        Get
            Return iViewOtherStock7ID
        End Get
        Set(ByVal value As Integer)
            iViewOtherStock7ID = value
        End Set
    End Property

    Public Property ViewOtherStock7Name() As String
        Get
            Return iViewOtherStock7Name
        End Get
        Set(ByVal value As String)
            iViewOtherStock7Name = value
        End Set
    End Property

    Public Property ViewOtherStock7Distributive() As Boolean
        Get
            Return iViewOtherStock7Distributive
        End Get
        Set(ByVal value As Boolean)
            iViewOtherStock7Distributive = value
        End Set
    End Property


    ''' <summary>
    ''' Slot 8 is the last one. The slots have no indexed access, so code that goes through all of
    ''' them must name each property.
    ''' </summary>
    Public Property ViewOtherStock8() As Boolean
        Get
            Return iViewOtherStock8
        End Get
        Set(ByVal value As Boolean)
            iViewOtherStock8 = value
        End Set
    End Property

    Public Property ViewOtherStock8ID() As Integer
        Get
            Return iViewOtherStock8ID
        End Get
        Set(ByVal value As Integer)
            iViewOtherStock8ID = value
        End Set
    End Property

    Public Property ViewOtherStock8Name() As String
        Get
            Return iViewOtherStock8Name
        End Get
        Set(ByVal value As String)
            iViewOtherStock8Name = value
        End Set
    End Property

    Public Property ViewOtherStock8Distributive() As Boolean
        Get
            Return iViewOtherStock8Distributive
        End Get
        Set(ByVal value As Boolean)
            iViewOtherStock8Distributive = value
        End Set
    End Property

    ''' <summary>
    ''' Starts True through its field; StockViewSettingUser.ToStockViewSetting copies its own flag
    ''' into this property.
    ''' </summary>
    Public Property ViewDistributionStock() As Boolean
        Get
            Return iViewDistributionStock
        End Get
        Set(ByVal value As Boolean)
            iViewDistributionStock = value
        End Set
    End Property

End Class
