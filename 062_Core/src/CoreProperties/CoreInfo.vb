Namespace CoreProperties
''' <summary>
''' Informace o behu aplikace.
''' </summary>
Public Class CoreInfo
    ''' <summary>
    ''' Start nastavi AP_WORKING po prihlaseni, konec aplikace AP_ENDING.
    ''' </summary>
    Public Shared Property State As Core.Enums.SystemState = Core.Enums.SystemState.AP_STARTING
End Class
End Namespace
