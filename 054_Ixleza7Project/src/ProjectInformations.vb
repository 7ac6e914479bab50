' Computes task statistics for one user from the PROJECT_Items tables and returns them as a
' UserProjectInfo object of integer counters. GetUserProjectInfo counts tasks assigned to a given
' user. GetDelegateUsersProjectInfo counts tasks assigned to anyone else that the logged-in user
' may see, either through PROJECT_Resources_Allow or as the task's creator. Both run a fixed
' sequence of scalar COUNT queries on the shared Core.NETCore.Database.Connection, one query per
' counter, and fill the object in that order. Active tasks are split into waiting, current and
' overdue by the number of days left until a deadline, which is a start date plus Duration_Days.
Imports Core
Imports Core.Login
Imports Core.NETCore.Settings
Imports Core.NETCore.Database
Imports System.Data.SqlClient


''' <summary>
''' Holds only shared functions and the nested result type, so callers use it without creating an
''' instance.
''' </summary>
Public Class ProjectInformations

    ''' <summary>
    ''' Returns finished and active task counts for tasks whose IDUserAssigned equals IDUser. If a
    ''' query fails, the exception is shown in a message box and the partly filled object is still
    ''' returned. Callers therefore never get Nothing, but counters after the failing query stay at
    ''' zero.
    ''' </summary>
    Shared Function GetUserProjectInfo(IDUser As Integer) As UserProjectInfo

        ' All counters start at 0, which is what a caller sees for any counter whose query did not
        ' run.
        Dim UserProjectInfo As New UserProjectInfo
        Dim cmd As SqlCommand

        With UserProjectInfo


            cmd = New SqlCommand
            ' The command reuses the shared connection and does not open one of its own. ADO.NET's
            ' ExecuteScalar throws unless its connection is already open, so the connection must
            ' be opened before this method is called.
            cmd.Connection = Core.NETCore.Database.Connection

            ' Every query runs inside one Try, so the first failing query stops all later ones.
            Try

                ' Today's finished tasks are matched by comparing year, month and day separately
                ' against the server clock, so the range is the whole calendar day, not the last
                ' 24 hours. The nolock hint lets the count include rows from transactions that
                ' have not committed yet.
                cmd.CommandText = "SELECT Count(ID) FROM PROJECT_Items with (nolock) WHERE TaskFinished=1 AND year(TaskFinishedDate)=year(GetDate()) AND month(TaskFinishedDate)=month(GetDate())  AND day(TaskFinishedDate)=day(GetDate()) AND IDUserAssigned=" & IDUser
                ' ExecuteScalar returns the single COUNT value. Concatenating an empty string
                ' turns a Nothing result into an empty string, which Val reads as 0.
                .CountFinished_Today = Val(cmd.ExecuteScalar & "")


                ' Unlike the daily count, this is a rolling window measured from the current time:
                ' at 14:00 it covers tasks finished since 14:00 seven days ago.
                cmd.CommandText = "SELECT Count(ID) FROM PROJECT_Items with (nolock) WHERE TaskFinished=1 AND TaskFinishedDate >= DateAdd(day,-7,GetDate())  AND IDUserAssigned=" & IDUser
                .CountFinished_LastWeek = Val(cmd.ExecuteScalar & "")

                ' DateAdd(month,-1) steps back one calendar month from now, so the length of the
                ' window varies with the month rather than being a fixed number of days.
                cmd.CommandText = "SELECT Count(ID) FROM PROJECT_Items with (nolock) WHERE TaskFinished=1 AND TaskFinishedDate >= DateAdd(month,-1,GetDate())  AND IDUserAssigned=" & IDUser
                .CountFinished_LastMonth = Val(cmd.ExecuteScalar & "")

                ' There is no date filter here, so this counts every finished task ever assigned
                ' to the user. Each of the three windowed counts above uses this same filter plus
                ' a date condition.
                cmd.CommandText = "SELECT Count(ID) FROM PROJECT_Items with (nolock) WHERE TaskFinished=1  AND IDUserAssigned=" & IDUser
                .CountFinishedTotal = Val(cmd.ExecuteScalar & "")

                '************************************ Aktivn√≠


                '----------------- Waiting
                cmd.CommandText = "SELECT  isnull((SELECT	        Count (*)   FROM	            (SELECT * FROM project_items WHERE IDProject !=-1 AND IDUserAssigned=" & IDUser & ") Items                        Left Join   	                    (SELECT ID,  TaskStarted,  TaskFinished, TaskFinishedDate FROM project_items) Predec                        ON Predec.ID = Items.IDPredecessor                        Left Join                        Project                        ON PROJECT.ID=Items.IDProject  WHERE	        (Predec.TaskFinished=1 AND isnull(Items.TaskFinished,0)=0) OR (Items.IDPredecessor=-1 AND isnull(Items.TaskFinished,0)=0)   ),0) " & _
                   " + isnull(( SELECT	        Count (*)   FROM	            (SELECT * FROM project_items WHERE IDProject =-1 AND IDUserAssigned=" & IDUser & ") Items                        Left Join                        Project                        ON PROJECT.ID=Items.IDProject  WHERE	        isnull(Items.TaskFinished,0)=0 AND isnull(Recurrence,0)=0   ),0) " & _
                   " + isnull(( SELECT	        Count (*)   FROM	            (SELECT * FROM project_items WHERE IDProject =-1 AND IDUserAssigned=" & IDUser & ") Items                        JOIN                        PROJECT_Items_Recurrence ON PROJECT_Items_Recurrence.IDProjectItem=Items.ID                        Left Join                        Project                        ON PROJECT.ID=Items.IDProject  WHERE	        isnull(Recurrence,0)=1 AND isnull(PROJECT_Items_Recurrence.TaskFinished,0) = 0 AND PROJECT_Items_Recurrence.RecurDate <=  GetDate()    ),0) " & _
                   " "

                ' The total adds three subqueries, each wrapped in isnull(...,0). The first counts
                ' unfinished tasks in a project (IDProject other than -1) that have either a
                ' finished predecessor or no predecessor (IDPredecessor = -1). The second counts
                ' unfinished non-recurring tasks with IDProject = -1. The third counts, for
                ' recurring tasks with IDProject = -1, every unfinished PROJECT_Items_Recurrence
                ' row dated on or before now. A project task whose predecessor is still open is
                ' not counted as active at all.
                .CountActiveTotal = Val(cmd.ExecuteScalar & "")


                ' Current 
                cmd.CommandText = "SELECT  isnull((SELECT	        Count (*)   FROM	            (SELECT * FROM project_items WHERE IDProject !=-1 AND IDUserAssigned=" & IDUser & ") Items                        Left Join   	                    (SELECT ID,  TaskStarted,  TaskFinished, TaskFinishedDate FROM project_items) Predec                        ON Predec.ID = Items.IDPredecessor                        Left Join                        Project                        ON PROJECT.ID=Items.IDProject  WHERE	        ((Predec.TaskFinished=1 AND isnull(Items.TaskFinished,0)=0) OR (Items.IDPredecessor=-1 AND isnull(Items.TaskFinished,0)=0))                        AND DateDiff(Day,GetDate(), DateAdd(Day,Items.Duration_Days, isnull(Predec.TaskFinishedDate,PROJECT.DateStart)))  <=2                        AND DateDiff(Day,GetDate(), DateAdd(Day,Items.Duration_Days, isnull(Predec.TaskFinishedDate,PROJECT.DateStart)))  >=0   ),0) " & _
                   " + isnull(( SELECT	        Count (*)   FROM	            (SELECT * FROM project_items WHERE IDProject =-1 AND IDUserAssigned=" & IDUser & ") Items                        Left Join                        Project                        ON PROJECT.ID=Items.IDProject  WHERE	        isnull(Items.TaskFinished,0)=0 AND isnull(Recurrence,0)=0                        AND DateDiff(Day,GetDate(), DateAdd(Day,Items.Duration_Days, isnull(Items.PlanedDate_Start,PROJECT.DateStart)))  <=2                        AND DateDiff(Day,GetDate(), DateAdd(Day,Items.Duration_Days, isnull(Items.PlanedDate_Start,PROJECT.DateStart)))  >= 0   ),0) " & _
                   " + isnull(( SELECT	        Count (*)   FROM	            (SELECT * FROM project_items WHERE IDProject =-1 AND IDUserAssigned=" & IDUser & ") Items                        JOIN                        PROJECT_Items_Recurrence ON PROJECT_Items_Recurrence.IDProjectItem=Items.ID                        Left Join                        Project                        ON PROJECT.ID=Items.IDProject  WHERE	        isnull(Recurrence,0)=1 AND isnull(PROJECT_Items_Recurrence.TaskFinished,0) = 0 AND PROJECT_Items_Recurrence.RecurDate <=  GetDate()                        AND DateDiff(Day,GetDate(), DateAdd(Day,Items.Duration_Days, isnull(PROJECT_Items_Recurrence.RecurDate,PROJECT.DateStart)))  <=2                        AND DateDiff(Day,GetDate(), DateAdd(Day,Items.Duration_Days, isnull(PROJECT_Items_Recurrence.RecurDate,PROJECT.DateStart)))  >= 0    ),0) " & _
                   " "

                ' Uses the same three branches as the total, limited to tasks whose deadline is 0
                ' to 2 days away. The deadline is the start plus Duration_Days. The start is the
                ' predecessor's finish date, the task's PlanedDate_Start or the occurrence's
                ' RecurDate, falling back to the project's DateStart. Example: the predecessor
                ' finished on the 10th and Duration_Days is 5, so the deadline is the 15th; on the
                ' 13th DateDiff gives 2 and the task counts as current.
                .CountActive_Current = Val(cmd.ExecuteScalar & "")

                ' Po Term√≠nu 
                cmd.CommandText = "SELECT  isnull((SELECT	        Count (*)   FROM	            (SELECT * FROM project_items WHERE IDProject !=-1 AND IDUserAssigned=" & IDUser & ") Items                        Left Join   	                    (SELECT ID,  TaskStarted,  TaskFinished, TaskFinishedDate FROM project_items) Predec                        ON Predec.ID = Items.IDPredecessor                        Left Join                        Project                        ON PROJECT.ID=Items.IDProject  WHERE	        ((Predec.TaskFinished=1 AND isnull(Items.TaskFinished,0)=0) OR (Items.IDPredecessor=-1 AND isnull(Items.TaskFinished,0)=0))                        AND DateDiff(Day,GetDate(), DateAdd(Day,Items.Duration_Days, isnull(Predec.TaskFinishedDate,PROJECT.DateStart)))  < 0   ),0) " & _
                   " + isnull(( SELECT	        Count (*)   FROM	            (SELECT * FROM project_items WHERE IDProject =-1 AND IDUserAssigned=" & IDUser & ") Items                        Left Join                        Project                        ON PROJECT.ID=Items.IDProject  WHERE	        isnull(Items.TaskFinished,0)=0 AND isnull(Recurrence,0)=0                        AND DateDiff(Day,GetDate(), DateAdd(Day,Items.Duration_Days, isnull(Items.PlanedDate_Start,PROJECT.DateStart)))  <0   ),0) " & _
                   " + isnull(( SELECT	        Count (*)   FROM	            (SELECT * FROM project_items WHERE IDProject =-1 AND IDUserAssigned=" & IDUser & ") Items                        JOIN                        PROJECT_Items_Recurrence ON PROJECT_Items_Recurrence.IDProjectItem=Items.ID                        Left Join                        Project                        ON PROJECT.ID=Items.IDProject  WHERE	        isnull(Recurrence,0)=1 AND isnull(PROJECT_Items_Recurrence.TaskFinished,0) = 0 AND PROJECT_Items_Recurrence.RecurDate <=  GetDate()                        AND DateDiff(Day,GetDate(), DateAdd(Day,Items.Duration_Days, isnull(PROJECT_Items_Recurrence.RecurDate,PROJECT.DateStart)))  < 0    ),0) " & _
                   " "

                ' Same deadline as the current count, but DateDiff must be below 0, meaning the
                ' deadline day has passed. With the deadline on the 15th, the task is counted here
                ' from the 16th, where DateDiff gives -1.
                .CountActive_AfterDeadLine = Val(cmd.ExecuteScalar & "")

                ' ƒçek√°
                cmd.CommandText = "SELECT  isnull((SELECT	        Count (*)   FROM	            (SELECT * FROM project_items WHERE IDProject !=-1 AND IDUserAssigned=" & IDUser & ") Items                        Left Join   	                    (SELECT ID,  TaskStarted,  TaskFinished, TaskFinishedDate FROM project_items) Predec                        ON Predec.ID = Items.IDPredecessor                        Left Join                        Project                        ON PROJECT.ID=Items.IDProject  WHERE	        ((Predec.TaskFinished=1 AND isnull(Items.TaskFinished,0)=0) OR (Items.IDPredecessor=-1 AND isnull(Items.TaskFinished,0)=0))                        AND DateDiff(Day,GetDate(), DateAdd(Day,Items.Duration_Days, isnull(Predec.TaskFinishedDate,PROJECT.DateStart)))  > 2   ),0) " & _
                   " + isnull(( SELECT	        Count (*)   FROM	            (SELECT * FROM project_items WHERE IDProject =-1 AND IDUserAssigned=" & IDUser & ") Items                        Left Join                        Project                        ON PROJECT.ID=Items.IDProject  WHERE	        isnull(Items.TaskFinished,0)=0 AND isnull(Recurrence,0)=0                        AND DateDiff(Day,GetDate(), DateAdd(Day,Items.Duration_Days, isnull(Items.PlanedDate_Start,PROJECT.DateStart)))  > 2   ),0) " & _
                   " + isnull(( SELECT	        Count (*)   FROM	            (SELECT * FROM project_items WHERE IDProject =-1 AND IDUserAssigned=" & IDUser & ") Items                        JOIN                        PROJECT_Items_Recurrence ON PROJECT_Items_Recurrence.IDProjectItem=Items.ID                        Left Join                        Project                        ON PROJECT.ID=Items.IDProject  WHERE	        isnull(Recurrence,0)=1 AND isnull(PROJECT_Items_Recurrence.TaskFinished,0) = 0 AND PROJECT_Items_Recurrence.RecurDate <=  GetDate()                        AND DateDiff(Day,GetDate(), DateAdd(Day,Items.Duration_Days, isnull(PROJECT_Items_Recurrence.RecurDate,PROJECT.DateStart)))  > 2    ),0) " & _
                   " "

                ' DateDiff above 2 completes the split, so the ranges below 0, 0 to 2 and above 2
                ' never overlap. When both a start date and its project fallback are NULL, the
                ' deadline is NULL and no comparison is true. Such a task appears in
                ' CountActiveTotal but in none of the three parts.
                .CountActive_Waiting = Val(cmd.ExecuteScalar & "")

            Catch ex As Exception
                ' The full exception text is shown to the user and the exception is not rethrown,
                ' so the caller cannot tell a failure from genuine zero counts.
                MsgBox(ex.ToString, MsgBoxStyle.Exclamation)
            Finally
                ' Runs whether the queries succeeded or failed, so Close(cmd) is reached on every
                ' path out of the Try.
                Close(cmd)
            End Try
        End With

        ' Returned even after a failure, with the counters after the failing query left at 0.
        Return UserProjectInfo

    End Function

    ''' <summary>
    ''' Returns the same counters for tasks not assigned to IDUser that the logged-in user
    ''' (CurrentConnection.mdCurrent.User.ID) may see. These are tasks assigned to a resource listed
    ''' for that user in PROJECT_Resources_Allow, tasks assigned to the logged-in user, and tasks
    ''' created by the logged-in user. IDUser only excludes assignees, while visibility comes from
    ''' the logged-in user, so the two ids play separate roles.
    ''' </summary>
    Shared Function GetDelegateUsersProjectInfo(IDUser As Integer) As UserProjectInfo

        ' Starts at zero like the per-user variant, so a failed query leaves zeros in the counters
        ' not yet filled.
        Dim UserProjectInfo As New UserProjectInfo
        Dim cmd As SqlCommand

        With UserProjectInfo


            cmd = New SqlCommand
            ' Has the same precondition as GetUserProjectInfo: the shared connection must already
            ' be open.
            cmd.Connection = Core.NETCore.Database.Connection

            ' Failure handling mirrors GetUserProjectInfo: the first error stops the remaining
            ' queries.
            Try

                ' ALR is the list of allowed resource ids for the logged-in user, plus that user's
                ' own id added by the UNION. The ON clause also accepts any row whose
                ' IDUserCreated is the logged-in user, so a task that user created joins with
                ' every ALR row. GROUP BY ID collapses those duplicates so each task counts once.
                ' Example: two allowed resources give three ALR rows, so a self-created task would
                ' otherwise count three times.
                cmd.CommandText = "SELECT Count(ID) FROM (SELECT ID FROM        (SELECT * FROM PROJECT_Items with (nolock) WHERE TaskFinished=1 AND year(TaskFinishedDate)=year(GetDate()) AND month(TaskFinishedDate)=month(GetDate())  AND day(TaskFinishedDate)=day(GetDate()) AND IDUserAssigned<>" & IDUser & ") Items                        JOIN (SELECT IDResourceAllowed FROM PROJECT_Resources_Allow WHERE IDResource=" & CurrentConnection.mdCurrent.User.ID & " UNION SELECT " & CurrentConnection.mdCurrent.User.ID & ") ALR                        ON ALR.IDResourceAllowed=Items.IDUserAssigned OR Items.IDUserCreated=" & CurrentConnection.mdCurrent.User.ID & " GROUP BY ID ) DTBL "
                ' Uses the same conversion of a Nothing result to 0 as GetUserProjectInfo.
                .CountFinished_Today = Val(cmd.ExecuteScalar & "")


                ' Rolling seven-day window from the current time, with the same visibility join
                ' and de-duplication as the daily count.
                cmd.CommandText = "SELECT Count(ID) FROM (SELECT ID FROM        (SELECT * FROM PROJECT_Items with (nolock) WHERE TaskFinished=1 AND TaskFinishedDate >= DateAdd(day,-7,GetDate())    AND IDUserAssigned<>" & IDUser & ") Items                        JOIN (SELECT IDResourceAllowed FROM PROJECT_Resources_Allow WHERE IDResource=" & CurrentConnection.mdCurrent.User.ID & " UNION SELECT " & CurrentConnection.mdCurrent.User.ID & ") ALR                        ON ALR.IDResourceAllowed=Items.IDUserAssigned OR Items.IDUserCreated=" & CurrentConnection.mdCurrent.User.ID & " GROUP BY ID ) DTBL "
                .CountFinished_LastWeek = Val(cmd.ExecuteScalar & "")

                ' Goes back one calendar month from now, filtered through the same visibility
                ' join.
                cmd.CommandText = "SELECT Count(ID) FROM (SELECT ID FROM        (SELECT * FROM PROJECT_Items with (nolock) WHERE TaskFinished=1 AND TaskFinishedDate >= DateAdd(month,-1,GetDate())  AND IDUserAssigned<>" & IDUser & ") Items                        JOIN (SELECT IDResourceAllowed FROM PROJECT_Resources_Allow WHERE IDResource=" & CurrentConnection.mdCurrent.User.ID & " UNION SELECT " & CurrentConnection.mdCurrent.User.ID & ") ALR                        ON ALR.IDResourceAllowed=Items.IDUserAssigned OR Items.IDUserCreated=" & CurrentConnection.mdCurrent.User.ID & "  GROUP BY ID ) DTBL "
                .CountFinished_LastMonth = Val(cmd.ExecuteScalar & "")

                ' Counts all finished visible tasks regardless of date, grouped by ID so each task
                ' counts once.
                cmd.CommandText = "SELECT Count(ID) FROM (SELECT ID FROM        (SELECT * FROM PROJECT_Items with (nolock) WHERE TaskFinished=1    AND IDUserAssigned<>" & IDUser & ") Items                        JOIN (SELECT IDResourceAllowed FROM PROJECT_Resources_Allow WHERE IDResource=" & CurrentConnection.mdCurrent.User.ID & " UNION SELECT " & CurrentConnection.mdCurrent.User.ID & ") ALR                        ON ALR.IDResourceAllowed=Items.IDUserAssigned OR Items.IDUserCreated=" & CurrentConnection.mdCurrent.User.ID & " GROUP BY ID ) DTBL "
                .CountFinishedTotal = Val(cmd.ExecuteScalar & "")

                '************************************ Aktivn√≠


                '----------------- Waiting
                cmd.CommandText = "SELECT  isnull((SELECT	        Count (ID) FROM (SELECT Items.ID    FROM	            (SELECT * FROM project_items WHERE IDProject !=-1 AND IDUserAssigned<>" & IDUser & ") Items                        JOIN (SELECT IDResourceAllowed FROM PROJECT_Resources_Allow WHERE IDResource=" & CurrentConnection.mdCurrent.User.ID & " UNION SELECT " & CurrentConnection.mdCurrent.User.ID & ") ALR                        ON ALR.IDResourceAllowed=Items.IDUserAssigned OR Items.IDUserCreated=" & CurrentConnection.mdCurrent.User.ID & "                        Left Join   	                    (SELECT ID,  TaskStarted,  TaskFinished, TaskFinishedDate FROM project_items) Predec                        ON Predec.ID = Items.IDPredecessor                        Left Join                        Project                        ON PROJECT.ID=Items.IDProject  WHERE	        (Predec.TaskFinished=1 AND isnull(Items.TaskFinished,0)=0) OR (Items.IDPredecessor=-1 AND isnull(Items.TaskFinished,0)=0)                        GROUP BY Items.ID ) DTBL   ),0) " & _
                   " + isnull(( SELECT	        Count (ID) FROM (SELECT Items.ID    FROM	            (SELECT * FROM project_items WHERE IDProject =-1 AND IDUserAssigned<>" & IDUser & ") Items                        JOIN (SELECT IDResourceAllowed FROM PROJECT_Resources_Allow WHERE IDResource=" & CurrentConnection.mdCurrent.User.ID & " UNION SELECT " & CurrentConnection.mdCurrent.User.ID & ") ALR                        ON ALR.IDResourceAllowed=Items.IDUserAssigned OR Items.IDUserCreated=" & CurrentConnection.mdCurrent.User.ID & "                        Left Join                        Project                        ON PROJECT.ID=Items.IDProject  WHERE	        isnull(Items.TaskFinished,0)=0 AND isnull(Recurrence,0)=0                        GROUP BY Items.ID ) DTBL   ),0) " & _
                   " + isnull(( SELECT	        Count (ID) FROM (SELECT Items.ID    FROM	            (SELECT * FROM project_items WHERE IDProject =-1 AND IDUserAssigned<>" & IDUser & ") Items                        JOIN (SELECT IDResourceAllowed FROM PROJECT_Resources_Allow WHERE IDResource=" & CurrentConnection.mdCurrent.User.ID & " UNION SELECT " & CurrentConnection.mdCurrent.User.ID & ") ALR                        ON ALR.IDResourceAllowed=Items.IDUserAssigned OR Items.IDUserCreated=" & CurrentConnection.mdCurrent.User.ID & "                        JOIN                        PROJECT_Items_Recurrence ON PROJECT_Items_Recurrence.IDProjectItem=Items.ID                        Left Join                        Project                        ON PROJECT.ID=Items.IDProject  WHERE	        isnull(Recurrence,0)=1 AND isnull(PROJECT_Items_Recurrence.TaskFinished,0) = 0 AND PROJECT_Items_Recurrence.RecurDate <=  GetDate()                        GROUP BY Items.ID ) DTBL    ),0) " & _
                   " "

                ' Uses the same three branches as the per-user total, each joined to ALR and
                ' grouped by Items.ID before counting. Because of the grouping, a recurring task
                ' with several unfinished past-due occurrences counts once here.
                ' GetUserProjectInfo counts each such occurrence separately.
                .CountActiveTotal = Val(cmd.ExecuteScalar & "")


                ' Current 
                cmd.CommandText = "SELECT  isnull((SELECT	        Count (ID) FROM (SELECT Items.ID    FROM	            (SELECT * FROM project_items WHERE IDProject !=-1 AND IDUserAssigned<>" & IDUser & ") Items                        JOIN (SELECT IDResourceAllowed FROM PROJECT_Resources_Allow WHERE IDResource=" & CurrentConnection.mdCurrent.User.ID & " UNION SELECT " & CurrentConnection.mdCurrent.User.ID & ") ALR                        ON ALR.IDResourceAllowed=Items.IDUserAssigned OR Items.IDUserCreated=" & CurrentConnection.mdCurrent.User.ID & "                        Left Join   	                    (SELECT ID,  TaskStarted,  TaskFinished, TaskFinishedDate FROM project_items) Predec                        ON Predec.ID = Items.IDPredecessor                        Left Join                        Project                        ON PROJECT.ID=Items.IDProject  WHERE	        ((Predec.TaskFinished=1 AND isnull(Items.TaskFinished,0)=0) OR (Items.IDPredecessor=-1 AND isnull(Items.TaskFinished,0)=0))                        AND DateDiff(Day,GetDate(), DateAdd(Day,Items.Duration_Days, isnull(Predec.TaskFinishedDate,PROJECT.DateStart)))  <=2                        AND DateDiff(Day,GetDate(), DateAdd(Day,Items.Duration_Days, isnull(Predec.TaskFinishedDate,PROJECT.DateStart)))  >=0                        GROUP BY Items.ID ) DTBL   ),0) " & _
                   " + isnull(( SELECT	        Count (ID) FROM (SELECT Items.ID    FROM	            (SELECT * FROM project_items WHERE IDProject =-1 AND IDUserAssigned<>" & IDUser & ") Items                        JOIN (SELECT IDResourceAllowed FROM PROJECT_Resources_Allow WHERE IDResource=" & CurrentConnection.mdCurrent.User.ID & " UNION SELECT " & CurrentConnection.mdCurrent.User.ID & ") ALR                        ON ALR.IDResourceAllowed=Items.IDUserAssigned OR Items.IDUserCreated=" & CurrentConnection.mdCurrent.User.ID & "                        Left Join                        Project                        ON PROJECT.ID=Items.IDProject  WHERE	        isnull(Items.TaskFinished,0)=0 AND isnull(Recurrence,0)=0                        AND DateDiff(Day,GetDate(), DateAdd(Day,Items.Duration_Days, isnull(Items.PlanedDate_Start,PROJECT.DateStart)))  <=2                        AND DateDiff(Day,GetDate(), DateAdd(Day,Items.Duration_Days, isnull(Items.PlanedDate_Start,PROJECT.DateStart)))  >= 0                        GROUP BY Items.ID ) DTBL   ),0) " & _
                    " + isnull(( SELECT	        Count (ID) FROM (SELECT Items.ID    FROM	            (SELECT * FROM project_items WHERE IDProject =-1 AND IDUserAssigned<>" & IDUser & ") Items                        JOIN (SELECT IDResourceAllowed FROM PROJECT_Resources_Allow WHERE IDResource=" & CurrentConnection.mdCurrent.User.ID & " UNION SELECT " & CurrentConnection.mdCurrent.User.ID & ") ALR                        ON ALR.IDResourceAllowed=Items.IDUserAssigned OR Items.IDUserCreated=" & CurrentConnection.mdCurrent.User.ID & "                        JOIN                        PROJECT_Items_Recurrence ON PROJECT_Items_Recurrence.IDProjectItem=Items.ID                        Left Join                        Project                        ON PROJECT.ID=Items.IDProject  WHERE	        isnull(Recurrence,0)=1 AND isnull(PROJECT_Items_Recurrence.TaskFinished,0) = 0 AND PROJECT_Items_Recurrence.RecurDate <=  GetDate()                        AND DateDiff(Day,GetDate(), DateAdd(Day,Items.Duration_Days, isnull(PROJECT_Items_Recurrence.RecurDate,PROJECT.DateStart)))  <=2                        AND DateDiff(Day,GetDate(), DateAdd(Day,Items.Duration_Days, isnull(PROJECT_Items_Recurrence.RecurDate,PROJECT.DateStart)))  >= 0                        GROUP BY Items.ID ) DTBL    ),0) " & _
                   " "

                ' Counts visible tasks due within 0 to 2 days. Each branch computes the deadline
                ' as in GetUserProjectInfo, with the visibility join and grouping per task added.
                .CountActive_Current = Val(cmd.ExecuteScalar & "")

                ' Po Term√≠nu 
                cmd.CommandText = "SELECT  isnull((SELECT	        Count (ID) FROM (SELECT Items.ID    FROM	            (SELECT * FROM project_items WHERE IDProject !=-1 AND IDUserAssigned<>" & IDUser & ") Items                        JOIN (SELECT IDResourceAllowed FROM PROJECT_Resources_Allow WHERE IDResource=" & CurrentConnection.mdCurrent.User.ID & " UNION SELECT " & CurrentConnection.mdCurrent.User.ID & ") ALR                        ON ALR.IDResourceAllowed=Items.IDUserAssigned OR Items.IDUserCreated=" & CurrentConnection.mdCurrent.User.ID & "                        Left Join   	                    (SELECT ID,  TaskStarted,  TaskFinished, TaskFinishedDate FROM project_items) Predec                        ON Predec.ID = Items.IDPredecessor                        Left Join                        Project                        ON PROJECT.ID=Items.IDProject  WHERE	        ((Predec.TaskFinished=1 AND isnull(Items.TaskFinished,0)=0) OR (Items.IDPredecessor=-1 AND isnull(Items.TaskFinished,0)=0))                        AND DateDiff(Day,GetDate(), DateAdd(Day,Items.Duration_Days, isnull(Predec.TaskFinishedDate,PROJECT.DateStart)))  < 0                        GROUP BY Items.ID ) DTBL   ),0) " & _
                   " + isnull(( SELECT	        Count (ID) FROM (SELECT Items.ID    FROM	            (SELECT * FROM project_items WHERE IDProject =-1 AND IDUserAssigned<>" & IDUser & ") Items                        JOIN (SELECT IDResourceAllowed FROM PROJECT_Resources_Allow WHERE IDResource=" & CurrentConnection.mdCurrent.User.ID & " UNION SELECT " & CurrentConnection.mdCurrent.User.ID & ") ALR                        ON ALR.IDResourceAllowed=Items.IDUserAssigned OR Items.IDUserCreated=" & CurrentConnection.mdCurrent.User.ID & "                        Left Join                        Project                        ON PROJECT.ID=Items.IDProject  WHERE	        isnull(Items.TaskFinished,0)=0 AND isnull(Recurrence,0)=0                        AND DateDiff(Day,GetDate(), DateAdd(Day,Items.Duration_Days, isnull(Items.PlanedDate_Start,PROJECT.DateStart)))  <0                        GROUP BY Items.ID ) DTBL   ),0) " & _
                   " + isnull(( SELECT	        Count (ID) FROM (SELECT Items.ID    FROM	            (SELECT * FROM project_items WHERE IDProject =-1 AND IDUserAssigned<>" & IDUser & ") Items                        JOIN (SELECT IDResourceAllowed FROM PROJECT_Resources_Allow WHERE IDResource=" & CurrentConnection.mdCurrent.User.ID & " UNION SELECT " & CurrentConnection.mdCurrent.User.ID & ") ALR                        ON ALR.IDResourceAllowed=Items.IDUserAssigned OR Items.IDUserCreated=" & CurrentConnection.mdCurrent.User.ID & "                        JOIN                        PROJECT_Items_Recurrence ON PROJECT_Items_Recurrence.IDProjectItem=Items.ID                        Left Join                        Project                        ON PROJECT.ID=Items.IDProject  WHERE	        isnull(Recurrence,0)=1 AND isnull(PROJECT_Items_Recurrence.TaskFinished,0) = 0 AND PROJECT_Items_Recurrence.RecurDate <=  GetDate()                        AND DateDiff(Day,GetDate(), DateAdd(Day,Items.Duration_Days, isnull(PROJECT_Items_Recurrence.RecurDate,PROJECT.DateStart)))  < 0                        GROUP BY Items.ID ) DTBL    ),0) " & _
                   " "

                ' Counts overdue visible tasks, where DateDiff from now to the deadline is below
                ' 0.
                .CountActive_AfterDeadLine = Val(cmd.ExecuteScalar & "")

                ' ƒçek√°
                cmd.CommandText = "SELECT  isnull((SELECT	        Count (ID) FROM (SELECT Items.ID    FROM	            (SELECT * FROM project_items WHERE IDProject !=-1 AND IDUserAssigned<>" & IDUser & ") Items                        JOIN (SELECT IDResourceAllowed FROM PROJECT_Resources_Allow WHERE IDResource=" & CurrentConnection.mdCurrent.User.ID & " UNION SELECT " & CurrentConnection.mdCurrent.User.ID & ") ALR                        ON ALR.IDResourceAllowed=Items.IDUserAssigned OR Items.IDUserCreated=" & CurrentConnection.mdCurrent.User.ID & "                        Left Join   	                    (SELECT ID,  TaskStarted,  TaskFinished, TaskFinishedDate FROM project_items) Predec                        ON Predec.ID = Items.IDPredecessor                        Left Join                        Project                        ON PROJECT.ID=Items.IDProject  WHERE	        ((Predec.TaskFinished=1 AND isnull(Items.TaskFinished,0)=0) OR (Items.IDPredecessor=-1 AND isnull(Items.TaskFinished,0)=0))                        AND DateDiff(Day,GetDate(), DateAdd(Day,Items.Duration_Days, isnull(Predec.TaskFinishedDate,PROJECT.DateStart)))  > 2                        GROUP BY Items.ID ) DTBL   ),0) " & _
                   " + isnull(( SELECT	        Count (ID) FROM (SELECT Items.ID    FROM	            (SELECT * FROM project_items WHERE IDProject =-1 AND IDUserAssigned<>" & IDUser & ") Items                        JOIN (SELECT IDResourceAllowed FROM PROJECT_Resources_Allow WHERE IDResource=" & CurrentConnection.mdCurrent.User.ID & " UNION SELECT " & CurrentConnection.mdCurrent.User.ID & ") ALR                        ON ALR.IDResourceAllowed=Items.IDUserAssigned OR Items.IDUserCreated=" & CurrentConnection.mdCurrent.User.ID & "                        Left Join                        Project                        ON PROJECT.ID=Items.IDProject  WHERE	        isnull(Items.TaskFinished,0)=0 AND isnull(Recurrence,0)=0                        AND DateDiff(Day,GetDate(), DateAdd(Day,Items.Duration_Days, isnull(Items.PlanedDate_Start,PROJECT.DateStart)))  > 2                        GROUP BY Items.ID ) DTBL   ),0) " & _
                   " + isnull(( SELECT	        Count (ID) FROM (SELECT Items.ID    FROM	            (SELECT * FROM project_items WHERE IDProject =-1 AND IDUserAssigned<>" & IDUser & ") Items                        JOIN (SELECT IDResourceAllowed FROM PROJECT_Resources_Allow WHERE IDResource=" & CurrentConnection.mdCurrent.User.ID & " UNION SELECT " & CurrentConnection.mdCurrent.User.ID & ") ALR                        ON ALR.IDResourceAllowed=Items.IDUserAssigned OR Items.IDUserCreated=" & CurrentConnection.mdCurrent.User.ID & "                        JOIN                        PROJECT_Items_Recurrence ON PROJECT_Items_Recurrence.IDProjectItem=Items.ID                        Left Join                        Project                        ON PROJECT.ID=Items.IDProject  WHERE	        isnull(Recurrence,0)=1 AND isnull(PROJECT_Items_Recurrence.TaskFinished,0) = 0 AND PROJECT_Items_Recurrence.RecurDate <=  GetDate()                        AND DateDiff(Day,GetDate(), DateAdd(Day,Items.Duration_Days, isnull(PROJECT_Items_Recurrence.RecurDate,PROJECT.DateStart)))  > 2                        GROUP BY Items.ID ) DTBL    ),0) " & _
                   " "

                ' Counts visible tasks whose deadline is more than 2 days away. Together with the
                ' current and overdue counts, this splits the visible active tasks that have a
                ' computable deadline.
                .CountActive_Waiting = Val(cmd.ExecuteScalar & "")

            Catch ex As Exception
                ' As in GetUserProjectInfo, the error is shown and not rethrown, and the partial
                ' result is returned.
                MsgBox(ex.ToString, MsgBoxStyle.Exclamation)
            Finally
                Close(cmd)
            End Try
        End With

        Return UserProjectInfo

    End Function

    ''' <summary>
    ''' Plain data holder filled by both functions. Every counter defaults to 0, so a failed or
    ''' skipped query reads as zero.
    ''' </summary>
    Class UserProjectInfo

        ''' <summary>
        ''' The finished counters cover the current calendar day, a rolling seven days, one calendar
        ''' month back from now, and all time.
        ''' </summary>
        Property CountFinished_Today As Integer = 0
        Property CountFinished_LastWeek As Integer = 0
        Property CountFinished_LastMonth As Integer = 0
        Property CountFinishedTotal As Integer = 0

        ''' <summary>
        ''' Waiting, Current and AfterDeadLine split active tasks by days to the deadline: above 2,
        ''' 0 to 2, and below 0. CountActiveTotal also includes tasks with no computable deadline,
        ''' so it can exceed the sum of the three.
        ''' </summary>
        Property CountActive_Waiting As Integer = 0
        Property CountActive_Current As Integer = 0
        Property CountActive_AfterDeadLine As Integer = 0
        Property CountActiveTotal As Integer = 0

        Property Comments_Today As Integer = 0
        Property Comments_LastWeek As Integer = 0
        Property Comments_LastMonth As Integer = 0
    End Class

End Class
