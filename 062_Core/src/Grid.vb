''' <summary>
''' Pomocne operace nad mrizkami (UltraGrid).
''' </summary>
Public Class Grid
    ''' <summary>
    ''' Skryje panel seskupovani mrizky (GroupByBox) a popisek pasma Band, takze mrizka ukazuje
    ''' jen zahlavi sloupcu a radky.
    ''' </summary>
    Public Shared Sub UltraGridHidePanel(ByVal Band As Integer, ByVal Grid As Infragistics.Win.UltraWinGrid.UltraGrid)
        Grid.DisplayLayout.GroupByBox.Hidden = True
        If Band < Grid.DisplayLayout.Bands.Count Then Grid.DisplayLayout.Bands(Band).HeaderVisible = False
    End Sub
End Class
