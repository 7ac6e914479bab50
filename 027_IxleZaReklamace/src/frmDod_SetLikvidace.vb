''' <summary>
''' Dialog for setting a date with a checkbox: ticking the checkbox fills the date picker with the
''' current date and time, and unticking assigns Nothing to it. The two buttons close the form with
''' OK or Cancel as its DialogResult.
''' </summary>
Public Class frmDod_SetLikvidace

    Private Sub chkDOD_Likvidace_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkDOD_Likvidace.CheckedChanged
        Set_Tlacitka()

        ' Ticking stamps the moment of the click, so any earlier picker value is overwritten.
        If chkDOD_Likvidace.Checked Then
            dtDOD_Likvidace.Value = Now
        ElseIf chkDOD_Likvidace.Checked = False Then
            dtDOD_Likvidace.Value = Nothing
        End If
    End Sub

    Private Sub Set_Tlacitka()

    End Sub

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        Set_Tlacitka()
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        ' When the form is opened with ShowDialog, the DialogResult set before Close is the value
        ' ShowDialog returns.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
