' Suppresses the focus rectangle that Infragistics controls draw.
Namespace DrawFilters
Public Class NoFocusRect
    Implements Infragistics.Win.IUIElementDrawFilter

    Public Function DrawElement(ByVal drawPhase As Infragistics.Win.DrawPhase, ByRef drawParams As Infragistics.Win.UIElementDrawParams) As Boolean Implements Infragistics.Win.IUIElementDrawFilter.DrawElement
        ' Returning True marks the phase as handled, so the default focus rectangle is skipped.
        Return True
    End Function

    Public Function GetPhasesToFilter(ByRef drawParams As Infragistics.Win.UIElementDrawParams) As Infragistics.Win.DrawPhase Implements Infragistics.Win.IUIElementDrawFilter.GetPhasesToFilter
        ' BeforeDrawFocus is the only phase requested, so all other drawing stays as normal.
        Return Infragistics.Win.DrawPhase.BeforeDrawFocus
    End Function
End Class
End Namespace
