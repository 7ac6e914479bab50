' Edits one EDI login row, chosen by the ID given to the constructor, that links a partner to a
' středisko with a login, a password and a full-EDI flag. The constructor stores the partner and
' mode, then Nacist reads the row. It fills the combo through FillComboStrediska, and SetTlacitka
' then enables controls by how many choices exist. OK runs Verify and then Ulozit, which UPDATEs
' that same row, and the form closes only after a successful save. In add-new mode the row already
' exists, the combo lists only střediska with no login for this partner, and cancelling deletes
' the row.
Imports System.Data.SqlClient
Imports Core.NETCore.Database
Imports Ixleza.Controls.Constants
Imports Ixleza.Controls.UI

Public Class FrmEDILoginStrediska
    ''' <summary>
    ''' Nacist runs inside the constructor, so iIDPartner and iAddNewMode must be set before it,
    ''' because the combo filtering and the control states both read them.
    ''' </summary>
    Sub New(ID As Integer, _IDPartner As Integer, _AddNewMode As Boolean)

        ' This call is required by the designer.

        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.ID = ID
        iIDPartner = _IDPartner
        iAddNewMode = _AddNewMode

        Nacist()

    End Sub

    Dim iIDPartner As Integer = -1
    Dim iAddNewMode As Boolean = False

    Private Sub Nacist()
        Dim cmd As New SqlCommand
        Dim reader As SqlDataReader

        Try
            ' If no row matches, the combo falls back to the placeholder and both text boxes are
            ' cleared.
            cmd.CommandText = "SELECT * FROM SYSTEM_Kontakty_EDISettings WHERE ID=" & Me.ID
            cmd.Connection = Core.NETCore.Database.Connection
            reader = cmd.ExecuteReader
            If (reader.Read) Then
                FillComboStrediska(Val(reader("IDStredisko") & ""))
                txtWEB2Login.Text = Trim(reader("Login") & "")
                txtWEB2Pass.Text = Trim(reader("Pass") & "")
                ' FullEdi counts as checked only when its numeric value is 1. A NULL becomes 0
                ' through the & "" and Val conversion.
                chkFullEDI.Checked = IIf(Val(reader("FullEdi") & "") = 1, True, False)
                Return
            End If
            FillComboStrediska(-1)
            txtWEB2Login.Text = ""
            txtWEB2Pass.Text = ""

        Catch ex As Exception
        Finally
            ' Finally also runs after the early Return and after any caught error, so the control
            ' states are set in every case.
            SetTlacitka()
            Core.NETCore.Database.Close(reader, cmd)
        End Try
    End Sub

    Private Sub FillComboStrediska(SelectedID As Integer)
        Dim cmd As New SqlCommand
        Dim reader As SqlDataReader

        Try
            cboStředisko.Items.Clear()
            ' The placeholder carries the value -1. Verify rejects it, and SetTlacitka treats a
            ' combo holding only this item as having nothing to choose.
            cboStředisko.Items.Add(-1, "Vyberte středisko")

            cmd.CommandText = "SELECT * FROM PROVOZOVNY_CIS_Strediska where ID > 0 order by Number "
            cmd.Connection = Core.NETCore.Database.Connection
            reader = cmd.ExecuteReader
            While reader.Read
                ' In add-new mode a středisko is listed only if CheckStrediskoLoginExists finds no
                ' row for this partner and středisko. This issues one extra query for each
                ' středisko read.
                Select Case iAddNewMode

                    Case True
                        If CheckStrediskoLoginExists(Val(reader("ID") & "")) = False Then
                            cboStředisko.Items.Add(Val(reader("ID") & ""), Trim(reader("Number") & "") & " - " & Trim(reader("Nazev") & ""))
                        End If
                    Case False
                        cboStředisko.Items.Add(Val(reader("ID") & ""), Trim(reader("Number") & "") & " - " & Trim(reader("Nazev") & ""))
                End Select

            End While
            ' Only edit mode preselects the stored středisko. Add-new mode, or an ID not in the
            ' list such as SelectedID -1, ends on index 0, the placeholder.
            If iAddNewMode = False Then
                For i As Integer = 0 To cboStředisko.Items.Count - 1
                    If cboStředisko.Items(i).DataValue = SelectedID Then
                        cboStředisko.SelectedIndex = i
                        Exit Sub
                    End If
                Next
            End If
            cboStředisko.SelectedIndex = 0
        Catch ex As Exception
        Finally
            Core.NETCore.Database.Close(reader, cmd)

        End Try

    End Sub


    Private Function Ulozit() As Boolean
        Dim cmd As New SqlCommand

        Try
            ' IDStredisko, the partner ID and ID are concatenated as numbers, while Login and Pass
            ' go through parameters. The text is saved as typed, because Verify trims only to test
            ' for emptiness.
            cmd.CommandText = "UPDATE SYSTEM_Kontakty_EDISettings SET " &
                "IDStredisko=" & cboStředisko.SelectedItem.DataValue & ", " &
                "IDPartner=" & iIDPartner & ", " &
                "FullEdi=" & IIf(chkFullEDI.Checked, 1, 0) & ", " &
                "Login=@Login, " &
                "Pass=@Pass " &
                "WHERE ID=" & Me.ID
            cmd.Parameters.AddWithValue("@Login", txtWEB2Login.Text)
            cmd.Parameters.AddWithValue("@Pass", txtWEB2Pass.Text)
            cmd.Connection = Core.NETCore.Database.Connection
            cmd.ExecuteNonQuery()
            Return True

        Catch ex As Exception
            ' On failure the message is shown and False is returned, which keeps the form open in
            ' BtnOK_Click.
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Return False

        Finally
            Core.NETCore.Database.Close(cmd)

        End Try
    End Function

    Private Function Verify() As Boolean
        ' The checks stop at the first failure, so only one message appears. A login or password
        ' made only of spaces counts as empty.
        If cboStředisko.SelectedItem.DataValue = -1 Then
            MsgboxTranslated("Vyberte středisko.", MsgBoxStyle.Information, Nothing, "")
            Return False
        End If
        If Trim(txtWEB2Login.Text).Length = 0 Then
            MsgboxTranslated("Nezadali jste přihlašovací jméno.", MsgBoxStyle.Information, Nothing, "")
            Return False
        End If
        If Trim(txtWEB2Pass.Text).Length = 0 Then
            MsgboxTranslated("Nezadali jste přihlašovací heslo.", MsgBoxStyle.Information, Nothing, "")
            Return False
        End If

        Return True
    End Function

    Private Function CheckStrediskoLoginExists(IDStredisko As Integer) As Boolean
        Dim cmd As New SqlCommand
        Dim reader As SqlDataReader

        Try
            ' Any matching row counts as an existing login. A query error returns False, so that
            ' středisko stays in the list.
            cmd.CommandText = "SELECT * FROM SYSTEM_Kontakty_EDISettings WHERE IDPartner=" & iIDPartner & " AND IDStredisko=" & IDStredisko
            cmd.Connection = Core.NETCore.Database.Connection
            reader = cmd.ExecuteReader
            If (reader.Read) Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Return False
        Finally
            Core.NETCore.Database.Close(reader, cmd)

        End Try

    End Function

    Private Sub BtnOK_Click(sender As System.Object, e As System.EventArgs) Handles BtnOK.Click
        If Verify() Then
            If Not Ulozit() Then Exit Sub
            ' DialogResult becomes OK only after a successful save, which also stops FormClosing
            ' from deleting the row.
            DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub BtnStorno_Click(sender As System.Object, e As System.EventArgs) Handles BtnStorno.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub FrmEDILoginStrediska_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim cmd As New SqlCommand
        Try
            ' Only a cancelled add-new dialog deletes the row with Me.ID. Errors in the delete are
            ' ignored and closing continues.
            If DialogResult = Windows.Forms.DialogResult.Cancel And iAddNewMode = True Then
                cmd.CommandText = "DELETE FROM SYSTEM_Kontakty_EDISettings WHERE ID=" & Me.ID
                cmd.Connection = Core.NETCore.Database.Connection
                cmd.ExecuteNonQuery()

            End If
        Catch ex As Exception

        Finally
            Core.NETCore.Database.Close(cmd)

        End Try
    End Sub

    Private Sub SetTlacitka()
        ' A count of 1 means only the placeholder is present, for example in add-new mode when
        ' every středisko already has a login for this partner. In that case only Storno stays
        ' enabled.
        If cboStředisko.Items.Count = 1 Then
            lblAllStrediskaSetted.Visible = True
            cboStředisko.Enabled = False
            txtWEB2Login.Enabled = False
            txtWEB2Pass.Enabled = False
            BtnOK.Enabled = False
            BtnStorno.Enabled = True

        Else
            lblAllStrediskaSetted.Visible = False
            txtWEB2Login.Enabled = True
            txtWEB2Pass.Enabled = True
            BtnOK.Enabled = True
            BtnStorno.Enabled = True
            ' Edit mode locks the combo, so an existing row keeps its středisko and only the
            ' credentials and the flag can change.
            If iAddNewMode = True Then
                cboStředisko.Enabled = True
            Else
                cboStředisko.Enabled = False
            End If


        End If
    End Sub


End Class
