''' <summary>
''' Modal dialog that closes with OK or Cancel, where OK is refused in FormClosing until
''' AX_Zakaznik1 holds a contact, keeping the form open.
''' </summary>
Public Class frmZmenaOdberatele

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub frmZmenaOdberatele_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' An IDKontakt of -1 counts as no contact; only OK closes are checked.
        If Me.DialogResult = Windows.Forms.DialogResult.OK AndAlso AX_Zakaznik1.IDKontakt = -1 Then
            Ixleza.Controls.UI.MsgboxTranslated("Není nastaven odběratel", MsgBoxStyle.Information, Nothing, "")
            e.Cancel = True
            ' Resetting to None keeps the modal form open and stops the caller from receiving OK.
            Me.DialogResult = Windows.Forms.DialogResult.None
        End If
    End Sub

    Public Sub New()
        InitializeComponent()
        Core.NETCore.SystemResources.ResourceManager.RegisterForm(Me)
    End Sub

End Class
