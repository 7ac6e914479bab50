''' <summary>
''' Turns painting of a Windows Forms control off and on by sending WM_SETREDRAW through user32.
''' SuspendDrawing and the one-argument ResumeDrawing act only on visible controls and are meant to
''' be called as a pair.
''' </summary>
Public Module Painting
    Private Const WM_SETREDRAW As Integer = &HB
    Public Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hWnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByVal lParam As Integer) As Integer
    ''' <summary>
    ''' A wParam of 1 turns redrawing back on. Refresh then paints whatever changed while drawing
    ''' was off.
    ''' </summary>
    Public Sub ResumeDrawing(ByVal Target As Control, ByVal Redraw As Boolean)
        SendMessage(Target.Handle, WM_SETREDRAW, 1, 0)
        If Redraw Then Target.Refresh()
    End Sub
    Public Sub SuspendDrawing(ByVal Target As System.Windows.Forms.Control)
        ' Hidden controls are skipped, so nothing is suspended for them.
        If Target.Visible Then
            SendMessage(Target.Handle, WM_SETREDRAW, 0, 0)
        End If
    End Sub
    Public Sub ResumeDrawing(ByVal Target As System.Windows.Forms.Control)
        If Target.Visible Then
            ResumeDrawing(Target, True)
        End If
    End Sub
End Module
