' Builds a de-duplicated list of car types from ID and name pairs, storing each as an item in a VB
' Collection keyed by the item's ID text ("KEY_" plus CarTypeID). Add creates the item itself, so
' callers pass raw values, and the first pair for a CarTypeID is kept. Items come back by 1-based
' position or by a scan for a CarTypeID, where a miss yields a placeholder with ID -1 and an empty
' name instead of an exception.
Imports Microsoft.VisualBasic

Namespace RALMETEC
<Serializable()> _
Public Class TecDocCarTypeSelectorListItem
    Private iCarTypeID As Integer = -1
    Private iCarTypeName As String = ""
    '' -----------------------------------------------------------------------------------
    Sub New(ByVal CarTypeID As Integer, ByVal CarTypeName As String)
        iCarTypeID = CarTypeID
        iCarTypeName = CarTypeName
    End Sub
    '' -----------------------------------------------------------------------------------
    Public ReadOnly Property CarTypeID() As Integer
        Get
            Return iCarTypeID
        End Get
      
    End Property
    '' -----------------------------------------------------------------------------------
    Public ReadOnly Property CarTypeName() As String
        Get
            ' Trimmed on every read, so the stored name keeps any padding it was given.
            Return iCarTypeName.Trim
        End Get

    End Property


    '' -----------------------------------------------------------------------------------
    Public ReadOnly Property ID() As String
        Get
            ' Key used by the list's Collection, e.g. CarTypeID 5 gives "KEY_5".
            Return "KEY_" & iCarTypeID
        End Get
    End Property
End Class

<Serializable()> _
Public Class TecDocCarTypeSelectorList
    Private iList As New Collection
    '' -----------------------------------------------------------------------------------
    Sub New()

    End Sub
    '' -----------------------------------------------------------------------------------
    Public Sub Add(ByVal CarTypeID As Integer, ByVal CarTypeName As String)
        Dim Item As New TecDocCarTypeSelectorListItem(CarTypeID, CarTypeName)
        If Not (iList.Contains(Item.ID)) Then
            iList.Add(Item, Item.ID)
        End If
    End Sub
    '' -----------------------------------------------------------------------------------
    Public ReadOnly Property Count() As Integer
        Get
            Return iList.Count
        End Get
    End Property
    '' -----------------------------------------------------------------------------------
    Default Public ReadOnly Property Item(ByVal Index As Integer) As TecDocCarTypeSelectorListItem
        Get
            Return iList(Index)
        End Get
    End Property
    '' -----------------------------------------------------------------------------------
    Public ReadOnly Property ItemByID(ByVal ID As Integer) As TecDocCarTypeSelectorListItem
        Get
            ' Linear scan by CarTypeID instead of a keyed lookup, so the first match in insertion
            ' order is returned.
            For Each Item As TecDocCarTypeSelectorListItem In iList
                If Item.CarTypeID = ID Then
                    Return Item
                End If
            Next
            ' A missing ID is signalled by a new placeholder item with CarTypeID -1, so callers
            ' check that value rather than Nothing.
            Return New TecDocCarTypeSelectorListItem(-1, "")
        End Get
    End Property
    '' -----------------------------------------------------------------------------------
End Class
End Namespace
