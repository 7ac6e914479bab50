''' <summary>
''' Prikaz SQL s kratsim casovym limitem, jak ho casti volaji (Core.IxlezaSQLCommand); je to
''' Core.Shared.IxlezaSQLCommand z 038.
''' </summary>
Public Class IxlezaSQLCommand
    Inherits Global.Core.Shared.IxlezaSQLCommand
    Public Sub New()
        MyBase.New()
    End Sub
    Public Sub New(cmdText As String)
        MyBase.New(cmdText)
    End Sub
    Public Sub New(cmdText As String, connection As SqlConnection)
        MyBase.New(cmdText, connection)
    End Sub
End Class
