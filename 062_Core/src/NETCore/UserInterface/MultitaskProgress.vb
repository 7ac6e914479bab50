Namespace NETCore.UserInterface
''' <summary>Okno s prubehy vice uloh, jak ho volajici drzi (UI.Multitask je jeho okno MultitaskForm).</summary>
Public Class MultitaskProgress
    Inherits UI.TaskForm
End Class
End Namespace
