''' <summary>
''' A dialog that takes a Selected_Numbers collection through Nacist and enables OK only when its
''' sn_Vyrobce count is positive; OK runs Ulozit and then closes, while Storno just closes.
''' </summary>
Public Class dr_Vyrobce
    Dim Items As New Selected_Numbers


    ''' <summary>
    ''' The OK button's state is set only here.
    ''' </summary>
    Public Sub Nacist(ByVal cItems As Selected_Numbers)
        Items = cItems
        Set_Tlacitka()
    End Sub

    Private Sub Ulozit()
        Try
            Dim Rs As New ADODB.Recordset
            For J = 0 To Items(Selected_Numbers.sn_TypCisla.sn_Vyrobce) - 1
            Next
            Rs = Nothing
        Catch ex As Exception
            ' Errors become a translated message box instead of propagating, so BtnOK_Click still
            ' closes the form.
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Call Ulozit()
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.Close()
    End Sub

    Private Sub Set_Tlacitka()
        If Items(Selected_Numbers.sn_TypCisla.sn_Vyrobce) > 0 Then
            Me.BtnOK.Enabled = True
        Else
            Me.BtnOK.Enabled = False
        End If
    End Sub
End Class
