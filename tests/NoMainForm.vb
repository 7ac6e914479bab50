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
    ''' <summary>No test opens a module by its key through this double; the start steps do nothing.</summary>
    Public Sub RunModule(Key As String) Implements Core.NETCore.UserInterface.IMainForm.RunModule
    End Sub
    Public Sub RunModule(Key As String, NewWindow As Boolean) Implements Core.NETCore.UserInterface.IMainForm.RunModule
    End Sub
    Public Sub ActivateForm(Type As Type) Implements Core.NETCore.UserInterface.IMainForm.ActivateForm
    End Sub
    Public Function ExistsFormType(Type As Type) As Boolean Implements Core.NETCore.UserInterface.IMainForm.ExistsFormType
        Return False
    End Function
    Public Sub CancelCurrentOperation() Implements Core.NETCore.UserInterface.IMainForm.CancelCurrentOperation
    End Sub
    Public ReadOnly Property GetMenuTree As Ixleza.Controls.IExplorerBar Implements Core.NETCore.UserInterface.IMainForm.GetMenuTree
    Public Sub Load_HlavniNabidka() Implements Core.NETCore.UserInterface.IMainForm.Load_HlavniNabidka
    End Sub
    Public Sub Load_StrediskaSklady() Implements Core.NETCore.UserInterface.IMainForm.Load_StrediskaSklady
    End Sub
    Public Sub Load_VisualStyles() Implements Core.NETCore.UserInterface.IMainForm.Load_VisualStyles
    End Sub
    Public Sub Load_Favorites() Implements Core.NETCore.UserInterface.IMainForm.Load_Favorites
    End Sub
    Public Sub Load_InterfaceSetting() Implements Core.NETCore.UserInterface.IMainForm.Load_InterfaceSetting
    End Sub
    Public Sub Load_Communicator() Implements Core.NETCore.UserInterface.IMainForm.Load_Communicator
    End Sub
    Public Sub Load_Welcome() Implements Core.NETCore.UserInterface.IMainForm.Load_Welcome
    End Sub
End Class
