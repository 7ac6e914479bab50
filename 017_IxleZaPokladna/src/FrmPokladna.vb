' Shows the cash-desk documents of one user, one branch or the whole company in a grid, filtered
' by currency, date range and search text, together with the closing balance, the turnover for the
' period and the state of the cash-drawer lock. The constructor builds the Type, Currency and User
' menus, fills the currency and user buttons and calls Nacist. Nacist rebuilds the SQL from
' iIDUzivatel, iIDMena and the checked scope button, binds the result, then refreshes the balance,
' drawer and toolbar state. Toolbar clicks change these fields and call Nacist again.
Imports System.Data.SqlClient
Imports Core
Imports Core.Enums
Imports Core.NETCore.UI
Imports Core.NETCore.Pokladna.Enums
Imports System.Reflection
Imports Ixleza.Controls

''' <summary>
''' All loading happens only when the core is in the Transaction state; in any other state the
''' constructor leaves the form with its designer defaults and empty grid.
''' </summary>
Public Class FrmPokladna : Inherits IForm

    ''' <summary>
    ''' Set to True in Nacist's Finally block, even when loading failed; the scope buttons in the
    ''' tool-click handler and the change handlers reload only while it is True, so events arriving
    ''' before the first load has finished do not start another one.
    ''' </summary>
    Private Loaded As Boolean = False
    ''' <summary>
    ''' ID of the user whose cash desk is shown, -1 until the constructor sets it to the logged-on
    ''' user; a click on a "&lt;id&gt;_USR" button replaces it. It is concatenated into the grid and
    ''' currency queries and decides whether a signed transfer counts as receipt or expense.
    ''' </summary>
    Private iIDUzivatel As Integer = -1
    ''' <summary>
    ''' ID of the currency shown, -1 until the constructor sets it to the default currency; a click
    ''' on a "&lt;id&gt;_CUR" button replaces it. Nacist keeps only rows with this ID_Mena, and the
    ''' balance, the coin counter and the new-document call use it too.
    ''' </summary>
    Private iIDMena As Integer = -1


    ''' <summary>
    ''' The three custom menus are registered first because the rest of the form looks them up by
    ''' the keys Type, Currency and User, and each one opens the popup tool named in
    ''' DropDownMenuKey.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        'This call is required by the designer.
        InitializeComponent()
        ' Clearing first leaves exactly the three menus added below, whatever the designer put
        ' there.
        IFormMainBar1.CustomMenus.Clear()
        '----------------------------------------------------------------------------
        Dim mn As New IFormMainBarCustomMenu
        With mn
            .Key = "Type"
            .DropDownMenuKey = "pmType"
        End With
        IFormMainBar1.CustomMenus.Add(mn)
        '----------------------------------------------------------------------------
        Dim mn2 As New IFormMainBarCustomMenu
        With mn2
            .Key = "Currency"
            .DropDownMenuKey = "pmCurrency"
        End With
        IFormMainBar1.CustomMenus.Add(mn2)
        '----------------------------------------------------------------------------
        Dim mn3 As New IFormMainBarCustomMenu
        With mn3
            .Key = "User"
            .DropDownMenuKey = "pmUser"
        End With
        IFormMainBar1.CustomMenus.Add(mn3)
        '----------------------------------------------------------------------------
        'add any initialization after the InitializeComponent() call.
        If CoreProperties.CoreInfo.State = Core.Enums.SystemState.Transaction Then
            ' The date range is set before LoadCurrencies, whose query filters documents by the
            ' year of DateTo.
            Me.IFormMainBar1.DateFrom = Now.AddDays(-7)
            Me.IFormMainBar1.DateTo = Now
            ' Both IDs must be set before LoadCurrencies and LoadUsers run, because those methods
            ' put them into their queries and check the matching buttons.
            iIDUzivatel = CurrentConnection.mdCurrent.User.ID
            iIDMena = Core.NETCore.WorldRegions.Currency.Currency.ID
            If CoreProperties.CoreInfo.State = Core.Enums.SystemState.Transaction Then

                ' Personal is the default scope; Nacist, GetStavPokladny and Set_Tlacitka all read
                ' this button, so it has to be checked before the first Nacist.
                CType(IToolbar1.Tools("TypePersonal"), Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked = True

                ' The second argument of each pair is a column alias from the query built in
                ' Nacist (Cislo, Ucel, Doklad_Dodavatele, Nazev_Firmy, Datum), so renaming an
                ' alias there means changing it here as well.
                Me.IFormMainBar1.AddSearchColumn("Číslo pokladního dokladu", "Cislo")
                Me.IFormMainBar1.AddSearchColumn("Účel platby", "Ucel")
                Me.IFormMainBar1.AddSearchColumn("Číslo dokladu partnera", "Doklad_Dodavatele")
                Me.IFormMainBar1.AddSearchColumn("Plátce/příjemce", "Nazev_Firmy")
                Me.IFormMainBar1.AddDateColumn("Datum příjmu/výdeje", "Datum")

                ' Each scope button is disabled when the user lacks the access right checked for
                ' it; the Personal button stays checked even when it is disabled this way.
                If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(120, False) Then IToolbar1.Tools("TypePersonal").SharedProps.Enabled = False
                If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(122, False) Then IToolbar1.Tools("TypeBranch").SharedProps.Enabled = False
                If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(123, False) Then IToolbar1.Tools("TypeCompany").SharedProps.Enabled = False

                Me.IFormMainBar1.StartDateRange = IFormMainBar.StartDateRanges.ThisMonthStart
                ' Only a starting text; GetStavPokladny overwrites this label on every load.
                lblCaptZustatek.Text = "Konečný zůstatek v pokladně k dnešnímu dni (" & Format(Now, "dd.MM.yyyy") & ") :"

                ' Only supervisors get the User menu as a drop-down; for other users IsDropDown is
                ' False.
                If CurrentConnection.mdCurrent.User.IsSupervisor Then
                    Me.IFormMainBar1.CustomMenus("User").IsDropDown = True
                Else
                    Me.IFormMainBar1.CustomMenus("User").IsDropDown = False
                End If

                ' Both lists are filled before Nacist so that the OptCurrency and OptUser option
                ' sets exist when the tool-click handler later reads their selected tools for the
                ' menu captions.
                LoadCurrencies()
                LoadUsers()

                Nacist()
            End If
        End If
    End Sub

#Region " Funkce pro znovu-načtení dat "

    ''' <summary>
    ''' Rebuilds the grid from scratch. The base query returns one row per document, with its
    ''' display columns computed in SQL. Each later step wraps the previous text as the derived
    ''' table DTBL5 and adds one filter, in the order scope, date, search text, currency. After the
    ''' data are bound it refreshes the balance, the drawer buttons and the toolbar.
    ''' </summary>
    Sub Nacist()
        Try
            ' Amount columns: kind 1 fills the receipt columns and kind 2 the expense columns, in
            ' both the document and the base currency. Kind 9 shows Castka_Zakladni as a receipt
            ' in both. A signed kind 4 transfer fills only Castka_Vydaj when its ID_Uzivatel
            ' equals iIDUzivatel and only Castka_Prijem otherwise. The same transfer is therefore
            ' an expense for the user in ID_Uzivatel and a receipt for anyone else viewing it.
            ' Kurz is blanked for kinds 3 and 4.
            Dim cmd As SqlCommand
            ' Castka_Prouctovana gives, as a percentage, how much of the document amount the
            ' summed DOKLADY_Uhrady rows of types 2 and 20 cover: Castka 200 with 50 covered gives
            ' abs(100 / 200 * 50) = 25. Documents whose amount is zero, negative or null show 0,
            ' which also keeps the division away from zero.
            Dim txtQry As String
            Dim dtb As DataTable

            ' The first eleven columns (ID through IDStredisko2) are hidden by position in
            ' Grd_InitializeLayout, so their order must stay as it is. Ikona and Prilohy are empty
            ' placeholders that Grd_InitializeRow fills with images. Nazev_Firmy joins the
            ' employee and user names when ID_TypOdberatele is above 0, and uses the company name
            ' otherwise.
            txtQry = "SELECT " & _
                     "     DOKLADY_PrijmoveDoklady.ID, " & _
                     "     DOKLADY_PrijmoveDoklady.ID_Druh, " & _
                     "     DOKLADY_PrijmoveDoklady.ID_Doklad, " & _
                     "     DOKLADY_PrijmoveDoklady.ID_Kontakt, " & _
                     "     DOKLADY_PrijmoveDoklady.ID_Uzivatel, " & _
                     "     DOKLADY_PrijmoveDoklady.Podepsano, " & _
                     "     DOKLADY_PrijmoveDoklady.ID_Uzivatel_2, " & _
                     "     DOKLADY_PrijmoveDoklady.ID_Mena," & _
                     "     isnull(FILES.PocetPriloh,0) as PocetPriloh ," & _
                     "			Uzivatele.set_ID_Stredisko as IDStredisko1 ," & _
                     "			Uzivatele_2.set_ID_Stredisko  as IDStredisko2 ," & _
                     "     '' as Ikona," & _
                     "     '' as Prilohy," & _
                     "     CASE WHEN ID_Druh=3 OR ID_Druh=4 THEN CASE WHEN isnull(Podepsano,0)=0 THEN 'Nepodepsaný převod' ELSE CASE WHEN isnull(ID_Uzivatel,-1)=" & iIDUzivatel & " THEN 'Výdej - převod mezi pokladnami' ELSE 'Příjem - převod mezi pokladnami' END END WHEN ID_Druh=6 THEN CASE WHEN isnull(Podepsano,0)=0 THEN 'Nepodepsaná kontrola' ELSE 'Kontrola pokladny' END ELSE isnull(DOKLADY_PrijmoveDoklady_Druhy.Nazev,'') END as Druh_Pohybu, " & _
                     "     DOKLADY_PrijmoveDoklady.Datum, " & _
                     "     DOKLADY_PrijmoveDoklady.Datum2 , " & _
                     "     DOKLADY_PrijmoveDoklady.Cislo, " & _
                     "     " & _
                     "CASE WHEN ID_Druh=" & 9 & " THEN DOKLADY_PrijmoveDoklady.Castka_Zakladni WHEN ID_Druh=1 OR (ID_Druh=4 AND isnull(DOKLADY_PrijmoveDoklady.Podepsano,0)=1 AND isnull(ID_Uzivatel,-1)<>" & iIDUzivatel & ") THEN DOKLADY_PrijmoveDoklady.Castka ELSE NULL END as Castka_Prijem ,  " & _
                     "     CASE WHEN ID_Druh=" & 9 & " THEN NULL WHEN ID_Druh=2 OR (ID_Druh=4 AND isnull(DOKLADY_PrijmoveDoklady.Podepsano,0)=1 AND isnull(ID_Uzivatel,-1)=" & iIDUzivatel & ") THEN DOKLADY_PrijmoveDoklady.Castka ELSE NULL END as Castka_Vydaj ,  " & _
                     "     " & _
                     "     CASE WHEN ID_Druh=3 OR ID_Druh=4 THEN NULL ELSE DOKLADY_PrijmoveDoklady.Kurz END as Kurz ," & _
                     "      " & _
                     "CASE WHEN ID_Druh=" & 9 & " THEN DOKLADY_PrijmoveDoklady.Castka_Zakladni WHEN ID_Druh=1 THEN DOKLADY_PrijmoveDoklady.Castka_Zakladni ELSE NULL END as Castka_Prijem_Zakladni ,  " & _
                     "     CASE WHEN ID_Druh=" & 9 & " THEN NULL WHEN ID_Druh=2 THEN DOKLADY_PrijmoveDoklady.Castka_Zakladni ELSE NULL END as Castka_Vydaj_Zakladni ,  " & _
                     "            " & _
                     "     CASE WHEN isnull(ID_TypOdberatele,0)  > 0 THEN " & _
                     "      ISNULL(Zamestnanci.Uzivatel, N'') + ISNULL(Uzivatele_2.Uzivatel, N'') ELSE std_NazevFirmy.Nazev_Firmy " & _
                     "			END AS Nazev_Firmy, " & _
                     "     Uzivatele.Uzivatel, " & _
                     "     DOKLADY_PrijmoveDoklady.DokladDodav AS Doklad_Dodavatele," & _
                     "     DOKLADY_PrijmoveDoklady.Ucel," & _
                     "     CASE WHEN isnull(DOKLADY_PrijmoveDoklady.Castka,0)>0 THEN abs(((100 / DOKLADY_PrijmoveDoklady.Castka ) * isnull(Prouctovani.Castka,0))) ELSE 0 END as Castka_Prouctovana ," & _
                     "    CASE WHEN isnull(PrintedOnFiskal,0)=1 THEN 'Ano'ELSE 'Ne' END as PrintedOnFiskal ,  " & _
                     "   ISNULL(PrintedOnFiskal,0) as PrintedOnFM" & _
                     " FROM " & _
                     "      DOKLADY_PrijmoveDoklady  " & _
                     "      " & _
                     "      INNER JOIN  " & _
                     "      v_UZIVATELE_Jmeno       Uzivatele  " & _
                     "      ON DOKLADY_PrijmoveDoklady.ID_Uzivatel=Uzivatele.ID  " & _
                     "      LEFT OUTER JOIN  " & _
                     "      v_UZIVATELE_Jmeno       Uzivatele_2 " & _
                     "      ON DOKLADY_PrijmoveDoklady.ID_Uzivatel_2 = Uzivatele_2.ID " & _
                     "       LEFT OUTER JOIN  " & _
                     "      std_Uzivatele       Zamestnanci  " & _
                     "      ON DOKLADY_PrijmoveDoklady.ID_Zamestnanec=Zamestnanci.ID  " & _
                     "     " & _
                     "       LEFT OUTER JOIN  " & _
                     "      std_NazevFirmy  " & _
                     "      ON DOKLADY_PrijmoveDoklady.ID_Kontakt = std_NazevFirmy.ID  " & _
                     "                              " & _
                     "  LEFT OUTER JOIN  " & _
                     "      (SELECT Sum(Castka_Cizi) as Castka ,ID_Uhrada FROM (SELECT * FROM DOKLADY_Uhrady  with(nolock) WHERE ID_Uhrada_Typ=" & 2 & " OR ID_Uhrada_Typ=" & 20 & ") DTBL GROUP BY ID_Uhrada ) Prouctovani  " & _
                     "      ON DOKLADY_PrijmoveDoklady.ID=Prouctovani.ID_Uhrada  " & _
                     "                              " & _
                     " LEFT OUTER JOIN  " & _
                     "       DOKLADY_PrijmoveDoklady_Druhy  " & _
                     "       ON DOKLADY_PrijmoveDoklady_Druhy.ID=DOKLADY_PrijmoveDoklady.ID_Druh  " & _
                     "       LEFT OUTER JOIN " & _
                     "      (SELECT Count(ID) as PocetPriloh, AttachDocID, AttachDocType FROM (SELECT * FROM FILES WHERE AttachDocType=" & 7 & " and isnull(deleted,0)=0 ) FILES GROUP BY AttachDocID, AttachDocType ) FILES  " & _
                     "      ON DOKLADY_PrijmoveDoklady.ID=FILES.AttachDocID "

            ' Only one scope applies. Personal keeps documents in which the user is either party.
            ' Branch keeps those in which either user belongs to the session's branch. Company
            ' keeps kinds 1 and 2 only, which drops transfers and checks. With no scope button
            ' checked, no scope filter is added.
            If CType(IToolbar1.Tools("TypePersonal"), Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked = True Then
                txtQry = "SELECT * from (" & txtQry & ") DTBL5 WHERE ID_Uzivatel=" & iIDUzivatel & " OR  ID_Uzivatel_2=" & iIDUzivatel
            ElseIf CType(IToolbar1.Tools("TypeBranch"), Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked = True Then
                txtQry = "SELECT * from (" & txtQry & ") DTBL5 WHERE IDStredisko1=" & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & " OR IDStredisko2=" & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko
            ElseIf CType(IToolbar1.Tools("TypeCompany"), Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked = True Then
                txtQry = "SELECT * from (" & txtQry & ") DTBL5 WHERE ID_Druh=1 OR ID_Druh=2 "
            End If

            ' The main bar's date and text helpers take the scoped query text and return the text
            ' used from here on; the currency filter is then wrapped around their result.
            txtQry = Me.IFormMainBar1.SQL_GetDateQry(txtQry)
            txtQry = Me.IFormMainBar1.SQL_GetTextQry(txtQry)
            txtQry = "SELECT * from (" & txtQry & ") DTBL5 WHERE ID_Mena=" & iIDMena & " "

            ' ORDER BY is appended after all wrapping because SQL Server rejects ORDER BY inside a
            ' derived table that has no TOP.
            txtQry = txtQry & "  ORDER BY Datum Desc"

            '------- vytvoreni stavovych ikon v apearance kolekci ---------------
            Me.CreateRowAppearances()
            ' The row appearances were created just before this, ahead of binding, because binding
            ' raises InitializeRow, which looks them up by name.
            cmd = New SqlCommand(txtQry, Core.NETCore.Database.Connection)
            Dim rd As SqlDataReader = Nothing
            Try
                ' A fresh table on every load, so columns from an earlier load never carry over.
                dtb = New DataTable
                ' Load reads the reader to the end before the command is closed in the Finally block.
                rd = cmd.ExecuteReader
                dtb.Load(rd)
                ' Assigning the data source raises InitializeLayout and then InitializeRow for
                ' each row.
                Me.Grd.DataSource = dtb
            Finally
                ' The reader and command are closed even when the query fails; the exception then
                ' goes to the outer Catch and the steps below are skipped.
                Core.NETCore.Database.Close(rd, cmd)
            End Try


            ' The date columns are marked read-only only after loading, because Load itself writes
            ' into them.
            dtb.Columns("Datum").ReadOnly = True
            dtb.Columns("Datum2").ReadOnly = True

            'Zjisti,zda upravovat, a jak upravovat, stav pokladny
            GetStavPokladny()

            ' The lock state can change outside this form, so the drawer buttons are recalculated
            ' on every load.
            NacistStavKasy()


            ' Runs last because the new data source changes the selection that the toolbar state
            ' depends on.
            Set_Tlacitka()

        Catch ex As Exception
            ' After an error the balance and toolbar are not refreshed, but Finally still sets
            ' Loaded.
            ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
            Exit Sub
        Finally
            Loaded = True
        End Try
    End Sub

    ''' <summary>
    ''' Sets the OpenTray, KasaLock and KasaUnLock buttons for four cases: cash system off, drawer
    ''' unlocked, drawer locked by this user, drawer locked by someone else.
    ''' </summary>
    Private Sub NacistStavKasy()
        Try

            If Core.NETCore.Hardware.CashDesk.LoadPSSettings.PouzivatPokladniSystem Then

                ' Unlocked: the user may lock the drawer; OpenTray is shown but disabled until the
                ' drawer is locked for this user.
                If Not Core.NETCore.Hardware.CashDesk.IsKasaLocked Then
                    Me.IToolbar1.Tools("OpenTray").SharedProps.Visible = True

                    Me.IToolbar1.Tools("KasaLock").SharedProps.Visible = True
                    Me.IToolbar1.Tools("KasaUnLock").SharedProps.Visible = False

                    Me.IToolbar1.Tools("OpenTray").SharedProps.Enabled = False

                    Me.IToolbar1.Tools("KasaLock").SharedProps.Enabled = True

                Else

                    ' Locked by this user: only this user gets the unlock button and an enabled
                    ' OpenTray.
                    If Core.NETCore.Hardware.CashDesk.KasaLockedForUserID = CurrentConnection.mdCurrent.User.ID Then
                        Me.IToolbar1.Tools("OpenTray").SharedProps.Visible = True
                        Me.IToolbar1.Tools("KasaUnLock").SharedProps.Visible = True

                        Me.IToolbar1.Tools("OpenTray").SharedProps.Enabled = True

                        Me.IToolbar1.Tools("KasaLock").SharedProps.Visible = False

                        Me.IToolbar1.Tools("KasaUnLock").SharedProps.Enabled = True
                    Else
                        ' Locked by another user: KasaLock stays visible so a click on it can name
                        ' the user holding the lock, while OpenTray and unlock are hidden.
                        Me.IToolbar1.Tools("OpenTray").SharedProps.Visible = False
                        Me.IToolbar1.Tools("KasaUnLock").SharedProps.Visible = False

                        Me.IToolbar1.Tools("OpenTray").SharedProps.Enabled = False


                        Me.IToolbar1.Tools("KasaLock").SharedProps.Visible = True

                        Me.IToolbar1.Tools("KasaUnLock").SharedProps.Enabled = False
                    End If


                End If


            Else
                ' Without the cash system all three drawer buttons are hidden.
                Me.IToolbar1.Tools("OpenTray").SharedProps.Visible = False

                Me.IToolbar1.Tools("KasaLock").SharedProps.Visible = False
                Me.IToolbar1.Tools("KasaUnLock").SharedProps.Visible = False
            End If
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' Each Exists check makes repeated calls from Nacist add every appearance only once; the four
    ''' names are the ones Grd_InitializeRow assigns to the Ikona and Prilohy cells.
    ''' </summary>
    Private Sub CreateRowAppearances()
        '----------------------------------------------------------------------
        'vytvoreni stavovych ikon v apearance kolekci
        '----------------------------------------------------------------------
        If Not Me.Grd.DisplayLayout.Appearances.Exists("sp_minus") Then
            Dim APP As New Infragistics.Win.Appearance("sp_minus")
            Me.Grd.DisplayLayout.Appearances.Add(APP)
            APP.Image = My.Resources.minus_16
            APP.ImageHAlign = Infragistics.Win.HAlign.Center
            APP.ImageVAlign = Infragistics.Win.VAlign.Middle
        End If

        If Not Me.Grd.DisplayLayout.Appearances.Exists("sp_plus") Then
            Dim APP2 As New Infragistics.Win.Appearance("sp_plus")
            Me.Grd.DisplayLayout.Appearances.Add(APP2)
            APP2.Image = My.Resources.Plus_16
            APP2.ImageHAlign = Infragistics.Win.HAlign.Center
            APP2.ImageVAlign = Infragistics.Win.VAlign.Middle
        End If

        If Not Me.Grd.DisplayLayout.Appearances.Exists("sp_info") Then
            Dim APP3 As New Infragistics.Win.Appearance("sp_info")
            Me.Grd.DisplayLayout.Appearances.Add(APP3)
            APP3.Image = My.Resources.Info_16
            APP3.ImageHAlign = Infragistics.Win.HAlign.Center
            APP3.ImageVAlign = Infragistics.Win.VAlign.Middle
        End If

        If Not Me.Grd.DisplayLayout.Appearances.Exists("sp_attach") Then
            Dim APP4 As New Infragistics.Win.Appearance("sp_attach")
            Me.Grd.DisplayLayout.Appearances.Add(APP4)
            APP4.Image = My.Resources.attachment_16
            APP4.ImageHAlign = Infragistics.Win.HAlign.Center
            APP4.ImageVAlign = Infragistics.Win.VAlign.Middle
        End If

    End Sub

    ''' <summary>
    ''' Sets captions, formats and alignment for the bound columns, adds totals for receipts and
    ''' expenses, then loads the saved layout and fixes the two icon columns.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try

            e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            e.Layout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]
            e.Layout.Override.HeaderAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            e.Layout.Bands(0).ColHeaderLines = 2

            ' Hidden by position: indexes 0 to 10 are the ID, kind, user, currency, branch and
            ' attachment-count columns at the start of the SELECT in Nacist.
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
            Me.Grd.DisplayLayout.Bands(0).Columns(10).Hidden = True
            ' Hidden, but Set_Tlacitka still reads it to decide which fiscal-flag button to show.
            Me.Grd.DisplayLayout.Bands(0).Columns("PrintedOnFM").Hidden = True

            ' Captions come from Translator by number; only PrintedOnFiskal uses fixed text.
            Me.Grd.DisplayLayout.Bands(0).Columns("Druh_Pohybu").Header.Caption = Translator.LocalizedString(144)
            Me.Grd.DisplayLayout.Bands(0).Columns("Datum").Header.Caption = Translator.LocalizedString(145) & vbCrLf & Translator.LocalizedString(146)
            Me.Grd.DisplayLayout.Bands(0).Columns("Datum2").Header.Caption = Translator.LocalizedString(147) & vbCrLf & Translator.LocalizedString(148)
            Me.Grd.DisplayLayout.Bands(0).Columns("Cislo").Header.Caption = Translator.LocalizedString(149) & vbCrLf & Translator.LocalizedString(150)

            Me.Grd.DisplayLayout.Bands(0).Columns("Castka_Prijem").Header.Caption = Translator.LocalizedString(277)
            Me.Grd.DisplayLayout.Bands(0).Columns("Castka_Vydaj").Header.Caption = Translator.LocalizedString(278)
            Me.Grd.DisplayLayout.Bands(0).Columns("Kurz").Header.Caption = Translator.LocalizedString(276)
            Me.Grd.DisplayLayout.Bands(0).Columns("Castka_Prijem_Zakladni").Header.Caption = Translator.LocalizedString(279)
            Me.Grd.DisplayLayout.Bands(0).Columns("Castka_Vydaj_Zakladni").Header.Caption = Translator.LocalizedString(280)

            Me.Grd.DisplayLayout.Bands(0).Columns("Nazev_Firmy").Header.Caption = Translator.LocalizedString(152)
            Me.Grd.DisplayLayout.Bands(0).Columns("Doklad_Dodavatele").Header.Caption = Translator.LocalizedString(153) & vbCrLf & Translator.LocalizedString(154)
            Me.Grd.DisplayLayout.Bands(0).Columns("Castka_Prouctovana").Header.Caption = Translator.LocalizedString(155)

            Me.Grd.DisplayLayout.Bands(0).Columns("PrintedOnFiskal").Header.Caption = "Tisk přes " & vbCrLf & "fiskální modul"

            Me.Grd.DisplayLayout.Bands(0).Columns("Druh_Pohybu").Format = ""
            Me.Grd.DisplayLayout.Bands(0).Columns("Datum").Format = "dd.MM.yyyy"
            Me.Grd.DisplayLayout.Bands(0).Columns("Datum2").Format = "dd.MM.yyyy"
            Me.Grd.DisplayLayout.Bands(0).Columns("Cislo").Format = ""
            Me.Grd.DisplayLayout.Bands(0).Columns("Castka_Prijem").Format = "# ### ##0.00"
            Me.Grd.DisplayLayout.Bands(0).Columns("Castka_Vydaj").Format = "# ### ##0.00"
            Me.Grd.DisplayLayout.Bands(0).Columns("Kurz").Format = "#0.0000"
            Me.Grd.DisplayLayout.Bands(0).Columns("Castka_Prijem_Zakladni").Format = "# ### ##0.00"
            Me.Grd.DisplayLayout.Bands(0).Columns("Castka_Vydaj_Zakladni").Format = "# ### ##0.00"
            Me.Grd.DisplayLayout.Bands(0).Columns("Nazev_Firmy").Format = ""
            Me.Grd.DisplayLayout.Bands(0).Columns("Doklad_Dodavatele").Format = ""
            Me.Grd.DisplayLayout.Bands(0).Columns("Castka_Prouctovana").Format = "#0"


            Me.Grd.DisplayLayout.Bands(0).Columns("Druh_Pohybu").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            Me.Grd.DisplayLayout.Bands(0).Columns("Datum").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            Me.Grd.DisplayLayout.Bands(0).Columns("Datum2").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            Me.Grd.DisplayLayout.Bands(0).Columns("Cislo").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            Me.Grd.DisplayLayout.Bands(0).Columns("Castka_Prijem").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

            Me.Grd.DisplayLayout.Bands(0).Columns("Castka_Vydaj").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Me.Grd.DisplayLayout.Bands(0).Columns("Kurz").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Me.Grd.DisplayLayout.Bands(0).Columns("Castka_Prijem_Zakladni").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Me.Grd.DisplayLayout.Bands(0).Columns("Castka_Vydaj_Zakladni").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

            Me.Grd.DisplayLayout.Bands(0).Columns("Nazev_Firmy").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            Me.Grd.DisplayLayout.Bands(0).Columns("Doklad_Dodavatele").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            Me.Grd.DisplayLayout.Bands(0).Columns("Castka_Prouctovana").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

            Me.Grd.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            Me.Grd.DisplayLayout.Bands(0).ColHeaderLines = 2

            ' Grid totals cover only the document-currency receipt and expense columns.
            Me.Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Castka_Prijem", Core.IxleZaGrid.SummaryField.SummaryFormat.Co)
            Me.Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Castka_Vydaj", Core.IxleZaGrid.SummaryField.SummaryFormat.Co)

            ' Saved column layout loaded under a fixed key after the defaults above are set.
            Me.CtlVzhled1.GridLayout.LoadVzhled(Me.Grd, "ASDAJKSDJKS34654-s564794798aweruiwerasdf-sef-sdfwe-45gf-45-2-30_v2")

            ' The icon columns are set after LoadVzhled, so in this handler these fixed positions
            ' and 30-pixel widths are applied last.
            Me.Grd.DisplayLayout.Bands(0).Columns("Ikona").Header.VisiblePosition = 1
            Me.Grd.DisplayLayout.Bands(0).Columns("Ikona").Width = 30
            Me.Grd.DisplayLayout.Bands(0).Columns("Ikona").MaxWidth = 30
            Me.Grd.DisplayLayout.Bands(0).Columns("Ikona").MinWidth = 30
            Me.Grd.DisplayLayout.Bands(0).Columns("Ikona").Header.Caption = ""
            Me.Grd.DisplayLayout.Bands(0).Columns("Ikona").AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.None
            Me.Grd.DisplayLayout.Bands(0).Columns("Ikona").LockedWidth = True
            Me.Grd.DisplayLayout.Bands(0).Columns("Ikona").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False

            Me.Grd.DisplayLayout.Bands(0).Columns("Prilohy").Header.VisiblePosition = 2
            Me.Grd.DisplayLayout.Bands(0).Columns("Prilohy").Width = 30
            Me.Grd.DisplayLayout.Bands(0).Columns("Prilohy").MaxWidth = 30
            Me.Grd.DisplayLayout.Bands(0).Columns("Prilohy").MinWidth = 30
            Me.Grd.DisplayLayout.Bands(0).Columns("Prilohy").Header.Caption = ""
            Me.Grd.DisplayLayout.Bands(0).Columns("Prilohy").AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.None
            Me.Grd.DisplayLayout.Bands(0).Columns("Prilohy").LockedWidth = True
            Me.Grd.DisplayLayout.Bands(0).Columns("Prilohy").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Picks the Ikona image from the document kind: 1 gives plus, 2 gives minus, 6 gives info. For
    ''' kind 4 the image follows the same user test as the amount columns. With iIDUzivatel 5, a
    ''' transfer whose ID_Uzivatel is 5 gets minus and any other gets plus. Kinds 3 and 9 get no
    ''' icon. Val of the value joined with "" turns a null into 0.
    ''' </summary>
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try

            If Val(e.Row.Cells("ID_Druh").Value & "") = 1 Then
                e.Row.Cells("Ikona").Appearance = Me.Grd.DisplayLayout.Appearances("sp_plus")
            ElseIf Val(e.Row.Cells("ID_Druh").Value & "") = 2 Then
                e.Row.Cells("Ikona").Appearance = Me.Grd.DisplayLayout.Appearances("sp_minus")
            ElseIf Val(e.Row.Cells("ID_Druh").Value & "") = 6 Then
                e.Row.Cells("Ikona").Appearance = Me.Grd.DisplayLayout.Appearances("sp_info")
            ElseIf Val(e.Row.Cells("ID_Druh").Value & "") = 4 Then

                If Val(e.Row.Cells("ID_Uzivatel").Value & "") = iIDUzivatel Then
                    e.Row.Cells("Ikona").Appearance = Me.Grd.DisplayLayout.Appearances("sp_minus")
                Else
                    e.Row.Cells("Ikona").Appearance = Me.Grd.DisplayLayout.Appearances("sp_plus")
                End If

            End If

            ' PocetPriloh is never null here because the query wraps it in isnull; any count above
            ' 0 shows the attachment image.
            If e.Row.Cells("PocetPriloh").Value <> 0 Then
                e.Row.Cells("Prilohy").Appearance = Me.Grd.DisplayLayout.Appearances("sp_attach")
            End If

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
        End Try

    End Sub

    ''' <summary>
    ''' Keeps Edit, Delete, the fiscal-flag pair, the coin counter and the User menu in step with
    ''' the selection and the checked toolbar buttons.
    ''' </summary>
    Private Sub Set_Tlacitka()
        If Grd.Selected.Rows.Count > 0 Then
            Me.IToolbar1.Tools("Edit").SharedProps.Enabled = True
            Me.IToolbar1.Tools("Delete").SharedProps.Enabled = True

            If CurrentConnection.mdCurrent.User.IsSupervisor Then
                ' Only the first selected row decides; supervisors see whichever of the set or
                ' unset button matches that row's PrintedOnFM value.
                If Val(Grd.Selected.Rows(0).Cells("PrintedOnFM").Value & "") = 1 Then
                    Me.IToolbar1.Tools("FiskalSetPrinted").SharedProps.Visible = False
                    Me.IToolbar1.Tools("FiskalUnSetPrinted").SharedProps.Visible = True
                Else
                    Me.IToolbar1.Tools("FiskalSetPrinted").SharedProps.Visible = True
                    Me.IToolbar1.Tools("FiskalUnSetPrinted").SharedProps.Visible = False
                End If
            Else
                Me.IToolbar1.Tools("FiskalSetPrinted").SharedProps.Visible = False
                Me.IToolbar1.Tools("FiskalUnSetPrinted").SharedProps.Visible = False

            End If

        Else
            Me.IToolbar1.Tools("Edit").SharedProps.Enabled = False
            Me.IToolbar1.Tools("Delete").SharedProps.Enabled = False

            Me.IToolbar1.Tools("FiskalSetPrinted").SharedProps.Visible = False
            Me.IToolbar1.Tools("FiskalUnSetPrinted").SharedProps.Visible = False

        End If


        ' The coin counter follows the Mincovka state button; clicking that button calls this
        ' method to apply the new state.
        If CType(IToolbar1.Tools("Mincovka"), Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked Then
            CtlMincovka1.Visible = True
        Else
            CtlMincovka1.Visible = False
        End If

        ' The User menu is shown only in the Personal scope, the only scope that filters by
        ' iIDUzivatel.
        If CType(IToolbar1.Tools("TypePersonal"), Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked = False Then
            Me.IFormMainBar1.CustomMenus("User").Visible = False
        Else
            Me.IFormMainBar1.CustomMenus("User").Visible = True
        End If

    End Sub

    ''' <summary>
    ''' Keys can move the selection, so the buttons are recalculated after each key.
    ''' </summary>
    Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Recalculated after each click because a click can change the selection.
    ''' </summary>
    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Opens the selected document only when the double click landed inside a data row, not on a
    ''' header or an empty area.
    ''' </summary>
    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        Dim grid As Infragistics.Win.UltraWinGrid.UltraGrid = DirectCast(sender, Infragistics.Win.UltraWinGrid.UltraGrid)

        Dim sel_element As Infragistics.Win.UIElement = grid.DisplayLayout.UIElement.LastElementEntered
        Dim RELM As Infragistics.Win.UltraWinGrid.RowUIElement


        '--------------------------------------------------------
        '  if the mouse was double clicked on a row, let's do something
        '  exit if double clicked element is not a row
        '--------------------------------------------------------
        If TypeOf sel_element Is Infragistics.Win.UltraWinGrid.RowUIElement Then
            RELM = DirectCast(sel_element, Infragistics.Win.UltraWinGrid.RowUIElement)
        Else
            ' The element under the mouse is often a cell or text inside the row, so the row
            ' element is searched among its ancestors; without one the handler exits.
            RELM = DirectCast(sel_element.GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowUIElement)), Infragistics.Win.UltraWinGrid.RowUIElement)
            If RELM Is Nothing Then Exit Sub
        End If

        '----------------------------------------------
        Try
            ' Edit works on the selected row; with CellClickAction set to RowSelect, clicking a
            ' row selects it first.
            Edit()
        Catch : End Try

    End Sub

    ''' <summary>
    ''' Starts a new receipt document in the shown currency for the shown user; the grid is not
    ''' reloaded here.
    ''' </summary>
    Private Sub Add()
        Core.NETCore.Pokladna.PokladniDoklad.GetInterface.Add(iIDMena, iIDUzivatel, True, TypPohybu.PrijemDoPokladny)
    End Sub

    Private Sub Edit()
        Try
            ' Uses the first selected row; when none is selected the lookup throws and the Catch
            ' below ignores it.
            Core.NETCore.Pokladna.PokladniDoklad.GetInterface.Open(Grd.Selected.Rows(0).Cells("ID").Value)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Asks for confirmation, deletes the selected document and reloads only when the delete
    ''' reports success.
    ''' </summary>
    Private Sub Delete()
        Dim bOK As Boolean
        Try
            '----------------------------------------------------------------------------------------
            '---------- Zeptame se,zda opravdu chce dany radek odstranit ----------
            '----------------------------------------------------------------------------------------
            If Ixleza.Controls.UI.MsgboxTranslated("Opravdu odstranit vybraný pokladní doklad?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then

                bOK = Core.NETCore.Pokladna.PokladniDoklad.GetInterface.Delete(Me.Grd.SelectedID)

                If bOK Then Nacist()
            End If
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Fills the Currency popup with one state button per currency. A currency is listed when the
    ''' user had documents in it in the year of DateTo, or when it is assigned to one of the user's
    ''' cash desks. The buttons share the OptCurrency option set, so checking one unchecks the
    ''' others.
    ''' </summary>
    Private Sub LoadCurrencies()
        Dim bt As Infragistics.Win.UltraWinToolbars.StateButtonTool
        Dim Cmd As New SqlCommand
        Dim Rd As SqlDataReader = Nothing
        With Me.IToolbar1
            ' The popup is cleared, but the button tools themselves stay in the toolbar, so later
            ' runs reuse them and only update their captions.
            Dim ptm As Infragistics.Win.UltraWinToolbars.PopupMenuTool = CType(Me.IToolbar1.Tools("pmCurrency"), Infragistics.Win.UltraWinToolbars.PopupMenuTool)
            ptm.Tools.Clear()

            Cmd.Connection = Core.NETCore.Database.Connection

            Me.IToolbar1.OptionSets.Add(False, "OptCurrency")
            Try
                ' The UNION merges and removes duplicate currency IDs from both sources, and the
                ' join keeps only IDs found in a_Ciselnik.
                Cmd.CommandText = "SELECT " & _
                     "    a_Ciselnik.ID, " & _
                     "           a_Ciselnik.Val_1, " & _
                     "            a_Ciselnik.Val_2, " & _
                     "            a_Ciselnik.Val_3 " & _
                     " FROM " & _
                     "       a_Ciselnik " & _
                     "           JOIN " & _
                     "           (SELECT ID_Mena FROM (SELECT ID_Mena FROM (SELECT * FROM DOKLADY_PrijmoveDoklady WHERE (ID_Uzivatel=" & iIDUzivatel & " OR ID_Uzivatel_2=" & iIDUzivatel & ") AND Year(Datum)=" & IFormMainBar1.DateTo.Year & ") DTBL GROUP BY ID_Mena) Meny1 " & _
                     "UNION " & _
                     "SELECT ID_Mena " & _
                     "FROM UZIVATELE_Pokladny " & _
                     "WHERE ID_Uzivatel=" & iIDUzivatel & " ) Meny  " & _
                     "           ON Meny.ID_Mena=a_Ciselnik.ID " & _
                     "ORDER BY   a_Ciselnik.ID"

                Rd = Cmd.ExecuteReader

                If Rd.HasRows Then
                    While Rd.Read()
                        ' Tool keys have the form "<ID>_CUR"; the tool-click handler recognises
                        ' that suffix and reads the leading number back as the currency ID.
                        If Not Me.IToolbar1.Tools.Exists(Rd.Item("ID") & "_CUR") Then
                            bt = New Infragistics.Win.UltraWinToolbars.StateButtonTool(Rd.Item("ID") & "_CUR")
                            bt.SharedProps.Caption = Trim(Rd.Item("Val_2") & "")
                            Me.IToolbar1.Tools.Add(bt)
                            bt.OptionSet = Me.IToolbar1.OptionSets("OptCurrency")
                            If Rd.Item("ID") = iIDMena Then bt.Checked = True
                        Else
                            Me.IToolbar1.Tools(Rd.Item("ID") & "_CUR").SharedProps.Caption = Trim(Rd.Item("Val_2") & "")
                        End If

                        ' The popup holds references to the tools registered in the toolbar, so
                        ' one tool is added to the popup only once per run.
                        ptm.Tools.AddTool(Rd.Item("ID") & "_CUR")
                    End While
                Else

                    ' With no matching currencies the popup still gets one checked button for the
                    ' current currency.
                    If Not Me.IToolbar1.Tools.Exists(iIDMena & "_CUR") Then
                        bt = New Infragistics.Win.UltraWinToolbars.StateButtonTool(iIDMena & "_CUR")
                        bt.SharedProps.Caption = Core.NETCore.WorldRegions.Currency.Currency(iIDMena).Zkratka
                        bt.OptionSet = Me.IToolbar1.OptionSets("OptCurrency")
                        Me.IToolbar1.Tools.Add(bt)
                        bt.Checked = True
                    Else
                        Me.IToolbar1.Tools(iIDMena & "_CUR").SharedProps.Caption = Trim(Rd.Item("Val_2") & "")
                    End If
                    ptm.Tools.AddTool(iIDMena & "_CUR")
                End If

                Rd.Close()

            Catch ex As Exception
                ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
                Exit Sub
            Finally
                ' Closes the reader and command whether the loop finished or failed.
                Core.NETCore.Database.Close(Rd, Cmd)
            End Try

        End With

    End Sub

    ''' <summary>
    ''' Fills the User popup with one state button per user returned by GetListOfUsers, keyed
    ''' "&lt;ID&gt;_USR", checks the shown user and makes the buttons exclusive through the OptUser
    ''' option set.
    ''' </summary>
    Private Sub LoadUsers()
        Dim bt As Infragistics.Win.UltraWinToolbars.StateButtonTool
        Dim ptm As Infragistics.Win.UltraWinToolbars.PopupMenuTool = CType(Me.IToolbar1.Tools("pmUser"), Infragistics.Win.UltraWinToolbars.PopupMenuTool)
        ptm.Tools.Clear()

        With Me.IToolbar1

            Me.IToolbar1.OptionSets.Add(False, "OptUser")

            Dim Users As New SortedList(Of Integer, String)

            ' The access right decides only the last argument passed to GetListOfUsers; the other
            ' arguments are the same in both calls.
            If Core.NETCore.Users.AccessRightManager.OveritOpravneni(120, False) Then
                Users = Core.NETCore.Users.UI.GetListOfUsers(iIDUzivatel, Core.NETCore.Users.Enums.UserTypes.Personal, False, False, True, False, False)
            Else
                Users = Core.NETCore.Users.UI.GetListOfUsers(iIDUzivatel, Core.NETCore.Users.Enums.UserTypes.Personal, False, False, True, False, True)
            End If


            If Users.Count > 0 Then
                For Each key As Integer In Users.Keys

                    If Not Me.IToolbar1.Tools.Exists(key & "_USR") Then
                        bt = New Infragistics.Win.UltraWinToolbars.StateButtonTool(key & "_USR")
                        bt.SharedProps.Caption = Users(key)
                        Me.IToolbar1.Tools.Add(bt)
                        bt.OptionSet = Me.IToolbar1.OptionSets("OptUser")
                        If iIDUzivatel = key Then bt.Checked = True
                    Else
                        Me.IToolbar1.Tools(key & "_USR").SharedProps.Caption = Users(key)
                    End If

                    ptm.Tools.AddTool(key & "_USR")
                Next
            Else
                ' An empty list still yields one checked button for the shown user, captioned with
                ' that user's name.
                If Not Me.IToolbar1.Tools.Exists(iIDUzivatel & "_USR") Then
                    bt = New Infragistics.Win.UltraWinToolbars.StateButtonTool(iIDUzivatel & "_USR")
                    bt.SharedProps.Caption = Core.NETCore.Users.User.JmenoUzivatele(iIDUzivatel, "")
                    bt.OptionSet = Me.IToolbar1.OptionSets("OptUser")
                    Me.IToolbar1.Tools.Add(bt)
                    bt.Checked = True
                Else
                    Me.IToolbar1.Tools(iIDUzivatel & "_USR").SharedProps.Caption = Core.NETCore.Users.User.JmenoUzivatele(iIDUzivatel, "")
                End If
                ptm.Tools.AddTool(iIDUzivatel & "_USR")
            End If

        End With
    End Sub

    ''' <summary>
    ''' Computes two figures for the checked scope and currency: Stav, the balance for the year of
    ''' DateTo, and Obrat, the total for the DateFrom to DateTo range. It writes both into the
    ''' labels and passes Stav to the coin counter. With no scope checked both stay 0.
    ''' </summary>
    Private Sub GetStavPokladny()
        Dim Stav As Double = 0
        Dim Obrat As Double = 0

        If CType(IToolbar1.Tools("TypePersonal"), Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked Then
            Stav = Core.NETCore.Pokladna.Pokladna.StavPokladnyUzivatele(iIDUzivatel, IFormMainBar1.DateTo.Year, iIDMena)
            Obrat = Core.NETCore.Pokladna.Pokladna.StavPokladnyUzivatele(iIDUzivatel, IFormMainBar1.DateFrom, IFormMainBar1.DateTo, iIDMena)

        ElseIf CType(IToolbar1.Tools("TypeBranch"), Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked Then
            Stav = Core.NETCore.Pokladna.Pokladna.StavPokladnyStrediska(CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko, IFormMainBar1.DateTo.Year, iIDMena)
            Obrat = Core.NETCore.Pokladna.Pokladna.StavPokladnyStrediska(CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko, IFormMainBar1.DateFrom, IFormMainBar1.DateTo, iIDMena)

        ElseIf CType(IToolbar1.Tools("TypeCompany"), Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked Then
            Stav = Core.NETCore.Pokladna.Pokladna.StavPokladnyFirmy(IFormMainBar1.DateTo.Year, iIDMena)

            Obrat = Core.NETCore.Pokladna.Pokladna.StavPokladnyFirmy(IFormMainBar1.DateFrom, IFormMainBar1.DateTo, iIDMena)
        End If

        ' The label shows today's date when DateTo falls in the current year; for any earlier year
        ' Y it shows 31.12.Y, the end of that year.
        If IFormMainBar1.DateTo.Year = Now.Year Then
            lblCaptZustatek.Text = "Konečný zůstatek v pokladně k (" & Format(Now, "dd.MM.yyyy") & ") :"
        Else
            lblCaptZustatek.Text = "Konečný zůstatek v pokladně k (" & Format(DateSerial(IFormMainBar1.DateTo.Year, 12, 31), "dd.MM.yyyy") & ") :"
        End If

        ' Amounts are followed by the text that Ciselnik.GetItem returns for the currency ID with
        ' argument 4.
        LblCelkem.Text = Format(Stav, "# ### ##0.00") & " " & Core.NETCore.Ciselniky.Ciselnik.GetItem(iIDMena, 4)
        txtObratZaObdobi.Text = Format(Obrat, "# ### ##0.00") & " " & Core.NETCore.Ciselniky.Ciselnik.GetItem(iIDMena, 4)
        ' The coin counter starts from the same balance shown in LblCelkem.
        CtlMincovka1.InitControl(iIDMena, Stav)

    End Sub
#End Region

#Region " Zachytavani zmen "

    ''' <summary>
    ''' Reloads only after the first load has completed.
    ''' </summary>
    Private Sub CboMena_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        If Loaded = False Then Exit Sub
        Nacist()
    End Sub
#End Region

#Region " Vyhledat v gridu/Razeni"


#End Region

#Region "hlavní menu "

    ''' <summary>
    ''' Handles every toolbar command in three passes. The first Select runs the commands. The
    ''' second reloads for a scope button, but only once Loaded is True. A user or currency button
    ''' then switches the shown ID and reloads. Branches that use Exit Sub skip the final caption
    ''' update.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles IToolbar1.ToolClick
        Select Case e.Tool.Key
            Case "Edit" : Edit()
            Case "Export" : Core.NETCore.Exporting.DataExporter.ExportGrid(Grd)
            Case "Add"
                Add()
            Case "Delete" : Delete()
            Case "mnPopUp"
            Case "Aktualizovat"
                Nacist()
            Case "mnNastroje"
            Case "Mincovka"
                Set_Tlacitka()
            Case "mn_PrepocetZustatku"
            Case "Print"
                ' The report receives the year and month of DateTo and, through Tag, the shown
                ' user ID; it is disposed as soon as the modal dialog closes.
                Dim tp As New Tisk_Pokladna(IFormMainBar1.DateTo.Year, IFormMainBar1.DateTo.Month)
                tp.Tag = iIDUzivatel
                tp.Nacist()
                tp.ShowDialog()
                tp.Dispose()
            Case "OpenTray"

                ' Only the Quido interface can open the drawer; any other interface type does
                ' nothing here.
                Select Case Core.NETCore.Hardware.CashDesk.LoadPSSettings.InterfaceType
                    Case Core.NETCore.Hardware.CashDesk.InterfaceType.Quido
                        Core.NETCore.Hardware.CashDesk.Quido.Control.OpenTray()
                End Select

            Case "KasaUnLock"
                ' After unlocking, the drawer buttons are recalculated so OpenTray is hidden
                ' again.
                Core.NETCore.Hardware.CashDesk.KasaUnLock()
                NacistStavKasy()

            Case "KasaLock"

                ' A lock held by another user is never taken over: the user is told who holds it
                ' and the handler ends. Otherwise the drawer is locked, or locked again, for the
                ' current user.
                If Core.NETCore.Hardware.CashDesk.IsKasaLocked Then
                    If Core.NETCore.Hardware.CashDesk.KasaLockedForUserID <> CurrentConnection.mdCurrent.User.ID Then
                        Ixleza.Controls.UI.MsgboxTranslated("Kasa je blokována uživatelem: " & Core.NETCore.Users.User.JmenoUzivatele(Core.NETCore.Hardware.CashDesk.KasaLockedForUserID, "") & "." & vbNewLine & "Požádejte uživatele o odblokování této kasy!", MsgBoxStyle.Critical, Nothing, "")
                        Exit Sub
                    End If
                End If

                Core.NETCore.Hardware.CashDesk.KasaLock(CurrentConnection.mdCurrent.User.ID)
                NacistStavKasy()

            Case "ZmenaPokladnika"

                ' Changing the cashier is refused for non-supervisors before any list is shown.
                If Not CurrentConnection.mdCurrent.User.IsSupervisor Then
                    Ixleza.Controls.UI.MsgboxTranslated("Pro tuto činnost je potřeba oprávnění správce (SUPERVISOR).", MsgBoxStyle.Information, Nothing, "")
                    Exit Sub
                End If

                Dim id As Integer = Core.NETCore.Users.UI.List(-1, Core.NETCore.Users.Enums.UserTypes.Cashdesk, False, True)

                ' Only a positive ID from the cash-desk user list is written to the selected
                ' document; the grid is reloaded either way.
                If id > 0 Then
                    Core.NETCore.Pokladna.PokladniDoklad.IDUzivatel(Me.Grd.SelectedID) = id
                End If
                Me.Nacist()

            Case "FiskalSetPrinted"

                If Ixleza.Controls.UI.MsgboxTranslated("Nastavit vybranému dokladu příznak ""Tisknuto přes fiskální modul""?", MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
                    ' The flag is written straight to the table for the first selected row's ID;
                    ' Val turns a missing ID into 0, and the reload afterwards shows the new
                    ' state.
                    Dim cmd As New SqlCommand("UPDATE DOKLADY_PrijmoveDoklady SET PrintedOnFiskal=1 WHERE ID=" & Val(Grd.Selected.Rows(0).Cells("ID").Value & ""), Core.NETCore.Database.Connection)
                    Try
                        cmd.ExecuteNonQuery()
                    Finally
                        Core.NETCore.Database.Close(cmd)
                    End Try
                    Nacist()
                End If

            Case "FiskalUnSetPrinted"

                If Ixleza.Controls.UI.MsgboxTranslated("Odstranit vybranému dokladu příznak ""Tisknuto přes fiskální modul""?", MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
                    Dim cmd As New SqlCommand("UPDATE DOKLADY_PrijmoveDoklady SET PrintedOnFiskal=0 WHERE ID=" & Val(Grd.Selected.Rows(0).Cells("ID").Value & ""), Core.NETCore.Database.Connection)
                    Try
                        cmd.ExecuteNonQuery()
                    Finally
                        Core.NETCore.Database.Close(cmd)
                    End Try
                    Nacist()
                End If

        End Select

        ' The scope buttons reload only after the first load, so switching scope during
        ' construction does not run Nacist twice.
        If Loaded Then
            Select Case e.Tool.Key
                Case "TypePersonal"
                    Me.Nacist()

                Case "TypeBranch"
                    Me.Nacist()

                Case "TypeCompany"
                    Me.Nacist()
            End Select
        End If

        ' Val reads the leading digits of the key, so "12_USR" gives 12; the user or currency then
        ' changes and the grid reloads.
        If e.Tool.Key.Contains("_USR") Then
            iIDUzivatel = CInt(Val(e.Tool.Key))
            Me.Nacist()
        ElseIf e.Tool.Key.Contains("_CUR") Then
            iIDMena = CInt(Val(e.Tool.Key))
            Me.Nacist()
        End If

        ' The main bar captions mirror the checked button of each option set; the Currency and
        ' User sets are skipped while nothing in them is selected.
        If Me.IToolbar1.OptionSets.Exists("Type") Then IFormMainBar1.CustomMenus("Type").Text = Me.IToolbar1.OptionSets("Type").SelectedTool.SharedProps.Caption
        If Me.IToolbar1.OptionSets.Exists("OptCurrency") AndAlso Me.IToolbar1.OptionSets("OptCurrency").SelectedTool IsNot Nothing Then IFormMainBar1.CustomMenus("Currency").Text = Me.IToolbar1.OptionSets("OptCurrency").SelectedTool.SharedProps.Caption
        If Me.IToolbar1.OptionSets.Exists("OptUser") AndAlso Me.IToolbar1.OptionSets("OptUser").SelectedTool IsNot Nothing Then IFormMainBar1.CustomMenus("User").Text = Me.IToolbar1.OptionSets("OptUser").SelectedTool.SharedProps.Caption

    End Sub

#End Region


#Region "controls"

    ''' <summary>
    ''' Clears Loaded when it is set, so the handlers guarded by it skip reloading until Nacist sets
    ''' it again.
    ''' </summary>
    Private Sub CtlUzivatel1_IDOsobaCahnge(ByVal ID As Integer)
        If Loaded = False Then Exit Sub
        Loaded = False
    End Sub

#End Region

    ''' <summary>
    ''' Runs a full reload.
    ''' </summary>
    Private Sub IxlezaCaption2_OnSearch()
        Nacist()
    End Sub

    ''' <summary>
    ''' Reloads only after the first load has completed.
    ''' </summary>
    Private Sub optUzivatel_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Loaded = False Then Exit Sub
        Nacist()
    End Sub

    ''' <summary>
    ''' Reloads only after the first load has completed.
    ''' </summary>
    Private Sub optStredisko_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Loaded = False Then Exit Sub
        Nacist()
    End Sub

    ''' <summary>
    ''' Reloads only after the first load has completed.
    ''' </summary>
    Private Sub optFirma_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Loaded = False Then Exit Sub
        Nacist()
    End Sub


    ''' <summary>
    ''' A search from the main bar reloads with its current date range and search text.
    ''' </summary>
    Private Sub IFormMainBar1_OnSearch() Handles IFormMainBar1.OnSearch
        Nacist()
    End Sub

    Private Sub btnKontrolaFM_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Opens FMControlList as an MDI child through ChildManager; this form is left unchanged.
    ''' </summary>
    Private Sub IFormButtonSilver1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IFormButtonSilver1.Click
        Dim sqlForm As New FMControlList()
        ChildManager.ShowFormInMDI(sqlForm)
    End Sub

End Class
