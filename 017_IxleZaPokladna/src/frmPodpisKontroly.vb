' Shows a cash-register check record, whose ID is taken from the form's Tag, and lets the assigned
' second user sign it. Nacist reads the record and fills the label. If the record is already
' signed it disables OK and shows the lock image. Both buttons only set DialogResult and close.
' The Closing handler does the real work on OK: ValidateForm checks the user and the password,
' then Ulozit marks the record signed. A failed check cancels the close. Tag must be set before
' Nacist or the Closing handler runs.
Imports Core.NETCore.Database
Imports Core.NETCore.Users


Public Class FrmPodpisKontroly

    Public Sub Nacist()
        ' Val turns an empty or non-numeric Tag into 0, which selects ID=0.
        Dim cmd As New SqlClient.SqlCommand("SELECT * from DOKLADY_PrijmoveDoklady WHERE ID=" & Val(Me.Tag), Core.NETCore.Database.Connection)
        Dim dr As SqlClient.SqlDataReader = cmd.ExecuteReader()
        If dr.Read Then
            ' A null Podepsano becomes "" and then 0, so it counts as unsigned.
            If Val(dr("Podepsano") & "") = 1 Then
                LblPodpis.Text = "Tato kontrola pokladny " & User.JmenoUzivatele(CInt(dr("ID_Uzivatel") & ""), "") & " ve výši " & Format(cSysnum(CStr(dr("Castka") & "")), "# ### ##0.00") & " byl již podepsán dne " & Trim(CStr(dr("Podepsano_Datum") & "")) & " uživatelem " & User.JmenoUzivatele(CInt(Val(dr("ID_Uzivatel_2") & "")), "")
                Me.BtnOK.Enabled = False
                ImgLocked.Visible = True
            Else
                LblPodpis.Text = "Tímto potvrzuji kontrolu pokladny " & User.JmenoUzivatele(CInt(dr("ID_Uzivatel") & ""), "") & " ve výši " & Format(cSysnum(CStr(dr("Castka") & "")), "# ### ##0.00") & " dne " & Trim(CStr(dr("Podepsano_Datum") & "")) & " do pokladny " & User.JmenoUzivatele(CInt(Val(dr("ID_Uzivatel_2") & "")), "")
                Me.BtnOK.Enabled = True
                ImgLocked.Visible = False
            End If
        End If
        Core.NETCore.Database.Close(dr, cmd)
    End Sub

    Public Sub Ulozit()
        Dim cmd As New SqlClient.SqlCommand("SELECT Podepsano from DOKLADY_PrijmoveDoklady WHERE ID=" & Val(Me.Tag), Core.NETCore.Database.Connection)
        Dim dr As SqlClient.SqlDataReader = cmd.ExecuteReader()
        If dr.Read Then
            ' The flag is read again so that a record signed in the meantime keeps its first
            ' signing date. The reader is closed before the UPDATE runs on the same connection.
            If Val(dr("Podepsano") & "") = 0 Then
                Core.NETCore.Database.Close(dr, cmd)
                ' The signing date comes from the server clock through getdate(), not from the
                ' client.
                cmd = New SqlClient.SqlCommand("UPDATE DOKLADY_PrijmoveDoklady SET Podepsano=1, Podepsano_Datum=getdate() WHERE ID=" & Val(Me.Tag), Core.NETCore.Database.Connection)
                cmd.ExecuteNonQuery()
                Core.NETCore.Database.Close(cmd)
            Else
                Core.NETCore.Database.Close(dr, cmd)
            End If
        Else
            Core.NETCore.Database.Close(dr, cmd)
        End If
    End Sub

    Private Sub BtnOK_Click(sender As System.Object, e As System.EventArgs) Handles BtnOK.Click
        ' Close raises the Closing handler, which may still cancel the close if validation fails.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(sender As System.Object, e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Function ValidateForm() As Boolean
        Dim cmd As New SqlClient.SqlCommand("SELECT ID_Uzivatel_2 from DOKLADY_PrijmoveDoklady where ID=" & Val(Me.Tag), Core.NETCore.Database.Connection)
        Dim dr As SqlClient.SqlDataReader = cmd.ExecuteReader
        If dr.Read Then
            ' Only the user stored in ID_Uzivatel_2 may sign. If no row is found, this check is
            ' skipped and only the password is asked for.
            If Val(dr("ID_Uzivatel_2") & "") <> Core.CurrentConnection.mdCurrent.User.ID Then
                Ixleza.Controls.UI.MsgboxTranslated("Tento převod může podepsat pouze uživatel " & User.JmenoUzivatele(CInt(Val(dr("Id_Uzivatel_2") & "")), "") & ".", MsgBoxStyle.Information, Nothing, "")
                Core.NETCore.Database.Close(dr, cmd)
                Return False
            End If
        End If

        Core.NETCore.Database.Close(dr, cmd)


        ' The password prompt comes only after the user check passes.
        If Not Core.NETCore.Users.UI.ConfirmPasswordDialog() Then Return False


        Return True

    End Function

    Private Sub FrmPodpisPrevodu_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then 'jestli uživatel potrvrdil osobu, vybral ID uživatele a po[psal doklad
            If ValidateForm() Then
                Ulozit()
            Else
                ' Cancelling keeps the form open, so the user can retry or press Storno.
                e.Cancel = True
            End If
        Else
            e.Cancel = False
        End If
    End Sub
End Class
