''' <summary>
''' Shows a read-only preview of one project task and offers buttons to edit, delete or email it.
''' The public Init(ID, IDRecurrence) is the entry point. It stores the pair in iID and
''' iIDRecurrence and, when the pair changes, calls the private Init. The private Init reads the
''' task row, fills the labels and passes iID to each child panel. The button handlers, ChildClose
''' and the child OnInit handlers all act on the stored iID, so the public Init must run before
''' them.
''' </summary>
Public Class ctlTaskPreview
    Implements Ixleza.Controls.IFormControlInterface

    'property Vars
    Private iID As Integer = -1
    Private iIDRecurrence As Integer = -1

#Region "Initialization"

    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Starts in the empty state, with only lblNoInfo visible.
        Init(-1, -1)

    End Sub
    Sub Init(ID As Integer, IDRecurrence As Integer)
        ' With ID -1 the content is hidden whatever IDRecurrence is, and both values are still
        ' stored.
        If ID = -1 Then
            lblNoInfo.Visible = True
            pnContent.Visible = False
            pnControls.Visible = False
            iID = ID
            iIDRecurrence = IDRecurrence
        Else
            'if ID is new then go and get infos
            If ID <> iID Or iIDRecurrence <> IDRecurrence Then
                iID = ID
                iIDRecurrence = IDRecurrence
                Init()
            End If

            ' Visibility is set even when no reload happened or no row was found.
            lblNoInfo.Visible = False
            pnContent.Visible = True
            pnControls.Visible = True

        End If

    End Sub
    Private Sub Init()
        ' Drawing resumes in the Finally block on every path, including errors.
        Ixleza.Controls.Painting.SuspendDrawing(Me)

        Dim cmd As New Core.IxlezaSQLCommand, rst As System.Data.SqlClient.SqlDataReader = Nothing
        Try
            cmd.CommandText = "SELECT * FROM PROJECT_Items WHERE ID=" & iID

            rst = cmd.ExecuteReader

            ' If no row matches, the labels and child panels keep their earlier values.
            If rst.Read Then

                ' Pads to six digits, so 42 becomes "000042".
                lblID.Text = Format(rst.Item("ID"), "#000000")
                ' Appending "" turns a DBNull field into an empty string before Trim.
                lblSubject.Text = Trim(rst.Item("TaskName") & "")
                lblContent.Text = Trim(rst.Item("Description") & "")
                lblSupervisor.Text = Core.NETCore.Users.User.JmenoUzivatele(Val(rst.Item("IDSupervisor") & ""), "")

                ' Val of an empty field gives 0. Priorities 1 to 4 get an icon, 0 and 5 clear it,
                ' and any other value leaves the previous image.
                Select Case Val(rst.Item("Priority") & "")
                    Case 0
                        lblPriorita.Appearance.Image = Nothing
                    Case 1
                        lblPriorita.Appearance.Image = My.Resources.prio_1
                    Case 2
                        lblPriorita.Appearance.Image = My.Resources.prio_2
                    Case 3
                        lblPriorita.Appearance.Image = My.Resources.prio_3
                    Case 4
                        lblPriorita.Appearance.Image = My.Resources.prio_4
                    Case 5
                        lblPriorita.Appearance.Image = Nothing

                End Select
                lblPartner.Text = Core.NETCore.Partneri.Partner.Nazev(Val(rst.Item("IDPartner") & ""))
                lblGroup.Text = Core.NETCore.Project.UI.TaskItemGroupName(Val(rst.Item("IDGroup") & ""))
                lblType.Text = Core.NETCore.Project.UI.TaskItemTypeName(Val(rst.Item("IDType") & ""))

                ' The child panels are loaded first because the row-count checks below depend on
                ' their data.
                CtlTaskPreviewState1.Init(iID)
                CtlTaskPreviewComments1.Init(iID)
                CtlTaskPreviewFiles1.Init(iID)
                CtlTaskPreviewTeam1.Init(iID)
                CtlTaskPreviewMyInfo1.Init(iID)
                CtlTaskPreviewMyInfoSupervisor1.Init(iID)

                ' Empty sections are hidden.
                If CtlTaskPreviewComments1.Rows.Count > 0 Then
                    CtlTaskPreviewComments1.Visible = True
                Else
                    CtlTaskPreviewComments1.Visible = False
                End If

                If CtlTaskPreviewFiles1.Rows.Count > 0 Then
                    CtlTaskPreviewFiles1.Visible = True
                Else
                    CtlTaskPreviewFiles1.Visible = False
                End If

                If CtlTaskPreviewTeam1.Rows.Count > 0 Then
                    CtlTaskPreviewTeam1.Visible = True
                Else
                    CtlTaskPreviewTeam1.Visible = False
                End If

                ' The personal info panel shows only for members of the task team.
                If Core.NETCore.Project.Item.UserInTeam(iID, Core.CurrentConnection.mdCurrent.User.ID) Then
                    CtlTaskPreviewMyInfo1.Visible = True
                Else
                    CtlTaskPreviewMyInfo1.Visible = False
                End If

                ' The supervisor panel shows only when the current user supervises the task.
                If Core.NETCore.Project.Item.IDSupervisor(iID) = Core.CurrentConnection.mdCurrent.User.ID Then
                    CtlTaskPreviewMyInfoSupervisor1.Visible = True
                Else
                    CtlTaskPreviewMyInfoSupervisor1.Visible = False
                End If
            End If

            rst.Close()
            Exit Sub
        Catch ex As Exception
            ' Errors are reported here and not rethrown.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Exit Sub
        Finally
            Core.NETCore.Database.Close(rst, cmd)
            Ixleza.Controls.Painting.ResumeDrawing(Me)
        End Try

    End Sub
#End Region

    Private Sub IFormButtonSilver2_Click(sender As Object, e As EventArgs) Handles IFormButtonSilver2.Click
        ' Opens the editor. The preview refreshes through ChildClose when the editor is confirmed.
        ProjectCore.ProjectTasks.Edit(Me.ParentForm, iID, iIDRecurrence, True)
    End Sub

    ''' <summary>
    ''' Occurs when the item was deleted.
    ''' </summary>
    Public Event OnDelete()
    Private Sub IFormButtonSilver1_Click(sender As Object, e As EventArgs) Handles IFormButtonSilver1.Click
        If Ixleza.Controls.UI.MsgboxTranslated("Opravud odstranit tuto položku?", MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
            ProjectCore.ProjectTasks.Delete(iID)
            ' Listeners are notified before the preview is reset to the empty state.
            RaiseEvent OnDelete()
            Init(-1, -1)
        End If
    End Sub

#Region "IForms Interface"
    Public Sub ChildClose(ByRef f As Ixleza.Controls.IForm, ByVal r As System.Windows.Forms.DialogResult) Implements Ixleza.Controls.IFormControlInterface.ChildClose
        ' Reloads only when the closed form confirmed and belongs to the task on show. The private
        ' Init is called because the ID itself did not change.
        If (r = System.Windows.Forms.DialogResult.OK Or r = System.Windows.Forms.DialogResult.Yes) AndAlso f.ID = iID Then
            Init()
        End If
    End Sub

#End Region

    ''' <summary>
    ''' A change reported by the personal info panel reloads every child panel. The task change is
    ''' then announced to the rest of the program.
    ''' </summary>
    Private Sub CtlTaskPreviewMyInfo1_OnInit() Handles CtlTaskPreviewMyInfo1.OnInit
        'init state
        CtlTaskPreviewState1.Init(iID)
        CtlTaskPreviewComments1.Init(iID)
        CtlTaskPreviewFiles1.Init(iID)
        CtlTaskPreviewTeam1.Init(iID)
        CtlTaskPreviewMyInfo1.Init(iID)
        CtlTaskPreviewMyInfoSupervisor1.Init(iID)
        Me.Invalidate(True)

        ProjectCore.ProjectEventsHandler.Raise_OnTaskChange(iID)
    End Sub

    ''' <summary>
    ''' Same refresh as for the personal info panel, triggered by the supervisor panel.
    ''' </summary>
    Private Sub CtlTaskPreviewMyInfoSupervisor1_OnInit() Handles CtlTaskPreviewMyInfoSupervisor1.OnInit
        'init state
        CtlTaskPreviewState1.Init(iID)
        CtlTaskPreviewComments1.Init(iID)
        CtlTaskPreviewFiles1.Init(iID)
        CtlTaskPreviewTeam1.Init(iID)
        CtlTaskPreviewMyInfo1.Init(iID)
        CtlTaskPreviewMyInfoSupervisor1.Init(iID)
        Me.Invalidate(True)

        ProjectCore.ProjectEventsHandler.Raise_OnTaskChange(iID)
    End Sub

    Private Sub btnSend_Click(sender As Object, e As EventArgs) Handles btnSend.Click
        ' Sends the details of the task on show by email, with the parent form passed along.
        ProjectCore.SendTaskInfoEmail(Me.ParentForm, iID)
    End Sub
End Class
