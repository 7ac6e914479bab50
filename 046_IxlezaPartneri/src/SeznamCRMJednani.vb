' Lists CRM session records in an asynchronously loaded grid, either all of them or only those for
' one contact or one document, and lets the user add, edit, delete, export and open linked
' records. Every constructor registers the main bar's search columns, resets the preview and calls
' Nacist. Nacist builds one SQL string by wrapping the base select in successive derived tables:
' the partner or document filter, the bar's date and text conditions, a role-based visibility
' filter and finally the ordering. The grid's layout handler hides the ID columns, fixes column
' order and groups rows by year and week, while InitializeRow turns the computed TaskState into
' icons. Selection, key and mouse events call Set_Tlacitka to enable toolbar tools from the first
' selected row, and tool clicks that change data call Nacist again.
Imports Core
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Public Class SeznamCRMJednani
    ''' <summary>
    ''' Contact filter; Nacist applies it only when the value is above zero, so the default -1 means
    ''' every contact.
    ''' </summary>
    Dim iIDPartner As Integer = -1
    ''' <summary>
    ''' Document filter, with the same rule as iIDPartner: only values above zero restrict the list.
    ''' </summary>
    Dim iIDDoklad As Integer = -1
    ''' <summary>
    ''' Set True at the end of every constructor, after the first load has been started.
    ''' </summary>
    Dim Loaded As Boolean = False

    ''' <summary>
    ''' Limits the list to sessions of one contact; with a positive ID the role-based filter in
    ''' Nacist is skipped.
    ''' </summary>
    Sub New(ByVal IDPartner As Integer)
        InitializeComponent()
        iIDPartner = IDPartner
        ' The second argument of each registration is an output column of Nacist's query (Datum,
        ' Uzivatel, Predmet, Popis, Kontakt), so the bar's conditions must be registered before
        ' Nacist runs.
        Me.IFormMainBar1.AddDateColumn("Datum", "Datum")
        Me.IFormMainBar1.AddSearchColumn("Uživatel", "Uzivatel")
        Me.IFormMainBar1.AddSearchColumn("Předmět", "Predmet")
        Me.IFormMainBar1.AddSearchColumn("Obsah", "Popis")
        Me.IFormMainBar1.AddSearchColumn("Partner", "Kontakt")
        ' Starts the preview with no session; Grd_OnSelectionChange later passes the selected ID.
        Me.CtlCRMPreview1.Init(-1)
        Call Nacist()
        Me.Loaded = True
    End Sub

    ''' <summary>
    ''' With both IDs positive, Nacist wraps the query twice, so a row must match the contact and
    ''' the document.
    ''' </summary>
    Sub New(ByVal IDPartner As Integer, ByVal IDDoklad As Integer)
        InitializeComponent()
        iIDPartner = IDPartner
        iIDDoklad = IDDoklad
        Me.IFormMainBar1.AddDateColumn("Datum", "Datum")
        Me.IFormMainBar1.AddSearchColumn("Uživatel", "Uzivatel")
        Me.IFormMainBar1.AddSearchColumn("Předmět", "Predmet")
        Me.IFormMainBar1.AddSearchColumn("Obsah", "Popis")
        Me.IFormMainBar1.AddSearchColumn("Partner", "Kontakt")
        Me.CtlCRMPreview1.Init(-1)
        Call Nacist()
        Me.Loaded = True
    End Sub
    ''' <summary>
    ''' Both filters stay at -1, so Nacist applies the role-based visibility filter.
    ''' </summary>
    Sub New()
        InitializeComponent()
        Me.IFormMainBar1.AddDateColumn("Datum", "Datum")
        Me.IFormMainBar1.AddSearchColumn("Uživatel", "Uzivatel")
        Me.IFormMainBar1.AddSearchColumn("Předmět", "Predmet")
        Me.IFormMainBar1.AddSearchColumn("Obsah", "Popis")
        Me.IFormMainBar1.AddSearchColumn("Partner", "Kontakt")
        Me.CtlCRMPreview1.Init(-1)
        Call Nacist()
        Me.Loaded = True
    End Sub

    Private Sub Nacist()
        Try

            ' TaskState counts linked PROJECT_Items: 0 when there are none, 1 when some are still
            ' open, 2 when all are finished, cancelled or rejected. For example, 3 tasks with 1
            ' closed give 1, and 3 with 3 closed give 2. StavIko and UkolIko are empty
            ' placeholders that InitializeRow fills with icons. Predmet appends a non-blank Duvod
            ' in parentheses after Val_1. GPS joins latitude and longitude with ";", which
            ' ShowOnMap splits again.
            Dim Qry As String = "  SELECT		System_Kontakty_CRM_Session.ID, 			System_Kontakty_CRM_Session.ID_Pripad, 			System_Kontakty_CRM_Session.ID_Doklad, 			System_Kontakty_CRM_Session.IDKontakt, 			System_Kontakty_CRM_Session.IDTypCrmKontakt as ID_Typ, 			System_Kontakty_CRM_Session.IDUzivatel, 			CASE 			WHEN isnull(Tasks.Pocet,0) = 0 AND isnull(TasksClosed.Pocet,0) = 0 THEN 0  			WHEN isnull(Tasks.Pocet,0) > 0 AND isnull(TasksClosed.Pocet,0) < isnull(Tasks.Pocet,0) THEN 1  			WHEN isnull(Tasks.Pocet,0) > 0 AND isnull(TasksClosed.Pocet,0) = isnull(Tasks.Pocet,0) THEN 2  			ELSE -1 END as TaskState, 			'' as StavIko, 			'' as UkolIko, 			datepart(year,System_Kontakty_CRM_Session.Datum) as Rok, 			datepart(month,System_Kontakty_CRM_Session.Datum) as Mesic, 			datepart(week,System_Kontakty_CRM_Session.Datum) as Tyden, 			System_Kontakty_CRM_Session.Datum, 			v_UZIVATELE_Jmeno.Uzivatel as Uzivatel, 			CASE WHEN len(ltrim(rtrim(isnull(System_Kontakty_CRM_Session.Duvod,'')))) > 0 THEN isnull(a_Ciselnik.Val_1,'') + ' (' + System_Kontakty_CRM_Session.Duvod + ')' ELSE isnull(a_Ciselnik.Val_1,'') END  as Predmet,  			System_Kontakty_CRM_Session.Popis, 			V_KONTAKTY_Nazev.Nazev as Kontakt,			DOKLADY.Cislo_Dokladu as Doklad , 			'' as Pripad, 			convert(char(9),Latitude) + ';' + convert(char(9),Longitude) as GPS FROM		System_Kontakty_CRM_Session with (nolock) 			Left join 			v_UZIVATELE_Jmeno with (nolock) ON  System_Kontakty_CRM_Session.IDUzivatel= v_UZIVATELE_Jmeno.ID 			Left join 			a_Ciselnik with (nolock) ON  System_Kontakty_CRM_Session.IDTypCRMKontakt = a_Ciselnik.ID 			LEFT JOIN 			v_KONTAKTY_Nazev with (nolock) On System_Kontakty_CRM_Session.IDKontakt = v_Kontakty_Nazev.ID 			LEFT JOIN 			SYSTEM_Kontakty with (nolock) On SYSTEM_Kontakty.ID = v_Kontakty_Nazev.ID 			LEFT JOIN 			DOKLADY with (nolock) ON System_Kontakty_CRM_Session.ID_Doklad = DOKLADY.ID 			LEFT JOIN 			(SELECT Count(ID) as Pocet,IDCRMItem FROM PROJECT_Items with (nolock) GROUP BY IDCRMItem) Tasks 			ON Tasks.IDCRMItem=System_Kontakty_CRM_Session.ID 			LEFT JOIN 			(SELECT Count(ID) as Pocet,IDCRMItem FROM PROJECT_Items with (nolock) WHERE isnull(TaskFinished,0)=1 OR isnull(TaskCancelled,0)=1 OR isnull(TaskRejected,0)=1 GROUP BY IDCRMItem) TasksClosed 			ON TasksClosed.IDCRMItem=System_Kontakty_CRM_Session.ID "
            ' Wrapping in the derived table DTBL lets the filter use the output column names, and
            ' each later step wraps again, so the filters stack.
            If (Me.iIDPartner > 0) Then Qry = "SELECT * FROM (" & Qry & ") DTBL WHERE IDKontakt=" & Me.iIDPartner

            If (Me.iIDDoklad > 0) Then Qry = "SELECT * FROM (" & Qry & ") DTBL WHERE ID_Doklad=" & Me.iIDDoklad

            ' The bar's date and text conditions are applied after the contact and document
            ' filters, to the already wrapped query.
            Qry = IFormMainBar1.SQL_GetDateQry(Qry)
            Qry = IFormMainBar1.SQL_GetTextQry(Qry)
            ' The role filter applies only when neither ID is positive; a role option with no
            ' matching Case leaves the query unrestricted.
            If (Me.iIDDoklad < 1 And Me.iIDPartner < 1) Then 'mimo mód pro historii partnera nebo dokladu
                'Role
                Select Case NETCore.Users.User.RoleOption(CurrentConnection.mdCurrent.User.ID, NETCore.Users.User.RoleSectionFilter.CRM_KonktaktyJednani)
                    ' This option adds only the wrapper and applies no restriction.
                    Case NETCore.Users.User.RoleSectionOption.DataCentrala
                        Qry = "SELECT * FROM (" & Qry & ") DTBL   "
                    Case NETCore.Users.User.RoleSectionOption.DataVLastnich
                        ' Keeps sessions whose contact is owned by the current user, or whose
                        ' contact is the ID_Centraly of a branch (Je_Provozovna = 1) owned by that
                        ' user, so a head contact's sessions show through an owned branch.
                        Qry = "SELECT * FROM (" & Qry & ") DTBL  WHERE IDKontakt IN (SELECT DISTINCT ID_Centraly FROM SYSTEM_Kontakty WHERE Je_Provozovna =1 AND ID_Vlastnik=" & CurrentConnection.mdCurrent.User.ID & " UNION SELECT ID FROM SYSTEM_Kontakty WHERE ID_Vlastnik=" & CurrentConnection.mdCurrent.User.ID & ") "
                    Case NETCore.Users.User.RoleSectionOption.DataStrediska
                        ' Same rule as the owner filter, but it matches eshop_IDStredisko against
                        ' the stredisko of the current session.
                        Qry = "SELECT * FROM (" & Qry & ") DTBL  WHERE IDKontakt IN (SELECT DISTINCT ID_Centraly FROM SYSTEM_Kontakty WHERE Je_Provozovna =1 AND eshop_IDStredisko=" & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & " UNION SELECT ID FROM SYSTEM_Kontakty WHERE eshop_IDStredisko=" & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & ") "
                    Case NETCore.Users.User.RoleSectionOption.DataStrediskaSPripojenymi
                        ' The set of strediska is the current one plus those attached to it in
                        ' PROVOZOVNY_PripojeneStrediska; with current 5 and attached 7 and 9,
                        ' contacts in 5, 7 or 9 qualify.
                        Qry = "SELECT * FROM (" & Qry & ") DTBL  WHERE IDKontakt IN (SELECT DISTINCT ID_Centraly FROM SYSTEM_Kontakty WHERE Je_Provozovna =1 AND eshop_IDStredisko IN (SELECT " & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & " UNION SELECT ID_Stredisko_Pripojene FROM PROVOZOVNY_PripojeneStrediska WHERE ID_Stredisko=" & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & ") UNION SELECT ID FROM SYSTEM_Kontakty WHERE eshop_IDStredisko IN (SELECT " & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & " UNION SELECT ID_Stredisko_Pripojene FROM PROVOZOVNY_PripojeneStrediska WHERE ID_Stredisko=" & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & ") ) "
                    Case NETCore.Users.User.RoleSectionOption.UzivateleStrediska
                        ' Takes the stredisko from the user's record rather than from the current
                        ' session.
                        Qry = "SELECT * FROM (" & Qry & ") DTBL  WHERE IDKontakt IN (SELECT DISTINCT ID_Centraly FROM SYSTEM_Kontakty WHERE Je_Provozovna =1 AND eshop_IDStredisko=" & NETCore.Users.User.IDStredisko(CurrentConnection.mdCurrent.User.ID) & " UNION SELECT ID FROM SYSTEM_Kontakty WHERE eshop_IDStredisko=" & NETCore.Users.User.IDStredisko(CurrentConnection.mdCurrent.User.ID) & ") "
                    Case NETCore.Users.User.RoleSectionOption.UzivateleStrediskaSPripojenymi
                        ' The user's own stredisko plus its attached ones, built the same way as
                        ' the session-based variant.
                        Qry = "SELECT * FROM (" & Qry & ") DTBL  WHERE IDKontakt IN (SELECT DISTINCT ID_Centraly FROM SYSTEM_Kontakty WHERE Je_Provozovna =1 AND eshop_IDStredisko IN (SELECT " & NETCore.Users.User.IDStredisko(CurrentConnection.mdCurrent.User.ID) & " UNION SELECT ID_Stredisko_Pripojene FROM PROVOZOVNY_PripojeneStrediska WHERE ID_Stredisko=" & NETCore.Users.User.IDStredisko(CurrentConnection.mdCurrent.User.ID) & ") UNION SELECT ID FROM SYSTEM_Kontakty WHERE eshop_IDStredisko IN (SELECT " & NETCore.Users.User.IDStredisko(CurrentConnection.mdCurrent.User.ID) & " UNION SELECT ID_Stredisko_Pripojene FROM PROVOZOVNY_PripojeneStrediska WHERE ID_Stredisko=" & NETCore.Users.User.IDStredisko(CurrentConnection.mdCurrent.User.ID) & ") ) "
                End Select
            End If

            ' The ordering is added last, on the outermost select, because SQL Server rejects
            ' ORDER BY inside a derived table without TOP; newest sessions come first.
            Qry = "SELECT * FROM (" & Qry & ") DTBL ORDER BY Datum DESC "
            ' Rows arrive later, after this method has returned; Grd_OnAsyncLoadEnd is the hook
            ' that runs on completion.
            Grd.LoadDataAsync(Qry, True, Me.ParentForm)

        Catch ex As Exception
            ' A failure while building the query is reported, and the grid keeps whatever it
            ' showed before.
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
    ''' <summary>
    ''' Styles the year and week group rows created by the OutlookGroupBy view and makes them
    ''' read-only.
    ''' </summary>
    Private Sub Grd_InitializeGroupByRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeGroupByRowEventArgs) Handles Grd.InitializeGroupByRow
        e.Row.Appearance.BackColor = Color.WhiteSmoke
        e.Row.Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        e.Row.Appearance.ForeColor = Color.Black
        e.Row.Appearance.BorderColor = Color.WhiteSmoke
        e.Row.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        e.Row.Appearance.FontData.SizeInPoints = 10
        e.Row.Activation = Activation.NoEdit
    End Sub
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try
            With e.Layout
                .Override.CellClickAction = CellClickAction.RowSelect
                .Override.SelectTypeRow = SelectType.Extended
                .AutoFitStyle = AutoFitStyle.ResizeAllColumns
                .Override.GroupByRowInitialExpansionState = GroupByRowInitialExpansionState.Expanded
                .GroupByBox.Style = GroupByBoxStyle.Compact
                .GroupByBox.Appearance.BackColor = Color.WhiteSmoke
                .GroupByBox.Appearance.BorderColor = Color.WhiteSmoke
                .GroupByBox.Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
                .GroupByBox.BorderStyle = UIElementBorderStyle.None

            End With

            ' Columns are hidden by position; the first seven select items are ID, ID_Pripad,
            ' ID_Doklad, IDKontakt, ID_Typ, IDUzivatel and TaskState, so reordering the base query
            ' changes what is hidden here.
            Grd.DisplayLayout.Bands(0).Columns(0).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(1).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(2).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(3).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(4).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(5).Hidden = True

            Grd.DisplayLayout.Bands(0).Columns(6).Hidden = True

            With e.Layout.Bands(0)
                .Override.BorderStyleCell = UIElementBorderStyle.None
                .Override.RowAlternateAppearance.BackColor = Color.WhiteSmoke
                .Override.HeaderAppearance.TextHAlign = Infragistics.Win.HAlign.Left
                .Override.CellAppearance.FontData.SizeInPoints = 9
                'Pevny sloupec pro grupovani
                .IndentationGroupByRow = 0
                .Indentation = 0
                .Override.BorderStyleRow = UIElementBorderStyle.None
                .Override.BorderStyleCell = UIElementBorderStyle.Solid
                .Override.CellAppearance.BorderColor = Color.WhiteSmoke
                .Override.CellPadding = 4


                ' Each block takes the next position, giving StavIko 0, UkolIko 1, Rok 2, Mesic 3,
                ' Tyden 4, Datum 5, Kontakt 6, Predmet 7, Uzivatel 8, and then the hidden columns
                ' after them.
                Dim nrPos As Integer = 0

                ' An icon-only column with a fixed 40 px width; filtering is off because its cell
                ' values are empty strings.
                With .Columns("StavIko")
                    .Header.VisiblePosition = nrPos
                    nrPos = nrPos + 1
                    .Hidden = False
                    .Header.Caption = ""
                    .Header.Appearance.Image = My.Resources.Document_16
                    .Header.Appearance.ImageHAlign = HAlign.Center
                    .AllowRowFiltering = DefaultableBoolean.False
                    .CellAppearance.ImageHAlign = HAlign.Center
                    .AutoSizeMode = ColumnAutoSizeMode.None
                    .Width = 40
                    .MinWidth = 40
                    .MaxWidth = 40
                End With
                ' Shows the task-state icon that InitializeRow assigns from TaskState.
                With .Columns("UkolIko")
                    .Header.VisiblePosition = nrPos
                    nrPos = nrPos + 1
                    .Hidden = False
                    .Header.Caption = ""
                    .Header.Appearance.Image = My.Resources.check_inactive_16_b
                    .Header.Appearance.ImageHAlign = HAlign.Center
                    .AllowRowFiltering = DefaultableBoolean.False
                    .CellAppearance.ImageHAlign = HAlign.Center
                    .AutoSizeMode = ColumnAutoSizeMode.None
                    .Width = 40
                    .MinWidth = 40
                    .MaxWidth = 40
                End With
                ' Rok, Mesic and Tyden are visible as well as used for grouping, and their fixed
                ' widths keep them narrow.
                With .Columns("Rok")
                    .Header.VisiblePosition = nrPos
                    nrPos = nrPos + 1
                    .Hidden = False
                    .Header.Caption = "Rok"
                    .Format = "#0000"
                    .Width = 50
                    .MinWidth = 50
                    .MaxWidth = 50
                End With
                With .Columns("Mesic")
                    .Header.VisiblePosition = nrPos
                    nrPos = nrPos + 1
                    .Hidden = False
                    .Header.Caption = "Měsíc"
                    .Format = "#00"
                    .Width = 40
                    .MinWidth = 40
                    .MaxWidth = 40
                End With
                With .Columns("Tyden")
                    .Header.VisiblePosition = nrPos
                    nrPos = nrPos + 1
                    .Hidden = False
                    .Header.Caption = "Týden"
                    .Format = "#00"
                    .Width = 40
                    .MinWidth = 40
                    .MaxWidth = 40
                End With
                With .Columns("Datum")
                    .Header.VisiblePosition = nrPos
                    nrPos = nrPos + 1
                    .Hidden = False
                    .Header.Caption = "Datum"
                    .Format = "dd.MM.yyyy HH:mm"
                    .Width = 120
                    .MinWidth = 120
                    .MaxWidth = 120
                End With
                With .Columns("Kontakt")
                    .Header.VisiblePosition = nrPos
                    nrPos = nrPos + 1
                    .Hidden = False
                    .Header.Caption = "Partner"
                    .Width = 180
                    .MinWidth = 130
                    .CellAppearance.FontData.Bold = DefaultableBoolean.True
                End With

                With .Columns("Predmet")
                    .Header.VisiblePosition = nrPos
                    nrPos = nrPos + 1
                    .Hidden = False
                    .Header.Caption = "Předmět"
                    .Width = 250
                    .MinWidth = 160
                End With

                With .Columns("Uzivatel")
                    .Header.VisiblePosition = nrPos
                    nrPos = nrPos + 1
                    .Hidden = False
                    .Header.Caption = "Zavedl"
                    .Width = 150
                    .MinWidth = 130
                End With
                ' Popis is hidden from the grid, yet the bar's Obsah search still matches it
                ' because the search runs in the SQL.
                With .Columns("Popis")
                    .Header.VisiblePosition = nrPos
                    nrPos = nrPos + 1
                    .Hidden = True
                    .Header.Caption = ""
                End With
                With .Columns("Doklad")
                    .Header.VisiblePosition = nrPos
                    nrPos = nrPos + 1
                    .Hidden = True
                    .Header.Caption = ""
                End With

                With .Columns("Pripad")
                    .Header.VisiblePosition = nrPos
                    nrPos = nrPos + 1
                    .Hidden = True
                    .Header.Caption = "Obch. případ"
                    .Width = 100
                    .MinWidth = 80
                End With
                ' GPS stays hidden but remains in the data, because Set_Tlacitka and ShowOnMap
                ' read it from the selected row.
                With .Columns("GPS")
                    .Header.VisiblePosition = nrPos
                    nrPos = nrPos + 1
                    .Hidden = True
                    .Header.Caption = "GPS"
                    .Width = 100
                    .MinWidth = 100
                End With

                ' OutlookGroupBy together with the sorted columns below groups rows by year and then
                ' by week number, newest first.
                .Layout.ViewStyleBand = ViewStyleBand.OutlookGroupBy
                .SortedColumns.Add("Rok", True, True)
                .SortedColumns.Add("Tyden", True, True)
            End With
            ' Runs after all the defaults above, so whatever layout it applies takes effect over
            ' them.
            CtlVzhled1.GridLayout.LoadVzhled(Grd, "KONTAKTY_CRM_ACT_7_2015_95")
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Three named appearances are created on the first row and shared afterwards, so each row
    ''' points to a shared image instead of building its own.
    ''' </summary>
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try
            If Grd.DisplayLayout.Appearances.Exists("CRMItem") = False Then
                Dim newApp As New Infragistics.Win.Appearance("CRMItem")

                newApp.Image = My.Resources.Document_16
                Grd.DisplayLayout.Appearances.Add(newApp)
            End If
            If Grd.DisplayLayout.Appearances.Exists("CRMTaskProgress") = False Then
                Dim newApp As New Infragistics.Win.Appearance("CRMTaskProgress")

                newApp.Image = My.Resources.process_green_16
                Grd.DisplayLayout.Appearances.Add(newApp)
            End If
            If Grd.DisplayLayout.Appearances.Exists("CRMTaskClosed") = False Then
                Dim newApp As New Infragistics.Win.Appearance("CRMTaskClosed")

                newApp.Image = My.Resources.check_active_16
                Grd.DisplayLayout.Appearances.Add(newApp)
            End If

            ' Every row gets the document icon, while UkolIko gets an icon only for TaskState 1 or
            ' 2; states 0 and -1 leave it empty.
            e.Row.Cells("StavIko").Appearance = Grd.DisplayLayout.Appearances("CRMItem")
            Select Case Val(e.Row.Cells("TaskState").Value)
                Case 0
                Case 1
                    e.Row.Cells("UkolIko").Appearance = Grd.DisplayLayout.Appearances("CRMTaskProgress")
                Case 2
                    e.Row.Cells("UkolIko").Appearance = Grd.DisplayLayout.Appearances("CRMTaskClosed")
            End Select
        Catch ex As Exception
            ' Unlike the other handlers, this one shows the full exception text in a message box.
            MsgBox(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Only the first selected row decides the state of the linked-record tools, even when several
    ''' rows are selected.
    ''' </summary>
    Private Sub Set_Tlacitka()
        Try
            If Grd.Selected.Rows.Count > 0 Then
                UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True

                ' Appending "" turns a DBNull value into an empty string, which Val reads as 0, so
                ' a missing link disables the tool.
                If Val(Grd.Selected.Rows(0).Cells("IDKontakt").Value & "") > 0 Then
                    UltraToolbarsManager1.Tools("OpenPartner").SharedProps.Enabled = True
                Else
                    UltraToolbarsManager1.Tools("OpenPartner").SharedProps.Enabled = False
                End If

                If Val(Grd.Selected.Rows(0).Cells("ID_Pripad").Value & "") > 0 Then
                    UltraToolbarsManager1.Tools("OpenPripad").SharedProps.Enabled = True
                Else
                    UltraToolbarsManager1.Tools("OpenPripad").SharedProps.Enabled = False
                End If

                If Val(Grd.Selected.Rows(0).Cells("ID_Doklad").Value & "") > 0 Then
                    UltraToolbarsManager1.Tools("OpenDoklad").SharedProps.Enabled = True
                Else
                    UltraToolbarsManager1.Tools("OpenDoklad").SharedProps.Enabled = False
                End If

                ' A DBNull GPS value gives an empty string of length 0, which disables ShowOnMap.
                If Trim(Grd.Selected.Rows(0).Cells("GPS").Value.ToString.Length & "") > 0 Then
                    UltraToolbarsManager1.Tools("ShowOnMap").SharedProps.Enabled = True
                Else
                    UltraToolbarsManager1.Tools("ShowOnMap").SharedProps.Enabled = False
                End If
            Else
                ' With no selection, all six row-dependent tools are disabled.
                UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("OpenPartner").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("OpenPripad").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("OpenDoklad").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("ShowOnMap").SharedProps.Enabled = False

            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Keyboard and mouse events refresh tool state in addition to Grd_OnSelectionChange.
    ''' </summary>
    Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown
        Call Set_Tlacitka()
    End Sub

    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Call Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' The two Select blocks on the same key share no keys, so each tool is handled once; every
    ''' path reads Selected.Rows(0), which Set_Tlacitka makes available by enabling these tools only
    ''' when a row is selected.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            Select Case e.Tool.Key
                Case "Add"

                    ' Reloads only when Add_CRM returns an ID above zero.
                    Dim Vysledek As Integer = PCLInterface_CRM.GetNew().Add_CRM(-1, -1, -1)
                    If Vysledek > 0 Then
                        Call Nacist()
                    End If
                Case "Edit"
                    ' Edit and Delete reload the list only when the dialog or the deletion reports
                    ' True.
                    If PCLInterface_CRM.GetNew().OpenCRM(Grd.Selected.Rows(0).Cells("ID").Value) = True Then
                        Call Nacist()
                    End If
                Case "Delete"
                    If PCLInterface_CRM.GetNew().DeleteCRM(Grd.Selected.Rows(0).Cells("ID").Value) = True Then
                        Call Nacist()
                    End If
                Case "Export"
                    Call NETCore.Exporting.DataExporter.ExportGrid(Me.Grd)
                Case "Aktualizovat"
                    Call Nacist()
                Case "ShowOnMap"
                    Dim GPSLonLat As String = Grd.Selected.Rows(0).Cells("GPS").Value.ToString
                    ' Requires exactly two parts, latitude first and longitude second, matching
                    ' the order in the SQL. Padding from char(9) is passed on unchanged.
                    If Split(GPSLonLat, ";").Length = 2 Then
                        Dim Lat As String = Split(GPSLonLat, ";")(0)
                        Dim Lon As String = Split(GPSLonLat, ";")(1)
                        Dim GoogleMap As New frmGoogleMap(Lat, Lon)
                        NETCore.UserInterface.FormManager.Show(GoogleMap, Me)
                    End If
            End Select

            Select Case e.Tool.Key


                Case "OpenDoklad"
                    Call NETCore.Doklady.UniversalController.Open(Grd.Selected.Rows(0).Cells("ID_Doklad").Value)
                Case "OpenPripad"
                    Call Core.ObchodniPripady.UI.Edit(Grd.Selected.Rows(0).Cells("ID_Pripad").Value)
                Case "OpenPartner"
                    Call NETCore.Partneri.Partner.GetNew.Open(Grd.Selected.Rows(0).Cells("IDKontakt").Value)

            End Select
        Catch ex As Exception
            ' Any failure in either block is shown through the translated message box, using
            ' Err.Description.
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub

    Private Sub Grd_OnAsyncLoadEnd() Handles Grd.OnAsyncLoadEnd

    End Sub

    ''' <summary>
    ''' The grid's own edit action uses SelectedID rather than Selected.Rows(0), and it reloads on
    ''' success just like the Edit tool.
    ''' </summary>
    Private Sub Grd_OnEdit() Handles Grd.OnEdit
        If PCLInterface_CRM.GetNew().OpenCRM(Grd.SelectedID) = True Then
            Call Nacist()
        End If
    End Sub

    Private Sub Grd_OnSelectionChange() Handles Grd.OnSelectionChange
        Me.Set_Tlacitka()
        ' The preview follows the grid selection; it starts at -1 from the constructor.
        Me.CtlCRMPreview1.Init(Me.Grd.SelectedID)

    End Sub

    Private Sub IFormMainBar1_OnSearch() Handles IFormMainBar1.OnSearch
        ' Running Nacist again applies the bar's current date and text conditions to a fresh
        ' query.
        Call Nacist()
    End Sub

    Private Sub SeznamCRMJednani_Load(sender As Object, e As System.EventArgs) Handles Me.Load

    End Sub

    Private Sub SeznamCRMJednani_Resize(sender As Object, e As System.EventArgs) Handles Me.Resize
        ' Keeps the preview at 40 % of the form width; a form 1050 px wide gives 10.5 * 40 = 420
        ' px.
        CtlCRMPreview1.Width = (Me.Width / 100) * 40
    End Sub
End Class
