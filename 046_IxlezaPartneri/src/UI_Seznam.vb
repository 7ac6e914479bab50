' Shows a searchable list of partner records in a grid and lets the user pick one, putting the
' chosen ID in Tag when the dialog closes with OK, or -1 otherwise. The constructor stores the
' filter settings and calls Nacist. Nacist builds one SQL statement by wrapping a base query in
' successive SELECT * FROM (...) DTBL layers for card state, legal form, search text, search range
' and the user's role, then starts it on a background LocalProcess. When that process raises
' DataSetLoaded, the rows are bound to the grid, unless the search text changed in the meantime,
' in which case Nacist runs again. The toolbar is disabled while a query runs, Set_Tlacitka keeps
' Edit and Delete in step with the grid selection, and the Loaded flag keeps the search box from
' starting queries before the constructor finishes.
Imports Ixleza.Controls
Imports Core.NETCore
Imports Core.NETCore.Partneri.Enums


Public Class UI_Seznam
    Inherits Controls.IForm

    Dim SelectedID As Integer


    ''' <summary>
    ''' Sets up the grid's approval display, stores the Enter and branch options and the initial
    ''' search text, and then runs the first query. Nacist must come after these assignments because
    ''' it reads SearchText and iViewBranch.
    ''' </summary>
    Public Sub New(ByVal HledanyText As String, ByVal StavKarty As Core.NETCore.Partneri.Enums.StavKarty, ByVal PravniForma As Core.NETCore.Partneri.Enums.PravniForma, ByVal Metoda As Core.Enums.MetodaHledani, ByVal Rozsah As Core.NETCore.Partneri.Enums.RozsahHledani, ByVal ViewBranchSelect As Boolean, ByVal AcceptEnter As Boolean)
        'Required by the Windows Form Designer
        Me.InitializeComponent()
        ' These names must match column aliases produced by the SQL in Nacist, as must the
        ' indicator and document fields set below (Nazev_Firmy, ID_Provereni).
        Me.Grd.ApprovingVisibleFields.Add("Nazev_Firmy")
        Me.Grd.ApprovingVisibleFields.Add("Zaradit_Jako")
        Me.Grd.ApprovingVisibleFields.Add("ICO_Text")
        Me.Grd.ApprovingVisibleFields.Add("DatumZavedeni")
        Me.Grd.ApprovingFieldIndicator = "Nazev_Firmy"
        Me.Grd.ApprovingFieldDocument = "ID_Provereni"
        Me.Grd.ApprovingAutoCheck = True
        'Add any initialization after the InitializeComponent() call.
        Me.iAcceptEnter = AcceptEnter
        ' Set before the first Nacist so that the opening query is already filtered by the
        ' caller's text.
        Me.IxlezaCaption1.SearchText = HledanyText
        Me.iViewBranch = ViewBranchSelect

        ' Runs the initial load while Loaded is still False. If the search control raises OnSearch
        ' during setup, its handler therefore returns without starting a second query.
        Me.Nacist(StavKarty, PravniForma, Metoda, Rozsah)
        'na zaver nastaveni flagu
        Me.Loaded = True
    End Sub

    ''' <summary>
    ''' Field initializers run before the constructor body, so these defaults are always overwritten
    ''' by the constructor's arguments.
    ''' </summary>
    Dim iAcceptEnter As Boolean = True
    Dim iViewBranch As Boolean = True

    ''' <summary>
    ''' Stores new filter values, which also apply to every later parameterless Nacist call (refresh
    ''' and search), and then reloads.
    ''' </summary>
    Public Sub Nacist(ByVal StavKarty As Core.NETCore.Partneri.Enums.StavKarty, ByVal PravniForma As Core.NETCore.Partneri.Enums.PravniForma, ByVal Metoda As Core.Enums.MetodaHledani, ByVal Rozsah As Core.NETCore.Partneri.Enums.RozsahHledani)
        Me.iIDStav = StavKarty
        Me.iIDPravniForma = PravniForma
        Me.iMetodaHledani = Metoda
        Me.iRozsah = Rozsah
        Nacist()
    End Sub


    ''' <summary>
    ''' Read by IxlezaCaption1_OnSearch. It becomes True only after the constructor's first query
    ''' has been started.
    ''' </summary>
    Public Loaded As Boolean = False
    ''' <summary>
    ''' -1 is the "no filter" value matched by Case -1 in the Select Case blocks of Nacist.
    ''' </summary>
    Dim iIDStav As Core.NETCore.Partneri.Enums.StavKarty = -1
    Dim iIDPravniForma As Core.NETCore.Partneri.Enums.PravniForma = -1
    Dim iRozsah As Core.NETCore.Partneri.Enums.RozsahHledani = -1
    ''' <summary>
    ''' Default search mode, which produces a %text% pattern in Nacist.
    ''' </summary>
    Dim iMetodaHledani As Core.Enums.MetodaHledani = Core.Enums.MetodaHledani.ObsahujeText

    ''' <summary>
    ''' Nacist replaces this with a new LocalProcess on each call. Because the field is WithEvents,
    ''' assigning it moves the Handles wiring to the new instance, so only the latest process's
    ''' events reach the handlers below.
    ''' </summary>
    Dim WithEvents bgtest As Core.NETCore.ThreadProcessing.LocalProcess
    Private Sub bgtest_AsyncOperationBegin() Handles _
    bgtest.AsyncOperationBegin
        ' Blocks the toolbar (Edit, Delete, Refresh, Export) while rows are being fetched, so no
        ' action works on a grid that is about to be rebound.
        Me.UltraToolbarsManager1.Enabled = False
    End Sub

    Private Sub bgtest_AsyncOperationEnd() Handles _
        bgtest.AsyncOperationEnd
        ' Re-enabled when the background operation ends, whether or not its rows were bound.
        Me.UltraToolbarsManager1.Enabled = True
    End Sub

    ''' <summary>
    ''' Binds a finished query's rows to the grid, unless the search box no longer holds the text
    ''' that query was built from.
    ''' </summary>
    Private Sub bgtest_DataSetLoaded(ByVal ds As System.Data.DataSet) Handles bgtest.DataSetLoaded

        ' DoEvents before and after the cursor change lets the wait cursor actually appear before
        ' the binding work starts.
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()

        Try
            ' iNextRequest holds the text the finished query used. For example, if the query
            ' started for "Nov" and the user has since typed "Nova", these rows are discarded and
            ' a new query runs for "Nova". Exit Sub still runs the Finally block, and Nacist
            ' restores the default cursor itself.
            If iNextRequest <> IxlezaCaption1.SearchText Then
                Call Nacist()
                Exit Sub
            End If
            ' The query returns a single result set, so Tables(0) holds all rows (at most 80,
            ' because of the outer TOP 80).
            Me.Grd.DataSource = ds.Tables(0)
            ' Marks the date column read-only in the bound table, so grid cells for it cannot be
            ' edited.
            ds.Tables(0).Columns("DatumZavedeni").ReadOnly = True
            ' Preselects the first row so that Set_Tlacitka in Finally enables Edit and Delete,
            ' and so that OK has a row to return without the user clicking first.
            If Me.Grd.Rows.Count > 0 And Me.Grd.Selected.Rows.Count = 0 Then Me.Grd.Rows(0).Selected = True
            ' Checked again after binding, because the text can change while the grid fills. The
            ' rows just bound then stay visible until the newer query's result replaces them.
            If iNextRequest <> IxlezaCaption1.SearchText Then
                Call Nacist()
                Exit Sub
            End If
        Catch ex As Exception
            Call Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod, Core.Login.Enums.InterfaceTypes.WinForms)
        Finally
            ' Runs on every path, including the stale-result and error paths, so the Edit and
            ' Delete state always reflects the current selection.
            Call Set_Tlacitka()
        End Try

        Application.DoEvents()
        Me.Cursor = Cursors.Default
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()

    End Sub

    Private Sub bgtest_ReportProgress(ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgtest.ReportProgress
        If e.ProgressPercentage = 0 Then
        ElseIf e.ProgressPercentage = 100 Then
        End If
    End Sub

    ''' <summary>
    ''' Search text that the most recent query was built from. bgtest_DataSetLoaded compares it with
    ''' the search box to detect results that no longer match.
    ''' </summary>
    Dim iNextRequest As String = ""
    ''' <summary>
    ''' Builds the full SQL from the stored filters and the current search text, then starts it in
    ''' the background. Each filter wraps the previous statement as derived table DTBL, so the
    ''' filters combine as AND from the inside out. The rows arrive later through
    ''' bgtest_DataSetLoaded, not as a return value.
    ''' </summary>
    Public Sub Nacist()
        ' Recorded before the SQL is built, so the stale-result check compares against exactly the
        ' text used in this query.
        iNextRequest = IxlezaCaption1.SearchText
        Try
            Dim mSQL As String = ""
            ' Base query: head-office rows that are not branches (Je_Provozovna 0 or NULL), have
            ' no ID_Materska and have a non-empty NazevFirmy. They get Level 0 and a SortLevel of
            ' the name plus "_0".
            mSQL = "SELECT                 SYSTEM_Kontakty.ID, 			SYSTEM_Kontakty.eshop_IDStredisko as IDStredisko, 				0 as Level , 		 v_KONTAKTY_Nazev.Nazev + '_0' as SortLevel ,            SYSTEM_Kontakty.ID_Status,             SYSTEM_Kontakty.Archivace,             SYSTEM_Kontakty.ID_Slozka,            SYSTEM_Kontakty.ID_Provereni,            SYSTEM_Kontakty.ID_Vlastnik,             SYSTEM_Kontakty.TypKontaktu AS Typ_Kontaktu,  				'' as ImgTyp,            v_KONTAKTY_Nazev.Nazev AS Nazev_Firmy,             SYSTEM_Kontakty.ZaraditJako AS Zaradit_Jako,             SYSTEM_Kontakty.Ulice AS Adresa_Ulice,             SYSTEM_Kontakty.PSC AS Adresa_PSC,             SYSTEM_Kontakty.Mesto AS Adresa_Mesto,             SYSTEM_Kontakty.Okres AS Adresa_Okres,             SYSTEM_Kontakty.Kraj AS Adresa_Kraj,             a_Ciselnik_3.Val_1 AS Adresa_Stat,             SYSTEM_Kontakty.ICO AS ICO_Text,             SYSTEM_Kontakty.DIC AS DIC_Text,             SYSTEM_Kontakty.Poznamka_1,             SYSTEM_Kontakty.DatumZavedeni,             SYSTEM_Kontakty.JeDodavatel_Zkratka AS Zkratka_Dodavatele  FROM		SYSTEM_Kontakty with (nolock)            LEFT JOIN          v_KONTAKTY_Nazev with (nolock) ON SYSTEM_Kontakty.ID=v_KONTAKTY_Nazev.ID          LEFT JOIN          a_Ciselnik a_Ciselnik_3 with (nolock) ON           SYSTEM_Kontakty.Stat = a_Ciselnik_3.ID  WHERE	isnull(SYSTEM_Kontakty.Je_Provozovna,0)=0  			AND isnull(SYSTEM_Kontakty.ID_Materska,-1) = -1  		 AND isnull(SYSTEM_Kontakty.NazevFirmy,'') != '' "
            ' Optionally adds branch rows (Je_Provozovna = 1) whose head office is found through
            ' ID_Centraly. Each branch takes the head office's name and Zaradit_Jako, and its name
            ' is shown as "Head > Branch". Level 1 and the "_1" suffix sort a branch after its
            ' head office: "Alfa_0" orders before "Alfa_1". UNION matches columns by position, so
            ' both SELECT lists must keep the same column order.
            If (iViewBranch) Then
                mSQL += " UNION "
                mSQL += "SELECT            SYSTEM_Kontakty.ID, 			SYSTEM_Kontakty.eshop_IDStredisko as IDStredisko, 		 1 as Level , 		 v_KONTAKTY_Nazev.Nazev + '_1' as SortLevel ,       SYSTEM_Kontakty.ID_Status,        SYSTEM_Kontakty.Archivace,        SYSTEM_Kontakty.ID_Slozka,       SYSTEM_Kontakty.ID_Provereni,       SYSTEM_Kontakty.ID_Vlastnik,        SYSTEM_Kontakty.TypKontaktu AS Typ_Kontaktu,  				'' as ImgTyp,       CASE WHEN len(isnull(SYSTEM_Kontakty.NazevFirmy,'')) > 0 THEN v_KONTAKTY_Nazev.Nazev + ' > ' + SYSTEM_Kontakty.NazevFirmy ELSE v_KONTAKTY_Nazev.Nazev END AS Nazev_Firmy,        Sidlo.ZaraditJako AS Zaradit_Jako,        SYSTEM_Kontakty.Ulice AS Adresa_Ulice,        SYSTEM_Kontakty.PSC AS Adresa_PSC,        SYSTEM_Kontakty.Mesto AS Adresa_Mesto,        SYSTEM_Kontakty.Okres AS Adresa_Okres,        SYSTEM_Kontakty.Kraj AS Adresa_Kraj,        a_Ciselnik_3.Val_1 AS Adresa_Stat,        SYSTEM_Kontakty.ICO AS ICO_Text,        SYSTEM_Kontakty.DIC AS DIC_Text,        SYSTEM_Kontakty.Poznamka_1,        SYSTEM_Kontakty.DatumZavedeni,        SYSTEM_Kontakty.JeDodavatel_Zkratka AS Zkratka_Dodavatele  FROM	 SYSTEM_Kontakty with (nolock)         LEFT JOIN       v_KONTAKTY_Nazev with (nolock) ON SYSTEM_Kontakty.ID_Centraly=v_KONTAKTY_Nazev.ID       LEFT JOIN       SYSTEM_Kontakty Sidlo with (nolock) ON SYSTEM_Kontakty.ID_Centraly=Sidlo.ID       LEFT JOIN       a_Ciselnik a_Ciselnik_3 with (nolock) ON        SYSTEM_Kontakty.Stat = a_Ciselnik_3.ID  WHERE isnull(SYSTEM_Kontakty.Je_Provozovna,0)=1  		 AND isnull(SYSTEM_Kontakty.ID_Materska,-1) = -1  		 AND isnull(Sidlo.ID_Materska,-1) = -1  		 AND isnull(SYSTEM_Kontakty.NazevFirmy,'') != '' 		AND	v_KONTAKTY_Nazev.ID is not null "
            End If
            ' Card-state filter. Aktivni keeps rows that are not archived, Neaktivni additionally
            ' requires the Neaktivni status value (a NULL status counts as 1), and Archivovane
            ' keeps only archived rows. -1 and any unlisted value add no condition.
            Select Case Me.iIDStav
                Case -1
                    'nic si nealese
                Case Core.NETCore.Partneri.Enums.StavKarty.Aktivni
                    mSQL = "SELECT * FROM (" & mSQL & ") DTBL WHERE isnull(Archivace,0)=0  "
                Case Core.NETCore.Partneri.Enums.StavKarty.Neaktivni
                    ' The enum is concatenated as its integer value into the SQL text.
                    mSQL = "SELECT * FROM (" & mSQL & ") DTBL WHERE isnull(Archivace,0)=0 AND isnull(ID_Status,1)=" & Core.NETCore.Partneri.Enums.StavKarty.Neaktivni
                Case Core.NETCore.Partneri.Enums.StavKarty.Archivovane
                    mSQL = "SELECT * FROM (" & mSQL & ") DTBL WHERE isnull(Archivace,0)=1 "
            End Select

            ' Legal-form filter. -1 only wraps the query without a condition. Every listed value,
            ' Vse included, is compared with Typ_Kontaktu as an integer, with NULL counted as 0.
            ' An unlisted value adds no layer at all.
            Select Case Me.iIDPravniForma
                Case -1
                    mSQL = "SELECT * FROM (" & mSQL & ") DTBL "
                Case Core.NETCore.Partneri.Enums.PravniForma.Vse
                    mSQL = "SELECT * FROM (" & mSQL & ") DTBL WHERE isnull(Typ_Kontaktu,0)=" & Core.NETCore.Partneri.Enums.PravniForma.Vse
                Case Core.NETCore.Partneri.Enums.PravniForma.FO
                    mSQL = "SELECT * FROM (" & mSQL & ") DTBL WHERE isnull(Typ_Kontaktu,0)=" & Core.NETCore.Partneri.Enums.PravniForma.FO
                Case Core.NETCore.Partneri.Enums.PravniForma.PO
                    mSQL = "SELECT * FROM (" & mSQL & ") DTBL WHERE isnull(Typ_Kontaktu,0)=" & Core.NETCore.Partneri.Enums.PravniForma.PO
                Case Core.NETCore.Partneri.Enums.PravniForma.Zamestnanec
                    mSQL = "SELECT * FROM (" & mSQL & ") DTBL WHERE isnull(Typ_Kontaktu,0)=" & Core.NETCore.Partneri.Enums.PravniForma.Zamestnanec
            End Select

            ' Builds the LIKE pattern from the search box. For "abc": ObsahujeText gives %abc%,
            ' OdZacatekKonce gives %abc, PresneCele gives abc, and OdZacatekKonceKazdeho gives
            ' abc%. Any other mode leaves the pattern empty, so LIKE '' matches only empty values.
            ' Wildcard characters typed by the user keep their LIKE meaning in every mode.
            Dim mMetodaHledani As String = ""
            Select Case iMetodaHledani

                Case Core.Enums.MetodaHledani.ObsahujeText
                    mMetodaHledani = "%" & IxlezaCaption1.SearchText & "%"
                Case Core.Enums.MetodaHledani.OdZacatekKonce
                    mMetodaHledani = "%" & IxlezaCaption1.SearchText
                Case Core.Enums.MetodaHledani.PresneCele
                    mMetodaHledani = IxlezaCaption1.SearchText
                Case Core.Enums.MetodaHledani.OdZacatekKonceKazdeho
                    mMetodaHledani = IxlezaCaption1.SearchText & "%"
            End Select
            ' Doubles single quotes so that the text stays inside the quoted SQL literal. For
            ' example, O'Neil becomes O''Neil.
            mMetodaHledani = Replace(mMetodaHledani, "'", "''")

            ' Search range: the pattern is matched with OR across the listed columns. -1 and the
            ' widest range both cover nine columns, including Adresa_Stat and Poznamka_1, while
            ' Firma checks only the name. An unlisted range adds no text condition, so the search
            ' box has no effect.
            Select Case iRozsah
                Case -1
                    'vse
                    mSQL = "SELECT * FROM (" & mSQL & ") DTBL WHERE Nazev_Firmy like '" & mMetodaHledani & "' OR Zaradit_Jako Like '" & mMetodaHledani & "' OR Adresa_Ulice Like '" & mMetodaHledani & "' OR Adresa_Mesto Like '" & mMetodaHledani & "' OR Adresa_Okres Like '" & mMetodaHledani & "' OR Adresa_Kraj Like '" & mMetodaHledani & "' OR Adresa_Stat Like '" & mMetodaHledani & "' OR ICO_Text Like '" & mMetodaHledani & "' OR Poznamka_1 Like '" & mMetodaHledani & "' "
                Case Core.NETCore.Partneri.Enums.RozsahHledani.Firma
                    mSQL = "SELECT * FROM (" & mSQL & ") DTBL WHERE Nazev_Firmy like '" & mMetodaHledani & "' "
                Case Core.NETCore.Partneri.Enums.RozsahHledani.Firma_ZkratkaFirmy
                    mSQL = "SELECT * FROM (" & mSQL & ") DTBL WHERE Nazev_Firmy like '" & mMetodaHledani & "' OR Zaradit_Jako Like '" & mMetodaHledani & "' "
                Case Core.NETCore.Partneri.Enums.RozsahHledani.Firma_ZkratkaFirmy_ICO
                    mSQL = "SELECT * FROM (" & mSQL & ") DTBL WHERE Nazev_Firmy like '" & mMetodaHledani & "' OR Zaradit_Jako Like '" & mMetodaHledani & "' OR ICO_Text Like '" & mMetodaHledani & "' "
                Case Core.NETCore.Partneri.Enums.RozsahHledani.Firma_ZkratkaFirmy_Adresa
                    mSQL = "SELECT * FROM (" & mSQL & ") DTBL WHERE Nazev_Firmy like '" & mMetodaHledani & "' OR Zaradit_Jako Like '" & mMetodaHledani & "' OR Adresa_Ulice Like '" & mMetodaHledani & "' OR Adresa_Mesto Like '" & mMetodaHledani & "' OR Adresa_Okres Like '" & mMetodaHledani & "' OR Adresa_Kraj Like '" & mMetodaHledani & "' OR ICO_Text Like '" & mMetodaHledani & "' "
                Case Core.NETCore.Partneri.Enums.RozsahHledani.Firma_Zkratka_Adresa_ICO_Poznamka
                    mSQL = "SELECT * FROM (" & mSQL & ") DTBL WHERE Nazev_Firmy like '" & mMetodaHledani & "' OR Zaradit_Jako Like '" & mMetodaHledani & "' OR Adresa_Ulice Like '" & mMetodaHledani & "' OR Adresa_Mesto Like '" & mMetodaHledani & "' OR Adresa_Okres Like '" & mMetodaHledani & "' OR Adresa_Kraj Like '" & mMetodaHledani & "' OR ICO_Text Like '" & mMetodaHledani & "' OR Poznamka_1 Like '" & mMetodaHledani & "' "
                Case Core.NETCore.Partneri.Enums.RozsahHledani.Firma_ZkratkaFirmy_Adresa_Stat_ICO
                    mSQL = "SELECT * FROM (" & mSQL & ") DTBL WHERE Nazev_Firmy like '" & mMetodaHledani & "' OR Zaradit_Jako Like '" & mMetodaHledani & "' OR Adresa_Ulice Like '" & mMetodaHledani & "' OR Adresa_Mesto Like '" & mMetodaHledani & "' OR Adresa_Okres Like '" & mMetodaHledani & "' OR Adresa_Kraj Like '" & mMetodaHledani & "' OR Adresa_Stat Like '" & mMetodaHledani & "' OR ICO_Text Like '" & mMetodaHledani & "' OR Poznamka_1 Like '" & mMetodaHledani & "' "
            End Select

            ' Restricts rows by the current user's role option for the partner section. A value
            ' none of the cases match adds no restriction.
            Select Case Core.NETCore.Users.User.RoleOption(Core.CurrentConnection.mdCurrent.User.ID, Core.NETCore.Users.User.RoleSectionFilter.Partneri)
                Case Core.NETCore.Users.User.RoleSectionOption.VidiVse
                    'bez omezeni
                    mSQL = "SELECT * FROM (" & mSQL & ") DTBL   "
                Case Core.NETCore.Users.User.RoleSectionOption.Oboreni
                    ' Keeps contacts the user owns, plus head offices of branches the user owns.
                    ' Because the list contains IDs of both kinds, an owned branch can make its
                    ' head-office row visible.
                    mSQL = "SELECT * FROM (" & mSQL & ") DTBL  WHERE ID IN (SELECT DISTINCT ID_Centraly FROM SYSTEM_Kontakty WHERE Je_Provozovna =1 AND ID_Vlastnik=" & Core.CurrentConnection.mdCurrent.User.ID & " UNION SELECT ID FROM SYSTEM_Kontakty WHERE ID_Vlastnik=" & Core.CurrentConnection.mdCurrent.User.ID & ") "
                Case Core.NETCore.Users.User.RoleSectionOption.PrihlaseneStredisko_VsechnyVidi
                    ' Same rule, but by the centre of the current session: contacts with that
                    ' eshop_IDStredisko, plus head offices of branches with it.
                    mSQL = "SELECT * FROM (" & mSQL & ") DTBL  WHERE ID IN (SELECT DISTINCT ID_Centraly FROM SYSTEM_Kontakty WHERE Je_Provozovna =1 AND eshop_IDStredisko=" & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & " UNION SELECT ID FROM SYSTEM_Kontakty WHERE eshop_IDStredisko=" & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & ") "
                Case Core.NETCore.Users.User.RoleSectionOption.PrihlaseneStredisko_ExtUser
                    ' Like the session-centre case, but the centre set also includes every centre
                    ' linked to it in PROVOZOVNY_PripojeneStrediska.
                    mSQL = "SELECT * FROM (" & mSQL & ") DTBL  WHERE ID IN (SELECT DISTINCT ID_Centraly FROM SYSTEM_Kontakty WHERE Je_Provozovna =1 AND eshop_IDStredisko IN (SELECT " & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & " UNION SELECT ID_Stredisko_Pripojene FROM PROVOZOVNY_PripojeneStrediska WHERE ID_Stredisko=" & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & ") UNION SELECT ID FROM SYSTEM_Kontakty WHERE eshop_IDStredisko IN (SELECT " & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & " UNION SELECT ID_Stredisko_Pripojene FROM PROVOZOVNY_PripojeneStrediska WHERE ID_Stredisko=" & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & ") ) "
                Case Core.NETCore.Users.User.RoleSectionOption.Stredisko_VsechnyVidi
                    ' Uses the user's own assigned centre instead of the session's centre. The
                    ' centre ID is looked up once for each place it appears in the string.
                    mSQL = "SELECT * FROM (" & mSQL & ") DTBL  WHERE ID IN (SELECT DISTINCT ID_Centraly FROM SYSTEM_Kontakty WHERE Je_Provozovna =1 AND eshop_IDStredisko=" & Core.NETCore.Users.User.IDStredisko(Core.CurrentConnection.mdCurrent.User.ID) & " UNION SELECT ID FROM SYSTEM_Kontakty WHERE eshop_IDStredisko=" & Core.NETCore.Users.User.IDStredisko(Core.CurrentConnection.mdCurrent.User.ID) & ") "
                Case Core.NETCore.Users.User.RoleSectionOption.Stredisko_ExtUser
                    mSQL = "SELECT * FROM (" & mSQL & ") DTBL  WHERE ID IN (SELECT DISTINCT ID_Centraly FROM SYSTEM_Kontakty WHERE Je_Provozovna =1 AND eshop_IDStredisko IN (SELECT " & Core.NETCore.Users.User.IDStredisko(Core.CurrentConnection.mdCurrent.User.ID) & " UNION SELECT ID_Stredisko_Pripojene FROM PROVOZOVNY_PripojeneStrediska WHERE ID_Stredisko=" & Core.NETCore.Users.User.IDStredisko(Core.CurrentConnection.mdCurrent.User.ID) & ") UNION SELECT ID FROM SYSTEM_Kontakty WHERE eshop_IDStredisko IN (SELECT " & Core.NETCore.Users.User.IDStredisko(Core.CurrentConnection.mdCurrent.User.ID) & " UNION SELECT ID_Stredisko_Pripojene FROM PROVOZOVNY_PripojeneStrediska WHERE ID_Stredisko=" & Core.NETCore.Users.User.IDStredisko(Core.CurrentConnection.mdCurrent.User.ID) & ") ) "
            End Select

            ' Caps the result at 80 rows, ordered so that each head office is followed by its
            ' branches and then by street. Matches beyond the first 80 are not shown until the
            ' search is narrowed.
            mSQL = "SELECT TOP 80 * FROM (" & mSQL & ") DTBL  ORDER BY SortLevel, Adresa_Ulice  "
            ' Runs the SQL off the UI thread and returns a DataSet through DataSetLoaded. Creating
            ' a new instance here is what moves the event wiring away from any earlier query.
            bgtest = New Core.NETCore.ThreadProcessing.LocalProcess(mSQL, 600000, Core.NETCore.ThreadProcessing.LocalProcess.ResultTypes.DataSet, True, False, Core.NETCore.ThreadProcessing.Enums.ProcessExpensiveLevels.Medium, "")
            bgtest.Start()

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)

        End Try
        ' Restores the cursor after the query is started. This also covers the stale-result path
        ' in bgtest_DataSetLoaded, which exits before its own reset.
        Application.DoEvents()
        Me.Cursor = Cursors.Default
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Configures the grid each time a new data source is bound: multi-column sort, single-row
    ''' selection, columns that fit the width, and no row filtering.
    ''' </summary>
    Private Sub Grd_InitializeLayout(sender As System.Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try
            e.Layout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
            e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
            e.Layout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False

            ' Hides columns 0–9 by position (ID through Typ_Kontaktu in the SQL select list).
            ' Reordering the SELECT in Nacist would hide different columns.
            Me.Grd.DisplayLayout.Bands(0).Columns(0).Hidden = True
            Me.Grd.DisplayLayout.Bands(0).Columns(1).Hidden = True
            Me.Grd.DisplayLayout.Bands(0).Columns(2).Hidden = True
            Me.Grd.DisplayLayout.Bands(0).Columns(3).Hidden = True
            Me.Grd.DisplayLayout.Bands(0).Columns(4).Hidden = True
            Me.Grd.DisplayLayout.Bands(0).Columns(5).Hidden = True
            Me.Grd.DisplayLayout.Bands(0).Columns(6).Hidden = True
            Me.Grd.DisplayLayout.Bands(0).Columns(7).Hidden = True
            Me.Grd.DisplayLayout.Bands(0).Columns(8).Hidden = True
            Me.Grd.DisplayLayout.Bands(0).Columns(9).Hidden = True
            ' These columns are still searched by Nacist but are not displayed.
            Me.Grd.DisplayLayout.Bands(0).Columns("Poznamka_1").Hidden = True
            Me.Grd.DisplayLayout.Bands(0).Columns("Adresa_Okres").Hidden = True
            Me.Grd.DisplayLayout.Bands(0).Columns("Adresa_Kraj").Hidden = True
            Me.Grd.DisplayLayout.Bands(0).Columns("Zkratka_Dodavatele").Hidden = True

            ' Czech captions for the visible columns.
            Me.Grd.DisplayLayout.Bands(0).Columns("Nazev_Firmy").Header.Caption = "Firma"
            Me.Grd.DisplayLayout.Bands(0).Columns("Zaradit_Jako").Header.Caption = "Zkratka"
            Me.Grd.DisplayLayout.Bands(0).Columns("Adresa_Ulice").Header.Caption = "Ulice"
            Me.Grd.DisplayLayout.Bands(0).Columns("Adresa_PSC").Header.Caption = "PSČ"
            Me.Grd.DisplayLayout.Bands(0).Columns("Adresa_Mesto").Header.Caption = "Město"
            Me.Grd.DisplayLayout.Bands(0).Columns("Adresa_Okres").Header.Caption = "Okres"
            Me.Grd.DisplayLayout.Bands(0).Columns("Adresa_Kraj").Header.Caption = "Kraj"
            Me.Grd.DisplayLayout.Bands(0).Columns("Adresa_Stat").Header.Caption = "Stát"
            Me.Grd.DisplayLayout.Bands(0).Columns("ICO_Text").Header.Caption = "IČ"
            Me.Grd.DisplayLayout.Bands(0).Columns("DIC_Text").Header.Caption = "DIČ"
            Me.Grd.DisplayLayout.Bands(0).Columns("Poznamka_1").Header.Caption = "Poznámka"
            Me.Grd.DisplayLayout.Bands(0).Columns("DatumZavedeni").Header.Caption = "Zavedeno"

            ' Puts the icon column first, followed by name, short name, address and identifiers,
            ' regardless of SQL order.
            Me.Grd.DisplayLayout.Bands(0).Columns("ImgTyp").Header.VisiblePosition = 1
            Me.Grd.DisplayLayout.Bands(0).Columns("Nazev_Firmy").Header.VisiblePosition = 2
            Me.Grd.DisplayLayout.Bands(0).Columns("Zaradit_Jako").Header.VisiblePosition = 3
            Me.Grd.DisplayLayout.Bands(0).Columns("Adresa_Ulice").Header.VisiblePosition = 4
            Me.Grd.DisplayLayout.Bands(0).Columns("Adresa_PSC").Header.VisiblePosition = 5
            Me.Grd.DisplayLayout.Bands(0).Columns("Adresa_Mesto").Header.VisiblePosition = 6
            Me.Grd.DisplayLayout.Bands(0).Columns("Adresa_Okres").Header.VisiblePosition = 7
            Me.Grd.DisplayLayout.Bands(0).Columns("Adresa_Kraj").Header.VisiblePosition = 8
            Me.Grd.DisplayLayout.Bands(0).Columns("Adresa_Stat").Header.VisiblePosition = 9
            Me.Grd.DisplayLayout.Bands(0).Columns("ICO_Text").Header.VisiblePosition = 10
            Me.Grd.DisplayLayout.Bands(0).Columns("DIC_Text").Header.VisiblePosition = 11
            Me.Grd.DisplayLayout.Bands(0).Columns("Poznamka_1").Header.VisiblePosition = 12
            Me.Grd.DisplayLayout.Bands(0).Columns("DatumZavedeni").Header.VisiblePosition = 13

            ' ImgTyp is an empty text column used only to show the per-row icon set in
            ' Grd_InitializeRow, so its width is fixed at 25.
            With e.Layout.Bands(0).Columns("ImgTyp")
                .Header.Caption = ""
                .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False

                .SortIndicator = Infragistics.Win.UltraWinGrid.SortIndicator.None

                .Width = 25
                .LockedWidth = True
                .MaxWidth = 25
                .MinWidth = 25
                .CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
                .CellAppearance.ImageVAlign = Infragistics.Win.VAlign.Middle

            End With
            ' Shows the date without a time part, as day.month.year.
            Me.Grd.DisplayLayout.Bands(0).Columns("DatumZavedeni").Format = "dd.MM.yyyy"
            Me.Grd.DisplayLayout.Bands(0).Columns("Nazev_Firmy").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            Me.Grd.DisplayLayout.Bands(0).Columns("Nazev_Firmy").CellAppearance.FontData.Name = "Arial"
            Me.Grd.DisplayLayout.Bands(0).Columns("Nazev_Firmy").Width = 280
            Me.Grd.DisplayLayout.Bands(0).Columns("Adresa_Ulice").Width = 180
        Catch ex As Exception
            Call Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Styles each row by Level. The three named appearances are created on the first row and
    ''' reused by name afterwards. Branch rows (Level 1) get grey text and an arrow icon; all other
    ''' rows get a contact-card icon.
    ''' </summary>
    Private Sub Grd_InitializeRow(sender As System.Object, e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try
            If Not Grd.DisplayLayout.Appearances.Exists("ApBranch") Then
                Dim Appearance As New Infragistics.Win.Appearance("ApBranch")
                Appearance.ForeColor = Color.FromArgb(100, 100, 100)
                Appearance.BackColor = Color.White
                Grd.DisplayLayout.Appearances.Add(Appearance)
            End If
            If Not Grd.DisplayLayout.Appearances.Exists("ApCellBranch") Then
                Dim Appearance As New Infragistics.Win.Appearance("ApCellBranch")
                Appearance.Image = My.Resources.arrow_state_blue_right
                Grd.DisplayLayout.Appearances.Add(Appearance)
            End If
            If Not Grd.DisplayLayout.Appearances.Exists("ApCellHead") Then
                Dim Appearance As New Infragistics.Win.Appearance("ApCellHead")
                Appearance.Image = My.Resources.Contact_Card_Blue_Anonymous
                Grd.DisplayLayout.Appearances.Add(Appearance)
            End If
            ' Level is the constant 0 or 1 assigned to each UNION part in Nacist.
            If e.Row.Cells("Level").Value = 1 Then
                e.Row.Appearance = Grd.DisplayLayout.Appearances("ApBranch")
                e.Row.Cells("ImgTyp").Appearance = Grd.DisplayLayout.Appearances("ApCellBranch")
            Else
                e.Row.Cells("ImgTyp").Appearance = Grd.DisplayLayout.Appearances("ApCellHead")

            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Enables Edit and Delete only while a row is selected, since both act on the selected row.
    ''' </summary>
    Private Sub Set_Tlacitka()
        If Me.Grd.Selected.Rows.Count > 0 Then
            Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
        Else
            Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Keyboard navigation can change the selection, so the button state is refreshed here.
    ''' </summary>
    Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown
        Call Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Refreshed after mouse clicks for the same reason.
    ''' </summary>
    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Call Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Dispatches toolbar clicks by tool key. Any exception is sent to the shared error handler.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            Dim iKey As String = e.Tool.Key
            Select Case iKey
                Case "Add"
                    Core.NETCore.Partneri.Partner.GetNew.Add()
                Case "Edit"
                    ' Opens the first selected row. Val turns the ID cell into a number.
                    Core.NETCore.Partneri.Partner.GetNew.Open(Val(Me.Grd.Selected.Rows(0).Cells("ID").Value))
                Case "Delete"
                    ' Any answer other than Yes cancels the delete.
                    If Ixleza.Controls.UI.MsgboxTranslated("Opravdu odstranit?", MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub
                    ' The delete result decides whether the row is removed from the grid or which
                    ' explanatory message is shown.
                    Select Case Core.NETCore.Partneri.Partner.Delete(Val(Me.Grd.SelectedID), False)
                        Case Core.NETCore.Partneri.Partner.DeleteResponse.Deleted
                            ' Removes the row from the grid without another prompt (Delete(False))
                            ' instead of reloading the whole list.
                            Me.Grd.Selected.Rows(0).Delete(False)
                        Case Core.NETCore.Partneri.Partner.DeleteResponse.ErrorSQL
                            Ixleza.Controls.UI.MsgboxTranslated(TSaver.TranslateObject(System.Reflection.MethodBase.GetCurrentMethod.Name, "_Error", "Při odstranění záznamu došlo k chybě."), MsgBoxStyle.Information, Nothing, "")
                        Case Core.NETCore.Partneri.Partner.DeleteResponse.NoApproved
                            Ixleza.Controls.UI.MsgboxTranslated(TSaver.TranslateObject(System.Reflection.MethodBase.GetCurrentMethod.Name, "NoApproved", "Pro odstranění záznamu nemáte dostatečné prověření."), MsgBoxStyle.Information, Nothing, "")
                        Case Core.NETCore.Partneri.Partner.DeleteResponse.NoRights
                            Ixleza.Controls.UI.MsgboxTranslated(TSaver.TranslateObject(System.Reflection.MethodBase.GetCurrentMethod.Name, "NoRights", "Pro odstranění záznamu nemáte potřebné oprávnění."), MsgBoxStyle.Information, Nothing, "")
                        Case Core.NETCore.Partneri.Partner.DeleteResponse.Undeletable
                            Ixleza.Controls.UI.MsgboxTranslated(TSaver.TranslateObject(System.Reflection.MethodBase.GetCurrentMethod.Name, "Undeletable", "Záznam nelze odstranit protože se k němu vztahují vazby na dokumenty nebo karty zboží."), MsgBoxStyle.Information, Nothing, "")
                    End Select
                Case "Export"
                    ' Export is allowed only if the user holds the checked access right; otherwise
                    ' nothing happens.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(156) Then Exit Sub
                    Core.NETCore.Exporting.DataExporter.ExportGrid(Me.Grd)
                ' Reruns the query with the current filters and search text.
                Case "mn_Refresh" : Nacist()
            End Select
        Catch ex As Exception
            Call Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())

        End Try

    End Sub

    ''' <summary>
    ''' Opens a partner only when the double-click landed on a row or inside one; clicks on headers
    ''' or empty grid area do nothing.
    ''' </summary>
    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        Dim grid As Infragistics.Win.UltraWinGrid.UltraGrid = CType(sender, Infragistics.Win.UltraWinGrid.UltraGrid)
        Dim targetElement As Infragistics.Win.UIElement = grid.DisplayLayout.UIElement.LastElementEntered
        Dim targetRow As Infragistics.Win.UltraWinGrid.RowUIElement
        If (TypeOf targetElement Is Infragistics.Win.UltraWinGrid.RowUIElement) Then
            targetRow = CType(targetElement, Infragistics.Win.UltraWinGrid.RowUIElement)
        Else
            targetRow = CType(targetElement.GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowUIElement)), Infragistics.Win.UltraWinGrid.RowUIElement)
            If targetRow Is Nothing Then Exit Sub
        End If

        Try
            ' Opens the partner of the first selected row.
            Core.NETCore.Partneri.Partner.GetNew.Open(Val(Me.Grd.Selected.Rows(0).Cells("ID").Value))
        Catch ex As Exception
            Call Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())

        End Try
    End Sub

    ''' <summary>
    ''' Only sets the result and closes. The validation and the Tag value are handled in
    ''' UI_Seznam_FormClosing.
    ''' </summary>
    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' On OK, requires a selected row whose approval level does not exceed the user's IDApproving.
    ''' For example, a row at level 3 and a user at level 2 get a message, and the form stays open.
    ''' On success, Tag receives the row's ID.
    ''' </summary>
    Private Sub UI_Seznam_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Me.DialogResult = System.Windows.Forms.DialogResult.OK Then
            If Me.Grd.Selected.Rows.Count > 0 Then
                If Core.NETCore.Partneri.Partner.Approving(Me.Grd.Selected.Rows(0).Cells("ID").Value) > Core.CurrentConnection.mdCurrent.User.IDApproving Then
                    Ixleza.Controls.UI.MsgboxTranslated("Nemáte potřebné prověření", MsgBoxStyle.Information, Nothing, "")
                    ' Resetting DialogResult and setting e.Cancel keeps the dialog open so the
                    ' user can pick another row.
                    Me.DialogResult = System.Windows.Forms.DialogResult.None
                    e.Cancel = True
                    Me.Tag = -1
                Else
                    Me.Tag = Me.Grd.Selected.Rows(0).Cells("ID").Value
                End If
            Else
                Ixleza.Controls.UI.MsgboxTranslated("Není vybrán zákazník.", MsgBoxStyle.Information, Nothing, "")
                Me.DialogResult = System.Windows.Forms.DialogResult.None
                e.Cancel = True
                Me.Tag = -1
            End If
        Else
            ' Every close other than OK, including Cancel and the window's close button, reports
            ' -1 in Tag.
            Me.Tag = -1
        End If
    End Sub

    ''' <summary>
    ''' Ignored until the constructor has finished. While a query is running, no new one starts;
    ''' instead, the text check in bgtest_DataSetLoaded reruns Nacist when the running query
    ''' finishes.
    ''' </summary>
    Private Sub IxlezaCaption1_OnSearch() Handles IxlezaCaption1.OnSearch
        If Me.Loaded = False Then Exit Sub
        If Me.bgtest.IsWorking = False Then Call Nacist()

    End Sub

    Private Sub IxlezaCaption1_Load(sender As System.Object, e As System.EventArgs) Handles IxlezaCaption1.Load

    End Sub

End Class
