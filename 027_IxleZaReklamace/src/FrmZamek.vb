''' <summary>
''' Locks or unlocks the single REKLAMACE record whose ID is held in the form's Tag, which must be
''' set before any method runs. Nacist reads the lock columns, shows the current state and enables
''' only the button for the opposite action. Each button sets DialogResult and closes the form. The
''' Closing handler then maps OK to locking and Yes to unlocking, running the matching validation
''' before the UPDATE. If validation fails, it cancels the close.
''' </summary>
Public Class FrmZamek

    Public Sub Nacist()
        Dim Cmd As New SqlClient.SqlCommand

        ' Val turns a non-numeric Tag into 0, so the query then looks for ID 0.
        Cmd.CommandText = "SELECT Podepsano,Podepsano_IDUzivatel,Podepsano_Datum from REKLAMACE where ID=" & Val(Me.Tag)
        Cmd.Connection = Core.NETCore.Database.Connection
        Dim Rez As SqlClient.SqlDataReader = Cmd.ExecuteReader

        ' When no row matches, the labels and buttons keep whatever state they already had.
        If Rez.Read Then
            ' Appending "" turns a DBNull into an empty string, so Val yields 0 and a NULL
            ' Podepsano counts as unlocked.
            If Val(Rez("Podepsano") & "") = 1 Then
                LblText.Text = "Reklamace je uzamčena"
                LblUzivatel.Text = Core.NETCore.Users.User.JmenoUzivatele(CInt(Val(Rez("Podepsano_IDUzivatel") & "")), "")
                LblDatum.Text = Trim(Rez("Podepsano_Datum") & "")
                BtnOdemk.Enabled = True
                BtnZamk.Enabled = False
            Else
                LblText.Text = "Reklamace není uzamčena"
                LblUzivatel.Text = "<---<není>--->"
                LblDatum.Text = "<---<není>--->"
                BtnOdemk.Enabled = False
                BtnZamk.Enabled = True
            End If
        End If
        Core.NETCore.Database.Close(Rez, Cmd)
    End Sub

    Public Sub Ulozit_Zamek()
        Dim Cmd As New SqlClient.SqlCommand("UPDATE REKLAMACE SET Podepsano=1, Podepsano_IDUzivatel=" & Core.CurrentConnection.mdCurrent.User.ID & ", Podepsano_Datum=getdate() where ID = " & Val(Me.Tag), Core.NETCore.Database.Connection)
        Cmd.ExecuteNonQuery()
        Core.NETCore.Database.Close(Cmd)
    End Sub

    Public Sub Ulozit_Odemk()
        ' Unlocking clears the signer to -1 and the date to NULL, undoing every column that
        ' Ulozit_Zamek sets.
        Dim Cmd As New SqlClient.SqlCommand("UPDATE REKLAMACE SET Podepsano=0, Podepsano_IDUzivatel=-1, Podepsano_Datum=NULL where ID = " & Val(Me.Tag), Core.NETCore.Database.Connection)
        Cmd.ExecuteNonQuery()
        Core.NETCore.Database.Close(Cmd)
    End Sub

    Public Function Validate_Zamek() As Boolean
        If Not Core.NETCore.Users.UI.ConfirmPasswordDialog() Then Return False
        Return True
    End Function

    Public Function Validate_Odemk() As Boolean

        ' Only supervisors may unlock; others get a localized message, and the close is cancelled.
        If Not Core.CurrentConnection.mdCurrent.User.IsSupervisor Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(532), MsgBoxStyle.Information + MsgBoxStyle.OkOnly, Nothing, "")
            Return False
        End If

        If Not Core.NETCore.Users.UI.ConfirmPasswordDialog() Then Return False
        Return True

    End Function
    Private Sub FrmZamek_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        ' Cancel, or any other result, closes without saving.
        Select Case Me.DialogResult
            Case Windows.Forms.DialogResult.OK
                ' Setting e.Cancel keeps the form open, so the user can retry or press Storno.
                If Validate_Zamek() Then Ulozit_Zamek() Else e.Cancel = True
            Case Windows.Forms.DialogResult.Yes
                If Validate_Odemk() Then Ulozit_Odemk() Else e.Cancel = True
        End Select
    End Sub

    Private Sub BtnZamk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnZamk.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnOdemk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOdemk.Click
        Me.DialogResult = Windows.Forms.DialogResult.Yes
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
