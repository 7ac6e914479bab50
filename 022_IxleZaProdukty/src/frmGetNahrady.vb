' Shows a replacement-product picker set up from group, partner and recipient IDs, and lets an OK
' close go through only when a product has been chosen.
Imports Ixleza.Controls

Public Class frmGetNahrady

    Sub New(ByVal IDSkupina As Integer, ByVal IDPartner As Integer, ByVal IDPrijemce As Integer)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        CtlReplacing1.initreplacing(IDSkupina, IDPartner, IDPrijemce, 1)

    End Sub

    Private Sub frmGetNahrady_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Only OK closes are checked, so Storno or the window's close box always close the form.
        If Me.DialogResult = Windows.Forms.DialogResult.OK AndAlso Not ValidateForm() Then
            e.Cancel = True
            ' Resetting DialogResult keeps the form open and stops a later close from still
            ' reporting OK.
            Me.DialogResult = Windows.Forms.DialogResult.None
        End If

    End Sub

    Private Function ValidateForm() As Boolean
        ' An IDProdukt below 1 counts as no selection.
        If CtlReplacing1.IDProdukt < 1 Then
            UI.MsgboxTranslated("Není vybrána žádná náhrada.", MsgBoxStyle.Information, Nothing, "")
            Return False
        End If

        Return True
    End Function

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        ' Close raises FormClosing, where the selection is checked.
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
