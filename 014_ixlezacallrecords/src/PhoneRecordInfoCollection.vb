''' <summary>
''' Holds PhoneRecordInfo objects in a Visual Basic Collection keyed by FileName, which can be read
''' by 1-based position, by file name, or by searching IDZaznamu; Add silently skips a record whose
''' file name is already present.
''' </summary>
Public Class PhoneRecordInfoCollection

    Private list As New Collection

    Public Sub New()
       
    End Sub

    Public Sub Add(ByVal PhoneRecInfo As PhoneRecordInfo)
        If list.Contains(PhoneRecInfo.FileName) = False Then
            list.Add(PhoneRecInfo, PhoneRecInfo.FileName)
        End If
    End Sub
    Public Sub Clear()
        list.Clear()
    End Sub
    Public Sub Remove(ByVal index As Integer)
        ' Positions are 1-based, and the items after the removed one move down one place.
        list.Remove(index)
    End Sub

    Default Public ReadOnly Property Item(ByVal index As Integer) As PhoneRecordInfo
        Get
            Return list(index)
        End Get
    End Property
    Default Public ReadOnly Property Item(ByVal key As String) As PhoneRecordInfo
        Get
            Return list(key)
        End Get
    End Property

    Public ReadOnly Property ItembyRecordID(ByVal RecordID As Integer) As PhoneRecordInfo
        Get
            Dim i As Integer = 1
            ' Scans positions 1 to Count in order and returns the first match; if no record
            ' matches, the loop ends and the property returns Nothing.
            For i = 1 To list.Count
                If list(i).IDZaznamu = RecordID Then
                    Return list(i)
                End If
            Next
        End Get
    End Property
    Public ReadOnly Property Count
        Get
            Return list.Count
        End Get
    End Property
End Class
