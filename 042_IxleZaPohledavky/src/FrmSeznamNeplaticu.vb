''' <summary>
''' When the form loads, it calls Nacist on its Synaptic_Neplatici_Seznam1 member.
''' </summary>
Public Class FrmSeznamNeplaticu
    Private Sub FrmSeznamNeplaticu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Synaptic_Neplatici_Seznam1.Nacist()
    End Sub
End Class
