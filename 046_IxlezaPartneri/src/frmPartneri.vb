' Shows business partners (contact rows that are not branches) in a two-band grid, with each
' partner's branches as child rows. Nacist builds the partner SELECT in layers: user-role filter,
' the search bar's own rewrite, a folder or archive filter from iIDSlozka, and an outer sort. It
' then derives the branch SELECT from the finished partner IDs and hands both queries to Grd for
' an asynchronous load. While a load runs, the search bar, toolbar and folder tree are disabled.
' When it ends they are re-enabled and Set_Tlacitka recomputes which tools apply to the current
' selection. Toolbar actions change the selected partners through the Partner API and then call
' Nacist again, so the grid shows the new values.
Imports Ixleza.Controls
Imports Core
Imports Core.NETCore
Imports Core.NETCore.Users
Imports Core.NETCore.Partneri
Imports Core.Shared.NETCore
Imports Core.Shared
Imports Ixleza

Public Class frmPartneri

    ''' <summary>
    ''' Registers the searchable columns and the approval-check settings. Every field name passed
    ''' here is an alias from the SELECT built in Nacist, such as Nazev_Firmy, ICO_Text or
    ''' ID_Provereni. Renaming an alias there means changing it here too.
    ''' </summary>
    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' The first argument is the translated label shown in the search bar. The second is the
        ' column alias the search is matched against.
        IFormMainBar1.AddSearchColumn(TSaver.TranslateObject("Název firmy"), "Nazev_Firmy")
        IFormMainBar1.AddSearchColumn(TSaver.TranslateObject("Zkratka"), "Zaradit_Jako")
        IFormMainBar1.AddSearchColumn(TSaver.TranslateObject("Adresa-ulice"), "Adresa_Ulice")
        IFormMainBar1.AddSearchColumn(TSaver.TranslateObject("Adresa-město"), "Adresa_Mesto")
        IFormMainBar1.AddSearchColumn(TSaver.TranslateObject("Adresa-okres"), "Adresa_Okres")
        IFormMainBar1.AddSearchColumn(TSaver.TranslateObject("IČO"), "ICO_Text")
        IFormMainBar1.AddSearchColumn(TSaver.TranslateObject("DIČ"), "DIC_Text")
        IFormMainBar1.AddSearchColumn(TSaver.TranslateObject("Poznámka"), "Poznamka_1")
        IFormMainBar1.AddSearchColumn(TSaver.TranslateObject("Zkratka dodavatele"), "Zkratka_Dodavatele")
        IFormMainBar1.AddSearchColumn(TSaver.TranslateObject("Bankovní účet"), "Ucet")

        ' Add any initialization after the InitializeComponent() call.
        Grd.ApprovingVisibleFields.Add("Nazev_Firmy")
        ' The approval indicator is tied to the company-name column, and ID_Provereni is read as
        ' each row's approval value, so the partner query must keep both columns.
        Grd.ApprovingFieldIndicator = "Nazev_Firmy"
        Grd.ApprovingFieldDocument = "ID_Provereni"
        Grd.ApprovingAutoCheck = True

    End Sub


    ''' <summary>
    ''' The first load passes -1, so the list opens with only non-archived partners and, when
    ''' folders are visible, the folder tree is loaded first.
    ''' </summary>
    Private Sub Seznam_Vsechno_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Nacist(-1)
    End Sub

#Region " Event Listeners "

    ''' <summary>
    ''' The WithEvents field lets the Handles clause below receive list-change notifications raised
    ''' elsewhere in the application.
    ''' </summary>
    Private WithEvents SystemEvents As New Core.NETCore.Events.FormPrivateEventsHandler(True)

    ''' <summary>
    ''' The handler is detached before the event source is disposed, so no notification reaches a
    ''' form that is already gone.
    ''' </summary>
    Private Sub ThisDisposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        RemoveHandler SystemEvents.PrivateAddEventListChange, AddressOf peh_AddEventListChange
        SystemEvents.Dispose()
    End Sub

    ''' <summary>
    ''' Reloads the grid when a list-change notification carries this form's handle. The handle is
    ''' built as the module file name, an underscore, and the name of the method running the
    ''' comparison, which here is this handler.
    ''' </summary>
    Private Sub peh_AddEventListChange(ByVal ListHandle As String) Handles SystemEvents.PrivateAddEventListChange
        If ListHandle.Equals(Reflection.MethodBase.GetCurrentMethod().Module.Name.ToString & "_" & Reflection.MethodBase.GetCurrentMethod().Name.ToString) Then
            Nacist()
        End If
    End Sub

#End Region

#Region " Dynamic load "

    ''' <summary>
    ''' LoadedFolders marks that the folder tree has been filled once. GridLoaded marks that the
    ''' column auto-resize in Grd_OnAsyncLoadEnd has already run.
    ''' </summary>
    Private Loaded As Boolean = False, LoadedFolders As Boolean = False, GridLoaded As Boolean = False
    ''' <summary>
    ''' The folder filter read by Nacist: -1 shows non-archived partners, -2 shows archived ones, 0
    ''' or more shows members of that CRM folder, and values below -2 add no filter.
    ''' </summary>
    Private iIDSlozka As Integer = -1
    ''' <summary>
    ''' Mirrors the visibility of the folder tree. When it is False, Nacist(Integer) never loads the
    ''' tree and folder selections are ignored.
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
    ''' Folder clicks are acted on only after the initial tree load has finished, so the tree's own
    ''' setup cannot start a reload.
    ''' </summary>
    Private Sub Synaptic_Kontakty_Slozky1_FolderSelect(ByVal ID As Integer) Handles Synaptic_Kontakty_Slozky1.FolderSelect
        If ViewFolders And LoadedFolders Then
            iIDSlozka = ID
            Nacist()
        End If
    End Sub

    ''' <summary>
    ''' On the first call with folders visible, this loads the folder tree, selects the requested
    ''' folder, sets LoadedFolders and calls itself again. The second pass takes the Else branch and
    ''' stores the folder ID in iIDSlozka before reloading. Once LoadedFolders is True, every call
    ''' goes straight to the Else branch.
    ''' </summary>
    Public Sub Nacist(ByVal IDSlozka As Integer)
        If ViewFolders And Not LoadedFolders Then
            Synaptic_Kontakty_Slozky1.Nacist(-1)
            ' LoadedFolders is still False at this point, so if assigning SelectedFolder raises
            ' FolderSelect, that handler skips its reload and only the recursive call below loads
            ' the grid.
            Synaptic_Kontakty_Slozky1.SelectedFolder = IDSlozka
            LoadedFolders = True

            Nacist(IDSlozka)
        Else
            iIDSlozka = IDSlozka
            Nacist()
        End If

    End Sub

    ''' <summary>
    ''' Builds both SQL strings and starts the asynchronous grid load. Each filter wraps the
    ''' previous text as the derived table DTBL, so a later filter always sees the output of the
    ''' earlier ones. Any exception is passed to the shared error handler, and the grid keeps its
    ''' previous content.
    ''' </summary>
    Public Sub Nacist()
        Try
            Dim Qry As String = ""
            ' Nazev_Firmy joins titles, names, suffix parts, company name and the two legal-form
            ' lookups with single spaces. Each part gets ISNULL because concatenating a NULL with
            ' + in T-SQL yields NULL. Only the outer trim removes spaces, so inner gaps stay. For
            ' example, with only NazevFirmy 'Alfa' and a_Ciselnik_1.Val_1 'a.s.' set, the result
            ' is 'Alfa  a.s.' with two spaces. The WHERE keeps rows that are not branches, have a
            ' positive ID and have no parent other than -1 or 0.
            Qry = "SELECT  SYSTEM_Kontakty.ID, " &
           "           SYSTEM_Kontakty.ID_Status, " &
            "           SYSTEM_Kontakty.Archivace, " &
        "           SYSTEM_Kontakty.ID_Slozka," &
          "           SYSTEM_Kontakty.ID_Provereni," &
            "           SYSTEM_Kontakty.TypKontaktu AS Typ_Kontaktu, " &
            "           SYSTEM_Kontakty.Folders_IDs ," &
            "           SYSTEM_Kontakty.ID_Vlastnik," &
              "           LTRIM(RTRIM(LTRIM(ISNULL(SYSTEM_Kontakty.TitulPredJmenem, '')) + " &
            "            ' ' + RTRIM(LTRIM(ISNULL(SYSTEM_Kontakty.KrestniJmeno, '')))  " &
            "           + ' ' + RTRIM(LTRIM(ISNULL(SYSTEM_Kontakty.Prijmeni, ''))) + " &
            "            ' ' + RTRIM(LTRIM(ISNULL(SYSTEM_Kontakty.TitulZaJmenem, '')))  " &
          "           + ' ' + RTRIM(LTRIM(ISNULL(SYSTEM_Kontakty.Fyzicka_Pomlcka, ''))) + " &
            "            ' ' + RTRIM(LTRIM(ISNULL(SYSTEM_Kontakty.Pridomek, '')))  " &
            "           + ' ' + RTRIM(LTRIM(ISNULL(SYSTEM_Kontakty.NazevFirmy, ''))) + " &
            "            ' ' + RTRIM(LTRIM(ISNULL(a_Ciselnik_2.Val_1, '')))  " &
            "           + ' ' + RTRIM(LTRIM(ISNULL(a_Ciselnik_1.Val_1, ''))))) AS Nazev_Firmy, " &
            "           SYSTEM_Kontakty.ZaraditJako AS Zaradit_Jako, " &
            "           SYSTEM_Kontakty.Ulice AS Adresa_Ulice, " &
            "           SYSTEM_Kontakty.PSC AS Adresa_PSC, " &
            "           SYSTEM_Kontakty.Mesto AS Adresa_Mesto, " &
            "           SYSTEM_Kontakty.Okres AS Adresa_Okres, " &
            "           SYSTEM_Kontakty.Kraj AS Adresa_Kraj, " &
            "           a_Ciselnik_3.Val_1 AS Adresa_Stat, " &
            "           SYSTEM_Kontakty.ICO AS ICO_Text, " &
            "           SYSTEM_Kontakty.DIC AS DIC_Text, " &
            "           SYSTEM_Kontakty.DIC_2 AS IC_DPH, " &
            "           SYSTEM_Kontakty.Poznamka_1, " &
            "           SYSTEM_Kontakty.DatumZavedeni, " &
            "           " & Core.Translator.TSQLYesNo("isnull(SYSTEM_Kontakty.PlatceDPH,0)", "PlatceDPH") & ", " &
            "           " & Core.Translator.TSQLYesNo("isnull(SYSTEM_Kontakty.JeOdberatel,0)", "JeOdberatel") & ", " &
            "           " & Core.Translator.TSQLYesNo("isnull(SYSTEM_Kontakty.JeDodavatel,0)", "JeDodavatel") & ", " &
            "           " & Core.Translator.TSQLYesNo("isnull(SYSTEM_Kontakty.JeKonkurence,0)", "JeKonkurence") & ", " &
            "           std_Uzivatele.Uzivatel AS Uzivatel_Zavedl, " &
            "           DOPRAVA_CIS_SkupinyDoprav.NazevDopravy, " &
            "           " & Core.Translator.TSQLPaymentType("isnull(SYSTEM_Kontakty.VychoziFormaUhrady,1)", "FormaUhrady") & ", " &
            "           " & Core.Translator.TSQLDynamic("GLOBAL_Cenovehladiny.Nazev") & "  AS Cenova_Hladina, " &
            "           SYSTEM_Kontakty.JeDodavatel_Zkratka AS Zkratka_Dodavatele, " &
            "           v_KONTAKTY_Hlavnibankucet.Ucet , " &
            "           v_KONTAKTY_Hlavnibankucet.Mena," &
            "           isnull(SYSTEM_Kontakty.EshopEmails,'')  as EshopEmails, " &
            "           isnull(SYSTEM_Kontakty.OtherEmails,'') as OtherEmails, " &
            "           '(' + PROVOZOVNY_CIS_Strediska.Number + ') ' + PROVOZOVNY_CIS_Strediska.Nazev as Stredisko , " &
            "          '(' + PROVOZOVNY_CIS_Sklady.Number + ') ' + PROVOZOVNY_CIS_Sklady.Name as Sklad , " &
            "          dbo.fn_CustomerCRMFolders (system_kontakty.id) as Folders_Names," &
            "          Vlastnici.Uzivatel as Vlastnik," &
            "          CASE WHEN isnull(Slevy.Pocet,0) > 0 THEN '" & TSaver.TranslateObject("ANO") & " (' + ltrim(convert(nvarchar(4),Slevy.Pocet)) + 'x)' ELSE '" & TSaver.TranslateObject("NE") & "' END as DodatecneSlevy, " &
          "          isnull(GLOBAL_PriceAreas.Nazev,'" & TSaver.TranslateObject("(základní)") & "') as RegCenik, " &
           "          isnull(Objednavky_Skupina,'') as Objednavky_Skupina, " &
        "           " & Core.Translator.TSQLYesNo("isnull(SYSTEM_Kontakty.PevnyKurz,0)", "PevnyKurz") & ", " &
                "  				SYSTEM_Kontakty.PevnyKurzHodnota, " &
           "           " & Core.Translator.TSQLYesNo("(CASE WHEN isnull(RezimObjednavek.active,0) > 0 THEN 1 ELSE 0 END)", "Objednavky") & ", " &
                "  				CASE " &
                "				WHEN isnull(SYSTEM_Kontakty_Settings.BonusPointsType,0)=" & 0 & " THEN '" & TSaver.TranslateObject("Vypnuto") & "' " &
                "				WHEN isnull(SYSTEM_Kontakty_Settings.BonusPointsType,0)=" & 1 & " THEN '" & TSaver.TranslateObject("Systémové") & "' " &
                "				WHEN isnull(SYSTEM_Kontakty_Settings.BonusPointsType,0)=" & 2 & " THEN '" & TSaver.TranslateObject("Profil") & "' " &
                "				ELSE '' END as BonusovyProfil, " &
                 "             CASE WHEN isnull(SYSTEM_Kontakty.EshopZak_Login,'') <> '' AND isnull(SYSTEM_Kontakty.EshopZak_Heslo,'') <> '' THEN 'ANO' ELSE 'NE' END as Eshop, " &
                "				SYSTEM_Kontakty.GPSLat, " &
                "				SYSTEM_Kontakty.GPSLon," &
                  "              SYSTEM_Kontakty_CustomInfo.Osloveni" &
           " FROM       SYSTEM_Kontakty with (nolock) " &
           "           LEFT JOIN " &
           "           v_KONTAKTY_Hlavnibankucet with (nolock) " &
           "           ON v_KONTAKTY_Hlavnibankucet.ID_Kontakt = SYSTEM_Kontakty.ID " &
           "            LEFT OUTER JOIN " &
           "           DOKLADY_CIS_FormyUhrady  with (nolock) ON SYSTEM_Kontakty.VychoziFormaUhrady = " &
           "            DOKLADY_CIS_FormyUhrady.ID " &
           "            LEFT JOIN" &
           "           DOPRAVA_CIS_SkupinyDoprav ON SYSTEM_Kontakty.Doprava_Ostatni_Val = " &
           "            DOPRAVA_CIS_SkupinyDoprav.ID " &
           "            LEFT OUTER JOIN " &
           "           std_Uzivatele  with (nolock) ON SYSTEM_Kontakty.ID_Zavedl = " &
           "            std_Uzivatele.ID " &
           "            LEFT OUTER JOIN " &
           "           GLOBAL_Cenovehladiny  with (nolock)  ON SYSTEM_Kontakty.CenovaSkupina = " &
           "            GLOBAL_Cenovehladiny.ID " &
           "            LEFT OUTER JOIN " &
           "           a_Ciselnik_AnoNe a_Ciselnik_AnoNe_1  with (nolock) ON " &
           "            SYSTEM_Kontakty.JeOdberatel = a_Ciselnik_AnoNe_1.ID " &
           "            LEFT OUTER JOIN " &
           "           a_Ciselnik a_Ciselnik_3  with (nolock) ON " &
           "            SYSTEM_Kontakty.Stat = a_Ciselnik_3.ID " &
           "            LEFT OUTER JOIN " &
           "           a_Ciselnik a_Ciselnik_1 ON " &
           "            SYSTEM_Kontakty.FormaOrganizace = a_Ciselnik_1.ID " &
           "            LEFT OUTER JOIN " &
           "           a_Ciselnik a_Ciselnik_2  with (nolock) ON " &
           "            SYSTEM_Kontakty.FormaPravOsoby = a_Ciselnik_2.ID " &
           "           LEFT JOIN " &
           "           PROVOZOVNY_CIS_Strediska  with (nolock) ON " &
           "            SYSTEM_Kontakty.Eshop_IDStredisko = PROVOZOVNY_CIS_Strediska.ID " &
           "           LEFT JOIN " &
           "           PROVOZOVNY_CIS_Sklady  with (nolock) ON " &
           "            SYSTEM_Kontakty.Eshop_IDSklad = PROVOZOVNY_CIS_Sklady.ID " &
           "           LEFT JOIN " &
           "           v_UZIVATELE_Jmeno Vlastnici  with (nolock)  ON Vlastnici.ID=SYSTEM_Kontakty.ID_Vlastnik " &
        "			LEFT JOIN " &
        "	        (SELECT Count(ID) as Pocet , ID_Zakaznik,ID_Hladina FROM SYSTEM_Kontakty_Slevy  with (nolock)  GROUP BY ID_Zakaznik,ID_Hladina) Slevy " &
        "	        ON Slevy.ID_Zakaznik = SYSTEM_Kontakty.ID AND Slevy.ID_Hladina = SYSTEM_Kontakty.CenovaSkupina  " &
        "	        LEFT JOIN " &
        "	        GLOBAL_PriceAreas  with (nolock) " &
        "	        ON GLOBAL_PriceAreas.ID = SYSTEM_Kontakty.ID_Area " &
                 "          LEFT JOIN" &
                  "          (SELECT SUM(ActiveRule) as active, IDPartner FROM SYSTEM_Kontakty_settingsOrder with (nolock) GROUP BY IDPartner) as RezimObjednavek " &
                   "         ON RezimObjednavek.IDPartner = SYSTEM_Kontakty.ID" &
                   "			LEFT JOIN " &
                   " (SELECT * FROM SYSTEM_Kontakty_Settings with (nolock) WHERE isnull(IDStredisko,-1)=-1)  SYSTEM_Kontakty_Settings ON SYSTEM_Kontakty_Settings.IDPartner= SYSTEM_Kontakty.ID " &
                   "         LEFT JOIN " &
                   "         SYSTEM_Kontakty_CustomInfo with (nolock) " &
                   "         ON SYSTEM_Kontakty_CustomInfo.ID_Kontakt = SYSTEM_Kontakty.ID " &
                   "			WHERE    isnull(SYSTEM_Kontakty.Je_Provozovna,0)=0  " &
                   "			AND SYSTEM_Kontakty.ID > 0   " &
                   "			AND isnull(SYSTEM_Kontakty.ID_Materska,-1) in (-1,0)  " &
                 ""

            ' The role filter is added only when IDRole returns a positive value for the current
            ' user. Otherwise the partner query keeps every row.
            If User.IDRole(CurrentConnection.mdCurrent.User.ID) > 0 Then
                ' Each case keeps partners that match the role rule themselves, plus partners
                ' whose branches match it (through ID_Centraly). A role option not listed here
                ' leaves the query unchanged.
                Select Case User.RoleOption(CurrentConnection.mdCurrent.User.ID, User.RoleSectionFilter.Coll_Companies)
                    Case User.RoleSectionOption.AccessToEverything
                        Qry = "SELECT * FROM (" & Qry & ") DTBL   "
                    Case User.RoleSectionOption.AccessOwnOnly
                        ' AccessOwnOnly matches on ID_Vlastnik equal to the logged-in user's ID.
                        Qry = "SELECT * FROM (" & Qry & ") DTBL  WHERE ID IN (SELECT DISTINCT ID_Centraly FROM SYSTEM_Kontakty WHERE Je_Provozovna =1 AND ID_Vlastnik=" & CurrentConnection.mdCurrent.User.ID & " UNION SELECT ID FROM SYSTEM_Kontakty WHERE ID_Vlastnik=" & CurrentConnection.mdCurrent.User.ID & ") "
                    Case User.RoleSectionOption.AccessMyStore
                        ' AccessMyStore uses the store of the current session, not the store
                        ' assigned to the user.
                        Qry = "SELECT * FROM (" & Qry & ") DTBL  WHERE ID IN (SELECT DISTINCT ID_Centraly FROM SYSTEM_Kontakty WHERE Je_Provozovna =1 AND eshop_IDStredisko=" & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & " UNION SELECT ID FROM SYSTEM_Kontakty WHERE eshop_IDStredisko=" & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & ") "
                    Case User.RoleSectionOption.AccessMyStoreAndSubstores
                        ' The store set is the session store plus every store linked to it in
                        ' PROVOZOVNY_PripojeneStrediska. For example, a session store 4 with
                        ' linked stores 7 and 9 matches eshop_IDStredisko 4, 7 or 9.
                        Qry = "SELECT * FROM (" & Qry & ") DTBL  WHERE ID IN (SELECT DISTINCT ID_Centraly FROM SYSTEM_Kontakty WHERE Je_Provozovna =1 AND eshop_IDStredisko IN (SELECT " & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & " UNION SELECT ID_Stredisko_Pripojene FROM PROVOZOVNY_PripojeneStrediska WHERE ID_Stredisko=" & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & ") UNION SELECT ID FROM SYSTEM_Kontakty WHERE eshop_IDStredisko IN (SELECT " & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & " UNION SELECT ID_Stredisko_Pripojene FROM PROVOZOVNY_PripojeneStrediska WHERE ID_Stredisko=" & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & ") ) "
                    Case User.RoleSectionOption.DenySection
                        ' DenySection and the case below take the store from User.IDStredisko, the
                        ' user's assigned store, rather than from the session.
                        Qry = "SELECT * FROM (" & Qry & ") DTBL  WHERE ID IN (SELECT DISTINCT ID_Centraly FROM SYSTEM_Kontakty WHERE Je_Provozovna =1 AND eshop_IDStredisko=" & User.IDStredisko(CurrentConnection.mdCurrent.User.ID) & " UNION SELECT ID FROM SYSTEM_Kontakty WHERE eshop_IDStredisko=" & User.IDStredisko(CurrentConnection.mdCurrent.User.ID) & ") "
                    Case User.RoleSectionOption.AccessStoreAndSubstoresInStore
                        Qry = "SELECT * FROM (" & Qry & ") DTBL  WHERE ID IN (SELECT DISTINCT ID_Centraly FROM SYSTEM_Kontakty WHERE Je_Provozovna =1 AND eshop_IDStredisko IN (SELECT " & User.IDStredisko(CurrentConnection.mdCurrent.User.ID) & " UNION SELECT ID_Stredisko_Pripojene FROM PROVOZOVNY_PripojeneStrediska WHERE ID_Stredisko=" & User.IDStredisko(CurrentConnection.mdCurrent.User.ID) & ") UNION SELECT ID FROM SYSTEM_Kontakty WHERE eshop_IDStredisko IN (SELECT " & User.IDStredisko(CurrentConnection.mdCurrent.User.ID) & " UNION SELECT ID_Stredisko_Pripojene FROM PROVOZOVNY_PripojeneStrediska WHERE ID_Stredisko=" & User.IDStredisko(CurrentConnection.mdCurrent.User.ID) & ") ) "
                End Select
            End If
            ' The search bar receives the role-filtered query and returns the text that replaces
            ' it, so the search applies on top of the role filter and before the folder filter.
            Qry = IFormMainBar1.SQL_GetTextQry(Qry)
            ' A folder ID of 0 or more keeps partners linked to that CRM folder. No archive filter
            ' is added in this case, so archived members are listed too.
            If iIDSlozka > -1 Then _
                Qry = "SELECT * from (" & Qry & ") DTBL WHERE ID IN (SELECT DISTINCT IDPartner FROM SYSTEM_KONTAKTY_CRM_FolderConnection with (nolock) WHERE IDCRMFolder=" & iIDSlozka & ") "
            ' -1 keeps rows whose Archivace is 0 or NULL.
            If iIDSlozka = -1 Then _
                Qry = "SELECT * from (" & Qry & ") DTBL WHERE isnull(Archivace,0)=0 "
            ' -2 keeps only rows with Archivace = 1.
            If iIDSlozka = -2 Then _
                Qry = "SELECT * from (" & Qry & ") DTBL WHERE isnull(Archivace,0)=1 "

            ' The branch query takes its parent IDs from the finished partner query. Branches
            ' therefore appear only under partners that passed the role, search and folder
            ' filters. The inner JOIN on ID_Centraly drops any branch whose parent is not in that
            ' set.
            Dim Provoz_Qry As String =
                "SELECT    " &
                " Provozovny.ID, " &
        "           Provozovny.ID_Centraly, " &
                "           Provozovny.NazevFirmy, " &
                "           Provozovny.Ulice AS Adresa_Ulice, " &
                "            Provozovny.PSC AS Adresa_PSC, " &
                "            Provozovny.Mesto AS Adresa_Mesto, " &
                "            a_Ciselnik_3.Val_1 AS Adresa_Stat, " &
                "            Vlastnici.Uzivatel as Vlastnik," &
                "           isnull(Provozovny.Objednavky_Skupina,'') as Objednavky_Skupina, " &
                  "			Provozovny.GPSLat, " &
                "			Provozovny.GPSLon," &
                "           Provozovny.ZaraditJako as Zkratka_provozovny," &
                "           CASE WHEN isnull(Provozovny.EshopZak_Login,'') <> '' AND isnull(Provozovny.EshopZak_Heslo,'') <> '' THEN 'ANO' ELSE 'NE' END AS Eshop_provozovna," &
                "           Dopravy.NazevDopravy" &
                " FROM " &
                "      (SELECT ID FROM (" & Qry & ") DTBL ) Kontakty " &
                "           JOIN " &
                "           (SELECT ID, NazevFirmy, ID_Centraly, Objednavky_Skupina,Ulice, PSC, Mesto, Stat,ID_Vlastnik, GPSLat, GPSLon, ZaraditJako, EshopZak_Login, EshopZak_Heslo, Doprava_Ostatni_Val FROM SYSTEM_Kontakty with (nolock) WHERE isnull(SYSTEM_Kontakty.Je_Provozovna,0)=1 ) Provozovny " &
                "           ON Provozovny.ID_Centraly = Kontakty.ID " &
                "           LEFT OUTER JOIN " &
                "           a_Ciselnik a_Ciselnik_3 ON" &
                "            Provozovny.Stat = a_Ciselnik_3.ID " &
                "            LEFT JOIN" &
                "           v_UZIVATELE_Jmeno Vlastnici ON Vlastnici.ID=Provozovny.ID_Vlastnik " &
                "           LEFT JOIN " &
                "           Doprava_CIS_SkupinyDoprav Dopravy ON Dopravy.ID=Provozovny.Doprava_Ostatni_Val "

            ' Unlike the partner query, this role filter runs whatever IDRole returns. Its ID is
            ' the branch row's own ID, so a branch stays when its own ID falls in the role's ID
            ' set.
            Select Case User.RoleOption(CurrentConnection.mdCurrent.User.ID, User.RoleSectionFilter.Coll_Companies)
                Case User.RoleSectionOption.AccessToEverything
                    Provoz_Qry = "SELECT * FROM (" & Provoz_Qry & ") DTBL   "
                Case User.RoleSectionOption.AccessOwnOnly
                    Provoz_Qry = "SELECT * FROM (" & Provoz_Qry & ") DTBL  WHERE ID IN (SELECT DISTINCT ID_Centraly FROM SYSTEM_Kontakty WHERE Je_Provozovna =1 AND ID_Vlastnik=" & CurrentConnection.mdCurrent.User.ID & " UNION SELECT ID FROM SYSTEM_Kontakty WHERE ID_Vlastnik=" & CurrentConnection.mdCurrent.User.ID & ") "
                Case User.RoleSectionOption.AccessMyStore
                    Provoz_Qry = "SELECT * FROM (" & Provoz_Qry & ") DTBL  WHERE ID IN (SELECT DISTINCT ID_Centraly FROM SYSTEM_Kontakty WHERE Je_Provozovna =1 AND eshop_IDStredisko=" & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & " UNION SELECT ID FROM SYSTEM_Kontakty WHERE eshop_IDStredisko=" & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & ") "
                Case User.RoleSectionOption.AccessMyStoreAndSubstores
                    Provoz_Qry = "SELECT * FROM (" & Provoz_Qry & ") DTBL  WHERE ID IN (SELECT DISTINCT ID_Centraly FROM SYSTEM_Kontakty WHERE Je_Provozovna =1 AND eshop_IDStredisko IN (SELECT " & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & " UNION SELECT ID_Stredisko_Pripojene FROM PROVOZOVNY_PripojeneStrediska WHERE ID_Stredisko=" & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & ") UNION SELECT ID FROM SYSTEM_Kontakty WHERE eshop_IDStredisko IN (SELECT " & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & " UNION SELECT ID_Stredisko_Pripojene FROM PROVOZOVNY_PripojeneStrediska WHERE ID_Stredisko=" & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & ") ) "
                Case User.RoleSectionOption.DenySection
                    Provoz_Qry = "SELECT * FROM (" & Provoz_Qry & ") DTBL  WHERE ID IN (SELECT DISTINCT ID_Centraly FROM SYSTEM_Kontakty WHERE Je_Provozovna =1 AND eshop_IDStredisko=" & User.IDStredisko(CurrentConnection.mdCurrent.User.ID) & " UNION SELECT ID FROM SYSTEM_Kontakty WHERE eshop_IDStredisko=" & User.IDStredisko(CurrentConnection.mdCurrent.User.ID) & ") "
                Case User.RoleSectionOption.AccessStoreAndSubstoresInStore
                    Provoz_Qry = "SELECT * FROM (" & Provoz_Qry & ") DTBL  WHERE ID IN (SELECT DISTINCT ID_Centraly FROM SYSTEM_Kontakty WHERE Je_Provozovna =1 AND eshop_IDStredisko IN (SELECT " & User.IDStredisko(CurrentConnection.mdCurrent.User.ID) & " UNION SELECT ID_Stredisko_Pripojene FROM PROVOZOVNY_PripojeneStrediska WHERE ID_Stredisko=" & User.IDStredisko(CurrentConnection.mdCurrent.User.ID) & ") UNION SELECT ID FROM SYSTEM_Kontakty WHERE eshop_IDStredisko IN (SELECT " & User.IDStredisko(CurrentConnection.mdCurrent.User.ID) & " UNION SELECT ID_Stredisko_Pripojene FROM PROVOZOVNY_PripojeneStrediska WHERE ID_Stredisko=" & User.IDStredisko(CurrentConnection.mdCurrent.User.ID) & ") ) "
            End Select

            ' Sorting is the outermost wrap for both queries because SQL Server rejects ORDER BY
            ' inside a derived table without TOP. Any filter added later must go before these two
            ' lines.
            Provoz_Qry = "SELECT * FROM (" & Provoz_Qry & ") DTBL  ORDER BY NazevFirmy "
            Qry = "SELECT * FROM (" & Qry & ") DTBL  ORDER BY Nazev_Firmy "

            ' Parent rows come from Qry and child rows from Provoz_Qry, related by parent ID to
            ' child ID_Centraly. The grid raises OnAsyncLoadStart and OnAsyncLoadEnd around the
            ' load.
            Grd.LoadDataAsyncMultiBand(Qry, Provoz_Qry, "ID", "ID_Centraly", True, Me.ParentForm)

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub

#End Region


    ''' <summary>
    ''' Sets default behaviour, captions, positions and formats for both bands, then applies the
    ''' stored layout. All steps share one Try, so an exception at any line, such as a column name
    ''' missing from the query, skips every later step, including the stored layout.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles _
        Grd.InitializeLayout
        Try
            e.Layout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortSingle
            e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            e.Layout.Override.ExpansionIndicator = Infragistics.Win.UltraWinGrid.ShowExpansionIndicator.CheckOnExpand
            e.Layout.Override.AllowColSizing = Infragistics.Win.UltraWinGrid.AllowColSizing.Free

            e.Layout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
            e.Layout.Bands(0).ColHeaderLines = 2

            ' Columns 0 to 6 are hidden by position. In the current SELECT these are ID,
            ' ID_Status, Archivace, ID_Slozka, ID_Provereni, Typ_Kontaktu and Folders_IDs, so
            ' reordering the leading SELECT columns changes which ones are hidden.
            Grd.DisplayLayout.Bands(0).Columns(0).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(1).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(2).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(3).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(4).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(5).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(6).Hidden = True
            ' From here on, columns are addressed by alias. These must match the AS names in
            ' Nacist exactly.
            Grd.DisplayLayout.Bands(0).Columns("ID_Vlastnik").Hidden = True
            Grd.DisplayLayout.Bands(0).Columns("PevnyKurz").Hidden = True
            Grd.DisplayLayout.Bands(0).Columns("PevnyKurzHodnota").Hidden = True
            Grd.DisplayLayout.Bands(0).Columns("BonusovyProfil").Hidden = True
            Grd.DisplayLayout.Bands(0).Columns("Objednavky").Hidden = True
            Grd.DisplayLayout.Bands(0).Columns("Eshop").Hidden = True
            Grd.DisplayLayout.Bands(0).Columns("Osloveni").Hidden = True

            ' Captions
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
            Grd.DisplayLayout.Bands(0).Columns("DatumZavedeni").Header.Caption = "Datum" & vbNewLine & "zavedení"

            Grd.DisplayLayout.Bands(0).Columns("PlatceDPH").Header.Caption = "Plátce DPH"
            Grd.DisplayLayout.Bands(0).Columns("JeOdberatel").Header.Caption = "Je odběratel"
            Grd.DisplayLayout.Bands(0).Columns("JeDodavatel").Header.Caption = "Je dodavatel"
            Grd.DisplayLayout.Bands(0).Columns("JeKonkurence").Header.Caption = "Je konkurence"
            Grd.DisplayLayout.Bands(0).Columns("Uzivatel_Zavedl").Header.Caption = "Zavedl"
            Grd.DisplayLayout.Bands(0).Columns("NazevDopravy").Header.Caption = "Doprava/trasa"
            Grd.DisplayLayout.Bands(0).Columns("FormaUhrady").Header.Caption = "Form úhrady"
            Grd.DisplayLayout.Bands(0).Columns("Cenova_Hladina").Header.Caption = "Cenová" & vbNewLine & "hladina"
            Grd.DisplayLayout.Bands(0).Columns("Zkratka_Dodavatele").Header.Caption = "Zrkatka" & vbNewLine & "(dodavatele)"

            Grd.DisplayLayout.Bands(0).Columns("Ucet").Header.Caption = "Bankovní" & vbNewLine & "účet"
            Grd.DisplayLayout.Bands(0).Columns("Mena").Header.Caption = "Měna"
            Grd.DisplayLayout.Bands(0).Columns("Stredisko").Header.Caption = "Středisko"
            Grd.DisplayLayout.Bands(0).Columns("Folders_Names").Header.Caption = "CRM" & vbCr & "(zařazení)"
            Grd.DisplayLayout.Bands(0).Columns("Vlastnik").Header.Caption = "Vlastník" & vbNewLine & "(obchodník)"
            Grd.DisplayLayout.Bands(0).Columns("DodatecneSlevy").Header.Caption = "Dodatečné" & vbNewLine & "slevy"
            Grd.DisplayLayout.Bands(0).Columns("RegCenik").Header.Caption = "Region." & vbNewLine & "ceník"
            Grd.DisplayLayout.Bands(0).Columns("Objednavky_Skupina").Header.Caption = "Skupina" & vbNewLine & "objednávek"
            Grd.DisplayLayout.Bands(0).Columns("Sklad").Header.Caption = "Sklad"
            Grd.DisplayLayout.Bands(0).Columns("EshopEmails").Header.Caption = "Emaily" & vbNewLine & "(eshop)"
            Grd.DisplayLayout.Bands(0).Columns("OtherEmails").Header.Caption = "Emaily" & vbNewLine & "(ostatní)"
            Grd.DisplayLayout.Bands(0).Columns("PevnyKurz").Header.Caption = "Pevný kurz"
            Grd.DisplayLayout.Bands(0).Columns("PevnyKurzHodnota").Header.Caption = "Pevný kurz" & vbNewLine & "(hodnota)"
            Grd.DisplayLayout.Bands(0).Columns("BonusovyProfil").Header.Caption = "Bonusový" & vbNewLine & "profil"
            Grd.DisplayLayout.Bands(0).Columns("Objednavky").Header.Caption = "Režim" & vbNewLine & "objednávek"
            Grd.DisplayLayout.Bands(0).Columns("IC_DPH").Header.Caption = "IČ DPH"
            Grd.DisplayLayout.Bands(0).Columns("Eshop").Header.Caption = "Přístup" & vbNewLine & "do eshopu"
            Grd.DisplayLayout.Bands(0).Columns("Osloveni").Header.Caption = "Oslovení"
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


            ' DatumZavedeni shows as day.month.year with two-digit day and month. PevnyKurzHodnota
            ' always shows four decimals, so 25.5 displays as 25.5000 and 0.5 as 0.5000.
            Grd.DisplayLayout.Bands(0).Columns("DatumZavedeni").Format = "dd.MM.yyyy"
            Grd.DisplayLayout.Bands(0).Columns("PevnyKurzHodnota").Format = "#0.0000"

            Grd.DisplayLayout.Bands(0).Columns("Nazev_Firmy").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            Grd.DisplayLayout.Bands(0).Columns("Nazev_Firmy").CellAppearance.FontData.Name = "Arial"

            Grd.DisplayLayout.Bands(0).Columns("DodatecneSlevy").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            Grd.DisplayLayout.Bands(0).Columns("PevnyKurz").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            Grd.DisplayLayout.Bands(0).Columns("PevnyKurzHodnota").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

            '------------------------- Band 1 - Data

            With e.Layout.Bands(1)
                ' Band 1 holds the branch rows. Its columns 0 and 1 are the branch ID and
                ' ID_Centraly, the relation key.
                .ColHeaderLines = 2
                .Columns(0).Hidden = True
                .Columns(1).Hidden = True
                .Columns("Eshop_provozovna").Hidden = True
                .Columns("NazevDopravy").Hidden = True
                ' Captions
                .Columns("NazevFirmy").Header.Caption = Translator.LocalizedString(933)
                .Columns("Adresa_Ulice").Header.Caption = Translator.LocalizedString(935)
                .Columns("Adresa_PSC").Header.Caption = Translator.LocalizedString(936)
                .Columns("Adresa_Mesto").Header.Caption = Translator.LocalizedString(937)

                .Columns("Adresa_Stat").Header.Caption = Translator.LocalizedString(940)
                .Columns("Objednavky_Skupina").Header.Caption = Translator.LocalizedString(961)
                .Columns("Vlastnik").Header.Caption = Translator.LocalizedString(958)
                .Columns("Zkratka_provozovny").Header.Caption = "Zkratka" & vbNewLine & "provozovny"
                .Columns("Eshop_provozovna").Header.Caption = "Přístup" & vbNewLine & "do eshopu"
                .Columns("NazevDopravy").Header.Caption = "Doprava/trasa"

                .Columns("NazevFirmy").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                .Columns("NazevFirmy").CellAppearance.FontData.Name = "Arial"
            End With

            ' The stored layout is applied after the defaults above, so whatever it sets lands on
            ' top of them.
            CtlVzhled1.GridLayout.LoadVzhled(Grd, "ASDAJKSDJKS34654-s5FFE64794798aweruiwerasdf-sef-sdfwe-4544gf-45-2-10551-A")
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles _
        Grd.InitializeRow
        Try
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on load to set the initial toolbar state. Grd_OnAsyncLoadEnd and Grd_OnSelectionChange
    ''' repeat this after each load and each selection change.
    ''' </summary>
    Private Sub Seznam_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Enables toolbar tools from the current selection, judged only by the band of the first
    ''' selected row. Tools not named in a branch keep their earlier state. For example, SetVlastnik
    ''' and SetOrdersGroup are only ever enabled here, in the branch-row case.
    ''' </summary>
    Private Sub Set_Tlacitka()
        Try

            If Grd.Selected.Rows.Count > 0 Then
                ' Band 0 means a partner row is first in the selection, so partner-level actions
                ' such as Merge, Delete and price settings are enabled.
                If Grd.Selected.Rows(0).Band.Index = 0 Then
                    IToolbar1.Tools("Edit").SharedProps.Enabled = True
                    IToolbar1.Tools("Delete").SharedProps.Enabled = True

                    IToolbar1.Tools("Merge").SharedProps.Enabled = True
                    IToolbar1.Tools("GroupSetting2").SharedProps.Enabled = True
                    IToolbar1.Tools("Informace").SharedProps.Enabled = True
                    IToolbar1.Tools("SendMail").SharedProps.Enabled = True
                    IToolbar1.Tools("SetPriceArea").SharedProps.Enabled = True
                    IToolbar1.Tools("SetPriceList").SharedProps.Enabled = True

                Else
                    ' A branch row is first in the selection. Edit stays available, while delete,
                    ' merge, price settings, info and mail are disabled.
                    IToolbar1.Tools("Edit").SharedProps.Enabled = True
                    IToolbar1.Tools("Delete").SharedProps.Enabled = False

                    IToolbar1.Tools("Merge").SharedProps.Enabled = False
                    IToolbar1.Tools("GroupSetting2").SharedProps.Enabled = True
                    IToolbar1.Tools("SetVlastnik").SharedProps.Enabled = True
                    IToolbar1.Tools("SetPriceArea").SharedProps.Enabled = False
                    IToolbar1.Tools("SetPriceList").SharedProps.Enabled = False
                    IToolbar1.Tools("SetOrdersGroup").SharedProps.Enabled = True
                    IToolbar1.Tools("Informace").SharedProps.Enabled = False
                    IToolbar1.Tools("SendMail").SharedProps.Enabled = False
                End If
            Else
                ' With nothing selected, every tool that needs a row is turned off.
                IToolbar1.Tools("Edit").SharedProps.Enabled = False
                IToolbar1.Tools("Delete").SharedProps.Enabled = False
                IToolbar1.Tools("Merge").SharedProps.Enabled = False
                IToolbar1.Tools("GroupSetting2").SharedProps.Enabled = False
                IToolbar1.Tools("Informace").SharedProps.Enabled = False
                IToolbar1.Tools("SendMail").SharedProps.Enabled = False
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Opens the new-partner editor. It passes a handle made of the module file name, an underscore
    ''' and this method's name.
    ''' </summary>
    Private Sub Add()
        Partner.GetNew.Add(Reflection.MethodBase.GetCurrentMethod().Module.Name.ToString & "_" & Reflection.MethodBase.GetCurrentMethod().Name.ToString)
    End Sub

    ''' <summary>
    ''' Opens the editor for the first selected row only. Val turns the ID cell into a number before
    ''' it is passed, and the handle is built as in Add.
    ''' </summary>
    Private Sub Edit()
        Partner.GetNew.Open(Val(Grd.Selected.Rows(0).Cells("ID").Value), Reflection.MethodBase.GetCurrentMethod().Module.Name.ToString & "_" & Reflection.MethodBase.GetCurrentMethod().Name.ToString)
    End Sub

    ''' <summary>
    ''' After one confirmation, tries to delete every selected row, then reloads the grid. Results
    ''' are handled row by row: a deleted row is removed from the grid at once, and each refused row
    ''' shows its own message, so a selection with several refused rows shows several message boxes.
    ''' </summary>
    Private Sub Delete()
        Try
            If MsgboxTranslated(Translator.LocalizedString(524), MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
                Dim rowEnum As IEnumerator = Grd.Selected.Rows.All.GetEnumerator()
                Dim wc As Infragistics.Win.UltraWinGrid.UltraGridRow

                Do While (rowEnum.MoveNext())
                    wc = CType(rowEnum.Current, Infragistics.Win.UltraWinGrid.UltraGridRow)
                    ' The second argument is passed as False on every call here. The returned
                    ' DeleteResponse value alone decides what happens to the row.
                    Select Case Partner.Delete(wc.Cells("ID").Value, False)
                        Case Partner.DeleteResponse.Deleted

                            wc.Delete(False)
                        Case Partner.DeleteResponse.NotDeleted
                            MsgboxTranslated(TSaver.TranslateObject(System.Reflection.MethodBase.GetCurrentMethod.Name, "_Error", "Při odstranění záznamu došlo k chybě."), MsgBoxStyle.Information, Nothing, "")
                        Case Partner.DeleteResponse.NoApproved
                            MsgboxTranslated(TSaver.TranslateObject(System.Reflection.MethodBase.GetCurrentMethod.Name, "NoApproved", "Pro odstranění záznamu nemáte dostatečné prověření."), MsgBoxStyle.Information, Nothing, "")
                        Case Partner.DeleteResponse.NoRight
                            MsgboxTranslated(TSaver.TranslateObject(System.Reflection.MethodBase.GetCurrentMethod.Name, "NoRights", "Pro odstranění záznamu nemáte potřebné oprávnění."), MsgBoxStyle.Information, Nothing, "")
                        Case Partner.DeleteResponse.BindedToOtherTable
                            MsgboxTranslated(TSaver.TranslateObject(System.Reflection.MethodBase.GetCurrentMethod.Name, "Undeletable", "Záznam nelze odstranit protože se k němu vztahují vazby na dokumenty nebo karty zboží."), MsgBoxStyle.Information, Nothing, "")
                    End Select
                Loop
                ' The reload runs even when some rows were refused, so the grid shows what is
                ' really in the database.
                Nacist()
            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Merges the one selected partner with a partner chosen in a second picker. It stops silently
    ''' when the right check fails, and shows a message when zero or several rows are selected, when
    ''' the same partner is chosen twice, or when either ID is not positive.
    ''' </summary>
    Public Sub Sloucit()
        If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(148) Then
            Exit Sub
        End If
        If Grd.Selected.Rows.Count = 1 Then

            Dim ID_Partner1, ID_Partner2 As Integer
            ID_Partner1 = CType(Grd.Selected.Rows(0).Cells("ID").Value, Integer)
            ' The picker's returned ID is checked below: equal to the selected ID is refused, and
            ' only positive IDs on both sides reach the merge.
            ID_Partner2 = PCLInterface_Partneri.GetNew.List
            If ID_Partner2 = ID_Partner1 Then
                MsgboxTranslated(Translator.LocalizedString(967), MsgBoxStyle.Information, Nothing, "") ' Nelze sloučit partnera ke stejnému partnerovi
                Exit Sub
            End If
            If ID_Partner2 > 0 And ID_Partner1 > 0 Then
                ' The picked partner is passed first and the selected grid row second. The grid
                ' reloads only when the merge reports success.
                If Partner.SloucitPartnery(ID_Partner2, ID_Partner1) = True Then
                    MsgboxTranslated("Sloučení karet je provedeno.", MsgBoxStyle.Information, Nothing, "")
                    Nacist()
                Else
                    MsgboxTranslated("Při slučování karet došlo k chybě.", MsgBoxStyle.Exclamation, Nothing, "")
                End If
            Else
                MsgboxTranslated(Translator.LocalizedString(969), MsgBoxStyle.Information, Nothing, "") 'Nebyl zvolen partner v adresáři karet pro sloučení
            End If
        Else
            MsgboxTranslated(Translator.LocalizedString(970), MsgBoxStyle.Information, Nothing, "") ' Pro sloučení karet musíte vybrat pouze jednoho partnera
        End If
    End Sub

    Private Sub AxFindBar1_Find(ByVal e As Core.AXFindBar.FindEventRaiseBy)
        Nacist()
    End Sub

    ''' <summary>
    ''' Dispatches toolbar clicks through two Select Case blocks on the same key. No key appears in
    ''' both blocks, so at most one action runs. An Exit Sub in the first block skips the second,
    ''' which has no matching case anyway. Any exception goes to the shared error handler.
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
                    ' Export returns without exporting when the right check fails. Otherwise it
                    ' exports the grid as currently shown.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(156) Then
                        Exit Sub
                    End If
                    Core.NETCore.Exporting.DataExporter.ExportGrid(Grd)
                Case "CRMLocate"
                    ' The dialog gets the IDs of all selected rows. On OK the folder tree is
                    ' reloaded before the grid so its counts reflect the new assignments.
                    Dim o As New frmCRMZarazeni(Grd.SelectedIDs)
                    If o.ShowDialog = DialogResult.OK Then ' Update folder count
                        Synaptic_Kontakty_Slozky1.Nacist(-1)
                        Nacist()
                    End If

                Case "SendMail"
                    ' Gathers the email contacts of every selected row into one list and opens a
                    ' new message addressed to them. A progress bar is shown per row while the
                    ' list is built.
                    If Grd.Selected.Rows.Count > 0 Then

                        ' Create Mail
                        ' Get all mail addresees
                        Dim Addresses As Collections.Generic.SortedList(Of String, PartnerContactInfo) = _
                                       New Collections.Generic.SortedList(Of String, PartnerContactInfo)
                        ' The message is created with a fresh SMTP setting and empty strings, and
                        ' the recipients are passed separately in Addresses.
                        Dim message1 As New Core.NETCore.Communication.Email.EmailMessage(New Core.Settings.SMTPSetting, "", "", "")
                        ' Passed to RaiseProgress on every row. If that call sets it, the progress
                        ' display is cleared and the method returns before any message is opened.
                        Dim _firstcust As Boolean = False
                        For index0 = 0 To Grd.Selected.Rows.Count - 1
                            UserInterface.MainForm.GetNew.RaiseProgress(Grd.Selected.Rows.Count, index0 + 1, "Příprava emailu", _firstcust, True)
                            If _firstcust Then
                                UserInterface.MainForm.GetNew.RaiseProgress()
                                Exit Sub
                            End If
                            ' Contacts come from the partner ID in each selected row, and each
                            ' partner's contacts are keyed by GUID.
                            Dim dact As SortedList(Of String, PartnerContactInfo) = Core.NETCore.Partneri.Email.GetPartnerOthersEmails(CInt(Grd.Selected.Rows(index0).Cells("ID").Value))
                            ' Check if email not exists
                            For Each pci In dact.Values
                                ' Keying by GUID removes duplicates across partners. A contact
                                ' returned for two selected partners is added only once.
                                If Not Addresses.ContainsKey(pci.GUID) Then Addresses.Add(pci.GUID, pci)
                            Next
                        Next
                        UserInterface.MainForm.GetNew.RaiseProgress()
                        Core.NETCore.Communication.Email.Email.GetInterface.ShowNewMessage(message1, Addresses)
                    Else
                        MsgboxTranslated("Není vybrán zákazník.", MsgBoxStyle.Information, Nothing, "")
                    End If

            End Select

            ' Bulk settings and per-partner views. Most cases check a numbered access right first
            ' and return silently when it is refused.
            Select Case e.Tool.Key
                Case "SetVlastnik"
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(345) Then Exit Sub

                    ' The user picker returns an ID below 1 when nobody is chosen, and nothing is
                    ' changed in that case.
                    Dim ID_Vlastnik As Integer = Core.NETCore.Users.UI.List
                    If ID_Vlastnik < 1 Then ' Uzivatel nevybran Nesirit nove okno
                        Exit Sub
                    End If

                    Dim index1 As Integer
                    ' The owner is written for every selected row, partners and branches alike,
                    ' because both carry IDs from the same contacts table.
                    For index1 = 0 To Grd.Selected.Rows.Count - 1
                        Partner.IDVlastnik(Grd.Selected.Rows(index1).Cells("ID").Value) = ID_Vlastnik
                    Next
                    MsgboxTranslated("Hotovo", MsgBoxStyle.Information, Nothing, "")
                    Nacist()

                Case "SetPriceArea"
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(74) Then Exit Sub

                    ' Price area and price level below share one access right. Both treat an ID
                    ' below 1 from their picker as no choice.
                    Dim ID_Oblast As Integer = Core.NETCore.PriceAreas.UI.List(-1)
                    If ID_Oblast < 1 Then ' Uzivatel nevybran Nesirit nove okno
                        Exit Sub
                    End If

                    Dim index2 As Integer
                    For index2 = 0 To Grd.Selected.Rows.Count - 1
                        Partner.CenovaOblast(Grd.Selected.Rows(index2).Cells("ID").Value) = ID_Oblast
                    Next
                    MsgboxTranslated("Hotovo", MsgBoxStyle.Information, Nothing, "")
                    Nacist()

                Case "SetPriceList"
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(74) Then Exit Sub


                    ' Writes the chosen price level into each selected row's CenovaSkupina. The
                    ' DodatecneSlevy column counts only discounts for that level, so it can change
                    ' after the reload.
                    Dim ID_PriceLevel As Integer = Core.NETCore.PriceLevels.UI.List(-1)
                    If ID_PriceLevel < 1 Then ' Uzivatel nevybran Nesirit nove okno
                        Exit Sub
                    End If

                    Dim index2 As Integer
                    For index2 = 0 To Grd.Selected.Rows.Count - 1
                        Partner.CenovaHladina(Grd.Selected.Rows(index2).Cells("ID").Value) = ID_PriceLevel
                    Next
                    MsgboxTranslated("Hotovo", MsgBoxStyle.Information, Nothing, "")
                    Nacist()

                Case "SetOrdersGroup"
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(74) Then Exit Sub

                    ' The group is the combo's text as typed or chosen, and it is written
                    ' unchanged to every selected row.
                    Dim frm As New frmSetOrderGroup, OrderGroup = ""
                    If frm.ShowDialog = DialogResult.OK Then
                        OrderGroup = frm.cboSkupinaObjednavek.Text
                        For index3 = 0 To Grd.Selected.Rows.Count - 1
                            Partner.SkupinaObjednavek(Grd.Selected.Rows(index3).Cells("ID").Value) = OrderGroup
                        Next
                        MsgboxTranslated("Hotovo", MsgBoxStyle.Information, Nothing, "")
                        Nacist()
                    End If

                Case "CopyPriceSetting"
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(466) Then Exit Sub

                    ' The partner picked here is the source, and its price settings are copied to
                    ' each selected row.
                    Dim PartnerOriginal As Integer = Core.NETCore.Partneri.Partner.GetNew.List()
                    If PartnerOriginal > 0 Then
                        ' Each ID is added both as item and as key, so the collection holds one
                        ' entry per selected ID.
                        Dim IDs As New Collection
                        For index3 = 0 To Grd.Selected.Rows.Count - 1
                            IDs.Add(Grd.Selected.Rows(index3).Cells("ID").Value, Grd.Selected.Rows(index3).Cells("ID").Value)
                        Next
                        If IDs.Count > 0 Then
                            Core.NETCore.Partneri.Partner.CopyPriceSetting(PartnerOriginal, IDs)
                        End If
                        ' Returns without reloading the grid after the copy, and also when no
                        ' source partner was picked.
                        Exit Sub
                    End If

                Case "SetBonusProgram"
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(486) Then Exit Sub

                    Dim x As New frmSetBonus(Me.Grd.SelectedIDs)
                    If x.ShowDialog = DialogResult.OK Then
                        Nacist()
                        Exit Sub
                    End If

                Case "SetPevnyKurz"
                    ' Uses the same right number as CopyPriceSetting, with an extra False argument
                    ' to the right check.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(466, False) Then Exit Sub

                    Dim x As New frmSetPevnyKurz(Me.Grd.SelectedIDs)
                    If x.ShowDialog = DialogResult.OK Then
                        Nacist()
                        Exit Sub
                    End If

                Case "ObratVyvoj"
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(82) Then Exit Sub

                    ' Works on the first selected row only. It is refused when the partner's
                    ' approval level is higher than the user's, so a partner at level 3 is blocked
                    ' for a user at level 2 and allowed for a user at 3.
                    If Partner.Approving(Grd.Selected.Rows(0).Cells("ID").Value) > CurrentConnection.mdCurrent.User.IDApproving Then
                        MsgBox(TSaver.TranslateObject("Nemáte potřebné prověření"), MsgBoxStyle.Information)
                        Exit Sub
                    End If

                    ' The trend view opens only when the ID is not -1.
                    If Grd.Selected.Rows(0).Cells("ID").Value <> -1 Then
                        Core.NETCore.Partneri.UI.ShowUI_TurnoverTrend(CInt(Grd.Selected.Rows(0).Cells("ID").Value))
                        Exit Sub
                    End If

                Case "ZavazkyPohledavky"
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(477) Then Exit Sub

                    If Partner.Approving(Grd.Selected.Rows(0).Cells("ID").Value) > CurrentConnection.mdCurrent.User.IDApproving Then
                        MsgBox(TSaver.TranslateObject("Nemáte potřebné prověření"), MsgBoxStyle.Information)
                        Exit Sub
                    End If
                    Banka.BankovniDoklad.GetInterface.Show_ZavazkyPohledavky(CInt(Grd.Selected.Rows(0).Cells("ID").Value))

                Case "DodatecneSlevy"
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(476) Then Exit Sub
                    ' Unlike the two cases above, this one first checks that a row is selected,
                    ' then opens the overview for the first selected row as a non-modal form owned
                    ' by this form.
                    If Grd.Selected.Rows.Count = 0 Then
                        MsgboxTranslated("Není vybrán zákazník.", MsgBoxStyle.Information, Nothing, "")
                        Exit Sub
                    End If

                    Dim frm As New frmPrehledSlev(CInt(Grd.Selected.Rows(0).Cells("ID").Value))
                    Core.NETCore.UserInterface.FormManager.Show(frm, Me)

                Case "EmailsRefresh"
                    ' After confirmation, rebuilds email contacts for all non-branch partners in
                    ' the database, not only the rows shown, and then reloads the grid.
                    If MsgboxTranslated(Translator.LocalizedString(3095), MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
                        RefreshEmailsKontakt()
                        Nacist()
                    End If

                Case "ViewCustomDiscountList"
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(476) Then Exit Sub

                    ' Opens the discount list modeless, owned by the parent form, and does not
                    ' depend on the selection.
                    Dim x As New frmPrehledDodatecnychSlev
                    x.Show(Me.ParentForm)

                Case "CenAkce_Odber"

                    ' When the dialog closes with a pick (OK), the action ID and state it holds are
                    ' written for every selected row.
                    Dim x1 As New FrmCenoveAkce_Odberatel(-1)
                    If x1.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub

                    ' The chosen action and its state are read once from the dialog's inner
                    ' control, so every selected row gets the same state.
                    Dim ID_Akce = x1.CenoveAkce_Odberatel1.iIDAkce
                    For i = 0 To Grd.Selected.Rows.Count - 1
                        Ceny.Prodejni.Zakaznika.StavAkce_Odberatel(ID_Akce, Grd.Selected.Rows(i).Cells("ID").Value) = x1.CenoveAkce_Odberatel1.iStavAkce
                    Next

            End Select
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Calls UpdatePartnerEmailContacts for every contact with Je_Provozovna = 0, showing progress
    ''' as it goes. Rows where that flag is NULL are left out of both the count and the loop.
    ''' </summary>
    Private Sub RefreshEmailsKontakt()
        Dim Total As Integer = 0, Actual As Integer = 1
        ' The count runs first only to give the progress bar its total.
        Dim cmd As New SqlClient.SqlCommand("SELECT Count(ID) as Pocet FROM System_Kontakty  WHERE Je_Provozovna=0", Core.NETCore.Database.Connection)
        Total = Val(cmd.ExecuteScalar & "")
        Core.NETCore.Database.Close(cmd)
        ' With no matching rows, the method returns before opening the reader, so no empty
        ' progress bar is shown.
        If Total = 0 Then Exit Sub

        cmd = New SqlClient.SqlCommand("SELECT ID FROM System_Kontakty WHERE Je_Provozovna=0", Core.NETCore.Database.Connection)
        Dim dr As SqlClient.SqlDataReader = cmd.ExecuteReader
        While dr.Read
            ' Progress is reported on every hundredth row only, since Actual starts at 1. With 250
            ' partners it fires at 100 and 200, and the call after the loop clears it.
            If Actual Mod 100 = 0 Then UserInterface.MainForm.GetNew.RaiseProgress(Total, Actual, Translator.LocalizedString(3096))
            Core.NETCore.Partneri.Email.UpdatePartnerEmailContacts(Val(dr("ID") & ""))
            Actual += 1
        End While
        Core.NETCore.Database.Close(dr, cmd)

        UserInterface.MainForm.GetNew.RaiseProgress()
    End Sub

#Region " Grid Events "

    ''' <summary>
    ''' Re-enables the controls disabled when the load started. Column auto-sizing runs once per
    ''' form, and only when no differing stored view is active. Toolbar state is then recomputed for
    ''' the freshly loaded rows.
    ''' </summary>
    Private Sub Grd_OnAsyncLoadEnd() Handles Grd.OnAsyncLoadEnd

        Me.IFormMainBar1.Enabled = True
        Me.IToolbar1.Enabled = True
        Me.Synaptic_Kontakty_Slozky1.Enabled = True

        ' GridLoaded is set only inside this branch, so while a different stored view is active,
        ' auto-sizing stays pending for a later load.
        If Not CtlVzhled1.GridLayout.IsDifferentView Then
            If Not GridLoaded Then
                Grd.DisplayLayout.PerformAutoResizeColumns(False, Infragistics.Win.UltraWinGrid.PerformAutoSizeType.None, True)
            End If
            GridLoaded = True
        End If
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Disables search, toolbar and folder tree so no new load or row action starts while rows are
    ''' still arriving.
    ''' </summary>
    Private Sub Grd_OnAsyncLoadStart() Handles Grd.OnAsyncLoadStart

        IFormMainBar1.Enabled = False
        Me.IToolbar1.Enabled = False
        Me.Synaptic_Kontakty_Slozky1.Enabled = False

    End Sub

    ''' <summary>
    ''' A grid edit request, raised by the grid itself, opens the first selected row the same way as
    ''' the Edit tool.
    ''' </summary>
    Private Sub Grd_OnEdit() Handles Grd.OnEdit

        Edit()
    End Sub

    ''' <summary>
    ''' Keeps tool enablement in step with the band and count of the selected rows.
    ''' </summary>
    Private Sub Grd_OnSelectionChange() Handles Grd.OnSelectionChange

        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' A search reloads with the current folder filter, and the search bar's rewrite inside Nacist
    ''' applies the search text.
    ''' </summary>
    Private Sub IFormMainBar1_OnSearch() Handles IFormMainBar1.OnSearch
        Nacist()
    End Sub

#End Region

End Class
