' Collects customer search results as read-only CustomerListItem records inside a CustomerList
' that ignores repeated IDs. Callers build each item through its constructor, since no property
' can be set afterwards, and then pass it to Add. Count and the default Item property read entries
' back in the order they were added.
Namespace RALMETECAdministrator

    <Serializable()> _
    Public Class CustomerList
        ''' <summary>
        ''' A Microsoft.VisualBasic.Collection keyed by the customer ID as text, which gives both
        ''' key lookup for spotting duplicates and access by position. Positions start at 1.
        ''' </summary>
        Private iList As New Collection

        Public ReadOnly Property Count() As Integer
            Get
                Return iList.Count
            End Get
        End Property

        ''' <summary>
        ''' The key is the ID converted to a string, so ID 42 gives the key "42". Adding a second
        ''' item with ID 42 is silently skipped, so the first one added wins.
        ''' </summary>
        Public Sub Add(ByVal Item As CustomerListItem)
            If iList.Contains(CType(Item.ID, String)) = False Then
                iList.Add(Item, CType(Item.ID, String), Nothing, Nothing)
            End If
        End Sub

        ''' <summary>
        ''' The index is 1-based like the underlying Collection. Item(1) returns the first customer
        ''' added, and 0 or any value above Count throws.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal Index As Integer) As CustomerListItem
            Get
                Return CType(iList.Item(Index), CustomerListItem)
            End Get
        End Property
    End Class

  <Serializable()> _
    Public Class CustomerListItem
        Public ReadOnly Property ID() As Integer
            Get
                Return iID
            End Get
        End Property

        Public ReadOnly Property IDParent() As Integer
            Get
                Return _idParent
            End Get
        End Property

        Public ReadOnly Property Name() As String
            Get
                Return iName
            End Get
        End Property

        Public ReadOnly Property Addr1() As String
            Get
                Return iAddr1
            End Get
        End Property

        Public ReadOnly Property Addr2() As String
            Get
                Return iAddr2
            End Get
        End Property

        Public ReadOnly Property Addr3() As String
            Get
                Return iAddr3
            End Get
        End Property
        Public ReadOnly Property Addr4() As String
            Get
                Return iAddr4
            End Get
        End Property

        Public ReadOnly Property Country() As String
            Get
                Return iCountry
            End Get
        End Property

        Public ReadOnly Property RegNum() As String
            Get
                Return iRegNum
            End Get
        End Property

        Public ReadOnly Property Blocked() As Boolean
            Get
                Return iBlocked
            End Get
        End Property


        ''' <summary>
        ''' This is the only place values are set, so an item never changes after creation. Strings
        ''' are stored as passed, so Nothing can replace the empty-string defaults.
        ''' </summary>
        Sub New(ByVal ID As Integer, ByVal idParent As Integer, ByVal name As String, ByVal addr1 As String, ByVal addr2 As String, ByVal addr3 As String, ByVal addr4 As String, ByVal country As String, ByVal regNum As String, ByVal blocked As Boolean)
            iID = ID
            _idParent = idParent
            iName = name
            iAddr1 = addr1
            iAddr2 = addr2
            iAddr3 = addr3
            iAddr4 = addr4
            iCountry = country
            iRegNum = regNum
            iBlocked = blocked
        End Sub

        Private iID As Integer = -1
        Private _idParent As Integer = -1
        Private iName As String = ""
        Private iAddr1 As String = ""
        Private iAddr2 As String = ""
        Private iAddr3 As String = ""
        Private iAddr4 As String = ""
        Private iCountry As String = ""
        Private iRegNum As String = ""
        Private iBlocked As Boolean = False
    End Class

End Namespace
