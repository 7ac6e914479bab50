' Shows and confirms one transfer out of a cash register. The record is identified by the form's
' Tag, so Tag must hold its ID before Nacist or any check runs. Nacist reads the record and shows
' one of two texts. If the record is already signed, it disables OK and shows the lock image;
' otherwise it asks for confirmation. Pressing OK only closes the form. The Closing handler then
' runs ValidateForm, which checks the user and then asks for the password. Ulozit marks the record
' signed only if ValidateForm passes; if it fails, the close is cancelled.
Imports System.Data.SqlClient
Imports Ixleza.Controls
Imports Core.NETCore

Public Class FrmPodpisPrevodu
    Inherits IForm
    Public Sub Nacist()

        Dim CmdIDList As SqlCommand
        Dim IDList As SqlDataReader

        CmdIDList = New SqlCommand("SELECT * from DOKLADY_PrijmoveDoklady WHERE ID=" & Val(Me.Tag), Database.Connection)
        IDList = CmdIDList.ExecuteReader
        If IDList.Read Then
            ' Appending "" turns a database null into an empty string, so Val gives 0 and a record
            ' with no Podepsano value counts as unsigned.
            If Val(IDList("Podepsano") & "") = 1 Then
                Me.LblPodpis.Text = "Tento převod z pokladny " & Users.User.JmenoUzivatele(IDList("ID_Uzivatel") & "") & " ve výši " & Format(Database.cSysnum(IDList("Castka") & ""), "# ### ##0.00") & " byl již podepsán dne " & Trim(IDList("Podepsano_Datum") & "") & " uživatelem " & Users.User.JmenoUzivatele(Val(IDList("ID_Uzivatel_2") & ""), "")
                ' A signed record cannot be confirmed again, because OK is the only path to
                ' Ulozit.
                Me.BtnOK.Enabled = False
                ImgLocked.Visible = True
            Else
                Me.LblPodpis.Text = "Tímto potvrzuji převod z pokladny " & Users.User.JmenoUzivatele(IDList("ID_Uzivatel") & "") & " ve výši " & Format(Database.cSysnum(IDList("Castka") & ""), "# ### ##0.00") & " dne " & Trim(IDList("Podepsano_Datum") & "") & " do pokladny " & Users.User.JmenoUzivatele(Val(IDList("ID_Uzivatel_2") & ""), "")
                Me.BtnOK.Enabled = True
                ImgLocked.Visible = False
            End If
        End If
        Database.Close(IDList, CmdIDList)

    End Sub
    Public Sub Ulozit()

        Dim CmdIDList As SqlCommand
        Dim IDList As SqlDataReader

        CmdIDList = New SqlCommand("SELECT Podepsano from DOKLADY_PrijmoveDoklady WHERE ID=" & Val(Me.Tag), Database.Connection)
        IDList = CmdIDList.ExecuteReader
        If IDList.Read Then
            ' Podepsano is read again at save time, so a record signed in the meantime keeps its
            ' original signing date.
            If Val(IDList("Podepsano") & "") = 0 Then
                ' The reader is closed before the UPDATE runs on the same shared connection.
                Database.Close(IDList, CmdIDList)
                ' The signing date comes from the server's getdate(), not from the client clock.
                CmdIDList = New SqlCommand("UPDATE DOKLADY_PrijmoveDoklady SET Podepsano=1, Podepsano_Datum=getdate() WHERE ID=" & Val(Me.Tag), Database.Connection)
                CmdIDList.ExecuteNonQuery()
                Database.Close(CmdIDList)
            Else
                Database.Close(IDList, CmdIDList)
            End If
        Else
            Database.Close(IDList, CmdIDList)
        End If

    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Function ValidateForm() As Boolean

        Dim CmdIDList As SqlCommand
        Dim IDList As SqlDataReader

        CmdIDList = New SqlCommand("SELECT ID_Uzivatel_2 from DOKLADY_PrijmoveDoklady where ID=" & Val(Me.Tag), Database.Connection)
        IDList = CmdIDList.ExecuteReader
        If IDList.Read Then
            ' Only the receiving user (ID_Uzivatel_2) or a supervisor passes. If no row is found,
            ' this check is skipped and the password prompt alone decides.
            If Val(IDList("ID_Uzivatel_2") & "") <> Core.CurrentConnection.mdCurrent.User.ID And Core.CurrentConnection.mdCurrent.User.IsSupervisor = False Then
                UI.MsgboxTranslated("Tento převod může podepsat pouze uživatel " & Users.User.JmenoUzivatele(Val(IDList("ID_Uzivatel_2") & "")) & " (případně SUPERVISOR).", MsgBoxStyle.Information)
                Database.Close(IDList, CmdIDList)
                Return False
            End If
        End If
        Database.Close(IDList, CmdIDList)

        If Users.UI.ConfirmPasswordDialog() = False Then Return False

        Return True

    End Function
    Private Sub FrmPodpisPrevodu_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        ' Storno and any other close that leaves DialogResult not OK skip validation and saving.
        If Me.DialogResult = Windows.Forms.DialogResult.OK Then

            'Kontroly
            If Me.ValidateForm Then
                'Uložit data, pokud vše ok
                Ulozit()
            Else
                ' Cancelling the close keeps the dialog open, so the user can retry or press
                ' Storno.
                e.Cancel = True
            End If
        End If

    End Sub

    Private Sub Panel3_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel3.Paint

    End Sub
End Class
