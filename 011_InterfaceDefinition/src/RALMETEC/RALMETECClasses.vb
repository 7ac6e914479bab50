' Simple data holders: a contact with name, phone and email, and an image stored as a file name
' with its bytes, plus two list types of those images.
Namespace RALMETEC
Public Class ContactCenter

    Public Property Name As String = String.Empty
    Public Property Phone As String = String.Empty
    Public Property Email As String = String.Empty

    Public Sub New(name As String, phone As String, email As String)
        Me.Name = name
        Me.Phone = phone
        Me.Email = email
    End Sub

End Class

<Serializable()>
Public Class ImageItem

    Public Sub New(fileName As String, img As Byte())

        _FileName = fileName
        _Img = img

    End Sub

    Private _FileName As String
    Public ReadOnly Property FileName As String
        Get
            Return _FileName
        End Get
    End Property

    ''' <summary>
    ''' The getter returns the same array the item holds, so changing its bytes changes the item's
    ''' image.
    ''' </summary>
    Private _Img As Byte()
    Public ReadOnly Property Img As Byte()
        Get
            Return _Img
        End Get
    End Property

End Class

<Serializable()>
Public Class ImageItems
    Inherits System.Collections.Generic.List(Of ImageItem)

End Class

''' <summary>
''' Has the same shape as ImageItems but is a separate type, so one cannot be assigned to the other.
''' </summary>
<Serializable()>
Public Class ImageItemList
    Inherits System.Collections.Generic.List(Of ImageItem)

End Class
End Namespace
