' Lets the task's supervisor see whether the task in PROJECT_Items is closed and switch that
' state. Init stores the id and the closed flag from Project.Item.IsClosed and words the label and
' button to match. A click writes the opposite flag and raises OnInit. iClosed and the texts stay
' as they were until Init runs again.
Imports Core.NETCore
Imports Core.NETCore.UI

''' <summary>
''' Správa úkolu: for the task's supervisor. It shows whether the task is closed and closes it
''' (TaskFinished) or opens it again; after a change it raises OnInit so that the preview reloads.
''' </summary>
Public Class ctlTaskPreviewMyInfoSupervisor
    Inherits UserControl

    Public Event OnInit()
    Private iID As Integer = -1
    ''' <summary>
    ''' Closed state as read by Init. The click writes its opposite, so a second click before Init
    ''' writes the same value again.
    ''' </summary>
    Private iClosed As Boolean = False
    Private ReadOnly lblHeader As New Label With {.Dock = DockStyle.Top, .Height = 20, .Font = New Font(TextRenderer.DefaultFont.Name, 10, FontStyle.Bold)}
    Private ReadOnly lblState As New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleLeft}
    Private ReadOnly btnAction As New Button With {.Dock = DockStyle.Right, .Width = 110}

    Public Sub New()
        BackColor = Color.White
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

    Public Sub Init(ByVal ID As Integer)
        iID = ID
        iClosed = Core.NETCore.Project.Item.IsClosed(ID)
        lblState.Text = If(iClosed, "Úkol je uzavřen", "Úkol je otevřen")
        btnAction.Text = If(iClosed, "Znovu otevřít", "Uzavřít úkol")
    End Sub

    Private Sub btnAction_Click(sender As Object, e As EventArgs)
        ' Closing stamps TaskFinishedDate with the server time, and reopening clears it.
        Dim cmd As New SqlClient.SqlCommand("UPDATE PROJECT_Items SET TaskFinished=@Finished, TaskFinishedDate=CASE WHEN @Finished=1 THEN GetDate() ELSE NULL END WHERE ID=@ID", Database.Connection)
        Try
            cmd.Parameters.AddWithValue("@ID", iID)
            ' 0 reopens a closed task, 1 closes an open one.
            cmd.Parameters.AddWithValue("@Finished", If(iClosed, 0, 1))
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
