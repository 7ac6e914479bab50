' Forwards changes to two form controls only once FrmLoaded is true, so change events raised
' earlier do nothing.
Imports Ixleza.Controls
Imports Core.NETCore.Estates
Imports Infragistics.Win.UltraWinEditors


Partial Public Class FrmMajetek
    Inherits NForm

    Private Sub OptOdpisRovnomerny_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptOdpisRovnomerny.CheckedChanged
        If FrmLoaded Then
            UpdateDruhOdpisu()
        End If
    End Sub

    Private Sub UpdateOdpisovaSkupina()
        ' With no item selected, nothing is stored.
        If cboOdpisovaSkupina.SelectedItem Is Nothing Then Return
        ' Passes the form's ID and the selected item's DataValue, converted with CInt, to Estate.
        Estate.UpdateOdpisovaSkupina(ID, CInt(cboOdpisovaSkupina.SelectedItem.DataValue))
    End Sub

    Private Sub cboOdpisovaSkupina_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboOdpisovaSkupina.ValueChanged
        If FrmLoaded Then
            UpdateOdpisovaSkupina()
        End If
    End Sub


End Class
