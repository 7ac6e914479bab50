' Keeps the manufacturers offered for one car type, each built as an item stamped with the list's
' CarTypeID and stored in a VB Collection under "KEY_" plus ManuID. The two Add overloads treat a
' repeated ManuID differently: the short one keeps the first item, while the one with image links
' replaces the stored item and may merge both names into it. Lookups go by 1-based position or by
' a scan for a ManuID. The List property exposes the Collection itself, so changes made through it
' show up in this list.
Namespace RALMETEC

<Serializable()> _
Public Class TecDocManufactSelectorList
    Private iList As New Collection
    ''' <summary>
    ''' Car type shared by every item this list creates; the constructor always sets it.
    ''' </summary>
    Private iCarTypeID As Integer = 1
    Sub New(ByVal CarTypeID As Integer)
        iCarTypeID = CarTypeID

    End Sub
    '' ---------------------------------------------------------------
    Public Sub Add(ByVal ManuID As Integer, ByVal ManuName As String, ByVal Favored As Boolean)
        Dim Item As New TecDocManufactSelectorListItem(ManuID, ManuName, Favored, iCarTypeID)
        ' A repeated ManuID is ignored here, so the first name and Favored flag stay.
        If Not (iList.Contains(Item.ID)) Then
            iList.Add(Item, Item.ID)
        End If

    End Sub
    '' ---------------------------------------------------------------
    Public Sub Add(ByVal ManuID As Integer, ByVal ManuName As String, ByVal Favored As Boolean, ByVal ImageUrl As String, ByVal ThumbnailUrl As String)
        Dim Item As New TecDocManufactSelectorListItem(ManuID, ManuName, Favored, CarTypeID, ImageUrl, ThumbnailUrl)
        If Not (iList.Contains(Item.ID)) Then
            iList.Add(Item, Item.ID)
        Else
            'Update Why has set of Vehicles got the same ManuID?????
            Dim OldItem As TecDocManufactSelectorListItem = iList.Item(Item.ID)
            ' Names are compared after trimming with a case-sensitive Contains. If neither name
            ' holds the other, the new one is prefixed: stored "VW" and new "VOLKSWAGEN" give
            ' "VOLKSWAGEN - VW", while new "VW VANS" against stored "VW" keeps "VW VANS".
            If Not (Item.ManuName.Contains(OldItem.ManuName) Or OldItem.ManuName.Contains(Item.ManuName)) Then
                Item.ManuName = Item.ManuName & " - " & OldItem.ManuName

            End If
            ' Collection items cannot be replaced in place, so the old entry is removed and the
            ' new one appended; this moves the manufacturer to the end, changes its 1-based
            ' position, and drops the old Favored flag and image links.
            iList.Remove(Item.ID)
            iList.Add(Item, Item.ID)
        End If

    End Sub

    '' ---------------------------------------------------------------
    Public ReadOnly Property Count() As Integer
        Get
            Return iList.Count
        End Get

    End Property
    '' ---------------------------------------------------------------
    Default Public ReadOnly Property Item(ByVal Index As Integer) As TecDocManufactSelectorListItem
        Get
            ' 1-based position, from 1 to Count; other values throw.
            Return CType(iList.Item(Index), TecDocManufactSelectorListItem)
        End Get

    End Property
    '' ---------------------------------------------------------------
    Public ReadOnly Property ItemByID(ByVal ID As Integer) As TecDocManufactSelectorListItem
        Get

            For Each Item As TecDocManufactSelectorListItem In iList
                If Item.ManuID = ID Then
                    Return Item
                End If
            Next
            ' A miss returns a placeholder with ManuID -1 and CarTypeID 1, not this list's car
            ' type, so callers test ManuID.
            Return New TecDocManufactSelectorListItem(-1, "", False, 1)
        End Get

    End Property
    '' ---------------------------------------------------------------
    Public ReadOnly Property ManuExists(ByVal ManuID As Integer) As Boolean
        Get

            ' Same linear scan as ItemByID, but reports only whether a match exists.
            For Each Item As TecDocManufactSelectorListItem In iList
                If Item.ManuID = ManuID Then
                    Return True
                End If
            Next
            Return False
        End Get

    End Property
    '' ---------------------------------------------------------------
    Public ReadOnly Property CarTypeID() As Integer
        Get
            Return iCarTypeID
        End Get

    End Property

    '' ---------------------------------------------------------------
    Public ReadOnly Property List() As Collection
        Get
            ' Returns the internal Collection object, so Add, Remove or Clear through it alter
            ' this list directly.
            Return iList
        End Get

    End Property

    '' ---------------------------------------------------------------
    Public Sub Clear()
        iList.Clear()
    End Sub
End Class

<Serializable()> _
Public Class TecDocManufactSelectorListItem
    Private iManuID As Integer = -1
    Private iManuName As String = ""
    Private iFavored As Boolean = False
    Private iCarTypeID As Integer = 1
    Private iImageUrl As String = ""
    Private iThumbnailUrl As String = ""
    '' ---------------------------------------------------------------
    Sub New(ByVal ManuID As Integer, ByVal ManuName As String, ByVal Favored As Boolean, ByVal CarTypeID As Integer)
        iManuID = ManuID
        iManuName = ManuName
        iFavored = Favored
        iCarTypeID = CarTypeID
        iImageUrl = ""
        iThumbnailUrl = ""
        
    End Sub
    '' ---------------------------------------------------------------
    Sub New(ByVal ManuID As Integer, ByVal ManuName As String, ByVal Favored As Boolean, ByVal CarTypeID As Integer, ByVal ImageUrl As String, ByVal ThumbnailUrl As String)
        iManuID = ManuID
        iManuName = ManuName
        iFavored = Favored
        iCarTypeID = CarTypeID
        iImageUrl = ImageUrl
        iThumbnailUrl = ThumbnailUrl
    End Sub
    '' ---------------------------------------------------------------
    Public ReadOnly Property ManuID() As Integer
        Get
            Return iManuID
        End Get
    End Property
    ''' <summary>
    ''' The getter trims while the setter stores the value as given, so a padded name reads back
    ''' without padding.
    ''' </summary>
    Public Property ManuName() As String
        Get
            Return iManuName.Trim()
        End Get
        Set(ByVal Value As String)
            iManuName = Value
        End Set
    End Property

    Public ReadOnly Property ID() As String
        Get
            Return "KEY_" & iManuID
        End Get
    End Property

    Public Property Favored() As Boolean
        Set(ByVal Value As Boolean)
            iFavored = Value
        End Set
        Get
            Return iFavored
        End Get
    End Property

    Public ReadOnly Property CarTypeID() As Integer
        Get
            Return iCarTypeID
        End Get
    End Property

    Public ReadOnly Property ImageUrl() As String
        Get
            Return iImageUrl
        End Get

    End Property

    Public ReadOnly Property ThumbnailUrl() As String
        Get
            Return iThumbnailUrl
        End Get

    End Property
End Class
End Namespace
