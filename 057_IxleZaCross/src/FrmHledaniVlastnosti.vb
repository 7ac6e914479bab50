''' <summary>
''' On load, the form calls Nacist on Synaptic_Cross_Vlastnosti_Hledani1.
''' </summary>
Public Class FrmHledaniVlastnosti

    Private Sub FrmHledaniVlastnosti_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Synaptic_Cross_Vlastnosti_Hledani1.Nacist()
    End Sub
End Class
