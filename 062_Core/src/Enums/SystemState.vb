Namespace Enums
''' <summary>
''' Stav aplikace, ktery drzi CoreProperties.CoreInfo.State.
''' </summary>
Public Enum SystemState
    AP_STARTING = 0
    AP_WORKING = 1
    AP_ENDING = 2
End Enum
End Namespace
