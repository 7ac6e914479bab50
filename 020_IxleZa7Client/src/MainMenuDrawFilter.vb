' A draw filter for an Infragistics explorer bar: GetPhasesToFilter sets high-quality smoothing,
' ClearType text and compositing on each element's Graphics, then picks a phase for the element.
' Group headers get the same phase value that DrawElement checks for, and in that phase collapsed
' group headers other than the last get a solid bottom border.
Imports Infragistics.Win

Public Class MainMenuDrawFilter
    Implements IUIElementDrawFilter
 

    Public Function DrawElement(ByVal drawPhase As Infragistics.Win.DrawPhase, ByRef drawParams As Infragistics.Win.UIElementDrawParams) As Boolean Implements Infragistics.Win.IUIElementDrawFilter.DrawElement
        ' Acts only when the phase is the one GetPhasesToFilter returns for group headers and the
        ' element is a group header.
        If drawPhase = CType(65536, Infragistics.Win.DrawPhase) And TypeOf drawParams.Element Is Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroupHeaderUIElement Then
            Dim groupUIElement As UltraWinExplorerBar.UltraExplorerBarGroupHeaderUIElement = drawParams.Element
            ' Skips the last group: with three groups, indexes 0 and 1 pass (below 2) and index 2
            ' does not.
            If groupUIElement.Group.Index < groupUIElement.ExplorerBar.Groups.Count - 1 Then
                If Not CType(drawParams.Element, Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroupHeaderUIElement).Group.Expanded Then
                    ' Draw the bottom border.
                    drawParams.DrawBorders(UIElementBorderStyle.Solid, Border3DSide.Bottom, Color.FromArgb(46, 63, 71), Color.Crimson, drawParams.Element.RectInsideBorders, drawParams.Element.RectInsideBorders)
                End If
            End If
            Return True
        Else
            ' Do nothing.
            Return True
        End If
    End Function

    Public Function GetPhasesToFilter(ByRef drawParams As Infragistics.Win.UIElementDrawParams) As Infragistics.Win.DrawPhase Implements Infragistics.Win.IUIElementDrawFilter.GetPhasesToFilter
        ' Set high-quality drawing and ClearType for fonts.
        drawParams.Graphics.SmoothingMode = Drawing.Drawing2D.SmoothingMode.HighQuality
        ' These settings are made on every element's Graphics, before the element type is checked.
        drawParams.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.ClearTypeGridFit
        drawParams.Graphics.CompositingQuality = Drawing.Drawing2D.CompositingQuality.HighQuality
        ' Return different draw phases - group header elements and other elements in explorer bar.
        If TypeOf drawParams.Element Is Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroupHeaderUIElement Then
            Return CType(65536, Infragistics.Win.DrawPhase)
        Else
            Return CType(32768, Infragistics.Win.DrawPhase)
        End If
    End Function
End Class
