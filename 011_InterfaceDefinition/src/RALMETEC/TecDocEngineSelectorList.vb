' Collects engine entries for a selector and groups them by the first word of the engine name.
' Each Add stores the item in iList under "KEY_" plus EngineID, skipping repeats, and records that
' first word in iListGroups, whose keys ignore case, so the first spelling seen becomes the group
' title. Group(Index) builds a new list holding only the items whose own Group matches that title,
' which also gives the sub-list its own groups. The class also carries a hand-written
' position-based enumerator, but GetEnumerator hands out the Collection's own enumerator, so For
' Each loops do not touch that position.
Imports System.Web
Imports Microsoft.VisualBasic

Namespace RALMETEC
<Serializable()> _
Public Class TecDocEngineSelectorList

    Implements System.Collections.IEnumerator
    Implements System.Collections.IEnumerable
    ''' <summary>
    ''' Engine items in insertion order, keyed by TecDocEngineSelectorListItem.ID; positions are
    ''' 1-based.
    ''' </summary>
    Private iList As New Collection
    ''' <summary>
    ''' Distinct group titles, stored as both key and value so that GroupName can return the title
    ''' and Contains can test for it.
    ''' </summary>
    Private iListGroups As New Collection


    '' ----------------------------------------------------------------------------------------------------                
    Sub New()

    End Sub
    '' ----------------------------------------------------------------------------------------------------                
    Public Sub Add(ByVal Item As TecDocEngineSelectorListItem)
        ' The first item for an EngineID is kept; a later duplicate is not stored, yet its name
        ' still feeds the group list below.
        If Not (iList.Contains(Item.ID)) Then
            iList.Add(Item, Item.ID)
        End If

        Dim StrArr() As String
        ' EngineName is already trimmed, so for "1.9 TDI" the first element is "1.9", which
        ' becomes the group title.
        StrArr = Split(Item.EngineName, " ")
        If (StrArr.Length > 0) Then
            If Not (iListGroups.Contains(StrArr(0).ToString)) Then
                ' The title is both value and key; a title that differs only in letter case from
                ' one already stored is treated as present and is not added again.
                iListGroups.Add(StrArr(0).ToString, StrArr(0).ToString)
            End If

        End If

    End Sub
    '' ----------------------------------------------------------------------------------------------------                
    Public Sub Add(ByVal EngineID As Integer, ByVal EngineName As String, ByVal PowerHP As Integer, ByVal PowerKw As Integer, ByVal EngineCode As String, ByVal YearFrom As String, ByVal YearTo As String)
        ' Builds the item from raw values, then follows the same dedupe and grouping steps as the
        ' other overload.
        Dim Item As New TecDocEngineSelectorListItem(EngineID, EngineName, PowerHP, PowerKw, EngineCode, YearFrom, YearTo)
        If Not (iList.Contains(Item.ID)) Then
            iList.Add(Item, Item.ID)
        End If

        Dim StrArr() As String
        ' This overload splits the item's trimmed name, as the item's Group does.
        StrArr = Split(Item.EngineName, " ")
        If (StrArr.Length > 0) Then
            If Not (iListGroups.Contains(StrArr(0).ToString)) Then
                iListGroups.Add(StrArr(0).ToString, StrArr(0).ToString)
            End If

        End If

    End Sub
    '' ----------------------------------------------------------------------------------------------------                
    Public ReadOnly Property Count() As Integer

        Get
            Count = iList.Count
        End Get

    End Property
    '' ----------------------------------------------------------------------------------------------------                
    Default Public ReadOnly Property Item(ByVal Index As Integer) As TecDocEngineSelectorListItem

        Get
            ' Index is 1-based, from 1 to Count; an index outside that range throws.
            Item = iList.Item(Index)
        End Get

    End Property
    '' ----------------------------------------------------------------------------------------------------                
    Public ReadOnly Property ItemByID(ByVal ID As Integer) As TecDocEngineSelectorListItem
        Get
            ' Linear scan by EngineID, returning the first match in insertion order.
            For Each Item As TecDocEngineSelectorListItem In iList
                If Item.EngineID = ID Then
                    Return Item
                End If

            Next

            ' A miss returns a placeholder with EngineID -1, empty texts and zero power, not
            ' Nothing.
            Return New TecDocEngineSelectorListItem(-1, "", 0, 0, "", "", "")
        End Get
    End Property

    ''----------------------------------------------------------------------------------------------------
    Public ReadOnly Property GroupCount() As Integer
        Get
            Return iListGroups.Count
        End Get

    End Property
    '' ----------------------------------------------------------------------------------------------------                
    Public ReadOnly Property Group(ByVal Index As Integer) As TecDocEngineSelectorList
        Get
            Dim OutItem As TecDocEngineSelectorList
            ' Index is 1-based over the group titles and matches GroupName(Index) for the same
            ' Index.
            Dim GroupTitle As String = CType(iListGroups.Item(Index), String)

            OutItem = New TecDocEngineSelectorList

            ' Walks every item by position so the sub-list keeps the original order; each call
            ' costs one full pass, so a caller that iterates all groups scans the list GroupCount
            ' times.
            For I As Integer = 1 To Count()


                ' Matches, ignoring case as the group keys do, against the first word of the item's trimmed name.
                If String.Compare(Me.Item(I).Group, GroupTitle, True) = 0 Then

                    ' Going through Add also records the group title in the new list, so the new
                    ' list's groups all match this title when letter case is ignored.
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
    Dim position As Integer = 0
    '' ----------------------------------------------------------------------------------------------------                
    Public Function MoveNext() As Boolean Implements System.Collections.IEnumerator.MoveNext
        ' Advances first, so after the first call position is 1; with three items the calls return
        ' True, True, True, then False at 4.
        position += 1
        Return (position <= iList.Count)
    End Function
    '' ----------------------------------------------------------------------------------------------------                
    Public Sub Reset() Implements System.Collections.IEnumerator.Reset
        position = 0
  
    End Sub
    '' ----------------------------------------------------------------------------------------------------                
    Public ReadOnly Property Current() As Object Implements System.Collections.IEnumerator.Current
        Get
            ' Only valid after MoveNext has returned True.
            Return iList.Item(position)
        End Get
    End Property
    '' ----------------------------------------------------------------------------------------------------                
    Public Function GetEnumerator() As System.Collections.IEnumerator Implements System.Collections.IEnumerable.GetEnumerator
        ' Returns the Collection's own enumerator, so For Each over this list runs independently
        ' of position, MoveNext and Reset.
        Return iList.GetEnumerator
    End Function
End Class
    ''' <summary>
    ''' Engine record behind read-only properties; its text getters trim on read, and ID and Group
    ''' supply the keys the list uses.
    ''' </summary>
    <Serializable()> _
    Public Class TecDocEngineSelectorListItem
    Private iEngineID As Integer = -1
    Private iEngineName As String = ""
    Private iEngineCode As String = ""
    Private iPowerHP As Integer = 0
    Private iPowerKw As Integer = 0
    Private iYearFrom As String = ""
    Private iYearTo As String = ""

    ''--------------------------------------------------------------------------------------
    Sub New(ByVal EngineID As Integer, ByVal EngineName As String, ByVal PowerHP As Integer, ByVal PowerKw As Integer, ByVal EngineCode As String, ByVal YearFrom As String, ByVal YearTo As String)
        iEngineID = EngineID
        iEngineName = EngineName
        iEngineCode = EngineCode
        iPowerHP = PowerHP
        iPowerKw = PowerKw
        iYearFrom = YearFrom
        iYearTo = YearTo
    End Sub
    ''--------------------------------------------------------------------------------------
    Public ReadOnly Property EngineID() As Integer
    '' ----------------------------------------------------------------------------------------------------                

        Get
            EngineID = iEngineID
        End Get

    End Property
    '' ----------------------------------------------------------------------------------------------------                
    Public ReadOnly Property EngineName() As String

        Get
            EngineName = iEngineName.Trim
        End Get

    End Property
    '' ----------------------------------------------------------------------------------------------------                
    Public ReadOnly Property EngineCode() As String

        Get
            EngineCode = iEngineCode.Trim
        End Get

    End Property

    '' ----------------------------------------------------------------------------------------------------                
    Public ReadOnly Property YearFrom() As String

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
    '' ----------------------------------------------------------------------------------------------------                
    Public ReadOnly PROPERTY PowerHP() AS integer

    Get
        PowerHP = iPowerHP
    End Get

    End Property
    '' ----------------------------------------------------------------------------------------------------                

    Public ReadOnly PROPERTY PowerKw() AS integer

    Get
        PowerKw = iPowerKw
    End Get

    End Property

    '' ----------------------------------------------------------------------------------------------------                
    Public READONLY PROPERTY ID() AS String

    Get
        ' List key, e.g. EngineID 42 gives "KEY_42".
        ID = "KEY_" & iEngineID
    End Get

    End Property
    '' ----------------------------------------------------------------------------------------------------                

    '' ----------------------------------------------------------------------------------------------------                
    Public READONLY Property Group() As String
        Get
            Dim StrArr() As String
            ' Splits the trimmed name at single spaces and returns the first piece, which is the
            ' same title Add stores in the group list.
            StrArr = Split(EngineName, " ")
            If (StrArr.Length > 0) Then
                Return StrArr(0).ToString

            Else
                Return EngineName
            End If

        End Get

     

    End Property


End Class
End Namespace
