' Lists partners that have bonus points switched on, with points earned, points used and points
' still available, limited to the rows the current user's role may see. Nacist builds the SQL,
' wraps it in a role-dependent filter, lets the main bar apply its search, and hands it to the
' grid for an asynchronous load. The grid's load start and end events turn the toolbar off and
' back on. Toolbar clicks act on the selected row, and SetButtonLayout keeps the row-dependent
' buttons enabled only while a row is selected. Data is loaded on form load, on Refresh and on
' search.
Imports Core
Imports Core.NETCore.Xml
Imports System.Web.Services
Imports System.Xml.XPath
Imports Core.NETCore.UserInterface
Imports Ixleza.Controls
Imports Core.NETCore.Users
Imports Core.NETCore.Exporting
Public Class frmBonusPointsFullList
    Inherits IForm


    Private Sub Nacist()
        Try
            ' Earned and used points are summed per ID_Partner in derived tables before joining,
            ' so each ledger entry does not add a row of its own. isnull turns a missing sum into
            ' 0.00. For example, 120.50 earned with no usage rows gives BodyCerpane 0.00 and
            ' BodyDispozice 120.50. The WHERE on BodyPointsType > 0 drops partners with no
            ' settings row, because a NULL type fails the comparison. Vypocet is filled only for
            ' types 1 and 2.
            Dim qry As String = " SELECT" & vbTab & vbTab & "v_KONTAKTY_Nazev.ID , " & vbTab & vbTab & vbTab & vbTab & vbTab &
                "v_KONTAKTY_Nazev.Nazev, " & vbTab & vbTab & vbTab & vbTab & vbTab &
                "v_KONTAKTY_Nazev.ADR_Mesto,  " & vbTab & vbTab & vbTab & vbTab & vbTab &
                "v_KONTAKTY_Nazev.ICO,  " & vbTab & vbTab & vbTab & vbTab & vbTab &
                "CASE" & vbTab & "WHEN  SYSTEM_Kontakty_Settings.BonusPointsType= 1 THEN 'Obecné nastavení' WHEN  SYSTEM_Kontakty_Settings.BonusPointsType= 2 THEN 'Profil: ' + SYSTEM_Kontakty_BonusPointsProfiles.Name END as Vypocet, " & vbTab & vbTab & vbTab & vbTab & vbTab &
                "isnull(BodyCelkem.Body,0.00) as BodyCelkem, " & vbTab & vbTab & vbTab & vbTab & vbTab &
                "isnull(BodyCerpane.Body,0.00) as BodyCerpane, " & vbTab & vbTab & vbTab & vbTab & vbTab &
                "isnull(BodyCelkem.Body,0.00) - isnull(BodyCerpane.Body,0.00) as BodyDispozice, " & vbTab & vbTab & vbTab & vbTab & vbTab &
                "v_UZIVATELE_Jmeno.Uzivatel as Vlastnik  FROM" & vbTab & vbTab & vbTab & "v_KONTAKTY_Nazev" & vbTab & " " & vbTab & vbTab & vbTab & vbTab & vbTab &
                "Left" & vbTab & "Join" & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab &
                "SYSTEM_Kontakty_Settings ON SYSTEM_Kontakty_Settings.IDPartner = v_KONTAKTY_Nazev.ID  " & vbTab & vbTab & vbTab & vbTab & vbTab &
                "Left" & vbTab & "Join" & vbTab & " " & vbTab & vbTab & vbTab & vbTab & vbTab &
                "SYSTEM_Kontakty_BonusPointsProfiles ON SYSTEM_Kontakty_Settings.BonusPointsProfil =  SYSTEM_Kontakty_BonusPointsProfiles.ID  " & vbTab & vbTab & vbTab & vbTab & vbTab &
                "Left" & vbTab & "Join" & vbTab & " " & vbTab & vbTab & vbTab & vbTab & vbTab &
                "(SELECT SUM(SYSTEM_Kontakty_BonusPoints.Points ) as Body, ID_Partner FROM SYSTEM_Kontakty_BonusPoints GROUP BY ID_Partner) BodyCelkem ON BodyCelkem.ID_Partner = v_KONTAKTY_Nazev.ID   " & vbTab & vbTab & vbTab & vbTab & vbTab &
                "Left" & vbTab & "Join" & vbTab & " " & vbTab & vbTab & vbTab & vbTab & vbTab &
                "(SELECT SUM(SYSTEM_Kontakty_BonusPointsUsing.Points ) as Body, ID_Partner FROM SYSTEM_Kontakty_BonusPointsUsing GROUP BY ID_Partner) BodyCerpane ON BodyCerpane.ID_Partner = v_KONTAKTY_Nazev.ID  " & vbTab & vbTab & vbTab &
                "  LEFT JOIN " & vbTab & vbTab & vbTab &
                "  SYSTEM_Kontakty with (nolock) ON SYSTEM_Kontakty.ID=v_KONTAKTY_Nazev.ID " & vbTab & vbTab & vbTab & vbTab & vbTab &
                "LEFT JOIN " & vbTab & vbTab & vbTab & vbTab & vbTab &
                "v_UZIVATELE_Jmeno with (nolock) ON v_UZIVATELE_Jmeno.ID=SYSTEM_Kontakty.ID_Vlastnik  WHERE" & vbTab & vbTab &
                "SYSTEM_Kontakty_Settings.BonusPointsType > 0" & vbTab & " " & vbTab & vbTab & vbTab

            ' The role option for the bonus-points section picks the row filter. Each branch wraps
            ' the base query as the derived table DTBL and filters on its ID column. A role that
            ' matches no branch leaves the query unwrapped and unfiltered.
            Dim TypeAccessRight As User.RoleSectionOption = User.RoleOption(CurrentConnection.mdCurrent.User.ID, User.RoleSectionFilter.FilterBonusPoints)
            If TypeAccessRight = User.RoleSectionOption.AccessAll Then
                qry = "SELECT * FROM (" & qry & ") DTBL   "
            ElseIf TypeAccessRight = User.RoleSectionOption.AccesOwnerOffice Then
                ' Keeps contacts the user owns directly. It also keeps the head office
                ' (ID_Centraly) of any branch (Je_Provozovna = 1) the user owns, so a head office
                ' appears even when the user owns only one of its branches.
                qry = "SELECT * FROM (" & qry & ") DTBL  WHERE ID IN (SELECT DISTINCT ID_Centraly FROM SYSTEM_Kontakty WHERE Je_Provozovna =1 AND ID_Vlastnik=" & CurrentConnection.mdCurrent.User.ID & " UNION SELECT ID FROM SYSTEM_Kontakty WHERE ID_Vlastnik=" & CurrentConnection.mdCurrent.User.ID & ") "
            ElseIf TypeAccessRight = User.RoleSectionOption.AccessDepartment Then
                ' The same rule as above, but the match is on the department of the current
                ' session instead of on the owner.
                qry = "SELECT * FROM (" & qry & ") DTBL  WHERE ID IN (SELECT DISTINCT ID_Centraly FROM SYSTEM_Kontakty WHERE Je_Provozovna =1 AND eshop_IDStredisko=" & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & " UNION SELECT ID FROM SYSTEM_Kontakty WHERE eshop_IDStredisko=" & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & ") "
            ElseIf TypeAccessRight = User.RoleSectionOption.AccessDepartmentAndSubordinated Then
                ' The department set is the session department plus the departments attached to it
                ' in PROVOZOVNY_PripojeneStrediska. For example, session department 5 with
                ' attached 7 and 9 keeps contacts in 5, 7 or 9 and their head offices.
                qry = "SELECT * FROM (" & qry & ") DTBL  WHERE ID IN (SELECT DISTINCT ID_Centraly FROM SYSTEM_Kontakty WHERE Je_Provozovna =1 AND eshop_IDStredisko IN (SELECT " & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & " UNION SELECT ID_Stredisko_Pripojene FROM PROVOZOVNY_PripojeneStrediska WHERE ID_Stredisko=" & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & ") UNION SELECT ID FROM SYSTEM_Kontakty WHERE eshop_IDStredisko IN (SELECT " & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & " UNION SELECT ID_Stredisko_Pripojene FROM PROVOZOVNY_PripojeneStrediska WHERE ID_Stredisko=" & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & ") ) "
            ElseIf TypeAccessRight = User.RoleSectionOption.AccessDepartmentOwned Then
                ' Uses the department assigned to the user record, which is not necessarily the
                ' session's department.
                qry = "SELECT * FROM (" & qry & ") DTBL  WHERE ID IN (SELECT DISTINCT ID_Centraly FROM SYSTEM_Kontakty WHERE Je_Provozovna =1 AND eshop_IDStredisko=" & Core.NETCore.Users.User.IDStredisko(CurrentConnection.mdCurrent.User.ID) & " UNION SELECT ID FROM SYSTEM_Kontakty WHERE eshop_IDStredisko=" & Core.NETCore.Users.User.IDStredisko(CurrentConnection.mdCurrent.User.ID) & ") "
            ElseIf TypeAccessRight = User.RoleSectionOption.AccessDepartmentOwnedAndSubordinated Then
                ' Same as the branch above, starting from the user's assigned department instead
                ' of the session one.
                qry = "SELECT * FROM (" & qry & ") DTBL  WHERE ID IN (SELECT DISTINCT ID_Centraly FROM SYSTEM_Kontakty WHERE Je_Provozovna =1 AND eshop_IDStredisko IN (SELECT " & Core.NETCore.Users.User.IDStredisko(CurrentConnection.mdCurrent.User.ID) & " UNION SELECT ID_Stredisko_Pripojene FROM PROVOZOVNY_PripojeneStrediska WHERE ID_Stredisko=" & Core.NETCore.Users.User.IDStredisko(CurrentConnection.mdCurrent.User.ID) & ") UNION SELECT ID FROM SYSTEM_Kontakty WHERE eshop_IDStredisko IN (SELECT " & Core.NETCore.Users.User.IDStredisko(CurrentConnection.mdCurrent.User.ID) & " UNION SELECT ID_Stredisko_Pripojene FROM PROVOZOVNY_PripojeneStrediska WHERE ID_Stredisko=" & Core.NETCore.Users.User.IDStredisko(CurrentConnection.mdCurrent.User.ID) & ") ) "
            End If
            ' The main bar gets the final query so its search input, registered in New on the
            ' Nazev column, can shape it before loading.
            qry = IFormMainBar1.SQL_GetTextQry(qry)
            ' The load runs asynchronously. OnAsyncLoadStart and OnAsyncLoadEnd lock and unlock
            ' the toolbar around it.
            IxleZaGrid1.LoadDataAsync(qry, True, Me)
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Runs whether or not building the query failed. It reflects the selection at the
            ' moment the load starts, and later changes arrive through OnSelectionChange.
            SetButtonLayout()
        End Try
    End Sub

    ''' <summary>
    ''' Column keys here must match the aliases in Nacist's SELECT, because the columns are looked
    ''' up by name. Column 0 is the contact ID, which is kept in the data but hidden.
    ''' </summary>
    Private Sub IxleZaGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles IxleZaGrid1.InitializeLayout
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

        With e.Layout.Bands(0)
            .Columns(0).Hidden = True

            With .Columns("Nazev")
                .Header.Caption = "Odběratel"
            End With

            With .Columns("ADR_Mesto")
                .Header.Caption = "Odběratel" & vbCrLf & "(město)"
            End With

            With .Columns("ICO")
                .Header.Caption = "Odběratel" & vbCrLf & "(IČ)"
            End With

            With .Columns("Vypocet")
                .Header.Caption = "Způsob výpočtu"
            End With

            With .Columns("BodyCelkem")
                .Header.Caption = "Body" & vbCrLf & "(celkem)"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                ' "#0.00" always shows two decimals and at least one integer digit: 0.5 becomes
                ' 0.50 and 1234.5 becomes 1234.50.
                .Format = "#0.00"
            End With


            With .Columns("BodyCerpane")
                .Header.Caption = "Body" & vbCrLf & "(vyčerpané)"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Format = "#0.00"
            End With


            With .Columns("BodyDispozice")
                .Header.Caption = "Body" & vbCrLf & "(k dispozici)"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Format = "#0.00"
                ' Bold marks the available balance, the computed earned-minus-used column.
                .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            End With

            With .Columns("Vlastnik")
                .Header.Caption = "Vlastník karty" & vbCrLf & "(obchodník)"
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
                .Format = "#0.00"
                .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.Default
            End With

        End With
        ' The saved layout under this key is applied after the captions and formats above.
        CtlVzhled1.GridLayout.LoadVzhled(IxleZaGrid1, "PREHLED_BONUS_BODU_CELKOVY")
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        ' Tool keys must match those defined on the toolbar. An unknown key does nothing.
        Select Case e.Tool.Key
            Case "Karta"
                Core.NETCore.Partneri.Partner.GetNew.Open(IxleZaGrid1.SelectedID)
            Case "Nastavit"
                ' If the user lacks the bonus settings edit right, nothing opens.
                If Core.NETCore.Users.AccessRightManager.OveritOpravneni(Core.NETCore.Users.AccessRightManager.Opravneni.PartneriBonusPointsEditSetting) = False Then
                    Exit Sub
                End If
                ' Opens the settings form for the selected partner with this form as its owner.
                Dim frmT As New frmBonusInfo(IxleZaGrid1.SelectedID)
                FormManager.Show(frmT, Me)
            Case "Refresh"
                ' Reloads using the current role filter and search text.
                Nacist()
            Case "Export"
                DataExporter.ExportGrid(IxleZaGrid1)

        End Select
    End Sub

    ''' <summary>
    ''' Karta and Nastavit both act on SelectedID, so they are enabled only when at least one row is
    ''' selected. Refresh and Export stay enabled either way.
    ''' </summary>
    Private Sub SetButtonLayout()
        If IxleZaGrid1.Selected.Rows.Count = 0 Then
            UltraToolbarsManager1.Tools("Karta").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Nastavit").SharedProps.Enabled = False
        Else
            UltraToolbarsManager1.Tools("Karta").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Nastavit").SharedProps.Enabled = True
        End If
    End Sub

    Private Sub IxleZaGrid1_OnAsyncLoadEnd() Handles IxleZaGrid1.OnAsyncLoadEnd
        ' Re-enables what OnAsyncLoadStart disabled once the data has arrived.
        AxGridInfo1.Enabled = True
        UltraToolbarsManager1.Enabled = True
    End Sub

    Private Sub IxleZaGrid1_OnAsyncLoadStart() Handles IxleZaGrid1.OnAsyncLoadStart
        ' Locks the toolbar while loading, so Refresh cannot start a second load and no action
        ' runs before the rows are in.
        AxGridInfo1.Enabled = False
        UltraToolbarsManager1.Enabled = False
    End Sub

    Private Sub IxlezaCaption1_OnSearch()
        Nacist()
    End Sub

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' The search column is registered before the form loads, so the first Nacist call already
        ' sees it.
        IFormMainBar1.AddSearchColumn("Odběratel", "Nazev")
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub frmBonusPointsFullList_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The initial load happens here rather than in the constructor, so it runs after the form
        ' and its controls are set up.
        Nacist()
    End Sub

    Private Sub IxleZaGrid1_OnSelectionChange() Handles IxleZaGrid1.OnSelectionChange
        ' Keeps the row-dependent buttons in step with the grid selection.
        SetButtonLayout()
    End Sub

    Private Sub IFormMainBar1_Click(sender As Object, e As EventArgs) Handles IFormMainBar1.Click

    End Sub

    Private Sub IFormMainBar1_OnSearch() Handles IFormMainBar1.OnSearch
        ' Any search from the main bar reruns the whole query with the new text applied.
        Nacist()
    End Sub
End Class
