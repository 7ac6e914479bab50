''' <summary>
''' Merges two product groups chosen in two pickers. The constructor presets the second picker with
''' the passed group ID. The confirm button checks that both groups are chosen and differ, then asks
''' for confirmation quoting the first picker's item code, and calls SloucitSkupiny with options
''' from two checkboxes. Success closes the dialog with OK, and cancel closes it with Cancel.
''' </summary>
Public Class frmMerge

    Public Sub New(ByVal IDSkupina As Integer)
        MyBase.New()
        InitializeComponent()

        ' Only the second picker is preset; the first must still be chosen before confirming.
        Polozka_Produkt2.IDSkupina = IDSkupina
    End Sub

    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        ' An ID below 1 means no group was picked, and each check returns at its first failure.
        If Polozka_Produkt1.IDSkupina < 1 Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(877), MsgBoxStyle.Information + MsgBoxStyle.OkOnly, Nothing, "")
            Exit Sub
        End If
        If Polozka_Produkt2.IDSkupina < 1 Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(878), MsgBoxStyle.Information + MsgBoxStyle.OkOnly, Nothing, "")
            Exit Sub
        End If
        ' A group is never merged with itself.
        If Polozka_Produkt2.IDSkupina = Polozka_Produkt1.IDSkupina Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(879), MsgBoxStyle.Information + MsgBoxStyle.OkOnly, Nothing, "")
            Exit Sub
        End If

        If Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(880) & vbNewLine & Translator.LocalizedString(881) & Polozka_Produkt1.txt_KodZbozi.Text & vbNewLine & Translator.LocalizedString(882), MsgBoxStyle.YesNo + MsgBoxStyle.OkOnly, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub

        ' The fourth argument is always True. On failure the form stays open so the user can
        ' adjust and retry.
        If Core.NETCore.Produkty.Slucovani.SloucitSkupiny(Polozka_Produkt1.IDSkupina, Polozka_Produkt2.IDSkupina, chkUcto.Checked, True, chkLocations.Checked) Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(883), MsgBoxStyle.Information + MsgBoxStyle.OkOnly, Nothing, "")
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Else
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(884), MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, Nothing, "")
        End If
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
