Namespace NETCore.UserInterface
''' <summary>
''' Zobrazuje okna casti: okno se otevre nad formularem, na kterem lezi Owner (bez Owner samostatne).
''' </summary>
Public Class FormManager

    Public Shared Sub Show(ByVal Form As Form, ByVal Owner As Control)
        Dim OwnerForm As Form = If(Owner Is Nothing, Nothing, Owner.FindForm)
        If OwnerForm Is Nothing Then Form.Show() Else Form.Show(OwnerForm)
    End Sub

End Class
End Namespace
