' A form for locking or unlocking one row of UZIVATELE_BankovniUcty, whose ID is read from the
' form's Tag. Nacist shows the row's lock state and enables only the matching button. Each button
' sets a DialogResult and closes the form. The Closing handler then validates and writes the
' change, or cancels the close. Tag must be set before Nacist runs and before the form closes.
Imports Core.Users
Imports Core.Ciselniky
Imports Infragistics
Imports System.Data.SqlClient
Imports Core
Imports Ixleza
Imports Ixleza.Controls

Public Class FrmZamek

    Public Sub Nacist()

        ' Val turns a missing or non-numeric Tag into 0. If no row is read, the labels and buttons
        ' keep their designer state.
        Dim commD As New SqlCommand("SELECT Podepsano,Podepsano_IDUzivatel,Podepsano_Datum from UZIVATELE_BankovniUcty where ID=" & Val(Me.Tag), NETCore.Database.Connection)
        Dim DR As SqlDataReader = commD.ExecuteReader

        If DR.Read Then
            ' Appending "" turns a DBNull into an empty string, so Val returns 0. Only a stored 1
            ' counts as locked, so a 2 or a NULL shows as unlocked.
            If Val(DR.Item("Podepsano") & "") = 1 Then
                Me.LblText.Text = "Účet je uzamčen"
                Me.LblUzivatel.Text = Core.NETCore.Users.User.JmenoUzivatele(Val(DR.Item("Podepsano_IDUzivatel") & ""))
                Me.LblDatum.Text = Trim(DR.Item("Podepsano_Datum") & "")

                Me.BtnOdemk.Enabled = True
                Me.BtnZamk.Enabled = False
            Else
                Me.LblText.Text = "Účet není uzamčen"
                Me.LblUzivatel.Text = "<---<není>--->"
                Me.LblDatum.Text = "<---<není>--->"

                Me.BtnOdemk.Enabled = False
                Me.BtnZamk.Enabled = True
            End If

        End If

        ' This releases the reader and the command. The updates in the closing path run on this
        ' same Connection.
        NETCore.Database.Close(DR, commD)

    End Sub


    Public Sub Ulozit_Zamek()

        ' The date comes from the server's getdate(), not the client clock. The user is the one
        ' currently logged in.
        Dim comm As New SqlCommand("UPDATE UZIVATELE_BankovniUcty SET Podepsano=1, Podepsano_IDUzivatel=" & Core.CurrentConnection.mdCurrent.User.ID & ", Podepsano_Datum=getdate() where ID=" & Val(Me.Tag), NETCore.Database.Connection)
        comm.ExecuteNonQuery()
        NETCore.Database.Close(comm)
    End Sub

    Public Sub Ulozit_Odemk()

        ' -1 and NULL are the values that make Nacist show the unlocked state again.
        Dim comm As New SqlCommand("UPDATE UZIVATELE_BankovniUcty SET Podepsano=0, Podepsano_IDUzivatel=-1, Podepsano_Datum=NULL where ID=" & Val(Me.Tag), NETCore.Database.Connection)
        comm.ExecuteNonQuery()
        NETCore.Database.Close(comm)
    End Sub

    Public Function Validate_Zamek() As Boolean
        ' Locking needs only a password confirmation. Unlocking also needs a supervisor.
        If Not Core.NETCore.Users.UI.ConfirmPasswordDialog() Then
            Return False
        End If

        Return True
    End Function
    Public Function Validate_Odemk() As Boolean
        If Not Core.CurrentConnection.mdCurrent.User.IsSupervisor Then
            UI.MsgboxTranslated(481, MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly)
            Return False
        End If

        If Not Core.NETCore.Users.UI.ConfirmPasswordDialog() Then
            Return False
        End If

        Return True
    End Function
    Private Sub FrmZamek_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' A failed validation sets e.Cancel, so the form stays open for another try. Any result
        ' other than OK or Yes closes without writing.
        Select Case Me.DialogResult
            Case Windows.Forms.DialogResult.OK
                If Validate_Zamek() Then Ulozit_Zamek() Else e.Cancel = True
            Case Windows.Forms.DialogResult.Yes
                If Validate_Odemk() Then Ulozit_Odemk() Else e.Cancel = True
            Case Windows.Forms.DialogResult.Cancel, Windows.Forms.DialogResult.Retry, Windows.Forms.DialogResult.Ignore
                e.Cancel = False
            Case Else
                e.Cancel = False
        End Select

    End Sub
    Private Sub BtnZamk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnZamk.Click
        ' This access-right check applies only to locking. Unlocking relies on the supervisor test
        ' in Validate_Odemk.
        If Not NETCore.Users.AccessRightManager.OveritOpravneni(73) Then Return
        Me.DialogResult = Windows.Forms.DialogResult.OK : Me.Close()
    End Sub

    Private Sub BtnOdemk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOdemk.Click
        Me.DialogResult = Windows.Forms.DialogResult.Yes : Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel : Me.Close()
    End Sub

End Class
