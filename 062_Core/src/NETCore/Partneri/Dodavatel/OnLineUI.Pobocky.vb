Namespace NETCore.Partneri.Dodavatel.OnLine
Partial Public Class UI
    Partial Public Class OnlineWSLoader
        Private iPobocky As List(Of Integer)

        ''' <summary>
        ''' Jako loader bunky; Pobocky dostane novy seznam, do ktereho se po odpovedi sluzby zapisou
        ''' pobocky dodavatele (StockID) se zasobou nad nulou.
        ''' </summary>
        Public Sub New(ByVal Cell As Infragistics.Win.UltraWinGrid.UltraGridCell, ByRef Pobocky As List(Of Integer), ByVal IDDodavatel As Integer, ByVal WSType As Integer, ByVal IDSkupina As Integer)
            Me.New(Cell, IDDodavatel, WSType, IDSkupina)
            Pobocky = New List(Of Integer)
            iPobocky = Pobocky
        End Sub

        Private Sub ZapsatPobocky(ByVal r As wsStateResponse) Handles iController.AsyncLoadEnd
            If iPobocky Is Nothing OrElse r.ResponseState <> wsStateResponse.ResponseStates.OK Then Exit Sub
            For Each it In r.Items
                If it.DetailData Is Nothing Then Continue For
                For Each d In it.DetailData
                    If d.Qty > 0 AndAlso Not iPobocky.Contains(d.StockID) Then iPobocky.Add(d.StockID)
                Next
            Next
        End Sub
    End Class
End Class
End Namespace
