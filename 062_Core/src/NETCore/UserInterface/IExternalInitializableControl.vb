Namespace NETCore.UserInterface
''' <summary>
''' Prvek (zalozka), ktery se nacte az pri prvnim zobrazeni; IsInitialized rika, zda uz nacten je.
''' </summary>
Public Interface IExternalInitializableControl
    Property IsInitialized As Boolean
End Interface
End Namespace
