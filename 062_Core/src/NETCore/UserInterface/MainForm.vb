Namespace NETCore.UserInterface
''' <summary>
''' Drzi hlavni okno, ktere program preda pri startu (MapClasses: SetNew).
''' </summary>
Public Class MainForm
    Private Shared iMainForm As IMainForm

    Public Shared Sub SetNew(ByVal Form As IMainForm)
        iMainForm = Form
    End Sub

    Public Shared ReadOnly Property GetNew() As IMainForm
        Get
            Return iMainForm
        End Get
    End Property
End Class
End Namespace
