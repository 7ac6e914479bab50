''' <summary>
''' Dialog that, when confirmed, looks up a card ID for the chosen IDPodprodukt in the current
''' session's warehouse through Karta.GetID and can open that card. BtnOK and BtnStorno only set
''' DialogResult and close. All checks run in the Closing handler and only for OK, so any other way
''' of closing skips them.
''' </summary>
Public Class AddSkladKarta
    Inherits Ixleza.Controls.IForm

    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        DialogResult = Windows.Forms.DialogResult.OK
        Close()
    End Sub

    Private Sub AddSkladKarta_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Select Case DialogResult
            Case Windows.Forms.DialogResult.OK
                ' Both IDs must be positive. VB "And" evaluates both sides, unlike AndAlso.
                If CtlProductGroup1.IDPodprodukt > 0 And CtlProductGroup1.IDSkupina > 0 Then
                    Dim retid As Integer = Core.NETCore.Warehouse.SkladoveKarty.Karta.GetID(CtlProductGroup1.IDPodprodukt, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, True)
                    ' A zero or negative result from GetID is treated as "no card": a warning is
                    ' shown and e.Cancel keeps the dialog open.
                    If retid > 0 Then
                        If ChkOpenSK.Checked Then
                            Core.NETCore.Warehouse.SkladoveKarty.Karta.GetNew.Open(retid)
                        End If
                    Else
                        Ixleza.Controls.UI.MsgboxTranslated("Karta neexistuje.", MsgBoxStyle.Exclamation, Nothing, "")
                        e.Cancel = True
                    End If
                Else
                    Ixleza.Controls.UI.MsgboxTranslated("Nejsou zadány potřebné údaje pro vytvoření karty.", MsgBoxStyle.Exclamation, Nothing, "")
                    e.Cancel = True
                End If
        End Select
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    Private Sub CtlProductGroup1_onIDCahnge(ByVal NewID As Integer) Handles CtlProductGroup1.OnIDCahnge
        ' This is the same two-ID check used on closing. Once both IDs are set, focus moves to
        ' BtnOK so the user can confirm next.
        If CtlProductGroup1.IDPodprodukt > 0 And CtlProductGroup1.IDSkupina > 0 Then
            BtnOK.Focus()
        End If
    End Sub
End Class
