''' <summary>
''' Dialog that fills nm_Mnozstvi with the given quantity, or zero when none is passed; the OK and
''' Storno buttons close the form with DialogResult OK or Cancel for the caller to check.
''' </summary>
Public Class frmChangePositionQuantity
    Public Sub New(Optional ByVal Quantity As Double = 0)
        InitializeComponent()
        nm_Mnozstvi.Value = Quantity
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
