' Shows the open task assignments grouped by user in a two-band grid. The top band has one row per
' user, with that user's count of open assignments and the sum of their planned hours. The child
' band has one detail row for each of those assignments. LoadFormInternal builds both SQL texts
' and hands them to the grid's asynchronous multi-band load, which links the bands on IDUser;
' LoadForm, ReloadForm, several toolbar tools, the three combo tools and the shared project
' task-change event all end up there. The layout event fixes columns and captions once the grid
' has its schema, the row event picks icons and colours per child row, and the end of a load is
' reported to the host through OnRefresh. LoadForm has to run before any other reload, because the
' user query reads the stored search bar's text.
Imports System.Windows.Forms
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinSchedule
Imports Ixleza.Controls
Imports Infragistics.Win.UltraWinDataSource
Imports Core.NETCore.Project
Public Class ctlTaskListByUser
    Inherits UserControl

    ''' <summary>
    ''' Shared project event source held WithEvents, so Eh_OnTaskChange is attached through the
    ''' Handles clause and detached again when the field is set to Nothing on Disposed.
    ''' </summary>
    Private WithEvents Eh As ProjectEventHandlerClass = ProjectCore.ProjectEventsHandler
    ''' <summary>
    ''' Becomes True only after InitializeComponent has finished, so ToolValueChanged ignores the
    ''' value changes raised while the designer code sets up the toolbar.
    ''' </summary>
    Private iLoaded As Boolean = False
    Private iFirstTimeLoad As Boolean = True
    ''' <summary>
    ''' Search bar supplied by the host in LoadForm; it stays Nothing until then, and
    ''' LoadFormInternal reads its SearchText to filter users by name.
    ''' </summary>
    Private iSearchBar As Ixleza.Controls.IFormMainBar = Nothing
    ''' <summary>
    ''' Picks the recurrence row joined to each task in the child query: Finished matches
    ''' recurrences with TaskFinished = 1, and any other value matches TaskFinished = 0.
    ''' </summary>
    Private iViewType As Core.NETCore.Project.Enums.ListTermViewType = Core.NETCore.Project.Enums.ListTermViewType.Active

    Public Sub New()

        ' Toto volání je vyžadováno návrhářem.
        InitializeComponent()

        ' Set after InitializeComponent so no query runs during construction, when no search bar
        ' is stored yet.
        iLoaded = True
    End Sub

    ''' <summary>
    ''' Repeats the last load with the search bar already stored, so it relies on an earlier
    ''' LoadForm call.
    ''' </summary>
    Public Sub ReloadForm()
        LoadFormInternal()
    End Sub

    ''' <summary>
    ''' The host passes the search bar once here. Later reloads from the toolbar, the combos or
    ''' task-change events reuse it.
    ''' </summary>
    Public Sub LoadForm(ByVal SearchBar As Ixleza.Controls.IFormMainBar)
        iSearchBar = SearchBar

        LoadFormInternal()
    End Sub

    ''' <summary>
    ''' Rebuilds both queries on every call so the current search text and iViewType are used, then
    ''' starts the async grid load. Nothing is cached between calls.
    ''' </summary>
    Private Sub LoadFormInternal()
        Dim SQL, SQLGroup As String
        Dim SQLIDs As String = ""

        SQLIDs = "DECLARE @IDUser int ; " & _
                    "SET @IDUser = " & Core.CurrentConnection.mdCurrent.User.ID & " ; " & _
                    "DECLARE @IDs table (ID int) " & _
                    "		INSERT INTO @IDs (ID) " & _
                    " SELECT ID FROM PROJECT_Items " & _
                    " WHERE" & _
                    "	( " & _
                    "		IDGroup IN (SELECT IDItemGroup FROM PROJECT_Items_Groups_MembershipGroup WHERE IDUserGroup IN (SELECT IDGroup FROM " & _
                    " UZIVATELE_GroupMembership_Countries WHERE IDUser = @IDUser AND (IDCountry=PROJECT_Items.IDCountry OR IDCountry=-1 OR PROJECT_Items.IDCountry=-1))) " & _
                    "		OR -1   IN (SELECT IDItemGroup FROM PROJECT_Items_Groups_MembershipGroup WHERE IDUserGroup IN (SELECT IDGroup FROM " & _
                    " UZIVATELE_GroupMembership_Countries WHERE IDUser = @IDUser AND (IDCountry=PROJECT_Items.IDCountry OR IDCountry=-1 OR PROJECT_Items.IDCountry=-1))) " & _
                    "		) " & _
                    "		AND " & _
                    "		( " & _
                    "		IDType IN (SELECT IDItemType FROM PROJECT_Items_Types_MembershipGroup WHERE IDUserGroup IN (SELECT IDGroup FROM " & _
                    " UZIVATELE_GroupMembership_Countries WHERE IDUser = @IDUser AND (IDCountry=PROJECT_Items.IDCountry OR IDCountry=-1 OR PROJECT_Items.IDCountry=-1))) " & _
                    "		OR -1  IN (SELECT IDItemType FROM PROJECT_Items_Types_MembershipGroup WHERE IDUserGroup IN (SELECT IDGroup FROM " & _
                    " UZIVATELE_GroupMembership_Countries WHERE IDUser = @IDUser AND (IDCountry=PROJECT_Items.IDCountry OR IDCountry=-1 OR PROJECT_Items.IDCountry=-1))) " & _
                    "		) " & _
                    "		"

        ' Top-band query. The inner select keeps only PROJECT_Items_Team rows with Finished null
        ' whose item is not finished, cancelled or rejected (isnull turns null flags into 0). It
        ' groups them by IDUser, counting the rows and summing the team PlanedHours; for example,
        ' two open rows of 3.5 and 2 hours give TaskCount 2 and PlanedHours 5.5. The name filter
        ' doubles single quotes, so a search for ab'c becomes Like '%ab''c%'. An empty search
        ' gives '%%', which matches every non-null name. A user with no row in v_UZIVATELE_Jmeno
        ' has a null name and fails the Like, so that user is left out.
        SQL = "SELECT" & _
              "					Team.IDUser , " & _
              "						Members.Uzivatel as MemberName , " & _
              "						Team.TaskCount as TaskCount,  " & _
              "						Team.PlanedHours as PlanedHours " & _
              " FROM" & _
              "					(" & _
              "						SELECT		Sum(PROJECT_Items_Team.PlanedHours) as PlanedHours, " & _
              "									Count(IDTaskItem) as TaskCount, " & _
              "									IDUser " & _
              "						FROM		PROJECT_Items_Team " & _
              "									JOIN " & _
              "									PROJECT_Items ON PROJECT_Items.ID=PROJECT_Items_Team.IDTaskItem " & _
              "						WHERE		PROJECT_Items_Team.Finished is null  " & _
              "									AND isnull(PROJECT_Items.TaskFinished,0)=0 AND isnull(PROJECT_Items.TaskCancelled,0)=0 AND isnull(PROJECT_Items.TaskRejected,0)=0 " & _
              "						GROUP BY	PROJECT_Items_Team.IDUser " & _
              "						) Team  " & _
              "						LEFT JOIN " & _
              "						v_UZIVATELE_Jmeno as Members ON Members.ID=Team.IDUser " & _
              " WHERE" & _
              "					Members.Uzivatel Like '%" & Replace(iSearchBar.SearchText, "'", "''") & "%' "

        ' Child-band query with one row per open assignment, using the same open filter as the top
        ' band and joined to the item's details. IDWorkState ranks the item's flags: 0 not started
        ' with IDSupervisor null or below 1, 1 not started with a supervisor above 0, 2 started, 3
        ' finished, 4 cancelled, 5 rejected. Any other mix gives -1. DaysToFinish is DATEDIFF in
        ' days from now to PlanedDate_Finish, so a finish date two days ago gives -2. It is null
        ' when no date is planned. The empty-string image columns only provide cells whose
        ' appearance InitializeRow later sets.
        SQLGroup = "SELECT" & _
                  "					Items.ID, " & _
                  "						Members.IDUser, " & _
                  "												isnull(PROJECT_Items_Recurrence.ID,-1) as IDRecurrence , " & _
                  "						Items.ID as TaskID, " & _
                  "						isnull(Items.IDState,0) as IDState, " & _
                  "						Items.Description, " & _
                  "                       3 as IDTyp , " & _
                  "						IDType, " & _
                  "                       isnull(Items.Priority,0) as Priority, " & _
                  "												CASE " & _
                  "							WHEN isnull(Items.TaskStarted,0)=0 AND isnull(Items.TaskFinished,0)=0 AND isnull(TaskCancelled,0)=0 AND isnull(TaskRejected,0)=0 AND isnull(IDSupervisor,-1) < 1 THEN 0 " & _
                  "							WHEN isnull(Items.TaskStarted,0)=0 AND isnull(Items.TaskFinished,0)=0 AND isnull(TaskCancelled,0)=0 AND isnull(TaskRejected,0)=0 AND isnull(IDSupervisor,-1) > 0 THEN 1 " & _
                  "							WHEN isnull(Items.TaskStarted,0)=1 AND isnull(Items.TaskFinished,0)=0 AND isnull(TaskCancelled,0)=0 AND isnull(TaskRejected,0)=0 THEN 2 " & _
                  "							WHEN isnull(Items.TaskStarted,0) in (0,1) AND isnull(Items.TaskFinished,0)=1 AND isnull(TaskCancelled,0)=0 AND isnull(TaskRejected,0)=0 THEN 3 " & _
                  "							WHEN isnull(Items.TaskStarted,0) in (0,1) AND isnull(Items.TaskFinished,0)=0 AND isnull(TaskCancelled,0)=1 AND isnull(TaskRejected,0)=0 THEN 4 " & _
                  "							WHEN isnull(Items.TaskStarted,0) in (0,1) AND isnull(Items.TaskFinished,0)=0 AND isnull(TaskCancelled,0)=0 AND isnull(TaskRejected,0)=1 THEN 5 " & _
                  "						ELSE -1 END as IDWorkState, " & _
                  "						" & _
                  "                       Items.HasComment, " & _
                  "                       Items.HasAttachement, " & _
                  "                       Items.ViewInEvents, " & _
                  "						Items.CreatedDate, " & _
                  "                       Items.IsCharged, " & _
                  "						Items.ChargeTotal, " & _
                  "                       Items.ChargeConfirmed, " & _
                  "                       Items.ChargeFinished, " & _
                  "						Duration_Hours, " & _
                  "                       NULL  as MaxDate, " & _
                  "						" & _
                  "                       isnull(PROJECT.Name, Partneri.Nazev) as CustomerName," & _
                  "						PROJECT_Items_Groups.GroupName , " & _
                  "						PROJECT_Items_Types.TypeName , " & _
                  "                       CASE WHEN PlanedDate_Finish is not null THEN DATEDIFF(day, GetDate(), PlanedDate_Finish) ELSE NULL END as DaysToFinish, " & _
                  "						Items.PlanedHours as PlanedHours, " & _
                  "                       isnull(GLOBAL_CIS_Countries.SHALPHA2,'--') as CountryCode, " & _
                  "						'' as CellStateImage, " & _
                  "						'' as CellPriorityImage , " & _
                  "						" & _
                  Core.Translator.TSQLProjectItemStates("isnull(Items.IDState,0)", "CellLastActionImage") & " , " & _
                  "						'' as CellPaymentImage, " & _
                  "                       Items.TaskName as TaskSubject, " & _
                  "						Supervisors.Uzivatel as SupervisorName " & _
                  " FROM" & _
                  "					(" & _
                  "						SELECT		IDUser, " & _
                  "									IDTaskItem " & _
                  "						FROM		PROJECT_Items_Team " & _
                  "									JOIN " & _
                  "									PROJECT_Items ON PROJECT_Items.ID=PROJECT_Items_Team.IDTaskItem " & _
                  "						WHERE		PROJECT_Items_Team.Finished is null  " & _
                  "									AND isnull(PROJECT_Items.TaskFinished,0)=0 AND isnull(PROJECT_Items.TaskCancelled,0)=0 AND isnull(PROJECT_Items.TaskRejected,0)=0 " & _
                  "						) Members " & _
                  "						JOIN " & _
                  "						PROJECT_Items Items ON Members.IDTaskItem=Items.ID " & _
                  "						" & _
                  "                       LEFT JOIN " & _
                  "                       PROJECT_Items_Recurrence ON PROJECT_Items_Recurrence.ID=(SELECT TOP 1 R.ID FROM PROJECT_Items_Recurrence R WHERE R.IDProjectItem=Items.ID AND R.RecurDate <=  GetDate() AND isnull(R.TaskFinished,0) = " & _
                  IIf(iViewType = Core.NETCore.Project.Enums.ListTermViewType.Finished, "1", "0") & " ORDER BY R.RecurDate, R.ID) " & _
                  "                       Left Join " & _
                  "                       Project " & _
                  "                       ON PROJECT.ID=Items.IDProject " & _
                  "                       Left Join " & _
                  "                       PROJECT_Items_Groups " & _
                  "                       ON PROJECT_Items_Groups.ID=Items.IDGroup " & _
                  "                       Left Join " & _
                  "                       PROJECT_Items_Types " & _
                  "                       ON PROJECT_Items_Types.ID=Items.IDType " & _
                  "						LEFT JOIN " & _
                  "						v_KONTAKTY_Nazev as Partneri ON Partneri.ID=Items.IDPartner " & _
                  "						LEFT JOIN " & _
                  "						GLOBAL_CIS_Countries ON GLOBAL_CIS_Countries.ID=Items.IDCountry " & _
                  "						LEFT JOIN " & _
                  "						v_UZIVATELE_Jmeno as Supervisors ON Supervisors.ID=Items.IDSupervisor " & _
                  " WHERE" & _
                  "					isnull(Recurrence,0) in (1,0) "


        ' IDUser is named as the linking column for both bands, so each child row is placed under
        ' the user row with the same IDUser. The load is asynchronous and gets the parent form.
        IxleZaGrid1.LoadDataAsyncMultiBand(SQL, SQLGroup, "IDUser", "IDUser", True, ParentForm)
    End Sub

    ''' <summary>
    ''' Runs when the grid builds its layout for the loaded schema, so the column keys used here
    ''' must match the aliases in both SQL texts. A renamed alias makes the Columns lookup fail.
    ''' </summary>
    Private Sub IxleZaGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles IxleZaGrid1.InitializeLayout
        Dim i As Integer
        With e.Layout
            ' Columns are stretched to fill the grid width, so the Width values below act as
            ' proportions within the minimum and maximum limits.
            .AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
            With .Bands(0)
                ' Hidden rather than dropped, because IDUser is the column that links the user
                ' band to its task rows.
                With .Columns("IDUser")
                    .Hidden = True
                End With
                With .Columns("MemberName")
                    ' Positions 1–3 keep user name, task count and hours in that order after the
                    ' hidden IDUser. The captions read user, tasks and time (h).
                    .Header.VisiblePosition = 1
                    .Width = 300
                    .MinWidth = 200
                    .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
                    .CellAppearance.FontData.SizeInPoints = 14
                    .Header.Caption = "Uživatel"
                    .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                End With
                With .Columns("TaskCount")
                    .Header.VisiblePosition = 2
                    .Width = 80
                    .MinWidth = 80
                    .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
                    .CellAppearance.FontData.SizeInPoints = 14
                    .CellAppearance.TextHAlign = HAlign.Right
                    .Header.Caption = "Úlohy"
                    .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                End With
                With .Columns("PlanedHours")
                    .Header.VisiblePosition = 3
                    .Width = 80
                    .MinWidth = 80
                    .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                    .CellAppearance.FontData.SizeInPoints = 14
                    .CellAppearance.TextHAlign = HAlign.Right
                    .Header.Caption = "Čas (h)"
                    .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                    ' Two decimals are always shown, so 5.5 hours appears as 5.50.
                    .Format = "#0.00"
                End With
            End With

            ' Child-band styling. Some properties are assigned twice, and the later assignment is
            ' the one in effect: padding 4, no cell borders and raised row borders.
            With .Bands(1)
                .Override.CellAppearance.FontData.SizeInPoints = 9
                .Override.CellPadding = 0
                .IndentationGroupByRow = 0
                .Indentation = 0
                .Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.None
                .Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Raised
                .Override.CellAppearance.BorderColor = Color.WhiteSmoke
                .Override.CellPadding = 4
                .Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None

                .Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Raised

                ' These columns stay in the data although hidden, because InitializeRow reads
                ' IDWorkState, Priority, IsCharged, ChargeTotal and IDState. Delete reads TaskID,
                ' and SelectedIDRecurrence reads IDRecurrence.
                .Columns("IDRecurrence").Hidden = True
                .Columns("IDWorkState").Hidden = True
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

                ' Counter for the visible order: each block below takes the next position, so the
                ' columns appear in the order the blocks are written, starting at 0. Inserting a
                ' block moves every later column one place right.
                i = 0

                With .Columns("CellPriorityImage")
                    ' Priority icon column, filled per row by InitializeRow from the A_priority_*
                    ' appearances. It is fixed at 30 pixels so autofit leaves it alone.
                    .Header.VisiblePosition = i : i += 1
                    .Width = 30
                    .MinWidth = 30
                    .MaxWidth = 30
                    .LockedWidth = True
                    .AutoSizeMode = ColumnAutoSizeMode.None
                    .SortIndicator = SortIndicator.Descending
                    .Header.Caption = ""
                    .Header.Appearance.Image = My.Resources.header_prority
                    .Header.Appearance.ImageVAlign = VAlign.Middle
                    .Header.Appearance.ImageHAlign = HAlign.Center
                    .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                    .CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
                End With
                With .Columns("ID")
                    .Header.VisiblePosition = i : i += 1
                    .Width = 60
                    .MinWidth = 60
                    .MaxWidth = 60
                    .LockedWidth = True
                    .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                    .Header.Caption = "ID"
                    ' Pads the task ID to six digits, so ID 42 shows as 000042.
                    .Format = "#000000"
                    .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                End With
                With .Columns("CountryCode")
                    ' Country code from GLOBAL_CIS_Countries, or '--' from the query's isnull when
                    ' the item has no matching country.
                    .Header.VisiblePosition = i : i += 1
                    .Width = 35
                    .MinWidth = 35
                    .MaxWidth = 35
                    .LockedWidth = True
                    .AutoSizeMode = ColumnAutoSizeMode.None
                    .SortIndicator = SortIndicator.Descending
                    .Header.Caption = ""
                    .Header.Appearance.Image = My.Resources.zeme
                    .Header.Appearance.ImageVAlign = VAlign.Middle
                    .Header.Appearance.ImageHAlign = HAlign.Center
                    .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                    .CellAppearance.TextHAlign = HAlign.Center
                    .CellAppearance.FontData.SizeInPoints = 7
                    .CellAppearance.ForeColor = Color.Gray
                End With
                ' TaskSubject, CustomerName, GroupName and TypeName have no MaxWidth, so autofit
                ' widens them to absorb spare space.
                With .Columns("TaskSubject")
                    .Header.VisiblePosition = i : i += 1
                    .Header.Caption = "Popis"
                    .Width = 150
                    .MinWidth = 130
                    .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                End With
                With .Columns("CustomerName")
                    .Header.VisiblePosition = i : i += 1
                    .Width = 150
                    .MinWidth = 130
                    .Header.Caption = "Partner"
                End With
                With .Columns("GroupName")
                    .Header.VisiblePosition = i : i += 1
                    .Width = 130
                    .MinWidth = 100
                    .Header.Caption = "Skupina"
                End With
                With .Columns("TypeName")
                    .Width = 130
                    .MinWidth = 100
                    .Header.VisiblePosition = i : i += 1
                    .Header.Caption = "Typ"
                End With
                With .Columns("CellStateImage")
                    ' Work-state icon column, whose image InitializeRow chooses from IDWorkState.
                    .Header.VisiblePosition = i : i += 1
                    .Width = 30
                    .MinWidth = 30
                    .MaxWidth = 30
                    .LockedWidth = True
                    .AutoSizeMode = ColumnAutoSizeMode.None
                    .SortIndicator = SortIndicator.Descending
                    .Header.Caption = ""
                    .Header.Appearance.Image = My.Resources.user_set
                    .Header.Appearance.ImageVAlign = VAlign.Middle
                    .Header.Appearance.ImageHAlign = HAlign.Center
                    .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                    .CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
                End With
                With .Columns("CellPaymentImage")
                    ' Payment icon column, set by InitializeRow only for rows with IsCharged = 1.
                    .Header.VisiblePosition = i : i += 1
                    .Width = 30
                    .MinWidth = 30
                    .MaxWidth = 30
                    .LockedWidth = True
                    .AutoSizeMode = ColumnAutoSizeMode.None
                    .SortIndicator = SortIndicator.Descending
                    .Header.Caption = ""
                    .Header.Appearance.Image = My.Resources.payment
                    .Header.Appearance.ImageVAlign = VAlign.Middle
                    .Header.Appearance.ImageHAlign = HAlign.Center
                    .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                    .CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
                End With
                With .Columns("CellLastActionImage")
                    ' The query's state expression fills the text, and the A_state_* appearances
                    ' set its icon; white text is set here and again in most state appearances.
                    .Header.VisiblePosition = i : i += 1
                    .Width = 65
                    .MinWidth = 65
                    .MaxWidth = 65
                    .LockedWidth = True
                    .AutoSizeMode = ColumnAutoSizeMode.None
                    .SortIndicator = SortIndicator.Descending
                    .Header.Caption = "Akce"
                    .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                    .CellAppearance.ForeColor = Color.White
                    .CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                End With

                With .Columns("DaysToFinish")
                    ' Days left before the planned finish; "##0" shows -3 as -3 and 0 as 0. A
                    ' negative value also turns the whole row crimson in InitializeRow.
                    .Header.VisiblePosition = i : i += 1
                    .Width = 60
                    .MinWidth = 60
                    .MaxWidth = 60
                    .Header.Caption = ""
                    .Header.Appearance.Image = My.Resources.header_days
                    .Header.Appearance.ImageVAlign = VAlign.Middle
                    .Header.Appearance.ImageHAlign = HAlign.Center
                    .CellAppearance.TextHAlign = HAlign.Right
                    .Format = "##0"
                End With

                With .Columns("PlanedHours")
                    ' Planned hours of the task item itself, which is a different source from the
                    ' team hours summed in the top band's PlanedHours.
                    .Header.VisiblePosition = i : i += 1
                    .Width = 60
                    .MinWidth = 60
                    .MaxWidth = 60
                    .Header.Caption = ""
                    .Header.Appearance.Image = My.Resources.header_hours
                    .Header.Appearance.ImageVAlign = VAlign.Middle
                    .Header.Appearance.ImageHAlign = HAlign.Center
                    .CellAppearance.TextHAlign = HAlign.Right
                    .Format = "#0.00"
                End With


                ' Skryté sloupce
                With .Columns("SupervisorName")
                    ' Hidden by default; the caption and widths set here apply whenever the column
                    ' is shown.
                    .Hidden = True
                    .Width = 130
                    .MinWidth = 100
                    .Header.Caption = "Supervisor"
                End With

            End With

            ' Row preview styling for the whole layout, used when a row's auto preview is made
            ' visible.
            .Override.RowPreviewAppearance.BackColor = Color.Gainsboro
            .Override.RowPreviewAppearance.BorderColor = Color.LightGray
            .Override.RowPreviewAppearance.FontData.SizeInPoints = 9
        End With


        ' Adds a sum summary on the PlanedHours key with number formatting, through the grid's own
        ' helper.
        IxleZaGrid1.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "PlanedHours", Core.IxleZaGrid.SummaryField.SummaryFormat.Number)
        ' Applies the stored look saved under the key TASK_MANAGER_REVIEW after all the settings
        ' above, so whatever it applies lands on top of them.
        CtlVzhled1.GridLayout.LoadVzhled(IxleZaGrid1, "TASK_MANAGER_REVIEW")
    End Sub
    Private Sub IxleZaGrid1_OnSelectionChange()
        SetButtonLayout()

        If IxleZaGrid1.Selected.Rows.Count = 1 Then
            IxleZaGrid1.Selected.Rows(0).AutoPreviewHidden = False
        End If
    End Sub


    ''' <summary>
    ''' Child rows only: user rows in band 0 have none of the columns read here.
    ''' </summary>
    Private Sub IxleZaGrid1_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles IxleZaGrid1.InitializeRow
        If e.Row.Band.Index = 1 Then

            ' Named appearances are created once in the layout's shared collection and then looked
            ' up by name for every row. The Exists checks stop a duplicate key being added on each
            ' later row.
            If Not IxleZaGrid1.DisplayLayout.Appearances.Exists("A_wstate_notset") Then

                Dim Appearance1 As New Infragistics.Win.Appearance("A_wstate_notset")
                Appearance1.Image = My.Resources.user_notset
                IxleZaGrid1.DisplayLayout.Appearances.Add(Appearance1)

            End If

            If Not IxleZaGrid1.DisplayLayout.Appearances.Exists("A_wstate_set") Then

                Dim Appearance2 As New Infragistics.Win.Appearance("A_wstate_set")
                Appearance2.Image = My.Resources.user_set
                IxleZaGrid1.DisplayLayout.Appearances.Add(Appearance2)

            End If

            If Not IxleZaGrid1.DisplayLayout.Appearances.Exists("A_wstate_started") Then

                Dim Appearance3 As New Infragistics.Win.Appearance("A_wstate_started")
                Appearance3.Image = My.Resources.task_started
                IxleZaGrid1.DisplayLayout.Appearances.Add(Appearance3)
            End If

            If Not IxleZaGrid1.DisplayLayout.Appearances.Exists("A_wstate_finished") Then

                Dim Appearance5 As New Infragistics.Win.Appearance("A_wstate_finished")
                Appearance5.Image = My.Resources.task_finished
                IxleZaGrid1.DisplayLayout.Appearances.Add(Appearance5)
            End If

            If Not IxleZaGrid1.DisplayLayout.Appearances.Exists("A_wstate_canceled") Then

                Dim Appearance6 As New Infragistics.Win.Appearance("A_wstate_canceled")
                Appearance6.Image = My.Resources.task_canceled
                IxleZaGrid1.DisplayLayout.Appearances.Add(Appearance6)
            End If

            If Not IxleZaGrid1.DisplayLayout.Appearances.Exists("A_wstate_rejected") Then

                Dim Appearance7 As New Infragistics.Win.Appearance("A_wstate_rejected")
                Appearance7.Image = My.Resources.task_rejected
                IxleZaGrid1.DisplayLayout.Appearances.Add(Appearance7)
            End If

            If Not IxleZaGrid1.DisplayLayout.Appearances.Exists("A_priority_0") Then

                ' Priority 0 gets an appearance with no image, so its cell stays blank.
                Dim Appearance7 As New Infragistics.Win.Appearance("A_priority_0")
                Appearance7.Image = Nothing
                IxleZaGrid1.DisplayLayout.Appearances.Add(Appearance7)
            End If
            If Not IxleZaGrid1.DisplayLayout.Appearances.Exists("A_priority_1") Then

                Dim Appearance7 As New Infragistics.Win.Appearance("A_priority_1")
                Appearance7.Image = My.Resources.prio_1
                IxleZaGrid1.DisplayLayout.Appearances.Add(Appearance7)
            End If
            If Not IxleZaGrid1.DisplayLayout.Appearances.Exists("A_priority_2") Then

                Dim Appearance7 As New Infragistics.Win.Appearance("A_priority_2")
                Appearance7.Image = My.Resources.prio_2
                IxleZaGrid1.DisplayLayout.Appearances.Add(Appearance7)
            End If
            If Not IxleZaGrid1.DisplayLayout.Appearances.Exists("A_priority_3") Then

                Dim Appearance7 As New Infragistics.Win.Appearance("A_priority_3")
                Appearance7.Image = My.Resources.prio_3
                IxleZaGrid1.DisplayLayout.Appearances.Add(Appearance7)
            End If
            If Not IxleZaGrid1.DisplayLayout.Appearances.Exists("A_priority_4") Then

                Dim Appearance7 As New Infragistics.Win.Appearance("A_priority_4")
                Appearance7.Image = My.Resources.prio_4
                IxleZaGrid1.DisplayLayout.Appearances.Add(Appearance7)
            End If

            If Not IxleZaGrid1.DisplayLayout.Appearances.Exists("A_charged") Then

                Dim Appearance7 As New Infragistics.Win.Appearance("A_charged")
                Appearance7.Image = My.Resources.payment
                IxleZaGrid1.DisplayLayout.Appearances.Add(Appearance7)
            End If

            ' Row-wide styles for finished tasks (gray) and for cancelled or rejected tasks (gray
            ' and struck out).
            If Not IxleZaGrid1.DisplayLayout.Appearances.Exists("row_wstate_closedtask") Then

                Dim Appearance8 As New Infragistics.Win.Appearance("row_wstate_closedtask")
                Appearance8.ForeColor = Color.Gray
                IxleZaGrid1.DisplayLayout.Appearances.Add(Appearance8)

            End If

            If Not IxleZaGrid1.DisplayLayout.Appearances.Exists("row_wstate_Canceledtask") Then

                Dim Appearance8 As New Infragistics.Win.Appearance("row_wstate_Canceledtask")
                Appearance8.ForeColor = Color.Gray
                Appearance8.FontData.Strikeout = DefaultableBoolean.True
                IxleZaGrid1.DisplayLayout.Appearances.Add(Appearance8)

            End If

            ' If date is exceded show red color
            If Not IxleZaGrid1.DisplayLayout.Appearances.Exists("A_IsExceeded") Then

                Dim Appearance10 As New Infragistics.Win.Appearance("A_IsExceeded")
                Appearance10.ForeColor = Color.Crimson
                IxleZaGrid1.DisplayLayout.Appearances.Add(Appearance10)

            End If

            ' Val on the value joined with "" turns a DBNull into 0 instead of throwing. States
            ' 0–2 keep normal text unless DaysToFinish is below 0; for example, -1 applies
            ' A_IsExceeded, while a null DaysToFinish reads as 0 and is not exceeded. States 3–5
            ' always get their closed-row style. -1 matches no case, so the row keeps the
            ' defaults.
            Select Case Val(e.Row.Cells("IDWorkState").Value & "")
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

            ' Priority values 0–4 map to A_priority_0..4. Any other value, or a null (read as 0),
            ' follows the same Val rules, and values outside the range leave the cell's appearance
            ' unchanged.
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

            ' Charged items get the payment icon and a tooltip with the total formatted by
            ' cSysnum; when IsCharged is null or 0 the cell stays blank.
            If Val(e.Row.Cells("IsCharged").Value & "") = 1 Then
                e.Row.Cells("CellPaymentImage").Appearance = IxleZaGrid1.DisplayLayout.Appearances("A_charged")
                e.Row.Cells("CellPaymentImage").ToolTipText = "Total payment:" & vbNewLine & " " & Core.NETCore.Database.cSysnum(e.Row.Cells("ChargeTotal").Value & "")
            End If

            ' --- STATES OF TASK

            Dim A_state_PaymentConfirmed As Infragistics.Win.Appearance
            ' Each local variable is assigned only when the appearance is first created. Later
            ' rows reach the appearances by name through DisplayLayout.Appearances, not through
            ' these variables.
            If Not IxleZaGrid1.DisplayLayout.Appearances.Exists("A_state_PaymentConfirmed") Then
                A_state_PaymentConfirmed = New Infragistics.Win.Appearance("A_state_PaymentConfirmed")
                A_state_PaymentConfirmed.Image = My.Resources.state_changed
                A_state_PaymentConfirmed.ForeColor = Color.White
                IxleZaGrid1.DisplayLayout.Appearances.Add(A_state_PaymentConfirmed)
            End If

            Dim A_state_changed As Infragistics.Win.Appearance
            If Not IxleZaGrid1.DisplayLayout.Appearances.Exists("A_state_changed") Then
                A_state_changed = New Infragistics.Win.Appearance("A_state_changed")
                A_state_changed.Image = My.Resources.state_comment
                A_state_changed.ForeColor = Color.White
                IxleZaGrid1.DisplayLayout.Appearances.Add(A_state_changed)
            End If

            Dim A_state_new As Infragistics.Win.Appearance
            If Not IxleZaGrid1.DisplayLayout.Appearances.Exists("A_state_new") Then
                A_state_new = New Infragistics.Win.Appearance("A_state_new")
                ' The new state draws its picture as the cell background instead of as an image
                ' beside the text.
                A_state_new.ImageBackground = My.Resources.state_new
                A_state_new.ForeColor = Color.White
                IxleZaGrid1.DisplayLayout.Appearances.Add(A_state_new)
            End If

            Dim A_state_waiting As Infragistics.Win.Appearance
            If Not IxleZaGrid1.DisplayLayout.Appearances.Exists("A_state_waiting") Then
                A_state_waiting = New Infragistics.Win.Appearance("A_state_waiting")
                A_state_waiting.Image = My.Resources.state_waiting
                A_state_waiting.ForeColor = Color.White
                IxleZaGrid1.DisplayLayout.Appearances.Add(A_state_waiting)
            End If

            Dim A_state_other As Infragistics.Win.Appearance
            If Not IxleZaGrid1.DisplayLayout.Appearances.Exists("A_state_other") Then
                A_state_other = New Infragistics.Win.Appearance("A_state_other")
                A_state_other.ForeColor = Color.Black
                IxleZaGrid1.DisplayLayout.Appearances.Add(A_state_other)
            End If
            ' The query's isnull makes IDState 0 when it is null, so CInt never receives DBNull
            ' here.
            Dim TState As Core.NETCore.Project.Enums.TasktStates = CInt(e.Row.Cells("IDState").Value)


            ' NotSet, Request and Approoved share the plain black-text appearance, and the two
            ' support states share the waiting icon. A state not listed keeps the cell's existing
            ' appearance.
            Select Case TState
                Case Core.NETCore.Project.Enums.TasktStates.NotSet
                    e.Row.Cells("CellLastActionImage").Appearance = IxleZaGrid1.DisplayLayout.Appearances("A_state_other")


                Case (Core.NETCore.Project.Enums.TasktStates.[New])
                    e.Row.Cells("CellLastActionImage").Appearance = IxleZaGrid1.DisplayLayout.Appearances("A_state_new")


                Case (Core.NETCore.Project.Enums.TasktStates.Request)
                    e.Row.Cells("CellLastActionImage").Appearance = IxleZaGrid1.DisplayLayout.Appearances("A_state_other")

                Case (Core.NETCore.Project.Enums.TasktStates.PaymentConfirmed)
                    e.Row.Cells("CellLastActionImage").Appearance = IxleZaGrid1.DisplayLayout.Appearances("A_state_PaymentConfirmed")

                Case (Core.NETCore.Project.Enums.TasktStates.PromisedForSupport), (Core.NETCore.Project.Enums.TasktStates.WaitingForSupport)
                    e.Row.Cells("CellLastActionImage").Appearance = IxleZaGrid1.DisplayLayout.Appearances("A_state_waiting")

                Case (Core.NETCore.Project.Enums.TasktStates.Approoved)
                    e.Row.Cells("CellLastActionImage").Appearance = IxleZaGrid1.DisplayLayout.Appearances("A_state_other")

                Case (Core.NETCore.Project.Enums.TasktStates.Changed)
                    e.Row.Cells("CellLastActionImage").Appearance = IxleZaGrid1.DisplayLayout.Appearances("A_state_changed")
            End Select

        End If
    End Sub
    Private Sub IxleZaGrid1_OnAsyncLoadStart()
        ' Turns the toolbar off while a load is running, so no tool can start another query until
        ' it ends.
        UltraToolbarsManager1.Enabled = False
    End Sub

    Private Sub IxleZaGrid1_OnAsyncLoadEnd()
        ' Turns the toolbar back on once the async load has finished.
        UltraToolbarsManager1.Enabled = True
    End Sub


    Private Sub IxleZaGrid1_OnEdit()
        If IxleZaGrid1.Selected.Rows.Count = 1 Then
            Dim TaskID As Integer = Val(Split(IxleZaGrid1.Selected.Rows(0).Cells("ID").Value, "_")(0) & "")
            Dim DayID As Integer = Val(Split(IxleZaGrid1.Selected.Rows(0).Cells("ID").Value, "_")(1) & "")
            ProjectCore.ProjectTasks.Edit(ParentForm, TaskID, DayID, True)
        End If
    End Sub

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
            Case Else
                Return Color.Black
        End Select
    End Function

    Private Sub EditItem()
    End Sub

    ''' <summary>
    ''' Most keys just rerun LoadFormInternal, which reads only the search text and iViewType.
    ''' Delete first asks "Really delete the marked records?" and stops on anything but Yes. It then
    ''' passes the TaskID values of the selected rows and reloads only when Delete returns True.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "Edit"
                EditItem()
            Case "Refresh"
                LoadFormInternal()
            Case "AktualizovatCelkove"
                LoadFormInternal()
            Case "Add"
                ProjectCore.ProjectTasks.Add(ParentForm)
            Case "Delete"
                If Ixleza.Controls.UI.MsgboxTranslated("Opravdu odstranit označené záznamy?", MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub

                If ProjectCore.ProjectTasks.Delete(IxleZaGrid1.SelectedIDs("TaskID")) Then
                    LoadFormInternal()
                End If
            Case "CurrentOnly"
                LoadFormInternal()
            Case "Export"
                ' Exports the grid through the shared exporter.
                Core.NETCore.Exporting.DataExporter.ExportGrid(IxleZaGrid1)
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
        End Select
    End Sub

    Private Sub SetButtonLayout()

    End Sub

    Private Sub lstTasks_ItemSelectionChanging(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinListView.ItemSelectionChangingEventArgs)
        SetButtonLayout()
    End Sub


    Private Sub UltraToolbarsManager1_ToolValueChanged(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolEventArgs) Handles UltraToolbarsManager1.ToolValueChanged
        ' Skips value changes raised before construction finished (see iLoaded).
        If Not iLoaded Then Exit Sub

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
    ''' The subscription to the shared handler is dropped when the control is disposed; this check
    ''' stops a reload on a disposed control. Any task change reloads the whole grid, whatever
    ''' TaskID is.
    ''' </summary>
    Private Sub Eh_OnTaskChange(ByVal TaskID As Integer) Handles Eh.OnTaskChange
        If IsDisposed Then Exit Sub

        LoadFormInternal()
    End Sub

    Private Sub ctlTaskListByUser_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        Eh = Nothing
    End Sub


    ''' <summary>
    ''' Carries the number of IDs the grid holds after a load finishes.
    ''' </summary>
    Public Event OnRefresh(ByVal Items As Integer)

    ''' <summary>
    ''' Reports the count from IxleZaGrid1.IDs to the host when the grid's OnAsyncLoadEnd fires.
    ''' </summary>
    Private Sub IxleZaGrid1_OnAsyncLoadEnd1() Handles IxleZaGrid1.OnAsyncLoadEnd
        RaiseEvent OnRefresh(IxleZaGrid1.IDs.Count)
    End Sub

    Private Sub IxleZaGrid1_OnEdit1() Handles IxleZaGrid1.OnEdit
        Me.EditItem()
    End Sub

    ''' <summary>
    ''' Re-raised from the grid's selection change so the host can then read SelectedID or
    ''' SelectedIDRecurrence.
    ''' </summary>
    Public Event OnSelectionChange()

    Private Sub IxleZaGrid1_OnSelectionChange1() Handles IxleZaGrid1.OnSelectionChange
        RaiseEvent OnSelectionChange()
    End Sub
    ''' <summary>
    ''' Returns the grid's selected ID only when the first selected row is a task row. It returns -1
    ''' when nothing is selected or when that row is a user row in band 0; other selected rows are
    ''' not checked.
    ''' </summary>
    Public ReadOnly Property SelectedID() As Integer
        Get
            If IxleZaGrid1.Selected.Rows.Count > 0 Then
                If IxleZaGrid1.Selected.Rows(0).Band.Index = 1 Then
                    Return IxleZaGrid1.SelectedID
                Else
                    Return -1
                End If
            Else
                Return -1
            End If
        End Get
    End Property

    ''' <summary>
    ''' Same band check as SelectedID, but reads IDRecurrence. The query already returns -1 there
    ''' for tasks with no matching recurrence, so -1 can mean either no recurrence or no task row
    ''' selected.
    ''' </summary>
    Public ReadOnly Property SelectedIDRecurrence() As Integer
        Get
            If IxleZaGrid1.Selected.Rows.Count > 0 Then
                If IxleZaGrid1.Selected.Rows(0).Band.Index = 1 Then
                    Return IxleZaGrid1.SelectedID("IDRecurrence")
                Else
                    Return -1
                End If
            Else
                Return -1
            End If
        End Get
    End Property

End Class
