''' <summary>
''' A form whose start button passes the year chosen in nm_Rok1 to Synaptic_Grafy1, then rebinds
''' that control.
''' </summary>
Public Class G_ObratyOsob
    Inherits Ixleza.Controls.IForm

    Private Sub BtnStart1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStart1.Click
        ' The year control's value is converted with CInt before it is passed.
        Synaptic_Grafy1.gr_Obraty_Osoby_Mesice(CInt(nm_Rok1.Value))
        ' Binding runs only after the year-based call, so the display reflects the chosen year.
        Synaptic_Grafy1.DataBind()
    End Sub

End Class
