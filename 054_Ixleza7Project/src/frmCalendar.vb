' Shows the signed-in user's project events and open assigned tasks together in one calendar, and
' writes changes made in the calendar back to the database. InitForm runs a single UNION query
' into the DataSet DS and binds its only table to ProjectCalendar. The constructor, Load, the
' refresh button, deletions and change notices from the shared project handler all call InitForm
' to reload. Moves and resizes in the day, week and month views go through SaveAppointmentChanges.
' The calendar's own add, edit and remove actions are cancelled and sent to Edit, Delete or the
' event-adding routine instead, and most handlers tell events from tasks by the suffix in the
' appointment key.
Option Strict Off
Imports Core
Imports Core.CurrentConnection
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinListView
Imports System.ComponentModel
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTabControl
Imports InterfaceDefinition
Imports Ixleza.Controls

Public Class frmCalendar


    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        With ProjectCalendar
            ' The calendar cannot go earlier than one month before the moment the form is built,
            ' so older appointments cannot be navigated to even though the query still returns
            ' them.
            .MinDate = Now.AddMonths(-1)
        End With

        ' Adds a drop-down entry to the main bar that shows the current user name and opens the
        ' menu keyed "UserMenu".
        Dim BtnLogout As New IFormMainBarCustomMenu
        With BtnLogout
            .Text = mdCurrent.User.UserName
            .Key = "UserMenu"
            .DropDownMenuKey = "UserMenu"
            .IsDropDown = True
        End With
        IFormMainBar1.CustomMenus.Add(BtnLogout)


        ' Installs the nested creation filter on the month view, so the month view's UI elements
        ' pass through it as they are built.
        ViewMonth.CreationFilter = New MonthViewAppointment()


        ' Loads data at once, so the calendar is filled even before Load fires.
        InitForm()
    End Sub

    ''' <summary>
    ''' Stores the project id and reloads. The query does not filter by this id; it only reaches
    ''' PCLEvents.Edit and PCLEvents.Add as the project for events opened or created here.
    ''' </summary>
    Public Sub InitForm(ByVal IDProject As Integer)
        iIDProject = IDProject
        InitForm()
    End Sub

    Public Sub InitForm()
        Dim da As SqlDataAdapter = Nothing
        Dim i As Integer
        ' Maps appointment fields to the query's column aliases, so renaming an alias in the SQL
        ' breaks the binding. DataKeyMember makes the composite "ID" string each appointment's
        ' DataKey, which Edit, Delete, InitializeDay and SaveAppointmentChanges all parse.
        With ProjectCalendar.DataBindingsForAppointments
            .DataKeyMember = "ID"
            .StartDateTimeMember = "DateStart"
            .EndDateTimeMember = "DateFinish"
            .SubjectMember = "EventName"
            .DescriptionMember = "EventDesc"
            .AllDayEventMember = "AllDayEvent"
        End With
       
        Try
        
            i = -1
            ' Dropping the old tables makes Fill create a fresh table at index 0 instead of adding
            ' rows to the previous result.
            DS.Tables.Clear()

            ' Each row's ID joins the database key and a type suffix: "_1" for a PROJECT_Events
            ' row, "_2" for a task from PROJECT_Items, so 42 becomes "42_1" or "42_2". Every
            ' handler below reads the type back from this suffix and the key back with Val, which
            ' stops at the underscore. Tasks load as all-day items at their event date, or their
            ' planned start when none is set; a date already past is moved to the current time,
            ' so overdue tasks show on today.
            da = New SqlDataAdapter("SELECT	        convert(nvarchar(8),ID) + '_1' as ID," & _
                                    "                1 as IDTyp ," & _
                                    "                '' as StateImage," & _
                                    "                " & GetFriendlyDate("DateStart") & " as FriendlyDate," & _
                                    "                " & GetFriendlyDateIndex("DateStart") & " as FriendlyDateIndex," & _
                                    "                DateStart," & _
                                    "                DateFinish," & _
                                    "                GroupName," & _
                                    "                EventName," & _
                                    "                EventDesc," & _
                                    "                PartnerName," & _
                                    "                Priority," & _
                                    "                TimeUsingType ," & _
                                    "                  0 as AllDayEvent" & _
                                    " FROM	        PROJECT_Events" & _
                                    " WHERE	        IDUserAssigned=" & mdCurrent.User.ID & _
                                    " UNION              SELECT	        convert(nvarchar(8),ID) + '_2' as ID ," & _
                                    "                2 as IDTyp ," & _
                                    "                '' as StateImage," & _
                                    "                " & GetFriendlyDate("EventDate") & " as FriendlyDate," & _
                                    "                " & GetFriendlyDateIndex("EventDate") & " as FriendlyDateIndex," & _
                                    "                CASE WHEN isnull(Items.EventDate, Items.PlanedDate_Start) < GetDate() THEN GetDate() ELSE isnull(Items.EventDate, Items.PlanedDate_Start) END as DateStart," & _
                                    "                CASE WHEN isnull(Items.EventDate, Items.PlanedDate_Start) < GetDate() THEN GetDate() ELSE isnull(Items.EventDate, Items.PlanedDate_Start) END as DateFinish," & _
                                    "                '' as GroupName," & _
                                    "                Items.TaskName as EventName," & _
                                    "                Items.Description as EventDesc," & _
                                    "                ''," & _
                                    "                Items.Priority," & _
                                    "                0 as TimeUsingType ," & _
                                    "                  1 as AllDayEvent " & _
                                    " FROM	        PROJECT_Items Items " & _
                                    "				JOIN " & _
                                    "				PROJECT_Items_Team Team ON Team.IDTaskItem=Items.ID " & _
                                    " WHERE	        Team.IDUser=" & mdCurrent.User.ID & " AND " & _
                                    "				Team.Finished is null AND " & _
                                    "				Items.ViewInEvents = 1 AND " & _
                                    "				isnull(TaskFinished,0)=0 AND " & _
                                    "				isnull(TaskCancelled,0)=0 AND " & _
                                    "				isnull(TaskRejected,0)=0" & _
                                    " ORDER BY       FriendlyDateIndex, IDTyp, DateStart  " & _
                                    " ", NETCore.Database.Connection)
            ' The result lands in Tables(0), which is then bound as the calendar's appointment
            ' source.
            da.Fill(DS)
            ProjectCalendar.DataBindingsForAppointments.DataSource = DS.Tables(0)

           
        Catch ex As Exception
            ' Any query or binding failure shows the full exception text rather than stopping the
            ' form.
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation)
           
        Finally
            ' Runs whether or not the load failed, so the adapter is always closed.
            NETCore.Database.Close(da)
            SetButtonLayout()
        End Try
    End Sub

    Private Sub frmEvents_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        
        ' Loading keeps the stored project and loads again, after the constructor has already
        ' loaded once.
        InitForm()


    End Sub

    ''' <summary>
    ''' Val reads leading digits and stops at the underscore, so "42_2" yields 42. Events open in
    ''' the event editor with the form's project id; tasks open in the task editor with -1 passed in
    ''' that position.
    ''' </summary>
    Private Sub Edit(ByVal ID As String)
        Dim i As Integer
        i = Val(ID)
        If ID.Contains("_1") Then
            PCLEvents.Edit(Me, i, iIDProject, True)
        ElseIf ID.Contains("_2") Then
            ProjectCore.ProjectTasks.Edit(Me, i, -1, True)
        End If

    End Sub
    ''' <summary>
    ''' Events are deleted through PCLEvents, while tasks are only hidden from the events view, so
    ''' the task record itself remains. The list reloads only when the called routine returns True.
    ''' </summary>
    Private Sub Delete(ByVal ID As String)
        Dim c As New SqlCommand
        Try
            Dim i As Integer
            i = Val(ID)
            If ID.Contains("_1") Then
                If PCLEvents.Delete(i) Then
                    InitForm()
                End If
            ElseIf ID.Contains("_2") Then
                If ProjectCore.ProjectTasks.HideInEvents(i) Then InitForm()
            End If

        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation)
           
        Finally
            NETCore.Database.Close(c)
        End Try
    End Sub

    ''' <summary>
    ''' The list item key is the same composite "ID" string, so Edit can split it the usual way.
    ''' </summary>
    Private Sub lstEvents_ItemDoubleClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinListView.ItemDoubleClickEventArgs)

        Edit(e.Item.Key)

    End Sub

    Private Sub UltraCalendarInfo1_AfterInvokeAppointmentAction(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinSchedule.AppointmentEventArgs) Handles ProjectCalendar.AfterInvokeAppointmentAction

    End Sub

    Private Sub ProjectCalendar_BeforeAppointmentAdded(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinSchedule.CancelableAppointmentEventArgs) Handles ProjectCalendar.BeforeAppointmentAdded

    End Sub

    ''' <summary>
    ''' Cancelling stops the control from dropping the appointment from the bound table itself. The
    ''' database change is made by Delete, and the reload afterwards happens even when Delete
    ''' declined, which restores the appointment on screen.
    ''' </summary>
    Private Sub ProjectCalendar_BeforeAppointmentRemoved(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinSchedule.CancelableAppointmentEventArgs) Handles ProjectCalendar.BeforeAppointmentRemoved
        e.Cancel = True
        Delete(e.Appointment.DataKey)
        InitForm()

    End Sub

    ''' <summary>
    ''' The built-in appointment dialog is always suppressed. An existing item goes to Edit, while a
    ''' new one is always created as a project event on the active day, never as a task.
    ''' </summary>
    Private Sub UltraCalendarInfo1_BeforeDisplayAppointmentDialog(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinSchedule.DisplayAppointmentDialogEventArgs) Handles ProjectCalendar.BeforeDisplayAppointmentDialog
        e.Cancel = True

        If e.IsExistingAppointment Then
            Edit(e.Appointment.DataKey)
        Else
            PCLEvents.Add(Me, ProjectCalendar.ActiveDay.Date, iIDProject, True)
        End If
    End Sub

    ''' <summary>
    ''' Runs as each day is initialised, styling every appointment on it. Tasks get the task icon
    ''' and a WhiteSmoke bar, while all other keys, including events, get the schedule icon.
    ''' </summary>
    Private Sub UltraCalendarInfo1_InitializeDay(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinSchedule.InitializeDayEventArgs) Handles ProjectCalendar.InitializeDay
        Dim app As Appointment
        Dim cai As AppointmentSubsetEnumerator
        cai = e.Day.Appointments.GetEnumerator
        While cai.MoveNext
            app = cai.Current
            If app.DataKey.ToString.Contains("_2") Then
                app.Appearance.Image = My.Resources.task_16
                app.BarColor = Color.WhiteSmoke

            Else
                app.Appearance.Image = My.Resources.schedule_12
            End If
        End While
    End Sub

    Private Sub lstEvents_ItemActivated(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinListView.ItemActivatedEventArgs)

    End Sub

    Private Sub lstEvents_ItemSelectionChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinListView.ItemSelectionChangedEventArgs)
        SetButtonLayout()
    End Sub

    Private Sub SetButtonLayout()

    End Sub

    Private Sub UltraCalendarCombo1_BeforeDropDown(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs)

    End Sub

    ''' <summary>
    ''' Each resize or move in the day view is written straight to the database, with no check on
    ''' the item type.
    ''' </summary>
    Private Sub UltraDayView1_AfterAppointmentResized(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinSchedule.AppointmentEventArgs) Handles ViewDays.AfterAppointmentResized
        SaveAppointmentChanges(e.Appointment)

    End Sub

    Private Sub UltraDayView1_AfterAppointmentsMoved(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinSchedule.AfterAppointmentsMovedEventArgs) Handles ViewDays.AfterAppointmentsMoved
        Dim i As Appointment
        For Each i In e.Appointments
            SaveAppointmentChanges(i)
        Next

    End Sub

    

    ''' <summary>
    ''' By the time this fires, a task in the week view has already been refused by the Resizing
    ''' handler, so only events reach this save.
    ''' </summary>
    Private Sub ViewWeek_AppointmentResized(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinSchedule.AppointmentResizedEventArgs) Handles ViewWeek.AppointmentResized
        SaveAppointmentChanges(e.Appointment)
    End Sub

    ''' <summary>
    ''' Tasks cannot be resized in the week view. The resize is cancelled and a message is shown,
    ''' because a task has just one stored date.
    ''' </summary>
    Private Sub ViewWeek_AppointmentResizing(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinSchedule.AppointmentResizingEventArgs) Handles ViewWeek.AppointmentResizing
        If e.Appointment.DataKey.ToString.Contains("_2") Then
            e.Cancel = True
            MsgBox("Tento typ položky nelze upravit.")
        End If
    End Sub

    ''' <summary>
    ''' Saves every appointment in the dragged set, with the start and end values each holds when
    ''' the event is raised.
    ''' </summary>
    Private Sub ViewWeek_AppointmentsDragging(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinSchedule.AppointmentsDraggingEventArgs) Handles ViewWeek.AppointmentsDragging
        Dim i As Appointment
        For Each i In e.Appointments
            SaveAppointmentChanges(i)
        Next
    End Sub

    Private Sub ViewMonth_AppointmentResized(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinSchedule.AppointmentResizedEventArgs) Handles ViewMonth.AppointmentResized
        SaveAppointmentChanges(e.Appointment)
    End Sub


    Private Sub ViewMonth_AppointmentsDragging(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinSchedule.AppointmentsDraggingEventArgs) Handles ViewMonth.AppointmentsDragging
        Dim i As Appointment
        For Each i In e.Appointments
            SaveAppointmentChanges(i)
        Next
    End Sub

    ''' <summary>
    ''' Events get start, finish, subject and description written, with the subject cut to 250
    ''' characters and the description to 800. Appending "" turns a Nothing value into an empty
    ''' string before Left runs. Tasks get only EventDate set from the new start, so a changed end
    ''' is not stored, and on the next load a start already in the past shows as the current time.
    ''' Keys with neither suffix are ignored.
    ''' </summary>
    Private Sub SaveAppointmentChanges(ByVal e As Infragistics.Win.UltraWinSchedule.Appointment)
        Dim c As New SqlCommand
        Try
            If e.DataKey.ToString.Contains("_1") Then
                c.CommandText = "UPDATE      PROJECT_Events SET            DateStart=" & NETCore.Database.cSQLDat(e.StartDateTime) & "," & _
                                "                    DateFinish=" & NETCore.Database.cSQLDat(e.EndDateTime) & "," & _
                                "                    EventName=@EventName ," & _
                                "                    EventDesc=@EventDesc " & _
                                " WHERE       ID=" & Val(e.DataKey)
                c.Parameters.AddWithValue("@EventName", Strings.Left(e.Subject & "", 250))
                c.Parameters.AddWithValue("@EventDesc", Strings.Left(e.Description & "", 800))
                c.Connection = NETCore.Database.Connection
                c.ExecuteNonQuery()
            ElseIf e.DataKey.ToString.Contains("_2") Then
                c.CommandText = "UPDATE      PROJECT_Items SET            EventDate=" & NETCore.Database.cSQLDat(e.StartDateTime) & _
                                " WHERE       ID=" & Val(e.DataKey)
                c.Connection = NETCore.Database.Connection
                c.ExecuteNonQuery()
            End If
        Catch ex As Exception
            MsgBox(ex.ToString, MsgBoxStyle.Exclamation)
        Finally
            NETCore.Database.Close(c)
        End Try
    End Sub
    ''' <summary>
    ''' Opens every group row so all date buckets show their rows without the user expanding them.
    ''' </summary>
    Private Sub grdEvents_InitializeGroupByRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeGroupByRowEventArgs)
        If e.Row.IsGroupByRow Then
            e.Row.Expanded = True
        End If
    End Sub

    ''' <summary>
    ''' Groups rows Outlook-style but hides the group-by box, so users cannot change the grouping
    ''' themselves. Only DateStart, GroupName, EventName, EventDesc and PartnerName stay visible.
    ''' </summary>
    Private Sub UltraGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs)

        With e.Layout

            .ViewStyleBand = ViewStyleBand.OutlookGroupBy

            .GroupByBox.Hidden = True

            With .Bands(0)
                .Columns("ID").Hidden = True
                .Columns("IDTyp").Hidden = True
                .Columns("DateStart").Hidden = False
                .Columns("DateFinish").Hidden = True
                .Columns("GroupName").Hidden = False
                .Columns("EventName").Hidden = False
                .Columns("EventDesc").Hidden = False
                .Columns("PartnerName").Hidden = False
                .Columns("Priority").Hidden = True
                .Columns("TimeUsingType").Hidden = True
                .Columns("AllDayEvent").Hidden = True
                .Columns("FriendlyDate").Hidden = True
                .Columns("FriendlyDateIndex").Hidden = True
                .Columns("FriendlyDate").Header.Caption = "Období"
            End With

            e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns
        End With

    End Sub

    ''' <summary>
    ''' Picks the icon from IDTyp, where 1 means an event and anything else a task. It hides rows
    ''' whose date index is 0, meaning before today; rows with index -1 stay visible.
    ''' </summary>
    Private Sub grdEvents_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)

        If Not e.Row.IsGroupByRow Then
            If Val(e.Row.Cells("IDTyp").Value & "") = 1 Then
                e.Row.Cells("StateImage").Appearance.Image = My.Resources.schedule_24
            Else
                e.Row.Cells("StateImage").Appearance.Image = My.Resources.task_24

            End If
            If Val(e.Row.Cells("FriendlyDateIndex").Value & "") = 0 Then
                e.Row.Hidden = True
            End If
        End If

    End Sub

    Private Sub grdEvents_OnEdit()

    End Sub

    Private Sub UltraGrid1_OnSelectionChange()

        SetButtonLayout()
    End Sub

    Private Function GetFriendlyDate(ByVal DateColumn As String) As String
        Return Replace("CASE WHEN @Datum >= DATEADD(DAY ,0, DATEADD(MILLISECOND ,datepart(MILLISECOND,GETDATE()) * -1, DATEADD( hour ,datepart(hour,GETDATE()) * -1,  DATEADD(minute ,datepart(minute,GetDate()) * -1, DATEADD(second ,datepart(second,GetDate()) * -1, GetDate()))))) AND @Datum < DateAdd(DAY,1, DATEADD(DAY ,0, DATEADD(MILLISECOND ,datepart(MILLISECOND,GETDATE()) * -1, DATEADD( hour ,datepart(hour,GETDATE()) * -1,  DATEADD(minute ,datepart(minute,GetDate()) * -1, DATEADD(second ,datepart(second,GetDate()) * -1, GetDate())))))) THEN 'Dnes' WHEN @Datum >= DateAdd(DAY,1, DATEADD(DAY ,0, DATEADD(MILLISECOND ,datepart(MILLISECOND,GETDATE()) * -1, DATEADD( hour ,datepart(hour,GETDATE()) * -1,  DATEADD(minute ,datepart(minute,GetDate()) * -1, DATEADD(second ,datepart(second,GetDate()) * -1, GetDate())))))) AND @Datum < DateAdd(DAY,7, DATEADD(DAY ,0, DATEADD(MILLISECOND ,datepart(MILLISECOND,GETDATE()) * -1, DATEADD( hour ,datepart(hour,GETDATE()) * -1,  DATEADD(minute ,datepart(minute,GetDate()) * -1, DATEADD(second ,datepart(second,GetDate()) * -1, GetDate())))))) THEN 'Dalších 7 dní' WHEN @Datum >= DateAdd(DAY,7, DATEADD(DAY ,0, DATEADD(MILLISECOND ,datepart(MILLISECOND,GETDATE()) * -1, DATEADD( hour ,datepart(hour,GETDATE()) * -1,  DATEADD(minute ,datepart(minute,GetDate()) * -1, DATEADD(second ,datepart(second,GetDate()) * -1, GetDate())))))) AND @Datum < DateAdd(DAY,35, DATEADD(DAY ,0, DATEADD(MILLISECOND ,datepart(MILLISECOND,GETDATE()) * -1, DATEADD( hour ,datepart(hour,GETDATE()) * -1,  DATEADD(minute ,datepart(minute,GetDate()) * -1, DATEADD(second ,datepart(second,GetDate()) * -1, GetDate())))))) THEN 'Dalších 30 dní' WHEN @Datum >= DATEADD(DAY ,35, DATEADD(MILLISECOND ,datepart(MILLISECOND,GETDATE()) * -1, DATEADD( hour ,datepart(hour,GETDATE()) * -1,  DATEADD(minute ,datepart(minute,GetDate()) * -1, DATEADD(second ,datepart(second,GetDate()) * -1, GetDate()))))) THEN 'Déle než měsíc' " & _
                       " WHEN @Datum < DATEADD(DAY ,0, DATEADD(MILLISECOND ,datepart(MILLISECOND,GETDATE()) * -1, DATEADD( hour ,datepart(hour,GETDATE()) * -1,  DATEADD(minute ,datepart(minute,GetDate()) * -1, DATEADD(second ,datepart(second,GetDate()) * -1, GetDate()))))) THEN 'V minulosti' " & _
                       " ELSE 'Ostatní' END ", "@Datum", "[" & DateColumn & "]")
    End Function

    ''' <summary>
    ''' Uses the same midnight boundaries and order as GetFriendlyDate, but returns 1 to 4 for today
    ''' through 35 days and later, 0 for the past, and -1 for NULL. With today 10 March, a date of
    ''' 15 March gives 2 and one of 1 March gives 0. The query sorts on this value.
    ''' </summary>
    Private Function GetFriendlyDateIndex(ByVal DateColumn As String) As String
        Return Replace("CASE WHEN @Datum >= DATEADD(DAY ,0, DATEADD(MILLISECOND ,datepart(MILLISECOND,GETDATE()) * -1, DATEADD( hour ,datepart(hour,GETDATE()) * -1,  DATEADD(minute ,datepart(minute,GetDate()) * -1, DATEADD(second ,datepart(second,GetDate()) * -1, GetDate()))))) AND @Datum < DateAdd(DAY,1, DATEADD(DAY ,0, DATEADD(MILLISECOND ,datepart(MILLISECOND,GETDATE()) * -1, DATEADD( hour ,datepart(hour,GETDATE()) * -1,  DATEADD(minute ,datepart(minute,GetDate()) * -1, DATEADD(second ,datepart(second,GetDate()) * -1, GetDate())))))) THEN 1  WHEN @Datum >= DateAdd(DAY,1, DATEADD(DAY ,0, DATEADD(MILLISECOND ,datepart(MILLISECOND,GETDATE()) * -1, DATEADD( hour ,datepart(hour,GETDATE()) * -1,  DATEADD(minute ,datepart(minute,GetDate()) * -1, DATEADD(second ,datepart(second,GetDate()) * -1, GetDate())))))) AND @Datum < DateAdd(DAY,7, DATEADD(DAY ,0, DATEADD(MILLISECOND ,datepart(MILLISECOND,GETDATE()) * -1, DATEADD( hour ,datepart(hour,GETDATE()) * -1,  DATEADD(minute ,datepart(minute,GetDate()) * -1, DATEADD(second ,datepart(second,GetDate()) * -1, GetDate())))))) THEN 2 WHEN @Datum >= DateAdd(DAY,7, DATEADD(DAY ,0, DATEADD(MILLISECOND ,datepart(MILLISECOND,GETDATE()) * -1, DATEADD( hour ,datepart(hour,GETDATE()) * -1,  DATEADD(minute ,datepart(minute,GetDate()) * -1, DATEADD(second ,datepart(second,GetDate()) * -1, GetDate())))))) AND @Datum < DateAdd(DAY,35, DATEADD(DAY ,0, DATEADD(MILLISECOND ,datepart(MILLISECOND,GETDATE()) * -1, DATEADD( hour ,datepart(hour,GETDATE()) * -1,  DATEADD(minute ,datepart(minute,GetDate()) * -1, DATEADD(second ,datepart(second,GetDate()) * -1, GetDate())))))) THEN 3 WHEN @Datum >= DATEADD(DAY ,35, DATEADD(MILLISECOND ,datepart(MILLISECOND,GETDATE()) * -1, DATEADD( hour ,datepart(hour,GETDATE()) * -1,  DATEADD(minute ,datepart(minute,GetDate()) * -1, DATEADD(second ,datepart(second,GetDate()) * -1, GetDate()))))) THEN 4 " & _
                       " WHEN @Datum < DATEADD(DAY ,0, DATEADD(MILLISECOND ,datepart(MILLISECOND,GETDATE()) * -1, DATEADD( hour ,datepart(hour,GETDATE()) * -1,  DATEADD(minute ,datepart(minute,GetDate()) * -1, DATEADD(second ,datepart(second,GetDate()) * -1, GetDate()))))) THEN 0 " & _
                       " ELSE -1 END ", "@Datum", "[" & DateColumn & "]")
    End Function


    ''' <summary>
    ''' Subscribes to the project-wide handler so that edits made anywhere, including the editors
    ''' this form opens, trigger a reload.
    ''' </summary>
    Private WithEvents Eh As ProjectEventHandlerClass = ProjectCore.ProjectEventsHandler

    ''' <summary>
    ''' The handler is shared; the form leaves it when disposed, and a disposed form must not
    ''' reload.
    ''' </summary>
    Private Sub Eh_OnEventChange(ByVal EventID As Integer) Handles Eh.OnEventChange
        If Not Me.IsDisposed Then
            InitForm()
        End If
    End Sub

    ''' <summary>
    ''' Reloads on any task change, whatever the task id is, with the same guard against a disposed
    ''' form.
    ''' </summary>
    Private Sub Eh_OnTaskChange(ByVal TaskID As Integer) Handles Eh.OnTaskChange
        If Not Me.IsDisposed Then
            InitForm()
        End If
    End Sub

    Private Sub frmCalendar_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' Setting a WithEvents field to Nothing unhooks both handlers from the shared object.
        Eh = Nothing
    End Sub
    ''' <summary>
    ''' Stays -1 unless InitForm(IDProject) was called, and is forwarded to the event editor and the
    ''' add routine.
    ''' </summary>
    Private iIDProject As Integer = -1
    ''' <summary>
    ''' Holds the single table bound to the calendar; it is emptied and refilled on every load.
    ''' </summary>
    Private DS As New DataSet
    ''' <summary>
    ''' BeforeCreateChildElements returns False, so the control always builds its default child
    ''' elements. The after-hook exits early for month-view appointment elements and makes no change
    ''' for other elements either.
    ''' </summary>
    Public Class MonthViewAppointment
        Implements IUIElementCreationFilter
        ' After the child elements have been created...
        Public Sub AfterCreateChildElements(ByVal parent As UIElement) Implements IUIElementCreationFilter.AfterCreateChildElements

            Try
                If TypeOf parent Is Infragistics.Win.UltraWinSchedule.MonthViewSingle.AppointmentUIElement Then
                    Exit Sub
                End If
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        End Sub
        ' Before the child elements have been created...
        Public Function BeforeCreateChildElements(ByVal parent As UIElement) As Boolean Implements IUIElementCreationFilter.BeforeCreateChildElements
            Return False
        End Function
    End Class

    Private Sub ViewMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewMonth.Click

    End Sub

    ''' <summary>
    ''' Lets the user reload the calendar by hand, running the same query again.
    ''' </summary>
    Private Sub IFormButton1_Click(sender As System.Object, e As System.EventArgs) Handles IFormButton1.Click
        InitForm()
    End Sub
End Class
