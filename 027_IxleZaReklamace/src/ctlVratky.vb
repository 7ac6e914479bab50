' Lists return items (one grid row per VRACENKY_Polozky record) with their customer-side and
' supplier-side handling state, and carries out actions on them. Nacist builds a SELECT, narrows
' it by role, caption date and text filters and an optional partner, and hands it to Grd for
' loading. The grid's layout and row handlers then hide key columns, group the rest under three
' coloured headers and draw status icons. Toolbar clicks dispatch on the tool key: they open
' documents, record supplier steps in bulk for the selected items, build supplier lists (soupisy)
' or issue a customer credit note through Generate. Set_Tlacitka keeps tool availability matched
' to the selection and runs again after each load.
Imports Infragistics.Win.UltraWinGrid
Imports Core.NETCore
Imports Core.NETCore.ZpetneListy
Imports Core.NETCore.UserInterface

''' <summary>
''' The only field declared here is iIDPartner. Every action reads the rest of its input from the
''' current grid selection or from the database at the moment it runs, so the grid has to be loaded
''' before the toolbar code can do anything useful.
''' </summary>
Public Class ctlVratky

    ''' <summary>
    ''' Registers the caption's hidden columns, its text search columns (label, query alias) and its
    ''' date filter columns before any load, so that SQL_GetTextQry and SQL_GetDateQry in Nacist
    ''' have columns to work with. The aliases must match names produced by Nacist's query, for
    ''' example Cislo, Odberatel or Dobropis_Cislo. Nacist is not called here, so a caller has to
    ''' call one of its overloads to fill the grid. Set_Tlacitka starts with the selection-dependent
    ''' tools disabled.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'Tento požadavek je vyžadován Návrhářem formulářů Windows Form.
        InitializeComponent()

        'Doplňte jakoukoli inicializaci po volání funkce InitializeComponent().
        IxlezaCaption1.GridLayout.HiddenColumns = "ID_Doklad,ID_Polozka,ID_Doklad_Polozka,ID_Posouzeni,ID_Reseni,ID_Dobropis,ID_Kontakt,ID_Stav,CLR_1,CLR_2"
        IxlezaCaption1.AddSearchColumn("Číslo zpětného listu", "Cislo")
        IxlezaCaption1.AddSearchColumn("Odběratel", "Odberatel")
        IxlezaCaption1.AddSearchColumn("Poznámka", "Poznamka")
        IxlezaCaption1.AddSearchColumn("Číslo skupiny (kat. číslo)", "CisloSkupiny")
        IxlezaCaption1.AddSearchColumn("Skladové číslo", "CisloProduktu")
        IxlezaCaption1.AddSearchColumn("Název položky", "Nazev")
        IxlezaCaption1.AddSearchColumn("Důvod vrácení", "Duvodvraceni", False)
        IxlezaCaption1.AddSearchColumn("Původní doklad", "CisloDokladu")
        IxlezaCaption1.AddSearchColumn("Dobropis", "Dobropis_Cislo")
        IxlezaCaption1.AddDateColumn("Datum zavedení", "Datum_Zavedeni", True)
        IxlezaCaption1.AddDateColumn("Datum posouzení", "Datum_Posouzeni", False)
        IxlezaCaption1.AddDateColumn("Dobropis - datum vystavení", "Dobropis_DatumVystaveni", False)
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' -1 means no partner filter: Nacist adds the ID_Kontakt condition only when this value
    ''' differs from -1.
    ''' </summary>
    Dim iIDPartner As Integer = -1
    ''' <summary>
    ''' Setting the property does not reload the grid; Nacist(IDPartner) sets the value and reloads
    ''' in one step.
    ''' </summary>
    Public Property IDPartner() As Integer
        Get
            IDPartner = iIDPartner
        End Get
        Set(ByVal Value As Integer)
            iIDPartner = Value
        End Set
    End Property
    ''' <summary>
    ''' Stores the partner and reloads at once; passing -1 removes the partner filter on the next
    ''' query.
    ''' </summary>
    Public Sub Nacist(ByVal IDPartner As Integer)
        iIDPartner = IDPartner
        Nacist()
    End Sub
    ''' <summary>
    ''' Builds the list query in layers. Each layer wraps the previous one as a derived table, so
    ''' the next WHERE can use the inner column aliases: base SELECT plus role fragment, then the
    ''' role or středisko filter (DTBL), the caption's date and text filters, the partner filter
    ''' (DTBL3) and finally the ordering (DTBLORDER). Any exception goes to the shared error handler
    ''' instead of propagating.
    ''' </summary>
    Public Sub Nacist()
        Try
            ' The CASE expressions in the query turn codes into display text. ID_Posouzeni 1, 3
            ' and 2 become 'Uznano', 'Na kulanc' and 'Neuznáno'. ID_Reseni 1, 6, 5 and 4 become
            ' the four named solutions. Any other value, including NULL, becomes 'Nerozhodnuto'.
            ' The DOD_ flags show 'ANO' only when the stored value is 1. The fragment from
            ' SQL_ByUserRoleFilter is appended after the last join, and it receives
            ' Odberatel.ID_Vlastnik as the owner column and VRACENKY.ID_Stredisko as the středisko
            ' column.
            Dim Select_Command As String = ""

            ' Starts from VRACENKY_Polozky with LEFT joins only, so an item whose header, product,
            ' document or lookup row is missing still appears, with NULLs in those columns. The
            ' empty-string columns IcoFinished, V, D, P and F are placeholders that
            ' Grd_InitializeRow fills with icons. Poznamka joins the item note and the header
            ' note: 'Broken' and 'Urgent' give 'Broken (Urgent)', and two NULLs give ' ()'.
            ' DocGroup and ID_PuvodniDoklad turn NULL into -1, the value later code tests for.
            ' Column order matters, because Grd_InitializeLayout hides the first fifteen columns
            ' by position.
            Select_Command = "SELECT" & vbTab & vbTab & "VRACENKY.ID as ID, " _
                        & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "VRACENKY_Polozky.ID as ID_Polozka, " _
                        & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "VRACENKY_Polozky.STAV_IDStav as IDStav, " _
                        & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "VRACENKY_Polozky.ID_Doklad_Polozka , " _
                        & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "VRACENKY_Polozky.ID_Produkt, " _
                        & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "VRACENKY_Polozky.ID_Skupina, " _
                        & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "VRACENKY_Polozky.Poznamka as PoznamkaPolozka, " _
                        & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "VRACENKY.ID_Stredisko, " _
                        & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "VRACENKY.ID_Kontakt, " _
                        & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "VRACENKY.ID_Prijemce, " _
                        & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "convert(nvarchar(500), isnull(VRACENKY_Polozky.Poznamka,''))  + ' (' + isnull(VRACENKY.Poznamka,'') + ')' as Poznamka , " _
                        & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "VRACENKY_Polozky.ID_Doklad, " _
                        & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "VRACENKY_Polozky.ID_Vydejka, " _
                        & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "VRACENKY_Polozky.ID_Prijemka, " _
                        & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "VRACENKY_Polozky.RS_Dobropis_ID as ID_Dobropis, " _
                        & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "'' as IcoFinished, " _
                        & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "'' as V, " _
                        & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "'' as D, " _
                        & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "'' as P, " _
                        & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "'' as F, " _
                        & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "VRACENKY.Cislo, " _
                        & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "VRACENKY_Polozky.DT_PrijetiZbozi, " _
                        & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "VRACENKY.Datum as Datum_Zavedeni , " _
                        & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "Odberatele.Nazev as Odberatel , " _
                        & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "Produkty.Kod_Zbozi as CisloProduktu, " _
                        & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "Skupiny.Kod_Zbozi as CisloSkupiny, " _
                        & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "Dodavatele.JeDodavatel_Zkratka as Dodavatel, " _
                        & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "Skupiny.TecDoc_BrandName as Vyrobce, " _
                        & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "SKLAD_CIS_Nazvy.Nazev, " _
                        & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "VRACENKY_Polozky.Mnozstvi, " _
                        & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "PuvodniDoklad.Cislo_Dokladu as CisloDokladu, " _
                        & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "ISNULL(PuvodniPolozka.ID_Doklad, -1) as ID_PuvodniDoklad, " _
                        & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "DuvodyVraceni.Val_1 as DuvodVraceni , " _
                        & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "VRACENKY_Polozky.DT_Posouzeni as Datum_Posouzeni, " _
                        & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "CASE " _
                        & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "WHEN ID_Posouzeni = 1 THEN 'Uznano' " _
                        & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "WHEN ID_Posouzeni=3 THEN 'Na kulanc' " _
                        & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "WHEN ID_Posouzeni=2 THEN 'Neuznáno' " _
                        & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "ELSE 'Nerozhodnuto' END as Posouzeni, " _
                        & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "CASE " _
                        & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "WHEN ID_Reseni =1 THEN 'Vrácení' " _
                        & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "WHEN ID_Reseni =6 THEN 'Odkup' " _
                        & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "WHEN ID_Reseni =5 THEN 'Storno prodeje' " _
                        & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "WHEN ID_Reseni =4 THEN 'Vrácení odběrateli' " _
                        & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "ELSE 'Nerozhodnuto' " _
                        & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "END as Reseni, " _
                        & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "Dobropisy.Cislo_Dokladu as Dobropis_Cislo, " _
                        & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "Dobropisy.Datum as Dobropis_DatumVystaveni, " _
                        & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "'(' + Strediska.Number + ') ' + Strediska.Nazev as Stredisko, " _
                        & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "CASE WHEN isnull(VRACENKY_Polozky.ID_Vydejka,0) > 0 THEN 'ANO' ELSE 'NE' END as MaVydejku, " _
                        & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "CASE WHEN isnull(VRACENKY_Polozky.RS_Dobropis_ID,0) > 0 THEN 'ANO' ELSE 'NE' END as MaDobropis, " _
                        & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "VRACENKY_Stavy.Nazev as Stav,  " _
                        & "                     CASE WHEN isnull(DOD_OdeslaniSoupisu,0) = 1 THEN 'ANO' ELSE 'NE' END as DOD_OdeslaniSoupisu" & vbTab & " ," _
                        & "            DOD_OdeslaniSoupisuDatum" & vbTab & " ," _
                        & "            ISNULL(VRACENKY_Polozky.DocGroup,-1) as DocGroup," _
                        & "            CASE WHEN isnull(DOD_OdeslaniZbozi,0) = 1 THEN 'ANO' ELSE 'NE' END as DOD_OdeslaniZbozi" & vbTab & " ," _
                        & "            DOD_OdeslaniZboziDatum" & vbTab & " ," _
                        & "            CASE WHEN isnull(DOD_Posouzeni,0) = 1 THEN 'ANO' ELSE 'NE' END as DOD_Posouzeni" & vbTab & " ," _
                        & "            DOD_PosouzeniDatum" & vbTab & " ," _
                        & "            CASE WHEN isnull(DOD_IDPosouzeni,0) =1 THEN 'Uznáno' WHEN isnull(DOD_IDPosouzeni,0) =2 THEN 'Neuznáno' ELSE 'Neposouzeno'  END" & vbTab & "as DOD_PosouzeniVysledek," _
                        & "            isnull(DOD_CIS_DN.Val_1,'') as DOD_DuvodNeuznani" & vbTab & " ," _
                        & "            CASE WHEN isnull(DOD_PrijetiZbozi,0) = 1 THEN 'ANO' ELSE 'NE' END as DOD_PrijetiZbozi" & vbTab & " ," _
                        & "            DOD_PrijetiZboziDatum" & vbTab & " ," _
                        & "            DOKLADY_Dodavatele.Datum as DOD_DatumDobropisu   ," _
                        & "            DOKLADY_Dodavatele.Cislo_Dokladu as DOD_CisloDobropisu   ," _
                        & "            CASE WHEN isnull(DOD_Vyreseno,0) = 1 THEN 'ANO' ELSE 'NE' END as DOD_Vyreseno" & vbTab & " ," _
                        & "            DOD_VyresenoDatum," _
                        & "           Produkty.ID_Dodavatel," _
                        & "            Skupiny.Nazev_2 as Nazev_dodatecny " _
                        & " FROM" & vbTab & vbTab & vbTab & "VRACENKY_Polozky " _
                        & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "Left Join " _
                        & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "VRACENKY ON VRACENKY.ID=VRACENKY_Polozky.ID_Vracenka  " _
                        & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "Left Join " _
                        & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "SKLAD_Produkty Skupiny ON Skupiny.ID = VRACENKY_Polozky.ID_Skupina  " _
                        & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "Left Join " _
                        & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "SKLAD_Produkty Produkty ON Produkty.ID = VRACENKY_Polozky.ID_Produkt  " _
                        & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "Left Join " _
                        & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "SKLAD_CIS_Nazvy ON Skupiny.ID_Nazev = SKLAD_CIS_Nazvy.ID  " _
                        & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "Left Join " _
                        & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "a_Ciselnik DuvodyVraceni ON DuvodyVraceni.ID= VRACENKY_Polozky.ID_DuvodVraceni  " _
                        & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "Left Join " _
                        & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "SYSTEM_Kontakty Dodavatele ON Dodavatele.ID= Produkty.ID_Dodavatel " _
                        & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "Left Join " _
                        & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "DOKLADY PuvodniDoklad with (nolock) ON VRACENKY_Polozky.ID_Doklad = PuvodniDoklad.ID " _
                        & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "Left Join " _
                        & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "DOKLADY Dobropisy with (nolock) ON VRACENKY_Polozky.RS_Dobropis_ID = Dobropisy.ID " _
                        & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "Left Join " _
                        & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "v_KONTAKTY_Nazev Odberatele with (nolock) ON VRACENKY.ID_Kontakt = Odberatele.ID " _
                        & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "Left Join " _
                        & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "SYSTEM_Kontakty Odberatel with (nolock) ON VRACENKY.ID_Kontakt = Odberatel.ID " _
                        & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "Left Join " _
                        & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "v_UZIVATELE_Jmeno UzivatelZavedl with (nolock) ON VRACENKY.ID_Uzivatel = UzivatelZavedl.ID " _
                        & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "Left Join " _
                        & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "PROVOZOVNY_CIS_Strediska Strediska  with (nolock) ON VRACENKY.ID_Stredisko = Strediska.ID " _
                        & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "Left Join " _
                        & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "VRACENKY_Stavy with (nolock) ON VRACENKY_Polozky.STAV_IDStav = VRACENKY_Stavy.ID " _
                        & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "LEFT JOIN " _
                        & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "DOKLADY_Polozky PuvodniPolozka with (nolock) ON PuvodniPolozka.ID = VRACENKY_Polozky.ID_Doklad_Polozka  " _
                        & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "LEFT JOIN " _
                        & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "v_DOKLADY DOKLADY_Dodavatele with (nolock) ON VRACENKY_Polozky.DOD_IDDobropis = DOKLADY_Dodavatele.ID  " _
                        & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "LEFT JOIN " _
                        & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "a_Ciselnik DOD_CIS_DN with (nolock) ON VRACENKY_Polozky.DOD_IDDuvodNeuznani = DOD_CIS_DN.ID  " _
                        & vbTab & vbTab & "   " & vbTab & vbTab & "   " _
                        & Core.NETCore.Users.User.SQL_ByUserRoleFilter(True, Core.NETCore.Users.User.RoleSectionFilter.Vratky_List, "Odberatel.ID_Vlastnik", "", "VRACENKY.ID_Stredisko", "") _
                        & " " & vbTab & vbTab & "   "
            ' Users with a role (IDRole above zero) are filtered by the option their role sets for
            ' the Vratky_List section. Users without a role fall back to the
            ' ZobrazitVsechnaStrediska switch further down. Every branch wraps the query as DTBL,
            ' so ID_Stredisko and ID_Prijemce can be filtered as plain columns.
            If Core.NETCore.Users.User.IDRole(Core.CurrentConnection.mdCurrent.User.ID) > 0 Then
                Select Case Core.NETCore.Users.User.RoleOption(Core.CurrentConnection.mdCurrent.User.ID, Core.NETCore.Users.User.RoleSectionFilter.Vratky_List)
                    Case Core.NETCore.Users.User.RoleSectionOption.NoFilter
                        ' No restriction; the wrapper is still added so every branch yields the
                        ' same DTBL shape for the layers that follow.
                        Select_Command = "SELECT * FROM (" & Select_Command & ") DTBL   "
                    Case Core.NETCore.Users.User.RoleSectionOption.Vlastnik_Odberatel
                        ' Keeps returns whose recipient is a contact owned by the current user, or
                        ' the central contact (ID_Centraly) of any branch contact (Je_Provozovna =
                        ' 1) that the user owns. The user's own ID is the owner value compared
                        ' with ID_Vlastnik.
                        Select_Command = "SELECT * FROM (" & Select_Command & ") DTBL  WHERE ID_Prijemce  IN (SELECT DISTINCT ID_Centraly FROM SYSTEM_Kontakty with (nolock) WHERE Je_Provozovna =1 AND ID_Vlastnik=" & Core.CurrentConnection.mdCurrent.User.ID & " UNION SELECT ID FROM SYSTEM_Kontakty with (nolock) WHERE ID_Vlastnik=" & Core.CurrentConnection.mdCurrent.User.ID & ") "
                    Case Core.NETCore.Users.User.RoleSectionOption.OwnProvoz
                        ' Only rows of the středisko of the current session.
                        Select_Command = "SELECT * FROM (" & Select_Command & ") DTBL  WHERE ID_Stredisko =  " & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & "  "
                    Case Core.NETCore.Users.User.RoleSectionOption.OwnProvoz_Pripojene
                        ' The session středisko plus every středisko linked to it in
                        ' PROVOZOVNY_PripojeneStrediska; the UNION with a SELECT of the constant
                        ' puts the session středisko itself into the list.
                        Select_Command = "SELECT * FROM (" & Select_Command & ") DTBL  WHERE ID_Stredisko IN (SELECT " & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & " UNION SELECT ID_Stredisko_Pripojene FROM PROVOZOVNY_PripojeneStrediska with (nolock) WHERE ID_Stredisko=" & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & ") "
                    Case Core.NETCore.Users.User.RoleSectionOption.OwnStreidsko
                        ' Uses the středisko stored for the user, read through User.IDStredisko,
                        ' rather than the one of the current session.
                        Select_Command = "SELECT * FROM (" & Select_Command & ") DTBL  WHERE ID_Stredisko = " & Core.NETCore.Users.User.IDStredisko(Core.CurrentConnection.mdCurrent.User.ID) & "  "
                    Case Core.NETCore.Users.User.RoleSectionOption.OwnStredisko_Pripojene
                        ' Same as the linked-středisko case above, but anchored on the user's
                        ' stored středisko instead of the session one.
                        Select_Command = "SELECT * FROM (" & Select_Command & ") DTBL  WHERE ID_Stredisko IN (SELECT " & Core.NETCore.Users.User.IDStredisko(Core.CurrentConnection.mdCurrent.User.ID) & " UNION SELECT ID_Stredisko_Pripojene FROM PROVOZOVNY_PripojeneStrediska with (nolock) WHERE ID_Stredisko=" & Core.NETCore.Users.User.IDStredisko(Core.CurrentConnection.mdCurrent.User.ID) & ")  "
                    Case Else
                        ' Any other role option follows the same rule as users without a role:
                        ' every středisko when ZobrazitVsechnaStrediska is set, otherwise only the
                        ' session středisko.
                        If Core.NETCore.Users.User.ZobrazitVsechnaStrediska Then
                            Select_Command = "SELECT * FROM (" & Select_Command & ") DTBL   "
                        Else
                            Select_Command = "SELECT * FROM (" & Select_Command & ") DTBL  WHERE ID_Stredisko =  " & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & "  "
                        End If
                End Select
            Else
                ' Users without a role see every středisko only when ZobrazitVsechnaStrediska is
                ' set; otherwise they see rows of the session středisko.
                If Core.NETCore.Users.User.ZobrazitVsechnaStrediska Then
                    Select_Command = "SELECT * FROM (" & Select_Command & ") DTBL   "
                Else
                    Select_Command = "SELECT * FROM (" & Select_Command & ") DTBL  WHERE ID_Stredisko =  " & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & "  "
                End If
            End If

            ' The caption control takes the query built so far and returns the query to use next,
            ' first with its date filters and then with its text search, based on the columns
            ' registered in the constructor.
            Select_Command = IxlezaCaption1.SQL_GetDateQry(Select_Command)
            Select_Command = IxlezaCaption1.SQL_GetTextQry(Select_Command)

            ' The partner filter is applied after the role and caption filters, on the header
            ' contact ID_Kontakt, so it can only narrow their result further.
            If IDPartner <> -1 Then
                Dim DalsiSql As String = " WHERE ID_Kontakt=" & IDPartner & " "
                Select_Command = "SELECT * from (" & Select_Command & ") DTBL3 " & DalsiSql

            End If
            ' Ordering is the outermost layer because SQL Server does not accept ORDER BY inside a
            ' derived table without TOP; the highest item IDs come first.
            Select_Command = "SELECT * from (" & Select_Command & ") DTBLORDER ORDER BY ID_Polozka Desc "
            ' Loading is asynchronous: the OnAsyncLoadStart and OnAsyncLoadEnd handlers below
            ' disable the toolbar and caption while rows arrive and re-enable them afterwards.
            Grd.LoadDataAsync(Select_Command, True, Me.ParentForm)
            ' Runs right after the load is started, possibly before rows exist; Grd_OnAsyncLoadEnd
            ' calls it again once the data is in.
            Set_Tlacitka()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Shapes the band whenever the grid initialises its layout. It hides technical columns, builds
    ''' three header groups (general, customer handling, supplier handling), sets captions,
    ''' alignment, formats and widths, shows the note as a preview line, and then applies the stored
    ''' look. Every column named here must exist in Nacist's result; a missing one makes
    ''' Columns.Item throw, the catch reports it, and every step after the failing line is skipped.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout

        Try
            Dim Band0 As UltraGridBand = e.Layout.Bands(0)
            With Band0
                ' Positions 0 to 14 are, in query order, ID, ID_Polozka, IDStav,
                ' ID_Doklad_Polozka, ID_Produkt, ID_Skupina, PoznamkaPolozka, ID_Stredisko,
                ' ID_Kontakt, ID_Prijemce, Poznamka, ID_Doklad, ID_Vydejka, ID_Prijemka and
                ' ID_Dobropis. Adding or moving a column ahead of them in the SELECT changes which
                ' columns get hidden. The row handler and the toolbar code still read these hidden
                ' cells.
                .Columns.Item(0).Hidden = True
                .Columns.Item(1).Hidden = True
                .Columns.Item(2).Hidden = True
                .Columns.Item(3).Hidden = True
                .Columns.Item(4).Hidden = True
                .Columns.Item(5).Hidden = True
                .Columns.Item(6).Hidden = True
                .Columns.Item(7).Hidden = True
                .Columns.Item(8).Hidden = True
                .Columns.Item(9).Hidden = True
                .Columns.Item(10).Hidden = True
                .Columns.Item(11).Hidden = True
                .Columns.Item(12).Hidden = True
                .Columns.Item(13).Hidden = True
                .Columns.Item(14).Hidden = True
                ' These four columns sit after position 14 and are hidden by name; CisloProduktu
                ' and Nazev_dodatecny still receive captions, groups and alignment below.
                .Columns.Item("CisloProduktu").Hidden = True
                .Columns.Item("ID_Dodavatel").Hidden = True
                .Columns.Item("ID_PuvodniDoklad").Hidden = True
                .Columns.Item("Nazev_dodatecny").Hidden = True

                ' The Exists checks let this handler run again on a band that already holds the
                ' groups without adding them a second time.
                If Not .Groups.Exists("G_INF") Then
                    .Groups.Add("G_INF", "Obecné")
                End If
                If Not .Groups.Exists("G_ZAK") Then
                    .Groups.Add("G_ZAK", "Řešení vrácení se zákazníkem")
                End If
                If Not .Groups.Exists("G_DOD") Then
                    .Groups.Add("G_DOD", "Řešení vrácení s dodavatelem")
                End If

                ' Each group header gets its own two-colour diagonal gradient: grey for general
                ' data, green for customer handling, blue for supplier handling.
                .Groups.Item("G_INF").Header.Appearance.BackColor = System.Drawing.Color.Gainsboro
                .Groups.Item("G_INF").Header.Appearance.BackColor2 = System.Drawing.Color.Silver
                .Groups.Item("G_INF").Header.Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal

                .Groups.Item("G_ZAK").Header.Appearance.BackColor = System.Drawing.Color.Chartreuse
                .Groups.Item("G_ZAK").Header.Appearance.BackColor2 = System.Drawing.Color.LimeGreen
                .Groups.Item("G_ZAK").Header.Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal

                .Groups.Item("G_DOD").Header.Appearance.BackColor = System.Drawing.Color.SkyBlue
                .Groups.Item("G_DOD").Header.Appearance.BackColor2 = System.Drawing.Color.DodgerBlue
                .Groups.Item("G_DOD").Header.Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal

                ' The five placeholder columns become fixed 20-pixel icon cells with no auto
                ' sizing, no resizing and no row filter. Their text is the empty string from the
                ' query, so only the image set in Grd_InitializeRow carries meaning.
                .Columns.Item("IcoFinished").Width = 20
                .Columns.Item("IcoFinished").LockedWidth = True
                .Columns.Item("IcoFinished").AutoSizeMode = ColumnAutoSizeMode.None
                .Columns.Item("IcoFinished").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                .Columns.Item("IcoFinished").Header.Caption = ""
                .Columns.Item("IcoFinished").Group = .Groups.Item("G_INF")

                .Columns.Item("V").Width = 20
                .Columns.Item("V").LockedWidth = True
                .Columns.Item("V").AutoSizeMode = ColumnAutoSizeMode.None
                .Columns.Item("V").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                .Columns.Item("V").Group = .Groups.Item("G_INF")

                .Columns.Item("D").Width = 20
                .Columns.Item("D").LockedWidth = True
                .Columns.Item("D").AutoSizeMode = ColumnAutoSizeMode.None
                .Columns.Item("D").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                .Columns.Item("D").Group = .Groups.Item("G_INF")

                .Columns.Item("P").Width = 20
                .Columns.Item("P").LockedWidth = True
                .Columns.Item("P").AutoSizeMode = ColumnAutoSizeMode.None
                .Columns.Item("P").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                .Columns.Item("P").Group = .Groups.Item("G_INF")

                .Columns.Item("F").Width = 20
                .Columns.Item("F").LockedWidth = True
                .Columns.Item("F").AutoSizeMode = ColumnAutoSizeMode.None
                .Columns.Item("F").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                .Columns.Item("F").Group = .Groups.Item("G_INF")

                ' vbCrLf splits a caption over two header lines, for example 'Číslo' over 'zp.
                ' listu'; this block covers the general and customer columns, and the DOD_ block
                ' that follows covers the supplier ones.
                .Columns.Item("Cislo").Header.Caption = "Číslo" & vbCrLf & "zp. listu"
                .Columns.Item("Datum_Zavedeni").Header.Caption = "Datum" & vbCrLf & "zavedení"
                .Columns.Item("DT_PrijetiZbozi").Header.Caption = "Datum" & vbCrLf & "příjetí zboží"
                .Columns.Item("Odberatel").Header.Caption = "Odběratel"
                .Columns.Item("CisloProduktu").Header.Caption = "Skladové" & vbCrLf & "číslo"
                .Columns.Item("CisloSkupiny").Header.Caption = "Číslo skupiny" & vbCrLf & "Kat. číslo"
                .Columns.Item("Dodavatel").Header.Caption = "Dodavatel" & vbCrLf & "(zkratka)"
                .Columns.Item("Vyrobce").Header.Caption = "Výrobce"
                .Columns.Item("Nazev").Header.Caption = "Název položky"
                .Columns.Item("Mnozstvi").Header.Caption = "Množství"
                .Columns.Item("CisloDokladu").Header.Caption = "Číslo" & vbCrLf & "dokladu"
                .Columns.Item("Reseni").Header.Caption = "Způsob" & vbCrLf & "řešení"
                .Columns.Item("Posouzeni").Header.Caption = "Posouzení"
                .Columns.Item("Datum_Posouzeni").Header.Caption = "Posouzení" & vbCrLf & "(datum)"
                .Columns.Item("DuvodVraceni").Header.Caption = "Důvod" & vbCrLf & "vrácení"
                .Columns.Item("Dobropis_Cislo").Header.Caption = "Dobropis" & vbCrLf & "(číslo)"
                .Columns.Item("Dobropis_DatumVystaveni").Header.Caption = "Dobropis" & vbCrLf & "(vystavení)"
                .Columns.Item("Stredisko").Header.Caption = "Středisko"
                .Columns.Item("MaDobropis").Header.Caption = "Má" & vbCrLf & "dobropis"
                .Columns.Item("MaVydejku").Header.Caption = "Má" & vbCrLf & "výdejku"
                .Columns.Item("Stav").Header.Caption = "Stav"

                .Columns.Item("DOD_OdeslaniSoupisu").Header.Caption = "Odeslání soupisu" & vbCrLf & "(ANO/NE)"
                .Columns.Item("DOD_OdeslaniSoupisuDatum").Header.Caption = "Odeslání soupisu" & vbCrLf & "(datum)"
                ' DocGroup is the ID of the supplier list an item was put on by
                ' SetDODOdeslaniSoupisu, shown here as the list number; Grd_InitializeRow hides
                ' the cells holding -1.
                .Columns.Item("DocGroup").Header.Caption = "Číslo soupisu"
                .Columns.Item("DOD_OdeslaniZbozi").Header.Caption = "Odeslání zboží" & vbCrLf & "(ANO/NE)"
                .Columns.Item("DOD_OdeslaniZboziDatum").Header.Caption = "Odeslání zboží" & vbCrLf & "(datum)"
                .Columns.Item("DOD_Posouzeni").Header.Caption = "Posouzení" & vbCrLf & "(ANO/NE)"
                .Columns.Item("DOD_PosouzeniDatum").Header.Caption = "Posouzení" & vbCrLf & "(datum)"
                .Columns.Item("DOD_PosouzeniVysledek").Header.Caption = "Posouzení" & vbCrLf & "(výsledek)"
                .Columns.Item("DOD_DuvodNeuznani").Header.Caption = "Důvod" & vbCrLf & "neuznání"
                .Columns.Item("DOD_PrijetiZbozi").Header.Caption = "Přijetí" & vbCrLf & "zboží zpět"
                .Columns.Item("DOD_PrijetiZboziDatum").Header.Caption = "Přijetí" & vbCrLf & "zboží zpět (datum)"
                .Columns.Item("DOD_CisloDobropisu").Header.Caption = "Dobropis" & vbCrLf & "(číslo)"
                .Columns.Item("DOD_DatumDobropisu").Header.Caption = "Dobropis" & vbCrLf & "(datum)"
                .Columns.Item("DOD_Vyreseno").Header.Caption = "Vyřešeno" & vbCrLf & "(ANO/NE)"
                .Columns.Item("DOD_VyresenoDatum").Header.Caption = "Vyřešeno" & vbCrLf & "(datum)"
                .Columns.Item("Nazev_dodatecny").Header.Caption = "Název položky" & vbCrLf & "dodatečný"

                ' Group membership decides which coloured header a column sits under. Odberatel,
                ' the original document, the assessment and its date, the solution, the return
                ' reason, the customer credit note and Stav go under customer handling; the rest
                ' go under general data.
                .Columns.Item("Cislo").Group = .Groups.Item("G_INF")
                .Columns.Item("Datum_Zavedeni").Group = .Groups.Item("G_INF")
                .Columns.Item("DT_PrijetiZbozi").Group = .Groups.Item("G_INF")
                .Columns.Item("Odberatel").Group = .Groups.Item("G_ZAK")
                .Columns.Item("CisloProduktu").Group = .Groups.Item("G_INF")
                .Columns.Item("CisloSkupiny").Group = .Groups.Item("G_INF")
                .Columns.Item("Dodavatel").Group = .Groups.Item("G_INF")
                .Columns.Item("Vyrobce").Group = .Groups.Item("G_INF")
                .Columns.Item("Nazev").Group = .Groups.Item("G_INF")
                .Columns.Item("Mnozstvi").Group = .Groups.Item("G_INF")
                .Columns.Item("CisloDokladu").Group = .Groups.Item("G_ZAK")
                .Columns.Item("Reseni").Group = .Groups.Item("G_ZAK")
                .Columns.Item("Posouzeni").Group = .Groups.Item("G_ZAK")
                .Columns.Item("Datum_Posouzeni").Group = .Groups.Item("G_ZAK")
                .Columns.Item("DuvodVraceni").Group = .Groups.Item("G_ZAK")
                .Columns.Item("Dobropis_Cislo").Group = .Groups.Item("G_ZAK")
                .Columns.Item("Dobropis_DatumVystaveni").Group = .Groups.Item("G_ZAK")
                .Columns.Item("Stredisko").Group = .Groups.Item("G_INF")
                .Columns.Item("Stav").Group = .Groups.Item("G_ZAK")
                .Columns.Item("MaDobropis").Group = .Groups.Item("G_INF")
                .Columns.Item("MaVydejku").Group = .Groups.Item("G_INF")
                .Columns.Item("Nazev_dodatecny").Group = .Groups.Item("G_INF")

                ' Text columns are left-aligned, the quantity is right-aligned, and the ANO/NE
                ' flag columns are centred; the group number and the quantity are bold.
                .Columns.Item("CisloSkupiny").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
                .Columns.Item("Vyrobce").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
                .Columns.Item("Nazev").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
                .Columns.Item("Mnozstvi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Columns.Item("Reseni").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
                .Columns.Item("Posouzeni").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
                .Columns.Item("DuvodVraceni").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
                .Columns.Item("CisloSkupiny").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                .Columns.Item("Mnozstvi").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                .Columns.Item("MaDobropis").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                .Columns.Item("MaVydejku").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                .Columns.Item("Nazev_dodatecny").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left

                ' The quantity always shows two decimals (3 as 3.00, 0.5 as 0.50), with the
                ' decimal separator of the current culture; the three date columns show
                ' day.month.year.
                .Columns.Item("Mnozstvi").Format = "#0.00"
                .Columns.Item("Datum_Zavedeni").Format = "dd.MM.yyyy"
                .Columns.Item("Dobropis_DatumVystaveni").Format = "dd.MM.yyyy"
                .Columns.Item("DT_PrijetiZbozi").Format = "dd.MM.yyyy"

                .Columns.Item("Cislo").Width = 110
                .Columns.Item("Datum_Zavedeni").Width = 80
                .Columns.Item("DT_PrijetiZbozi").Width = 80
                .Columns.Item("Odberatel").Width = 150
                .Columns.Item("CisloProduktu").Width = 100
                .Columns.Item("CisloSkupiny").Width = 100
                .Columns.Item("Dodavatel").Width = 60
                .Columns.Item("Vyrobce").Width = 80
                .Columns.Item("Nazev").Width = 150
                .Columns.Item("Mnozstvi").Width = 50
                .Columns.Item("CisloDokladu").Width = 80
                .Columns.Item("Reseni").Width = 90
                .Columns.Item("Posouzeni").Width = 85
                .Columns.Item("Datum_Posouzeni").Width = 80
                .Columns.Item("DuvodVraceni").Width = 120
                .Columns.Item("Dobropis_Cislo").Width = 80
                .Columns.Item("DocGroup").Width = 100
                .Columns.Item("Dobropis_DatumVystaveni").Width = 80
                .Columns.Item("Stredisko").Width = 90
                .Columns.Item("Stav").Width = 90
                .Columns.Item("MaDobropis").Width = 50
                .Columns.Item("MaVydejku").Width = 50

                ' DocGroup and every DOD_ column go under the supplier handling header.
                .Columns.Item("DOD_OdeslaniSoupisu").Group = .Groups.Item("G_DOD")
                .Columns.Item("DOD_OdeslaniSoupisuDatum").Group = .Groups.Item("G_DOD")
                .Columns.Item("DocGroup").Group = .Groups.Item("G_DOD")
                .Columns.Item("DOD_OdeslaniZbozi").Group = .Groups.Item("G_DOD")
                .Columns.Item("DOD_OdeslaniZboziDatum").Group = .Groups.Item("G_DOD")
                .Columns.Item("DOD_Posouzeni").Group = .Groups.Item("G_DOD")
                .Columns.Item("DOD_PosouzeniDatum").Group = .Groups.Item("G_DOD")
                .Columns.Item("DOD_PosouzeniVysledek").Group = .Groups.Item("G_DOD")
                .Columns.Item("DOD_DuvodNeuznani").Group = .Groups.Item("G_DOD")
                .Columns.Item("DOD_PrijetiZbozi").Group = .Groups.Item("G_DOD")
                .Columns.Item("DOD_PrijetiZboziDatum").Group = .Groups.Item("G_DOD")
                .Columns.Item("DOD_DatumDobropisu").Group = .Groups.Item("G_DOD")
                .Columns.Item("DOD_CisloDobropisu").Group = .Groups.Item("G_DOD")
                .Columns.Item("DOD_Vyreseno").Group = .Groups.Item("G_DOD")
                .Columns.Item("DOD_VyresenoDatum").Group = .Groups.Item("G_DOD")

            End With

            ' The combined note Poznamka, hidden above by position, is shown as preview text under
            ' each row instead: up to five lines, indented 25 pixels, dark grey on white.
            e.Layout.Bands(0).AutoPreviewField = "Poznamka"
            e.Layout.Bands(0).AutoPreviewEnabled = True
            e.Layout.Bands(0).AutoPreviewMaxLines = 5
            e.Layout.Bands(0).AutoPreviewIndentation = 25
            e.Layout.Bands(0).Override.RowPreviewAppearance.ForeColor = System.Drawing.Color.DarkGray
            e.Layout.Bands(0).Override.RowPreviewAppearance.BackColor = System.Drawing.Color.White

            ' Called after all the defaults above are set, with a fixed key for this list's stored
            ' look.
            Me.IxlezaCaption1.GridLayout.LoadVzhled(Grd, "VRATKY_SEZNAM_V7_1_206")

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub

    ''' <summary>
    ''' Runs for each row as the grid binds it. Appending an empty string before Val turns DBNull
    ''' into 0, so a NULL link counts as absent. Any exception in one row is reported and does not
    ''' stop the other rows.
    ''' </summary>
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try
            ' The two named appearances are created on the first row only and then shared by every
            ' cell that needs them.
            If Not Grd.DisplayLayout.Appearances.Exists("OK") Then
                With Grd.DisplayLayout.Appearances.Add("OK")
                    .Image = My.Resources.Resources.ok_16_2
                    .ImageHAlign = Infragistics.Win.HAlign.Center
                    .ImageVAlign = Infragistics.Win.VAlign.Middle
                End With
            End If
            If Not Grd.DisplayLayout.Appearances.Exists("CLOSED") Then
                With Grd.DisplayLayout.Appearances.Add("CLOSED")
                    .Image = My.Resources.Resources.Security_16
                    .ImageHAlign = Infragistics.Win.HAlign.Center
                    .ImageVAlign = Infragistics.Win.VAlign.Middle
                End With
            End If
            ' V, P and D get the tick image when ID_Vydejka, ID_Prijemka or ID_Dobropis is above
            ' zero, so -1 and NULL both leave the cell blank. IcoFinished gets the lock image only
            ' when IDStav equals 999.
            If Val(e.Row.Cells("ID_Vydejka").Value & "") > 0 Then e.Row.Cells("V").Appearance = Grd.DisplayLayout.Appearances.Item("OK")
            If Val(e.Row.Cells("ID_Prijemka").Value & "") > 0 Then e.Row.Cells("P").Appearance = Grd.DisplayLayout.Appearances.Item("OK")
            If Val(e.Row.Cells("ID_Dobropis").Value & "") > 0 Then e.Row.Cells("D").Appearance = Grd.DisplayLayout.Appearances.Item("OK")
            If Val(e.Row.Cells("IDStav").Value & "") = 999 Then e.Row.Cells("IcoFinished").Appearance = Grd.DisplayLayout.Appearances.Item("CLOSED")
            ' A DocGroup of -1 is the query's value for an item on no list, and its cell is
            ' hidden; the Else branch shows the cell again when a row is initialised later with a
            ' real list ID.
            If Val(e.Row.Cells("DocGroup").Value & "") = -1 Then
                e.Row.Cells("DocGroup").Hidden = True
            Else
                e.Row.Cells("DocGroup").Hidden = False
            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' The load has finished: the caption and toolbar disabled at load start are re-enabled, and
    ''' the tool states are recomputed for the selection now present.
    ''' </summary>
    Private Sub Grd_OnAsyncLoadEnd() Handles Grd.OnAsyncLoadEnd
        IxlezaCaption1.Enabled = True
        UltraToolbarsManager1.Enabled = True
        Set_Tlacitka()

    End Sub

    ''' <summary>
    ''' Blocks new searches and tool clicks while rows are still loading, so no action reads a
    ''' partly filled grid.
    ''' </summary>
    Private Sub Grd_OnAsyncLoadStart() Handles Grd.OnAsyncLoadStart
        UltraToolbarsManager1.Enabled = False
        IxlezaCaption1.Enabled = False
    End Sub

    ''' <summary>
    ''' The grid's edit event opens the document for Grd.SelectedID, while the Edit tool reads the
    ''' ID cell of the first selected row directly.
    ''' </summary>
    Private Sub Grd_OnEdit() Handles Grd.OnEdit
        ZpetnyList.GetInterface.Open(Grd.SelectedID)
    End Sub

    ''' <summary>
    ''' Tool availability follows every selection change.
    ''' </summary>
    Private Sub Grd_OnSelectionChange() Handles Grd.OnSelectionChange
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' A search from the caption reloads the grid with the caption's current filters.
    ''' </summary>
    Private Sub IxlezaCaption1_OnSearch() Handles IxlezaCaption1.OnSearch
        Nacist()
    End Sub
    ''' <summary>
    ''' Enables tools from the current selection. With no selection, every listed tool is disabled.
    ''' The per-document tools look only at the first selected row: Doklad_Orig, Doklad_Dobropis and
    ''' OpenPrijemka need ID_Doklad, ID_Dobropis or ID_Prijemka above zero in that row. The empty
    ''' catch means that if any step fails, for example on a missing tool key, the tools after it
    ''' keep their previous state.
    ''' </summary>
    Private Sub Set_Tlacitka()
        Try
            If Grd.Selected.Rows.Count > 0 Then
                Me.UltraToolbarsManager1.Tools("Add_Dobropis").SharedProps.Enabled = True
                Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
                Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
                If Val(Grd.Selected.Rows(0).Cells("ID_Doklad").Value & "") > 0 Then
                    UltraToolbarsManager1.Tools("Doklad_Orig").SharedProps.Enabled = True
                Else
                    UltraToolbarsManager1.Tools("Doklad_Orig").SharedProps.Enabled = False
                End If
                If Val(Grd.Selected.Rows(0).Cells("ID_Dobropis").Value & "") > 0 Then
                    UltraToolbarsManager1.Tools("Doklad_Dobropis").SharedProps.Enabled = True
                Else
                    UltraToolbarsManager1.Tools("Doklad_Dobropis").SharedProps.Enabled = False
                End If
                If Val(Grd.Selected.Rows(0).Cells("ID_Prijemka").Value & "") > 0 Then
                    UltraToolbarsManager1.Tools("OpenPrijemka").SharedProps.Enabled = True
                Else
                    UltraToolbarsManager1.Tools("OpenPrijemka").SharedProps.Enabled = False
                End If
                UltraToolbarsManager1.Tools("mnDodavatel").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("mn_tools").SharedProps.Enabled = True
                ' TiskSoupis needs exactly one DocGroup value for the selection, and that value
                ' must not be -1. A single row on list 12 enables it; a selection whose DocGroup
                ' value is -1, or that yields two values, leaves it disabled.
                If Grd.SelectedIDs("DocGroup").Count = 1 Then
                    If Grd.SelectedIDs("DocGroup")(0) <> -1 Then
                        UltraToolbarsManager1.Tools("TiskSoupis").SharedProps.Enabled = True
                    Else
                        UltraToolbarsManager1.Tools("TiskSoupis").SharedProps.Enabled = False
                    End If
                Else
                    UltraToolbarsManager1.Tools("TiskSoupis").SharedProps.Enabled = False
                End If
            Else
                Me.UltraToolbarsManager1.Tools("Add_Dobropis").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("Doklad_Orig").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("Doklad_Dobropis").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("OpenPrijemka").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("mnDodavatel").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("mn_tools").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("TiskSoupis").SharedProps.Enabled = False
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Dispatches on the tool key. Edit and Delete use the header ID (column ID) of the first
    ''' selected row, so they act on the whole return document. The supplier steps and the unlink
    ''' tools act on every selected item ID. Each supplier step first requires at most one supplier
    ''' in the selection, and the grid reloads only when the step returns True.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "Add"
                ZpetnyList.GetInterface.Add()
            Case "Edit"
                ZpetnyList.GetInterface.Open(Grd.Selected.Rows(0).Cells("ID").Value)
            Case "Delete"
                ' Delete returns False when the document cannot be removed because some of its
                ' items cannot; the grid is then not reloaded and the user gets a message.
                If ZpetnyList.Delete(Grd.Selected.Rows(0).Cells("ID").Value) Then
                    Nacist()
                Else
                    Ixleza.Controls.UI.MsgboxTranslated("Zpětný list nelze odstranit protože nelze odstranit některé jeho položky.", MsgBoxStyle.Information, Nothing, "")
                End If
            Case "Seting"
                ' The assignment dialog is modal and is disposed as soon as it closes.
                Dim prid As New Prideleni_ZL
                prid.ShowDialog()
                prid.Dispose()

            Case "Export"
                ' Export and Add_Dobropis each start with an access-right check, 183 and 611
                ' respectively; without the right the click does nothing.
                If Core.NETCore.Users.AccessRightManager.OveritOpravneni(183) Then
                    Core.NETCore.Exporting.DataExporter.ExportGrid(Grd)
                End If
            Case "Aktualizovat"
                Nacist()
            Case "Doklad_Orig"
                Doklady.UniversalController.Open(Grd.Selected.Rows(0).Cells("ID_Doklad").Value)
            Case "Doklad_Dobropis"
                Doklady.UniversalController.Open(Grd.Selected.Rows(0).Cells("ID_Dobropis").Value)
            Case "OpenPrijemka"
                Warehouse.Prijemka.GetNew.Open(Grd.Selected.Rows(0).Cells("ID_Prijemka").Value)
            Case "Add_Dobropis"
                ' Generate runs its own checks on the selection before it creates anything.
                If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(611) Then Exit Sub
                Generate()
            Case "CreditWiz"
                Warehouse.Vydejka.GetNew.UI_ShowCreditNoteWizard()
            Case "OdeslaniSoupisuDodavateli"
                ' Sending a list takes three gates in order: a single supplier, then handling of
                ' items already on a list, and only then the new list. A No in the prompt or a
                ' cancelled dialog stops the sequence without a reload.
                If VerifySelectedSuppliersCount() Then
                    If VerifySelectedGrourDocExists(Grd.SelectedIDs("ID_Polozka")) Then
                        If SetDODOdeslaniSoupisu(Grd.SelectedIDs("ID_Polozka")) Then Nacist()
                    End If
                End If
            Case "OdeslaniZboziDodavateli"
                If VerifySelectedSuppliersCount() Then
                    If SetDODOdeslaniZbozi(Grd.SelectedIDs("ID_Polozka")) Then Nacist()
                End If
            Case "PosouzeniDodavatele"
                If VerifySelectedSuppliersCount() Then
                    If SetDODPosouzeni(Grd.SelectedIDs("ID_Polozka")) Then Nacist()
                End If
            Case "VraceniZboziDodavatelem"
                If VerifySelectedSuppliersCount() Then
                    If SetDODVraceniZbozi(Grd.SelectedIDs("ID_Polozka")) Then Nacist()
                End If
            Case "Likvidace"
                If VerifySelectedSuppliersCount() Then
                    If SetDODLikvidace(Grd.SelectedIDs("ID_Polozka")) Then Nacist()
                End If
            Case "DobropisDodavatele"
                If VerifySelectedSuppliersCount() Then
                    If SetDODDobropis(Grd.SelectedIDs("ID_Polozka")) Then Nacist()
                End If
            Case "VyreseniDodavatele"
                If VerifySelectedSuppliersCount() Then
                    If SetDODVyreseni(Grd.SelectedIDs("ID_Polozka")) Then Nacist()
                End If
            Case "TiskSoupis"
                ' Prints the one list that the selection belongs to; Set_Tlacitka enables this
                ' tool only when that DocGroup is a real list ID.
                Dim tsoup = New Tisk_Soupis(Grd.SelectedIDs("DocGroup")(0))
                tsoup.ShowDialog()
                tsoup.Dispose()
            Case "AktualizovatDokladyDodavatele"
                ' Only supervisors may run this. It refreshes the purchase numbers and dates on
                ' the supplier list rows of the selected items and reports 'Hotovo' afterwards.
                If Not Core.CurrentConnection.mdCurrent.User.IsSupervisor Then
                    Ixleza.Controls.UI.MsgboxTranslated("K této operaci je potřeba oprávnění skupiny supervisor.", MsgBoxStyle.OkOnly, Nothing, "")
                    Exit Sub
                End If
                SoupisDodavateleAktualizace()
                Ixleza.Controls.UI.MsgboxTranslated("Hotovo", MsgBoxStyle.Information, Nothing, "")
            Case "OdpojitVydejku"
                If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(610) Then Exit Sub
                ' Each unlink tool needs access right 610 and writes -1 into the chosen link of
                ' every selected item, one call per item. The reload that follows clears the
                ' matching V, D or P icon, since icons appear only for values above zero.
                For Each ID As Integer In Grd.SelectedIDs("ID_Polozka")
                    Polozka.IDVydejka(ID) = -1
                Next
                Ixleza.Controls.UI.MsgboxTranslated("Hotovo", MsgBoxStyle.Information, Nothing, "")
                Nacist()
            Case "OdpojitDobropis"
                If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(610) Then Exit Sub
                For Each ID As Integer In Grd.SelectedIDs("ID_Polozka")
                    Polozka.IDDobropis(ID) = -1
                Next
                Ixleza.Controls.UI.MsgboxTranslated("Hotovo", MsgBoxStyle.Information, Nothing, "")
                Nacist()
            Case "OdpojitPrijemku"
                If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(610) Then Exit Sub
                For Each ID As Integer In Grd.SelectedIDs("ID_Polozka")
                    Polozka.IDPrijemka(ID) = -1
                Next
                Ixleza.Controls.UI.MsgboxTranslated("Hotovo", MsgBoxStyle.Information, Nothing, "")
                Nacist()
            Case "OdpojitFakturu"

        End Select
    End Sub
    ''' <summary>
    ''' Returns True for zero or one supplier value in the selection; more than one shows a message
    ''' and stops the calling step.
    ''' </summary>
    Private Function VerifySelectedSuppliersCount() As Boolean
        If Grd.SelectedIDs("ID_Dodavatel").Count > 1 Then
            Ixleza.Controls.UI.MsgboxTranslated("Máte vybráno více různých dodavatelů. Vyberte položky pouze jednoho dodavatele.", MsgBoxStyle.Information, Nothing, "")
            Return False
        End If
        Return True
    End Function
    ''' <summary>
    ''' Decides whether the selected items may go onto a new list. If the selection's DocGroup
    ''' values are none, or only -1, no item is on a list yet and the check passes. Any other case,
    ''' for example -1 together with 12, asks whether to take the items off their current list. Yes
    ''' calls DeleteSoupis for every ID passed in, including items that had no list, and passes; No
    ''' returns False. Progress is reported per item and cleared by the RaiseProgress call with no
    ''' arguments.
    ''' </summary>
    Private Function VerifySelectedGrourDocExists(ByVal IDs As List(Of Integer)) As Boolean
        If Grd.SelectedIDs("DocGroup").Count > 0 Then
            If Grd.SelectedIDs("DocGroup").Count = 1 AndAlso Grd.SelectedIDs("DocGroup")(0) = -1 Then
                Return True
            Else
                If Ixleza.Controls.UI.MsgboxTranslated("Některé z vybraných položek ,jsou již přiřazeny k jinému zpětnému listu dodavateli. Přejete si tyto položky z původního soupisu vyjmout a přiřadit k novému soupisu ?", MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
                    Dim IDPolozka As Integer
                    For POradi As Integer = 0 To IDs.Count - 1
                        MainForm.GetNew.RaiseProgress(IDs.Count, POradi + 1, "Odstranění vazby na soupis")
                        IDPolozka = IDs.Item(POradi)
                        Me.DeleteSoupis(IDPolozka)
                    Next
                    MainForm.GetNew.RaiseProgress()
                    Return True
                Else
                    Return False
                End If
            End If
        Else
            Return True
        End If
    End Function
    ''' <summary>
    ''' Sends both statements in one batch: the item's DocGroup goes back to -1 and its rows in
    ''' VRACENKY_Soupisy_Polozky are deleted. An exception is ignored, so the caller continues
    ''' either way; the command is closed in every case.
    ''' </summary>
    Private Sub DeleteSoupis(ByVal IDPolozka As Integer)
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Core.NETCore.Database.Connection
        Try
            cmd.CommandText = "UPDATE VRACENKY_Polozky SET DocGroup=-1 WHERE ID=" & IDPolozka & " " & _
                                "DELETE FROM VRACENKY_Soupisy_Polozky WHERE ID_Polozka=" & IDPolozka

            cmd.ExecuteNonQuery()
        Catch ex As Exception
        Finally
            Core.NETCore.Database.Close(cmd)
        End Try
    End Sub
    ''' <summary>
    ''' For each selected row, recomputes the purchase numbers and dates through GetNakupInfo and
    ''' writes them to that item's existing supplier list rows. An item with no such rows is
    ''' unaffected, because UpdateSoupisPolozka only updates. The progress display is cleared in the
    ''' Finally block.
    ''' </summary>
    Private Sub SoupisDodavateleAktualizace()
        Try
            Dim ID_Dodavatel As Integer
            Dim i As Integer
            Dim ID_Polozka As Integer
            For i = 0 To Grd.Selected.Rows.Count - 1
                ID_Polozka = Grd.Selected.Rows(i).Cells("ID_Polozka").Value
                ID_Dodavatel = Grd.Selected.Rows(i).Cells("ID_Dodavatel").Value

                Dim DodInfo_Nakup As NakupInfo = Me.GetNakupInfo(ID_Polozka)
                UpdateSoupisPolozka(ID_Polozka, DodInfo_Nakup.DatumNakup, DodInfo_Nakup.CisloDokladu)
            Next
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress()
        End Try
    End Sub
    ''' <summary>
    ''' Both fields hold ';'-separated lists built by GetNakupInfo, such as 'A1;D7' for the document
    ''' numbers with their day.month.year dates.
    ''' </summary>
    Public Structure NakupInfo
        Public CisloDokladu As String
        Public DatumNakup As String
    End Structure

    ''' <summary>
    ''' Overwrites DatumNakup and DokladDodavatele on every supplier list row of the item (WHERE
    ''' ID_Polozka). Each text value goes through CorrectSQLString with a limit argument of 100
    ''' before it is placed between quotes. Errors are reported through the error handler and are
    ''' not rethrown.
    ''' </summary>
    Public Sub UpdateSoupisPolozka(ByVal IDPolozka As Integer, ByVal DatumNakup As String, ByVal DokladDodavatele As String)

        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Core.NETCore.Database.Connection
        Try
            cmd.CommandText = "UPDATE" & vbTab & vbTab & _
                                    "VRACENKY_Soupisy_Polozky " & _
                                " SET" & vbTab & vbTab & vbTab & vbTab & _
                                    "DatumNakup='" & Core.NETCore.Database.CorrectSQLString(DatumNakup, 100) & "', " & _
                                    vbTab & vbTab & vbTab & vbTab & vbTab & "DokladDodavatele='" & Core.NETCore.Database.CorrectSQLString(DokladDodavatele, 100) & "' " & _
                                " WHERE" & vbTab & vbTab & _
                                    "ID_Polozka=" & IDPolozka
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(cmd)
        End Try

    End Sub
    ''' <summary>
    ''' Fills a newly numbered supplier list. It sets the list header, inserts one row per item with
    ''' the supplier's code for the item's group and the purchase info, and optionally opens the
    ''' print dialog. The supplier is the first ID_Dodavatel value of the selection, which the
    ''' callers have limited to one. There is no catch here, so a failing insert ends the loop and
    ''' the exception reaches SetDODOdeslaniSoupisu's handler; rows inserted before the failure
    ''' stay. The progress display is cleared in every case.
    ''' </summary>
    Private Sub SoupisDodavateleGenerovani(ByVal IDSoupis As Integer, ByVal IDs As List(Of Integer), ByVal ShowPrintDialog As Boolean)
        Try
            Dim IDDodavatel As Integer = Grd.SelectedIDs("ID_Dodavatel")(0)
            Me.SoupisDodavateleUpdateHeader(IDSoupis, IDDodavatel)
            Dim i As Integer = 0
            Dim IDPolozka As Integer
            Dim KodDodavatele As String
            Dim DodInfo_Nakup As NakupInfo
            For i = 0 To IDs.Count - 1
                MainForm.GetNew.RaiseProgress(IDs.Count, i + 1, "Generování soupisu")
                IDPolozka = IDs.Item(i)
                KodDodavatele = Me.GetMinicross(IDPolozka, IDDodavatel).CiziKod
                DodInfo_Nakup = GetNakupInfo(IDPolozka)
                Me.InsertSoupisPolozka(IDSoupis, IDPolozka, KodDodavatele, DodInfo_Nakup.DatumNakup, DodInfo_Nakup.CisloDokladu)
            Next
            If ShowPrintDialog Then
                Dim tsoup As New Tisk_Soupis(IDSoupis)
                tsoup.ShowDialog()
                tsoup.Dispose()
            End If

        Finally
            Core.NETCore.UserInterface.MainForm.GetNew.RaiseProgress()
        End Try
    End Sub
    ''' <summary>
    ''' Inserts one list row, with the three texts passed through CorrectSQLString with 100. After
    ''' the command is closed, an exception propagates to the caller.
    ''' </summary>
    Public Sub InsertSoupisPolozka(ByVal IDSoupis As Integer, ByVal IDPolozka As Integer, ByVal KodDodavatel As String, ByVal DatumNakup As String, ByVal DokladDodavatele As String)
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Core.NETCore.Database.Connection
        Try
            cmd.CommandText = "INSERT INTO " & _
                                "VRACENKY_Soupisy_Polozky " & _
                                    "(DocGroup,ID_Polozka,KodDodavatele,DatumNakup,DokladDodavatele) " & _
                                "VALUES ( " & _
                                    IDSoupis & ", " & _
                                    IDPolozka & ", " & _
                                    "'" & Core.NETCore.Database.CorrectSQLString(KodDodavatel, 100) & "', " & _
                                    "'" & Core.NETCore.Database.CorrectSQLString(DatumNakup, 100) & "', " & _
                                    "'" & Core.NETCore.Database.CorrectSQLString(DokladDodavatele, 100) & "'  ) "
            cmd.ExecuteNonQuery()
        Finally
            Core.NETCore.Database.Close(cmd)
        End Try
    End Sub
    ''' <summary>
    ''' Works in two steps: GetIDskupina maps the item to its product group, then Minicross looks up
    ''' that group's code for the supplier. The result's CiziKod is what the list stores as
    ''' KodDodavatele.
    ''' </summary>
    Public Function GetMinicross(ByVal IDPolozka As Integer, ByVal IDDodavatel As Integer) As Core.NETCore.Partneri.Minicross.Minicross
        Return Core.NETCore.Partneri.Minicross.GetSupplierCodeFromIDSkupina(GetIDskupina(IDPolozka), IDDodavatel)
    End Function
    ''' <summary>
    ''' Returns the item's ID_Skupina. It returns 0 when the item does not exist or the column is
    ''' NULL, because Val reads an empty string as 0, and -1 when the query throws.
    ''' </summary>
    Public Function GetIDskupina(ByVal IDPolozka As Integer) As Integer
        Dim Result As Integer
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Core.NETCore.Database.Connection
        Try
            cmd.CommandText = "SELECT " & _
                                    "ID_Skupina " & _
                                "FROM VRACENKY_Polozky WITH (NOLOCK) " & _
                                "WHERE ID=" & IDPolozka
            Result = Val(cmd.ExecuteScalar & "")
        Catch
            Result = -1
        Finally
            Core.NETCore.Database.Close(cmd)
        End Try
        Return Result
    End Function

    ''' <summary>
    ''' Finds where the returned goods were bought. It starts from the original sales item
    ''' (ID_Doklad_Polozka), goes through the SKLAD_Karty_FIFO rows whose ItemIDOut is that item,
    ''' then via ItemIDIn to document items, their document and that document's delivery note.
    ''' Several FIFO rows give several entries.
    ''' </summary>
    Public Function GetNakupInfo(ByVal IDPolozka As Integer) As NakupInfo
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Core.NETCore.Database.Connection
        Dim dr As SqlClient.SqlDataReader = Nothing
        Dim CisloDokladu, Datum As String
        CisloDokladu = ""
        Datum = ""
        Dim Result As NakupInfo
        Try
            cmd.CommandText = "SELECT" & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & _
                                    "DOKLADY.Cislo_Dokladu , " & _
                                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "DOKLADY.Datum,  " & _
                                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "DodListy.Cislo_Dokladu as CisloDodList , " & _
                                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "DodListy.Datum as DatumDodList " & _
                                "FROM" & _
                                vbTab & vbTab & vbTab & vbTab & "VRACENKY_Polozky " & _
                                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "LEFT JOIN SKLAD_Karty_FIFO ON SKLAD_Karty_FIFO.ItemIDOut = VRACENKY_Polozky.ID_Doklad_Polozka " & _
                                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "LEFT JOIN DOKLADY_Polozky ON DOKLADY_Polozky.ID = SKLAD_Karty_FIFO.ItemIDIn " & _
                                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "LEFT JOIN DOKLADY ON DOKLADY.ID = DOKLADY_Polozky.ID_Doklad  " & _
                                        vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "LEFT JOIN DOKLADY DodListy ON DodListy.ID = DOKLADY_Polozky.ID_DodaciList" & _
                                " WHERE" & vbTab & vbTab & vbTab & _
                                        "VRACENKY_Polozky.ID = " & IDPolozka
            dr = cmd.ExecuteReader
            ' For each row, the document number is used when it is not blank, and the delivery
            ' note number otherwise, followed by ';'. The date comes from the same source and is
            ' added only when it is not NULL, so the number list and the date list can differ in
            ' length. Rows ('A1' with a date) and ('' with delivery note 'D7' and a date) give
            ' 'A1;D7;' and two dates.
            While dr.Read
                If Not Microsoft.VisualBasic.Trim(CStr(dr("Cislo_Dokladu") & "")) = "" Then
                    CisloDokladu = CisloDokladu & Microsoft.VisualBasic.Trim(CStr(dr("Cislo_Dokladu") & "")) & ";"
                    If Not IsDBNull(dr("Datum")) Then Datum = Datum & Format(CDate(dr("Datum")), "dd.MM.yyyy") & ";"
                Else
                    CisloDokladu = CisloDokladu & Microsoft.VisualBasic.Trim(CStr(dr("CisloDodList") & "")) & ";"
                    If Not IsDBNull(dr("DatumDodList")) Then Datum = Datum & Format(CDate(dr("DatumDodList")), "dd.MM.yyyy") & ";"
                End If
            End While
            ' Removes one trailing ';' from each list, so 'A1;D7;' becomes 'A1;D7'. A row with
            ' neither number still added ';', which leaves an empty entry: 'A1;;' becomes 'A1;'.
            CisloDokladu = Microsoft.VisualBasic.Trim(CisloDokladu)
            Datum = Microsoft.VisualBasic.Trim(Datum)
            If Microsoft.VisualBasic.Len(CisloDokladu) > 0 Then
                If Mid(CisloDokladu, CisloDokladu.Length, 1) = ";" Then
                    CisloDokladu = Mid(CisloDokladu, 1, CisloDokladu.Length - 1)
                End If
            End If
            If Microsoft.VisualBasic.Len(Datum) > 0 Then Datum = Mid(Datum, 1, Datum.Length - 1)
            Result.CisloDokladu = CisloDokladu
            Result.DatumNakup = Datum
        Catch ex As Exception
            ' On error both fields are empty strings and the error is reported; the reader and the
            ' command are closed either way.
            Result.CisloDokladu = ""
            Result.DatumNakup = ""
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            Core.NETCore.Database.Close(dr, cmd)
        End Try
        Return Result
    End Function

    ''' <summary>
    ''' Stamps the list header with the server's current date and time, the supplier and the current
    ''' user. An error here is ignored, and list generation carries on.
    ''' </summary>
    Private Sub SoupisDodavateleUpdateHeader(ByVal IDSoupis As Integer, ByVal IDDodavatel As Integer)
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Core.NETCore.Database.Connection
        Try
            cmd.CommandText = "UPDATE VRACENKY_Soupisy SET Datum=getdate() , ID_Dodavatel=" & IDDodavatel & ", ID_Uzivatel=" & Core.CurrentConnection.mdCurrent.User.ID & " WHERE ID=" & IDSoupis
            cmd.ExecuteNonQuery()
        Catch
        Finally
            Core.NETCore.Database.Close(cmd)
        End Try
    End Sub
    ''' <summary>
    ''' Records 'list sent' for the items and puts them on a new list. After OK, a new ID from NewID
    ''' for VRACENKY_Soupisy becomes the DocGroup of every item, written together with the sent
    ''' flag, its date and the sending method. SoupisDodavateleGenerovani then fills the list and
    ''' prints it if the dialog asks for that. True tells ToolClick to reload; a cancel or an error
    ''' returns False. The dialog is disposed and the progress display cleared on every path.
    ''' </summary>
    Private Function SetDODOdeslaniSoupisu(ByVal IDs As List(Of Integer)) As Boolean
        Dim Nastaveni As New frmDod_SetOdeslaniSoupisu
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Core.NETCore.Database.Connection
        Try
            If Nastaveni.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim IDSoupis As Integer = Core.NETCore.Database.NewID("VRACENKY_Soupisy")
                For POradi As Integer = 0 To IDs.Count - 1
                    MainForm.GetNew.RaiseProgress(IDs.Count, POradi + 1, "Ukládání nastavení")
                    ' IIf picks 1 or 0 for the flag, and either a date literal from cSQLDat or
                    ' NULL for its date, so an unchecked box also clears the stored date. The
                    ' other DOD setters below follow the same pattern.
                    cmd.CommandText = "UPDATE VRACENKY_Polozky SET " & _
                                            "DOD_OdeslaniSoupisu=" & IIf(Nastaveni.chkDOD_OdeslaniSoupisu.Checked, 1, 0) & ", " & _
                                            "DOD_OdeslaniSoupisuDatum=" & IIf(Nastaveni.chkDOD_OdeslaniSoupisu.Checked, Core.NETCore.Database.cSQLDat(Nastaveni.dtDOD_OdeslaniSoupisu.Value), "NULL") & ", " & _
                                            "DOD_OdeslaniSoupisuIDZpusob=" & Nastaveni.cboDOD_IDOdeslaniSoupis.SelectedItem.DataValue & ", " & _
                                            "DocGroup=" & IDSoupis & " " & _
                                        "where ID = " & IDs.Item(POradi)
                    cmd.ExecuteNonQuery()
                Next
                Me.SoupisDodavateleGenerovani(IDSoupis, IDs, Nastaveni.TiskSoupisu)
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Return False
        Finally
            Core.NETCore.Database.Close(cmd)
            MainForm.GetNew.RaiseProgress()
            Nastaveni.Dispose()
        End Try

    End Function
    ''' <summary>
    ''' Same pattern for 'goods sent to the supplier': the flag, its date or NULL, and the chosen
    ''' transport are written to each item. No list is created here.
    ''' </summary>
    Private Function SetDODOdeslaniZbozi(ByVal IDs As List(Of Integer)) As Boolean
        Dim Nastaveni As New frmDod_SetOdeslaniZbozi
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Core.NETCore.Database.Connection
        Try
            If Nastaveni.ShowDialog = Windows.Forms.DialogResult.OK Then
                For POradi As Integer = 0 To IDs.Count - 1
                    MainForm.GetNew.RaiseProgress(IDs.Count, POradi + 1, "Ukládání nastavení")
                    cmd.CommandText = "UPDATE VRACENKY_Polozky SET " & _
                                            "DOD_OdeslaniZbozi=" & IIf(Nastaveni.chkDOD_OdeslaniZbozi.Checked, 1, 0) & ", " & _
                                            "DOD_OdeslaniZboziDatum=" & IIf(Nastaveni.chkDOD_OdeslaniZbozi.Checked, Core.NETCore.Database.cSQLDat(Nastaveni.dtDOD_OdeslaniZbozi.Value), "NULL") & ", " & _
                                            "DOD_OdeslaniZboziIDDoprava=" & Nastaveni.cboDOD_IDOdeslaniZbozi.SelectedItem.DataValue & " " & _
                                        "where ID = " & IDs.Item(POradi)
                    cmd.ExecuteNonQuery()
                Next
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Return False
        Finally
            Core.NETCore.Database.Close(cmd)
            MainForm.GetNew.RaiseProgress()
            Nastaveni.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Stores the supplier's assessment as 1 for the Uznano option, 2 for Neuznano and 0 otherwise,
    ''' matching the query's mapping to 'Uznáno', 'Neuznáno' and 'Neposouzeno'. The rejection reason
    ''' from the combo is written with every result, not only with 2.
    ''' </summary>
    Private Function SetDODPosouzeni(ByVal IDs As List(Of Integer)) As Boolean
        Dim Nastaveni As New frmDod_SetPosouzeni
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Core.NETCore.Database.Connection
        Try
            If Nastaveni.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim VysledekPosouz As Integer = 0
                If Nastaveni.optDOD_Uznano.Checked Then
                    VysledekPosouz = 1
                ElseIf Nastaveni.optDOD_Neuznano.Checked Then
                    VysledekPosouz = 2
                Else
                    VysledekPosouz = 0
                End If
                For POradi As Integer = 0 To IDs.Count - 1
                    MainForm.GetNew.RaiseProgress(IDs.Count, POradi + 1, "Ukládání nastavení")
                    cmd.CommandText = "UPDATE VRACENKY_Polozky SET " & _
                                            "DOD_Posouzeni=" & IIf(Nastaveni.chkDOD_Posouzeni.Checked, 1, 0) & ", " & _
                                            "DOD_PosouzeniDatum=" & IIf(Nastaveni.chkDOD_Posouzeni.Checked, Core.NETCore.Database.cSQLDat(Nastaveni.dtDOD_Posouzeni.Value), "NULL") & ", " & _
                                            "DOD_IDPosouzeni=" & VysledekPosouz & ", " & _
                                            "DOD_IDDuvodNeuznani=" & Nastaveni.cboDOD_IDDuvodNeuznani.SelectedItem.DataValue & " " & _
                                        "where ID = " & IDs.Item(POradi)
                    cmd.ExecuteNonQuery()
                Next
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Return False
        Finally
            Core.NETCore.Database.Close(cmd)
            MainForm.GetNew.RaiseProgress()
            Nastaveni.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Writes the DOD_PrijetiZbozi flag and its date, which the grid shows as goods received back
    ''' from the supplier.
    ''' </summary>
    Private Function SetDODVraceniZbozi(ByVal IDs As List(Of Integer)) As Boolean
        Dim Nastaveni As New frmDod_SetVraceni
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Core.NETCore.Database.Connection
        Try
            If Nastaveni.ShowDialog = Windows.Forms.DialogResult.OK Then
                For POradi As Integer = 0 To IDs.Count - 1
                    MainForm.GetNew.RaiseProgress(IDs.Count, POradi + 1, "Ukládání nastavení")
                    cmd.CommandText = "UPDATE VRACENKY_Polozky SET " & _
                                            "DOD_PrijetiZbozi=" & IIf(Nastaveni.chkDOD_VraceniZbozi.Checked, 1, 0) & ", " & _
                                            "DOD_PrijetiZboziDatum" & vbTab & "=" & IIf(Nastaveni.chkDOD_VraceniZbozi.Checked, Core.NETCore.Database.cSQLDat(Nastaveni.dtDOD_VraceniZbozi.Value), "NULL") & " " & _
                                        "where ID = " & IDs.Item(POradi)
                    cmd.ExecuteNonQuery()
                Next
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Return False
        Finally
            Core.NETCore.Database.Close(cmd)
            MainForm.GetNew.RaiseProgress()
            Nastaveni.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Writes DOD_Likvidace and its date; the list query selects neither column, so the reloaded
    ''' grid shows no change.
    ''' </summary>
    Private Function SetDODLikvidace(ByVal IDs As List(Of Integer)) As Boolean
        Dim Nastaveni As New frmDod_SetLikvidace
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Core.NETCore.Database.Connection
        Try
            If Nastaveni.ShowDialog = Windows.Forms.DialogResult.OK Then
                For POradi As Integer = 0 To IDs.Count - 1
                    MainForm.GetNew.RaiseProgress(IDs.Count, POradi + 1, "Ukládání nastavení")
                    cmd.CommandText = "UPDATE VRACENKY_Polozky SET " & _
                                            "DOD_Likvidace=" & IIf(Nastaveni.chkDOD_Likvidace.Checked, 1, 0) & ", " & _
                                            "DOD_LikvidaceDatum" & vbTab & "=" & IIf(Nastaveni.chkDOD_Likvidace.Checked, Core.NETCore.Database.cSQLDat(Nastaveni.dtDOD_Likvidace.Value), "NULL") & " " & _
                                        "where ID = " & IDs.Item(POradi)
                    cmd.ExecuteNonQuery()
                Next
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Return False
        Finally
            Core.NETCore.Database.Close(cmd)
            MainForm.GetNew.RaiseProgress()
            Nastaveni.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Marks the items as resolved with the supplier; unchecking the box clears both the flag and
    ''' the date.
    ''' </summary>
    Private Function SetDODVyreseni(ByVal IDs As List(Of Integer)) As Boolean
        Dim Nastaveni As New frmDod_SetVyreseni
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Core.NETCore.Database.Connection
        Try
            If Nastaveni.ShowDialog = Windows.Forms.DialogResult.OK Then
                For POradi As Integer = 0 To IDs.Count - 1
                    MainForm.GetNew.RaiseProgress(IDs.Count, POradi + 1, "Ukládání nastavení")
                    cmd.CommandText = "UPDATE VRACENKY_Polozky SET " & _
                                            "DOD_Vyreseno" & vbTab & "=" & IIf(Nastaveni.chkVyresenoDodavatel.Checked, 1, 0) & ", " & _
                                            "DOD_VyresenoDatum=" & IIf(Nastaveni.chkVyresenoDodavatel.Checked, Core.NETCore.Database.cSQLDat(Nastaveni.dtVyresenoDodavatel.Value), "NULL") & " " & _
                                        "where ID = " & IDs.Item(POradi)
                    cmd.ExecuteNonQuery()
                Next
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Return False
        Finally
            Core.NETCore.Database.Close(cmd)
            MainForm.GetNew.RaiseProgress()
            Nastaveni.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Links the items to a supplier credit note. The supplier comes from the first selected row,
    ''' and Doklady.UI.ListItem returns a document ID for it. Only an ID above zero is written to
    ''' DOD_IDDobropis of each item, and the list query joins that ID to show the supplier credit
    ''' note's number and date. An ID of zero or below returns False and writes nothing.
    ''' </summary>
    Private Function SetDODDobropis(ByVal IDs As List(Of Integer)) As Boolean
        Dim Nastaveni As New frmDod_SetOdeslaniSoupisu
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = Core.NETCore.Database.Connection
        Try
            Dim IDDodavatel As Integer = Val(Grd.Selected.Rows(0).Cells("ID_Dodavatel").Value & "")
            Dim IDDobropisDodavatel As Integer = Doklady.UI.ListItem(IDDodavatel, -1, True, False, False, False, False, -1)
            If IDDobropisDodavatel > 0 Then
                For POradi As Integer = 0 To IDs.Count - 1
                    MainForm.GetNew.RaiseProgress(IDs.Count, POradi + 1, "Ukládání nastavení")
                    cmd.CommandText = "UPDATE VRACENKY_Polozky SET DOD_IDDobropis=" & IDDobropisDodavatel & "  where ID = " & IDs.Item(POradi)
                    cmd.ExecuteNonQuery()
                Next
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Return False
        Finally
            Core.NETCore.Database.Close(cmd)
            MainForm.GetNew.RaiseProgress()
        End Try
    End Function

    ''' <summary>
    ''' Checks every selected item before a customer credit note is issued. The solution must be
    ''' Return_Refund, there must be no příjemka link (the code treats one as a buy-back) and no
    ''' credit note yet, and the config may block items without an original document. Finally, an
    ''' original document item or a výdejka must exist. The výdejka, příjemka and credit note links
    ''' are read from Polozka rather than from the grid. The first failed check shows a message
    ''' naming the item by CisloSkupiny and Vyrobce and returns False, so Generate creates nothing.
    ''' </summary>
    Private Function OveritPolozkyDobropisu() As Boolean
        For pr As Integer = 0 To Grd.Selected.Rows.Count - 1
            Dim iIDProdukt As Integer = Grd.Selected.Rows(pr).Cells("ID_Produkt").Value
            Dim iIDRS_Polozka As Integer = Grd.Selected.Rows(pr).Cells("ID_Polozka").Value
            Dim iIDPuvodniDokladPolozka As Integer = Grd.Selected.Rows(pr).Cells("ID_Doklad_Polozka").Value
            Dim iIDVydejka As Integer = Polozka.IDVydejka(iIDRS_Polozka)
            Dim iIDPrijemka = Polozka.IDPrijemka(iIDRS_Polozka)
            Dim iIDDobropis As Integer = Polozka.IDDobropis(iIDRS_Polozka)
            Dim iIDPuvodniDoklad As Integer = Grd.Selected.Rows(pr).Cells("ID_PuvodniDoklad").Value
            Dim ZaznamPolozky As String = "POLOŽKA: " & Grd.Selected.Rows(pr).Cells("CisloSkupiny").Value & " " & Grd.Selected.Rows(pr).Cells("Vyrobce").Value & vbCrLf & vbCrLf

            If Not Core.NETCore.ZpetneListy.Polozka.IDReseni(iIDRS_Polozka) = Core.NETCore.ZpetneListy.Enums.Solution.Return_Refund Then
                Ixleza.Controls.UI.MsgboxTranslated(ZaznamPolozky & "Položka nemá nastaveno řešení 'VRATKA (dobropis)'. Dobropis lze vystavit pouze k položkám u kterých je nastaveno řešení 'VRATKA (dobropis)'.", MsgBoxStyle.Information, Nothing, "")
                Return False
            End If
            If iIDPrijemka > 0 Then
                Ixleza.Controls.UI.MsgboxTranslated(ZaznamPolozky & "Položka je nastavena jako odkup a nelze k ní vystavit dobropis.", MsgBoxStyle.Information, Nothing, "")
                Return False
            End If

            If iIDDobropis > 0 Then
                Ixleza.Controls.UI.MsgboxTranslated(ZaznamPolozky & "K položce je již vystaven dobropis a nelze k ní vystavit dobropis nový.", MsgBoxStyle.Information, Nothing, "")
                Return False
            End If
            'dobropis k nevyfakturovaným položkám je blokován
            If iIDPuvodniDoklad < 1 Then
                ' iIDPuvodniDoklad comes from the query's ID_PuvodniDoklad, which is -1 when the
                ' item has no original document item; only then is the blocking setting consulted.
                If Core.Config.[Global].Documents.Output.O.BlockCorrectionWithNonInvoicedItems Then
                    Ixleza.Controls.UI.MsgboxTranslated(ZaznamPolozky & "Dobropis k nevyfakturovaným položkám je blokován.", MsgBoxStyle.Information, Nothing, "")
                    Return False
                End If
            End If
            'mám vyúčtovanou prodejku -- IDPůvodní PolozkaDokladu -- dobropis
            'prodejka ještě neexistuje -- jsou zapsány pouze položky dokladu ve statutu zakázka (IDPůvodníPolozkaDokladu)
            'neexistuje ani doklad, zboží bylo rovnou vráceno na sklad. Tehdy se vystavuje dobropis z položky skladu vráceného zboží.
            If iIDPuvodniDokladPolozka < 1 And iIDVydejka < 1 Then
                ' Without an original document item or a výdejka, Generate has nothing to attach
                ' or copy into the credit note, so the item is rejected here.
                Ixleza.Controls.UI.MsgboxTranslated(ZaznamPolozky & "Položka nemá přímou vazbu na položku původního dokladu a zároveň není vytvořena příjemka na sklad vráceného zboží. Nejdříve k položce vytvořte příjemku na sklad vráceného zboží.", MsgBoxStyle.Information, Nothing, "")
                Return False
            End If

        Next
        Return True
    End Function

    ''' <summary>
    ''' Vystavení dobropisu na připojenou výdejku.
    ''' </summary>
    ''' <remarks>Nejdříve otestovat jestli je možné vystavit dobropis na zvolenou(é) položky.</remarks>
    Public Sub Generate()
        'Zjistit jestli je vybráno více zákazníků. V takovém případě nelze automaticky jeden dobropis vystavit na  více zákazníků.
        If Not TestJedenZakaznik() Then
            Ixleza.Controls.UI.MsgboxTranslated("Musí být označeny pouze položky jednoho odběratele.", MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        End If
        'Otestovat položky před vystavením dobropisu
        If Not OveritPolozkyDobropisu() Then Exit Sub
        ' Both checks above must pass, and then the user must confirm localized text 541 with Yes,
        ' before anything is written.
        If Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(541), MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub

        'Vystavit dobropis na zákazníka
        Dim mOption As New Core.NETCore.Doklady.Vydane.Doklad.CreateOptions
        ' The credit note goes to the customer of the first selected row, as both partner and
        ' recipient, with cash payment. IDOriginDocument comes from Grd.SelectedID for ID_Doklad.
        ' TestJedenZakaznik has already made every selected row share that customer.
        With mOption
            .DruhDokladu = Core.NETCore.Doklady.Vydane.Enums.Druhy.Dobropis_Vydany
            .IDPartner = CInt(Grd.Selected.Rows(0).Cells("ID_Kontakt").Value)
            .IDPrijemce = CInt(Grd.Selected.Rows(0).Cells("ID_Kontakt").Value)
            .IDFormaUhrady = Core.NETCore.Payments.Enums.PaymentTypes.Cash
            .IDOriginDocument = Grd.SelectedID("ID_Doklad")
        End With
        ' Create returns the new document ID; zero or below means creation failed, and only a
        ' message follows.
        Dim iIDDobropis As Integer = Doklady.Vydane.Doklad.Create(mOption)
        If iIDDobropis > 0 Then
            ' Maps each credit note item created below to its return item, so that after the stock
            ' write each return item can be linked to the stock document of its credit note item.
            Dim slIDDokladyVydejky As New SortedList(Of Integer, Integer)
            Dim iIDPolozkaDobropisu, iIDVydejka As Integer
            For pr As Integer = 0 To Grd.Selected.Rows.Count - 1

                Dim iIDRSPolozka As Integer = Grd.Selected.Rows(pr).Cells("ID").Value
                Dim iIDProdukt As Integer = Grd.Selected.Rows(pr).Cells("ID_Produkt").Value
                Dim iIDRS_Polozka As Integer = Grd.Selected.Rows(pr).Cells("ID_Polozka").Value
                Dim iIDPuvodniDokladPolozka As Integer = Grd.Selected.Rows(pr).Cells("ID_Doklad_Polozka").Value

                iIDVydejka = Polozka.IDVydejka(iIDRS_Polozka)

                ' Currency of the original document, found by looking up the document of the
                ' original item.
                Dim IDMenaVDokladu As Integer = Doklady.Vydane.Doklad.IDMenaCizi(Doklady.Vydane.Polozka.IDDoklad(iIDPuvodniDokladPolozka))
                'Ale v dokladu už byla vystavena výdejka
                If iIDVydejka > 0 Then
                    ' The item is already booked on a výdejka: that stock document is attached to
                    ' the credit note as it is, and the return item is marked with the credit
                    ' note.
                    Warehouse.Vydejka.VydejkaDoDokladu(iIDDobropis, iIDVydejka)
                    Polozka.IDDobropis(iIDRS_Polozka) = iIDDobropis
                ElseIf iIDPuvodniDokladPolozka > 0 Then
                    'Není zatím vystavená výdejka ale chci vystavit dobropis
                    'Založit položku
                    iIDPolozkaDobropisu = -1
                    ' There is no výdejka yet, but an original item exists, so a credit note item
                    ' is created. Its quantity comes from the return item. Stock card, unit, unit
                    ' prices before and after discount, stock price, discount percent and seller
                    ' come from the original item, in the original document's currency. Prices
                    ' count as including VAT unless the credit note's TypCeny is Bez_Dane.
                    Dim dblMnozstvi As Double = Polozka.Mnozstvi(iIDRS_Polozka)
                    Dim iIDSkladKarta As Integer = Doklady.Vydane.Polozka.IDSkladKarta(iIDPuvodniDokladPolozka)
                    Dim iIDMJ As Integer = Doklady.Vydane.Polozka.IDMernaJednotka(iIDPuvodniDokladPolozka)
                    Dim dblCenaMJCiziSPDPH As Double = Doklady.Vydane.Polozka.CenaMJCiziPoSleve(iIDPuvodniDokladPolozka)
                    Dim dblCenaMJCizi As Double = Doklady.Vydane.Polozka.CenaMJCizi(iIDPuvodniDokladPolozka)
                    Dim dblCenaMJSklad As Double = Doklady.Vydane.Polozka.CenaMJSkladova(iIDPuvodniDokladPolozka)
                    Dim dblSleva As Double = Doklady.Vydane.Polozka.SlevaProcenta(iIDPuvodniDokladPolozka)
                    Dim blnJePDPH As Boolean = IIf(Doklady.Vydane.Doklad.TypCeny(iIDDobropis) = Doklady.Vydane.Enums.TypCeny.Bez_Dane, False, True)
                    Dim iIDProdejce As Integer = Doklady.Vydane.Polozka.IDProdejce(iIDPuvodniDokladPolozka)
                    iIDPolozkaDobropisu = Doklady.Vydane.Polozka.CreateItemOtherCurrency(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, iIDDobropis, iIDProdukt, iIDSkladKarta, iIDMJ, dblMnozstvi, "", dblCenaMJSklad, dblCenaMJCiziSPDPH, dblCenaMJCizi, IDMenaVDokladu, dblSleva, blnJePDPH, -1, False, -1, -1, -1, iIDProdejce, -1, True, -1, iIDPuvodniDokladPolozka, iIDRSPolozka, iIDRS_Polozka, -1)
                    slIDDokladyVydejky.Add(iIDPolozkaDobropisu, iIDRS_Polozka)
                    Polozka.IDDobropis(iIDRS_Polozka) = iIDDobropis
                Else
                    'Doklad není vydán a zároveň není ani zapsána na sklad vráceného zboží. Na stavy tedy ani doklad nemůže být nahrán
                    Ixleza.Controls.UI.MsgboxTranslated("Položka není zapsána na sklad vráceného zboží. Položku je nejdříve potřeba zapsat na sklad vráceného zboží.", MsgBoxStyle.Information, Nothing, "")
                End If

            Next

            ' The credit note is written to stock and recalculated once, after all its items have
            ' been added.
            Doklady.Vydane.Doklad.ZapsatNaSklad(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, iIDDobropis, False)
            Doklady.Vydane.Doklad.PrepocetDokladu(iIDDobropis)

            ' This loop runs after ZapsatNaSklad, so IDDokladSkladovy is read after the stock
            ' write; the stock document found for each new credit note item becomes its return
            ' item's IDVydejka. Items attached through an existing výdejka are not in this list
            ' and keep their link.
            For Each iIDTemp As Integer In slIDDokladyVydejky.Keys
                Dim iIDDobropisTemp As Integer = iIDTemp
                Dim iIDRSPolozkaTemp As Integer = slIDDokladyVydejky(iIDTemp)
                Dim iIDVydejkaTemp As Integer = Doklady.Vydane.Polozka.IDDokladSkladovy(iIDDobropisTemp)
                Polozka.IDVydejka(iIDRSPolozkaTemp) = iIDVydejkaTemp
            Next
            ' Opens the finished credit note for the user.
            Doklady.UniversalController.Open(iIDDobropis)

        Else
            'Dobropis se nepodařilo vystavit
            Ixleza.Controls.UI.MsgboxTranslated("Dobropis se nepodařilo vystavit.", MsgBoxStyle.Exclamation, Nothing, "")
        End If

    End Sub

    ''' <summary>
    ''' Otestovat jestli je vybrána jedna nebo více položek jednoho odběratele.
    ''' </summary>
    Private Function TestJedenZakaznik() As Boolean
        ' Compares ID_Kontakt of every selected row with that of the first row; the first
        ' difference returns False. Any exception while reading the cells also ends in False,
        ' through the empty catch.
        Dim iIDKontakt As Integer
        Try
            iIDKontakt = Grd.Selected.Rows(0).Cells("ID_Kontakt").Value
            For pr As Integer = 1 To Grd.Selected.Rows.Count - 1
                If iIDKontakt <> Grd.Selected.Rows(pr).Cells("ID_Kontakt").Value Then
                    Return False
                End If
            Next
            Return True
        Catch
        End Try
        Return False
    End Function

End Class
