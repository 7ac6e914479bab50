' Collects car models for a selector and groups them by the first word of the model name, in the
' same way as the engine list. Each Add stores the item in iList under its IDLong key, which
' appends a new GUID on every read, and records the name's first word in iListGroups, whose keys
' ignore case. Group(Index) builds a new list of the items whose own Group matches a title, and
' GroupName returns that title. A hand-written enumerator with a cursor starting at -1 is also
' present, but GetEnumerator returns the Collection's enumerator, so For Each does not move that
' cursor.
Imports System.Collections
Namespace RALMETEC

<Serializable()> _
Public Class TecDocModelSelectorList
    Implements System.Collections.IEnumerator
    Implements System.Collections.IEnumerable
    ''' <summary>
    ''' Model items in insertion order; positions are 1-based and keys come from IDLong.
    ''' </summary>
    Private iList As New Collection
    ''' <summary>
    ''' Distinct first words of model names, each stored as both key and value.
    ''' </summary>
    Private iListGroups As New Collection
    '' ----------------------------------------------------------------------------------------------------                
    Sub New()

    End Sub
    '' ----------------------------------------------------------------------------------------------------                
    Public Sub Add(ByVal Item As TecDocModelSelectorListItem)
        ' IDLong is read twice here and yields a different GUID each time, so the tested key and
        ' the stored key differ, and an item is appended even when its ModelID is already present.
        If Not (iList.Contains(Item.IDLong())) Then
            iList.Add(Item, Item.IDLong)
        End If
        Dim StrArr() As String
        ' ModelName is trimmed, so "GOLF IV Variant" gives "GOLF" as the group title.
        StrArr = Split(Item.ModelName, " ")
        If (StrArr.Length > 0) Then
            If Not (iListGroups.Contains(StrArr(0).ToString)) Then
                ' The title is both value and key; a repeat that differs only in letter case
                ' counts as present.
                iListGroups.Add(StrArr(0).ToString, StrArr(0).ToString)
            End If

        End If
    End Sub
    '' ----------------------------------------------------------------------------------------------------                

    Public Sub Add(ByVal ModelID As Integer, ByVal ModelName As String, ByVal YearFrom As String, ByVal YearTo As String)
        ' Builds an item without image links, then follows the same storing and grouping steps as
        ' Add(Item).
        Dim Item As New TecDocModelSelectorListItem(ModelID, ModelName, YearFrom, YearTo)
        If Not (iList.Contains(Item.IDLong())) Then
            iList.Add(Item, Item.IDLong)
        End If

        Dim StrArr() As String
        ' Like the item's Group, this overload splits the trimmed name.
        StrArr = Split(Item.ModelName, " ")
        If (StrArr.Length > 0) Then
            If Not (iListGroups.Contains(StrArr(0).ToString)) Then
                iListGroups.Add(StrArr(0).ToString, StrArr(0).ToString)
            End If
        End If

    End Sub
    '' ----------------------------------------------------------------------------------------------------                

    Public Sub Add(ByVal ModelID As Integer, ByVal ModelName As String, ByVal YearFrom As String, ByVal YearTo As String, ByVal LogoUrl As String, ByVal ThumbnailUrl As String)
        ' Builds an item carrying logo and thumbnail links; LogoUrl is stored as the item's
        ' ImageUrl.
        Dim Item As New TecDocModelSelectorListItem(ModelID, ModelName, YearFrom, YearTo, LogoUrl, ThumbnailUrl)
        If Not (iList.Contains(Item.IDLong())) Then
            iList.Add(Item, Item.IDLong)
        End If

        Dim StrArr() As String
        ' Same first-word split as the other overloads, so items added by any overload share one
        ' set of group titles.
        StrArr = Split(Item.ModelName, " ")
        If (StrArr.Length > 0) Then
            If Not (iListGroups.Contains(StrArr(0).ToString)) Then
                iListGroups.Add(StrArr(0).ToString, StrArr(0).ToString)
            End If

        End If
    End Sub
    '' ----------------------------------------------------------------------------------------------------                
    Public ReadOnly Property Count() As Integer

        Get
            Return iList.Count
        End Get

    End Property
    '' ----------------------------------------------------------------------------------------------------                
    Default Public ReadOnly Property Item(ByVal Index As Integer) As TecDocModelSelectorListItem

        Get
            ' 1-based position, from 1 to Count; other values throw.
            Return iList.Item(Index)
        End Get

    End Property
    '' ----------------------------------------------------------------------------------------------------                
    Public ReadOnly Property ItemByID(ByVal ID As Integer) As TecDocModelSelectorListItem
        Get
            ' Linear scan, because the stored keys carry a GUID and cannot be rebuilt from a
            ' ModelID; the first match in insertion order wins.
            For Each Item As TecDocModelSelectorListItem In iList
                If Item.ModelID = ID Then
                    Return Item
                End If
            Next

            ' A miss yields a placeholder with ModelID -1 and empty texts rather than Nothing.
            Return New TecDocModelSelectorListItem(-1, "", "", "")
        End Get
    End Property

    ''----------------------------------------------------------------------------------------------------
    Public ReadOnly Property GroupCount() As Integer
        Get
            Return iListGroups.Count
        End Get

    End Property
    '' ----------------------------------------------------------------------------------------------------                
    Public ReadOnly Property Group(ByVal Index As Integer) As TecDocModelSelectorList
        Get
            Dim OutItem As TecDocModelSelectorList
            ' 1-based index into the group titles, using the same numbering as GroupName.
            Dim GroupTitle As String = CType(iListGroups.Item(Index), String)

            OutItem = New TecDocModelSelectorList

            ' Scans all items in order so the sub-list keeps the original sequence.
            For I As Integer = 1 To Count()

                ' Matches without case against the first word of the item's trimmed name.
                If String.Equals(Me.Item(I).Group, GroupTitle, StringComparison.OrdinalIgnoreCase) Then

                    ' Add(Item) gives the copy a fresh GUID key and records the title in the new
                    ' list's groups.
                    OutItem.Add(Me.Item(I))

                End If

            Next

            Return OutItem
        End Get
    End Property
    '' ----------------------------------------------------------------------------------------------------                
    Public ReadOnly Property GroupName(ByVal Index As Integer) As String
        Get
            Return CType(iListGroups.Item(Index), String)
        End Get

    End Property
    '' ----------------------------------------------------------------------------------------------------                
    Dim _pos As Integer = -1

    '' ----------------------------------------------------------------------------------------------------                
    Public ReadOnly Property Current() As Object Implements System.Collections.IEnumerator.Current
        Get
            ' With two items, the first MoveNext sets _pos to 0 and this reads position 1; the
            ' second sets _pos to 1 and reads position 2.
            Return iList.Item(_pos + 1)
        End Get
    End Property
    '' ----------------------------------------------------------------------------------------------------                
    Public Function MoveNext() As Boolean Implements System.Collections.IEnumerator.MoveNext
        ' Advances only while another item remains, so _pos never goes past Count - 1, and a third
        ' call with two items returns False.
        If _pos + 1 < iList.Count Then
            _pos += 1
            Return True
        End If

        Return False
    End Function
    '' ----------------------------------------------------------------------------------------------------                
    Public Sub Reset() Implements System.Collections.IEnumerator.Reset
        _pos = -1

    End Sub
    '' ----------------------------------------------------------------------------------------------------                
    Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
        ' Returns the Collection's own enumerator, so For Each runs independently of _pos,
        ' MoveNext and Reset.
        Return iList.GetEnumerator
    End Function

End Class

''' <summary>
''' Model record whose text getters trim on read; ID, IDLong and Group are derived from its fields.
''' </summary>
<Serializable()> _
Public Class TecDocModelSelectorListItem
    Private iModelID As Integer = -1
    Private iModelName As String = ""
    Private iYearFrom As String = ""
    Private iYearTo As String = ""
    Private iImageUrl As String = ""
    Private iThumbnailUrl As String = ""
    ''--------------------------------------------------------------------------------------
    Sub New(ByVal ModelID As Integer, ByVal ModelName As String, ByVal YearFrom As String, ByVal YearTo As String)
        iModelID = ModelID
        iModelName = ModelName
        iYearFrom = YearFrom
        iYearTo = YearTo
        iImageUrl = ""
        iThumbnailUrl = ""
    End Sub
    ''--------------------------------------------------------------------------------------
    Sub New(ByVal ModelID As Integer, ByVal ModelName As String, ByVal YearFrom As String, ByVal YearTo As String, ByVal ImageUrl As String, ByVal ThumbnailUrl As String)
        iModelID = ModelID
        iModelName = ModelName
        iYearFrom = YearFrom
        iYearTo = YearTo
        iImageUrl = ImageUrl
        iThumbnailUrl = ThumbnailUrl
    End Sub
    ''--------------------------------------------------------------------------------------
    Public ReadOnly Property ModelID() As Integer
    '' ----------------------------------------------------------------------------------------------------                

        Get
            ModelID = iModelID
        End Get

    End Property
    '' ----------------------------------------------------------------------------------------------------                
    Public ReadOnly Property ModelName() As String

        Get
            Return iModelName.Trim()
        End Get

    End Property

    Public ReadOnly Property YearFrom() As String
    '' ----------------------------------------------------------------------------------------------------                

        Get
            Return iYearFrom.Trim

        End Get

    End Property
    '' ----------------------------------------------------------------------------------------------------                
    Public ReadOnly Property YearTo() As String

        Get
            Return iYearTo.Trim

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

    '' ----------------------------------------------------------------------------------------------------                
    Public ReadOnly Property IDLong() As String
    '' ----------------------------------------------------------------------------------------------------                

        Get
            ' Each read gives a new value, e.g. "KEY_12_" followed by a fresh GUID, so the key
            ' cannot be recomputed later to find a stored item.
            IDLong = "KEY_" & iModelID & "_" & System.Guid.NewGuid.ToString
        End Get

    End Property

    '' ----------------------------------------------------------------------------------------------------                
    Public ReadOnly Property ID() As String

        Get
            ' Plain key without the GUID, e.g. ModelID 12 gives "KEY_12".
            ID = "KEY_" & iModelID
        End Get

    End Property
    '' ----------------------------------------------------------------------------------------------------                
    Public READONLY PROPERTY Group() AS String

    '' ----------------------------------------------------------------------------------------------------                
    GET

   
    Dim StrArr() As String
    ' Uses the trimmed name, matching how Add picks the group title, so Group(Index) finds every
    ' item filed under a title.
    StrArr = Split(ModelName, " ")
    If (StrArr.Length > 0) Then
        Return StrArr(0).ToString
        Else
        return ModelName
        End If

End get

END PROPERTY

End Class
End Namespace
