' Edits the name of one row in DOKLADY_Pohledavky_CIS_Dohody, the row whose ID is held in the
' form's Tag. The caller sets Tag and calls Nacist to fill the text box before showing the dialog.
' The Closing handler then acts on the dialog result: OK validates and saves, and in AddNewMode
' any other result deletes the row.
Imports System.ComponentModel

Public Class AddDohodaPolozka


    ''' <summary>
    ''' When True, closing with any result other than OK deletes the row identified by Tag.
    ''' </summary>
    Public AddNewMode As Boolean = False

    Public Sub Nacist()
        Dim cmd As SqlClient.SqlCommand = New SqlClient.SqlCommand("SELECT Nazev from DOKLADY_Pohledavky_CIS_Dohody WHERE ID=" & Val(Me.Tag), Core.NETCore.Database.Connection)
        Dim dat As SqlClient.SqlDataReader = cmd.ExecuteReader()
        ' If no row matches the ID, the text box keeps whatever it already held.
        If dat.Read() Then
            ' Concatenating with an empty string turns a DBNull name into empty text before
            ' trimming.
            Me.TxtNazev.Text = Trim(dat.Item("Nazev") & "")
        End If
        Core.NETCore.Database.Close(dat, cmd)

    End Sub

    Sub Ulozit()
        Dim cmd As SqlClient.SqlCommand = New SqlClient.SqlCommand("UPDATE DOKLADY_Pohledavky_CIS_Dohody SET Nazev=@Nazev WHERE ID=" & Val(Me.Tag), Core.NETCore.Database.Connection)
        cmd.Parameters.AddWithValue("@Nazev", Trim(Me.TxtNazev.Text))
        cmd.ExecuteNonQuery()
        Core.NETCore.Database.Close(cmd)
    End Sub
    Private Function ValidateForm() As Boolean

        ' A name made only of spaces also fails, because the text is trimmed before the
        ' comparison.
        If Trim(Me.TxtNazev.Text) = "" Then
            Ixleza.Controls.UI.MsgboxTranslated("Název musí být vyplněn.")
            Me.TxtNazev.Focus()
            Return False
        End If
        Return True ' vše ok

    End Function

    Private Sub DeleteOnCancelNew()
        Dim cmd As SqlClient.SqlCommand = New SqlClient.SqlCommand("DELETE DOKLADY_Pohledavky_CIS_Dohody where ID=" & Val(Me.Tag), Core.NETCore.Database.Connection)
        cmd.ExecuteNonQuery()
        Core.NETCore.Database.Close(cmd)
    End Sub

    Private Sub FrmZapocet_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        ' The buttons only set DialogResult and close, so saving and deleting both happen here.
        Select Case Me.DialogResult

            Case Windows.Forms.DialogResult.OK

                If ValidateForm() Then
                    Call Ulozit()
                Else
                    ' Cancelling the close keeps the dialog open for correction, and nothing is
                    ' written.
                    e.Cancel = True
                End If

            Case Else

                If AddNewMode Then
                    ' v době volání dialogu není záznam uložen (je prázdný), při cancel je vhodné záznam odstranit
                    Call DeleteOnCancelNew()
                End If

        End Select

    End Sub

   
    Private Sub BtnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Private Sub BtnStorno_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub


End Class
