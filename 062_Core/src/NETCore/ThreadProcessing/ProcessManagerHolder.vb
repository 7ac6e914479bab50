Namespace NETCore.ThreadProcessing
''' <summary>
''' Jediny ProcessManager aplikace.
''' </summary>
Public Class ProcessManagerHolder
    Public Shared ReadOnly Property ActiveProcessManager As New ProcessManager
End Class
End Namespace
