Namespace NETCore.UserInterface
''' <summary>
''' Zobrazuje okna, ktera casti otviraji (nemodalne).
''' </summary>
Public Class FormManager
    ''' <summary>
    ''' Zobrazi okno; kdyz volajici lezi v okne, je to okno jeho vlastnikem.
    ''' </summary>
    Public Shared Sub Show(ByVal frm As Form, ByVal Caller As Object)
        Dim Owner As Form = Nothing
        If TypeOf Caller Is Control Then Owner = CType(Caller, Control).FindForm
        If Owner IsNot Nothing AndAlso Owner IsNot frm AndAlso Owner.Visible Then
            frm.Show(Owner)
        Else
            frm.Show()
        End If
    End Sub
End Class
End Namespace
