Namespace NETCore.UI.DrawFilters
''' <summary>
''' Filtr kresleni mrizky, ktery potlaci obdelnik fokusu (teckovany ramecek aktivni bunky).
''' </summary>
Public Class NoFocusRect
    Implements Infragistics.Win.IUIElementDrawFilter

    Public Function GetPhasesToFilter(ByRef drawParams As Infragistics.Win.UIElementDrawParams) As Infragistics.Win.DrawPhase Implements Infragistics.Win.IUIElementDrawFilter.GetPhasesToFilter
        Return Infragistics.Win.DrawPhase.BeforeDrawFocus
    End Function

    ''' <summary>True: fokus se nekresli.</summary>
    Public Function DrawElement(drawPhase As Infragistics.Win.DrawPhase, ByRef drawParams As Infragistics.Win.UIElementDrawParams) As Boolean Implements Infragistics.Win.IUIElementDrawFilter.DrawElement
        Return True
    End Function
End Class
End Namespace
