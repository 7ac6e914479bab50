Namespace Import

    ''' <summary>Společné pomůcky importu EDI dokladů.</summary>
    Public Class Uni

        ''' <summary>Příplatky k faktuře (od 1), každý s názvem a částkou.</summary>
        Public Class Priplatek
            Private ReadOnly Items As New Collection

            Public Sub Add(ByVal Nazev As String, ByVal Castka As Double)
                Items.Add(New PriplatekData With {.Nazev = Nazev, .Castka = Castka})
            End Sub

            Public ReadOnly Property Count As Integer
                Get
                    Return Items.Count
                End Get
            End Property

            Public Function Item(ByVal Index As Integer) As PriplatekData
                Return CType(Items(Index), PriplatekData)
            End Function
        End Class

    End Class

End Namespace
