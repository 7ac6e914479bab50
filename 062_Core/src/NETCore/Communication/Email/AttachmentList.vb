' Keeps a message's attachments in the order they were added and hands them out by 1-based
' position, the way Email.SendMessage reads them from 1 to Count.
Namespace NETCore.Communication.Email
''' <summary>
''' Prilohy zpravy; cteni podle poradi od 1 do Count.
''' </summary>
Public Class AttachmentList
    Private ReadOnly iItems As New List(Of AttachmentItem)

    Public Sub Add(ByVal Item As AttachmentItem)
        iItems.Add(Item)
    End Sub

    Public ReadOnly Property Count As Integer
        Get
            Return iItems.Count
        End Get
    End Property

    Default Public ReadOnly Property Item(ByVal Index As Integer) As AttachmentItem
        Get
            ' Position 1 maps to list slot 0, so valid indexes run from 1 to Count; 0 or anything
            ' above Count makes the List indexer throw.
            Return iItems(Index - 1)
        End Get
    End Property
End Class
End Namespace
