Namespace NETCore.Communicator
''' <summary>
''' Drzi komunikator, ktery program preda pri startu (MapClasses: SetNew).
''' </summary>
Public Class Controller
    Private Shared iCommunicator As IxlezaInterface_Communicator

    Public Shared Sub SetNew(ByVal Communicator As IxlezaInterface_Communicator)
        iCommunicator = Communicator
    End Sub

    Public Shared ReadOnly Property GetNew() As IxlezaInterface_Communicator
        Get
            Return iCommunicator
        End Get
    End Property
End Class
End Namespace
