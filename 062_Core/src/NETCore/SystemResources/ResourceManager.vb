Namespace NETCore.SystemResources
''' <summary>
''' Otevrena okna casti: RegisterForm okno zapise, po zavreni ho vyradi.
''' </summary>
Public Class ResourceManager

    Private Shared ReadOnly iForms As New List(Of Form)

    Public Shared Sub RegisterForm(ByVal Form As Form)
        If Form Is Nothing OrElse iForms.Contains(Form) Then Return
        iForms.Add(Form)
        AddHandler Form.FormClosed, Sub() iForms.Remove(Form)
    End Sub

End Class
End Namespace
