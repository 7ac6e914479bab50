' Shows the project tasks that belong to one partner or one CRM item in a grid, loaded
' asynchronously from SQL Server, and gives each row icons for work state, priority, payment and
' last action. LoadFormByPartner or LoadFormByCRMItem stores one filter key and calls
' LoadFormInternal, which builds a single SQL batch and passes it to IxleZaGrid1.LoadDataAsync.
' Toolbar clicks, toolbar value changes and a closed AddItem child form all rerun that same
' method. When the grid binds, InitializeLayout hides the helper columns and orders the visible
' ones, and InitializeRow maps the computed IDWorkState, Priority, IsCharged and IDState values to
' shared named appearances. Grid events are passed on to the host as OnRefresh and
' OnSelectionChange.
Imports Core
Imports Infragistics
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Imports Ixleza._7.Project.ProjectCore
Imports Core.Language
Imports VB = Microsoft.VisualBasic
Imports Core.NETCore
Imports Core.NETCore.Project

''' <summary>
''' Embeddable control that a host form uses through IFormControlInterface; ChildClose is the
''' callback it receives when a child form it opened is closed.
''' </summary>
Public Class ctlTaskListEmbedded
    Implements Controls.IFormControlInterface

    ''' <summary>
    ''' Partner filter key; -1 means not filtering by partner. The two load methods always leave at
    ''' most one of this and iIDCRMItem positive.
    ''' </summary>
    Private iIDPartner As Integer = -1
    ''' <summary>
    ''' CRM item filter key; -1 means not filtering by CRM item. The Add toolbar button also passes
    ''' it to ProjectTasks.AddFromCRM.
    ''' </summary>
    Private iIDCRMItem As Integer = -1
    ''' <summary>
    ''' Stays False until InitializeComponent has finished in the constructor, so toolbar value
    ''' events raised while the designer sets up the tools do not start a query.
    ''' </summary>
    Private iLoaded As Boolean = False
    Private iFirstTimeLoad As Boolean = True
    ''' <summary>
    ''' Read only in the recurrence join of LoadFormInternal, where it chooses whether finished or
    ''' unfinished recurrences are matched.
    ''' </summary>
    Private iViewType As Enums.ListTermViewType = 0


    Sub New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call.
        iLoaded = True

    End Sub

    ''' <summary>
    ''' Filters by partner and clears the CRM key, so a filter from an earlier CRM load cannot stay
    ''' active alongside it.
    ''' </summary>
    Public Sub LoadFormByPartner(IDPartner As Integer)
        iIDPartner = IDPartner
        iIDCRMItem = -1

        LoadFormInternal()
    End Sub


    ''' <summary>
    ''' Filters by CRM item and clears the partner key. Passing 0 or a negative ID means neither key
    ''' is positive, and the query then takes every item.
    ''' </summary>
    Public Sub LoadFormByCRMItem(IDCRMItem As Integer)
        iIDPartner = -1
        iIDCRMItem = IDCRMItem

        LoadFormInternal()
    End Sub

    ''' <summary>
    ''' Reruns the query with whatever filter keys are currently stored.
    ''' </summary>
    Private Sub ReloadForm()
        LoadFormInternal()
    End Sub

    Private Sub LoadFormInternal()
        Dim sSQL = ""

        'Vytvořit table Temp table Prevod z Nejsoucich na jedno
        Dim sParams As String = ""

        'Document/Item Filter


        sParams = "DECLARE @IDUser int ; SET @IDUser = " & CurrentConnection.mdCurrent.User.ID & " ; DECLARE @IDs table (ID int) " & _
        " INSERT INTO @IDs (ID) " & _
        " SELECT ID FROM PROJECT_Items "

        ' The partner key is checked first, so if both keys were ever positive only the partner
        ' filter would apply.
        If iIDPartner > 0 Then
            sParams &= "WHERE	IDPartner = " & iIDPartner & " "
        ElseIf iIDCRMItem > 0 Then
            sParams &= "WHERE	IDCRMItem = " & iIDCRMItem & " "
        End If



        ' Every alias in this select must match a column key that InitializeLayout and
        ' InitializeRow read by name. Renaming one here without changing it there breaks the grid
        ' setup.
        sSQL = "SELECT " & _
                    "				Items.ID, " & _
                                    "					isnull(PROJECT_Items_Recurrence.ID,-1) as IDRecurrence , " & _
                    "				Items.ID as TaskID, " & _
                    "				isnull(Items.IDState,0) as IDState, " & _
                    "				Items.Description,  " & _
                                    "  3 as IDTyp , " & _
                    "				IDType,  " & _
                                    "  isnull(Items.Priority,0) as Priority, " & _
                     "								CASE " & _
                    "									WHEN isnull(Items.TaskStarted,0)=0 AND isnull(Items.TaskFinished,0)=0 AND isnull(TaskCancelled,0)=0 AND isnull(TaskRejected,0)=0 AND isnull(IDSupervisor,-1) < 1 THEN 0 " & _
                    "									WHEN isnull(Items.TaskStarted,0)=0 AND isnull(Items.TaskFinished,0)=0 AND isnull(TaskCancelled,0)=0 AND isnull(TaskRejected,0)=0 AND isnull(IDSupervisor,-1) > 0 THEN 1 " & _
                    "									WHEN isnull(Items.TaskStarted,0)=1 AND isnull(Items.TaskFinished,0)=0 AND isnull(TaskCancelled,0)=0 AND isnull(TaskRejected,0)=0 THEN 2 " & _
                    "									WHEN isnull(Items.TaskStarted,0) in (0,1) AND isnull(Items.TaskFinished,0)=1 AND isnull(TaskCancelled,0)=0 AND isnull(TaskRejected,0)=0 THEN 3 " & _
                    "									WHEN isnull(Items.TaskStarted,0) in (0,1) AND isnull(Items.TaskFinished,0)=0 AND isnull(TaskCancelled,0)=1 AND isnull(TaskRejected,0)=0 THEN 4 " & _
                    "									WHEN isnull(Items.TaskStarted,0) in (0,1) AND isnull(Items.TaskFinished,0)=0 AND isnull(TaskCancelled,0)=0 AND isnull(TaskRejected,0)=1 THEN 5 " & _
                    "								ELSE -1 END as IDWorkState, " & _
                    "			             " & _
                    "				Items.HasComment, " & _
                    "				Items.HasAttachement, " & _
                    "				Items.ViewInEvents, " & _
                    "				Items.CreatedDate, " & _
                    "				Items.IsCharged, " & _
                    "				Items.ChargeTotal, " & _
                    "				Items.ChargeConfirmed, " & _
                    "				Items.ChargeFinished, " & _
                    "				Duration_Hours, " & _
                    "				NULL  as MaxDate, " & _
                    "				PROJECT_Items_Groups.GroupName , " & _
                    "				PROJECT_Items_Types.TypeName , " & _
                    "				CASE " & _
                    "					WHEN PlanedDate_Finish is not null THEN DATEDIFF(day, GetDate(), PlanedDate_Finish) " & _
                    "					ELSE NULL " & _
                    "				END as DaysToFinish, " & _
                    "				Items.PlanedHours as PlanedHours, " & _
                    "				isnull(GLOBAL_CIS_Countries.SHALPHA2,'--') as CountryCode, " & _
                    "				'' as CellStateImage, " & _
                    "				'' as CellPriorityImage , " & _
                    "				" & Translator.TSQLProjectItemStates("isnull(Items.IDState,0)", "CellLastActionImage") & " , " & _
                    "				'' as CellPaymentImage, "

        ' The select list ends here without a trailing comma, so any further column must be added
        ' before this line.
        sSQL &= "                       Items.TaskName as TaskSubject "
        ' Items keeps only rows with IDProject = -1 that appear in @IDs. The LEFT JOIN takes the
        ' earliest matching recurrence dated today or earlier, so a task appears once, and one with
        ' none gets IDRecurrence -1. isnull(Recurrence,0) treats NULL as 0, so such rows pass the
        ' final WHERE.
        sSQL &= " FROM	" & _
                    "				(SELECT * FROM project_items WHERE IDProject =-1 and ID in (SELECT ID FROM @IDs)) Items " & _
                    "                       LEFT JOIN " & _
                    "                       PROJECT_Items_Recurrence ON PROJECT_Items_Recurrence.ID=(SELECT TOP 1 R.ID FROM PROJECT_Items_Recurrence R WHERE R.IDProjectItem=Items.ID AND R.RecurDate <=  GetDate() AND isnull(R.TaskFinished,0) = " & IIf(iViewType = Enums.ListTermViewType.AllTasks, "1", "0") & " ORDER BY R.RecurDate, R.ID) " & _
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
                    "WHERE	" & _
                    "				isnull(Recurrence,0) in (1,0) "


        ' When the Archived toggle is off, rows in work states 3, 4 and 5 (finished, cancelled,
        ' rejected) are dropped. Rows with -1 are kept because they are not in that list.
        If Not CType(UltraToolbarsManager1.Tools("Archived"), Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked Then
            sSQL = "SELECT * FROM (" & sSQL & ") DTBL WHERE " & _
             " IDWorkState NOT IN (3,4,5) "

        End If

        ' The ordering is applied as an outer wrap because SQL Server does not allow ORDER BY
        ' inside a derived table without TOP. It therefore has to come after the optional Archived
        ' filter. The result is the newest task IDs first.
        sSQL = "SELECT * FROM (" & sSQL & ") DTBL ORDER BY TaskID Desc "


        ' sParams goes first so that @IDs is declared before the select that reads it. The load
        ' runs asynchronously, so the grid is filled and OnAsyncLoadEnd fires after this method
        ' has returned.
        IxleZaGrid1.LoadDataAsync(sParams & " " & sSQL, True, Me.ParentForm)
    End Sub



    ''' <summary>
    ''' Runs when the grid binds new data. It hides helper columns and places the visible ones in a
    ''' fixed order with fixed widths.
    ''' </summary>
    Private Sub IxleZaGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles IxleZaGrid1.InitializeLayout

        With e.Layout


            ' Columns without a locked width share whatever space is left after the fixed-width
            ' icon columns.
            .AutoFitStyle = AutoFitStyle.ResizeAllColumns
            With .Bands(0)
                .Override.CellAppearance.FontData.SizeInPoints = 9
                ' CellPadding and both border styles are set twice below. The later values win:
                ' padding 4, no cell borders and solid row borders.
                .Override.CellPadding = 0
                .IndentationGroupByRow = 0
                .Indentation = 0

                .Override.BorderStyleRow = UIElementBorderStyle.None
                .Override.BorderStyleCell = UIElementBorderStyle.Solid
                .Override.CellAppearance.BorderColor = Color.WhiteSmoke
                .Override.CellPadding = 4
                .Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
                .Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
                ' These columns feed InitializeRow or the editor but are not shown. They must
                ' still be in the query, because InitializeRow reads their values.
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

                ' Each visible column takes the next value of i as its position, so the order of
                ' the With blocks below is the left-to-right order on screen.
                Dim i As Integer = 0
                With .Columns("CellPriorityImage")
                    .Header.VisiblePosition = i
                    i += 1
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
                    .Header.VisiblePosition = i
                    i += 1
                    .Width = 60
                    .MinWidth = 60
                    .MaxWidth = 60
                    .LockedWidth = True

                    .CellAppearance.FontData.Bold = DefaultableBoolean.True

                    .Header.Caption = "ID"
                    ' The custom format pads to six digits; for example, ID 42 is shown as 000042.
                    .Format = "#000000"
                    .AllowRowFiltering = DefaultableBoolean.False
                End With

                With .Columns("CountryCode")
                    .Header.VisiblePosition = i
                    i += 1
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
                    .CellAppearance.FontData.SizeInPoints = 7
                    .CellAppearance.ForeColor = Color.Gray
                End With

                ' TaskSubject has a minimum width but no maximum, so it can grow when AutoFitStyle
                ' resizes the columns.
                With .Columns("TaskSubject")
                    .Header.VisiblePosition = i
                    i += 1
                    .Header.Caption = "Popis"
                    .Width = 150
                    .MinWidth = 130
                    .CellAppearance.FontData.Bold = DefaultableBoolean.True

                End With

                With .Columns("GroupName")


                    .Header.VisiblePosition = i
                    i += 1
                    .Width = 130
                    .MinWidth = 100
                    .Header.Caption = "Skupina"
                End With

                With .Columns("TypeName")
                    .Width = 130
                    .MinWidth = 100
                    .Header.VisiblePosition = i
                    i += 1
                    .Header.Caption = "Typ"
                End With

                With .Columns("CellStateImage")
                    .Header.VisiblePosition = i
                    i += 1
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
                    .Header.VisiblePosition = i
                    i += 1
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

                ' White text fits the white foreground of the last-action appearances set in
                ' InitializeRow. The cell's text comes from the SQL expression that
                ' Translator.TSQLProjectItemStates builds over the item state.
                With .Columns("CellLastActionImage")
                    .Header.VisiblePosition = i
                    i += 1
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

                ' DaysToFinish is the DATEDIFF in days from today to the planned finish. A finish
                ' date of yesterday gives -1, which InitializeRow uses to mark open tasks as
                ' overdue.
                With .Columns("DaysToFinish")
                    .Header.VisiblePosition = i
                    i += 1
                    .Width = 60
                    .MinWidth = 60
                    .MaxWidth = 60
                    .Header.Caption = ""
                    .Header.Appearance.Image = My.Resources.header_days
                    .Header.Appearance.ImageVAlign = VAlign.Middle
                    .Header.Appearance.ImageHAlign = HAlign.Center

                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    ' The format gives whole days, so 0 is shown as 0 rather than blank.
                    .Format = "##0"
                End With

                With .Columns("PlanedHours")
                    .Header.VisiblePosition = i
                    i += 1
                    .Width = 60
                    .MinWidth = 60
                    .MaxWidth = 60
                    .Header.Caption = ""
                    .Header.Appearance.Image = My.Resources.header_hours
                    .Header.Appearance.ImageVAlign = VAlign.Middle
                    .Header.Appearance.ImageHAlign = HAlign.Center

                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    ' The format always shows two decimals; for example, 2.5 hours is shown as
                    ' 2.50.
                    .Format = "#0.00"
                End With


            End With


            ' Row preview styling applies when a row's auto preview is shown, which the selection
            ' handler turns on for a single selected row.
            .Override.RowPreviewAppearance.BackColor = Color.Gainsboro
            .Override.RowPreviewAppearance.BorderColor = Color.LightGray
            .Override.RowPreviewAppearance.FontData.SizeInPoints = 9


        End With


        ' Nacte nastaveni sloupcu aj
        IxleZaGrid1.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "PlanedHours", IxleZaGrid.SummaryField.SummaryFormat.FormattedNumber0Dec)

        ' This runs after the code-built layout and the PlanedHours sum, and it uses the layout
        ' key TASK_MANAGER.
        CtlVzhled1.GridLayout.LoadVzhled(IxleZaGrid1, "TASK_MANAGER")


    End Sub


    ''' <summary>
    ''' Updates the Edit and Delete buttons and, when exactly one row is selected, shows that row's
    ''' auto preview.
    ''' </summary>
    Private Sub IxleZaGrid1_OnSelectionChange()

        SetButtonLayout()
        'Zobrazit vp
        If IxleZaGrid1.Selected.Rows.Count = 1 Then

            IxleZaGrid1.Selected.Rows(0).AutoPreviewHidden = False
        End If
    End Sub

    ''' <summary>
    ''' Runs for each row as it is bound. The named appearances are created only the first time they
    ''' are missing from the layout, so all rows share one instance of each instead of allocating
    ''' per row.
    ''' </summary>
    Private Sub IxleZaGrid1_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles IxleZaGrid1.InitializeRow

        If Not (IxleZaGrid1.DisplayLayout.Appearances.Exists("A_wstate_notset")) Then
            Dim A_wstate_notset As New Appearance("A_wstate_notset")
            A_wstate_notset.Image = My.Resources.user_notset
            IxleZaGrid1.DisplayLayout.Appearances.Add(A_wstate_notset)
        End If

        If Not (IxleZaGrid1.DisplayLayout.Appearances.Exists("A_wstate_set")) Then
            Dim A_wstate_set As New Appearance("A_wstate_set")
            A_wstate_set.Image = My.Resources.user_set
            IxleZaGrid1.DisplayLayout.Appearances.Add(A_wstate_set)
        End If

        If Not (IxleZaGrid1.DisplayLayout.Appearances.Exists("A_wstate_started")) Then
            Dim A_wstate_started As New Appearance("A_wstate_started")
            A_wstate_started.Image = My.Resources.task_started
            IxleZaGrid1.DisplayLayout.Appearances.Add(A_wstate_started)
        End If

        If Not (IxleZaGrid1.DisplayLayout.Appearances.Exists("A_wstate_finished")) Then
            Dim A_wstate_finished As New Appearance("A_wstate_finished")
            A_wstate_finished.Image = My.Resources.task_finished
            IxleZaGrid1.DisplayLayout.Appearances.Add(A_wstate_finished)
        End If


        If Not (IxleZaGrid1.DisplayLayout.Appearances.Exists("A_wstate_canceled")) Then
            Dim A_wstate_canceled As New Appearance("A_wstate_canceled")
            A_wstate_canceled.Image = My.Resources.task_canceled
            IxleZaGrid1.DisplayLayout.Appearances.Add(A_wstate_canceled)
        End If

        If Not (IxleZaGrid1.DisplayLayout.Appearances.Exists("A_wstate_rejected")) Then
            Dim A_wstate_rejected As New Appearance("A_wstate_rejected")
            A_wstate_rejected.Image = My.Resources.task_rejected
            IxleZaGrid1.DisplayLayout.Appearances.Add(A_wstate_rejected)
        End If


        If Not (IxleZaGrid1.DisplayLayout.Appearances.Exists("A_priority_0")) Then
            Dim A_priority_0 As New Appearance("A_priority_0")
            A_priority_0.Image = Nothing
            IxleZaGrid1.DisplayLayout.Appearances.Add(A_priority_0)
        End If

        If Not (IxleZaGrid1.DisplayLayout.Appearances.Exists("A_priority_1")) Then
            ' Each If block declares its own block-scoped variable, so reusing the name
            ' A_priority_0 here creates a separate appearance keyed A_priority_1.
            Dim A_priority_0 As New Appearance("A_priority_1")
            A_priority_0.Image = My.Resources.prio_1
            IxleZaGrid1.DisplayLayout.Appearances.Add(A_priority_0)
        End If

        If Not (IxleZaGrid1.DisplayLayout.Appearances.Exists("A_priority_2")) Then
            Dim A_priority_0 As New Appearance("A_priority_2")
            A_priority_0.Image = My.Resources.prio_2
            IxleZaGrid1.DisplayLayout.Appearances.Add(A_priority_0)
        End If

        If Not (IxleZaGrid1.DisplayLayout.Appearances.Exists("A_priority_3")) Then
            Dim A_priority_0 As New Appearance("A_priority_3")
            A_priority_0.Image = My.Resources.prio_3
            IxleZaGrid1.DisplayLayout.Appearances.Add(A_priority_0)
        End If

        If Not (IxleZaGrid1.DisplayLayout.Appearances.Exists("A_priority_4")) Then
            Dim A_priority_0 As New Appearance("A_priority_4")
            A_priority_0.Image = My.Resources.prio_4
            IxleZaGrid1.DisplayLayout.Appearances.Add(A_priority_0)
        End If


        If Not (IxleZaGrid1.DisplayLayout.Appearances.Exists("A_charged")) Then
            Dim A_charged As New Appearance("A_charged")
            A_charged.Image = My.Resources.payment
            IxleZaGrid1.DisplayLayout.Appearances.Add(A_charged)
        End If


        If Not (IxleZaGrid1.DisplayLayout.Appearances.Exists("row_wstate_closedtask")) Then
            Dim row_wstate_closedtask As New Appearance("row_wstate_closedtask")
            row_wstate_closedtask.ForeColor = Color.Gray
            IxleZaGrid1.DisplayLayout.Appearances.Add(row_wstate_closedtask)
        End If

        If Not (IxleZaGrid1.DisplayLayout.Appearances.Exists("row_wstate_Canceledtask")) Then
            Dim row_wstate_Canceledtask As New Appearance("row_wstate_Canceledtask")
            row_wstate_Canceledtask.ForeColor = Color.Gray
            row_wstate_Canceledtask.FontData.Strikeout = DefaultableBoolean.True
            IxleZaGrid1.DisplayLayout.Appearances.Add(row_wstate_Canceledtask)
        End If

        If Not (IxleZaGrid1.DisplayLayout.Appearances.Exists("A_IsExceeded")) Then
            Dim A_IsExceeded As New Appearance("A_IsExceeded")
            A_IsExceeded.ForeColor = Color.Crimson
            IxleZaGrid1.DisplayLayout.Appearances.Add(A_IsExceeded)
        End If

        ' Appending an empty string turns DBNull into "", which Val reads as 0. The three open
        ' states (0, 1, 2) only get a state icon, plus a crimson row when the deadline has passed.
        ' A NULL DaysToFinish also becomes 0 and is never treated as overdue. States 3, 4 and 5
        ' are greyed out, and 4 and 5 are also struck through. The code -1 sets no appearance at
        ' all.
        Select Case Val(e.Row.Cells("IDWorkState").Value & "")
        Case 0
            e.Row.Cells("CellStateImage").Appearance = IxleZaGrid1.DisplayLayout.Appearances("A_wstate_notset")
            ' Only a negative day count marks the row as overdue; a task due today has
            ' DaysToFinish 0 and keeps its normal colour.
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

        'Priority
        Select Case Val(e.Row.Cells("Priority").Value & "")
        ' Priorities outside 0 to 4 match no case and leave the priority cell without an image.
        ' Priority 0 maps to an appearance with no image, so the cell stays empty.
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

        ' Only an IsCharged value of exactly 1 shows the payment icon, with a tooltip holding
        ' ChargeTotal as formatted by Database.cSysnum. Any other value leaves the cell empty.
        If Val(e.Row.Cells("IsCharged").Value & "") = 1 Then
            e.Row.Cells("CellPaymentImage").Appearance = IxleZaGrid1.DisplayLayout.Appearances("A_charged")
            e.Row.Cells("CellPaymentImage").ToolTipText = "Total payment:" & vbNewLine & " " & Database.cSysnum(e.Row.Cells("ChargeTotal").Value & "")
        End If

        'Poslednni action
        If Not (IxleZaGrid1.DisplayLayout.Appearances.Exists("A_state_PaymentConfirmed")) Then
            Dim A_state_new As New Appearance("A_state_PaymentConfirmed")
            A_state_new.Image = My.Resources.state_changed
            A_state_new.ForeColor = Color.White
            IxleZaGrid1.DisplayLayout.Appearances.Add(A_state_new)
        End If

        If Not (IxleZaGrid1.DisplayLayout.Appearances.Exists("A_state_changed")) Then
            Dim A_state_new As New Appearance("A_state_changed")
            A_state_new.Image = My.Resources.state_comment
            A_state_new.ForeColor = Color.White
            IxleZaGrid1.DisplayLayout.Appearances.Add(A_state_new)
        End If

        ' Unlike the other last-action appearances, this one sets the background image rather than
        ' the cell image.
        If Not (IxleZaGrid1.DisplayLayout.Appearances.Exists("A_state_new")) Then
            Dim A_state_new As New Appearance("A_state_new")
            A_state_new.ImageBackground = My.Resources.state_new
            A_state_new.ForeColor = Color.White
            IxleZaGrid1.DisplayLayout.Appearances.Add(A_state_new)
        End If

        If Not (IxleZaGrid1.DisplayLayout.Appearances.Exists("A_state_waiting")) Then
            Dim A_state_new As New Appearance("A_state_waiting")
            A_state_new.Image = My.Resources.state_waiting
            A_state_new.ForeColor = Color.White
            IxleZaGrid1.DisplayLayout.Appearances.Add(A_state_new)
        End If

        If Not (IxleZaGrid1.DisplayLayout.Appearances.Exists("A_state_other")) Then
            Dim A_state_new As New Appearance("A_state_other")

            A_state_new.ForeColor = Color.Black
            IxleZaGrid1.DisplayLayout.Appearances.Add(A_state_new)
        End If


        ' IDState comes from isnull(...,0) in the query, so the cast never sees DBNull. States not
        ' listed here leave the last-action cell with its column defaults.
        Select Case CType(e.Row.Cells("IDState").Value, Enums.TasktStates)
        Case -1
            e.Row.Cells("CellLastActionImage").Appearance = IxleZaGrid1.DisplayLayout.Appearances("A_state_other")
        Case Enums.TasktStates.TaskCreated
            e.Row.Cells("CellLastActionImage").Appearance = IxleZaGrid1.DisplayLayout.Appearances("A_state_new")

        Case Enums.TasktStates.Reported
            e.Row.Cells("CellLastActionImage").Appearance = IxleZaGrid1.DisplayLayout.Appearances("A_state_other")
        Case Enums.TasktStates.PaymentConfirmed
            e.Row.Cells("CellLastActionImage").Appearance = IxleZaGrid1.DisplayLayout.Appearances("A_state_PaymentConfirmed")


        Case Enums.TasktStates.Accepted, Enums.TasktStates.CanceledOnHold
            e.Row.Cells("CellLastActionImage").Appearance = IxleZaGrid1.DisplayLayout.Appearances("A_state_waiting")


        Case Enums.TasktStates.StateActions_ManagerTaskApproved

            e.Row.Cells("CellLastActionImage").Appearance = IxleZaGrid1.DisplayLayout.Appearances("A_state_other")

        Case Enums.TasktStates.TaskChanged
            e.Row.Cells("CellLastActionImage").Appearance = IxleZaGrid1.DisplayLayout.Appearances("A_state_changed")
        End Select


    End Sub

    ''' <summary>
    ''' Disables the toolbar so that no refresh or edit can start while a load is running.
    ''' </summary>
    Private Sub IxleZaGrid1_OnAsyncLoadStart()
        UltraToolbarsManager1.Enabled = False
    End Sub

    ''' <summary>
    ''' Re-enables the toolbar once the grid has finished loading.
    ''' </summary>
    Private Sub IxleZaGrid1_OnAsyncLoadEnd()
        UltraToolbarsManager1.Enabled = True

    End Sub

    ''' <summary>
    ''' Reads the selected row's ID as text, splits it at an underscore into a header part and a
    ''' detail part, and opens the task editor with both parts.
    ''' </summary>
    Private Sub IxleZaGrid1_OnEdit()
        If IxleZaGrid1.Selected.Rows.Count = 1 Then
            'Editace itemprojectu
            Dim iIDHeader As Integer = CInt(Val(Split(CStr(IxleZaGrid1.Selected.Rows(0).Cells("ID").Value), "_")(0) & ""))
            Dim iIDDetail As Integer = CInt(Val(Split(CStr(IxleZaGrid1.Selected.Rows(0).Cells("ID").Value), "_")(1) & ""))
            ProjectTasks.Edit(Me.ParentForm, iIDHeader, iIDDetail, True)
        End If

    End Sub

    ''' <summary>
    ''' Maps priority 0 to 4 to a text colour; any other value falls through to black.
    ''' </summary>
    Private Function GetPriorityColor(P As Integer) As System.Drawing.Color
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
    ''' Opens the task editor for the single selected row, passing the item ID and its recurrence
    ''' ID. The recurrence ID is -1 when the query's recurrence join found no matching recurrence.
    ''' </summary>
    Private Sub EditItem()
        If IxleZaGrid1.Selected.Rows.Count = 1 Then
            'Editace itemprojectu
            Dim iIDHeader As Integer = IxleZaGrid1.SelectedID("ID")
            Dim iIDDetail As Integer = IxleZaGrid1.SelectedID("IDRecurrence")
            ProjectTasks.Edit(Me.ParentForm, iIDHeader, iIDDetail, True)
        End If

    End Sub

    ''' <summary>
    ''' Dispatches toolbar buttons by key. Several keys simply rerun LoadFormInternal, because the
    ''' filter toggles such as Archived are read from the toolbar while the query is built.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
        Case "Edit"
            EditItem()

        Case "Refresh"
            LoadFormInternal()
        Case "AktualizovatCelkove"
            LoadFormInternal()
        Case "Add" 'Novy
            ' iIDCRMItem is -1 when the control was loaded by partner, and that value is passed on
            ' unchanged.
            ProjectTasks.AddFromCRM(Me.ParentForm, iIDCRMItem)
        Case "Delete"
            ' Deletion proceeds only on an explicit Yes. Closing the dialog exits without
            ' deleting.
            If Not (Ixleza.Controls.UI.MsgboxTranslated("Opravdu odstranit označené záznamy?", MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes) Then
                Exit Sub
            End If
            ' Deletes every selected row by TaskID and reloads only when the delete reports
            ' success, so a failed delete leaves the grid as it was.
            If ProjectTasks.Delete(IxleZaGrid1.SelectedIDs("TaskID")) Then
                LoadFormInternal()
            End If

        Case "CurrentOnly"
            LoadFormInternal()

        Case "Export"
            Core.NETCore.Exporting.DataExporter.ExportGrid(IxleZaGrid1)
        Case "Actual"
            LoadFormInternal()


        Case "Archived"
            LoadFormInternal()

        End Select


    End Sub

    'Nastaveni styly Editace/aj
    Private Sub SetButtonLayout()


        ' Edit works on exactly one row, while Delete accepts one or more. With no selection both
        ' buttons are disabled.
        If IxleZaGrid1.Selected.Rows.Count = 1 Then
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True

        ElseIf IxleZaGrid1.Selected.Rows.Count > 1 Then
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
        Else
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Updates the buttons while the list view selection changes.
    ''' </summary>
    Private Sub lstTasks_ItemSelectionChanging(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinListView.ItemSelectionChangingEventArgs)
        SetButtonLayout()
    End Sub


    ''' <summary>
    ''' The iLoaded guard matters because the designer code can raise value changes on cboUser,
    ''' cboGroup and cboView before the control is ready. Each change reruns the full query.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolValueChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolEventArgs) Handles UltraToolbarsManager1.ToolValueChanged
        If iLoaded = False Then Exit Sub

        Select Case e.Tool.Key
        Case "cboUser"
            LoadFormInternal()
        Case "cboGroup"
            LoadFormInternal()
        Case "cboView"
            LoadFormInternal()
        End Select


    End Sub

    Public Event OnRefresh(ByVal Items As Integer)

    ''' <summary>
    ''' Reports the number of loaded IDs to the host after every asynchronous load, including loads
    ''' started from toolbar refreshes.
    ''' </summary>
    Private Sub IxleZaGrid1_OnAsyncLoadEnd1() Handles IxleZaGrid1.OnAsyncLoadEnd
        RaiseEvent OnRefresh(IxleZaGrid1.IDs.Count)
    End Sub

    ''' <summary>
    ''' A grid edit request, such as a double click, goes through the same EditItem path as the Edit
    ''' button.
    ''' </summary>
    Private Sub IxleZaGrid1_OnEdit1() Handles IxleZaGrid1.OnEdit
        EditItem()
    End Sub

    Public Event OnSelectionChange()

    Private Sub IxleZaGrid1_OnSelectionChange1() Handles IxleZaGrid1.OnSelectionChange
        RaiseEvent OnSelectionChange()
    End Sub

    ''' <summary>
    ''' ID of the selected grid row, returned by the grid's own SelectedID.
    ''' </summary>
    Public ReadOnly Property SelectedID() As Integer
        Get
            Return (IxleZaGrid1.SelectedID)
        End Get
    End Property

    ''' <summary>
    ''' Recurrence ID of the selected row; -1 for a task that had no matching recurrence when it was
    ''' loaded.
    ''' </summary>
    Public ReadOnly Property SelectedIDRecurrence() As Integer
        Get
            Return (IxleZaGrid1.SelectedID("IDRecurrence"))
        End Get
    End Property

    ''' <summary>
    ''' Reloads only when the closed child is an AddItem form whose own DialogResult is OK. The r
    ''' parameter is not consulted.
    ''' </summary>
    Public Sub ChildClose(ByRef f As Controls.IForm, r As System.Windows.Forms.DialogResult) Implements Controls.IFormControlInterface.ChildClose
        If TypeOf f Is AddItem And CType(f, System.Windows.Forms.Form).DialogResult = System.Windows.Forms.DialogResult.OK Then
            'Form callback!!!
            LoadFormInternal()
        End If
    End Sub
End Class
