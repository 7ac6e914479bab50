' Subclasses of the category, display name and description attributes keep their text as a key and
' pass it to TSaver.TranslateObject, so property grids show texts translated through the shared
' UNIVERSAL_AUTO_KEY file.
Namespace PropertyTranslate
Public Class TCategory : Inherits System.ComponentModel.CategoryAttribute
    Public Sub New(ByVal categoryKey As String)
        MyBase.New(categoryKey)
    End Sub
    ''' <summary>
    ''' The base class calls this once, on the first read of Category, and keeps the result, while
    ''' DisplayName and Description below translate on every read.
    ''' </summary>
    Protected Overrides Function GetLocalizedString(ByVal value As String) As String
        Return TSaver.TranslateObject(value)
    End Function
End Class

Public Class TDisplayName : Inherits System.ComponentModel.DisplayNameAttribute
    Public Sub New(ByVal displayName As String)
        MyBase.New(displayName)
    End Sub

    Public Overrides ReadOnly Property DisplayName As String
        Get
            Return TSaver.TranslateObject(MyBase.DisplayName)
        End Get
    End Property
End Class

Public Class TDescription : Inherits System.ComponentModel.DescriptionAttribute
    Public Sub New(ByVal descriptionKey As String)
        MyBase.New(descriptionKey)
    End Sub

    Public Overrides ReadOnly Property Description As String
        Get
            Return TSaver.TranslateObject(MyBase.Description)
        End Get
    End Property
End Class
End Namespace
