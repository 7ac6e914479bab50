''' <summary>
''' The main window as the parts reach it (MainForm.GetNew): its progress bar and cursor, which
''' no test shows. 020's MainForm stands here until 020 is in the build.
''' </summary>
Public Class NoMainForm
    Implements Core.NETCore.UserInterface.IMainForm
    Public Sub RaiseProgress() Implements Core.NETCore.UserInterface.IMainForm.RaiseProgress
    End Sub
    Public Sub RaiseProgress(Level As Core.NETCore.UserInterface.ProgressLevel) Implements Core.NETCore.UserInterface.IMainForm.RaiseProgress
    End Sub
    Public Sub RaiseProgress(Max As Integer, Val As Integer, Text As String) Implements Core.NETCore.UserInterface.IMainForm.RaiseProgress
    End Sub
    Public Sub RaiseProgress(Max As Integer, Val As Integer, Text As String, ByRef Canceled As Boolean, AllowCancel As Boolean) Implements Core.NETCore.UserInterface.IMainForm.RaiseProgress
    End Sub
    Public Sub SetCursor(c As Cursor) Implements Core.NETCore.UserInterface.IMainForm.SetCursor
    End Sub
    ''' <summary>The part's window is shown on its own.</summary>
    Public Sub AddForm(f As Ixleza.Controls.IForm) Implements Core.NETCore.UserInterface.IMainForm.AddForm
        f.Show()
    End Sub
End Class
