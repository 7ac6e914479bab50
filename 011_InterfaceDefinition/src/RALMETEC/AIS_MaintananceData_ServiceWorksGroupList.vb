' Holds two ordered sets of service work items, one for standard work and one for additional work,
' each stored in its own VB Collection under the key "KEY_" plus the item's ItemMpID. The add
' methods skip any item whose key is already present, so the first item for an ID is kept and
' later ones are dropped without notice. Items are read back by 1-based position or by ID. The two
' sets are independent, so the same ItemMpID may appear in both.
Imports System.Collections

Namespace RALMETEC

<Serializable()> _
Public Class AIS_MaintananceData_ServiceWorksGroupList
    ''' <summary>
    ''' Standard work items, keyed "KEY_" &amp; ItemMpID, e.g. ItemMpID 17 gives "KEY_17";
    ''' Collection keys must be unique, which is why the add methods check Contains first.
    ''' </summary>
    Private iList As New Collection
    ''' <summary>
    ''' Additional work items, kept apart from iList but using the same key format.
    ''' </summary>
    Private iListAdd As New Collection
    '' ----------------------------------------------------------------------------------------------------                
    Public Sub New()
       
    End Sub
    '' ----------------------------------------------------------------------------------------------------                
    Public Sub AddStandardWork(ByVal item As AIS_MaintananceData_ServiceWorkItem)
        ' Collection.Add throws on a repeated key, so this check keeps duplicates out without an
        ' exception; the item already stored is not replaced.
        If Not (iList.Contains("KEY_" & item.ItemMpID)) Then
            iList.Add(item, "KEY_" & item.ItemMpID)

        End If
    End Sub
    '' ----------------------------------------------------------------------------------------------------                
    Public Sub AddAdditionalWork(ByVal item As AIS_MaintananceData_ServiceAdditionalWorkItem)
        If Not (iListAdd.Contains("KEY_" & item.ItemMpID)) Then
            iListAdd.Add(item, "KEY_" & item.ItemMpID)
        End If
    End Sub
    '' ----------------------------------------------------------------------------------------------------                
    Public ReadOnly Property StandardWorkCount() As Integer
        Get
            Return iList.Count
        End Get
    End Property
    '' ----------------------------------------------------------------------------------------------------                
    Public ReadOnly Property AdditionaldWorkCount() As Integer
        Get
            Return iListAdd.Count
        End Get
    End Property
    '' ----------------------------------------------------------------------------------------------------                
    Default Public ReadOnly Property StandardWorkItem(ByVal Index As Integer) As AIS_MaintananceData_ServiceWorkItem
        Get
            ' Collection positions start at 1, so valid Index values run from 1 to
            ' StandardWorkCount; anything else throws.
            Return iList(Index)
        End Get
    End Property
    Public ReadOnly Property StandardWorkItemByID(ByVal ID As Integer) As AIS_MaintananceData_ServiceWorkItem
        Get
            ' Builds the same key that AddStandardWork used; an ID that was never added makes the
            ' Collection throw rather than return Nothing.
            Return iList("KEY_" & ID)
            
        End Get
    End Property
    '' ----------------------------------------------------------------------------------------------------                
    Public ReadOnly Property AdditionalWorkItem(ByVal Index As Integer) As AIS_MaintananceData_ServiceAdditionalWorkItem
        Get
            Return iListAdd(Index)
        End Get
    End Property
    Public ReadOnly Property AdditionalWorkItemByID(ByVal ID As Integer) As AIS_MaintananceData_ServiceAdditionalWorkItem
        Get
            ' Keyed lookup into the additional set only; a standard item with this ID is not found
            ' here.
            Return iListAdd("KEY_" & ID)

        End Get
    End Property
End Class


''' <summary>
''' Holds one standard work entry behind read-only properties; its ItemMpID is what the group list
''' keys it by.
''' </summary>
<Serializable()> _
Public Class AIS_MaintananceData_ServiceWorkItem
    Private iDescription As String = ""
    Private iItemMpID As Integer = -1
    Private iKorID As Integer = -1
    Sub New(ByVal Description As String, ByVal ItemMpID As Integer, ByVal KorID As Integer)
        iDescription = Description
        iItemMpID = ItemMpID
        iKorID = KorID
    End Sub
    Public ReadOnly Property Description() As String
        Get
            Return iDescription
        End Get
    End Property
    Public ReadOnly Property ItemMpID() As Integer
        Get
            Return iItemMpID
        End Get
    End Property
    Public ReadOnly Property KorID() As Integer
        Get
            Return iKorID
        End Get
    End Property
End Class

<Serializable()> _
Public Class AIS_MaintananceData_ServiceAdditionalWorkItem
    Private iDescription As String = ""
    Private iItemMpID As Integer = -1
    Private iKorID As Integer = -1
    Sub New(ByVal Description As String, ByVal ItemMpID As Integer, ByVal KorID As Integer)
        iDescription = Description
        iItemMpID = ItemMpID
        iKorID = KorID
    End Sub
    Public ReadOnly Property Description() As String
        Get
            Return iDescription
        End Get
    End Property
    Public ReadOnly Property ItemMpID() As Integer
        Get
            Return iItemMpID
        End Get
    End Property
    Public ReadOnly Property KorID() As Integer
        Get
            Return iKorID
        End Get
    End Property
End Class
End Namespace
