' Keeps Faktura objects in a Visual Basic Collection keyed by Doklad, so each key is stored once,
' and returns them by position or by key.
Namespace Export.MoneyFakturyVydane
Public Class Faktury
    Private icol As New Collection

    Public Sub Add(ByVal faktura As Faktura)
        ' A later object with a Doklad that is already stored is dropped silently, and the first
        ' one stays.
        If Not icol.Contains(faktura.Doklad) Then
            icol.Add(faktura, faktura.Doklad)
        End If
    End Sub

    Public ReadOnly Property Count() As Integer
        Get
            Return icol.Count
        End Get
    End Property

    Public ReadOnly Property Contains(ByVal key As String) As Boolean
        Get
            Return icol.Contains(key)
        End Get
    End Property

    ''' <summary>
    ''' Collection positions start at 1, so index 0 throws.
    ''' </summary>
    Default Public ReadOnly Property Item(ByVal index As Integer) As Faktura
        Get
            Return icol.Item(index)
        End Get
    End Property

    Default Public ReadOnly Property Item(ByVal key As String) As Faktura
        Get
            Return icol.Item(key)
        End Get
    End Property

    Public ReadOnly Property Colection() As Collection
        Get
            Return icol
        End Get
    End Property
End Class
End Namespace
