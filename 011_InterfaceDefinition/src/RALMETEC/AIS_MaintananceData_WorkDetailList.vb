' Keeps work detail items in insertion order in a VB Collection keyed by "KEY_" plus WorkID,
' ignoring any later item whose WorkID is already stored. Items are returned by 1-based position
' or by WorkID, and an unknown ID makes the keyed lookup throw.
Imports System.Collections

Namespace RALMETEC
<Serializable()> _
Public Class AIS_MaintananceData_WorkDetailList
    Private iList As New Collection
    Public Sub Add(ByVal item As AIS_MaintananceData_WorkDetailItem)
        ' Contains guards Collection.Add, which throws on a repeated key; the first item for a
        ' WorkID is kept.
        If Not (iList.Contains("KEY_" & item.WorkID)) Then
            iList.Add(item, "KEY_" & item.WorkID)

        End If

    End Sub
    Default Public ReadOnly Property Item(ByVal index As Integer) As AIS_MaintananceData_WorkDetailItem
        Get
            Return CType(iList.Item(index), AIS_MaintananceData_WorkDetailItem)

        End Get

    End Property
 
    Public ReadOnly Property ItemByID(ByVal ID As Integer) As AIS_MaintananceData_WorkDetailItem
        Get
            Return CType(iList.Item("KEY_" & ID), AIS_MaintananceData_WorkDetailItem)

        End Get

    End Property
    Public ReadOnly Property Count() As Integer

        Get
            Count = iList.Count()
        End Get

    End Property


End Class
''' <summary>
''' Read-only pair of WorkID and description; WorkID forms the list key.
''' </summary>
<Serializable()> _
Public Class AIS_MaintananceData_WorkDetailItem

    Private iWorkID As Integer = -1
    Private iWorkDescription As String = ""
    Sub New(ByVal WorkID As Integer, ByVal WorkDescription As String)
        iWorkID = WorkID
        iWorkDescription = WorkDescription
    End Sub


    Public ReadOnly Property WorkID() As Integer
        Get
            Return iWorkID
        End Get
    End Property

    Public ReadOnly Property WorkDescription() As String
        Get
            Return iWorkDescription
        End Get
    End Property
End Class
End Namespace
