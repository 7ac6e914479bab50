' Stand-in for Infragistics.Win.UltraWinGrid's summary value of a row collection (RowsCollection.SummaryValues)
' and the walk over a row's child bands (ChildBands: For Each, FirstRow), written from what the
' project's files call.
Namespace Infragistics.Win.UltraWinGrid

    ''' <summary>One summary (total) shown for a collection of rows, with its look.</summary>
    Public Class SummaryValue
        Public Property SummarySettings As SummarySettings
        Public Property Value As Object
        Public Property Appearance As New Appearance
    End Class

End Namespace
