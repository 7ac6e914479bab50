''' <summary>
''' On load, the form calls Nacist on its Synaptic_Zapocty_Seznam1 control, with no other logic of
''' its own.
''' </summary>
Public Class FrmSeznamZapoctu
    Inherits Ixleza.Controls.IForm

    Private Sub FrmSeznamZapoctu_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Synaptic_Zapocty_Seznam1.Nacist()
    End Sub

End Class
