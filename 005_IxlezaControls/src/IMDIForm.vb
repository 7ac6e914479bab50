''' <summary>
''' Main window of the application: an IForm that holds the screens as MDI children. The caption,
''' main panel and tab controller hook its KeyDown, so KeyPreview is on.
''' </summary>
Public Class IMDIForm
    Inherits IForm

    Public Sub New()
        IsMdiContainer = True
        KeyPreview = True
    End Sub
End Class
