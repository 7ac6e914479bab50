Namespace NETCore.ThreadProcessing
''' <summary>
''' Prehled procesu bezicich na serveru (_Sysevents_Processes: naplanovane ulohy ostatnich
''' klientu).
''' </summary>
Public Class ProcessManager

    ''' <summary>
    ''' Vyvola se, kdyz RefreshRemoteProcesses najde jinou sadu bezicich procesu nez minule.
    ''' </summary>
    Public Event OnRemoteProcessStateChange()

    Private iRemoteProcesses As New List(Of Integer)

    ''' <summary>
    ''' ID procesu bezicich na serveru pri poslednim RefreshRemoteProcesses.
    ''' </summary>
    Public ReadOnly Property RemoteProcesses As List(Of Integer)
        Get
            Return iRemoteProcesses
        End Get
    End Property

    ''' <summary>
    ''' Znovu nacte bezici procesy ze serveru.
    ''' </summary>
    Public Sub RefreshRemoteProcesses()
        Dim Current As New List(Of Integer)
        Dim cm As New SqlCommand("SELECT ID FROM _Sysevents_Processes with (nolock) ORDER BY ID", Database.Connection)
        Dim rd As SqlDataReader = Nothing
        Try
            rd = cm.ExecuteReader
            While rd.Read
                Current.Add(CInt(rd("ID")))
            End While
        Finally
            Database.Close(rd, cm)
        End Try
        Dim Changed As Boolean = Not Current.SequenceEqual(iRemoteProcesses)
        iRemoteProcesses = Current
        If Changed Then RaiseEvent OnRemoteProcessStateChange()
    End Sub

End Class
End Namespace
