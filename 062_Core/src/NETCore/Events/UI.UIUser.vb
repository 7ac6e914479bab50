Namespace NETCore.Events
Partial Public Class UI
    ''' <summary>
    ''' Stav prihlaseneho uzivatele tohoto klienta (LogInUser ho nastavi na Login).
    ''' </summary>
    Public Class UIUser
        Public Shared Property UserState As Enums.ConnectedUserState = Enums.ConnectedUserState.Logout
    End Class
End Class
End Namespace
