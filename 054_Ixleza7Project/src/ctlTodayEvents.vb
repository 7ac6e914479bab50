' Shows the current user's calendar events and flagged, unfinished project items together on one
' schedule calendar, and writes calendar edits back to the database. InitForm builds a UNION query
' over both tables, fills the DataSet and binds it to ProjectCalendar. Every row key carries a
' suffix, "_1" for events and "_2" for items, and Edit, Delete, SaveAppointmentChanges and
' InitializeDay all rely on it to route an appointment to its source. The calendar's own dialog
' and removal are cancelled and redirected to PCLEvents or ProjectCore.ProjectTasks, while moves
' and resizes are saved with direct UPDATE statements. Change notifications from the shared
' project event handler trigger a full reload.
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinSchedule

Public Class ctlTodayEvents
    ''' <summary>
    ''' Shared notifier from ProjectCore; being WithEvents, the Handles clauses below subscribe to
    ''' it, and setting it to Nothing on Disposed removes those subscriptions.
    ''' </summary>
    Private WithEvents Eh As ProjectEventHandlerClass = ProjectCore.ProjectEventsHandler

    ''' <summary>
    ''' Reused on every reload; InitForm clears its tables first so that Tables(0) is always the
    ''' result of the latest query.
    ''' </summary>
    Private DS As New DataSet


    ''' <summary>
    ''' Nothing is loaded here; the calendar stays empty until InitForm is called.
    ''' </summary>
    Public Sub New()
        ' Toto volání je vyžadováno návrháčem.
        InitializeComponent()
        ' Přidat libovolný inicializační kód po volání funkce InitializeComponent().

    End Sub


    ''' <summary>
    ''' Reloads everything from scratch and may be called repeatedly, by the Refresh tool, after
    ''' deletions and on every change notification.
    ''' </summary>
    Sub InitForm()
        'Today
        ProjectCalendar.ActivateDay(DateSerial(Now.Year, Now.Month, Now.Day))
        ' Now keeps its clock time, so when run at 14:30 the lower bound is yesterday at 14:30,
        ' not yesterday's midnight.
        ProjectCalendar.MinDate = Now.AddDays(-1)  'first minus one day for possible time changes

        ' These names are the column aliases produced by both halves of the UNION, so both SELECTs
        ' must keep returning exactly these aliases.
        With ProjectCalendar.DataBindingsForAppointments
            .DataKeyMember = "ID"
            .StartDateTimeMember = "DateStart"
            .EndDateTimeMember = "DateFinish"
            .SubjectMember = "EventName"
            .DescriptionMember = "EventDesc"
            .AllDayEventMember = "AllDayEvent"
        End With

        ' Declared outside the Try so Finally can reach it; it is still Nothing if building the
        ' adapter throws.
        Dim DA As SqlClient.SqlDataAdapter = Nothing

        Try
            Dim CurrentItemKey As Integer
            CurrentItemKey = -1

            ' Without this, Fill would add rows to the existing table and every reload would
            ' duplicate the appointments.
            DS.Tables.Clear()

            ' Event 42 becomes key "42_1" and item 42 becomes "42_2", so equal numeric IDs from
            ' the two tables stay distinct. Items use EventDate as both start and finish and are
            ' flagged all-day, and only those with ViewInEvents = 1 and TaskFinished not set (NULL
            ' counts as 0) are included. The user ID is concatenated into the text. Rows sort by
            ' date band, then events before items, then start time.
            DA = New SqlClient.SqlDataAdapter("SELECT	        convert(nvarchar(8),ID) + '_1' as ID, " & _
                                                "                       1 as IDTyp , " & _
                                                "                       '' as StateImage, " & _
                                                "                       " & GetFriendlyDate("DateStart") & " as FriendlyDate, " & _
                                                "                       " & GetFriendlyDateIndex("DateStart") & " as FriendlyDateIndex, " & _
                                                "                       DateStart, " & _
                                                "                       DateFinish, " & _
                                                "                       GroupName, " & _
                                                "                       EventName, " & _
                                                "                       EventDesc, " & _
                                                "                       PartnerName, " & _
                                                "                       Priority, " & _
                                                "                       TimeUsingType ,  " & _
                                                "                       0 as AllDayEvent " & _
                                                " FROM	            PROJECT_Events with (nolock)  " & _
                                                " WHERE	        IDUserAssigned=" & Core.CurrentConnection.mdCurrent.User.ID & _
                                                " UNION             " & _
                                                " SELECT	        convert(nvarchar(8),ID) + '_2' as ID , " & _
                                                "                       2 as IDTyp , " & _
                                                "                       '' as StateImage, " & _
                                                "                       " & GetFriendlyDate("EventDate") & " as FriendlyDate, " & _
                                                "                       " & GetFriendlyDateIndex("EventDate") & " as FriendlyDateIndex, " & _
                                                "                       EventDate as DateStart, " & _
                                                "                       EventDate as DateFinish, " & _
                                                "                       TaskGroup as GroupName, " & _
                                                "                       TaskName as EventName, " & _
                                                "                       Description as EventDesc, " & _
                                                "                       PartnerName, " & _
                                                "                       Priority, " & _
                                                "                       0 as TimeUsingType ,  " & _
                                                "                       1 as AllDayEvent " & _
                                                " FROM	            PROJECT_Items with (nolock) " & _
                                                " WHERE	        IDUserAssigned=" & Core.CurrentConnection.mdCurrent.User.ID & " AND ViewInEvents = 1 AND isnull(TaskFinished,0)=0" & _
                                                " ORDER BY      FriendlyDateIndex, IDTyp, DateStart   ", Core.NETCore.Database.Connection)
            ' Fill creates the result as Tables(0), named after the adapter's default table name.
            DA.Fill(DS)

            ProjectCalendar.DataBindingsForAppointments.DataSource = DS.Tables(0)

            ' Rebinding the same DataSource is not enough on its own; RefreshData makes the
            ' calendar re-read the appointments.
            ProjectCalendar.DataBindingsForAppointments.RefreshData()


        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation)
        Finally
            ' Runs whether or not the query succeeded.
            Core.NETCore.Database.Close(DA)
        End Try


    End Sub


    ''' <summary>
    ''' Tools are matched by key; a key not listed here does nothing.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "Add"
                ' Uses the active day plus the current hour. With day 10 active and the time
                ' 14:37, the new event is proposed for day 10 at 14:00.
                PCLEvents.Add(Me.ParentForm, ProjectCalendar.ActiveDay.Date.AddHours(Now.Hour), -1, True)
            Case "Delete"
            Case "Refresh"
                InitForm()
        End Select
    End Sub

    ''' <summary>
    ''' Val reads leading digits and stops at the underscore, so "42_1" gives 42. The suffix then
    ''' picks the editor: events go to PCLEvents, items go to the task editor.
    ''' </summary>
    Private Sub Edit(ByVal ID As String)
        Dim NID As Integer = Val(ID)
        If ID.Contains("_1") Then
            PCLEvents.Edit(Me.ParentForm, NID, -1, True)
        ElseIf ID.Contains("_2") Then
            ProjectCore.ProjectTasks.Edit(Me.ParentForm, NID, -1, True)
        End If
    End Sub

    ''' <summary>
    ''' Events are deleted outright, while items are only hidden from this view through
    ''' HideInEvents. The list is reloaded only when that call reports success.
    ''' </summary>
    Private Sub Delete(ByVal ID As String)
        Dim cmd As New SqlClient.SqlCommand
        Try
            Dim NID As Integer = Val(ID)
            If ID.Contains("_1") Then
                If PCLEvents.Delete(NID) Then InitForm()
            ElseIf ID.Contains("_2") Then
                If ProjectCore.ProjectTasks.HideInEvents(NID) Then InitForm()
            End If

        Catch ex As Exception
            ' Failures are reported to the user and not rethrown, so the calendar stays as it was.
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation)
        Finally
            Core.NETCore.Database.Close(cmd)
        End Try
    End Sub

    ''' <summary>
    ''' Passes the key straight to Edit, which expects the suffixed "&lt;id&gt;_1" or "&lt;id&gt;_2"
    ''' form used by the calendar data keys.
    ''' </summary>
    Private Sub lstEvents_ItemDoubleClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinListView.ItemDoubleClickEventArgs)
        Edit(e.Item.Key)
    End Sub

    ''' <summary>
    ''' Cancelling stops the calendar from dropping the appointment by itself. The unconditional
    ''' reload afterwards brings the view back in line with the database, even when the deletion was
    ''' refused or failed.
    ''' </summary>
    Private Sub ProjectCalendar_BeforeAppointmentRemoved(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinSchedule.CancelableAppointmentEventArgs) Handles ProjectCalendar.BeforeAppointmentRemoved
        e.Cancel = True
        Delete(e.Appointment.DataKey)
        InitForm()
    End Sub

    ''' <summary>
    ''' The built-in appointment dialog is always cancelled. Existing appointments open the matching
    ''' editor by key, and new ones start an event at midnight of the active day, unlike the toolbar
    ''' Add, which adds the current hour.
    ''' </summary>
    Private Sub UltraCalendarInfo1_BeforeDisplayAppointmentDialog(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinSchedule.DisplayAppointmentDialogEventArgs) Handles ProjectCalendar.BeforeDisplayAppointmentDialog
        e.Cancel = True

        If (e.IsExistingAppointment) Then
            Edit(e.Appointment.DataKey)
        Else
            PCLEvents.Add(Me.ParentForm, ProjectCalendar.ActiveDay.Date, -1, True)
        End If
    End Sub




#Region "Barvy měsíce"
    ''' <summary>
    ''' Runs for each day as it is initialised: items ("_2") get the task icon and a WhiteSmoke bar,
    ''' and everything else gets the schedule icon.
    ''' </summary>
    Private Sub UltraCalendarInfo1_InitializeDay(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinSchedule.InitializeDayEventArgs) Handles ProjectCalendar.InitializeDay
        Dim app As Appointment
        For Each app In e.Day.Appointments
            ' DataKey is an Object, so it is turned into a string before the suffix test.
            If app.DataKey.ToString.Contains("_2") Then
                app.Appearance.Image = My.Resources.task_16
                app.BarColor = System.Drawing.Color.WhiteSmoke
            Else
                app.Appearance.Image = My.Resources.schedule_12
            End If

        Next

    End Sub
#End Region

    ''' <summary>
    ''' A resize changes only the end time, but the whole appointment is saved.
    ''' </summary>
    Private Sub UltraDayView1_AfterAppointmentResized(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinSchedule.AppointmentEventArgs) Handles ViewDays.AfterAppointmentResized
        SaveAppointmentChanges(e.Appointment)
    End Sub

    ''' <summary>
    ''' A multi-select move reports every appointment at once; each one is saved with its own
    ''' command.
    ''' </summary>
    Private Sub UltraDayView1_AfterAppointmentsMoved(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinSchedule.AfterAppointmentsMovedEventArgs) Handles ViewDays.AfterAppointmentsMoved
        For Each app As Appointment In e.Appointments
            SaveAppointmentChanges(app)
        Next
    End Sub


    ''' <summary>
    ''' Events save start, finish, subject and description. Items save only EventDate taken from the
    ''' new start, so their end time is never stored. No reload follows: the calendar already shows
    ''' the new position, and after a failure it keeps showing it until the next reload.
    ''' </summary>
    Private Sub SaveAppointmentChanges(ByVal e As Appointment)
        Dim cmd As New SqlClient.SqlCommand

        Try
            If e.DataKey.ToString.Contains("_1") Then
                ' Dates are turned into SQL literal text by cSQLDat, while subject and description
                ' go in as parameters.
                cmd.CommandText = "UPDATE      PROJECT_Events SET " & _
                                  "           DateStart=" & Core.NETCore.Database.cSQLDat(e.StartDateTime) & "," & _
                                  "                    DateFinish=" & Core.NETCore.Database.cSQLDat(e.EndDateTime) & "," & _
                                  "                    EventName=@EventName ," & _
                                  "                    EventDesc=@EventDesc " & _
                                  " WHERE       ID=" & Val(e.DataKey)
                ' A Nothing subject becomes an empty string, and the text is cut to 250
                ' characters; the description is cut to 800.
                cmd.Parameters.AddWithValue("@EventName", Strings.Left(If(e.Subject, ""), 250))
                cmd.Parameters.AddWithValue("@EventDesc", Strings.Left(If(e.Description, ""), 800))
                cmd.Connection = Core.NETCore.Database.Connection
                cmd.ExecuteNonQuery()
            ElseIf e.DataKey.ToString.Contains("_2") Then
                ' Only the start is written because items are loaded with the same EventDate as
                ' both start and finish.
                cmd.CommandText = "UPDATE      PROJECT_Items SET " & _
                                  "           EventDate=" & Core.NETCore.Database.cSQLDat(e.StartDateTime) & _
                                  " WHERE       ID=" & Val(e.DataKey)
                cmd.Connection = Core.NETCore.Database.Connection
                cmd.ExecuteNonQuery()

            End If
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation)
        Finally
            Core.NETCore.Database.Close(cmd)
        End Try
    End Sub

    Private Function GetFriendlyDate(ByVal DateColumn As String) As String
        Return Replace("CASE WHEN @Datum >= " _
                          & "DATEADD(DAY ,0, " _
                             & "DATEADD(MILLISECOND ,datepart(MILLISECOND,GETDATE()) * -1, " _
                                & "DATEADD( hour ,datepart(hour,GETDATE()) * -1, " _
                                   & " DATEADD(minute ,datepart(minute,GetDate()) * -1, " _
                                          & "DATEADD(second ,datepart(second,GetDate()) * -1, GetDate())))))" _
                          & " AND @Datum < " _
                           & "DateAdd(DAY,1, DATEADD(DAY ,0, " _
                             & "DATEADD(MILLISECOND ,datepart(MILLISECOND,GETDATE()) * -1, " _
                                & "DATEADD( hour ,datepart(hour,GETDATE()) * -1, " _
                                   & " DATEADD(minute ,datepart(minute,GetDate()) * -1, DATEADD(second ,datepart(second,GetDate()) * -1, GetDate())))))) " _
                          & "THEN 'Dnes'" _
              & " WHEN @Datum >= " _
                          & "DateAdd(DAY,1, DATEADD(DAY ,0, " _
                             & "DATEADD(MILLISECOND ,datepart(MILLISECOND,GETDATE()) * -1, " _
                                & "DATEADD( hour ,datepart(hour,GETDATE()) * -1, " _
                                   & " DATEADD(minute ,datepart(minute,GetDate()) * -1, DATEADD(second ,datepart(second,GetDate()) * -1, GetDate())))))) " _
                      & "AND @Datum < " _
                           & "DateAdd(DAY,7, DATEADD(DAY ,0, " _
                             & "DATEADD(MILLISECOND ,datepart(MILLISECOND,GETDATE()) * -1, " _
                                & "DATEADD( hour ,datepart(hour,GETDATE()) * -1, " _
                                   & " DATEADD(minute ,datepart(minute,GetDate()) * -1, DATEADD(second ,datepart(second,GetDate()) * -1, GetDate())))))) " _
                          & "THEN 'Dalších 7 dní'" _
              & " WHEN @Datum >= " _
                          & "DateAdd(DAY,7, DATEADD(DAY ,0, " _
                             & "DATEADD(MILLISECOND ,datepart(MILLISECOND,GETDATE()) * -1, " _
                                & "DATEADD( hour ,datepart(hour,GETDATE()) * -1, " _
                                   & " DATEADD(minute ,datepart(minute,GetDate()) * -1, DATEADD(second ,datepart(second,GetDate()) * -1, GetDate())))))) " _
                      & "AND @Datum < " _
                           & "DateAdd(DAY,35, DATEADD(DAY ,0, " _
                             & "DATEADD(MILLISECOND ,datepart(MILLISECOND,GETDATE()) * -1, " _
                                & "DATEADD( hour ,datepart(hour,GETDATE()) * -1, " _
                                   & " DATEADD(minute ,datepart(minute,GetDate()) * -1, DATEADD(second ,datepart(second,GetDate()) * -1, GetDate())))))) " _
                          & "THEN 'Dalších 30 dní'" _
              & " WHEN @Datum >= " _
                      & "DATEADD(DAY ,35, " _
                         & "DATEADD(MILLISECOND ,datepart(MILLISECOND,GETDATE()) * -1, " _
                            & "DATEADD( hour ,datepart(hour,GETDATE()) * -1, " _
                               & " DATEADD(minute ,datepart(minute,GetDate()) * -1, " _
                                      & "DATEADD(second ,datepart(second,GetDate()) * -1, GetDate()))))) " _
                      & "THEN 'Déle než měsíc' " _
             & " WHEN @Datum < " _
                        & "DATEADD(DAY ,0, " _
                           & "DATEADD(MILLISECOND ,datepart(MILLISECOND,GETDATE()) * -1, " _
                              & "DATEADD( hour ,datepart(hour,GETDATE()) * -1, " _
                                 & " DATEADD(minute ,datepart(minute,GetDate()) * -1, " _
                                        & "DATEADD(second ,datepart(second,GetDate()) * -1, GetDate()))))) " _
                      & "THEN 'V minulosti' " _
              & " ELSE 'Ostatní'" _
              & " END ", _
              "@Datum", _
              "[" & DateColumn & "]")

    End Function

    ''' <summary>
    ''' Uses the same bands as GetFriendlyDate, mapped to numbers for ORDER BY: past is 0, today 1,
    ''' next 7 days 2, up to 35 days 3, and later 4. A NULL date falls to ELSE as -1, so it sorts
    ''' first, followed by past rows.
    ''' </summary>
    Private Function GetFriendlyDateIndex(ByVal DateColumn As String) As String
        Return Replace("CASE WHEN @Datum >= " _
                          & "DATEADD(DAY ,0, " _
                             & "DATEADD(MILLISECOND ,datepart(MILLISECOND,GETDATE()) * -1, " _
                                & "DATEADD( hour ,datepart(hour,GETDATE()) * -1, " _
                                   & " DATEADD(minute ,datepart(minute,GetDate()) * -1, " _
                                          & "DATEADD(second ,datepart(second,GetDate()) * -1, GetDate())))))" _
                          & " AND @Datum < " _
                           & "DateAdd(DAY,1, DATEADD(DAY ,0, " _
                             & "DATEADD(MILLISECOND ,datepart(MILLISECOND,GETDATE()) * -1, " _
                                & "DATEADD( hour ,datepart(hour,GETDATE()) * -1, " _
                                   & " DATEADD(minute ,datepart(minute,GetDate()) * -1, DATEADD(second ,datepart(second,GetDate()) * -1, GetDate())))))) " _
                          & "THEN 1 " _
              & " WHEN @Datum >= " _
                          & "DateAdd(DAY,1, DATEADD(DAY ,0, " _
                             & "DATEADD(MILLISECOND ,datepart(MILLISECOND,GETDATE()) * -1, " _
                                & "DATEADD( hour ,datepart(hour,GETDATE()) * -1, " _
                                   & " DATEADD(minute ,datepart(minute,GetDate()) * -1, DATEADD(second ,datepart(second,GetDate()) * -1, GetDate())))))) " _
                      & "AND @Datum < " _
                           & "DateAdd(DAY,7, DATEADD(DAY ,0, " _
                             & "DATEADD(MILLISECOND ,datepart(MILLISECOND,GETDATE()) * -1, " _
                                & "DATEADD( hour ,datepart(hour,GETDATE()) * -1, " _
                                   & " DATEADD(minute ,datepart(minute,GetDate()) * -1, DATEADD(second ,datepart(second,GetDate()) * -1, GetDate())))))) " _
                          & "THEN 2" _
              & " WHEN @Datum >= " _
                          & "DateAdd(DAY,7, DATEADD(DAY ,0, " _
                             & "DATEADD(MILLISECOND ,datepart(MILLISECOND,GETDATE()) * -1, " _
                                & "DATEADD( hour ,datepart(hour,GETDATE()) * -1, " _
                                   & " DATEADD(minute ,datepart(minute,GetDate()) * -1, DATEADD(second ,datepart(second,GetDate()) * -1, GetDate())))))) " _
                      & "AND @Datum < " _
                           & "DateAdd(DAY,35, DATEADD(DAY ,0, " _
                             & "DATEADD(MILLISECOND ,datepart(MILLISECOND,GETDATE()) * -1, " _
                                & "DATEADD( hour ,datepart(hour,GETDATE()) * -1, " _
                                   & " DATEADD(minute ,datepart(minute,GetDate()) * -1, DATEADD(second ,datepart(second,GetDate()) * -1, GetDate())))))) " _
                          & "THEN 3" _
              & " WHEN @Datum >= " _
                      & "DATEADD(DAY ,35, " _
                         & "DATEADD(MILLISECOND ,datepart(MILLISECOND,GETDATE()) * -1, " _
                            & "DATEADD( hour ,datepart(hour,GETDATE()) * -1, " _
                               & " DATEADD(minute ,datepart(minute,GetDate()) * -1, " _
                                      & "DATEADD(second ,datepart(second,GetDate()) * -1, GetDate()))))) " _
                      & "THEN 4 " _
             & " WHEN @Datum < " _
                        & "DATEADD(DAY ,0, " _
                           & "DATEADD(MILLISECOND ,datepart(MILLISECOND,GETDATE()) * -1, " _
                              & "DATEADD( hour ,datepart(hour,GETDATE()) * -1, " _
                                 & " DATEADD(minute ,datepart(minute,GetDate()) * -1, " _
                                        & "DATEADD(second ,datepart(second,GetDate()) * -1, GetDate()))))) " _
                      & "THEN 0 " _
              & " ELSE -1" _
              & " END ", _
              "@Datum", _
              "[" & DateColumn & "]")

    End Function

    ''' <summary>
    ''' The WithEvents subscription is dropped when the control is disposed; this check keeps a
    ''' disposed control from querying and rebinding. The event ID is not used, and any change
    ''' reloads the full list.
    ''' </summary>
    Private Sub Eh_OnEventChange(ByVal EventID As Integer) Handles Eh.OnEventChange
        If Me.IsDisposed Then Exit Sub
        InitForm()
    End Sub

    ''' <summary>
    ''' Items flagged for events appear in this list, so task changes matter too. The same disposed
    ''' guard and full reload apply, and TaskID is not used.
    ''' </summary>
    Private Sub Eh_OnTaskChange(ByVal TaskID As Integer) Handles Eh.OnTaskChange
        If Me.IsDisposed Then Exit Sub
        InitForm()
    End Sub

    ''' <summary>
    ''' Assigning Nothing to the WithEvents field removes both handlers, so the shared notifier no
    ''' longer calls into this disposed control.
    ''' </summary>
    Private Sub ctlTodayEvents_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        Eh = Nothing
    End Sub

End Class
