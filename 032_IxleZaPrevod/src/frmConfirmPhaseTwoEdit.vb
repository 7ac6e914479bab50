''' <summary>
''' Modal dialog that shows the issued quantity and its unit, lets the user edit the received
''' quantity up to that amount, and reports OK or Cancel through DialogResult.
''' </summary>
Public Class frmConfirmPhaseTwoEdit

    Public Sub New(ByVal MJVydej As Double, ByVal MJPrijem As Double, ByVal MJ As String)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        lblMnozstviVydej.Text = Format(MJVydej, "#0.00")
        nmPrijem.Value = MJPrijem
        lblMJ1.Text = MJ
        lblMJ2.Text = MJ

        ' The issued quantity caps the received quantity.
        nmPrijem.MaxValue = MJVydej
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        DialogResult = Windows.Forms.DialogResult.OK
        Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    Private Sub frmConfirmPhaseTwoEdit_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' Selecting the text on each activation lets typing replace the proposed value directly.
        nmPrijem.SelectAll()
        nmPrijem.Focus()
    End Sub

End Class
