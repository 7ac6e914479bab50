Namespace NETCore.UserInterface
''' <summary>
''' Zobrazuje okna casti: okno se otevre nad formularem, na kterem lezi Owner (bez Owner samostatne).
''' Owner muze byt i trida, ktera neni ovladacem (PCL casti): okno je pak samostatne.
''' </summary>
Public Class FormManager

    Public Shared Sub Show(ByVal Form As Form, ByVal Owner As Object)
        Dim OwnerControl As Control = TryCast(Owner, Control)
        Dim OwnerForm As Form = If(OwnerControl Is Nothing, Nothing, OwnerControl.FindForm)
        If OwnerForm Is Nothing OrElse OwnerForm Is Form Then Form.Show() Else Form.Show(OwnerForm)
    End Sub

    ''' <summary>Okno casti ve vlastnim okne (jako Show).</summary>
    Public Shared Sub ShowInWindow(ByVal Form As Form, ByVal Owner As Object)
        Show(Form, Owner)
    End Sub

    ''' <summary>Hlavni okno programu, jak je preda start (MapClasses).</summary>
    Public Shared Property MainForm As IMainForm

End Class
End Namespace
