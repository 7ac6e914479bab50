''' <summary>
''' A form that, when loaded, calls Nacist on its Synaptic_Inventury1 control.
''' </summary>
Public Class FrmList_Inventury

    Private Sub SeznamInventur_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Synaptic_Inventury1.Nacist()
    End Sub

End Class
