' Holds one shortcut's ID, name, normal and hover image names, target, URL and sort number. The
' constructor sets all of them together, and each stays writable afterwards. Target is an Integer,
' not text.
Namespace RALMETEC
Public Class ShortcutItem

    Public Property ID As Integer
    Public Property Name As String
    Public Property ImageName As String
    Public Property ImageHoverName As String
    Public Property Target As Integer
    Public Property NavigateURL As String
    Public Property SortNumber As Integer

    Public Sub New(id As Integer, name As String, imageName As String, imageHoverName As String, target As Integer, navigateURL As String, sortNumber As Integer)
        Me.ID = id
        Me.Name = name
        Me.ImageName = imageName
        Me.ImageHoverName = imageHoverName
        Me.Target = target
        Me.NavigateURL = navigateURL
        Me.SortNumber = sortNumber
    End Sub

End Class
End Namespace
