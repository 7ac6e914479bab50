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

    ''' <summary>Kurzor hlavniho okna (bez hlavniho okna nic).</summary>
    Public Shared Sub SetCursor(ByVal c As System.Windows.Forms.Cursor)
        If iMainForm IsNot Nothing Then iMainForm.SetCursor(c)
    End Sub
End Class
End Namespace
