' Exposes a shared AutoConnect flag for connection behaviour.
Imports Microsoft.Win32

Public Class Setting
    Public Shared Property AutoConnect() As Boolean
        Get

        End Get
        Set(ByVal value As Boolean)

        End Set
    End Property

End Class
