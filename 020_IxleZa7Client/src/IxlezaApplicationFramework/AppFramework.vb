' Program entry point: creates one IxlezaAppFramework, keeps it in a module field, then runs it.
Imports IxleZa._7.Client.IxlezaApplicationFramework

Namespace IxlezaApplicationFramework
Public Module AppFramework
    Public WithEvents ActiveFramework As IxlezaAppFramework

    ''' <summary>
    ''' Single-threaded apartment, as COM-based UI components require.
    ''' </summary>
    <STAThread()>
    Public Sub Main()
        ActiveFramework = New IxlezaAppFramework
        ActiveFramework.RunFramework()
    End Sub

End Module
End Namespace
