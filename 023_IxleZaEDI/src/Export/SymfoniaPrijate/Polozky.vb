' Keeps the per-rate Polozka lines of a document in a VB Collection keyed by the rate as text, so
' each rate can appear only once.
Imports Core.Login
Imports Core.Controls
Imports Core.BusinessLogic

Namespace Export.SymfoniaPrijate

    Public Class Polozky


        Private icol As New Collection

        Sub Add(ByVal polozka As Polozka)
            ' The key is the rate as text, e.g. Sazba 21 gives "21". A second item with the same
            ' rate makes Collection.Add raise ArgumentException, so callers check
            ' Contains(CStr(sazba)) first or merge the amounts.
            Me.icol.Add(polozka, CStr(polozka.Sazba))
        End Sub

        ReadOnly Property Count() As Integer
            Get
                Return icol.Count
            End Get
        End Property

        ReadOnly Property Item(ByVal index As Integer) As Polozka
            Get
                Return CType(icol(index), Polozka)
            End Get
        End Property

        ReadOnly Property Item(ByVal key As String) As Polozka
            Get
                Return CType(icol.Item(key), Polozka)
            End Get
        End Property

        ReadOnly Property Contains(ByVal key As String) As Boolean
            Get
                Return icol.Contains(key)
            End Get
        End Property

        ReadOnly Property Colection() As Collection
            Get
                Return Me.icol
            End Get
        End Property

    End Class

End Namespace
