Namespace NETCore.UserInterface.Progress
''' <summary>
''' Objekt, ktery hlasi prubeh dlouhe prace (vykazy ucetnictvi): zacatek, hlavni a dilci prubeh, konec.
''' </summary>
Public Interface IProgress
    Event OnStart()
    Event MainProgressChanged(Maximum As Integer, Value As Integer, Text As String)
    Event SubProgressChanged(Maximum As Integer, Value As Integer, Text As String)
    Event OnEnd()
End Interface
End Namespace
