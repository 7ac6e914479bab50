' Draw filter that raises rendering quality for the text and masked-edit elements of the date-time
' editor. GetPhasesToFilter sets smoothing, ClearType grid-fit text and compositing quality on the
' element's Graphics as a side effect, then requests the after-draw phase. DrawElement's
' expression ends in OrElse True, so it returns True for every phase and element.
Imports Infragistics.Win

Public Class IDateTimeEditorDrawFilter
    Implements IUIElementDrawFilter

#Region "IUIElementDrawFilter Members"

    Public Function DrawElement(drawPhase As DrawPhase, ByRef drawParams As UIElementDrawParams) As Boolean Implements IUIElementDrawFilter.DrawElement

        Return Not (CInt(drawPhase) = 65536 And TypeOf drawParams.Element Is IUIElementTextProvider) OrElse True

    End Function

    Public Function GetPhasesToFilter(ByRef drawParams As UIElementDrawParams) As DrawPhase Implements IUIElementDrawFilter.GetPhasesToFilter

        If TypeOf drawParams.Element Is TextUIElement Or TypeOf drawParams.Element Is UltraWinMaskedEdit.MaskedEditUIElement Then
                drawParams.Graphics.SmoothingMode = System.Drawing.Drawing2D.SmoothingMode.HighQuality
                drawParams.Graphics.TextRenderingHint = System.Drawing.Text.TextRenderingHint.ClearTypeGridFit
                drawParams.Graphics.CompositingQuality = System.Drawing.Drawing2D.CompositingQuality.HighQuality
        End If

        Return Infragistics.Win.DrawPhase.AfterDrawElement
        ' Here we specify the draw phases that we want to intercept in the DrawElement Method.

    End Function
#End Region
End Class
