Namespace NETCore.ThreadProcessing
''' <summary>
''' Zobrazeni spravce procesu.
''' </summary>
Public Class UI
    ''' <summary>Otevre spravce procesu bezicich na serveru.</summary>
    Public Shared Sub ShowProcessManager()
        Dim f As New frmProcessManager
        f.Show()
    End Sub
End Class
End Namespace
