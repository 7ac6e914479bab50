' Stand-in for the Infragistics tab control's event arguments of one tab (TabEventArgs), built on
' Windows Forms; the selected-tab-changed arguments derive from it as 053's order item dialog reads them.
Namespace Infragistics.Win.UltraWinTabControl
    Public Class TabEventArgs : Inherits EventArgs
        Public Sub New(tab As UltraTab)
            Me.Tab = tab
        End Sub
        Public ReadOnly Property Tab As UltraTab
    End Class
End Namespace
