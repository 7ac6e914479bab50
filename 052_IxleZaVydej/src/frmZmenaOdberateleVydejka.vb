''' <summary>
''' Dialog for choosing a contact, confirmed with OK or dismissed with Storno. Both buttons set
''' DialogResult and close, and the closing handler refuses an OK close while AX_Zakaznik1.IDKontakt
''' is -1, the value treated as no odběratel chosen.
''' </summary>
Public Class frmZmenaOdberateleVydejka
    Inherits Ixleza.Controls.IForm

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click

        Me.DialogResult = Windows.Forms.DialogResult.OK

        'Dame pokyn k zavreni
        Me.Close()

    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click

        'Nedelame nic, jen zavreme okno
        Me.DialogResult = Windows.Forms.DialogResult.Cancel

        'Dame pokyn k zavreni
        Me.Close()

    End Sub

    Private Sub frmZmenaOdberatele_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then
            If AX_Zakaznik1.IDKontakt = -1 Then
                Ixleza.Controls.UI.MsgboxTranslated("Není nastaven odběratel", MsgBoxStyle.Information, Nothing, "")
                e.Cancel = True
                ' Reset so the refused close does not leave OK as the dialog's result.
                Me.DialogResult = Windows.Forms.DialogResult.None
            End If
        End If

    End Sub

    Sub New()
        InitializeComponent()

        ' ### SystemResources ###
        Core.NETCore.SystemResources.ResourceManager.RegisterForm(Me)
    End Sub
End Class
