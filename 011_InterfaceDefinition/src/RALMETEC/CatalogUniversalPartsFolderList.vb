' Describes folders of universal parts and the roots they are listed under.
' CatalogUniversalPartsFolder is filled through its constructor, and afterwards only Name can
' change; HasSubFolders is derived from the stored subfolder count.
' CatalogUniversalPartsFolderList keeps folders in a VB Collection keyed by folder ID and silently
' drops a folder whose ID is already present. UniversalRoot pairs an ID with a title, and
' UniversalRootList keeps such roots ordered by a string key.
Namespace RALMETEC
    <Serializable()> Public Class CatalogUniversalPartsFolder
        ''' <summary>
        ''' The only constructor assigns every field, so these defaults apply only before it runs.
        ''' </summary>
        Private iID As Integer = -1
        Private iName As String = ""
        Private iSubFoldersCount As Integer = 0
        Private iPartsCount As Integer = 0
        Private iDescription As String = ""
        Private iOnStockOnly As Boolean = False
        Public Sub New(ByVal ID As Integer _
                       , ByVal Name As String _
                       , ByVal PartsCount As Integer _
                       , ByVal SubfoldersCount As Integer _
                       , ByVal Description As String _
                       , ByVal onStockOnly As Boolean)
            iID = ID
            iName = Name
            iPartsCount = PartsCount
            iSubFoldersCount = SubfoldersCount
            iDescription = Description
            iOnStockOnly = onStockOnly
        End Sub

        Public ReadOnly Property ID() As Integer
            Get
                Return iID
            End Get
        End Property
        Public Property Name() As String
            Get
                Return iName
            End Get
            Set(ByVal value As String)
                iName = value
            End Set
        End Property
        Public ReadOnly Property PartsCount() As Integer
            Get
                Return iPartsCount
            End Get
        End Property
        Public ReadOnly Property SubfoldersCount() As Integer
            Get
                Return iSubFoldersCount
            End Get
        End Property
        Public ReadOnly Property Description() As String
            Get
                Return iDescription
            End Get
        End Property
        Public ReadOnly Property HasSubFolders() As Boolean
            Get
                ' Only a positive count gives True; zero or a negative count gives False.
                If iSubFoldersCount > 0 Then
                    Return True
                Else
                    Return False
                End If
            End Get
        End Property
        Public ReadOnly Property OnStockOnly() As Boolean
            Get
                Return iOnStockOnly
            End Get
        End Property

    End Class

    <Serializable()> Public Class UniversalRoot
        ''' <summary>
        ''' Both defaults are overwritten by the constructor, the only one the class has.
        ''' </summary>
        Property ID() As Integer = -1
        Property Title() As String = String.Empty
        Sub New(ByVal id As Integer, ByVal title As String)
            Me.ID = id
            Me.Title = title
        End Sub
    End Class

    ''' <summary>
    ''' Entries stay ordered by key. Adding a key that is already present throws, unlike the silent
    ''' skip in CatalogUniversalPartsFolderList.
    ''' </summary>
    <Serializable()> Public Class UniversalRootList : Inherits Generic.SortedList(Of String, UniversalRoot)

    End Class

    <Serializable()> Public Class CatalogUniversalPartsFolderList

        Private iList As Collection

        Public Sub New()
            iList = New Collection
        End Sub
        Public Sub Add(ByVal Item As CatalogUniversalPartsFolder)
            ' The key is the folder ID plus "_KEY", so ID 7 gives "7_KEY". A repeated ID keeps the
            ' first folder and raises no error.
            If iList.Contains(Item.ID & "_KEY") Then
            Else
                iList.Add(Item, Item.ID & "_KEY")
            End If
        End Sub
        Default Public ReadOnly Property Item(ByVal index As Integer) As CatalogUniversalPartsFolder
            Get
                ' Positions are 1-based and follow the order in which Add accepted the folders.
                Return CType(iList.Item(index), CatalogUniversalPartsFolder)
            End Get
        End Property
        Public ReadOnly Property Count()
            Get
                Return iList.Count
            End Get
        End Property

    End Class
End Namespace
