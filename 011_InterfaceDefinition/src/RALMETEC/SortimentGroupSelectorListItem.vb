' Immutable entry for a sortiment group selector. The constructor stores the id, name, image and
' thumbnail URLs and the child and item counts, and the properties expose them with the strings
' trimmed. Two derived properties build CSS hooks: a KEY_ id and the first word of the name.
Namespace RALMETEC
''' <summary>
''' Etalonaz rozhrani
''' </summary>
''' <remarks>
''' serializovatelne
''' </remarks>
<Serializable()> Public Class SortimentGroupSelectorListItem
    Private iSortimentGroupID As Integer = -1
    Private sSortimentGroupName As String = ""
    Private sImageUrl As String = ""
    Private sThumbnailUrl As String = ""
    Private iChildrenCount As Integer = 0
    Private iItemsCount As Integer = 0

  Public Sub New(SortimentGroupID As Integer, _
                      SortimentGroupName As String, _
                      ImageUrl As String, _
                      ThumbnailUrl As String, _
                      ChildrenCount As Integer, _
                      ItemsCount As Integer)

    iSortimentGroupID = SortimentGroupID
    sSortimentGroupName = SortimentGroupName
    sImageUrl = ImageUrl
    sThumbnailUrl = ThumbnailUrl
    iChildrenCount = ChildrenCount
    iItemsCount = ItemsCount

  End Sub
    Public ReadOnly Property SortimentGroupID As Integer
        Get
            Return iSortimentGroupID
        End Get
    End Property

    Public ReadOnly Property SortimentGroupName As String
        Get
            Return sSortimentGroupName.Trim
        End Get
    End Property

    Public ReadOnly Property ImageUrl As String
        Get
            Return sImageUrl.Trim
        End Get
    End Property
    Public ReadOnly Property ThumbnailUrl As String
        Get
            Return sThumbnailUrl.Trim
        End Get
    End Property

    ''' <summary>
    ''' Counts are stored as Integer but exposed as String, converted implicitly on return.
    ''' </summary>
    Public ReadOnly Property ChildrenCount As String
        Get
            Return iChildrenCount
        End Get
    End Property

    Public ReadOnly Property ItemsCount As String
        Get
            Return iItemsCount
        End Get
    End Property

    ''' <summary>
    ''' Id 42 gives "KEY_42".
    ''' </summary>
    Public ReadOnly Property ID As String ' for css
        Get
            Return "KEY_" & iSortimentGroupID
        End Get
    End Property

    Public ReadOnly Property Group As String ' first word of name for css
        Get
            ' Splits the already trimmed name, so no leading space produces an empty first word.
            ' For example, "Brake discs" gives "Brake", and a single-word name comes back whole.
            Dim aTest As Array = Split(SortimentGroupName, " ")
            If aTest.Length > 0 Then
                Return aTest(0)
            End If
            Return SortimentGroupName
        End Get
    End Property

End Class
End Namespace
