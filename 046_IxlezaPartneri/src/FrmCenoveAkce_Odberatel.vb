Public Class FrmCenoveAkce_Odberatel

    Public Sub New(ByVal IDKontakt As Integer)
        InitializeComponent()
        Me.CenoveAkce_Odberatel1.Nacist(IDKontakt)
    End Sub

    Private Sub CloseDialog() Handles CenoveAkce_Odberatel1.Close
        ' Setting DialogResult closes a modal dialog, the same as BtnCancel.
        Me.DialogResult = DialogResult.Cancel
    End Sub
End Class
