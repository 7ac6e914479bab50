Namespace NETCore.PBX
''' <summary>
''' Telefonni ustredna z pohledu klienta.
''' </summary>
Public Class UI
    ''' <summary>
    ''' Linka, na ktere je prihlaseny uzivatel; -1 = zadna.
    ''' </summary>
    Public Shared Property CurrentUserLine As Integer = -1
End Class
End Namespace
