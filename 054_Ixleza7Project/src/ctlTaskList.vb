' Shows a user's project tasks in a grid, chosen by a list style and an Archived toggle, with
' icons for state, priority, payment and last action. LoadForm stores the view type and search
' bar, then LoadFormInternal builds one T-SQL batch: Q fills the table variable @IDs with the task
' IDs the style allows, and QryLevel1 turns those IDs into display rows, filters them by archive
' state, passes them through the search bar and orders them. The grid loads the batch
' asynchronously, and its layout and row handlers format the result. Toolbar clicks, value
' changes, task-change events and closed child forms each lead back to a reload or a row refresh.
Imports Core
Imports Core.NETCore
Imports Core.NETCore.Project
Imports Core.NETCore.Project.Enums
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports Core.NETCore.Exporting
Imports Ixleza.Controls
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' Implementing IFormControlInterface lets a closing child form call ChildClose. That refreshes one
''' row in place instead of rerunning the whole query.
''' </summary>
Public Class ctlTaskList
    Implements IFormControlInterface
    ''' <summary>
    ''' WithEvents wires Eh_OnTaskChange to the shared project event handler, so any task change
    ''' reloads this list. The Disposed handler assigns Nothing here, and that assignment is what
    ''' detaches the handler.
    ''' </summary>
    Private WithEvents Eh As ProjectEventHandlerClass = ProjectCore.ProjectEventsHandler
    ''' <summary>
    ''' Set only after InitializeComponent finishes. ToolValueChanged checks it, so value changes
    ''' raised while the designer sets up the toolbar do not start a reload before LoadForm has run.
    ''' </summary>
    Private iLoaded As Boolean = False
    Private iFirstTimeLoad As Boolean = True
    ''' <summary>
    ''' The default -1 matches no Case in either Select in LoadFormInternal. Q then stays empty and
    ''' no archive filter is added, so a caller sets this before the first load. The numeric value
    ''' also forms the saved-layout key, for example "TASK_MANAGER_" &amp; 2, so each style keeps
    ''' its own grid look.
    ''' </summary>
    Public Property iListStyle As ListGroupStyle = -1

    ''' <summary>
    ''' Stays Nothing until LoadForm runs. LoadFormInternal always calls SQL_GetTextQry on it, so
    ''' LoadForm must run before ReloadForm, a toolbar reload or a task-change reload.
    ''' </summary>
    Private iSearchBar As IFormMainBar = Nothing
    ''' <summary>
    ''' Read only in the recurrence join of QryLevel1. When it is Finished, the join picks finished
    ''' occurrences; for any other value it picks unfinished ones.
    ''' </summary>
    Private iViewType As ListTermViewType = Nothing

    Public Sub New()
        InitializeComponent()
        iLoaded = True
    End Sub

    ''' <summary>
    ''' Reruns the query with the view type, search bar and list style already stored. It does not
    ''' change any of them.
    ''' </summary>
    Public Sub ReloadForm()
        LoadFormInternal()
    End Sub

    ''' <summary>
    ''' Entry point for a first load. It stores both arguments for later reloads, then queries at
    ''' once.
    ''' </summary>
    Sub LoadForm(ViewType As ListTermViewType, SearchBar As IFormMainBar)
        iViewType = ViewType
        iSearchBar = SearchBar
        LoadFormInternal()
    End Sub

    ''' <summary>
    ''' The result is one SQL text sent as a single batch. The table variables declared in Q live
    ''' only inside that batch, so Q and QryLevel1 must travel together and cannot be run as
    ''' separate commands.
    ''' </summary>
    Private Sub LoadFormInternal()
        Dim QryLevel1 As String
        ' Starts empty, so a list style outside the four handled cases adds no ID-selection part
        ' at all.
        Dim Q As String = ""
        Select Case iListStyle
            ' The user ID is placed into the text as a number. UNION joins four sources:
            ' supervised tasks, created tasks, tasks with a team row for the user, and tasks whose
            ' group and type are both open to a user group the user belongs to for a matching
            ' country. A -1 on either country side, or -1 as the item group or item type, acts as
            ' a match-all. UNION also drops duplicates, so a task found by two sources appears
            ' once.
            Case ListGroupStyle.AllOwned
                Q = "DECLARE @IDUser int ; " & _
                "SET @IDUser = " & CurrentConnection.mdCurrent.User.ID & " ; " & _
                "DECLARE @IDs table (ID int) " & _
                " " & _
                "INSERT INTO @IDs (ID) " & _
                "SELECT ID FROM PROJECT_Items WHERE IDSupervisor = @IDUser " & _
                "UNION SELECT ID FROM PROJECT_Items WHERE IDUserCreated = @IDUser " & _
                "UNION SELECT ID FROM PROJECT_Items WHERE ID IN (SELECT IDTaskItem FROM PROJECT_Items_Team WHERE IDUser = @IDUser ) " & _
                "UNION SELECT ID FROM PROJECT_Items " & _
                " WHERE " & _
                        "	( " & _
                        "		IDGroup IN (SELECT IDItemGroup FROM PROJECT_Items_Groups_MembershipGroup WHERE IDUserGroup IN (SELECT IDGroup FROM  UZIVATELE_GroupMembership_Countries WHERE IDUser = @IDUser AND (IDCountry=PROJECT_Items.IDCountry OR IDCountry=-1 OR PROJECT_Items.IDCountry=-1))) " & _
                        "		OR -1 IN (SELECT IDItemGroup FROM PROJECT_Items_Groups_MembershipGroup WHERE IDUserGroup IN (SELECT IDGroup FROM  UZIVATELE_GroupMembership_Countries WHERE IDUser = @IDUser AND (IDCountry=PROJECT_Items.IDCountry OR IDCountry=-1 OR PROJECT_Items.IDCountry=-1))) " & _
                        "		) " & _
                        "		AND " & _
                        "		( " & _
                        "		IDType IN (SELECT IDItemType FROM PROJECT_Items_Types_MembershipGroup WHERE IDUserGroup IN (SELECT IDGroup FROM  UZIVATELE_GroupMembership_Countries WHERE IDUser = @IDUser AND (IDCountry=PROJECT_Items.IDCountry OR IDCountry=-1 OR PROJECT_Items.IDCountry=-1))) " & _
                        "		OR -1 IN (SELECT IDItemType FROM PROJECT_Items_Types_MembershipGroup WHERE IDUserGroup IN (SELECT IDGroup FROM  UZIVATELE_GroupMembership_Countries WHERE IDUser = @IDUser AND (IDCountry=PROJECT_Items.IDCountry OR IDCountry=-1 OR PROJECT_Items.IDCountry=-1))) " & _
                        "		) "


            ' Only the user's PROJECT_Items_Team rows count here. With Archived checked, the team
            ' row must have Finished set; otherwise Finished must be null. The IDWorkState filter
            ' further down still applies on top. For example, with Archived off, a task needs an
            ' unfinished team row and a work state other than 3, 4 or 5.
            Case ListGroupStyle.AllAssignedAndCreated
                If CType(UltraToolbarsManager1.Tools.Item("Archived"), StateButtonTool).Checked Then
                    Q = "DECLARE @IDUser int ; " & _
                    "SET @IDUser = " & CurrentConnection.mdCurrent.User.ID & " ; " & _
                    "DECLARE @IDs table (ID int) " & _
                    " " & _
                    "INSERT INTO @IDs (ID) " & _
                    "SELECT ID FROM PROJECT_Items WHERE ID IN (SELECT IDTaskItem FROM PROJECT_Items_Team WHERE IDUser = @IDUser AND Finished is not null) "
                Else
                    Q = "DECLARE @IDUser int ; " & _
                    "SET @IDUser = " & CurrentConnection.mdCurrent.User.ID & " ; " & _
                    "DECLARE @IDs table (ID int) " & _
                    " " & _
                    "INSERT INTO @IDs (ID) " & _
                    "SELECT ID FROM PROJECT_Items WHERE ID IN (SELECT IDTaskItem FROM PROJECT_Items_Team WHERE IDUser = @IDUser AND Finished is null) "

                End If


            ' Takes tasks the user supervises, plus tasks the user created that have HoldControl
            ' set to 1. A null HoldControl counts as 0, so those created tasks are left out.
            Case ListGroupStyle.IamSupervisor
                Q = "DECLARE @IDUser int ; " & _
                "SET @IDUser = " & CurrentConnection.mdCurrent.User.ID & " ; " & _
                "DECLARE @IDs table (ID int) " & _
                " " & _
                "INSERT INTO @IDs (ID) " & _
                "SELECT ID FROM PROJECT_Items WHERE IDSupervisor = @IDUser " & _
                "UNION SELECT ID FROM PROJECT_Items WHERE IDUserCreated = @IDUser AND isnull(HoldControl,0)=1 "


            ' @IDsEx first collects what the supervisor and team cases would show. @IDs then
            ' receives only the tasks open through group and type membership (same -1 match-all
            ' rules as AllOwned) minus those. So a task the user supervises never appears here,
            ' even when its group and type are open to the user.
            Case ListGroupStyle.IamParticipant
                Q = "DECLARE @IDUser int ; " & _
        "SET @IDUser = " & CurrentConnection.mdCurrent.User.ID & " ; " & _
        "DECLARE @IDs table (ID int) " & _
        "DECLARE @IDsEx table (ID int) " & _
        " " & _
                    " INSERT INTO @IDsEx (ID) " & _
        "SELECT ID FROM PROJECT_Items WHERE IDSupervisor = @IDUser " & _
        "UNION	SELECT ID FROM PROJECT_Items WHERE IDUserCreated = @IDUser AND isnull(HoldControl,0)=1 " & _
        "UNION	SELECT ID FROM PROJECT_Items WHERE ID IN (SELECT IDTaskItem FROM PROJECT_Items_Team WHERE IDUser = @IDUser ) " & _
                    " INSERT INTO @IDs (ID) " & _
        "SELECT ID FROM PROJECT_Items " & _
        " WHERE " & _
                "	( " & _
                "		IDGroup IN (SELECT IDItemGroup FROM PROJECT_Items_Groups_MembershipGroup WHERE IDUserGroup IN (SELECT IDGroup FROM  UZIVATELE_GroupMembership_Countries WHERE IDUser = @IDUser AND (IDCountry=PROJECT_Items.IDCountry OR IDCountry=-1 OR PROJECT_Items.IDCountry=-1))) " & _
                "		OR -1   IN (SELECT IDItemGroup FROM PROJECT_Items_Groups_MembershipGroup WHERE IDUserGroup IN (SELECT IDGroup FROM  UZIVATELE_GroupMembership_Countries WHERE IDUser = @IDUser AND (IDCountry=PROJECT_Items.IDCountry OR IDCountry=-1 OR PROJECT_Items.IDCountry=-1))) " & _
                "		) " & _
                "		AND " & _
                "		( " & _
                "		IDType IN (SELECT IDItemType FROM PROJECT_Items_Types_MembershipGroup WHERE IDUserGroup IN (SELECT IDGroup FROM  UZIVATELE_GroupMembership_Countries WHERE IDUser = @IDUser AND (IDCountry=PROJECT_Items.IDCountry OR IDCountry=-1 OR PROJECT_Items.IDCountry=-1))) " & _
           "		OR -1  IN (SELECT IDItemType FROM PROJECT_Items_Types_MembershipGroup WHERE IDUserGroup IN (SELECT IDGroup FROM  UZIVATELE_GroupMembership_Countries WHERE IDUser = @IDUser AND (IDCountry=PROJECT_Items.IDCountry OR IDCountry=-1 OR PROJECT_Items.IDCountry=-1))) " & _
                "		) AND	ID NOT IN (SELECT ID FROM @IDsEx)"
        End Select


        ' Builds one row per task in @IDs. IDWorkState comes from the Task* flags and the
        ' supervisor: 0 means not started and no supervisor (IDSupervisor null or below 1), 1
        ' means not started with a supervisor, 2 started, 3 finished, 4 cancelled and 5 rejected.
        ' Any other mix gives -1. For example, TaskStarted=1 and TaskFinished=1 with the other
        ' flags 0 gives 3, while TaskFinished=1 with TaskCancelled=1 gives -1. DaysToFinish is the
        ' day count from now to PlanedDate_Finish, so it is negative once the date has passed
        ' (three days late gives -3) and NULL when there is no planned finish. The Cell* columns
        ' are empty text, and InitializeRow gives them their images. The PinRows join is limited
        ' to the current user, so Pinned is per user. The recurrence join takes the earliest
        ' occurrence due by now, only among finished ones when the view type is Finished;
        ' IDRecurrence is -1 when none match.
        QryLevel1 = "SELECT				" & vbCr & _
                "					Items.ID, 						" & vbCr & _
                "					Items.IDPartner, 						" & vbCr & _
                "					CASE WHEN PinRows.IDUser is not null THEN 1 ELSE 0 END as Pinned, " & vbCr & _
                "					isnull(PROJECT_Items_Recurrence.ID,-1) as IDRecurrence , 						" & vbCr & _
                "					Items.ID as TaskID, 						" & vbCr & _
                "					isnull(Items.IDState,0) as IDState, " & vbCr & _
                "					Items.Description, " & vbCr & _
                "                       3 as IDTyp , 						" & vbCr & _
                "					IDType, " & vbCr & _
                "                       isnull(Items.Priority,0) as Priority, 								" & vbCr & _
                "									CASE 						" & vbCr & _
                "							WHEN isnull(Items.TaskStarted,0)=0 AND isnull(Items.TaskFinished,0)=0 AND isnull(TaskCancelled,0)=0 AND isnull(TaskRejected,0)=0 AND isnull(IDSupervisor,-1) < 1 THEN 0 						" & vbCr & _
                "							WHEN isnull(Items.TaskStarted,0)=0 AND isnull(Items.TaskFinished,0)=0 AND isnull(TaskCancelled,0)=0 AND isnull(TaskRejected,0)=0 AND isnull(IDSupervisor,-1) > 0 THEN 1 						" & vbCr & _
                "							WHEN isnull(Items.TaskStarted,0)=1 AND isnull(Items.TaskFinished,0)=0 AND isnull(TaskCancelled,0)=0 AND isnull(TaskRejected,0)=0 THEN 2 						" & vbCr & _
                "							WHEN isnull(Items.TaskStarted,0) in (0,1) AND isnull(Items.TaskFinished,0)=1 AND isnull(TaskCancelled,0)=0 AND isnull(TaskRejected,0)=0 THEN 3 						" & vbCr & _
                "							WHEN isnull(Items.TaskStarted,0) in (0,1) AND isnull(Items.TaskFinished,0)=0 AND isnull(TaskCancelled,0)=1 AND isnull(TaskRejected,0)=0 THEN 4 						" & vbCr & _
                "							WHEN isnull(Items.TaskStarted,0) in (0,1) AND isnull(Items.TaskFinished,0)=0 AND isnull(TaskCancelled,0)=0 AND isnull(TaskRejected,0)=1 THEN 5 						" & vbCr & _
                "					ELSE -1 END as IDWorkState, 						" & vbCr & _
                "                       Items.HasComment, " & vbCr & _
                "                       Items.HasAttachement, " & vbCr & _
                "                       Items.ViewInEvents, 								" & vbCr & _
                "					Items.CreatedDate, " & vbCr & _
                "                       Items.IsCharged, 						" & vbCr & _
                "					Items.ChargeTotal, " & vbCr & _
                "                       Items.ChargeConfirmed, " & vbCr & _
                "                       Items.ChargeFinished, 						" & vbCr & _
                "					Duration_Hours, " & vbCr & _
                "                       NULL  as MaxDate, 								" & vbCr & _
                "					isnull(PROJECT.Name, Partneri.Nazev) as CustomerName,						" & vbCr & _
                "					PROJECT_Items_Groups.GroupName , 						" & vbCr & _
                "					PROJECT_Items_Types.TypeName , " & vbCr & _
                "                       CASE WHEN PlanedDate_Finish is not null THEN DATEDIFF(day, GetDate(), PlanedDate_Finish) ELSE NULL END as DaysToFinish, 						" & vbCr & _
                "					Items.PlanedHours as PlanedHours, " & vbCr & _
                "                       isnull(GLOBAL_CIS_Countries.SHALPHA2,'--') as CountryCode, 						" & vbCr & _
                "					'' as CellStateImage, 						" & vbCr & _
                "					'' as CellPriorityImage , 						" & vbCr & _
                "					" & Translator.TSQLProjectItemStates("isnull(Items.IDState,0)", "CellLastActionImage") & " ," & vbCr & _
                "					'' as CellPaymentImage, " & vbCr & _
                "                       Items.TaskName as TaskSubject, " & vbCr & _
                "					Supervisors.Uzivatel as SupervisorName " & vbCr & _
                "				FROM					(SELECT * FROM project_items WHERE ID in (SELECT ID FROM @IDs)) Items " & vbCr & _
                "					LEFT JOIN " & vbCr & _
                "					PROJECT_Items_PinRows PinRows ON PinRows.IDItem=Items.ID AND PinRows.IDUser=" & CurrentConnection.mdCurrent.User.ID & " " & vbCr & _
                "                       LEFT JOIN " & vbCr & _
                "                       PROJECT_Items_Recurrence ON PROJECT_Items_Recurrence.ID=(SELECT TOP 1 R.ID FROM PROJECT_Items_Recurrence R WHERE R.IDProjectItem=Items.ID AND R.RecurDate <=  GetDate() AND isnull(R.TaskFinished,0) = " & IIf(iViewType = ListTermViewType.Finished, "1", "0") & " ORDER BY R.RecurDate, R.ID) " & vbCr & _
                "                       Left Join " & vbCr & _
                "                       Project " & vbCr & _
                "                       ON PROJECT.ID=Items.IDProject " & vbCr & _
                "                       Left Join " & vbCr & _
                "                       PROJECT_Items_Groups " & vbCr & _
                "                       ON PROJECT_Items_Groups.ID=Items.IDGroup " & vbCr & _
                "                       Left Join " & vbCr & _
                "                       PROJECT_Items_Types " & vbCr & _
                "                       ON PROJECT_Items_Types.ID=Items.IDType " & vbCr & _
                "					LEFT JOIN " & vbCr & _
                "					v_KONTAKTY_Nazev as Partneri ON Partneri.ID=Items.IDPartner " & vbCr & _
                "					LEFT JOIN " & vbCr & _
                "					GLOBAL_CIS_Countries ON GLOBAL_CIS_Countries.ID=Items.IDCountry " & vbCr & _
                "					LEFT JOIN " & vbCr & _
                "					v_UZIVATELE_Jmeno as Supervisors ON Supervisors.ID=Items.IDSupervisor " & vbCr & _
                " WHERE					" & vbCr & _
                "					isnull(Recurrence,0) in (1,0) "

        ' Every handled style gets the same outer filter. Archived checked keeps work states 3, 4
        ' and 5 (finished, cancelled, rejected); unchecked keeps everything else, including -1. A
        ' cancelled task therefore shows only while Archived is checked. The toggle is read from
        ' the toolbar at each load.
        Select Case iListStyle
            Case ListGroupStyle.AllOwned
                If Not CType(UltraToolbarsManager1.Tools.Item("Archived"), StateButtonTool).Checked Then

                    QryLevel1 = "SELECT * FROM (" & QryLevel1 & ") DTBL WHERE  IDWorkState NOT IN (3,4,5) "
                Else
                    QryLevel1 = "SELECT * FROM (" & QryLevel1 & ") DTBL WHERE  IDWorkState IN (3,4,5) "
                End If

            Case ListGroupStyle.AllAssignedAndCreated
                If Not CType(UltraToolbarsManager1.Tools.Item("Archived"), StateButtonTool).Checked Then

                    QryLevel1 = "SELECT * FROM (" & QryLevel1 & ") DTBL WHERE  IDWorkState NOT IN (3,4,5) "
                Else
                    QryLevel1 = "SELECT * FROM (" & QryLevel1 & ") DTBL WHERE  IDWorkState IN (3,4,5) "
                End If
            Case ListGroupStyle.IamSupervisor
                If Not CType(UltraToolbarsManager1.Tools.Item("Archived"), StateButtonTool).Checked Then

                    QryLevel1 = "SELECT * FROM (" & QryLevel1 & ") DTBL WHERE  IDWorkState NOT IN (3,4,5) "
                Else
                    QryLevel1 = "SELECT * FROM (" & QryLevel1 & ") DTBL WHERE  IDWorkState IN (3,4,5) "
                End If
            Case ListGroupStyle.IamParticipant
                If Not CType(UltraToolbarsManager1.Tools.Item("Archived"), StateButtonTool).Checked Then

                    QryLevel1 = "SELECT * FROM (" & QryLevel1 & ") DTBL WHERE  IDWorkState NOT IN (3,4,5) "
                Else
                    QryLevel1 = "SELECT * FROM (" & QryLevel1 & ") DTBL WHERE  IDWorkState IN (3,4,5) "
                End If
        End Select

        ' The search bar rewrites the query text after the archive filter and before ordering, so
        ' whatever it adds sees the same columns as the grid.
        QryLevel1 = iSearchBar.SQL_GetTextQry(QryLevel1)

        ' Wrapping once more keeps ORDER BY on the outermost SELECT, after any search text is
        ' applied. The highest TaskID comes first.
        QryLevel1 = "SELECT * FROM (" & QryLevel1 & ") DTBL ORDER BY TaskID Desc "

        ' Updates the toolbar now, from whatever is selected before the new rows arrive. The
        ' load-end handler sets it again afterwards.
        SetButtonLayout()

        ' Q and QryLevel1 are joined with a space into one batch. The load runs asynchronously, so
        ' the OnAsyncLoadStart and OnAsyncLoadEnd handlers run around it rather than code after
        ' this line.
        IxleZaGrid1.LoadDataAsync(Q & " " & QryLevel1, True, Me.ParentForm)
    End Sub

    ''' <summary>
    ''' Hides the helper columns and places the visible ones in a fixed order. The saved layout for
    ''' the current list style is loaded last, so any stored user settings win over the defaults set
    ''' here.
    ''' </summary>
    Private Sub IxleZaGrid1_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles IxleZaGrid1.InitializeLayout
        Dim CurrentPos As Integer
        With e.Layout
            .AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
            .Override.SpecialRowSeparator = SpecialRowSeparator.FixedRows
            .Override.SpecialRowSeparatorHeight = 3
            .Override.BorderStyleSpecialRowSeparator = UIElementBorderStyle.None
            .Override.SpecialRowSeparatorAppearance.BackColor = Color.Gainsboro
            With .Bands(0)
                .Override.CellAppearance.FontData.SizeInPoints = 9.0!
                .Override.CellPadding = 0
                .IndentationGroupByRow = 0
                .Indentation = 0

                ' BorderStyleRow, BorderStyleCell and CellPadding are each set twice in this
                ' block. The later assignments take effect: cells have no border, rows are raised,
                ' and padding is 4.
                .Override.BorderStyleRow = UIElementBorderStyle.None
                .Override.BorderStyleCell = UIElementBorderStyle.Raised
                .Override.CellAppearance.BorderColor = Color.WhiteSmoke
                .Override.CellPadding = 4

                .Override.BorderStyleCell = UIElementBorderStyle.None
                .Override.BorderStyleRow = UIElementBorderStyle.Raised

                ' These columns stay in the data even though they are hidden. InitializeRow,
                ' PinRows, EditItem and the toolbar actions read IDWorkState, Pinned, IDState,
                ' Priority, IsCharged, ChargeTotal, IDRecurrence, IDPartner and TaskID from them.
                .Columns("IDRecurrence").Hidden = True
                .Columns("IDWorkState").Hidden = True
                .Columns("IDPartner").Hidden = True

                .Columns("Pinned").Hidden = True
                .Columns("TaskID").Hidden = True
                .Columns("IDTyp").Hidden = True
                .Columns("IDType").Hidden = True
                .Columns("IDState").Hidden = True
                .Columns("Description").Hidden = True
                .Columns("HasComment").Hidden = True
                .Columns("HasAttachement").Hidden = True
                .Columns("ViewInEvents").Hidden = True
                .Columns("CreatedDate").Hidden = True
                .Columns("IsCharged").Hidden = True
                .Columns("ChargeTotal").Hidden = True
                .Columns("ChargeConfirmed").Hidden = True
                .Columns("ChargeFinished").Hidden = True
                .Columns("Duration_Hours").Hidden = True
                .Columns("MaxDate").Hidden = True
                .Columns("Priority").Hidden = True

                ' Each block below takes the next visible position and then increments the
                ' counter. This gives twelve columns from priority icon (0) to planned hours (11).
                ' A new column goes in by adding the same two lines where it should appear.
                CurrentPos = 0

                ' The icon columns hold empty text and show only the image that InitializeRow
                ' assigns. Their width is locked at 30, and sorting and filtering are turned off
                ' because the cell text carries no value to sort or filter by.
                With .Columns("CellPriorityImage")
                    .Header.VisiblePosition = CurrentPos
                    CurrentPos += 1

                    .Width = 30
                    .MinWidth = 30
                    .MaxWidth = 30
                    .LockedWidth = True
                    .AutoSizeMode = ColumnAutoSizeMode.None
                    .SortIndicator = SortIndicator.Disabled
                    .Header.Caption = ""
                    .Header.Appearance.Image = My.Resources.header_prority
                    .Header.Appearance.ImageVAlign = VAlign.Middle
                    .Header.Appearance.ImageHAlign = HAlign.Center

                    .AllowRowFiltering = DefaultableBoolean.False
                    .CellAppearance.ImageHAlign = HAlign.Center

                End With


                With .Columns("ID")
                    .Header.VisiblePosition = CurrentPos
                    CurrentPos += 1

                    .Width = 60
                    .MinWidth = 60
                    .MaxWidth = 60
                    .LockedWidth = True
                    .CellAppearance.FontData.Bold = DefaultableBoolean.True
                    .Header.Caption = "ID"
                    ' Pads to six digits, so ID 42 shows as 000042. An ID with more digits prints
                    ' in full.
                    .Format = "#000000"


                    .AllowRowFiltering = DefaultableBoolean.False

                End With
                With .Columns("CountryCode")
                    .Header.VisiblePosition = CurrentPos
                    CurrentPos += 1

                    .Width = 35
                    .MinWidth = 35
                    .MaxWidth = 35
                    .LockedWidth = True
                    .AutoSizeMode = ColumnAutoSizeMode.None
                    .SortIndicator = SortIndicator.Disabled
                    .Header.Caption = ""
                    .Header.Appearance.Image = My.Resources.zeme
                    .Header.Appearance.ImageVAlign = VAlign.Middle
                    .Header.Appearance.ImageHAlign = HAlign.Center

                    .AllowRowFiltering = DefaultableBoolean.False
                    .CellAppearance.TextHAlign = HAlign.Center

                    ' CountryCode is the two-letter code from GLOBAL_CIS_Countries, or '--' when
                    ' the task has no country.
                    .CellAppearance.FontData.SizeInPoints = 7
                    .CellAppearance.ForeColor = Color.Gray
                End With

                With .Columns("TaskSubject")

                    .Header.VisiblePosition = CurrentPos
                    CurrentPos += 1
                    .Header.Caption = "Popis"
                    .Width = 150
                    .MinWidth = 130
                    .CellAppearance.FontData.Bold = DefaultableBoolean.True
                End With

                With .Columns("CustomerName")
                    .Header.VisiblePosition = CurrentPos
                    CurrentPos += 1
                    .Width = 150
                    .MinWidth = 130
                    .Header.Caption = "Partner"
                End With
                With .Columns("GroupName")
                    .Header.VisiblePosition = CurrentPos
                    CurrentPos += 1
                    .Width = 130
                    .MinWidth = 100
                    .Header.Caption = "Skupina"
                End With


                With .Columns("TypeName")
                    .Width = 130
                    .MinWidth = 100
                    .Header.VisiblePosition = CurrentPos
                    CurrentPos += 1
                    .Header.Caption = "Typ"

                End With

                With .Columns("CellStateImage")
                    .Header.VisiblePosition = CurrentPos
                    CurrentPos += 1

                    .Width = 30
                    .MinWidth = 30
                    .MaxWidth = 30
                    .LockedWidth = True
                    .AutoSizeMode = ColumnAutoSizeMode.None
                    .SortIndicator = SortIndicator.Disabled
                    .Header.Caption = ""
                    .Header.Appearance.Image = My.Resources.user_set
                    .Header.Appearance.ImageVAlign = VAlign.Middle
                    .Header.Appearance.ImageHAlign = HAlign.Center

                    .AllowRowFiltering = DefaultableBoolean.False
                    .CellAppearance.ImageHAlign = HAlign.Center

                End With

                With .Columns("CellPaymentImage")
                    .Header.VisiblePosition = CurrentPos
                    CurrentPos += 1

                    .Width = 30
                    .MinWidth = 30
                    .MaxWidth = 30
                    .LockedWidth = True
                    .AutoSizeMode = ColumnAutoSizeMode.None
                    .SortIndicator = SortIndicator.Disabled
                    .Header.Caption = ""
                    .Header.Appearance.Image = My.Resources.payment
                    .Header.Appearance.ImageVAlign = VAlign.Middle
                    .Header.Appearance.ImageHAlign = HAlign.Center

                    .AllowRowFiltering = DefaultableBoolean.False
                    .CellAppearance.ImageHAlign = HAlign.Center

                End With
                ' The cell text comes from Translator.TSQLProjectItemStates in the query. It is
                ' drawn white and centered over the state image that InitializeRow picks from
                ' IDState.
                With .Columns("CellLastActionImage")
                    .Header.VisiblePosition = CurrentPos
                    CurrentPos += 1

                    .Width = 65
                    .MinWidth = 65
                    .MaxWidth = 65
                    .LockedWidth = True
                    .AutoSizeMode = ColumnAutoSizeMode.None
                    .SortIndicator = SortIndicator.Disabled

                    .Header.Caption = "Akce"

                    .AllowRowFiltering = DefaultableBoolean.False
                    .CellAppearance.ForeColor = Color.White
                    .CellAppearance.ImageHAlign = HAlign.Center
                    .CellAppearance.TextHAlign = HAlign.Center
                End With

                With .Columns("DaysToFinish")
                    .Header.VisiblePosition = CurrentPos
                    CurrentPos += 1

                    .Width = 60
                    .MinWidth = 60
                    .MaxWidth = 60
                    .Header.Caption = ""
                    .Header.Appearance.Image = My.Resources.header_days
                    .Header.Appearance.ImageVAlign = VAlign.Middle
                    .Header.Appearance.ImageHAlign = HAlign.Center
                    .CellAppearance.TextHAlign = HAlign.Right
                    ' Whole days only. An overdue task shows a negative number such as -3, and a
                    ' task with no planned finish date shows blank.
                    .Format = "##0"
                End With
                With .Columns("PlanedHours")
                    .Header.VisiblePosition = CurrentPos
                    CurrentPos += 1

                    .Width = 60
                    .MinWidth = 60
                    .MaxWidth = 60
                    .Header.Caption = ""
                    .Header.Appearance.Image = My.Resources.header_hours
                    .Header.Appearance.ImageVAlign = VAlign.Middle
                    .Header.Appearance.ImageHAlign = HAlign.Center
                    .CellAppearance.TextHAlign = HAlign.Right
                    ' Always two decimals, so 1.5 hours shows as 1.50. The footer sum added below
                    ' uses the same column.
                    .Format = "#0.00"
                End With

                ' Configured even though hidden, so a saved layout or the user can show it with a
                ' caption and widths already set.
                With .Columns("SupervisorName")
                    .Hidden = True

                    .Width = 130
                    .MinWidth = 100
                    .Header.Caption = "Supervisor"
                End With

            End With

            .Override.RowPreviewAppearance.BackColor = Color.Gainsboro
            .Override.RowPreviewAppearance.BorderColor = Color.LightGray
            .Override.RowPreviewAppearance.FontData.SizeInPoints = 9

        End With

        ' Adds a footer sum of PlanedHours before the saved layout loads. The layout key combines
        ' the prefix with the numeric list style.
        IxleZaGrid1.SummariesAdd(SummaryType.Sum, "PlanedHours", IxleZaGrid.SummaryField.SummaryFormat.Standard)
        CtlVzhled1.GridLayout.LoadVzhled(Me.IxleZaGrid1, "TASK_MANAGER_" & iListStyle)
    End Sub

    ''' <summary>
    ''' Expands the row preview only when exactly one row is selected. With several rows or none
    ''' selected, preview flags are left as they were.
    ''' </summary>
    Private Sub IxleZaGrid1_OnSelectionChange()
        SetButtonLayout()
        If IxleZaGrid1.Selected.Rows.Count = 1 Then
            IxleZaGrid1.Selected.Rows(0).AutoPreviewHidden = False
        End If
    End Sub

    ''' <summary>
    ''' Appearances are created once, on the first row, and stored by name in
    ''' DisplayLayout.Appearances. Every later row reuses them. Each creation block must stay ahead
    ''' of the Select that looks its name up, because the lookup by key expects the entry to exist.
    ''' </summary>
    Private Sub IxleZaGrid1_InitializeRow(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles IxleZaGrid1.InitializeRow
        Dim A_wstate_notset As Appearance

        If Not IxleZaGrid1.DisplayLayout.Appearances.Exists("A_wstate_notset") Then
            A_wstate_notset = New Appearance("A_wstate_notset")
            A_wstate_notset.Image = My.Resources.user_notset
            IxleZaGrid1.DisplayLayout.Appearances.Add(A_wstate_notset)
        End If

        Dim A_wstate_set As Appearance

        If Not IxleZaGrid1.DisplayLayout.Appearances.Exists("A_wstate_set") Then
            A_wstate_set = New Appearance("A_wstate_set")
            A_wstate_set.Image = My.Resources.user_set
            IxleZaGrid1.DisplayLayout.Appearances.Add(A_wstate_set)
        End If
        Dim A_wstate_started As Appearance

        If Not IxleZaGrid1.DisplayLayout.Appearances.Exists("A_wstate_started") Then
            A_wstate_started = New Appearance("A_wstate_started")
            A_wstate_started.Image = My.Resources.task_started
            IxleZaGrid1.DisplayLayout.Appearances.Add(A_wstate_started)
        End If
        Dim A_wstate_finished As Appearance

        If Not IxleZaGrid1.DisplayLayout.Appearances.Exists("A_wstate_finished") Then
            A_wstate_finished = New Appearance("A_wstate_finished")
            A_wstate_finished.Image = My.Resources.task_finished
            IxleZaGrid1.DisplayLayout.Appearances.Add(A_wstate_finished)
        End If
        Dim A_wstate_canceled As Appearance

        If Not IxleZaGrid1.DisplayLayout.Appearances.Exists("A_wstate_canceled") Then
            A_wstate_canceled = New Appearance("A_wstate_canceled")
            A_wstate_canceled.Image = My.Resources.task_canceled
            IxleZaGrid1.DisplayLayout.Appearances.Add(A_wstate_canceled)
        End If
        Dim A_wstate_rejected As Appearance

        If Not IxleZaGrid1.DisplayLayout.Appearances.Exists("A_wstate_rejected") Then
            A_wstate_rejected = New Appearance("A_wstate_rejected")
            A_wstate_rejected.Image = My.Resources.task_rejected
            IxleZaGrid1.DisplayLayout.Appearances.Add(A_wstate_rejected)
        End If

        Dim A_priority_0 As Appearance

        If Not IxleZaGrid1.DisplayLayout.Appearances.Exists("A_priority_0") Then
            A_priority_0 = New Appearance("A_priority_0")
            A_priority_0.Image = Nothing
            IxleZaGrid1.DisplayLayout.Appearances.Add(A_priority_0)
        End If
        Dim A_priority_1 As Appearance

        If Not IxleZaGrid1.DisplayLayout.Appearances.Exists("A_priority_1") Then
            A_priority_1 = New Appearance("A_priority_1")
            A_priority_1.Image = My.Resources.prio_1
            IxleZaGrid1.DisplayLayout.Appearances.Add(A_priority_1)
        End If
        Dim A_priority_2 As Appearance

        If Not IxleZaGrid1.DisplayLayout.Appearances.Exists("A_priority_2") Then
            A_priority_2 = New Appearance("A_priority_2")
            A_priority_2.Image = My.Resources.prio_2
            IxleZaGrid1.DisplayLayout.Appearances.Add(A_priority_2)
        End If
        Dim A_priority_3 As Appearance

        If Not IxleZaGrid1.DisplayLayout.Appearances.Exists("A_priority_3") Then
            A_priority_3 = New Appearance("A_priority_3")
            A_priority_3.Image = My.Resources.prio_3
            IxleZaGrid1.DisplayLayout.Appearances.Add(A_priority_3)
        End If
        Dim A_priority_4 As Appearance

        If Not IxleZaGrid1.DisplayLayout.Appearances.Exists("A_priority_4") Then
            A_priority_4 = New Appearance("A_priority_4")
            A_priority_4.Image = My.Resources.prio_4
            IxleZaGrid1.DisplayLayout.Appearances.Add(A_priority_4)
        End If

        Dim A_charged As Appearance
        If Not IxleZaGrid1.DisplayLayout.Appearances.Exists("A_charged") Then
            A_charged = New Appearance("A_charged")
            A_charged.Image = My.Resources.payment
            IxleZaGrid1.DisplayLayout.Appearances.Add(A_charged)
        End If

        Dim row_wstate_closedtask As Appearance
        If Not IxleZaGrid1.DisplayLayout.Appearances.Exists("row_wstate_closedtask") Then
            row_wstate_closedtask = New Appearance("row_wstate_closedtask")
            row_wstate_closedtask.ForeColor = Color.Gray
            IxleZaGrid1.DisplayLayout.Appearances.Add(row_wstate_closedtask)
        End If
        Dim row_wstate_Canceledtask As Appearance
        If Not IxleZaGrid1.DisplayLayout.Appearances.Exists("row_wstate_Canceledtask") Then
            row_wstate_Canceledtask = New Appearance("row_wstate_Canceledtask")
            row_wstate_Canceledtask.ForeColor = Color.Gray
            row_wstate_Canceledtask.FontData.Strikeout = DefaultableBoolean.True
            IxleZaGrid1.DisplayLayout.Appearances.Add(row_wstate_Canceledtask)
        End If
        Dim A_IsExceeded As Appearance
        If Not IxleZaGrid1.DisplayLayout.Appearances.Exists("A_IsExceeded") Then
            A_IsExceeded = New Appearance("A_IsExceeded")
            A_IsExceeded.ForeColor = Color.Crimson
            IxleZaGrid1.DisplayLayout.Appearances.Add(A_IsExceeded)
        End If

        ' Val on the value joined with "" turns DBNull into 0. A work state of -1 matches no case,
        ' so such a row gets no state image and no row colour.
        Select Case Val(e.Row.Cells("IDWorkState").Value & "")
            ' States 0 to 2 are still open, so they turn the row crimson when overdue. A null
            ' DaysToFinish gives Val("") = 0, which is not below 0, so a task with no planned date
            ' is never marked overdue. Example: state 2 with DaysToFinish -2 is crimson, while the
            ' same task at 0 days is not.
            Case 0
                e.Row.Cells("CellStateImage").Appearance = IxleZaGrid1.DisplayLayout.Appearances("A_wstate_notset")
                If Val(e.Row.Cells("DaysToFinish").Value & "") < 0 Then
                    e.Row.Appearance = IxleZaGrid1.DisplayLayout.Appearances("A_IsExceeded")
                End If
            Case 1
                e.Row.Cells("CellStateImage").Appearance = IxleZaGrid1.DisplayLayout.Appearances("A_wstate_set")
                If Val(e.Row.Cells("DaysToFinish").Value & "") < 0 Then
                    e.Row.Appearance = IxleZaGrid1.DisplayLayout.Appearances("A_IsExceeded")
                End If
            Case 2
                e.Row.Cells("CellStateImage").Appearance = IxleZaGrid1.DisplayLayout.Appearances("A_wstate_started")
                If Val(e.Row.Cells("DaysToFinish").Value & "") < 0 Then
                    e.Row.Appearance = IxleZaGrid1.DisplayLayout.Appearances("A_IsExceeded")
                End If
            ' Closed states override any overdue colour. Finished rows are gray, and cancelled or
            ' rejected rows are gray with strikeout.
            Case 3
                e.Row.Cells("CellStateImage").Appearance = IxleZaGrid1.DisplayLayout.Appearances("A_wstate_finished")
                e.Row.Appearance = IxleZaGrid1.DisplayLayout.Appearances("row_wstate_closedtask")
            Case 4
                e.Row.Cells("CellStateImage").Appearance = IxleZaGrid1.DisplayLayout.Appearances("A_wstate_canceled")
                e.Row.Appearance = IxleZaGrid1.DisplayLayout.Appearances("row_wstate_Canceledtask")
            Case 5
                e.Row.Cells("CellStateImage").Appearance = IxleZaGrid1.DisplayLayout.Appearances("A_wstate_rejected")
                e.Row.Appearance = IxleZaGrid1.DisplayLayout.Appearances("row_wstate_Canceledtask")
        End Select
        ' Priorities 0 to 4 each have their own appearance; 0 has no image. Any other value leaves
        ' the cell without an assigned appearance.
        Select Case Val(e.Row.Cells("Priority").Value & "")
            Case 0
                e.Row.Cells("CellPriorityImage").Appearance = IxleZaGrid1.DisplayLayout.Appearances("A_priority_0")
            Case 1
                e.Row.Cells("CellPriorityImage").Appearance = IxleZaGrid1.DisplayLayout.Appearances("A_priority_1")
            Case 2
                e.Row.Cells("CellPriorityImage").Appearance = IxleZaGrid1.DisplayLayout.Appearances("A_priority_2")
            Case 3
                e.Row.Cells("CellPriorityImage").Appearance = IxleZaGrid1.DisplayLayout.Appearances("A_priority_3")
            Case 4
                e.Row.Cells("CellPriorityImage").Appearance = IxleZaGrid1.DisplayLayout.Appearances("A_priority_4")
        End Select
        ' Charged tasks show the payment icon. The tooltip carries ChargeTotal formatted by
        ' Database.cSysnum.
        If Val(e.Row.Cells("IsCharged").Value & "") = 1 Then
            e.Row.Cells("CellPaymentImage").Appearance = IxleZaGrid1.DisplayLayout.Appearances("A_charged")
            e.Row.Cells("CellPaymentImage").ToolTipText = "Total payment:" & vbCrLf & " " & Database.cSysnum(e.Row.Cells("ChargeTotal").Value & "")
        End If

        Dim A_state_PaymentConfirmed As Appearance
        If Not IxleZaGrid1.DisplayLayout.Appearances.Exists("A_state_PaymentConfirmed") Then
            A_state_PaymentConfirmed = New Appearance("A_state_PaymentConfirmed")
            A_state_PaymentConfirmed.Image = My.Resources.state_changed
            A_state_PaymentConfirmed.ForeColor = Color.White
            IxleZaGrid1.DisplayLayout.Appearances.Add(A_state_PaymentConfirmed)
        End If
        Dim A_state_changed As Appearance
        If Not IxleZaGrid1.DisplayLayout.Appearances.Exists("A_state_changed") Then
            A_state_changed = New Appearance("A_state_changed")
            A_state_changed.Image = My.Resources.state_comment
            A_state_changed.ForeColor = Color.White
            IxleZaGrid1.DisplayLayout.Appearances.Add(A_state_changed)
        End If
        ' Unlike the other last-action appearances, this one sets ImageBackground rather than
        ' Image, so the new-task picture sits behind the white cell text.
        Dim A_state_new As Appearance
        If Not IxleZaGrid1.DisplayLayout.Appearances.Exists("A_state_new") Then
            A_state_new = New Appearance("A_state_new")
            A_state_new.ImageBackground = My.Resources.state_new
            A_state_new.ForeColor = Color.White
            IxleZaGrid1.DisplayLayout.Appearances.Add(A_state_new)
        End If
        Dim A_state_waiting As Appearance
        If Not IxleZaGrid1.DisplayLayout.Appearances.Exists("A_state_waiting") Then
            A_state_waiting = New Appearance("A_state_waiting")
            A_state_waiting.Image = My.Resources.state_waiting
            A_state_waiting.ForeColor = Color.White
            IxleZaGrid1.DisplayLayout.Appearances.Add(A_state_waiting)
        End If
        Dim A_state_other As Appearance
        If Not IxleZaGrid1.DisplayLayout.Appearances.Exists("A_state_other") Then
            A_state_other = New Appearance("A_state_other")
            A_state_other.ForeColor = Color.Black
            IxleZaGrid1.DisplayLayout.Appearances.Add(A_state_other)
        End If

        ' IDState is wrapped in isnull(…, 0) in the query, so CInt never sees DBNull here. States
        ' not listed leave the cell with no assigned appearance. Info_SentApprove and Info_Approve
        ' share the waiting image.
        Select Case CInt(e.Row.Cells("IDState").Value)
            Case TasktStates.undefined
                e.Row.Cells("CellLastActionImage").Appearance = IxleZaGrid1.DisplayLayout.Appearances("A_state_other")
            Case TasktStates.New_created
                e.Row.Cells("CellLastActionImage").Appearance = IxleZaGrid1.DisplayLayout.Appearances("A_state_new")
            Case TasktStates.Actions_undefined
                e.Row.Cells("CellLastActionImage").Appearance = IxleZaGrid1.DisplayLayout.Appearances("A_state_other")
            Case TasktStates.Chargement_confirmed
                e.Row.Cells("CellLastActionImage").Appearance = IxleZaGrid1.DisplayLayout.Appearances("A_state_PaymentConfirmed")
            Case TasktStates.Info_SentApprove, TasktStates.Info_Approve
                e.Row.Cells("CellLastActionImage").Appearance = IxleZaGrid1.DisplayLayout.Appearances("A_state_waiting")
            Case TasktStates.generalerror_TITLE
                e.Row.Cells("CellLastActionImage").Appearance = IxleZaGrid1.DisplayLayout.Appearances("A_state_other")
            Case TasktStates.Record_changed
                e.Row.Cells("CellLastActionImage").Appearance = IxleZaGrid1.DisplayLayout.Appearances("A_state_changed")
        End Select
    End Sub
    ''' <summary>
    ''' Disables the whole toolbar while the load runs, so reload, edit and pin clicks cannot start
    ''' against rows that are being replaced.
    ''' </summary>
    Private Sub IxleZaGrid1_OnAsyncLoadStart() Handles IxleZaGrid1.OnAsyncLoadStart
        UltraToolbarsManager1.Enabled = False
    End Sub
    ''' <summary>
    ''' Raised once per completed load with the number of loaded IDs, for a host to show a count.
    ''' </summary>
    Public Event OnRefresh(Items As Integer)
    ''' <summary>
    ''' Pinning runs here because Pinned and IDState come from the rows that just arrived. The
    ''' toolbar is re-enabled last, after the button states are set for the new rows.
    ''' </summary>
    Private Sub IxleZaGrid1_OnAsyncLoadEnd() Handles IxleZaGrid1.OnAsyncLoadEnd
        RaiseEvent OnRefresh(IxleZaGrid1.IDs.Count)
        SetButtonLayout()
        PinRows()

        UltraToolbarsManager1.Enabled = True
    End Sub

    ''' <summary>
    ''' Reads the item and recurrence IDs from the ID cell as two parts split at "_". For example,
    ''' "12_3" gives item 12 and recurrence 3.
    ''' </summary>
    Private Sub IxleZaGrid1_OnEdit()
        If IxleZaGrid1.Selected.Rows.Count = 1 Then
            Dim IDProjectItem As Integer = Val(Split(IxleZaGrid1.Selected.Rows(0).Cells("ID").Value, "_")(0) & "")
            Dim IDProjectRecurrence As Integer = Val(Split(IxleZaGrid1.Selected.Rows(0).Cells("ID").Value, "_")(1) & "")

            ProjectCore.ProjectTasks.Edit(Me.ParentForm, IDProjectItem, IDProjectRecurrence, True)
        End If
    End Sub
    ''' <summary>
    ''' Maps priority 0 to 4 to a colour, for example 4 to Crimson. Any other value gives Black, the
    ''' same colour as priority 2.
    ''' </summary>
    Private Function GetPriorityColor(ByVal P As Integer) As Color
        Select Case P
            Case 0
                Return Color.DimGray
            Case 1
                Return Color.SteelBlue

            Case 2
                Return Color.Black

            Case 3
                Return Color.Gold

            Case 4
                Return Color.Crimson

        End Select
        Return Color.Black

    End Function

    ''' <summary>
    ''' Acts only on a single selection. IDRecurrence is -1 when no due occurrence matched in the
    ''' query, and that value is passed on as it is.
    ''' </summary>
    Private Sub EditItem()
        If IxleZaGrid1.Selected.Rows.Count = 1 Then

            Dim IDProjectItem As Integer = IxleZaGrid1.SelectedID("ID")
            Dim IDProjectRecurrence As Integer = IxleZaGrid1.SelectedID("IDRecurrence")
            ProjectCore.ProjectTasks.Edit(Me.ParentForm, IDProjectItem, IDProjectRecurrence, True)
        End If

    End Sub
    ''' <summary>
    ''' LoadFormInternal reads only the Archived tool's state, so for the other view keys a reload
    ''' reruns the query with the stored iListStyle and iViewType. Delete asks for confirmation,
    ''' passes every selected TaskID, and reloads only when ProjectTasks.Delete returns True. Pin
    ''' and unpin update rows in place without a reload.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key

            Case "Edit"
                EditItem()

            Case "Refresh"
                LoadFormInternal()
            Case "AktualizovatCelkove"
                LoadFormInternal()
            Case "Add"
                ProjectCore.ProjectTasks.Add(Me.ParentForm)
            Case "Delete"
                If Ixleza.Controls.UI.MsgboxTranslated("Opravdu odstranit označené záznamy?", MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
                    If ProjectCore.ProjectTasks.Delete(IxleZaGrid1.SelectedIDs("TaskID")) Then
                        LoadFormInternal()
                    End If
                End If

            Case "CurrentOnly"
                LoadFormInternal()

            Case "Export"
                DataExporter.ExportGrid(IxleZaGrid1)

            Case "Actual"
                LoadFormInternal()
            Case "Active"
                LoadFormInternal()
            Case "Finished"
                LoadFormInternal()
            Case "AllTasks"
                LoadFormInternal()
            Case "Archived"
                LoadFormInternal()

            Case "PartnerCard"
                ' Opens the partner of the selected row from its hidden IDPartner column.
                Partneri.Partner.GetNew.Open(IxleZaGrid1.SelectedID("IDPartner"))
            Case "UnPinRow"
                SetRowPinned(False)
            Case "PinRow"
                SetRowPinned(True)

        End Select
    End Sub

    ''' <summary>
    ''' For each selected row, the method first deletes the user's pin row and then inserts one when
    ''' pinning. Pinning an already pinned task therefore still leaves a single row, and unpinning a
    ''' task that was never pinned does nothing. Parameters are cleared on each pass because the
    ''' same command object is reused. The Pinned column is made writable only while cells are
    ''' updated, then made read-only again before PinRows re-fixes the rows.
    ''' </summary>
    Private Sub SetRowPinned(ByVal Pinned As Boolean)
        Dim Cmd As New SqlClient.SqlCommand
        Dim Row As Infragistics.Win.UltraWinGrid.UltraGridRow

        Cmd.Connection = Database.Connection
        Try

            If Me.IxleZaGrid1.DisplayLayout.Bands.Count > 0 Then
                If Me.IxleZaGrid1.DisplayLayout.Bands(0).Columns.Exists("Pinned") Then
                    Me.IxleZaGrid1.iDataSet.Tables(0).Columns("Pinned").ReadOnly = False
                    For Each Row In Me.IxleZaGrid1.Selected.Rows

                        Cmd.Parameters.Clear()
                        Cmd.Parameters.AddWithValue("@IDUser", CurrentConnection.mdCurrent.User.ID)
                        ' The database key is the visible ID column, not TaskID. The query fills
                        ' both from Items.ID, so they hold the same value.
                        Cmd.Parameters.AddWithValue("@IDItem", Row.Cells("ID").Value)

                        Cmd.CommandText = "DELETE PROJECT_Items_PinRows WHERE IDUser=@IDUser AND IDItem=@IDItem"
                        Cmd.ExecuteNonQuery()

                        If Pinned Then
                            Cmd.CommandText = "INSERT INTO PROJECT_Items_PinRows (IDUser,IDItem) SELECT @IDUser, @IDItem"
                            Cmd.ExecuteNonQuery()
                        End If


                        Row.Cells("Pinned").Value = IIf(Pinned, 1, 0)
                    Next
                    Me.IxleZaGrid1.iDataSet.Tables(0).Columns("Pinned").ReadOnly = True
                    PinRows()
                    SetButtonLayout()

                End If
            End If
        Catch ex As Exception
            ' Any failure goes to the shared error handler instead of propagating to the toolbar.
            ' Finally closes the command whether or not the loop finished.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Database.Close(Cmd)
        End Try
    End Sub

    ''' <summary>
    ''' A row is fixed at the top when it is pinned or when its IDState is Record_changed or
    ''' Chargement_confirmed; every other row is released. So unpinning a Record_changed task leaves
    ''' it fixed. The Contains checks keep a row from being added to or removed from FixedRows
    ''' twice.
    ''' </summary>
    Private Sub PinRows()
        Dim Row As Infragistics.Win.UltraWinGrid.UltraGridRow

        For Each Row In IxleZaGrid1.Rows
            If Val(Row.Cells("Pinned").Value & "") = 1 Or CType(Row.Cells("IDState").Value, TasktStates) = TasktStates.Record_changed Or CType(Row.Cells("IDState").Value, TasktStates) = TasktStates.Chargement_confirmed Then
                If IxleZaGrid1.Rows.Contains(Row) And Not IxleZaGrid1.Rows.FixedRows.Contains(Row) Then
                    'fixne
                    IxleZaGrid1.Rows.FixedRows.Add(Row)
                End If
            Else
                If IxleZaGrid1.Rows.Contains(Row) And IxleZaGrid1.Rows.FixedRows.Contains(Row) Then
                    'uvolneni
                    IxleZaGrid1.Rows.FixedRows.Remove(Row)
                End If

            End If
        Next
    End Sub
    ''' <summary>
    ''' With one row selected, Edit, Delete and PartnerCard are on, and PinRow or UnPinRow is chosen
    ''' by whether that row is currently fixed. A row fixed only by its state therefore offers
    ''' UnPinRow. With several rows, only Delete stays on; with none, everything is off.
    ''' </summary>
    Private Sub SetButtonLayout()
        If IxleZaGrid1.Selected.Rows.Count = 1 Then
            UltraToolbarsManager1.Tools.Item("Edit").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools.Item("Delete").SharedProps.Enabled = True

            UltraToolbarsManager1.Tools.Item("PartnerCard").SharedProps.Enabled = True
            If Not IxleZaGrid1.Rows.FixedRows.Contains(IxleZaGrid1.Selected.Rows(0)) Then
                UltraToolbarsManager1.Tools.Item("UnPinRow").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools.Item("PinRow").SharedProps.Enabled = True
            Else
                UltraToolbarsManager1.Tools.Item("UnPinRow").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools.Item("PinRow").SharedProps.Enabled = False
            End If
        ElseIf IxleZaGrid1.Selected.Rows.Count > 1 Then
            UltraToolbarsManager1.Tools.Item("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools.Item("Delete").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools.Item("PartnerCard").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools.Item("UnPinRow").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools.Item("PinRow").SharedProps.Enabled = False

        Else
            UltraToolbarsManager1.Tools.Item("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools.Item("Delete").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools.Item("PartnerCard").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools.Item("UnPinRow").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools.Item("PinRow").SharedProps.Enabled = False
        End If

    End Sub
    ''' <summary>
    ''' Recomputes the toolbar from the grid's selection. It does not use the event arguments.
    ''' </summary>
    Private Sub lstTasks_ItemSelectionChanging(sender As Object, e As Infragistics.Win.UltraWinListView.ItemSelectionChangingEventArgs)
        SetButtonLayout()
    End Sub
    ''' <summary>
    ''' Before construction finishes, the iLoaded guard drops these events. Each listed combo change
    ''' reruns the query; LoadFormInternal does not read the combo values themselves.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolValueChanged(sender As Object, e As ToolEventArgs) Handles UltraToolbarsManager1.ToolValueChanged
        If Not iLoaded Then Return

        Select Case e.Tool.Key

            Case "cboUser"
                LoadFormInternal()


            Case "cboGroup"
                LoadFormInternal()


            Case "cboView"
                LoadFormInternal()

        End Select
    End Sub
    ''' <summary>
    ''' This reloads on any task change, whatever TaskID it carries. Eh is a shared handler; the
    ''' subscription is dropped when this control is disposed, and the check stops a reload there.
    ''' </summary>
    Private Sub Eh_OnTaskChange(ByVal TaskID As Integer) Handles Eh.OnTaskChange
        If Me.IsDisposed = False Then
            LoadFormInternal()
        End If
    End Sub

    ''' <summary>
    ''' Because Eh is declared WithEvents, assigning Nothing is what removes Eh_OnTaskChange from
    ''' the shared handler.
    ''' </summary>
    Private Sub ctlTaskList_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        Eh = Nothing
    End Sub

    ''' <summary>
    ''' Relayed from the grid so a host can react to selection changes. It is raised before the
    ''' toolbar is updated.
    ''' </summary>
    Public Event OnSelectionChange()
    Private Sub IxleZaGrid1_OnEdit1() Handles IxleZaGrid1.OnEdit
        EditItem()
    End Sub
    Private Sub IxleZaGrid1_OnSelectionChange1() Handles IxleZaGrid1.OnSelectionChange
        RaiseEvent OnSelectionChange()
        SetButtonLayout()
    End Sub

    ''' <summary>
    ''' Returns the grid's default selected ID, with no column named.
    ''' </summary>
    Public ReadOnly Property SelectedID() As Integer
        Get
            Return IxleZaGrid1.SelectedID
        End Get
    End Property
    ''' <summary>
    ''' CInt of the hidden IDRecurrence column. It gives -1 when the selected task had no due
    ''' occurrence at load time.
    ''' </summary>
    Public ReadOnly Property SelectedIDRecurrence() As Integer
        Get
            Return CInt(IxleZaGrid1.SelectedID("IDRecurrence"))
        End Get
    End Property
    ''' <summary>
    ''' Only an OK result refreshes anything. The row for the child's ID is updated in place, then
    ''' pinning and button states are recomputed because that row's IDState may have changed. Other
    ''' dialog results leave the list untouched.
    ''' </summary>
    Public Sub ChildClose(ByRef f As IForm, ByVal r As System.Windows.Forms.DialogResult) Implements IFormControlInterface.ChildClose
        If r = System.Windows.Forms.DialogResult.OK Then

            IxleZaGrid1.RefreshRows(f.ID, Core.IxlezaGridAsyncUpdater.RowRefreshMode.Update, True)
            PinRows()
            SetButtonLayout()
        End If

    End Sub
End Class
