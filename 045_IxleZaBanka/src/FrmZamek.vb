' Shows and changes the lock (signed) state of one BANKA_Prikazy row whose ID is held in the
' form's Tag, so Tag must be set before Nacist runs or the form closes with OK or Yes. Nacist
' reads the row, fills the labels and enables only the button for the opposite action. The buttons
' only set DialogResult and close; the Closing handler then validates and writes the change, with
' OK meaning lock and Yes meaning unlock.
Imports System.ComponentModel
Imports ADODB
Imports Core.DateTime
Imports Core.NETCore.Users
Public Class FrmZamek

    Public Sub Nacist()
        Dim RST As New ADODB.Recordset
        ' Val makes Tag numeric before it enters the SQL; cursor type 2 and lock type 3 are the
        ' ADO dynamic cursor and optimistic locking, so the row can be updated.
        RST.Open("SELECT * from BANKA_Prikazy where ID=" & Val(Me.Tag), Core.CurrentConnection.mdCurrent.ADO, 2, 3)
        If Not RST.EOF Then
            ' Prefixing an empty string turns a Null field into text, so Val gives 0 and the
            ' document counts as unlocked.
            If Val("" & RST.Fields("Podepsano").Value) = 1 Then
                LblText.Text = "Doklad je uzamčen"
                LblUzivatel.Text = User.JmenoUzivatele(Val(RST.Fields("Podepsano_IDUzivatel").Value), "")
                LblDatum.Text = Trim(RST.Fields("Podepsano_Datum").Value)
                BtnOdemk.Enabled = True
                BtnZamk.Enabled = False
            Else
                LblText.Text = "Doklad není uzamčen"
                LblUzivatel.Text = "<---<není>--->"
                LblDatum.Text = "<---<není>--->"
                BtnOdemk.Enabled = False
                BtnZamk.Enabled = True
            End If
        End If
        RST.Close()
        RST = Nothing
    End Sub

    Public Sub Ulozit_Zamek()
        Dim RST As New ADODB.Recordset
        RST.Open("SELECT * from BANKA_Prikazy where ID=" & Val(Me.Tag), Core.CurrentConnection.mdCurrent.ADO, 2, 3)
        If Not RST.EOF Then
            RST.Fields("Podepsano").Value = 1
            RST.Fields("Podepsano_IDUzivatel").Value = Core.CurrentConnection.mdCurrent.User.ID
            ' The time stamp comes from the server clock, not the local one.
            RST.Fields("Podepsano_Datum").Value = ServerDateTime.ServerDate
            RST.Update()
        End If
        RST.Close()
        RST = Nothing
    End Sub

    Public Sub Ulozit_Odemk()
        Dim rst As New ADODB.Recordset
        rst.Open("SELECT * from BANKA_Prikazy where ID=" & Val(Me.Tag), Core.CurrentConnection.mdCurrent.ADO, 2, 3)
        If Not rst.EOF Then
            rst.Fields("Podepsano").Value = 0
            ' -1 and Nothing clear the signer and date recorded by Ulozit_Zamek.
            rst.Fields("Podepsano_IDUzivatel").Value = -1
            rst.Fields("Podepsano_Datum").Value = Nothing
            rst.Update()
        End If
        rst.Close()
        rst = Nothing
    End Sub


    Public Function Validate_Zamek() As Boolean
        ' Locking needs only a password confirmation, with no group check.
        If Not UI.ConfirmPasswordDialog() Then
            Return False
        End If
        Return True
    End Function

    Public Function Validate_Odemk() As Boolean
        ' The supervisor check comes first, so a non-supervisor is never asked for a password.
        If Not Core.CurrentConnection.mdCurrent.User.IsSupervisor Then
            Ixleza.Controls.UI.MsgboxTranslated("Oprávnění k odemknutí má pouze člen skupiny SUPERVISOR.", MsgBoxStyle.Information, Nothing, "")
            Return False
        End If
        If Not UI.ConfirmPasswordDialog() Then
            Return False
        End If
        Return True
    End Function

    Private Sub FrmZamek_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        Select Case Me.DialogResult
            Case DialogResult.OK
                If Validate_Zamek() Then
                    Ulozit_Zamek()
                Else
                    ' Cancelling the close keeps the form open for another try or Storno.
                    e.Cancel = True
                End If
            Case DialogResult.Yes
                If Validate_Odemk() Then
                    Ulozit_Odemk()
                Else
                    e.Cancel = True
                End If
            Case Else
                ' Storno and closing the window save nothing.
                e.Cancel = False
        End Select
    End Sub

    Private Sub BtnZamk_Click(sender As Object, e As EventArgs) Handles BtnZamk.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnOdemk_Click(sender As Object, e As EventArgs) Handles BtnOdemk.Click
        Me.DialogResult = DialogResult.Yes
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnStorno.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
End Class
