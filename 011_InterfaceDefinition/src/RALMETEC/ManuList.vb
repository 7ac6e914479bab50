' Serializable manufacturer records and keyed collections of them, in two variants: one with an
' integer ID, and one with a string ID plus a Sort text. Each collection is a SortedList keyed by
' a string the caller chooses. Its SortBy methods build a new list keyed by one field of each
' item, so iterating the result follows that field's string order. The Result classes wrap a list
' together with a status and an exception text, and by default hold OK, no message and an empty
' list.
Namespace RALMETEC
<Serializable()> _
Public Class ManufacturerItem
    '-----------------------------------------------------------------------------
    Private _ManuID As Int32
    Private _ManuName As String
    Private _Favored As Boolean
    Private _ImageUrl As String
    Private _ThumbnailUrl As String
    '-----------------------------------------------------------------------------
    Public Property ManuID() As Int32
        Get
            Return _ManuID
        End Get
        Set(ByVal value As Int32)
            _ManuID = value
        End Set
    End Property
    '-----------------------------------------------------------------------------
    Public Property ManuName() As String
        Get
            Return _ManuName
        End Get
        Set(ByVal value As String)
            _ManuName = value
        End Set
    End Property
    '-----------------------------------------------------------------------------
    Public Property Favored() As Boolean
        Get
            Return _Favored
        End Get
        Set(ByVal value As Boolean)
            _Favored = value
        End Set
    End Property
    '-----------------------------------------------------------------------------
    Public Property ImageUrl() As String
        Get
            Return _ImageUrl
        End Get
        Set(ByVal value As String)
            _ImageUrl = value
        End Set
    End Property
    '-----------------------------------------------------------------------------
    Public Property ThumbnailUrl() As String
        Get
            Return _ThumbnailUrl
        End Get
        Set(ByVal value As String)
            _ThumbnailUrl = value
        End Set
    End Property
    '-----------------------------------------------------------------------------
    Public Sub New()
        ManuID = -1
        ManuName = String.Empty
        Favored = False
        ImageUrl = String.Empty
        ThumbnailUrl = String.Empty
    End Sub
    '-----------------------------------------------------------------------------
    Public Sub New(ByVal id As Int32, ByVal manuName As String, ByVal favored As Boolean)
        Me.New(id, manuName, favored, String.Empty, String.Empty)
    End Sub
    '-----------------------------------------------------------------------------
    Public Sub New(ByVal id As Int32, ByVal manuName As String, ByVal favored As Boolean, ByVal imageUrl As String, ByVal thumbnailUrl As String)
        ' The defaults are first set through the properties and then overwritten through the
        ' fields with the arguments, so the final state equals the arguments passed.
        Me.ManuID = -1
        Me.ManuName = String.Empty
        Me.Favored = False
        Me.ImageUrl = String.Empty
        Me.ThumbnailUrl = String.Empty
        _ManuID = id
        _ManuName = manuName
        _Favored = favored
        _ImageUrl = imageUrl
        _ThumbnailUrl = thumbnailUrl
    End Sub
    '-----------------------------------------------------------------------------
End Class
<Serializable()> _
Public Class ManufacturersList
    Inherits SortedList(Of String, ManufacturerItem)

    ''' <summary>
    ''' Returns a new list keyed by ManuName instead of the current keys; both lists share the same
    ''' item objects. SortedList.Add throws ArgumentException when two manufacturers share a name
    ''' and ArgumentNullException when a name is Nothing, so names must be set and unique.
    ''' </summary>
    Public Function SortByName() As ManufacturersList
        Dim tmpManuList As New ManufacturersList
        For Each item As ManufacturerItem In Me.Values
            tmpManuList.Add(item.ManuName, item)
        Next
        Return tmpManuList
    End Function

End Class
<Serializable()> _
Public Class ManufacturersListResult
    ''' <summary>
    ''' The defaults describe a successful call with no items; callers overwrite Status and Exc when
    ''' the call fails.
    ''' </summary>
    Public Status As ResultStatus = ResultStatus.OK
    Public Exc As String = String.Empty
    Public ManuList As New ManufacturersList
End Class
'-------------------------Výrobci pro ACI--------------------------------
<Serializable()> _
Public Class ManufacturerItemAci
    '-----------------------------------------------------------------------------
    Private _ManuID As String
    Private _ManuName As String
    Private _Favorite As Boolean
    Private _ImageUrl As String
    Private _ThumbnailUrl As String
    Private _Sort As String
    '-----------------------------------------------------------------------------
    Public Property ManuID() As String
        Get
            Return _ManuID
        End Get
        Set(ByVal value As String)
            _ManuID = value
        End Set
    End Property
    '-----------------------------------------------------------------------------
    Public Property ManuName() As String
        Get
            Return _ManuName
        End Get
        Set(ByVal value As String)
            _ManuName = value
        End Set
    End Property
    '-----------------------------------------------------------------------------
    Public Property Favorite() As Boolean
        Get
            Return _Favorite
        End Get
        Set(ByVal value As Boolean)
            _Favorite = value
        End Set
    End Property
    '-----------------------------------------------------------------------------
    Public Property ImageUrl() As String
        Get
            Return _ImageUrl
        End Get
        Set(ByVal value As String)
            _ImageUrl = value
        End Set
    End Property
    '-----------------------------------------------------------------------------
    Public Property ThumbnailUrl() As String
        Get
            Return _ThumbnailUrl
        End Get
        Set(ByVal value As String)
            _ThumbnailUrl = value
        End Set
    End Property
    '-----------------------------------------------------------------------------
    Public Property Sort() As String
        Get
            Return _Sort
        End Get
        Set(ByVal value As String)
            _Sort = value
        End Set
    End Property
    '-----------------------------------------------------------------------------
    Public Sub New()
        ' The ID is the text "-1", matching the -1 default of the integer variant.
        ManuID = "-1"
        ManuName = String.Empty
        Favorite = False
        ImageUrl = String.Empty
        ThumbnailUrl = String.Empty
        Sort = String.Empty
    End Sub
    '-----------------------------------------------------------------------------
    Public Sub New(ByVal id As String, ByVal manuName As String, ByVal favorite As Boolean)
        Me.New(id, manuName, favorite, String.Empty, String.Empty, String.Empty)
    End Sub
    '-----------------------------------------------------------------------------
    Public Sub New(ByVal id As String, ByVal manuName As String, ByVal favorite As Boolean, ByVal imageUrl As String, ByVal thumbnailUrl As String, ByVal sort As String)
        ' Same order as the integer variant: the defaults are set first, then every field is
        ' overwritten with the arguments.
        Me.ManuID = "-1"
        Me.ManuName = String.Empty
        Me.Favorite = False
        Me.ImageUrl = String.Empty
        Me.ThumbnailUrl = String.Empty
        Me.Sort = String.Empty
        _ManuID = id
        _ManuName = manuName
        _Favorite = favorite
        _ImageUrl = imageUrl
        _ThumbnailUrl = thumbnailUrl
        _Sort = sort
    End Sub
    '-----------------------------------------------------------------------------
End Class
<Serializable()> _
Public Class ManufacturersListAci
    Inherits SortedList(Of String, ManufacturerItemAci)
    '-----------------------------------------------------------------------------
    Public Function SortByName() As ManufacturersListAci
        ' Re-keys the items by ManuName into a new list; duplicate or Nothing names make Add
        ' throw, as in ManufacturersList.SortByName.
        Dim tmpManuList As New ManufacturersListAci
        For Each item As ManufacturerItemAci In Me.Values
            tmpManuList.Add(item.ManuName, item)
        Next
        Return tmpManuList
    End Function
    '-----------------------------------------------------------------------------
    Public Function SortBySort() As ManufacturersListAci
        ' Re-keys the items by their Sort text, so the order follows string comparison rather than
        ' numeric value: "10" comes before "9". Items with equal Sort values make Add throw
        ' ArgumentException. Items built with the three-argument constructor all get the same
        ' Sort, so no two of them can be re-keyed together here.
        Dim tmpManuList As New ManufacturersListAci
        For Each item As ManufacturerItemAci In Me.Values
            tmpManuList.Add(item.Sort, item)
        Next
        Return tmpManuList
    End Function
    '-----------------------------------------------------------------------------
End Class
<Serializable()> _
Public Class ManufacturersListAciResult
    ''' <summary>
    ''' The defaults describe a successful call with an empty list.
    ''' </summary>
    Public Status As ResultStatus = ResultStatus.OK
    Public Exc As String = String.Empty
    Public ManuList As New ManufacturersListAci
End Class
End Namespace
