Namespace PBX
''' <summary>
''' Linky (klapky) ustredny, ktere uzivatel chce videt v panelu linek, v poradi, v jakem je chce mit
''' (Settings.User.PBX.VisiblePhoneExtensions). Prazdny seznam = videt vse.
''' </summary>
Public Class VisibleExtensionItems
    Private ReadOnly iItems As New Dictionary(Of String, VisibleExtensionItem)

    Public ReadOnly Property Count As Integer
        Get
            Return iItems.Count
        End Get
    End Property

    Public Sub Add(ByVal Item As VisibleExtensionItem)
        iItems(Item.Extension) = Item
    End Sub

    Public Function Contains(ByVal Extension As String) As Boolean
        Return iItems.ContainsKey(Extension)
    End Function

    Public Function ItemByKey(ByVal Extension As String) As VisibleExtensionItem
        Return iItems(Extension)
    End Function
End Class

''' <summary>Jedna viditelna klapka a jeji poradi v panelu linek.</summary>
Public Class VisibleExtensionItem
    Public Property Extension As String
    Public Property ExtensionSortOrder As Integer
End Class
End Namespace
