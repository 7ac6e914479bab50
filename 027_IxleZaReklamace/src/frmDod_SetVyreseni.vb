''' <summary>
''' Dialog for marking a supplier resolution and its date. Set_Tlacitka keeps the date field's
''' enabled state and icon in step with the check box, and toggling the box also fills the date with
''' the current time or clears it.
''' </summary>
Public Class frmDod_SetVyreseni

    Private Sub Set_Tlacitka()
        If Me.chkVyresenoDodavatel.Checked Then
            dtVyresenoDodavatel.Appearance.Image = My.Resources.Security_Check 'Je fajfka
            Me.dtVyresenoDodavatel.Enabled = True 'Datum je povoleno zadat
        Else
            dtVyresenoDodavatel.Appearance.Image = Nothing
            Me.dtVyresenoDodavatel.Enabled = False 'Datum neni povoleno zadat
        End If
    End Sub

    Private Sub chkVyresenoDodavatel_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkVyresenoDodavatel.CheckedChanged
        Set_Tlacitka()

        ' Set_Tlacitka has already run above, so a checked box has enabled the date field before
        ' it receives the value.
        If chkVyresenoDodavatel.Checked Then
            dtVyresenoDodavatel.Value = Now()
        ElseIf chkVyresenoDodavatel.Checked = False Then
            dtVyresenoDodavatel.Value = Nothing
        End If
    End Sub

    Public Sub New()
        InitializeComponent()

        ' No CheckedChanged fires at construction, so this call aligns the date field with the
        ' check box's initial state.
        Set_Tlacitka() 'Buttony nastaveni podle hodnoty button
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        ' Setting DialogResult lets a ShowDialog caller tell OK from Storno.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
