' Shows how far the signed-in user has got with their part of one task and offers a single button
' for the next step. Init stores the task id, reads Started and Finished from the user's
' PROJECT_Items_Team row, and sets the state text and button from them. A click updates that same
' row and raises OnInit without touching the display, so the control changes only when a handler
' calls Init again.
Imports Core.NETCore
Imports Core.NETCore.UI

''' <summary>
''' Moje účast: the signed-in user's own row in the task's team (PROJECT_Items_Team). It shows
''' whether the user has started or finished their part and offers the next step (start, finish);
''' after a change it raises OnInit so that the preview reloads.
''' </summary>
Public Class ctlTaskPreviewMyInfo
    Inherits UserControl

    Public Event OnInit()
    ''' <summary>
    ''' Task id from Init, which the click handler's UPDATE uses.
    ''' </summary>
    Private iID As Integer = -1
    Private ReadOnly lblHeader As New Label With {.Dock = DockStyle.Top, .Height = 20, .Font = New Font(TextRenderer.DefaultFont.Name, 10, FontStyle.Bold)}
    Private ReadOnly lblState As New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleLeft}
    Private ReadOnly btnAction As New Button With {.Dock = DockStyle.Right, .Width = 110}

    Public Sub New()
        BackColor = Color.White
        ' Docking runs from the last added control: the header takes the top, the button takes the
        ' right edge, and the state label fills what is left.
        Controls.Add(lblState)
        Controls.Add(btnAction)
        Controls.Add(lblHeader)
        AddHandler btnAction.Click, AddressOf btnAction_Click
    End Sub

    Public Property TextLabel As String
        Get
            Return lblHeader.Text
        End Get
        Set(value As String)
            lblHeader.Text = value
        End Set
    End Property

    ''' <summary>Reads the user's team row of the task.</summary>
    Public Sub Init(ByVal ID As Integer)
        iID = ID
        Dim cmd As New SqlClient.SqlCommand("SELECT Started, Finished FROM PROJECT_Items_Team WHERE IDTaskItem=@ID AND IDUser=@IDUser", Database.Connection)
        Dim rd As SqlClient.SqlDataReader = Nothing
        Try
            cmd.Parameters.AddWithValue("@ID", iID)
            cmd.Parameters.AddWithValue("@IDUser", Core.CurrentConnection.mdCurrent.User.ID)
            rd = cmd.ExecuteReader
            ' Both are reset before the read, so a user without a team row sees an empty state and
            ' no button.
            btnAction.Visible = False
            lblState.Text = ""
            If rd.Read Then
                ' Three states: not started offers Zahájit, started but not finished offers
                ' Dokončit, and finished shows the time with no button.
                If IsDBNull(rd("Started")) Then
                    lblState.Text = "Nezahájeno"
                    btnAction.Text = "Zahájit"
                    btnAction.Visible = True
                ElseIf IsDBNull(rd("Finished")) Then
                    lblState.Text = "Zahájeno " & Format(rd("Started"), "dd.MM.yyyy HH:mm")
                    btnAction.Text = "Dokončit"
                    btnAction.Visible = True
                Else
                    lblState.Text = "Dokončeno " & Format(rd("Finished"), "dd.MM.yyyy HH:mm")
                End If
            End If
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            Database.Close(rd, cmd)
        End Try
    End Sub

    ''' <summary>Starts the user's part, or finishes a started one.</summary>
    Private Sub btnAction_Click(sender As Object, e As EventArgs)
        ' Right-hand sides in a T-SQL SET see the values from before the update. On an unstarted
        ' row this sets Started to now and leaves Finished NULL; on a started row it sets Finished
        ' to now and keeps Started.
        Dim cmd As New SqlClient.SqlCommand("UPDATE PROJECT_Items_Team SET Finished=CASE WHEN Started is null THEN NULL ELSE GetDate() END, Started=isnull(Started, GetDate()) WHERE IDTaskItem=@ID AND IDUser=@IDUser", Database.Connection)
        Try
            cmd.Parameters.AddWithValue("@ID", iID)
            cmd.Parameters.AddWithValue("@IDUser", Core.CurrentConnection.mdCurrent.User.ID)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            Database.Close(cmd)
        End Try
        ' Raised even when the update failed.
        RaiseEvent OnInit()
    End Sub
End Class
