' Collects an encryption key: the combo offers four algorithms, the key is typed twice, and the
' closing handler checks it before the dialog may close. OK and Cancel only set DialogResult and
' close. The closing handler then leaves the accepted key in Tag, or an empty Tag for any other
' result, so the caller reads Tag after the dialog returns.
Imports System.ComponentModel
Imports Core.IO.Files

Public Class FrmEncrypt

    'Konstruktor formuláře
    Public Sub New()
        'nutné pro inicializaci formuláře
        InitializeComponent()

        'doplnění obsahu comba s algoritmy
        CboAlgoritmus.Items.Add(Enums.CryptoAlgorithm.Rijndael, Enums.CryptoAlgorithm.Rijndael.ToString)
        CboAlgoritmus.Items.Add(Enums.CryptoAlgorithm.DES, Enums.CryptoAlgorithm.DES.ToString)
        CboAlgoritmus.Items.Add(Enums.CryptoAlgorithm.TripleDES, Enums.CryptoAlgorithm.TripleDES.ToString)
        CboAlgoritmus.Items.Add(Enums.CryptoAlgorithm.RC2, Enums.CryptoAlgorithm.RC2.ToString)
        ' Index 0 is Rijndael, the first item added.
        CboAlgoritmus.SelectedIndex = 0

        'nastaveni focusu na pole
        TxtKlic.Focus()
    End Sub

    'Tagy metody a nastavovacie rutiny pre pracu s udajmi z uzivatelskeho interfejsu
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub FrmGetKey_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles Me.Closing
        Select Case Me.DialogResult
            Case Windows.Forms.DialogResult.OK
                ' A blank or all-space key is refused, but the untrimmed text is what gets
                ' compared and stored.
                If Trim(TxtKlic.Text) <> "" Then
                    If TxtKlic.Text = TxtKlic2.Text Then
                        Me.Tag = TxtKlic.Text
                    Else
                        Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(116), MsgBoxStyle.Information, Nothing, "")
                        Me.Tag = ""
                        ' Resetting DialogResult along with e.Cancel keeps the dialog open for
                        ' retyping; "abc" against "abd" shows message 116 and stays open.
                        Me.DialogResult = Windows.Forms.DialogResult.None
                        e.Cancel = True
                    End If
                Else
                    Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(117), MsgBoxStyle.Information, Nothing, "")
                    Me.Tag = ""
                    Me.DialogResult = Windows.Forms.DialogResult.None
                    e.Cancel = True
                End If
            ' Any result other than OK clears Tag, so no key is returned.
            Case Else
                Me.Tag = ""
        End Select
    End Sub

End Class
