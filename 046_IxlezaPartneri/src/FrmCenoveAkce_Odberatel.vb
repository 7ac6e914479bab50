Public Class FrmCenoveAkce_Odberatel

    Public Sub New(ByVal IDKontakt As Integer)
        InitializeComponent()
        Me.CenoveAkce_Odberatel1.Nacist(IDKontakt)
    End Sub

    Private Sub CloseDialog() Handles CenoveAkce_Odberatel1.Close
        ' A pick (Unlock, Lock, Default) closes the modal dialog with OK; BtnCancel closes it with Cancel.
        Me.DialogResult = DialogResult.OK
    End Sub
End Class
