' Stand-in for Infragistics UltraWinGrid (see Grid.vb): the logical print page event that 008 and 009 handle.
' The grid stand-in does not print, so nothing raises it.
Namespace Infragistics.Win.UltraWinGrid

    Public Class CancelableLogicalPrintPageEventArgs
        Inherits System.ComponentModel.CancelEventArgs
    End Class

    Partial Public Class UltraGrid
        Public Event InitializeLogicalPrintPage As EventHandler(Of CancelableLogicalPrintPageEventArgs)
    End Class

End Namespace
