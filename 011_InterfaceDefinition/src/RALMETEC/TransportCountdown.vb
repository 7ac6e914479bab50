' Serializable timing snapshot: a CurrentTransport string with the TimeSpan remaining, and a
' NextTransport string with its DateTime. The constructor copies all four values as given; no
' relation between them is computed or checked.
Namespace RALMETEC
<Serializable()> _
Public Class TransportCountdown

    Public Property CurrentTransport As String = String.Empty
    Public Property CurrentTransportRemaining As TimeSpan
    Public Property NextTransport As String = String.Empty
    Public Property NextTransportTime As DateTime

    Public Sub New(ByVal currentTransport As String, ByVal currentTransportRemaining As TimeSpan, ByVal nextTransport As String, ByVal nextTransportTime As DateTime)
        Me.CurrentTransport = currentTransport
        Me.CurrentTransportRemaining = currentTransportRemaining
        Me.NextTransport = nextTransport
        Me.NextTransportTime = nextTransportTime
    End Sub


End Class
End Namespace
