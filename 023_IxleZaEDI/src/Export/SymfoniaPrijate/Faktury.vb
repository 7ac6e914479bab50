' Keeps Faktura objects in a VB Collection keyed by document number, and ignores any later
' document whose number is already present. Items are read back by 1-based position or by key.
Imports Core.BusinessLogic

Namespace Export.SymfoniaPrijate

    Public Class Faktury

        Private icol As New Collection

        Sub Add(ByVal faktura As Faktura)

            ' The first document wins: a second one with the same Doklad is dropped without any
            ' error. Collection keys compare case-insensitively, so "fa1" and "FA1" count as the
            ' same key.
            If (icol.Contains(faktura.Doklad) = False) Then
                icol.Add(faktura, faktura.Doklad)
            End If

        End Sub

        ReadOnly Property Count() As Integer
            Get
                Return icol.Count
            End Get
        End Property

        ReadOnly Property Item(ByVal index As Integer) As Faktura
            Get
                Return CType(icol(index), Faktura)
            End Get
        End Property

        ReadOnly Property Item(ByVal key As String) As Faktura
            Get
                ' Raises ArgumentException for an unknown key, so check Contains first.
                Return CType(icol.Item(key), Faktura)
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
