''' <summary>
''' When this class loads, it calls Nacist on its Synaptic_Banka_Prikazy1 control, whose own Load
''' handler does nothing.
''' </summary>
Public Class SeznamPrikazu

    Private Sub SeznamPrikazu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Synaptic_Banka_Prikazy1.Nacist()
    End Sub

    Private Sub Synaptic_Banka_Prikazy1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Synaptic_Banka_Prikazy1.Load

    End Sub
End Class
