' Holds export partners as key and name pairs in a collection keyed by Key, so each key appears at
' most once.
Imports System.Collections.ObjectModel

Namespace NETCore.Partneri.Config.Export

    ''' <summary>Partneři, pro něž se exportuje ceník (klíč = ID partnera jako text).</summary>
    Public Class Customers

        Public Class CustomerItem
            Public Property Key As String
            Public Property Name As String
        End Class

        Public Class CustomerCollection
            Inherits KeyedCollection(Of String, CustomerItem)
            Protected Overrides Function GetKeyForItem(item As CustomerItem) As String
                ' The item's Key is its collection key. Changing Key after adding does not
                ' re-index the item.
                Return item.Key
            End Function
        End Class

        ''' <summary>
        ''' Created with the object and never replaced; Count mirrors its size.
        ''' </summary>
        Public ReadOnly Property Items As New CustomerCollection

        Public ReadOnly Property Count As Integer
            Get
                Return Items.Count
            End Get
        End Property

        Public Sub AddItem(ByVal Key As String, ByVal Name As String)
            ' A repeated key is ignored, so the first name added for it is kept.
            If Not Items.Contains(Key) Then Items.Add(New CustomerItem With {.Key = Key, .Name = Name})
        End Sub

    End Class

End Namespace
