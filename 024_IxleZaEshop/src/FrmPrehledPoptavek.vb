''' <summary>
''' When the form loads, it calls Nacist on its Synaptic_Eshop_Prehled_Poptavky1 member.
''' </summary>
Public Class FrmPrehledPoptavek

    Private Sub FrmPrehledPoptavek_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        'nacteni dat
        Synaptic_Eshop_Prehled_Poptavky1.Nacist()

    End Sub
End Class
