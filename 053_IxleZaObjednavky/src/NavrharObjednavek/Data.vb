' Keeps SynDataRow items in an array whose last slot always stays empty: the constructor makes one
' slot, and Add grows the array and fills the former spare, so Pocet is Length minus one.
Namespace NavrharObjednavek
Public Class Data
    Private iRadky() As SynDataRow

    Public Sub New()
        ReDim Preserve iRadky(0)
    End Sub

    Public Sub Add(r As SynDataRow)
        ReDim Preserve iRadky(iRadky.Length)
        iRadky(iRadky.Length - 2) = r
    End Sub

    Public ReadOnly Property Pocet As Integer
        Get
            Return iRadky.Length - 1
        End Get
    End Property

    Default Public Property Item(ByVal Index As Integer) As SynDataRow
        Get
            Return iRadky(Index)
        End Get
        Set(value As SynDataRow)
            iRadky(Index) = value
        End Set
    End Property
End Class
End Namespace
