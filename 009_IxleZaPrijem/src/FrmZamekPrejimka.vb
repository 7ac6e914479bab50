''' <summary>
''' Shows and toggles the lock state of the DOKLADY row whose ID comes from Val(Me.Tag), so Tag must
''' be set before Nacist runs or the form closes. Nacist reads PPPodepsano, fills the labels and
''' enables exactly one of the lock and unlock buttons. Each button only sets DialogResult and
''' closes the form. The Closing handler turns OK into the lock path and Yes into the unlock path,
''' and each path runs its Validate check before its UPDATE. If validation fails, the close is
''' cancelled and the form stays open.
''' </summary>
Public Class FrmZamekPrejimka: Inherits Ixleza.Controls.IForm

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub Nacist()
        Dim sqlCmd As New SqlClient.SqlCommand
        sqlCmd.Connection = Core.NETCore.Database.Connection
        Dim SQLDR As SqlClient.SqlDataReader = Nothing

        Try
            ' Val turns an empty or non-numeric Tag into 0. If no row matches, Read returns false
            ' and the labels and buttons keep their designer state.
            sqlCmd.CommandText = "SELECT * from DOKLADY WITH (NOLOCK) WHERE ID=" & Val(Me.Tag)
            SQLDR = sqlCmd.ExecuteReader
            If SQLDR.Read Then
                ' Appending "" turns a DBNull into an empty string, which Val reads as 0. A null
                ' flag therefore counts as unlocked, and only exactly 1 counts as locked.
                If Val(SQLDR("PPPodepsano") & "") = 1 Then   'Je uzamčen
                    LblText.Text = Translator.LocalizedString(1261)
                    LblUzivatel.Text = Core.NETCore.Users.User.JmenoUzivatele(Val(SQLDR("PPPodepsano_IDUzivatel") & ""), "")
                    LblDatum.Text = Trim(SQLDR("PPPodepsano_Datum") & "")
                    BtnOdemk.Enabled = True
                    BtnZamk.Enabled = False
                Else 'není uzamčen
                    LblText.Text = Translator.LocalizedString(1262)
                    LblUzivatel.Text = Translator.LocalizedString(1263)
                    LblDatum.Text = Translator.LocalizedString(1263)
                    BtnOdemk.Enabled = False
                    BtnZamk.Enabled = True
                End If
            End If

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod())
        Finally
            ' Running Close in Finally releases the reader and the command even when the query
            ' throws.
            Core.NETCore.Database.Close(SQLDR, sqlCmd)
        End Try
    End Sub

    Public Sub Ulozit_Zamek()
        Dim sqlCmd As New SqlClient.SqlCommand
        sqlCmd.Connection = Core.NETCore.Database.Connection

        Try
            ' Stamps the current user's ID and the server time. Ulozit_Odemk clears the stamp
            ' again with -1 and NULL.
            sqlCmd.CommandText = "UPDATE DOKLADY SET PPPodepsano=1, PPPodepsano_IDUzivatel=" & Core.CurrentConnection.mdCurrent.User.ID & _
            ", PPPodepsano_Datum=getdate() WHERE ID=" & Val(Me.Tag)

            ' Failures are passed to HandleErr and not rethrown, so Closing still lets the form
            ' close after a failed update.
            sqlCmd.ExecuteNonQuery()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod())
        Finally
            Core.NETCore.Database.Close(sqlCmd)
        End Try

    End Sub

    Public Sub Ulozit_Odemk()
        Dim sqlCmd As New SqlClient.SqlCommand
        sqlCmd.Connection = Core.NETCore.Database.Connection

        Try
            sqlCmd.CommandText = "UPDATE DOKLADY SET PPPodepsano=0, PPPodepsano_IDUzivatel=-1, PPPodepsano_Datum=NULL WHERE ID = " & Val(Me.Tag)

            sqlCmd.ExecuteNonQuery()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod())
        Finally
            Core.NETCore.Database.Close(sqlCmd)
        End Try
    End Sub

    Public Function Validate_Zamek() As Boolean
        ' Locking needs only a password confirmation, while unlocking also needs supervisor
        ' rights.
        If Not Core.NETCore.Users.UI.ConfirmPasswordDialog Then Return False
        Return True
    End Function

    Public Function Validate_Odemk() As Boolean
        If Not Core.CurrentConnection.mdCurrent.User.IsSupervisor Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(904), MsgBoxStyle.Information, Nothing, "")
            Return False
        Else
            If Not Core.NETCore.Users.UI.ConfirmPasswordDialog Then Return False
            Return True
        End If
    End Function

    Private Sub FrmZamek_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' OK means lock and Yes means unlock. The button handlers set these values before calling
        ' Close.
        Select Case Me.DialogResult
            Case Windows.Forms.DialogResult.OK
                If Validate_Zamek() Then
                    Ulozit_Zamek()
                Else
                    e.Cancel = True
                End If
            Case Windows.Forms.DialogResult.Yes
                If Validate_Odemk() Then
                    Ulozit_Odemk()
                Else
                    e.Cancel = True
                End If
            Case Else
                ' Cancel or any other result closes the form without writing anything.
                e.Cancel = False
        End Select

    End Sub

    Private Sub BtnZamk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnZamk.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnOdemk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnOdemk.Click
        Me.DialogResult = Windows.Forms.DialogResult.Yes
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
