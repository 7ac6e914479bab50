' Shows partner records in a two-band grid, with heads on top and their branches (Je_Provozovna 1,
' linked by ID_Centraly) beneath, and an optional folder tree that filters the list. Nacist builds
' both SQL queries from the folder choice, the user's role scope and the caption search, then
' hands them to the grid's asynchronous loader. The load start and end handlers lock and unlock
' the caption, toolbar and tree. Toolbar clicks, grid edit requests and selection changes all
' route back here, and most write actions end by calling Nacist again. Option Strict Off lets grid
' cell values pass straight into typed parameters and comparisons.
Option Strict Off

Imports Ixleza.Controls
Imports Core
Imports System.Reflection


Public Class ctlPartneri
    ''' <summary>
    ''' Folder filter read by Nacist. A value above -1 is a folder ID. -1, the start value, lists
    ''' only non-archived records and -2 lists only archived ones. Any other negative value applies
    ''' neither a folder nor an archive filter.
    ''' </summary>
    Private iIDSlozka As Integer = -1
    Private Loaded As Boolean = False
    ''' <summary>
    ''' Set once Nacist(IDSlozka) has filled the folder tree. Until then the FolderSelect handler
    ''' ignores clicks, so selections made while the tree is being populated do not start a grid
    ''' load.
    ''' </summary>
    Private LoadedFolders As Boolean = False
    ''' <summary>
    ''' Becomes True after the first finished load shown in the default view. Automatic column
    ''' sizing therefore runs once, and later reloads keep whatever widths the user set.
    ''' </summary>
    Private GridLoaded As Boolean = False

    ''' <summary>
    ''' Private event channel created with the control. Its PrivateAddEventListChange event is what
    ''' peh_AddEventListChange listens to, and ThisDisposed detaches and disposes it.
    ''' </summary>
    Private WithEvents SystemEvents As New Core.NETCore.Events.FormPrivateEventsHandler(True)

    ''' <summary>
    ''' Registers the searchable fields and the grid's approval settings before any data is loaded.
    ''' Every field name given to AddSearchColumn and to the approval settings is a column alias
    ''' produced by the SELECT in Nacist, so renaming an alias there needs the same change here.
    ''' </summary>
    Public Sub New()
        ' Toto volání je vyžadováno návrhářem formulářů.
        Me.InitializeComponent()

        ' Only the caption goes through translation; the field name after it must stay the exact
        ' alias used in the query.
        IxlezaCaption1.AddSearchColumn(TSaver.TranslateObject("Název firmy"), "Nazev_Firmy")
        IxlezaCaption1.AddSearchColumn(TSaver.TranslateObject("Zkratka"), "Zaradit_Jako")
        IxlezaCaption1.AddSearchColumn(TSaver.TranslateObject("Adresa-ulice"), "Adresa_Ulice")
        IxlezaCaption1.AddSearchColumn(TSaver.TranslateObject("Adresa-město"), "Adresa_Mesto")
        IxlezaCaption1.AddSearchColumn(TSaver.TranslateObject("Adresa-okres"), "Adresa_Okres")
        IxlezaCaption1.AddSearchColumn(TSaver.TranslateObject("IČO"), "ICO_Text")
        IxlezaCaption1.AddSearchColumn(TSaver.TranslateObject("DIČ"), "DIC_Text")
        IxlezaCaption1.AddSearchColumn(TSaver.TranslateObject("Poznámka"), "Poznamka_1")
        IxlezaCaption1.AddSearchColumn(TSaver.TranslateObject("Zkratka dodavatele"), "Zkratka_Dodavatele")
        IxlezaCaption1.AddSearchColumn(TSaver.TranslateObject("Bankovní účet"), "Ucet")

        'Nastaveni parametru prevereni
        Grd.ApprovingVisibleFields.Add("Nazev_Firmy")
        ' Approval checking reads ID_Provereni from each row and marks the Nazev_Firmy cell, so
        ' both columns have to remain in the head query.
        Grd.ApprovingFieldIndicator = "Nazev_Firmy"
        Grd.ApprovingFieldDocument = "ID_Provereni"
        Grd.ApprovingAutoCheck = True

    End Sub

    ''' <summary>
    ''' The handler is removed before the channel is disposed, so a late list-change notification
    ''' cannot reach a control that is already torn down.
    ''' </summary>
    Private Sub ThisDisposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        RemoveHandler SystemEvents.PrivateAddEventListChange, AddressOf peh_AddEventListChange
        SystemEvents.Dispose()
    End Sub

    ''' <summary>
    ''' Reloads only when the broadcast handle equals this module's name, an underscore and the name
    ''' of this handler method as returned by reflection; every other handle is ignored. The
    ''' expected string is rebuilt from reflection on each call, so renaming this method changes
    ''' what it matches.
    ''' </summary>
    Private Sub peh_AddEventListChange(ByVal ListHandle As String) Handles SystemEvents.PrivateAddEventListChange
        If (ListHandle.Equals([MethodBase].GetCurrentMethod.Module.Name.ToString & "_" & [MethodBase].GetCurrentMethod.Name.ToString)) Then Nacist()
    End Sub

    ''' <summary>
    ''' A folder click reloads only while the tree is visible and after its first fill. The ID is
    ''' stored in the field first because Nacist reads the folder from there, not from a parameter.
    ''' </summary>
    Private Sub Synaptic_Kontakty_Slozky1_FolderSelect(ByVal ID As Integer) Handles Synaptic_Kontakty_Slozky1.FolderSelect
        If ViewFolders = True Then
            If LoadedFolders = True Then
                iIDSlozka = ID
                Nacist()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Visibility of the folder tree doubles as the folder-mode switch. Nacist(IDSlozka) and the
    ''' FolderSelect handler check it to decide whether the tree must be filled or its events
    ''' ignored.
    ''' </summary>
    Public Property ViewFolders() As Boolean
        Get
            Return Synaptic_Kontakty_Slozky1.Visible
        End Get
        Set(ByVal value As Boolean)
            Synaptic_Kontakty_Slozky1.Visible = value
        End Set
    End Property

    ''' <summary>
    ''' Entry point that takes an initial folder. With the tree visible but not yet filled, it fills
    ''' the tree with -1, selects the requested folder, marks the tree loaded and calls itself. The
    ''' second pass takes the Else branch, stores the folder and loads the grid. LoadedFolders is
    ''' set only after SelectedFolder, so if selecting raises FolderSelect the handler still sees
    ''' False and no extra load starts. Example: Nacist(5) on a fresh control fills the tree,
    ''' selects folder 5, then lists the partners in folder 5.
    ''' </summary>
    Public Sub Nacist(ByVal IDSlozka As Integer)
        If ViewFolders = True Then
            If LoadedFolders = False Then
                ' Nejprve nacitat slozky
                Synaptic_Kontakty_Slozky1.Nacist(-1)
                Synaptic_Kontakty_Slozky1.SelectedFolder = IDSlozka
                LoadedFolders = True
                Me.Nacist(IDSlozka)
            Else
                iIDSlozka = IDSlozka
                Nacist()
            End If
        Else
            ' Without the tree the value goes straight into the field, so -1 and -2 still act as
            ' the active and archived filters.
            iIDSlozka = IDSlozka
            Nacist()
        End If
    End Sub

    ''' <summary>
    ''' Builds and runs the two grid queries in a fixed order: head query, role wrapper, caption
    ''' search, folder or archive wrapper, then the branch query on top of the finished head query,
    ''' the branch role wrapper, and last the ORDER BY wrappers. Each step wraps the previous text
    ''' as a derived table named DTBL, so later filters can use the inner aliases. Any exception
    ''' goes to the shared error handler and no load is started.
    ''' </summary>
    Public Sub Nacist()
        Try
            ' Head query text. Its first seven columns, ID through Folders_IDs, are hidden by
            ' position in Grd_InitializeLayout, and the wrappers use SELECT *, which keeps that
            ' order; inserting a column before Folders_IDs would hide a different one. Rows are
            ' limited to Je_Provozovna 0 or null, ID above zero and ID_Materska null, -1 or 0. The
            ' settings join takes only settings rows whose IDStredisko is null or -1.
            Dim qryAdresarCenik As String
            ' Branch query text; it is built only after the head query is final because it takes
            ' its parent IDs from that query.
            Dim qryProvoz As String

            ' Nazev_Firmy joins nine trimmed parts (titles, names, company name and two lookup
            ' values) with single spaces and trims only the ends. Empty inner parts therefore
            ' leave doubled spaces: 'Ing.', NULL, 'Novak' and the rest empty gives 'Ing.  Novak'.
            ' DodatecneSlevy counts discount rows at the partner's current price level only,
            ' giving the translated yes word plus ' (3x)' for three rows. Objednavky is yes when
            ' ActiveRule sums above zero. BonusovyProfil maps 0, 1 and 2 to labels, and any other
            ' value to an empty string.
            qryAdresarCenik = ""

            ' Stavajici dotaz
            qryAdresarCenik = "SELECT " & _
                     " SYSTEM_Kontakty.ID, " & _
                     " SYSTEM_Kontakty.ID_Status,  " & _
                     "        SYSTEM_Kontakty.Archivace, " & _
                     " SYSTEM_Kontakty.ID_Slozka, " & _
                     " SYSTEM_Kontakty.ID_Provereni, " & _
                     " SYSTEM_Kontakty.TypKontaktu AS Typ_Kontaktu,  " & _
                     "        SYSTEM_Kontakty.Folders_IDs ," & _
                     " SYSTEM_Kontakty.ID_Vlastnik, " & _
                     " LTRIM(RTRIM(LTRIM(ISNULL(SYSTEM_Kontakty.TitulPredJmenem, '')) + " & _
                     "            ' ' + RTRIM(LTRIM(ISNULL(SYSTEM_Kontakty.KrestniJmeno, '')))  " & _
                     "            + ' ' + RTRIM(LTRIM(ISNULL(SYSTEM_Kontakty.Prijmeni, ''))) + " & _
                     "            ' ' + RTRIM(LTRIM(ISNULL(SYSTEM_Kontakty.TitulZaJmenem, '')))  " & _
                     "            + ' ' + RTRIM(LTRIM(ISNULL(SYSTEM_Kontakty.Fyzicka_Pomlcka, '')))  " & _
                     "            + ' ' + RTRIM(LTRIM(ISNULL(SYSTEM_Kontakty.Pridomek, ''))) " & _
                     "            + ' ' + RTRIM(LTRIM(ISNULL(SYSTEM_Kontakty.NazevFirmy, ''))) " & _
                     "            + ' ' + RTRIM(LTRIM(ISNULL(a_Ciselnik_2.Val_1, ''))) " & _
                     "            + ' ' + RTRIM(LTRIM(ISNULL(a_Ciselnik_1.Val_1, ''))))) AS Nazev_Firmy, " & _
                     " SYSTEM_Kontakty.ZaraditJako AS Zaradit_Jako, " & _
                     " SYSTEM_Kontakty.Ulice AS Adresa_Ulice, " & _
                     " SYSTEM_Kontakty.PSC AS Adresa_PSC, " & _
                     " SYSTEM_Kontakty.Mesto AS Adresa_Mesto, " & _
                     " SYSTEM_Kontakty.Okres AS Adresa_Okres, " & _
                     " SYSTEM_Kontakty.Kraj AS Adresa_Kraj, " & _
                     " a_Ciselnik_3.Val_1 AS Adresa_Stat, " & _
                     " SYSTEM_Kontakty.ICO AS ICO_Text, " & _
                     " SYSTEM_Kontakty.DIC AS DIC_Text, " & _
                     " SYSTEM_Kontakty.DIC_2 AS IC_DPH, " & _
                     " SYSTEM_Kontakty.Poznamka_1, " & _
                     " SYSTEM_Kontakty.DatumZavedeni, " & _
                     "             " & Core.Translator.TSQLYesNo("isnull(SYSTEM_Kontakty.PlatceDPH,0)", "PlatceDPH") & ", " & _
                     "             " & Core.Translator.TSQLYesNo("isnull(SYSTEM_Kontakty.JeOdberatel,0)", "JeOdberatel") & ", " & _
                     "             " & Core.Translator.TSQLYesNo("isnull(SYSTEM_Kontakty.JeDodavatel,0)", "JeDodavatel") & ", " & _
                     "             " & Core.Translator.TSQLYesNo("isnull(SYSTEM_Kontakty.JeKonkurence,0)", "JeKonkurence") & ", " & _
                     " std_Uzivatele.Uzivatel AS Uzivatel_Zavedl, " & _
                     " DOPRAVA_CIS_SkupinyDoprav.NazevDopravy, " & _
                     "             " & Core.Translator.TSQLPayments("isnull(SYSTEM_Kontakty.VychoziFormaUhrady,1)", "FormaUhrady") & ", " & _
                     "             " & Core.Translator.TSQLDynamic("GLOBAL_Cenovehladiny.Nazev") & "  AS Cenova_Hladina, " & _
                     " SYSTEM_Kontakty.JeDodavatel_Zkratka AS Zkratka_Dodavatele, " & _
                     " v_KONTAKTY_Hlavnibankucet.Ucet , " & _
                     " v_KONTAKTY_Hlavnibankucet.Mena," & _
                     " isnull(SYSTEM_Kontakty.EshopEmails,'')  as EshopEmails," & _
                     " isnull(SYSTEM_Kontakty.OtherEmails,'') as OtherEmails," & _
                     " '(' + PROVOZOVNY_CIS_Strediska.Number + ') ' + PROVOZOVNY_CIS_Strediska.Nazev as Stredisko ," & _
                     "'(' + PROVOZOVNY_CIS_Sklady.Number + ') ' + PROVOZOVNY_CIS_Sklady.Name as Sklad ," & _
                     "dbo.fn_CustomerCRMFolders (system_kontakty.id) as Folders_Names," & _
                     "Vlastnici.Uzivatel as Vlastnik," & _
                     "CASE WHEN isnull(Slevy.Pocet,0) > 0 THEN '" & TSaver.TranslateObject("ANO") & " (' + ltrim(convert(nvarchar(4),Slevy.Pocet)) + 'x)' ELSE '" & TSaver.TranslateObject("NE") & "' END as DodatecneSlevy," & _
                     "isnull(GLOBAL_PriceAreas.Nazev,'<základní>') as RegCenik," & _
                     "isnull(Objednavky_Skupina,'') as Objednavky_Skupina," & _
                     Core.Translator.TSQLYesNo("isnull(SYSTEM_Kontakty.PevnyKurz,0)", "PevnyKurz") & ",  " & _
                     "				SYSTEM_Kontakty.PevnyKurzHodnota," & _
                     Core.Translator.TSQLYesNo("(CASE WHEN isnull(RezimObjednavek.active,0) > 0 THEN 1 ELSE 0 END)", "Objednavky") & ",  " & _
                     "				CASE " & _
                     "				WHEN isnull(SYSTEM_Kontakty_Settings.BonusPointsType,0)=" & 0 & " THEN '" & TSaver.TranslateObject("Vypnuto") & "' " & _
                     "				WHEN isnull(SYSTEM_Kontakty_Settings.BonusPointsType,0)=" & 1 & " THEN '" & TSaver.TranslateObject("Systémové") & "' " & _
                     "				WHEN isnull(SYSTEM_Kontakty_Settings.BonusPointsType,0)=" & 2 & " THEN '" & TSaver.TranslateObject("Profil") & "' " & _
                     "				ELSE '' END as BonusovyProfil, " & _
                     "				SYSTEM_Kontakty.GPSLat, " & _
                     "				SYSTEM_Kontakty.GPSLon " & _
                     "FROM      SYSTEM_Kontakty with (nolock) " & _
                     "          LEFT JOIN " & _
                     "           v_KONTAKTY_Hlavnibankucet with (nolock) " & _
                     "           ON v_KONTAKTY_Hlavnibankucet.ID_Kontakt = SYSTEM_Kontakty.ID  " & _
                     "            LEFT JOIN " & _
                     "           DOPRAVA_CIS_SkupinyDoprav ON SYSTEM_Kontakty.Doprava_Ostatni_Val = " & _
                     "            DOPRAVA_CIS_SkupinyDoprav.ID  " & _
                     "            LEFT OUTER JOIN " & _
                     "           std_Uzivatele  with (nolock) ON SYSTEM_Kontakty.ID_Zavedl = " & _
                     "            std_Uzivatele.ID  " & _
                     "            LEFT OUTER JOIN " & _
                     "           GLOBAL_Cenovehladiny  with (nolock)  ON SYSTEM_Kontakty.CenovaSkupina = " & _
                     "            GLOBAL_Cenovehladiny.ID  " & _
                     "            LEFT OUTER JOIN " & _
                     "           a_Ciselnik_AnoNe a_Ciselnik_AnoNe_1  with (nolock) ON  " & _
                     "            SYSTEM_Kontakty.JeOdberatel = a_Ciselnik_AnoNe_1.ID  " & _
                     "            LEFT OUTER JOIN " & _
                     "           a_Ciselnik a_Ciselnik_3  with (nolock) ON  " & _
                     "            SYSTEM_Kontakty.Stat = a_Ciselnik_3.ID  " & _
                     "            LEFT OUTER JOIN " & _
                     "           a_Ciselnik a_Ciselnik_1 ON  " & _
                     "            SYSTEM_Kontakty.FormaOrganizace = a_Ciselnik_1.ID  " & _
                     "            LEFT OUTER JOIN " & _
                     "           a_Ciselnik a_Ciselnik_2  with (nolock) ON  " & _
                     "            SYSTEM_Kontakty.FormaPravOsoby = a_Ciselnik_2.ID " & _
                     "           LEFT JOIN " & _
                     "           PROVOZOVNY_CIS_Strediska  with (nolock) ON  " & _
                     "            SYSTEM_Kontakty.Eshop_IDStredisko = PROVOZOVNY_CIS_Strediska.ID " & _
                     "           LEFT JOIN " & _
                     "           PROVOZOVNY_CIS_Sklady  with (nolock) ON  " & _
                     "            SYSTEM_Kontakty.Eshop_IDSklad = PROVOZOVNY_CIS_Sklady.ID " & _
                     "           LEFT JOIN " & _
                     "           v_UZIVATELE_Jmeno Vlastnici  with (nolock)  ON Vlastnici.ID=SYSTEM_Kontakty.ID_Vlastnik " & _
                     "			LEFT JOIN " & _
                     "	        (SELECT Count(ID) as Pocet , ID_Zakaznik,ID_Hladina FROM SYSTEM_Kontakty_Slevy  with (nolock)  GROUP BY ID_Zakaznik,ID_Hladina) Slevy " & _
                     "	        ON Slevy.ID_Zakaznik = SYSTEM_Kontakty.ID AND Slevy.ID_Hladina = SYSTEM_Kontakty.CenovaSkupina  " & _
                     "	        LEFT JOIN " & _
                     "	        GLOBAL_PriceAreas  with (nolock) " & _
                     "	        ON GLOBAL_PriceAreas.ID = SYSTEM_Kontakty.ID_Area " & _
                     "          LEFT JOIN " & _
                     "         (SELECT SUM(ActiveRule) as active, IDPartner FROM SYSTEM_Kontakty_settingsOrder with (nolock) GROUP BY IDPartner) as RezimObjednavek " & _
                     "         ON RezimObjednavek.IDPartner = SYSTEM_Kontakty.ID" & _
                     "			LEFT JOIN  (SELECT * FROM SYSTEM_Kontakty_Settings with (nolock) WHERE isnull(IDStredisko,-1)=-1)  SYSTEM_Kontakty_Settings ON SYSTEM_Kontakty_Settings.IDPartner= SYSTEM_Kontakty.ID " & _
                     "			WHERE   " & _
                     " isnull(SYSTEM_Kontakty.Je_Provozovna,0)=0  " & _
                     "			AND SYSTEM_Kontakty.ID > 0  " & _
                     " 			AND isnull(SYSTEM_Kontakty.ID_Materska,-1) in (-1,0)  "

            ' Role scoping applies only when the user has a role (IDRole above zero). The role's
            ' option for the contacts section then picks a wrapper; Vse wraps without filtering,
            ' and any option not listed leaves the query unchanged. The other options keep a
            ' record when it, or any of its branches, matches. OwnCustomers compares ID_Vlastnik
            ' with the current user. OwnStore compares eshop_IDStredisko with the session's
            ' center. OwnAndConnectedStore also accepts centers linked to it in
            ' PROVOZOVNY_PripojeneStrediska. The two PSStore options mirror these two but take the
            ' center from User.IDStredisko instead of the session.
            If Core.NETCore.Users.User.IDRole(Core.CurrentConnection.mdCurrent.User.ID) > 0 Then
                'Pokud uzivatel nema adresarova prava s vyhradou
                Select Case Core.NETCore.Users.User.RoleOption(Core.CurrentConnection.mdCurrent.User.ID, Core.NETCore.Users.User.RoleSectionFilter.Kontakty)
                    Case Core.NETCore.Users.User.RoleSectionOption.Vse
                        qryAdresarCenik = "SELECT * FROM (" & qryAdresarCenik & ") DTBL   "
                    Case Core.NETCore.Users.User.RoleSectionOption.OwnCustomers
                        ' Example: user 12 owns branch 340 whose ID_Centraly is 300, so head 300
                        ' is listed even though another user owns it.
                        qryAdresarCenik = "SELECT * FROM (" & qryAdresarCenik & ") DTBL  WHERE ID IN (SELECT DISTINCT ID_Centraly FROM SYSTEM_Kontakty WHERE Je_Provozovna =1 AND ID_Vlastnik=" & Core.CurrentConnection.mdCurrent.User.ID & " UNION SELECT ID FROM SYSTEM_Kontakty WHERE ID_Vlastnik=" & Core.CurrentConnection.mdCurrent.User.ID & ") "
                    Case Core.NETCore.Users.User.RoleSectionOption.OwnStore
                        qryAdresarCenik = "SELECT * FROM (" & qryAdresarCenik & ") DTBL  WHERE ID IN (SELECT DISTINCT ID_Centraly FROM SYSTEM_Kontakty WHERE Je_Provozovna =1 AND eshop_IDStredisko=" & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & " UNION SELECT ID FROM SYSTEM_Kontakty WHERE eshop_IDStredisko=" & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & ") "
                    Case Core.NETCore.Users.User.RoleSectionOption.OwnAndConnectedStore
                        ' The inner SELECT of the center followed by UNION builds the center list;
                        ' session center 4 linked to 7 and 9 gives 4, 7 and 9.
                        qryAdresarCenik = "SELECT * FROM (" & qryAdresarCenik & ") DTBL  WHERE ID IN (SELECT DISTINCT ID_Centraly FROM SYSTEM_Kontakty WHERE Je_Provozovna =1 AND eshop_IDStredisko IN (SELECT " & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & " UNION SELECT ID_Stredisko_Pripojene FROM PROVOZOVNY_PripojeneStrediska WHERE ID_Stredisko=" & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & ") UNION SELECT ID FROM SYSTEM_Kontakty WHERE eshop_IDStredisko IN (SELECT " & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & " UNION SELECT ID_Stredisko_Pripojene FROM PROVOZOVNY_PripojeneStrediska WHERE ID_Stredisko=" & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & ") ) "
                    Case Core.NETCore.Users.User.RoleSectionOption.PSStoreAndConnectedStore
                        qryAdresarCenik = "SELECT * FROM (" & qryAdresarCenik & ") DTBL  WHERE ID IN (SELECT DISTINCT ID_Centraly FROM SYSTEM_Kontakty WHERE Je_Provozovna =1 AND eshop_IDStredisko=" & Core.NETCore.Users.User.IDStredisko(Core.CurrentConnection.mdCurrent.User.ID) & " UNION SELECT ID FROM SYSTEM_Kontakty WHERE eshop_IDStredisko=" & Core.NETCore.Users.User.IDStredisko(Core.CurrentConnection.mdCurrent.User.ID) & ") "
                    Case Core.NETCore.Users.User.RoleSectionOption.PSStoreAndConnectedStore_2
                        qryAdresarCenik = "SELECT * FROM (" & qryAdresarCenik & ") DTBL  WHERE ID IN (SELECT DISTINCT ID_Centraly FROM SYSTEM_Kontakty WHERE Je_Provozovna =1 AND eshop_IDStredisko IN (SELECT " & Core.NETCore.Users.User.IDStredisko(Core.CurrentConnection.mdCurrent.User.ID) & " UNION SELECT ID_Stredisko_Pripojene FROM PROVOZOVNY_PripojeneStrediska WHERE ID_Stredisko=" & Core.NETCore.Users.User.IDStredisko(Core.CurrentConnection.mdCurrent.User.ID) & ") UNION SELECT ID FROM SYSTEM_Kontakty WHERE eshop_IDStredisko IN (SELECT " & Core.NETCore.Users.User.IDStredisko(Core.CurrentConnection.mdCurrent.User.ID) & " UNION SELECT ID_Stredisko_Pripojene FROM PROVOZOVNY_PripojeneStrediska WHERE ID_Stredisko=" & Core.NETCore.Users.User.IDStredisko(Core.CurrentConnection.mdCurrent.User.ID) & ") ) "
                End Select
            End If

            'Sestavena podminka
            qryAdresarCenik = IxlezaCaption1.SQL_GetTextQry(qryAdresarCenik)

            ' Membership comes from SYSTEM_KONTAKTY_CRM_FolderConnection, and DISTINCT keeps one
            ' ID per partner. No archive filter is added in this branch, so archived partners in
            ' the folder are listed too.
            If iIDSlozka > -1 Then
                'Filtrovat podle vybrane slozky
                qryAdresarCenik = "SELECT * from (" & qryAdresarCenik & ") DTBL WHERE ID IN (SELECT DISTINCT IDPartner FROM SYSTEM_KONTAKTY_CRM_FolderConnection with (nolock) WHERE IDCRMFolder=" & iIDSlozka & ") "
            End If

            ' The three folder tests exclude each other, so at most one wrapper is added. -1 keeps
            ' Archivace null or 0.
            If iIDSlozka = -1 Then
                'Filtrovat podle aktivity
                qryAdresarCenik = "SELECT * from (" & qryAdresarCenik & ") DTBL WHERE isnull(Archivace,0)=0 "
            End If

            ' -2 keeps Archivace 1; a record with any other Archivace value appears under neither
            ' -1 nor -2.
            If iIDSlozka = -2 Then
                'Filtrovat podle aktivity
                qryAdresarCenik = "SELECT * from (" & qryAdresarCenik & ") DTBL WHERE isnull(Archivace,0)=1 "
            End If


            'Podrizeny dotaz
            qryProvoz = "SELECT " & _
                    "    Provozovny.ID, " & _
                    "       Provozovny.ID_Centraly, " & _
                    "       Provozovny.NazevFirmy, " & _
                    "       Provozovny.Ulice AS Adresa_Ulice, " & _
                    "       Provozovny.PSC AS Adresa_PSC, " & _
                    "       Provozovny.Mesto AS Adresa_Mesto, " & _
                    "       a_Ciselnik_3.Val_1 AS Adresa_Stat, " & _
                    "       Vlastnici.Uzivatel as Vlastnik," & _
                    "       isnull(Provozovny.Objednavky_Skupina,'') as Objednavky_Skupina, " & _
                    "			Provozovny.GPSLat, " & _
                    "			Provozovny.GPSLon," & _
                    "       Provozovny.ZaraditJako as Zkratka_provozovny " & _
                    "FROM " & _
                    "      (SELECT ID FROM (" & qryAdresarCenik & ") DTBL ) Kontakty " & _
                    "      JOIN " & _
                    "      (SELECT ID, NazevFirmy, ID_Centraly, Objednavky_Skupina,Ulice, PSC, Mesto, Stat,ID_Vlastnik, GPSLat, GPSLon, ZaraditJako FROM SYSTEM_Kontakty with (nolock) WHERE isnull(SYSTEM_Kontakty.Je_Provozovna,0)=1 ) Provozovny " & _
                    "       ON Provozovny.ID_Centraly = Kontakty.ID " & _
                    "       LEFT OUTER JOIN " & _
                    "      a_Ciselnik a_Ciselnik_3 ON  " & _
                    "       Provozovny.Stat = a_Ciselnik_3.ID  " & _
                    "       LEFT JOIN " & _
                    "      v_UZIVATELE_Jmeno Vlastnici ON Vlastnici.ID=Provozovny.ID_Vlastnik "

            'Pokud uzivatel nema adresarova prava s vyhradou
            Select Case Core.NETCore.Users.User.RoleOption(Core.CurrentConnection.mdCurrent.User.ID, Core.NETCore.Users.User.RoleSectionFilter.Kontakty)
                ' Branch rows get the same wrappers, but here without the IDRole check, and the
                ' outer ID is the branch's own ID, not its head's. A branch passes OwnCustomers
                ' when the branch itself has ID_Vlastnik equal to the user, and passes the store
                ' options when its own eshop_IDStredisko is in the center list. Its head must also
                ' survive the head query, because the branch query joins on those IDs.
                Case Core.NETCore.Users.User.RoleSectionOption.Vse
                    qryProvoz = "SELECT * FROM (" & qryProvoz & ") DTBL   "
                Case Core.NETCore.Users.User.RoleSectionOption.OwnCustomers
                    qryProvoz = "SELECT * FROM (" & qryProvoz & ") DTBL  WHERE ID IN (SELECT DISTINCT ID_Centraly FROM SYSTEM_Kontakty WHERE Je_Provozovna =1 AND ID_Vlastnik=" & Core.CurrentConnection.mdCurrent.User.ID & " UNION SELECT ID FROM SYSTEM_Kontakty WHERE ID_Vlastnik=" & Core.CurrentConnection.mdCurrent.User.ID & ") "
                Case Core.NETCore.Users.User.RoleSectionOption.OwnStore
                    qryProvoz = "SELECT * FROM (" & qryProvoz & ") DTBL  WHERE ID IN (SELECT DISTINCT ID_Centraly FROM SYSTEM_Kontakty WHERE Je_Provozovna =1 AND eshop_IDStredisko=" & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & " UNION SELECT ID FROM SYSTEM_Kontakty WHERE eshop_IDStredisko=" & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & ") "
                Case Core.NETCore.Users.User.RoleSectionOption.OwnAndConnectedStore
                    qryProvoz = "SELECT * FROM (" & qryProvoz & ") DTBL  WHERE ID IN (SELECT DISTINCT ID_Centraly FROM SYSTEM_Kontakty WHERE Je_Provozovna =1 AND eshop_IDStredisko IN (SELECT " & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & " UNION SELECT ID_Stredisko_Pripojene FROM PROVOZOVNY_PripojeneStrediska WHERE ID_Stredisko=" & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & ") UNION SELECT ID FROM SYSTEM_Kontakty WHERE eshop_IDStredisko IN (SELECT " & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & " UNION SELECT ID_Stredisko_Pripojene FROM PROVOZOVNY_PripojeneStrediska WHERE ID_Stredisko=" & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & ") ) "
                Case Core.NETCore.Users.User.RoleSectionOption.PSStoreAndConnectedStore
                    qryProvoz = "SELECT * FROM (" & qryProvoz & ") DTBL  WHERE ID IN (SELECT DISTINCT ID_Centraly FROM SYSTEM_Kontakty WHERE Je_Provozovna =1 AND eshop_IDStredisko=" & Core.NETCore.Users.User.IDStredisko(Core.CurrentConnection.mdCurrent.User.ID) & " UNION SELECT ID FROM SYSTEM_Kontakty WHERE eshop_IDStredisko=" & Core.NETCore.Users.User.IDStredisko(Core.CurrentConnection.mdCurrent.User.ID) & ") "
                Case Core.NETCore.Users.User.RoleSectionOption.PSStoreAndConnectedStore_2
                    qryProvoz = "SELECT * FROM (" & qryProvoz & ") DTBL  WHERE ID IN (SELECT DISTINCT ID_Centraly FROM SYSTEM_Kontakty WHERE Je_Provozovna =1 AND eshop_IDStredisko IN (SELECT " & Core.NETCore.Users.User.IDStredisko(Core.CurrentConnection.mdCurrent.User.ID) & " UNION SELECT ID_Stredisko_Pripojene FROM PROVOZOVNY_PripojeneStrediska WHERE ID_Stredisko=" & Core.NETCore.Users.User.IDStredisko(Core.CurrentConnection.mdCurrent.User.ID) & ") UNION SELECT ID FROM SYSTEM_Kontakty WHERE eshop_IDStredisko IN (SELECT " & Core.NETCore.Users.User.IDStredisko(Core.CurrentConnection.mdCurrent.User.ID) & " UNION SELECT ID_Stredisko_Pripojene FROM PROVOZOVNY_PripojeneStrediska WHERE ID_Stredisko=" & Core.NETCore.Users.User.IDStredisko(Core.CurrentConnection.mdCurrent.User.ID) & ") ) "
            End Select

            ' ORDER BY is added only now, around each finished query, because SQL Server rejects
            ' ORDER BY inside a derived table without TOP; adding it earlier would break every
            ' later wrapper. Heads sort by Nazev_Firmy and branches by NazevFirmy.
            qryProvoz = "SELECT * FROM (" & qryProvoz & ") DTBL  ORDER BY NazevFirmy "
            qryAdresarCenik = "SELECT * FROM (" & qryAdresarCenik & ") DTBL  ORDER BY Nazev_Firmy "

            ' Loads both queries asynchronously as two bands related by the head's ID and the
            ' branch's ID_Centraly. The parent form is cast to IForm, so a parent of another type
            ' throws here and the error goes to the handler.
            Grd.LoadDataAsyncMultiBand(qryAdresarCenik, qryProvoz, "ID", "ID_Centraly", True, CType(Me.ParentForm, Ixleza.Controls.IForm))
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, [MethodBase].GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Configures both bands when the grid builds its layout: behaviour, hidden technical columns,
    ''' captions, order and formats, and finally the saved view. Any exception, such as a column
    ''' name not present in the query, stops the remaining setup and goes to the error handler.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try
            ' Header clicks sort by several columns. A cell click selects the whole row, which
            ' Set_Tlacitka and every toolbar action depend on because they read Grd.Selected.Rows.
            e.Layout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
            e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            ' The expansion indicator is shown until a row is expanded and then kept only if the
            ' row has children, so heads without branches lose it after the first try.
            e.Layout.Override.ExpansionIndicator = Infragistics.Win.UltraWinGrid.ShowExpansionIndicator.CheckOnExpand
            e.Layout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.Free

            ' base band row header
            e.Layout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
            ' Two header lines are needed because many captions below contain a line break.
            e.Layout.Bands(0).ColHeaderLines = 2

            ' By query order, positions 0 to 6 are ID, ID_Status, Archivace, ID_Slozka,
            ' ID_Provereni, Typ_Kontaktu and Folders_IDs. The later hidden columns are addressed
            ' by name, so their position does not matter.
            Grd.DisplayLayout.Bands(0).Columns(0).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(1).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(2).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(3).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(4).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(5).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(6).Hidden = True
            ' These columns start hidden but still receive captions and formats below, so a saved
            ' view that shows them gets proper headers.
            Grd.DisplayLayout.Bands(0).Columns("ID_Vlastnik").Hidden = True
            Grd.DisplayLayout.Bands(0).Columns("PevnyKurz").Hidden = True
            Grd.DisplayLayout.Bands(0).Columns("PevnyKurzHodnota").Hidden = True
            Grd.DisplayLayout.Bands(0).Columns("BonusovyProfil").Hidden = True
            Grd.DisplayLayout.Bands(0).Columns("Objednavky").Hidden = True

            ' Captions are fixed Czech text, unlike the translated search captions in the
            ' constructor. Line breaks use vbCrLf everywhere except Folders_Names, which uses
            ' vbCr.
            Grd.DisplayLayout.Bands(0).Columns("Nazev_Firmy").Header.Caption = "Odběratel/dodavatel"
            Grd.DisplayLayout.Bands(0).Columns("Zaradit_Jako").Header.Caption = "Zkratka"
            Grd.DisplayLayout.Bands(0).Columns("Adresa_Ulice").Header.Caption = "Ulice"
            Grd.DisplayLayout.Bands(0).Columns("Adresa_PSC").Header.Caption = "PSČ"
            Grd.DisplayLayout.Bands(0).Columns("Adresa_Mesto").Header.Caption = "Město"
            Grd.DisplayLayout.Bands(0).Columns("Adresa_Okres").Header.Caption = "Okres"
            Grd.DisplayLayout.Bands(0).Columns("Adresa_Kraj").Header.Caption = "Kraj"
            Grd.DisplayLayout.Bands(0).Columns("Adresa_Stat").Header.Caption = "Stát"
            Grd.DisplayLayout.Bands(0).Columns("ICO_Text").Header.Caption = "IČ"
            Grd.DisplayLayout.Bands(0).Columns("DIC_Text").Header.Caption = "DIČ"
            Grd.DisplayLayout.Bands(0).Columns("Poznamka_1").Header.Caption = "Poznámka"
            Grd.DisplayLayout.Bands(0).Columns("DatumZavedeni").Header.Caption = "Datum" & vbCrLf & "zavedení"
            Grd.DisplayLayout.Bands(0).Columns("PlatceDPH").Header.Caption = "Plátce DPH"
            Grd.DisplayLayout.Bands(0).Columns("JeOdberatel").Header.Caption = "Je odběratel"
            Grd.DisplayLayout.Bands(0).Columns("JeDodavatel").Header.Caption = "Je dodavatel"
            Grd.DisplayLayout.Bands(0).Columns("JeKonkurence").Header.Caption = "Je konkurence"
            Grd.DisplayLayout.Bands(0).Columns("Uzivatel_Zavedl").Header.Caption = "Zavedl"
            Grd.DisplayLayout.Bands(0).Columns("NazevDopravy").Header.Caption = "Doprava/trasa"
            Grd.DisplayLayout.Bands(0).Columns("FormaUhrady").Header.Caption = "Form úhrady"
            Grd.DisplayLayout.Bands(0).Columns("Cenova_Hladina").Header.Caption = "Cenová" & vbCrLf & "hladina"
            Grd.DisplayLayout.Bands(0).Columns("Zkratka_Dodavatele").Header.Caption = "Zrkatka" & vbCrLf & "(dodavatele)"
            Grd.DisplayLayout.Bands(0).Columns("Ucet").Header.Caption = "Bankovní" & vbCrLf & "účet"
            Grd.DisplayLayout.Bands(0).Columns("Mena").Header.Caption = "Měna"
            Grd.DisplayLayout.Bands(0).Columns("Stredisko").Header.Caption = "Středisko"
            Grd.DisplayLayout.Bands(0).Columns("Folders_Names").Header.Caption = "CRM" & vbCr & "(zařazení)"
            Grd.DisplayLayout.Bands(0).Columns("Vlastnik").Header.Caption = "Vlastník" & vbCrLf & "(obchodník)"
            Grd.DisplayLayout.Bands(0).Columns("DodatecneSlevy").Header.Caption = "Dodatečné" & vbCrLf & "slevy"
            Grd.DisplayLayout.Bands(0).Columns("RegCenik").Header.Caption = "Region." & vbCrLf & "ceník"
            Grd.DisplayLayout.Bands(0).Columns("Objednavky_Skupina").Header.Caption = "Skupina" & vbCrLf & "objednávek"
            Grd.DisplayLayout.Bands(0).Columns("Sklad").Header.Caption = "Sklad"
            Grd.DisplayLayout.Bands(0).Columns("EshopEmails").Header.Caption = "Emaily" & vbCrLf & "(eshop)"
            Grd.DisplayLayout.Bands(0).Columns("OtherEmails").Header.Caption = "Emaily" & vbCrLf & "(ostatní)"
            Grd.DisplayLayout.Bands(0).Columns("PevnyKurz").Header.Caption = "Pevný kurz"
            Grd.DisplayLayout.Bands(0).Columns("PevnyKurzHodnota").Header.Caption = "Pevný kurz" & vbCrLf & "(hodnota)"
            Grd.DisplayLayout.Bands(0).Columns("BonusovyProfil").Header.Caption = "Bonusový" & vbCrLf & "profil"
            Grd.DisplayLayout.Bands(0).Columns("Objednavky").Header.Caption = "Režim" & vbCrLf & "objednávek"
            Grd.DisplayLayout.Bands(0).Columns("IC_DPH").Header.Caption = "IČ DPH"
            ' Positions 11 and 17 are not assigned here, and columns not listed keep the place the
            ' grid gives them.
            Grd.DisplayLayout.Bands(0).Columns("Nazev_Firmy").Header.VisiblePosition = 1
            Grd.DisplayLayout.Bands(0).Columns("Zaradit_Jako").Header.VisiblePosition = 2
            Grd.DisplayLayout.Bands(0).Columns("Adresa_Ulice").Header.VisiblePosition = 3
            Grd.DisplayLayout.Bands(0).Columns("Adresa_PSC").Header.VisiblePosition = 4
            Grd.DisplayLayout.Bands(0).Columns("Adresa_Mesto").Header.VisiblePosition = 5
            Grd.DisplayLayout.Bands(0).Columns("Adresa_Okres").Header.VisiblePosition = 6
            Grd.DisplayLayout.Bands(0).Columns("Adresa_Kraj").Header.VisiblePosition = 7
            Grd.DisplayLayout.Bands(0).Columns("Adresa_Stat").Header.VisiblePosition = 8
            Grd.DisplayLayout.Bands(0).Columns("ICO_Text").Header.VisiblePosition = 9
            Grd.DisplayLayout.Bands(0).Columns("DIC_Text").Header.VisiblePosition = 10
            Grd.DisplayLayout.Bands(0).Columns("DatumZavedeni").Header.VisiblePosition = 12
            Grd.DisplayLayout.Bands(0).Columns("PlatceDPH").Header.VisiblePosition = 13
            Grd.DisplayLayout.Bands(0).Columns("JeOdberatel").Header.VisiblePosition = 14
            Grd.DisplayLayout.Bands(0).Columns("JeDodavatel").Header.VisiblePosition = 15
            Grd.DisplayLayout.Bands(0).Columns("JeKonkurence").Header.VisiblePosition = 16
            Grd.DisplayLayout.Bands(0).Columns("Uzivatel_Zavedl").Header.VisiblePosition = 18
            Grd.DisplayLayout.Bands(0).Columns("NazevDopravy").Header.VisiblePosition = 19
            Grd.DisplayLayout.Bands(0).Columns("FormaUhrady").Header.VisiblePosition = 20
            Grd.DisplayLayout.Bands(0).Columns("Cenova_Hladina").Header.VisiblePosition = 21
            Grd.DisplayLayout.Bands(0).Columns("Zkratka_Dodavatele").Header.VisiblePosition = 22
            Grd.DisplayLayout.Bands(0).Columns("Ucet").Header.VisiblePosition = 23
            Grd.DisplayLayout.Bands(0).Columns("Mena").Header.VisiblePosition = 24
            Grd.DisplayLayout.Bands(0).Columns("Poznamka_1").Header.VisiblePosition = 25
            Grd.DisplayLayout.Bands(0).Columns("DodatecneSlevy").Header.VisiblePosition = 26
            Grd.DisplayLayout.Bands(0).Columns("RegCenik").Header.VisiblePosition = 27
            Grd.DisplayLayout.Bands(0).Columns("Objednavky").Header.VisiblePosition = 28
            ' The date is shown as day.month.year, and the fixed rate with four decimals, so 25.5
            ' displays as 25.5000.
            Grd.DisplayLayout.Bands(0).Columns("DatumZavedeni").Format = "dd.MM.yyyy"
            Grd.DisplayLayout.Bands(0).Columns("PevnyKurzHodnota").Format = "#0.0000"

            ' Bold Arial marks the name column on both bands.
            Grd.DisplayLayout.Bands(0).Columns("Nazev_Firmy").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            Grd.DisplayLayout.Bands(0).Columns("Nazev_Firmy").CellAppearance.FontData.Name = "Arial"

            Grd.DisplayLayout.Bands(0).Columns("DodatecneSlevy").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            Grd.DisplayLayout.Bands(0).Columns("PevnyKurz").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            Grd.DisplayLayout.Bands(0).Columns("PevnyKurzHodnota").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

            ' Band 1 is the branch band. Its first two columns are ID and ID_Centraly, the
            ' relation keys, hidden by position as on band 0.
            With e.Layout.Bands(1)
                .ColHeaderLines = 2

                .Columns(0).Hidden = True
                .Columns(1).Hidden = True

                .Columns("NazevFirmy").Header.Caption = "Firma"
                .Columns("Adresa_Ulice").Header.Caption = "Ulice"
                .Columns("Adresa_PSC").Header.Caption = "PSČ"
                .Columns("Adresa_Mesto").Header.Caption = "Město"
                .Columns("Adresa_Stat").Header.Caption = "Stát"
                .Columns("Objednavky_Skupina").Header.Caption = "Skupina"
                .Columns("Vlastnik").Header.Caption = "Vlastník"
                .Columns("Zkratka_provozovny").Header.Caption = "Zkratka" & vbCrLf & "provozovny"

                .Columns("NazevFirmy").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                .Columns("NazevFirmy").CellAppearance.FontData.Name = "Arial"
            End With

            'Nakonec nacteni vzhledu gridu
            IxlezaCaption1.GridLayout.LoadVzhled(Grd, "ASDAJKSDJKS34654-s5FFE64794798aweruiwerasdf-sef-sdfwe-4544gf-45-2-10551-A")


        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, [MethodBase].GetCurrentMethod)
        End Try
    End Sub

    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, [MethodBase].GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Sets tool states once when the control loads; with no row selected at that moment, the
    ''' selection-dependent tools start disabled.
    ''' </summary>
    Private Sub Seznam_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Only the band of the first selected row decides the tool states. A head row enables all ten
    ''' tools. A branch row allows Edit, GroupSetting, SetVlastnik and SetOrdersGroup and disables
    ''' the other six. With nothing selected, six tools are disabled while the four Set tools keep
    ''' their last state. Any exception, for example a key missing from the toolbar, is swallowed,
    ''' and tools set before it keep their new state.
    ''' </summary>
    Private Sub Set_Tlacitka()
        Try
            'Nastaveni tlacitek nastroju pokud jsou nedostupna (napriklad mazat zbozi muzu pouze kdyz je oznacen radek)
            If Grd.Selected.Rows.Count > 0 Then
                If Grd.Selected.Rows(0).Band.Index = 0 Then
                    IToolbar1.Tools("Edit").SharedProps.Enabled = True
                    IToolbar1.Tools("Delete").SharedProps.Enabled = True
                    IToolbar1.Tools("Merge").SharedProps.Enabled = True
                    IToolbar1.Tools("GroupSetting").SharedProps.Enabled = True
                    IToolbar1.Tools("Informace").SharedProps.Enabled = True
                    IToolbar1.Tools("SendMail").SharedProps.Enabled = True

                    IToolbar1.Tools("SetVlastnik").SharedProps.Enabled = True
                    IToolbar1.Tools("SetPriceArea").SharedProps.Enabled = True
                    IToolbar1.Tools("SetPriceList").SharedProps.Enabled = True
                    IToolbar1.Tools("SetOrdersGroup").SharedProps.Enabled = True
                Else
                    IToolbar1.Tools("Edit").SharedProps.Enabled = True
                    IToolbar1.Tools("Delete").SharedProps.Enabled = False
                    IToolbar1.Tools("Merge").SharedProps.Enabled = False
                    IToolbar1.Tools("GroupSetting").SharedProps.Enabled = True

                    IToolbar1.Tools("SetVlastnik").SharedProps.Enabled = True
                    IToolbar1.Tools("SetPriceArea").SharedProps.Enabled = False
                    IToolbar1.Tools("SetPriceList").SharedProps.Enabled = False
                    IToolbar1.Tools("SetOrdersGroup").SharedProps.Enabled = True
                    IToolbar1.Tools("Informace").SharedProps.Enabled = False
                    IToolbar1.Tools("SendMail").SharedProps.Enabled = False
                End If
            Else
                IToolbar1.Tools("Edit").SharedProps.Enabled = False
                IToolbar1.Tools("Delete").SharedProps.Enabled = False
                IToolbar1.Tools("Merge").SharedProps.Enabled = False
                IToolbar1.Tools("GroupSetting").SharedProps.Enabled = False
                IToolbar1.Tools("Informace").SharedProps.Enabled = False
                IToolbar1.Tools("SendMail").SharedProps.Enabled = False
            End If
        Catch ex As Exception
        End Try

    End Sub


#Region "Nastroje"
    ''' <summary>
    ''' Opens the new-partner entry; the handle passed is this module's name followed by _Add.
    ''' </summary>
    Private Sub Add()
        Core.NETCore.Partneri.Partner.GetNew.Add([MethodBase].GetCurrentMethod.Module.Name.ToString & "_" & [MethodBase].GetCurrentMethod.Name.ToString)
    End Sub

    ''' <summary>
    ''' Opens the first selected row's record. Val and CInt turn the cell into an Integer, so
    ''' non-numeric text becomes 0. The handle passed is the module name followed by _Edit.
    ''' </summary>
    Private Sub Edit()
        Core.NETCore.Partneri.Partner.GetNew.Open(CInt(Val(Grd.Selected.Rows(0).Cells("ID").Value)), [MethodBase].GetCurrentMethod.Module.Name.ToString & "_" & [MethodBase].GetCurrentMethod.Name.ToString)
    End Sub

    ''' <summary>
    ''' Asks once, then deletes each selected row separately and reports every failure by its
    ''' response code. The selection is copied with ToList first, because deleting a grid row
    ''' changes Grd.Selected.Rows during the loop. A row leaves the grid only on OK, and the full
    ''' reload at the end runs whatever the outcomes were.
    ''' </summary>
    Private Sub Delete()
        Try
            If Ixleza.Controls.UI.MsgboxTranslated("Opravdu odstranit?", MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub

            Dim drow As Infragistics.Win.UltraWinGrid.UltraGridRow
            For Each drow In Grd.Selected.Rows.Cast(Of Infragistics.Win.UltraWinGrid.UltraGridRow)().ToList()
                Select Case Core.NETCore.Partneri.Partner.Delete(drow.Cells("ID").Value, False)
                    Case Core.NETCore.Partneri.Partner.DeleteResponse.OK
                        ' The False argument stops the grid showing its own delete prompt after
                        ' the confirmation already given.
                        drow.Delete(False)
                    Case Core.NETCore.Partneri.Partner.DeleteResponse.NOT_OK 'Chyba pri odstraneni kontaktu
                        Ixleza.Controls.UI.MsgboxTranslated(TSaver.TranslateObject([MethodBase].GetCurrentMethod.Name, "_Error", "Při odstranění záznamu došlo k chybě."), MsgBoxStyle.Information, Nothing, "")
                    Case Core.NETCore.Partneri.Partner.DeleteResponse.NOT_Approved 'Nema dostatek prevereni pro odstraneni kontaktu
                        Ixleza.Controls.UI.MsgboxTranslated(TSaver.TranslateObject([MethodBase].GetCurrentMethod.Name, "NoApproved", "Pro odstranění záznamu nemáte dostatečné prověření."), MsgBoxStyle.Information, Nothing, "")
                    Case Core.NETCore.Partneri.Partner.DeleteResponse.NoRights 'Nema opravneni pro odstraneni kontaktu
                        Ixleza.Controls.UI.MsgboxTranslated(TSaver.TranslateObject([MethodBase].GetCurrentMethod.Name, "NoRights", "Pro odstranění záznamu nemáte potřebné oprávnění."), MsgBoxStyle.Information, Nothing, "")
                    Case Core.NETCore.Partneri.Partner.DeleteResponse.NOT_Delete 'Existuje kontakt v nejakem dokumentu
                        Ixleza.Controls.UI.MsgboxTranslated(TSaver.TranslateObject([MethodBase].GetCurrentMethod.Name, "Undeletable", "Záznam nelze odstranit protože se k němu vztahují vazby na dokumenty nebo karty zboží."), MsgBoxStyle.Information, Nothing, "")
                End Select
            Next
            Nacist()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, [MethodBase].GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Merges two partner cards. It needs the merge right and exactly one selected row. The
    ''' selected row supplies IDNew and the picker returns IDOld; equal IDs are refused, and a
    ''' picker result of 0 or less cancels with a message. Example: selecting 120 and picking 87
    ''' calls SloucitPartnery(87, 120) and reloads only if that returns True.
    ''' </summary>
    Public Sub Sloucit()
        If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(Core.NETCore.Enums.Core.Opravneni.Kontakty_Sloucit_Partnery) Then Exit Sub

        If Grd.Selected.Rows.Count = 1 Then
            Dim IDOld As Integer
            Dim IDNew As Integer

            IDNew = Grd.Selected.Rows(0).Cells("ID").Value
            IDOld = PCLInterface_Partneri.GetNew().List()

            If IDOld = IDNew Then
                Ixleza.Controls.UI.MsgboxTranslated("Původní a slučovaná karta jsou shodné.", MsgBoxStyle.Information, Nothing, "")
                Exit Sub
            End If

            If IDOld > 0 And IDNew > 0 Then
                If Core.NETCore.Partneri.Partner.SloucitPartnery(IDOld, IDNew) Then
                    Ixleza.Controls.UI.MsgboxTranslated("Sloučení karet je provedeno.", MsgBoxStyle.Information, Nothing, "")
                    Nacist()
                Else
                    Ixleza.Controls.UI.MsgboxTranslated("Při slučování karet došlo k chybě.", MsgBoxStyle.Exclamation, Nothing, "")
                End If
            Else
                Ixleza.Controls.UI.MsgboxTranslated("Nebyla vybrána karta ke které se má kontakt sloučit. Sloučení nebylo provedeno.", MsgBoxStyle.Information, Nothing, "")
            End If
        Else
            Ixleza.Controls.UI.MsgboxTranslated("Není vybrána karta kontaktu kterou chcete sloučit nebo je vybráno karet více. Pro sloučení musí být vybrána pouze jedna karta. Sloučení nebylo provedeno.", MsgBoxStyle.Information, Nothing, "")
        End If
    End Sub


    ''' <summary>
    ''' Reloads with the current folder, role scope and search settings.
    ''' </summary>
    Private Sub AxFindBar1_Find(ByVal e As Core.AXFindBar.FindEventRaiseBy)
        Nacist()
    End Sub

    ''' <summary>
    ''' Dispatches toolbar clicks by tool key across two Select Case blocks whose key sets do not
    ''' overlap, so at most one action runs per click. Exceptions from any action, including from
    ''' dialogs it opens, go to the shared error handler.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick_1(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles IToolbar1.ToolClick
        Try
            Select Case e.Tool.Key
                Case "Delete"
                    Delete()
                Case "Add"
                    Add()
                Case "Edit"
                    Edit()
                Case "Merge"
                    Sloucit()
                Case "Refresh"
                    Nacist()
                Case "Export"
                    ' Export requires the Export_Naklady right before the grid is exported.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(Core.NETCore.Enums.Core.Opravneni.Export_Naklady) Then Exit Sub
                    Core.NETCore.Exporting.DataExporter.ExportGrid(Grd)
                ' The folder dialog gets every selected ID. On OK the tree is refilled first and
                ' the grid second, so new folder memberships show in both.
                Case "CRMLocate"
                    Dim CRMLocate As New Ixleza.Partneri.frmCRMZarazeni(Grd.SelectedIDs)
                    If CRMLocate.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                        'Aktualizovat Strom slozek
                        Synaptic_Kontakty_Slozky1.Nacist(-1)
                        'Aktualizovat grid
                        Nacist()
                    End If
                ' Collects contacts for all selected rows into one new message. The SortedList is
                ' keyed by each contact's GUID, so a contact returned for several partners is
                ' added once. Progress reports row i+1 of the selection count. A cancel clears the
                ' progress display and exits before any message opens.
                Case "SendMail"
                    If Grd.Selected.Rows.Count > 0 Then

                        Dim emails As SortedList(Of String, Core.NETCore.Partneri.PartnerContactInfo) = New SortedList(Of String, Core.NETCore.Partneri.PartnerContactInfo)
                        Dim mail As Core.NETCore.Communication.Email.EmailMessage = New Core.NETCore.Communication.Email.EmailMessage(Nothing, "", "", "")
                        Dim bCancel As Boolean = False
                        For i As Integer = 0 To Grd.Selected.Rows.Count - 1
                            Core.NETCore.UserInterface.MainForm.GetNew().RaiseProgress(Grd.Selected.Rows.Count, i + 1, "Příprava emailu", bCancel, True)
                            If bCancel = True Then
                                Core.NETCore.UserInterface.MainForm.GetNew().RaiseProgress()
                                Exit Sub
                            End If
                            'Only system SQL kontakty
                            Dim list As SortedList(Of String, Core.NETCore.Partneri.PartnerContactInfo) = Core.NETCore.Partneri.Email.GetPartnerOthersEmails(Grd.Selected.Rows(i).Cells("ID").Value)
                            For Each email As Core.NETCore.Partneri.PartnerContactInfo In list.Values
                                If emails.ContainsKey(email.GUID) = False Then
                                    emails.Add(email.GUID, email)
                                End If
                            Next
                        Next
                        Core.NETCore.UserInterface.MainForm.GetNew().RaiseProgress()
                        ' The message object starts empty, and the gathered contacts are passed
                        ' alongside it.
                        Core.NETCore.Communication.Email.Email.GetInterface.ShowNewMessage(mail, emails)
                    Else
                        Ixleza.Controls.UI.MsgboxTranslated("Není vybrán zákazník.", MsgBoxStyle.Information, Nothing, "")
                    End If
            End Select

            ' Bulk actions that write one value to every selected row, plus reports that use only
            ' the first selected row.
            Select Case e.Tool.Key
                Case "SetVlastnik"
                    ' The right is checked by a numeric code. SetVlastnik, SetPriceArea and
                    ' SetPriceList share one pattern: pick a value, stop if it is below 1, write
                    ' it to each selected ID, confirm, reload. Example: with two rows selected and
                    ' user 15 picked, both partners get IDVlastnik 15.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(345) Then Exit Sub
                    Dim newID As Integer
                    Dim i As Integer
                    newID = Core.NETCore.Users.UI.List()
                    If newID < 1 Then Exit Sub
                    For i = 0 To Grd.Selected.Rows.Count - 1
                        Core.NETCore.Partneri.Partner.IDVlastnik(Grd.Selected.Rows(i).Cells("ID").Value) = newID
                    Next
                    Ixleza.Controls.UI.MsgboxTranslated("Hotovo", MsgBoxStyle.Information, Nothing, "")
                    Nacist()
                Case "SetPriceArea"
                    ' Price area, price list and order group are all guarded by the
                    ' Nastaveni_Misto_Bez_Slev right.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(Core.NETCore.Enums.Core.Opravneni.Nastaveni_Misto_Bez_Slev) Then Exit Sub
                    Dim newID As Integer
                    Dim i As Integer
                    newID = Core.NETCore.PriceAreas.UI.List(-1)
                    If newID < 1 Then Exit Sub
                    For i = 0 To Grd.Selected.Rows.Count - 1
                        Core.NETCore.Partneri.Partner.CenovaOblast(Grd.Selected.Rows(i).Cells("ID").Value) = newID
                    Next
                    Ixleza.Controls.UI.MsgboxTranslated("Hotovo", MsgBoxStyle.Information, Nothing, "")
                    Nacist()
                Case "SetPriceList"
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(Core.NETCore.Enums.Core.Opravneni.Nastaveni_Misto_Bez_Slev) Then Exit Sub
                    Dim newID As Integer
                    Dim i As Integer
                    newID = Core.NETCore.PriceLevels.UI.List(-1)
                    If newID < 1 Then Exit Sub
                    For i = 0 To Grd.Selected.Rows.Count - 1
                        Core.NETCore.Partneri.Partner.CenovaHladina(Grd.Selected.Rows(i).Cells("ID").Value) = newID
                    Next
                    Ixleza.Controls.UI.MsgboxTranslated("Hotovo", MsgBoxStyle.Information, Nothing, "")
                    Nacist()
                ' The group is the combo box text as entered and may be empty, in which case an
                ' empty group is written to every selected row.
                Case "SetOrdersGroup"
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(Core.NETCore.Enums.Core.Opravneni.Nastaveni_Misto_Bez_Slev) Then Exit Sub
                    Dim frm As New frmSetOrderGroup
                    Dim SkupinaObjednavek As String
                    Dim i As Integer
                    SkupinaObjednavek = ""
                    If frm.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                        SkupinaObjednavek = frm.cboSkupinaObjednavek.Text
                        For i = 0 To Grd.Selected.Rows.Count - 1
                            Core.NETCore.Partneri.Partner.SkupinaObjednavek(Grd.Selected.Rows(i).Cells("ID").Value) = SkupinaObjednavek
                        Next
                        Ixleza.Controls.UI.MsgboxTranslated("Hotovo", MsgBoxStyle.Information, Nothing, "")
                        Nacist()
                    End If
                ' The picker chooses the source partner whose price settings are copied to the
                ' selected partners. The Collection is keyed by each row's ID, and a picker result
                ' of 0 or less copies nothing. Neither path shows a confirmation or reloads.
                Case "CopyPriceSetting"
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(Core.NETCore.Enums.Core.Opravneni.Ceny_Kopie_Cenove_Nastaveni_Odberatel) Then Exit Sub
                    Dim newID As Integer = Core.NETCore.Partneri.Partner.GetNew.List
                    Dim i As Integer
                    If newID > 0 Then
                        Dim Partneri As New Microsoft.VisualBasic.Collection
                        For i = 0 To Grd.Selected.Rows.Count - 1
                            Partneri.Add(Grd.Selected.Rows(i).Cells("ID").Value, Grd.Selected.Rows(i).Cells("ID").Value)
                        Next
                        If Partneri.Count > 0 Then
                            Core.NETCore.Partneri.Partner.CopyPriceSetting(newID, Partneri)
                        End If
                        Exit Sub
                    End If
                Case "SetBonusProgram"
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(Core.NETCore.Enums.Core.Opravneni.Cis_Zbozi_Bonusy_Nastaveni) Then Exit Sub

                    ' The bonus and fixed-rate dialogs receive all selected IDs and trigger a
                    ' reload only on OK; SetPevnyKurz passes False as an extra argument to the
                    ' rights check.
                    Dim frm As New frmSetBonus(Grd.SelectedIDs)
                    If frm.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                        Nacist()
                        Exit Sub
                    End If
                Case "SetPevnyKurz"
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(Core.NETCore.Enums.Core.Opravneni.Ceny_Kopie_Cenove_Nastaveni_Odberatel, False) Then Exit Sub

                    Dim frm As New frmSetPevnyKurz(Grd.SelectedIDs)
                    If frm.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                        Nacist()
                        Exit Sub
                    End If
                ' Turnover trend for the first selected row. The partner's approval level is
                ' compared with the user's IDApproving, and a higher partner level blocks the
                ' report. The ID must also differ from -1 before the trend opens.
                Case "ObratVyvoj"
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(Core.NETCore.Enums.Core.Opravneni.Nakupy_Nakup_Zobrazit) Then Exit Sub
                    If Core.NETCore.Partneri.Partner.Approving(Grd.Selected.Rows(0).Cells("ID").Value) > Core.CurrentConnection.mdCurrent.User.IDApproving Then
                        MsgBox(TSaver.TranslateObject("Nemáte potřebné prověření"), MsgBoxStyle.Information, Nothing)
                        Exit Sub
                    End If

                    If Grd.Selected.Rows(0).Cells("ID").Value <> -1 Then
                        Core.NETCore.Partneri.UI.ShowUI_TurnoverTrend(Grd.Selected.Rows(0).Cells("ID").Value)
                    End If

                ' Same approval gate as the turnover report, then liabilities and receivables for
                ' the first selected partner.
                Case "ZavazkyPohledavky"
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(Core.NETCore.Enums.Core.Opravneni.Banka_Zavazky_Pohledavky_Prehled) Then Exit Sub
                    If Core.NETCore.Partneri.Partner.Approving(Grd.Selected.Rows(0).Cells("ID").Value) > Core.CurrentConnection.mdCurrent.User.IDApproving Then
                        MsgBox(TSaver.TranslateObject("Nemáte potřebné prověření"), MsgBoxStyle.Information, Nothing)
                        Exit Sub
                    End If
                    Core.NETCore.Banka.BankovniDoklad.GetInterface.Show_ZavazkyPohledavky(Grd.Selected.Rows(0).Cells("ID").Value)
                ' Unlike the two reports above, this action checks for an empty selection before
                ' reading the first row.
                Case "DodatecneSlevy"
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(Core.NETCore.Enums.Core.Opravneni.Ceny_DodatecneSlevy) Then Exit Sub
                    If Grd.Selected.Rows.Count = 0 Then
                        Ixleza.Controls.UI.MsgboxTranslated("Není vybrán zákazník.", MsgBoxStyle.Information, Nothing, "")
                        Exit Sub
                    End If
                    Dim frm As New frmPrehledSlev(Grd.Selected.Rows(0).Cells("ID").Value)
                    Core.NETCore.UserInterface.FormManager.Show(frm, Me)

                ' After confirmation, refreshes stored e-mail contacts for every non-branch
                ' partner in the database, not just the selection, then reloads the grid.
                Case "EmailsRefresh"
                    If Ixleza.Controls.UI.MsgboxTranslated("Aktualizovat?", MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
                        RefreshEmailsKontakt()
                        Nacist()
                    End If
                ' Shows the overview as an MDI child through the parent form's ChildManager, which
                ' again requires the parent to be an IForm.
                Case "ViewCustomDiscountList"
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(Core.NETCore.Enums.Core.Opravneni.Ceny_DodatecneSlevy) Then Exit Sub
                    Dim frmDodatecneSlevy As New Ixleza.Partneri.frmPrehledDodatecnychSlev
                    CType(Me.ParentForm, Ixleza.Controls.IForm).ChildManager.ShowFormInMDI(frmDodatecneSlevy)
                Case "CenAkce_Odber"
                    'Povolit/zakazat cenove akce u odberatele
                    Dim CenAkce_Odber As New FrmCenoveAkce_Odberatel(-1)
                    If CenAkce_Odber.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub
                    Dim IDAkce As Integer
                    Dim j As Integer
                    ' The action ID and state are read from the dialog's inner control after
                    ' ShowDialog returns OK, and written to every
                    ' selected row.
                    IDAkce = CenAkce_Odber.CenoveAkce_Odberatel1.iIDAkce
                    For j = 0 To Grd.Selected.Rows.Count - 1
                        Core.Shared.NETCore.Ceny.Prodejni.Zakaznika.StavAkce_Odberatel(IDAkce, Grd.Selected.Rows(j).Cells("ID").Value) = CenAkce_Odber.CenoveAkce_Odberatel1.iStavAkce
                    Next
            End Select
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, [MethodBase].GetCurrentMethod)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Rebuilds e-mail contacts for all partners whose Je_Provozovna equals 0. A count query runs
    ''' first to size the progress bar, and a zero count ends at once. A null Je_Provozovna fails
    ''' the = 0 test, so those records are skipped here, although Nacist treats null as 0. Progress
    ''' is raised on every 100th record: count starts at 1, so with 250 records updates appear at
    ''' 100 and 200, and the bar is cleared at the end.
    ''' </summary>
    Private Sub RefreshEmailsKontakt()
        Dim Pocet As Integer = 0
        Dim count As Integer = 1
        Dim SQlCommand As SqlClient.SqlCommand = Nothing

        'Pocet provereni
        SQlCommand = New SqlClient.SqlCommand("SELECT Count(ID) as Pocet FROM System_Kontakty  WHERE Je_Provozovna=0", Core.NETCore.Database.Connection)
        ' Appending an empty string and applying Val turns the scalar into a number even when the
        ' result is null.
        Pocet = Val(SQlCommand.ExecuteScalar & "")
        Core.NETCore.Database.Close(SQlCommand)

        If Pocet = 0 Then Exit Sub

        'Samotne naplneni dat
        SQlCommand = New SqlClient.SqlCommand("SELECT ID FROM System_Kontakty WHERE Je_Provozovna=0", Core.NETCore.Database.Connection)
        Dim Data As SqlClient.SqlDataReader = SQlCommand.ExecuteReader

        While Data.Read
            If count Mod 100 = 0 Then
                Core.NETCore.UserInterface.MainForm.GetNew().RaiseProgress(Pocet, count, TSaver.TranslateObject("Aktualizace emailů"))
            End If
            Core.NETCore.Partneri.Email.UpdatePartnerEmailContacts(Val(Data("ID") & ""))
            count += 1
        End While
        Core.NETCore.Database.Close(Data, SQlCommand)
        Core.NETCore.UserInterface.MainForm.GetNew().RaiseProgress()
    End Sub

    ''' <summary>
    ''' Runs when the asynchronous load finishes. It unlocks the controls locked at load start, and
    ''' refreshes tool states last because the rows and selection may have changed.
    ''' </summary>
    Private Sub Grd_OnAsyncLoadEnd() Handles Grd.OnAsyncLoadEnd
        IxlezaCaption1.Enabled = True
        IToolbar1.Enabled = True
        Synaptic_Kontakty_Slozky1.Enabled = True

        ' Columns are auto-sized only on the first load and only in the default view. A different
        ' saved view keeps its own widths and leaves GridLoaded False, so sizing can still happen
        ' on a later load in the default view.
        If IxlezaCaption1.GridLayout.IsDifferentView = False Then
            If GridLoaded = False Then
                'Pouze pokud se nemeni vzhled
                Grd.DisplayLayout.PerformAutoResizeColumns(False, Infragistics.Win.UltraWinGrid.PerformAutoSizeType.None, True)
            End If
            GridLoaded = True
        End If

        Me.Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Locks search, toolbar and folder tree while data loads, so none of them can start another
    ''' Nacist mid-load.
    ''' </summary>
    Private Sub Grd_OnAsyncLoadStart() Handles Grd.OnAsyncLoadStart
        IxlezaCaption1.Enabled = False
        IToolbar1.Enabled = False
        Synaptic_Kontakty_Slozky1.Enabled = False
    End Sub

    ''' <summary>
    ''' Grid edit requests open the same record as the Edit tool, using the first selected row.
    ''' </summary>
    Private Sub Grd_OnEdit() Handles Grd.OnEdit
        Edit()
    End Sub

    ''' <summary>
    ''' Keeps tool availability in step with every selection change.
    ''' </summary>
    Private Sub Grd_OnSelectionChange() Handles Grd.OnSelectionChange
        Me.Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' A new search reloads the grid; the search condition is applied inside Nacist through
    ''' SQL_GetTextQry.
    ''' </summary>
    Private Sub IxlezaCaption1_OnSearch() Handles IxlezaCaption1.OnSearch
        Nacist()
    End Sub

    Private Sub Synaptic_Kontakty_Slozky1_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Synaptic_Kontakty_Slozky1.Load

    End Sub
End Class
