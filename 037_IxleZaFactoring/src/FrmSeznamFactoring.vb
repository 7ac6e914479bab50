''' <summary>
''' Form whose Load handler calls Factoring_Seznam1.Nacist once, when the form loads.
''' </summary>
Public Class FrmSeznamFactoring

    Private Sub FrmSeznamFactoring_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Factoring_Seznam1.Nacist()

    End Sub
End Class
