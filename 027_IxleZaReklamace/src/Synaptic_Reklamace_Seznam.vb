' Shows REKLAMACE records in the grid Grd, filtered by the search caption IxlezaCaption and the
' toolbar in UltraToolbarsManager1. Nacist builds one large SELECT and wraps it in successive
' derived tables: scope by role or stredisko, then the caption's date and text filters, then the
' optional partner and archive filters, and finally the ordering. It then starts an asynchronous
' load. The load start and end handlers lock and unlock the caption, fire InitializeRow so each
' row gets its icon cells, and call Set_Tlacitka, which enables toolbar tools from the current
' selection. Toolbar clicks open, delete or export records, run bulk DOD_ updates through modal
' dialogs, or call Generate to build a document from the selected rows, and most of these reload
' through Nacist when they succeed. Shared state is the partner id in iIDPartner and the checked
' state of the ViewArchived tool, both read on every reload.
Imports Core.NETCore.UserInterface
Imports Ixleza.Controls.UI


''' <summary>
''' A user control that owns the grid, caption and toolbar. Every data path ends in Nacist reloading
''' the grid, so any new filter or action that changes rows should finish by calling it.
''' </summary>
Public Class Synaptic_Reklamace_Seznam
    Inherits System.Windows.Forms.UserControl

#Region "Vars"
    ''' <summary>
    ''' Values start at 1, so a zero or unset Integer matches none of the named members.
    ''' </summary>
    Public Enum Zobrazeni
        View_All = 1
        View_Aktual = 2
        View_Archiv = 3
    End Enum

    ''' <summary>
    ''' -1 means no partner filter. Nacist adds the ID_Kontakt condition for any other value,
    ''' including 0, which would match only rows whose ID_Kontakt is 0.
    ''' </summary>
    Private iIDPartner As Integer = -1

#End Region


    ''' <summary>
    ''' Registers the caption's search and date fields before any load. The second argument of each
    ''' call must name an output column of the query built in Nacist, because SQL_GetDateQry and
    ''' SQL_GetTextQry filter the wrapped query by those names.
    ''' </summary>
    Public Sub New()

        ' Dieser Aufruf ist für Windows Form-Designer erforderlich.
        InitializeComponent()

        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.

        IxlezaCaption.AddSearchColumn("Číslo reklamace", "Cislo")
        IxlezaCaption.AddSearchColumn("Číslo skupiny (kat. číslo)", "Kod_Zbozi")
        IxlezaCaption.AddSearchColumn("Název položky", "Nazev_Polozky", False)
        IxlezaCaption.AddSearchColumn("Odběratel", "Odberatel_Dodavatel")
        IxlezaCaption.AddSearchColumn("Číslo dobropisu odběratele", "Dobropis_Cislo")
        IxlezaCaption.AddSearchColumn("OEM číslo", "Cislo_OEM", False)
        IxlezaCaption.AddSearchColumn("Výrobní číslo", "Cislo_Vyrobni", False)
        IxlezaCaption.AddSearchColumn("Přepravní číslo", "CISLO_Prepravni", False)
        IxlezaCaption.AddSearchColumn("Popis závady (text)", "Popis_Zavady_Text", False)

        ' The caption prefix follows the column family. "Z:" is used for DT_ and ZAK_ columns and
        ' "D:" for DOD_ columns, so the date list reads in the same split as the grid groups G_ZAK
        ' and G_DOD.
        IxlezaCaption.AddDateColumn("Z:Datum přijetí", "DT_Prijeti")
        IxlezaCaption.AddDateColumn("Z:Datum posouzení", "DT_Posouzeni", False)
        IxlezaCaption.AddDateColumn("Z:Datum vyřešení (zákazník)", "ZAK_VyresenoDatum", False)
        IxlezaCaption.AddDateColumn("D:Datum odeslání soupisu", "DOD_OdeslaniSoupisuDatum", False)
        IxlezaCaption.AddDateColumn("D:Datum odeslání zboží", "DOD_OdeslaniZboziDatum", False)
        IxlezaCaption.AddDateColumn("D:Datum posouzení", "DOD_PosouzeniDatum", False)
        IxlezaCaption.AddDateColumn("D:Datum přijetí zboží zpět", "DOD_PrijetiZboziDatum", False)
        IxlezaCaption.AddDateColumn("D:Datum vyřešení", "DOD_VyresenoDatum", False)

        ' These columns stay in the query because InitializeRow and the toolbar logic read them
        ' (Archivace, ZAK_IDVyreseno, DOD_IDVyreseno and others), but they are listed for the
        ' caption's grid layout as hidden. A name removed from the SELECT must also be removed
        ' here and from the code that reads it.
        IxlezaCaption.GridLayout.HiddenColumns = "ID_Kontakt,ID_Posouzeni,ID_Reseni,STAV_IDStav,STAV_Clr1,STAV_Clr2,ID_Polozka_Doklad,CH_Posouzeno,Podepsano,Archivace,ZAK_IDVyreseno,DOD_IDVyreseno"


        ' Runs before any data is loaded. With no selected rows it takes the early exit that
        ' disables every selection-dependent tool, so the toolbar starts in a consistent state.
        Set_Tlacitka()
    End Sub


#Region "Nacteni dat"

    ''' <summary>
    ''' Setting this property only stores the value and does not reload. Callers must call Nacist
    ''' afterwards, or use the Nacist overload that takes a partner id, which does both.
    ''' </summary>
    Public Property IDPartner() As Integer
        Get
            Return iIDPartner
        End Get
        Set(ByVal value As Integer)
            iIDPartner = value
        End Set
    End Property


    ''' <summary>
    ''' Stores the partner filter and reloads in one step. Passing -1 removes the filter on the next
    ''' and all later loads until it is set again.
    ''' </summary>
    Public Sub Nacist(ByVal IDPartner As Integer)
        Me.iIDPartner = IDPartner
        Me.Nacist()
    End Sub

    ''' <summary>
    ''' Builds the list query as a string, layer by layer, and hands it to the grid's async loader.
    ''' Each filter wraps the previous text as a derived table, so the order of wrapping decides
    ''' which columns each layer can see. All layers use SELECT *, which keeps the inner column
    ''' order that Grd_InitializeLayout depends on.
    ''' </summary>
    Public Sub Nacist()

        Dim Dotaz As String

        Try

            ' Every join is a LEFT JOIN, so a record still appears when its contact, product,
            ' state or documents are missing, with those columns NULL. The empty '' *_ICO columns
            ' exist only to give the grid blank cells that InitializeRow dresses with images. The
            ' first nineteen selected columns, ID through CH_Posouzeno, are hidden by index in
            ' Grd_InitializeLayout, so inserting a column before CH_Posouzeno shifts which columns
            ' get hidden. CASE expressions turn codes into text, for example ID_Posouzeni 3
            ' becomes 'Kulance' and NULL becomes 0, giving 'Neposouzeno'. NC_Celkem is
            ' Cena_MJ_Nakupni times Mnozstvi, so 12.50 and 4 give 50.00, and NULL if either is
            ' NULL.
            Dotaz = "SELECT " & _
                    "     REKLAMACE.ID," & _
                    "           REKLAMACE.ID_Kontakt, " & _
                    "            REKLAMACE.ID_Stredisko, " & _
                    "            REKLAMACE.ID_Posouzeni, " & _
                    "            REKLAMACE.ID_Reseni, " & _
                    "            REKLAMACE.ID_Vydejka, " & _
                    "            REKLAMACE.ID_Doklad,  " & _
                    vbTab & vbTab & vbTab & "  REKLAMACE.DOD_IDDobropis, " & _
                    vbTab & vbTab & vbTab & "  REKLAMACE.RS_Dobropis_ID, " & _
                    "           SKLAD_Produkty.ID_Dodavatel, " & _
                    "           FILES.PocetPriloh, " & _
                    "           NOTES.PocetPoznamek, " & _
                    "           REKLAMACE.DOD_Vyreseno as DOD_IDVyreseno, " & _
                    "           REKLAMACE.ZAK_Vyreseno as ZAK_IDVyreseno, " & _
                    "           REKLAMACE.STAV_IDStav, " & _
                    "            REKLAMACE.STAV_Clr1, " & _
                    "            REKLAMACE.STAV_Clr2, " & _
                    "            REKLAMACE.ID_Polozka_Doklad, " & _
                    "            REKLAMACE.CH_Posouzeno, " & _
                    "            REKLAMACE.Podepsano , " & _
                    "            REKLAMACE.Archivace , " & _
                    "            REKLAMACE.Poznamka, " & _
                    "            '' as Vyreseno1_ICO , " & _
                    "            '' as Vyreseno2_ICO , " & _
                    "            '' as Vydejka_ICO , " & _
                    "            '' as Dobropis_ICO ,  " & _
                    vbTab & vbTab & vbTab & "  '' as Comment_ICO , " & _
                    "           '' as Attach_ICO , " & _
                    "            '' as Archiv_ICO, " & _
                    "            REKLAMACE.Cislo, " & _
                    "            CASE WHEN isnull(ID_Vydejka,0) > 0 THEN 'ANO' ELSE 'NE' END as Prijato , " & _
                    "            REKLAMACE.DT_Prijeti, " & _
                    "            REKLAMACE.DT_Posouzeni, " & _
                    "            REKLAMACE.Kulance_Spoluucast, " & _
                    "            REKLAMACE.CISLO_Oem, " & _
                    "            REKLAMACE.CISLO_Vyrobni, " & _
                    "            REKLAMACE.CISLO_Prepravni, " & _
                    "           REKLAMACE.PopisZavady AS Popis_Zavady_Text, " & _
                    "            REKLAMACE_Stavy.Nazev AS Stav, " & _
                    "            v_KONTAKTY_Nazev.Nazev AS Odberatel_Dodavatel, " & _
                    "            v_UZIVATELE_Jmeno.Uzivatel as Zavedl , " & _
                    "            (isnull(CIS_PZ.Val_1,'')) AS Popis_Zavady, " & _
                    "            (isnull(CIS_DN.Val_1,'') + isnull(CIS_DK.Val_1,'')) AS Duvod_Neuznani_Kulance, " & _
                    "            DOKLADY_DobropisZakaznika.Cislo_Dokladu AS Dobropis_Cislo, " & _
                    "            DOKLADY_DobropisZakaznika.Datum AS Dobropis_Datum, " & _
                    "            CASE WHEN isnull(ID_Posouzeni,0)=1 THEN 'Uznáno' WHEN isnull(ID_Posouzeni,0)=2 THEN 'Neuznáno' WHEN isnull(ID_Posouzeni,0)=3 THEN 'Kulance' WHEN isnull(ID_Posouzeni,0)=4 THEN 'Posoudí dodavatel' ELSE 'Neposouzeno' END  AS Posouzeni, " & _
                    "            CASE WHEN isnull(ID_Reseni,0)=1 THEN 'Dobropis' WHEN isnull(ID_Reseni,0)=2 THEN 'Oprava' WHEN isnull(ID_Reseni,0)=3 THEN 'Výměna' WHEN isnull(ID_Reseni,0)=4 THEN 'Vrácení zpět' WHEN isnull(ID_Reseni,0)=5 THEN 'Storno dokladu' ELSE 'Není určeno' END  AS Reseni, " & _
                    "            std_Uzivatele_POVER.Uzivatel AS Povereny_Pracovnik, " & _
                    "            std_Produkty.Kod_Zbozi ,  " & _
                    vbTab & vbTab & vbTab & "  Skupiny.TecDoc_BrandName as Znacka," & _
                    "           std_Produkty.Nazev_Polozky, " & _
                    "            SYSTEM_Kontakty.JeDodavatel_Zkratka  as Zkratka_DOD," & _
                    "           DOKLADY_DobropisZakaznika.Poznamka as Poznamka_Dobropis," & _
                    "           DOKLADY_DobropisZakaznika.Datum_Odeslani as Datum_Dobropis_Odeslani," & _
                    "           DOKLADY_DobropisZakaznika.Datum_Prijeti as Datum_Dobropis_Prijeti,  " & _
                    "          REKLAMACE.RS_DT_Odeslani as Datum_Odeslani_Vymeny, " & _
                    "           CASE WHEN isnull(ZAK_Vyreseno,0) = 1 THEN 'ANO' ELSE 'NE' END as ZAK_Vyreseno" & vbTab & " ," & _
                    "           ZAK_VyresenoDatum, " & _
                    "                      " & _
                    "           DATEDIFF (day,DT_Prijeti,DT_Posouzeni) as Doba_Prijeti_Posouzeni ," & _
                    "           DATEDIFF (day,DT_Prijeti,REKLAMACE.RS_DT_Odeslani) as Doba_Prijeti_OdeslaniZpet ," & _
                    "                      " & _
                    "           CASE WHEN isnull(DOD_OdeslaniSoupisu,0) = 1 THEN 'ANO' ELSE 'NE' END as DOD_OdeslaniSoupisu" & vbTab & " ," & _
                    "           DOD_OdeslaniSoupisuDatum" & vbTab & " ," & _
                    "           CASE WHEN isnull(DOD_OdeslaniZbozi,0) = 1 THEN 'ANO' ELSE 'NE' END as DOD_OdeslaniZbozi" & vbTab & " ," & _
                    "           DOD_OdeslaniZboziDatum" & vbTab & " ," & _
                    "           CASE WHEN isnull(DOD_Posouzeni,0) = 1 THEN 'ANO' ELSE 'NE' END as DOD_Posouzeni" & vbTab & " ," & _
                    "           DOD_PosouzeniDatum" & vbTab & " ," & _
                    "           CASE WHEN isnull(DOD_IDPosouzeni,0) =1 THEN 'Uznáno' WHEN isnull(DOD_IDPosouzeni,0) =2 THEN 'Neuznáno' ELSE 'Neposouzeno'  END" & vbTab & "as DOD_PosouzeniVysledek," & _
                    "           isnull(DOD_CIS_DN.Val_1,'') as DOD_DuvodNeuznani" & vbTab & " ," & _
                    "           CASE WHEN isnull(DOD_PrijetiZbozi,0) = 1 THEN 'ANO' ELSE 'NE' END as DOD_PrijetiZbozi" & vbTab & " ," & _
                    "           DOD_PrijetiZboziDatum" & vbTab & " ," & _
                    "           DOKLADY_Dodavatele.Datum as DOD_DatumDobropisu   ," & _
                    "           DOKLADY_Dodavatele.Cislo_Dokladu as DOD_CisloDobropisu   ," & _
                    "           CASE WHEN isnull(DOD_Vyreseno,0) = 1 THEN 'ANO' ELSE 'NE' END as DOD_Vyreseno" & vbTab & " ," & _
                    "           DOD_VyresenoDatum," & vbTab & " " & _
                    "            DOKLADY_Polozky.Cena_MJ_Nakupni as NC_MJ," & _
                    "           DOKLADY_Polozky.Cena_MJ_Nakupni * REKLAMACE.Mnozstvi as NC_Celkem" & _
                    " " & _
                    "                 FROM      REKLAMACE  with (nolock) " & _
                    "               LEFT JOIN " & _
                    "               v_KONTAKTY_Nazev with (nolock) ON REKLAMACE.ID_Kontakt= v_KONTAKTY_Nazev.ID " & _
                    "               LEFT JOIN " & _
                    "               v_UZIVATELE_Jmeno with (nolock) ON REKLAMACE.ID_Uzivatel= v_UZIVATELE_Jmeno.ID " & _
                    "               LEFT JOIN " & _
                    "               a_Ciselnik CIS_PZ with (nolock) ON REKLAMACE.ID_PopisZavady = CIS_PZ.ID  " & _
                    "               LEFT JOIN " & _
                    "               a_Ciselnik CIS_DN with (nolock) ON REKLAMACE.ID_DuvodNeuznani = CIS_DN.ID  " & _
                    "               LEFT OUTER JOIN " & _
                    "               a_Ciselnik CIS_DK with (nolock) ON REKLAMACE.ID_DuvodKulance = CIS_DK.ID " & _
                    "            LEFT JOIN " & _
                    "           v_DOKLADY DOKLADY_DobropisZakaznika with (nolock) ON REKLAMACE.RS_Dobropis_ID = DOKLADY_DobropisZakaznika.ID  " & _
                    "            LEFT OUTER JOIN " & _
                    "           std_Uzivatele std_Uzivatele_POVER ON REKLAMACE.STAV_IDUzivatel = std_Uzivatele_POVER.ID  " & _
                    "            LEFT OUTER JOIN " & _
                    "           SKLAD_Produkty with (nolock) ON REKLAMACE.ID_Produkt=SKLAD_Produkty.ID " & _
                    "           LEFT OUTER JOIN " & _
                    "           std_Produkty with (nolock) ON SKLAD_Produkty.ID_Parent=std_Produkty.ID " & _
                    "           LEFT OUTER JOIN " & _
                    "           SKLAD_Produkty Skupiny with (nolock) ON SKLAD_Produkty.ID_Parent=Skupiny.ID " & _
                    "           LEFT OUTER JOIN " & _
                    "           REKLAMACE_Stavy with (nolock) ON REKLAMACE.STAV_IDStav = REKLAMACE_Stavy.ID  " & _
                    "           LEFT OUTER JOIN " & _
                    "           SYSTEM_Kontakty with (nolock) ON SKLAD_Produkty.ID_Dodavatel=SYSTEM_Kontakty.ID " & _
                    vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "Left Join " & _
                    vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "SYSTEM_Kontakty Odberatel with (nolock) ON REKLAMACE.ID_Kontakt = Odberatel.ID  " & _
                    "                 LEFT JOIN " & _
                    "           v_DOKLADY DOKLADY_Dodavatele with (nolock) ON REKLAMACE.DOD_IDDobropis = DOKLADY_Dodavatele.ID  " & _
                    "            LEFT JOIN " & _
                    "           a_Ciselnik DOD_CIS_DN with (nolock) ON REKLAMACE.DOD_IDDuvodNeuznani = DOD_CIS_DN.ID   " & _
                    "                  " & _
                    "           LEFT JOIN " & _
                    "           (SELECT Count(ID) as PocetPoznamek, ID_Doklad,ID_Typ  FROM  POZNAMKY with (nolock) WHERE ID_Typ=" & 350 & " GROUP BY ID_Doklad,ID_Typ)  " & _
                    "           NOTES ON REKLAMACE.ID = NOTES.ID_Doklad " & _
                    "            LEFT JOIN " & _
                    "           (SELECT Count(ID) as PocetPriloh, AttachDocID, AttachDocType FROM FILES with (nolock) WHERE AttachDocType=" & 350 & " AND isnull(deleted,0)=0 GROUP BY AttachDocID, AttachDocType ) " & _
                    "           FILES  ON REKLAMACE.ID=FILES.AttachDocID " & _
                    "           LEFT JOIN " & _
                    "           DOKLADY_Polozky with (nolock) ON DOKLADY_Polozky.ID = REKLAMACE.ID_Polozka_Doklad " & _
                    vbTab & vbTab & "   "

            ' Chooses the visibility scope. A positive role id switches on the per-section option
            ' for this section. Users without a role fall to the Else branch, which has the same
            ' rule as the Case Else below. In every branch the query becomes the derived table
            ' DTBL, so later layers can rely on that wrapper existing.
            If Core.NETCore.Users.User.IDRole(Core.CurrentConnection.mdCurrent.User.ID) > 0 Then
                Select Case Core.NETCore.Users.User.RoleOption(Core.CurrentConnection.mdCurrent.User.ID, Core.NETCore.Users.User.RoleSectionFilter.Reklamace)
                    Case Core.NETCore.Users.User.RoleSectionOption.NoStredisko
                        ' No stredisko restriction: the wrapper adds no WHERE, but later layers
                        ' still apply.
                        Dotaz = "SELECT * FROM (" & Dotaz & ") DTBL   "
                    Case Core.NETCore.Users.User.RoleSectionOption.MojePartnery
                        ' Keeps rows whose ID_Kontakt is a contact owned by the current user, or
                        ' the ID_Centraly of a branch row (Je_Provozovna = 1) that the user owns.
                        ' The UNION merges both id sets, and duplicates are removed before the IN
                        ' test.
                        Dotaz = "SELECT * FROM (" & Dotaz & ") DTBL  " & _
                                "WHERE ID_Kontakt  " & _
                                        "IN (SELECT DISTINCT ID_Centraly FROM SYSTEM_Kontakty with (nolock) WHERE Je_Provozovna =1 AND ID_Vlastnik=" & Core.CurrentConnection.mdCurrent.User.ID & " " & _
                                        "UNION SELECT ID FROM SYSTEM_Kontakty with (nolock) WHERE ID_Vlastnik=" & Core.CurrentConnection.mdCurrent.User.ID & ") "
                    ' Restricts rows to the stredisko of the current session, which can differ
                    ' from the user's assigned stredisko used in the later cases.
                    Case Core.NETCore.Users.User.RoleSectionOption.MojeStredisko
                        Dotaz = "SELECT * FROM (" & Dotaz & ") DTBL  " & _
                             "WHERE ID_Stredisko =  " & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & "  "
                    ' Builds the IN list from the session stredisko plus every stredisko linked to
                    ' it in PROVOZOVNY_PripojeneStrediska. For example, session stredisko 5 with
                    ' linked 7 and 9 gives IN (5, 7, 9). The first SELECT has no FROM, so the
                    ' session value is always in the list even with no linked rows.
                    Case Core.NETCore.Users.User.RoleSectionOption.MojeStrediskoPodrizenePripojene
                        Dotaz = "SELECT * FROM (" & Dotaz & ") DTBL  " & _
                            "WHERE ID_Stredisko IN (SELECT " & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & " " & _
                                           "UNION SELECT ID_Stredisko_Pripojene FROM PROVOZOVNY_PripojeneStrediska with (nolock) WHERE ID_Stredisko=" & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & ") "
                    ' Same rule as the session case, but the stredisko comes from User.IDStredisko
                    ' for the user id rather than from the session info.
                    Case Core.NETCore.Users.User.RoleSectionOption.VeSkupineMojeStredisko
                        Dotaz = "SELECT * FROM (" & Dotaz & ") DTBL  " & _
                         "WHERE ID_Stredisko = " & Core.NETCore.Users.User.IDStredisko(Core.CurrentConnection.mdCurrent.User.ID) & "  "
                    ' Combines the user's own stredisko with the ones linked to it, in the same
                    ' way the session-based variant does. The user stredisko is looked up once for
                    ' the IN list and once for the subquery.
                    Case Core.NETCore.Users.User.RoleSectionOption.VeSkupineMojeStrediskoPodrizenePripojene
                        Dotaz = "SELECT * FROM (" & Dotaz & ") DTBL  " & _
                        "WHERE ID_Stredisko IN (SELECT " & Core.NETCore.Users.User.IDStredisko(Core.CurrentConnection.mdCurrent.User.ID) & " " & _
                                    "UNION SELECT ID_Stredisko_Pripojene FROM PROVOZOVNY_PripojeneStrediska with (nolock) WHERE ID_Stredisko=" & Core.NETCore.Users.User.IDStredisko(Core.CurrentConnection.mdCurrent.User.ID) & ")  "
                    ' Any option not named above falls back to the global ZobrazitVsechnaStrediska
                    ' switch: when it is set there is no restriction, otherwise the session
                    ' stredisko is used.
                    Case Else
                        ' Dokumenty bez strediska jsou stejne jako Pracujici strediska
                        If Core.NETCore.Users.User.ZobrazitVsechnaStrediska Then
                            Dotaz = "SELECT * FROM (" & Dotaz & ") DTBL   "
                        Else
                            Dotaz = "SELECT * FROM (" & Dotaz & ") DTBL  " & _
                            "WHERE ID_Stredisko =  " & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & "  "
                        End If
                End Select
            Else
                ' Dokumenty bez strediska jsou stejne jako Pracujici strediska
                If Core.NETCore.Users.User.ZobrazitVsechnaStrediska Then
                    ' Same fallback as the role Case Else, so a user without a role is scoped
                    ' exactly like a role whose option is not matched.
                    Dotaz = "SELECT * FROM (" & Dotaz & ") DTBL   "
                Else
                    Dotaz = "SELECT * FROM (" & Dotaz & ") DTBL  " & _
                      "WHERE ID_Stredisko =  " & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & "  "
                End If
            End If

            ' The caption's date and text filters wrap the scoped query, so they can reference
            ' only output columns of the main SELECT, such as DT_Prijeti or Dobropis_Cislo, which
            ' is why the constructor registers output aliases rather than base table columns.
            Dotaz = IxlezaCaption.SQL_GetDateQry(Dotaz)
            Dotaz = IxlezaCaption.SQL_GetTextQry(Dotaz)

            ' Applied after the caption filters. A value of -1 skips this layer entirely, and any
            ' other value limits rows to that ID_Kontakt.
            If Not iIDPartner = -1 Then
                Dotaz = "SELECT * from (" & Dotaz & ") DTBL3 WHERE ID_Kontakt=" & Me.iIDPartner
            End If

            ' The ViewArchived tool is cast to a StateButtonTool; when it is not checked, archived
            ' rows are dropped. isnull treats a NULL Archivace as 0, so records never marked stay
            ' visible.
            If Not CType(UltraToolbarsManager1.Tools("ViewArchived"), Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked Then
                Dotaz = "SELECT * from (" & Dotaz & ") DTBLARCHIV WHERE isnull(Archivace,0)=0"
            End If

            ' The ORDER BY is placed only in the outermost query because SQL Server rejects ORDER
            ' BY inside a derived table without TOP. Ordering by ID descending lists the highest
            ' ids first.
            Dotaz = "SELECT * FROM (" & Dotaz & ") DTBL ORDER BY ID Desc "

            ' The call starts a background load and returns at once. OnAsyncLoadStart and
            ' OnAsyncLoadEnd react to it, and row icons and toolbar state are settled only in the
            ' end handler.
            Me.Grd.LoadDataAsync(Dotaz, True, Me.ParentForm)

        Catch ex As Exception

            ' Any failure while building the query is passed to the shared error handler together
            ' with the current method, and no load is started.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)

        End Try

    End Sub


    ''' <summary>
    ''' Runs when the grid builds its layout for loaded data. It hides technical columns, sorts the
    ''' visible ones into three colored groups with captions and positions, and then calls
    ''' LoadVzhled. Because that call comes last, anything it applies sits on top of these defaults.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try

            With e.Layout.Bands(0)

                ' Hiding by index relies on the SELECT order in Nacist: indexes 0 to 18 are ID,
                ' ID_Kontakt, ID_Stredisko, ID_Posouzeni, ID_Reseni, ID_Vydejka, ID_Doklad,
                ' DOD_IDDobropis, RS_Dobropis_ID, ID_Dodavatel, PocetPriloh, PocetPoznamek,
                ' DOD_IDVyreseno, ZAK_IDVyreseno, STAV_IDStav, STAV_Clr1, STAV_Clr2,
                ' ID_Polozka_Doklad and CH_Posouzeno.
                .Columns(0).Hidden = True
                .Columns(1).Hidden = True
                .Columns(2).Hidden = True
                .Columns(3).Hidden = True
                .Columns(4).Hidden = True
                .Columns(5).Hidden = True
                .Columns(6).Hidden = True
                .Columns(7).Hidden = True
                .Columns(8).Hidden = True
                .Columns(9).Hidden = True
                .Columns(10).Hidden = True
                .Columns(11).Hidden = True
                .Columns(12).Hidden = True
                .Columns(13).Hidden = True
                .Columns(14).Hidden = True
                .Columns(15).Hidden = True
                .Columns(16).Hidden = True
                .Columns(17).Hidden = True
                .Columns(18).Hidden = True
                ' The remaining hidden columns are addressed by name, so they survive changes in
                ' column order. They stay in the data and are still assigned to groups below.
                .Columns("CISLO_Oem").Hidden = True
                .Columns("CISLO_Vyrobni").Hidden = True
                .Columns("CISLO_Prepravni").Hidden = True
                .Columns("NC_MJ").Hidden = True
                .Columns("NC_Celkem").Hidden = True


                ' The Exists checks let this handler run again on each reload without adding a
                ' group key that is already present in the band.
                If Not .Groups.Exists("G_INF") Then .Groups.Add("G_INF", "Obecné")
                If Not .Groups.Exists("G_ZAK") Then .Groups.Add("G_ZAK", "Řešení reklamace se zákazníkem")
                If Not .Groups.Exists("G_DOD") Then .Groups.Add("G_DOD", "Řešení reklamace s dodavatelem")

                ' Each group header gets its own diagonal gradient, so the general, G_ZAK and
                ' G_DOD sections are told apart by color.
                With .Groups("G_INF").Header.Appearance
                    .BackColor = System.Drawing.Color.Gainsboro
                    .BackColor2 = System.Drawing.Color.Silver
                    .BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
                End With
                With .Groups("G_ZAK").Header.Appearance
                    .BackColor = System.Drawing.Color.Chartreuse
                    .BackColor2 = System.Drawing.Color.LimeGreen
                    .BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
                End With
                With .Groups("G_DOD").Header.Appearance
                    .BackColor = System.Drawing.Color.SkyBlue
                    .BackColor2 = System.Drawing.Color.DodgerBlue
                    .BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
                End With

                ' Icon columns have fixed 20-pixel widths, no caption and no row filtering,
                ' because their cells hold only an empty string and an image set per row in
                ' Grd_InitializeRow.
                .Columns("Vyreseno1_ICO").Header.VisiblePosition = 1
                .Columns("Vyreseno1_ICO").Header.Caption = ""
                .Columns("Vyreseno1_ICO").AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.None
                .Columns("Vyreseno1_ICO").LockedWidth = True
                .Columns("Vyreseno1_ICO").Width = 20
                .Columns("Vyreseno1_ICO").CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
                .Columns("Vyreseno1_ICO").CellAppearance.ImageVAlign = Infragistics.Win.VAlign.Middle
                .Columns("Vyreseno1_ICO").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                .Columns("Vyreseno1_ICO").Group = .Groups("G_INF")


                .Columns("Vyreseno2_ICO").Header.VisiblePosition = 2
                .Columns("Vyreseno2_ICO").Header.Caption = ""
                .Columns("Vyreseno2_ICO").AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.None
                .Columns("Vyreseno2_ICO").LockedWidth = True
                .Columns("Vyreseno2_ICO").Width = 20
                .Columns("Vyreseno2_ICO").CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
                .Columns("Vyreseno2_ICO").CellAppearance.ImageVAlign = Infragistics.Win.VAlign.Middle
                .Columns("Vyreseno2_ICO").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                .Columns("Vyreseno2_ICO").Group = .Groups("G_INF")

                .Columns("Archiv_ICO").Header.VisiblePosition = 3
                .Columns("Archiv_ICO").Header.Caption = ""
                .Columns("Archiv_ICO").AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.None
                .Columns("Archiv_ICO").LockedWidth = True
                .Columns("Archiv_ICO").Width = 20
                .Columns("Archiv_ICO").CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
                .Columns("Archiv_ICO").CellAppearance.ImageVAlign = Infragistics.Win.VAlign.Middle
                .Columns("Archiv_ICO").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                .Columns("Archiv_ICO").Group = .Groups("G_INF")


                ' The V and D captions mark the two document icon columns, both of which use the
                ' DocExist image. Without a caption the two columns would look the same.
                .Columns("Vydejka_ICO").Header.VisiblePosition = 4
                .Columns("Vydejka_ICO").Header.Caption = "V"
                .Columns("Vydejka_ICO").AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.None
                .Columns("Vydejka_ICO").LockedWidth = True
                .Columns("Vydejka_ICO").Width = 20
                .Columns("Vydejka_ICO").CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
                .Columns("Vydejka_ICO").CellAppearance.ImageVAlign = Infragistics.Win.VAlign.Middle
                .Columns("Vydejka_ICO").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                .Columns("Vydejka_ICO").Group = .Groups("G_INF")


                .Columns("Dobropis_ICO").Header.VisiblePosition = 5
                .Columns("Dobropis_ICO").Header.Caption = "D"
                .Columns("Dobropis_ICO").AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.None
                .Columns("Dobropis_ICO").LockedWidth = True
                .Columns("Dobropis_ICO").Width = 20
                .Columns("Dobropis_ICO").CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
                .Columns("Dobropis_ICO").CellAppearance.ImageVAlign = Infragistics.Win.VAlign.Middle
                .Columns("Dobropis_ICO").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                .Columns("Dobropis_ICO").Group = .Groups("G_INF")


                .Columns("Comment_ICO").Header.VisiblePosition = 6
                .Columns("Comment_ICO").Header.Caption = ""
                .Columns("Comment_ICO").AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.None
                .Columns("Comment_ICO").LockedWidth = True
                .Columns("Comment_ICO").Width = 20
                .Columns("Comment_ICO").CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
                .Columns("Comment_ICO").CellAppearance.ImageVAlign = Infragistics.Win.VAlign.Middle
                .Columns("Comment_ICO").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                .Columns("Comment_ICO").Group = .Groups("G_INF")

                .Columns("Attach_ICO").Header.VisiblePosition = 7
                .Columns("Attach_ICO").Header.Caption = ""
                .Columns("Attach_ICO").AutoSizeMode = Infragistics.Win.UltraWinGrid.ColumnAutoSizeMode.None
                .Columns("Attach_ICO").LockedWidth = True
                .Columns("Attach_ICO").Width = 20
                .Columns("Attach_ICO").CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
                .Columns("Attach_ICO").CellAppearance.ImageVAlign = Infragistics.Win.VAlign.Middle
                .Columns("Attach_ICO").AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                .Columns("Attach_ICO").Group = .Groups("G_INF")


                ' Groups are assigned before captions and positions. In a grouped band, the
                ' VisiblePosition values set further down are read within each column's group.
                .Columns("Kod_Zbozi").Group = .Groups("G_INF")
                .Columns("Znacka").Group = .Groups("G_INF")
                .Columns("Zkratka_DOD").Group = .Groups("G_INF")
                .Columns("Nazev_Polozky").Group = .Groups("G_INF")
                .Columns("CISLO_Oem").Group = .Groups("G_INF")
                .Columns("CISLO_Vyrobni").Group = .Groups("G_INF")
                .Columns("CISLO_Prepravni").Group = .Groups("G_INF")

                ' Columns for the G_ZAK section. Popis_Zavady and Popis_Zavady_Text both go here:
                ' the first is the lookup value from CIS_PZ and the second is the free text from
                ' PopisZavady.
                .Columns("Cislo").Group = .Groups("G_ZAK")
                .Columns("DT_Prijeti").Group = .Groups("G_ZAK")
                .Columns("Odberatel_Dodavatel").Group = .Groups("G_ZAK")
                .Columns("Popis_Zavady").Group = .Groups("G_ZAK")
                .Columns("Popis_Zavady_Text").Group = .Groups("G_ZAK")
                .Columns("DT_Posouzeni").Group = .Groups("G_ZAK")
                .Columns("Posouzeni").Group = .Groups("G_ZAK")
                .Columns("Povereny_Pracovnik").Group = .Groups("G_ZAK")
                .Columns("Kulance_Spoluucast").Group = .Groups("G_ZAK")
                .Columns("Duvod_Neuznani_Kulance").Group = .Groups("G_ZAK")
                .Columns("Reseni").Group = .Groups("G_ZAK")
                .Columns("Dobropis_Cislo").Group = .Groups("G_ZAK")
                .Columns("Dobropis_Datum").Group = .Groups("G_ZAK")
                .Columns("Stav").Group = .Groups("G_ZAK")
                .Columns("Zavedl").Group = .Groups("G_ZAK")
                .Columns("ZAK_Vyreseno").Group = .Groups("G_ZAK")
                .Columns("ZAK_VyresenoDatum").Group = .Groups("G_ZAK")
                .Columns("Prijato").Group = .Groups("G_ZAK")
                ' NC_MJ and NC_Celkem are hidden above but still get a group and captions, so they
                ' fall into G_ZAK if they are shown later.
                .Columns("NC_MJ").Group = .Groups("G_ZAK")
                .Columns("NC_Celkem").Group = .Groups("G_ZAK")

                ' Columns for the G_DOD section. They are the ANO/NE flags and dates that the
                ' SetDOD... functions write.
                .Columns("DOD_OdeslaniSoupisu").Group = .Groups("G_DOD")
                .Columns("DOD_OdeslaniSoupisuDatum").Group = .Groups("G_DOD")
                .Columns("DOD_OdeslaniZbozi").Group = .Groups("G_DOD")
                .Columns("DOD_OdeslaniZboziDatum").Group = .Groups("G_DOD")
                .Columns("DOD_Posouzeni").Group = .Groups("G_DOD")
                .Columns("DOD_PosouzeniDatum").Group = .Groups("G_DOD")
                .Columns("DOD_PosouzeniVysledek").Group = .Groups("G_DOD")
                .Columns("DOD_DuvodNeuznani").Group = .Groups("G_DOD")
                .Columns("DOD_PrijetiZbozi").Group = .Groups("G_DOD")
                .Columns("DOD_PrijetiZboziDatum").Group = .Groups("G_DOD")
                .Columns("DOD_DatumDobropisu").Group = .Groups("G_DOD")
                .Columns("DOD_CisloDobropisu").Group = .Groups("G_DOD")
                .Columns("DOD_Vyreseno").Group = .Groups("G_DOD")
                .Columns("DOD_VyresenoDatum").Group = .Groups("G_DOD")


                ' Captions use vbNewLine for two-line headers, which keeps the many narrow date
                ' and flag columns readable.
                .Columns("Kod_Zbozi").Header.Caption = "Číslo skupiny" & vbNewLine & "(kat. číslo)"
                .Columns("Znacka").Header.Caption = "Výrobce"
                .Columns("Zkratka_DOD").Header.Caption = "Zkratka" & vbNewLine & "dodavatele"
                .Columns("Nazev_Polozky").Header.Caption = "Název" & vbNewLine & "položky"
                .Columns("CISLO_Oem").Header.Caption = "OEM" & vbNewLine & "číslo"
                .Columns("CISLO_Vyrobni").Header.Caption = "Výrobní" & vbNewLine & "číslo"
                .Columns("CISLO_Prepravni").Header.Caption = "Přepravní" & vbNewLine & "číslo"

                .Columns("Cislo").Header.Caption = "Číslo" & vbNewLine & "reklamace"
                .Columns("DT_Prijeti").Header.Caption = "Datum" & vbNewLine & "přijetí"
                .Columns("Odberatel_Dodavatel").Header.Caption = "Odběratel"
                .Columns("Popis_Zavady").Header.Caption = "Popis" & vbNewLine & "závady"
                .Columns("Popis_Zavady_Text").Header.Caption = "Popis závady" & vbNewLine & "(podrobný)"
                .Columns("DT_Posouzeni").Header.Caption = "Datum" & vbNewLine & "posouzení"
                .Columns("Posouzeni").Header.Caption = "Posouzení"
                .Columns("Povereny_Pracovnik").Header.Caption = "Pověřený" & vbNewLine & "pracovník"
                .Columns("Kulance_Spoluucast").Header.Caption = "Kulance" & vbNewLine & "(spoluúčast %)"
                .Columns("Duvod_Neuznani_Kulance").Header.Caption = "Kulance" & vbNewLine & "(důvod)"
                .Columns("Reseni").Header.Caption = "Řešení"
                .Columns("Dobropis_Cislo").Header.Caption = "Dobropis" & vbNewLine & "(číslo)"
                .Columns("Dobropis_Datum").Header.Caption = "Dobropis" & vbNewLine & "(datum)"
                .Columns("Stav").Header.Caption = "Stav"
                .Columns("Zavedl").Header.Caption = "Zavedl"
                .Columns("ZAK_Vyreseno").Header.Caption = "Vyřešeno" & vbNewLine & "(ANO/NE)"
                .Columns("ZAK_VyresenoDatum").Header.Caption = "Vyřešeno" & vbNewLine & "(datum)"

                ' Prijato is 'ANO' when ID_Vydejka is greater than 0, so this header describes the
                ' same fact that the V icon shows.
                .Columns("Prijato").Header.Caption = "Přijato na" & vbNewLine & "rekl. sklad"

                .Columns("DOD_OdeslaniSoupisu").Header.Caption = "Odeslání soupisu" & vbNewLine & "(ANO/NE)"
                .Columns("DOD_OdeslaniSoupisuDatum").Header.Caption = "Odeslání soupisu" & vbNewLine & "(datum)"
                .Columns("DOD_OdeslaniZbozi").Header.Caption = "Odeslání zboží" & vbNewLine & "(ANO/NE)"
                .Columns("DOD_OdeslaniZboziDatum").Header.Caption = "Odeslání zboží" & vbNewLine & "(datum)"
                .Columns("DOD_Posouzeni").Header.Caption = "Posouzení" & vbNewLine & "(ANO/NE)"
                .Columns("DOD_PosouzeniDatum").Header.Caption = "Posouzení" & vbNewLine & "(datum)"
                .Columns("DOD_PosouzeniVysledek").Header.Caption = "Posouzení" & vbNewLine & "(výsledek)"
                .Columns("DOD_DuvodNeuznani").Header.Caption = "Důvod" & vbNewLine & "neuznání"
                .Columns("DOD_PrijetiZbozi").Header.Caption = "Přijetí" & vbNewLine & "zboží zpět"
                .Columns("DOD_PrijetiZboziDatum").Header.Caption = "Přijetí" & vbNewLine & "zboží zpět (datum)"
                .Columns("DOD_CisloDobropisu").Header.Caption = "Dobropis" & vbNewLine & "(číslo)"
                .Columns("DOD_DatumDobropisu").Header.Caption = "Dobropis" & vbNewLine & "(datum)"
                .Columns("DOD_Vyreseno").Header.Caption = "Vyřešeno" & vbNewLine & "(ANO/NE)"
                .Columns("DOD_VyresenoDatum").Header.Caption = "Vyřešeno" & vbNewLine & "(datum)"

                .Columns("NC_MJ").Header.Caption = "NC" & vbNewLine & "za MJ"
                .Columns("NC_Celkem").Header.Caption = "NC" & vbNewLine & "celkem"

                ' The custom numeric format keeps two decimals and at least one integer digit, so
                ' 0 still shows as 0.00. The spaces in the pattern are literal characters in .NET
                ' custom formats.
                .Columns("NC_MJ").Format = "# ### ##0.00"
                .Columns("NC_Celkem").Format = "# ### ##0.00"


                ' Positions restart at 1 for each group, so these numbers order columns only among
                ' members of the same group and not across the whole band.
                .Columns("Kod_Zbozi").Header.VisiblePosition = 7
                .Columns("Zkratka_DOD").Header.VisiblePosition = 8
                .Columns("Nazev_Polozky").Header.VisiblePosition = 9
                .Columns("CISLO_Oem").Header.VisiblePosition = 10
                .Columns("CISLO_Vyrobni").Header.VisiblePosition = 11
                .Columns("CISLO_Prepravni").Header.VisiblePosition = 12

                ' G_ZAK order puts the record number, receipt date and Prijato first, so the most
                ' identifying columns appear at the left of that section.
                .Columns("Cislo").Header.VisiblePosition = 1
                .Columns("DT_Prijeti").Header.VisiblePosition = 2
                .Columns("Prijato").Header.VisiblePosition = 3
                .Columns("Odberatel_Dodavatel").Header.VisiblePosition = 4
                .Columns("Popis_Zavady").Header.VisiblePosition = 5
                .Columns("Popis_Zavady_Text").Header.VisiblePosition = 6
                .Columns("DT_Posouzeni").Header.VisiblePosition = 7
                .Columns("Posouzeni").Header.VisiblePosition = 8
                .Columns("Povereny_Pracovnik").Header.VisiblePosition = 9
                .Columns("Kulance_Spoluucast").Header.VisiblePosition = 10
                .Columns("Duvod_Neuznani_Kulance").Header.VisiblePosition = 11
                .Columns("Reseni").Header.VisiblePosition = 12
                .Columns("Dobropis_Cislo").Header.VisiblePosition = 13
                .Columns("Dobropis_Datum").Header.VisiblePosition = 14
                .Columns("Stav").Header.VisiblePosition = 15
                .Columns("Zavedl").Header.VisiblePosition = 16
                .Columns("ZAK_Vyreseno").Header.VisiblePosition = 17
                .Columns("ZAK_VyresenoDatum").Header.VisiblePosition = 18


                ' G_DOD positions follow the order of the steps that the toolbar actions record.
                .Columns("DOD_OdeslaniSoupisu").Header.VisiblePosition = 1
                .Columns("DOD_OdeslaniSoupisuDatum").Header.VisiblePosition = 2
                .Columns("DOD_OdeslaniZbozi").Header.VisiblePosition = 3
                .Columns("DOD_OdeslaniZboziDatum").Header.VisiblePosition = 4
                .Columns("DOD_Posouzeni").Header.VisiblePosition = 5
                .Columns("DOD_PosouzeniDatum").Header.VisiblePosition = 6
                .Columns("DOD_PosouzeniVysledek").Header.VisiblePosition = 7
                .Columns("DOD_DuvodNeuznani").Header.VisiblePosition = 8
                .Columns("DOD_PrijetiZbozi").Header.VisiblePosition = 9
                .Columns("DOD_PrijetiZboziDatum").Header.VisiblePosition = 10
                .Columns("DOD_CisloDobropisu").Header.VisiblePosition = 11
                .Columns("DOD_DatumDobropisu").Header.VisiblePosition = 12
                .Columns("DOD_Vyreseno").Header.VisiblePosition = 13
                .Columns("DOD_VyresenoDatum").Header.VisiblePosition = 14

                ' Bold record number and centered Prijato text are plain cell appearance settings.
                .Columns("Cislo").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

                .Columns("Prijato").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

            End With

            ' Applies the layout stored under this key after the defaults above. Changing the key
            ' string makes the grid read a different stored layout.
            IxlezaCaption.GridLayout.LoadVzhled(Grd, "REKLAMACE_OD_V_7_1_166")

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub


    ''' <summary>
    ''' Fires for each row as it is created, and again for all rows when OnAsyncLoadEnd refreshes
    ''' with FireInitializeRow. The six named appearances are created once and stored on the grid
    ''' layout. Every row then points its icon cells at those shared objects instead of building new
    ''' ones.
    ''' </summary>
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try

            ' The first call creates each appearance with its resource image. Later calls find it
            ' by name, so the images are loaded once per grid layout and not once per row.
            If Not Grd.DisplayLayout.Appearances.Exists("LOCKED") Then
                Dim a As New Infragistics.Win.Appearance("LOCKED")
                Grd.DisplayLayout.Appearances.Add(a)
                a.Image = My.Resources.lock_24
            End If

            If Not Grd.DisplayLayout.Appearances.Exists("ARCHIV") Then
                Dim a As New Infragistics.Win.Appearance("ARCHIV")
                Grd.DisplayLayout.Appearances.Add(a)
                a.Image = My.Resources.ChronoSyncGray_16
            End If

            If Not Grd.DisplayLayout.Appearances.Exists("FINISHED") Then
                Dim a As New Infragistics.Win.Appearance("FINISHED")
                Grd.DisplayLayout.Appearances.Add(a)
                a.Image = My.Resources.Security_16
            End If

            If Not Grd.DisplayLayout.Appearances.Exists("ATTACH") Then
                Dim a As New Infragistics.Win.Appearance("ATTACH")
                Grd.DisplayLayout.Appearances.Add(a)
                a.Image = My.Resources.attachment_16
            End If

            If Not Grd.DisplayLayout.Appearances.Exists("COMMENT") Then
                Dim a As New Infragistics.Win.Appearance("COMMENT")
                Grd.DisplayLayout.Appearances.Add(a)
                a.Image = My.Resources.comment
            End If

            If Not Grd.DisplayLayout.Appearances.Exists("DocExist") Then
                Dim a As New Infragistics.Win.Appearance("DocExist")
                Grd.DisplayLayout.Appearances.Add(a)
                a.Image = My.Resources.ok_16_2
            End If

            ' Val(value & "") turns a NULL cell into 0, so an unset Archivace counts as not
            ' archived. A value of 1 gives the archive icon.
            If Val(e.Row.Cells("Archivace").Value & "") = 1 Then e.Row.Cells("Archiv_ICO").Appearance = Grd.DisplayLayout.Appearances("ARCHIV")

            ' ZAK_IDVyreseno and DOD_IDVyreseno are aliases of ZAK_Vyreseno and DOD_Vyreseno from
            ' the query. The value 1 on each shows the FINISHED image in its own icon column.
            If Val(e.Row.Cells("ZAK_IDVyreseno").Value & "") = 1 Then e.Row.Cells("Vyreseno1_ICO").Appearance = Grd.DisplayLayout.Appearances("FINISHED")
            If Val(e.Row.Cells("DOD_IDVyreseno").Value & "") = 1 Then e.Row.Cells("Vyreseno2_ICO").Appearance = Grd.DisplayLayout.Appearances("FINISHED")

            ' PocetPoznamek and PocetPriloh come from the grouped subqueries and are NULL when a
            ' record has no notes or files, which Val turns into 0, so no icon is shown.
            If Val(e.Row.Cells("PocetPoznamek").Value & "") > 0 Then e.Row.Cells("Comment_ICO").Appearance = Grd.DisplayLayout.Appearances("COMMENT")
            If Val(e.Row.Cells("PocetPriloh").Value & "") > 0 Then e.Row.Cells("Attach_ICO").Appearance = Grd.DisplayLayout.Appearances("ATTACH")

            ' Both document icons share the DocExist image. A positive ID_Vydejka or
            ' RS_Dobropis_ID means the linked document id is set.
            If Val(e.Row.Cells("ID_Vydejka").Value & "") > 0 Then e.Row.Cells("Vydejka_ICO").Appearance = Grd.DisplayLayout.Appearances("DocExist")
            If Val(e.Row.Cells("RS_Dobropis_ID").Value & "") > 0 Then e.Row.Cells("Dobropis_ICO").Appearance = Grd.DisplayLayout.Appearances("DocExist")


        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub


#End Region

    ''' <summary>
    ''' Recomputes which toolbar tools are enabled from the grid selection. It is called after
    ''' construction, after each selection change and after each async load. Tools that act on one
    ''' record need a data row. Bulk DOD_ tools need all selected rows to share one ID_Dodavatel,
    ''' and AddDobropis needs one ID_Kontakt.
    ''' </summary>
    Private Sub Set_Tlacitka()

        Try

            ' With nothing selected, every tool that acts on a record is disabled and the method
            ' exits before any cell is read.
            If Grd.Selected.Rows.Count = 0 Then
                UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("AddDobropis").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("OdeslaniSoupisuDodavateli").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("OdeslaniZboziDodavateli").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("PosouzeniDodavatele").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("VraceniZboziDodavatelem").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("Likvidace").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("DobropisDodavatele").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("VyreseniDodavatele").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("OpenInvoice").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("OpenDobropis").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("OpenStockDocument").SharedProps.Enabled = False

                Exit Sub
            Else
                ' Just if collapse main grid
                If Not Grd.Selected.Rows(0).IsDataRow Then
                    ' A non-data first row, such as a group-by header in the collapsed grid, has
                    ' no record cells, so the same set of tools is disabled and the method exits
                    ' before any cell is read.
                    UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
                    UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
                    UltraToolbarsManager1.Tools("AddDobropis").SharedProps.Enabled = False
                    UltraToolbarsManager1.Tools("OdeslaniSoupisuDodavateli").SharedProps.Enabled = False
                    UltraToolbarsManager1.Tools("OdeslaniZboziDodavateli").SharedProps.Enabled = False
                    UltraToolbarsManager1.Tools("PosouzeniDodavatele").SharedProps.Enabled = False
                    UltraToolbarsManager1.Tools("VraceniZboziDodavatelem").SharedProps.Enabled = False
                    UltraToolbarsManager1.Tools("Likvidace").SharedProps.Enabled = False
                    UltraToolbarsManager1.Tools("DobropisDodavatele").SharedProps.Enabled = False
                    UltraToolbarsManager1.Tools("VyreseniDodavatele").SharedProps.Enabled = False
                    UltraToolbarsManager1.Tools("OpenInvoice").SharedProps.Enabled = False
                    UltraToolbarsManager1.Tools("OpenDobropis").SharedProps.Enabled = False
                    UltraToolbarsManager1.Tools("OpenStockDocument").SharedProps.Enabled = False
                    Exit Sub
                End If
            End If

            ' Edit and Delete are enabled for any data selection, even though both actions use
            ' only the first selected row.
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("AddDobropis").SharedProps.Enabled = True

            ' AddDobropis is enabled only when TestJedenZakaznik confirms that all selected rows
            ' are data rows with the same ID_Kontakt, which is the same check Generate repeats
            ' before creating anything.
            If Not TestJedenZakaznik() Then
                UltraToolbarsManager1.Tools("AddDobropis").SharedProps.Enabled = False
            Else
                UltraToolbarsManager1.Tools("AddDobropis").SharedProps.Enabled = True
            End If


            ' The bulk DOD_ tools need one shared ID_Dodavatel. SetDODDobropis reads the supplier
            ' from the first selected row only, so this check is what keeps that value valid for
            ' the whole selection.
            If Not TestJedenDodavatel() Then
                UltraToolbarsManager1.Tools("OdeslaniSoupisuDodavateli").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("OdeslaniZboziDodavateli").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("PosouzeniDodavatele").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("VraceniZboziDodavatelem").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("Likvidace").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("DobropisDodavatele").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("VyreseniDodavatele").SharedProps.Enabled = False
            Else
                UltraToolbarsManager1.Tools("OdeslaniSoupisuDodavateli").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("OdeslaniZboziDodavateli").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("PosouzeniDodavatele").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("VraceniZboziDodavatelem").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("Likvidace").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("DobropisDodavatele").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("VyreseniDodavatele").SharedProps.Enabled = True
            End If


            ' Document-opening tools work with exactly one row. Each is enabled only when its id
            ' column is greater than 0, and a NULL id counts as 0 through Val.
            If Grd.Selected.Rows.Count = 1 Then
                If Val(Grd.Selected.Rows(0).Cells("ID_Doklad").Value & "") > 0 Then
                    UltraToolbarsManager1.Tools("OpenInvoice").SharedProps.Enabled = True
                Else
                    UltraToolbarsManager1.Tools("OpenInvoice").SharedProps.Enabled = False
                End If

                ' OpenDobropis checks DOD_IDDobropis, the column SetDODDobropis writes, and not
                ' RS_Dobropis_ID, which drives the D icon.
                If Val(Grd.Selected.Rows(0).Cells("DOD_IDDobropis").Value & "") > 0 Then
                    UltraToolbarsManager1.Tools("OpenDobropis").SharedProps.Enabled = True
                Else
                    UltraToolbarsManager1.Tools("OpenDobropis").SharedProps.Enabled = False
                End If

                If Val(Grd.Selected.Rows(0).Cells("ID_Vydejka").Value & "") > 0 Then
                    UltraToolbarsManager1.Tools("OpenStockDocument").SharedProps.Enabled = True
                Else
                    UltraToolbarsManager1.Tools("OpenStockDocument").SharedProps.Enabled = False
                End If
            Else
                UltraToolbarsManager1.Tools("OpenInvoice").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("OpenDobropis").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("OpenStockDocument").SharedProps.Enabled = False
            End If

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try


    End Sub


    ''' <summary>
    ''' Dispatches on the tool key. Actions that change data reload through Nacist afterwards:
    ''' Delete only when Delete returns True, and the DOD_ tools only when their function returns
    ''' True, meaning the dialog was confirmed and no exception occurred.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick

        ' frmKR is created only for the Seting key. The two Integer variables serve as loop
        ' variables for the unlink actions, which go over SelectedIDs.
        Dim frmKR As NastaveniUkoluRK
        Dim VystupVdoklad As Integer
        Dim VystupVdobropis As Integer


        Try

            Select Case e.Tool.Key

                Case "Add"
                    Core.NETCore.Reklamace.Reklamace.GetInterface.Add()

                Case "Edit"
                    ' Opens only the first selected row's ID, whatever else is selected.
                    Core.NETCore.Reklamace.Reklamace.GetInterface.Open(CInt(Grd.Selected.Rows(0).Cells("ID").Value))

                Case "Delete"
                    ' Nothing is deleted unless the user answers Yes to the confirmation.
                    If MsgboxTranslated("Opravdu odstranit vybranou reklamaci?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
                    ' The popup message type is passed to Delete, and the list reloads only on a
                    ' True result, so a refused delete leaves the grid as it is.
                    If Core.NETCore.Reklamace.Reklamace.Delete(CInt(Grd.Selected.Rows(0).Cells("ID").Value), Core.NETCore.GlobalEnums.MessageShowType.Popup) Then
                        Me.Nacist()
                    End If

                Case "Seting"
                    ' Opens a fresh settings dialog each time, loaded before it is shown modally.
                    frmKR = New NastaveniUkoluRK
                    frmKR.Nacist()
                    frmKR.ShowDialog()

                Case "Print"
                    ' Passes fixed numeric arguments to the shared print dialog, with this
                    ' control's parent form as owner.
                    Core.Printing.UI.PrintDialog(7, "", "Tisk reklamace", Me.ParentForm, -1)

                Case "Export"
                    ' Export first checks a numeric access right. On failure the method exits
                    ' without exporting, and OveritOpravneni handles any user message.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(182) Then
                        Exit Sub
                    End If

                    Core.NETCore.Exporting.DataExporter.ExportGrid(Grd)

                Case "Menu"

                Case "AddDobropis"
                    ' Asks for confirmation with a localized text before Generate creates
                    ' documents. Generate itself checks again that the selection has one
                    ' ID_Kontakt.
                    If MsgboxTranslated(Translator.LocalizedString(524), MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
                    Generate()


                Case "RECOUNT"
                    ' No reload follows this call, unlike Aktualizovat below, so the grid shows
                    ' the old values until the next Nacist.
                    md.Prehodnotit_Reklamace()

                Case "Aktualizovat"
                    Me.Nacist()

                Case "ViewArchived"
                    ' Nacist reads the Checked state of this same tool, so the reload applies
                    ' whatever archive setting the tool now has.
                    Me.Nacist()

                Case "OdeslaniSoupisuDodavateli"
                    ' The DOD_ actions receive all selected IDs. Set_Tlacitka enables them only
                    ' when every selected row has the same ID_Dodavatel.
                    If SetDODOdeslaniSoupisu(Me.Grd.SelectedIDs) Then Me.Nacist()

                Case "OdeslaniZboziDodavateli"
                    If SetDODOdeslaniZbozi(Me.Grd.SelectedIDs) Then Me.Nacist()

                Case "PosouzeniDodavatele"
                    If SetDODPosouzeni(Me.Grd.SelectedIDs) Then Me.Nacist()

                Case "VraceniZboziDodavatelem"
                    If SetDODVraceniZbozi(Me.Grd.SelectedIDs) Then Me.Nacist()

                Case "Likvidace"
                    If SetDODLikvidace(Me.Grd.SelectedIDs) Then Me.Nacist()

                Case "DobropisDodavatele"
                    If SetDODDobropis(Me.Grd.SelectedIDs) Then Me.Nacist()

                Case "VyreseniDodavatele"
                    If SetDODVyreseni(Me.Grd.SelectedIDs) Then Me.Nacist()

                Case "OpenInvoice"
                    ' SelectedID reads the named column of the selection. Val and CInt turn a NULL
                    ' or text value into an Integer, and NULL becomes 0.
                    Core.NETCore.Doklady.Vydane.Doklad.GetNew.Open(CInt(Val(Me.Grd.SelectedID("ID_Doklad"))))

                Case "OpenDobropis"
                    Core.NETCore.Doklady.Vydane.Doklad.GetNew.Open(CInt(Val(Me.Grd.SelectedID("DOD_IDDobropis"))))

                Case "OpenStockDocument"
                    Core.NETCore.Warehouse.Vydejka.GetNew.Open(CInt(Val(Me.Grd.SelectedID("ID_Vydejka"))))

                Case "OdpojitVydejku"
                    ' Unlinking needs a numeric access right. Each selected record gets IDVydejky
                    ' set to -1, one call per ID, and a confirmation follows before the reload.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(610) Then Exit Sub
                    For Each VystupVdoklad In Me.Grd.SelectedIDs
                        Core.NETCore.Reklamace.Reklamace.IDVydejky(VystupVdoklad) = -1
                    Next
                    MsgboxTranslated("Hotovo", MsgBoxStyle.Information)
                    Me.Nacist()

                Case "OdpojitDobropis"
                    ' Same pattern as OdpojitVydejku, but IDDobropis is set to -1 for each
                    ' selected record.
                    If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(610) Then Exit Sub
                    For Each VystupVdobropis In Me.Grd.SelectedIDs
                        Core.NETCore.Reklamace.Reklamace.IDDobropis(VystupVdobropis) = -1
                    Next
                    MsgboxTranslated("Hotovo", MsgBoxStyle.Information)
                    Me.Nacist()


            End Select



        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try


    End Sub

    ''' <summary>
    ''' Maps Nothing to DBNull.Value. A SqlParameter whose Value is Nothing is treated as not
    ''' supplied, so the UPDATE would fail instead of writing NULL.
    ''' </summary>
    Private Shared Function DbHodnota(ByVal Hodnota As Object) As Object
        If Hodnota Is Nothing Then Return DBNull.Value
        Return Hodnota
    End Function

    ''' <summary>
    ''' Shows the dialog modally. On OK it writes the same three values to every ID, one UPDATE per
    ''' record, reusing a single command. The Finally block closes the command and resets the
    ''' progress bar on OK, Cancel or error. No transaction is opened, so if the third UPDATE fails,
    ''' the first two stay written and the function returns False.
    ''' </summary>
    Private Function SetDODOdeslaniSoupisu(ByVal IDs As List(Of Integer)) As Boolean

        Dim frmDODOS As New frmDod_SetOdeslaniSoupisu
        Dim cmd_Setting As New SqlClient.SqlCommand

        ' The connection is taken before the Try, so a failure to get it escapes this function
        ' instead of reaching its Catch.
        cmd_Setting.Connection = Core.NETCore.Database.Connection()

        Try

            If frmDODOS.ShowDialog = Windows.Forms.DialogResult.OK Then

                Dim i As Integer

                For i = 0 To IDs.Count - 1
                    ' Progress runs from 1 to IDs.Count; with 4 IDs the bar reports 1/4, 2/4, 3/4
                    ' and 4/4.
                    MainForm.GetNew.RaiseProgress(IDs.Count, i + 1, "Ukládání nastavení")

                    cmd_Setting.CommandText = "UPDATE REKLAMACE SET DOD_OdeslaniSoupisu=@Stav, " & _
                                                                    "DOD_OdeslaniSoupisuDatum=@Datum, " & _
                                                                    "DOD_OdeslaniSoupisuIDZpusob=@Zpusob " & _
                                                                    "where ID = @ID"
                    ' Parameters are cleared on every pass because the same command object is
                    ' reused. Adding them again without clearing would duplicate the names.
                    cmd_Setting.Parameters.Clear()
                    cmd_Setting.Parameters.AddWithValue("@Stav", IIf(frmDODOS.chkDOD_OdeslaniSoupisu.Checked, 1, 0))
                    ' The date is written only when the checkbox is checked; otherwise NULL is
                    ' stored together with @Stav 0, which the list query shows as 'NE' with an
                    ' empty date.
                    cmd_Setting.Parameters.AddWithValue("@Datum", IIf(frmDODOS.chkDOD_OdeslaniSoupisu.Checked, DbHodnota(frmDODOS.dtDOD_OdeslaniSoupisu.Value), DBNull.Value))
                    ' The method value is written regardless of the checkbox. With no combo item
                    ' selected, reading DataValue throws, so the error handler runs and the
                    ' function returns False.
                    cmd_Setting.Parameters.AddWithValue("@Zpusob", DbHodnota(frmDODOS.cboDOD_IDOdeslaniSoupis.SelectedItem.DataValue))
                    cmd_Setting.Parameters.AddWithValue("@ID", IDs(i))
                    cmd_Setting.ExecuteNonQuery()

                Next

                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Return False
        Finally
            Core.NETCore.Database.Close(cmd_Setting)
            MainForm.GetNew.RaiseProgress() ' Reset
        End Try

    End Function

    ''' <summary>
    ''' Same flow as SetDODOdeslaniSoupisu, writing the DOD_OdeslaniZbozi flag, its date and the
    ''' value selected in cboDOD_IDOdeslaniZbozi as DOD_OdeslaniZboziIDDoprava.
    ''' </summary>
    Private Function SetDODOdeslaniZbozi(ByVal IDs As List(Of Integer)) As Boolean

        Dim frmDODOZ As New frmDod_SetOdeslaniZbozi
        Dim cmd_Setting As New SqlClient.SqlCommand


        cmd_Setting.Connection = Core.NETCore.Database.Connection()

        Try

            If frmDODOZ.ShowDialog = Windows.Forms.DialogResult.OK Then

                Dim i As Integer

                For i = 0 To IDs.Count - 1
                    MainForm.GetNew.RaiseProgress(IDs.Count, i + 1, "Ukládání nastavení")

                    cmd_Setting.CommandText = "UPDATE REKLAMACE SET DOD_OdeslaniZbozi=@Stav, " & _
                                                                    "DOD_OdeslaniZboziDatum=@Datum, " & _
                                                                    "DOD_OdeslaniZboziIDDoprava=@Doprava " & _
                                                                    "where ID = @ID"
                    cmd_Setting.Parameters.Clear()
                    ' The checkbox drives both the flag and whether a date is stored: checked
                    ' gives 1 plus the picker value, unchecked gives 0 plus NULL.
                    cmd_Setting.Parameters.AddWithValue("@Stav", IIf(frmDODOZ.chkDOD_OdeslaniZbozi.Checked, 1, 0))
                    cmd_Setting.Parameters.AddWithValue("@Datum", IIf(frmDODOZ.chkDOD_OdeslaniZbozi.Checked, DbHodnota(frmDODOZ.dtDOD_OdeslaniZbozi.Value), DBNull.Value))
                    cmd_Setting.Parameters.AddWithValue("@Doprava", DbHodnota(frmDODOZ.cboDOD_IDOdeslaniZbozi.SelectedItem.DataValue))
                    cmd_Setting.Parameters.AddWithValue("@ID", IDs(i))
                    cmd_Setting.ExecuteNonQuery()

                Next
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Return False
        Finally
            Core.NETCore.Database.Close(cmd_Setting)
            MainForm.GetNew.RaiseProgress() ' Reset
        End Try


    End Function

    ''' <summary>
    ''' Same flow as the other DOD_ setters, with an extra result code taken from the option buttons
    ''' and a reason from the combo.
    ''' </summary>
    Private Function SetDODPosouzeni(ByVal IDs As List(Of Integer)) As Boolean

        Dim frmDODP As New frmDod_SetPosouzeni
        Dim cmd_Setting As New SqlClient.SqlCommand
        Dim PosouzeniStav As Integer

        cmd_Setting.Connection = Core.NETCore.Database.Connection()


        Try

            If frmDODP.ShowDialog = Windows.Forms.DialogResult.OK Then

                Dim i As Integer

                PosouzeniStav = 0
                ' The result code is 1 for optDOD_Uznano, 2 for optDOD_Neuznano and 0 otherwise.
                ' These match the CASE in Nacist that shows DOD_PosouzeniVysledek as 'Uznáno',
                ' 'Neuznáno' or 'Neposouzeno'.
                If frmDODP.optDOD_Uznano.Checked Then PosouzeniStav = 1 Else If frmDODP.optDOD_Neuznano.Checked Then PosouzeniStav = 2 Else PosouzeniStav = 0

                For i = 0 To IDs.Count - 1
                    MainForm.GetNew.RaiseProgress(IDs.Count, i + 1, "Ukládání nastavení")

                    cmd_Setting.CommandText = "UPDATE REKLAMACE SET DOD_Posouzeni=@Stav, " & _
                                                                    "DOD_PosouzeniDatum=@Datum, " & _
                                                                    "DOD_IDPosouzeni=@Posouzeni, " & _
                                                                    "DOD_IDDuvodNeuznani=@Duvod " & _
                                                                    "where ID = @ID"
                    cmd_Setting.Parameters.Clear()
                    cmd_Setting.Parameters.AddWithValue("@Stav", IIf(frmDODP.chkDOD_Posouzeni.Checked, 1, 0))
                    cmd_Setting.Parameters.AddWithValue("@Datum", IIf(frmDODP.chkDOD_Posouzeni.Checked, DbHodnota(frmDODP.dtDOD_Posouzeni.Value), DBNull.Value))
                    cmd_Setting.Parameters.AddWithValue("@Posouzeni", PosouzeniStav)
                    ' The reason is written whatever result is chosen. The list shows it through
                    ' the DOD_CIS_DN join on DOD_IDDuvodNeuznani.
                    cmd_Setting.Parameters.AddWithValue("@Duvod", DbHodnota(frmDODP.cboDOD_IDDuvodNeuznani.SelectedItem.DataValue))
                    cmd_Setting.Parameters.AddWithValue("@ID", IDs(i))
                    cmd_Setting.ExecuteNonQuery()

                Next
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Return False
        Finally
            Core.NETCore.Database.Close(cmd_Setting)
            MainForm.GetNew.RaiseProgress() ' Reset
        End Try

    End Function

    ''' <summary>
    ''' Writes DOD_PrijetiZbozi and DOD_PrijetiZboziDatum, which the grid shows in the
    ''' DOD_PrijetiZbozi columns. The vbTab inside the SQL is only whitespace before the equals
    ''' sign.
    ''' </summary>
    Private Function SetDODVraceniZbozi(ByVal IDs As List(Of Integer)) As Boolean

        Dim frmDODVZ As New frmDod_SetVraceni
        Dim cmd_Setting As New SqlClient.SqlCommand

        cmd_Setting.Connection = Core.NETCore.Database.Connection()


        Try

            If frmDODVZ.ShowDialog = Windows.Forms.DialogResult.OK Then

                Dim i As Integer

                For i = 0 To IDs.Count - 1
                    MainForm.GetNew.RaiseProgress(IDs.Count, i + 1, "Ukládání nastavení")

                    cmd_Setting.CommandText = "UPDATE REKLAMACE SET DOD_PrijetiZbozi=@Stav, " & _
                                                                    "DOD_PrijetiZboziDatum" & vbTab & "=@Datum " & _
                                                                    "where ID = @ID"
                    cmd_Setting.Parameters.Clear()
                    ' As in the other setters, a cleared checkbox stores 0 and a NULL date.
                    cmd_Setting.Parameters.AddWithValue("@Stav", IIf(frmDODVZ.chkDOD_VraceniZbozi.Checked, 1, 0))
                    cmd_Setting.Parameters.AddWithValue("@Datum", IIf(frmDODVZ.chkDOD_VraceniZbozi.Checked, DbHodnota(frmDODVZ.dtDOD_VraceniZbozi.Value), DBNull.Value))
                    cmd_Setting.Parameters.AddWithValue("@ID", IDs(i))

                    cmd_Setting.ExecuteNonQuery()

                Next
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Return False
        Finally
            Core.NETCore.Database.Close(cmd_Setting)
            MainForm.GetNew.RaiseProgress() ' Reset
        End Try

    End Function

    ''' <summary>
    ''' Writes DOD_Likvidace and DOD_LikvidaceDatum for each ID. The list query does not select
    ''' these columns, so after the reload no grid column reflects them.
    ''' </summary>
    Private Function SetDODLikvidace(ByVal IDs As List(Of Integer)) As Boolean

        Dim frmDODL As New frmDod_SetLikvidace
        Dim cmd_Setting As New SqlClient.SqlCommand

        cmd_Setting.Connection = Core.NETCore.Database.Connection()


        Try

            If frmDODL.ShowDialog = Windows.Forms.DialogResult.OK Then

                Dim i As Integer

                For i = 0 To IDs.Count - 1
                    MainForm.GetNew.RaiseProgress(IDs.Count, i + 1, "Ukládání nastavení")

                    cmd_Setting.CommandText = "UPDATE REKLAMACE SET DOD_Likvidace=@Stav, " & _
                                                                    "DOD_LikvidaceDatum" & vbTab & "=@Datum " & _
                                                                    "where ID = @ID"
                    cmd_Setting.Parameters.Clear()
                    cmd_Setting.Parameters.AddWithValue("@Stav", IIf(frmDODL.chkDOD_Likvidace.Checked, 1, 0))
                    cmd_Setting.Parameters.AddWithValue("@Datum", IIf(frmDODL.chkDOD_Likvidace.Checked, DbHodnota(frmDODL.dtDOD_Likvidace.Value), DBNull.Value))
                    cmd_Setting.Parameters.AddWithValue("@ID", IDs(i))
                    cmd_Setting.ExecuteNonQuery()

                Next

                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Return False
        Finally
            Core.NETCore.Database.Close(cmd_Setting)
            MainForm.GetNew.RaiseProgress() ' Reset
        End Try

    End Function

    ''' <summary>
    ''' Writes DOD_Vyreseno and its date. After the reload, the value 1 shows as 'ANO' in the
    ''' DOD_Vyreseno column and as the FINISHED icon in Vyreseno2_ICO.
    ''' </summary>
    Private Function SetDODVyreseni(ByVal IDs As List(Of Integer)) As Boolean

        Dim frmDODV As New frmDod_SetVyreseni
        Dim cmd_Setting As New SqlClient.SqlCommand

        cmd_Setting.Connection = Core.NETCore.Database.Connection()


        Try

            If frmDODV.ShowDialog = Windows.Forms.DialogResult.OK Then

                Dim i As Integer

                For i = 0 To IDs.Count - 1
                    MainForm.GetNew.RaiseProgress(IDs.Count, i + 1, "Ukládání nastavení")

                    cmd_Setting.CommandText = "UPDATE REKLAMACE SET DOD_Vyreseno" & vbTab & "=@Stav, " & _
                                                                    "DOD_VyresenoDatum=@Datum " & _
                                                                    "where ID = @ID"
                    cmd_Setting.Parameters.Clear()
                    cmd_Setting.Parameters.AddWithValue("@Stav", IIf(frmDODV.chkVyresenoDodavatel.Checked, 1, 0))
                    cmd_Setting.Parameters.AddWithValue("@Datum", IIf(frmDODV.chkVyresenoDodavatel.Checked, DbHodnota(frmDODV.dtVyresenoDodavatel.Value), DBNull.Value))
                    cmd_Setting.Parameters.AddWithValue("@ID", IDs(i))
                    cmd_Setting.ExecuteNonQuery()

                Next

                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Return False
        Finally
            Core.NETCore.Database.Close(cmd_Setting)
            MainForm.GetNew.RaiseProgress() ' Reset
        End Try

    End Function

    ''' <summary>
    ''' Links one chosen document to every selected record through DOD_IDDobropis. No dialog is
    ''' shown; the document comes from a picker filtered by the supplier of the first selected row,
    ''' which Set_Tlacitka has checked to be shared by all selected rows.
    ''' </summary>
    Private Function SetDODDobropis(ByVal IDs As List(Of Integer)) As Boolean

        Dim IDDobDoklad As Integer
        Dim IDPartner As Integer
        Dim frmDODD As New frmDod_SetOdeslaniSoupisu
        Dim cmd_Setting As New SqlClient.SqlCommand

        cmd_Setting.Connection = Core.NETCore.Database.Connection

        Try

            ' A NULL ID_Dodavatel becomes 0 through Val, and that 0 is passed to the picker as the
            ' partner.
            IDPartner = CInt(Val(Grd.Selected.Rows(0).Cells("ID_Dodavatel").Value & ""))
            ' The picker returns the chosen document id. A result of 0 or less is treated as no
            ' choice, and no record is changed.
            IDDobDoklad = Core.NETCore.Doklady.UI.ListItem(IDPartner, -1, True, False, False, False, False, -1)
            If IDDobDoklad > 0 Then
                Dim i As Integer

                For i = 0 To IDs.Count - 1
                    MainForm.GetNew.RaiseProgress(IDs.Count, i + 1, "Ukládání nastavení")

                    ' Both values are Integers joined into the SQL text, and no parameters are
                    ' used. The per-ID loop issues one UPDATE per record, with no transaction
                    ' around them.
                    cmd_Setting.CommandText = "UPDATE REKLAMACE SET DOD_IDDobropis=" & IDDobDoklad & "  " & _
                                                                    "where ID = " & IDs(i)
                    cmd_Setting.ExecuteNonQuery()

                Next

                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Return False
        Finally
            Core.NETCore.Database.Close(cmd_Setting)
            MainForm.GetNew.RaiseProgress() ' Reset
        End Try


    End Function


    ''' <summary>
    ''' Creates a document of type Dobropisovy for the selected rows' shared ID_Kontakt and attaches
    ''' each row's items. A row that already has a document is reported and skipped. A row that
    ''' already has a stock document gets that document attached. A row with neither gets its item
    ''' copied onto one stock document that is created on first need and shared by those rows.
    ''' Finally the document is recalculated and opened. The cursor and progress bar are restored in
    ''' Finally, even on the early Exit Sub.
    ''' </summary>
    Public Sub Generate()

        Dim Doklad As Integer
        Dim IDPartner As Integer
        Dim VydejkaKMOK As Integer
        Dim Poznamka As String
        Dim f As Integer
        Dim IDReklamace As Integer
        Dim JePolozka As Integer
        Dim OpravneniMnozstvi As Double
        Dim GeneratingOptions As Core.NETCore.Doklady.Vydane.Doklad.CreateOptions

        ' DoEvents before and after the cursor change lets the wait cursor appear before the
        ' long-running calls start.
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()

        Try

            ' Same rule as the AddDobropis enablement: all selected rows must be data rows with
            ' one ID_Kontakt, otherwise a localized message is shown and nothing is created.
            If Not TestJedenZakaznik() Then
                MsgboxTranslated(Translator.LocalizedString(526), MsgBoxStyle.Information)
                Exit Sub
            End If

            Poznamka = "Reklamace : "
            For f = 0 To Grd.Selected.Rows.Count - 1
                ' Collects each distinct Cislo once. InStr returns the position of an existing
                ' match, and a position greater than 0 counts as found, so a number already in the
                ' text is not added again.
                If Not InStr(Poznamka, Grd.Selected.Rows(f).Cells("Cislo").Value & "") Then
                    Poznamka = Poznamka & Grd.Selected.Rows(f).Cells("Cislo").Value & "; "
                End If
            Next

            ' The progress total is the row count plus 3. With 3 rows it reports 1 and 2 here, 3
            ' to 4 inside the loop (f + 2 for f from 1 to 2; f = 0 also gives 2) and 6 at the end.
            MainForm.GetNew.RaiseProgress(Grd.Selected.Rows.Count + 3, 1, "Vytváření dopropisu")

            ' Partner and recipient both come from the first selected row. TestJedenZakaznik
            ' ensures the other rows share that ID_Kontakt.
            IDPartner = CInt(Grd.Selected.Rows(0).Cells("ID_Kontakt").Value)

            GeneratingOptions = New Core.NETCore.Doklady.Vydane.Doklad.CreateOptions
            With GeneratingOptions
                .DruhDokladu = Core.NETCore.Doklady.Vydane.Enums.Druhy.Dobropisovy
                .IDPartner = IDPartner
                .IDPrijemce = IDPartner
                .IDFormaUhrady = Core.NETCore.Partneri.Partner.PaymentTypeCorrection(IDPartner)
                ' The origin document is looked up from Grd.SelectedID, so it follows the grid's
                ' selected ID and not a value chosen per row.
                .IDOriginDocument = Core.NETCore.Reklamace.Reklamace.IDOriginDocument(Grd.SelectedID)
            End With


            ' Create returns the new document id, and a result of 0 or less skips the whole item
            ' loop.
            Doklad = Core.NETCore.Doklady.Vydane.Doklad.Create(GeneratingOptions)

            MainForm.GetNew.RaiseProgress(Grd.Selected.Rows.Count + 3, 2, "Vytváření výdejky k dobropisu")

            ' -1 marks that no shared stock document exists yet. The first row without one creates
            ' it, and all later such rows reuse it.
            VydejkaKMOK = -1

            If Doklad > 0 Then

                For f = 0 To Grd.Selected.Rows.Count - 1

                    MainForm.GetNew.RaiseProgress(Grd.Selected.Rows.Count + 3, f + 2, "Přidávání položky")

                    IDReklamace = CInt(Grd.Selected.Rows(f).Cells("ID").Value)
                    ' A record whose IDDobropis is already 1 or more is not added again. It goes
                    ' to the Else branch, which shows a localized message naming its Cislo.
                    If Core.NETCore.Reklamace.Reklamace.IDDobropis(IDReklamace) < 1 Then
                        JePolozka = Core.NETCore.Reklamace.Reklamace.IDVydejky(IDReklamace)
                        ' An existing stock document is attached to the new document as a whole,
                        ' and the record gets only its IDDobropis set, because its IDVydejky is
                        ' already correct.
                        If JePolozka > 0 Then

                            ' Založit do dobropisu
                            Core.NETCore.Warehouse.Vydejka.VydejkaDoDokladu(Doklad, JePolozka)
                            Core.NETCore.Reklamace.Reklamace.IDDobropis(IDReklamace) = Doklad


                        Else

                            If VydejkaKMOK = -1 Then
                                ' The shared stock document is created once, for the first row's
                                ' ID_Kontakt and the session's IDSklad, and is then linked to the
                                ' new document before any item is copied onto it.
                                VydejkaKMOK = Core.NETCore.Warehouse.Vydejka.Create(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, CInt(Grd.Selected.Rows(0).Cells("ID_Kontakt").Value), CInt(Grd.Selected.Rows(0).Cells("ID_Kontakt").Value), 102, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, False, -1, New Core.NETCore.Warehouse.Vydejka.CreateOptions())
                                Core.NETCore.Warehouse.Vydejka.IDDoklad(VydejkaKMOK) = Doklad

                            End If

                            ' The quantity stored on the record limits how much of the original
                            ' item is copied, instead of the full quantity of the source item.
                            OpravneniMnozstvi = Core.NETCore.Reklamace.Reklamace.Mnozstvi(IDReklamace)

                            ' Copies the original item identified by ID_Polozka_Doklad into the
                            ' new document and the shared stock document, passing the record id
                            ' and the quantity. The returned item id is then added to the
                            ' document.
                            JePolozka = Core.NETCore.Doklady.Vydane.Polozka.CopyItemOut(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, CInt(Grd.Selected.Rows(f).Cells("ID_Polozka_Doklad").Value), Doklad, True, VydejkaKMOK, True, 0, -1, IDReklamace, OpravneniMnozstvi)

                            Core.NETCore.Warehouse.Vydejka.PolozkaDoDokladu(Doklad, JePolozka)
                            ' Both links are written after the item exists, so the record points
                            ' at the shared stock document and the new document. From then on the
                            ' D and V icons and the Prijato column follow these links.
                            Core.NETCore.Reklamace.Reklamace.IDVydejky(IDReklamace) = VydejkaKMOK
                            Core.NETCore.Reklamace.Reklamace.IDDobropis(IDReklamace) = Doklad

                        End If

                        ' Called for every record handled in this pass, whether its stock document
                        ' already existed or was just created. It receives the record id from the
                        ' row's ID cell.
                        md.UpdateStavRK(CInt(Grd.Selected.Rows(f).Cells("ID").Value))

                    Else
                        MsgboxTranslated(Translator.LocalizedString(528) & Grd.Selected.Rows(f).Cells("Cislo").Value & Translator.LocalizedString(529), MsgBoxStyle.Information)
                    End If

                Next

            End If

            MainForm.GetNew.RaiseProgress(Grd.Selected.Rows.Count + 3, Grd.Selected.Rows.Count + 3, "Spojování dobropisu a výdejky")
            ' Recalculates the document after all items are added and then opens it, so the user
            ' sees the final totals.
            Core.NETCore.Doklady.Vydane.Doklad.PrepocetDokladu(Doklad)
            Core.NETCore.Doklady.UniversalController.Open(Doklad)

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            MainForm.GetNew.RaiseProgress()
            Me.Cursor = Cursors.Default
            MainForm.GetNew.SetCursor(Cursors.Default)
        End Try

    End Sub

    ''' <summary>
    ''' Has no body, so it returns the default Boolean, False.
    ''' </summary>
    Private Function TestNecoNaDobropis() As Boolean


    End Function

    ''' <summary>
    ''' Returns True only when the selection is non-empty, every selected row is a data row, and
    ''' each has the ID_Kontakt of the first. Contacts 5, 5, 5 give True; 5, 5, 8 return False at
    ''' the third row. Values go through Val, so NULL cells compare as 0. Any exception returns
    ''' False without a message.
    ''' </summary>
    Private Function TestJedenZakaznik() As Boolean

        Dim IDPartner As Integer
        Dim r As Infragistics.Win.UltraWinGrid.UltraGridRow

        Try

            If Grd.Selected.Rows.Count = 0 Then
                TestJedenZakaznik = False
                Exit Function
            Else
                ' Just if collapse main grid
                If Not Grd.Selected.Rows(0).IsDataRow Then
                    TestJedenZakaznik = False
                    Exit Function
                End If
            End If

            ' The first row sets the reference value, and the loop compares every selected row,
            ' including the first, against it.
            IDPartner = CInt(Val(Grd.Selected.Rows(0).Cells("ID_Kontakt").Value & ""))

            For Each r In Grd.Selected.Rows
                If r.IsDataRow Then
                    If IDPartner = Val(r.Cells("ID_Kontakt").Value & "") Then

                    Else
                        TestJedenZakaznik = False
                        Exit Function
                    End If
                Else
                    TestJedenZakaznik = False
                    Exit Function
                End If
            Next

            TestJedenZakaznik = True

        Catch
            Return False
        End Try

    End Function

    ''' <summary>
    ''' Same test as TestJedenZakaznik but on ID_Dodavatel, which comes from the product join and is
    ''' NULL when the product has no supplier. Rows where it is NULL compare as 0 and match each
    ''' other. Unlike TestJedenZakaznik, an exception here is reported through the error handler
    ''' before False is returned.
    ''' </summary>
    Private Function TestJedenDodavatel() As Boolean

        Dim IDPartner As Integer
        Dim r As Infragistics.Win.UltraWinGrid.UltraGridRow

        Try

            If Grd.Selected.Rows.Count = 0 Then
                TestJedenDodavatel = False
                Exit Function
            Else
                ' Just if collapse main grid
                If Not Grd.Selected.Rows(0).IsDataRow Then
                    TestJedenDodavatel = False
                    Exit Function
                End If
            End If

            IDPartner = CInt(Val(Grd.Selected.Rows(0).Cells("ID_Dodavatel").Value & ""))

            For Each r In Grd.Selected.Rows
                If r.IsDataRow Then
                    If IDPartner = Val(r.Cells("ID_Dodavatel").Value & "") Then

                    Else
                        TestJedenDodavatel = False
                        Exit Function
                    End If
                Else
                    TestJedenDodavatel = False
                    Exit Function
                End If
            Next

            TestJedenDodavatel = True

        Catch ex As Exception

            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Return False

        End Try

    End Function

    ' vraci jestli polozka je na nejakem dokladu
    Private Function TestJevDobropise(ByVal ID As Integer) As Boolean

        ' The item row is found by its ID, which a caller passes as a DOKLADY_Polozky id. Its
        ' document, product and stock card are then used to look for a row that refers back to
        ' that document through ID_Doklad_2.
        Dim cmd_Polozka As SqlClient.SqlCommand
        Dim IDPolozkaDokladu As Integer
        Dim IDPolozkaKarta As Integer
        Dim IDPolozkaSklad As Integer

        IDPolozkaDokladu = -1
        IDPolozkaKarta = -1
        IDPolozkaSklad = -1


        ' The id is joined into the SQL text. The first reader is closed through Database.Close
        ' before the second query runs on the same connection.
        cmd_Polozka = New SqlClient.SqlCommand("SELECT ID_Doklad,ID_Produkt,ID_SkladKarta from DOKLADY_Polozky where ID=" & ID, Core.NETCore.Database.Connection)
        Dim rsPol As SqlClient.SqlDataReader
        rsPol = cmd_Polozka.ExecuteReader
        If rsPol.Read Then
            IDPolozkaDokladu = CInt(Val(rsPol("ID_Doklad") & ""))
            IDPolozkaKarta = CInt(Val(rsPol("ID_Produkt") & ""))
            IDPolozkaSklad = CInt(Val(rsPol("ID_SkladKarta") & ""))
        End If
        Core.NETCore.Database.Close(rsPol, cmd_Polozka)

        ' If no item row was read, the ids stay -1; a message is shown and True is returned. A
        ' caller therefore treats a missing item the same as one already on a document.
        If IDPolozkaDokladu < 0 Or IDPolozkaKarta < 0 Or IDPolozkaSklad < 0 Then MsgboxTranslated(Translator.LocalizedString(531), MsgBoxStyle.Information) : Return True

        ' A match needs the same ID_Produkt and ID_SkladKarta, with ID_Doklad_2 pointing at the
        ' original item's document. Any matching row gives True.
        cmd_Polozka = New SqlClient.SqlCommand("SELECT ID from DOKLADY_Polozky WHERE " & _
                                         "         ID_Produkt=" & IDPolozkaKarta & " AND " & _
                                         "               ID_SkladKarta=" & IDPolozkaSklad & " AND " & _
                                         "               ID_Doklad_2=" & IDPolozkaDokladu, Core.NETCore.Database.Connection)


        rsPol = cmd_Polozka.ExecuteReader
        If rsPol.Read Then
            TestJevDobropise = True
        Else
            TestJevDobropise = False
        End If

        Core.NETCore.Database.Close(rsPol, cmd_Polozka)


    End Function


    ''' <summary>
    ''' Uses the same two-step lookup as TestJevDobropise but returns the ID_Doklad of the matching
    ''' row instead of True or False. It returns -1 when either the source item or a match is
    ''' missing. With no ORDER BY and several matches, the row returned is whichever the server
    ''' reads first.
    ''' </summary>
    Private Function GetIDDobropisukReklamaci(ByVal IDRekl As Integer) As Integer

        Dim cmd_Polozka As SqlClient.SqlCommand
        Dim IDPolozkaDokladu As Integer
        Dim IDPolozkaKarta As Integer
        Dim IDPolozkaSklad As Integer
        Dim IDDobropis As Integer

        IDPolozkaDokladu = -1
        IDPolozkaKarta = -1
        IDPolozkaSklad = -1

        cmd_Polozka = New SqlClient.SqlCommand("SELECT ID_Doklad,ID_Produkt,ID_SkladKarta from DOKLADY_Polozky where ID=" & IDRekl, Core.NETCore.Database.Connection)

        Dim rsPol As SqlClient.SqlDataReader

        rsPol = cmd_Polozka.ExecuteReader
        If rsPol.Read Then
            IDPolozkaDokladu = CInt(Val(rsPol("ID_Doklad") & ""))
            IDPolozkaKarta = CInt(Val(rsPol("ID_Produkt") & ""))
            IDPolozkaSklad = CInt(Val(rsPol("ID_SkladKarta") & ""))
        End If
        Core.NETCore.Database.Close(rsPol, cmd_Polozka)

        ' Unlike TestJevDobropise, a missing source item returns -1 silently, with no message.
        If IDPolozkaDokladu < 0 Or IDPolozkaKarta < 0 Or IDPolozkaSklad < 0 Then Return -1

        cmd_Polozka = New SqlClient.SqlCommand("SELECT ID_Doklad from DOKLADY_Polozky WHERE " & _
                                         "         ID_Produkt=" & IDPolozkaKarta & " AND " & _
                                         "               ID_SkladKarta=" & IDPolozkaSklad & " AND " & _
                                         "               ID_Doklad_2=" & IDPolozkaDokladu, Core.NETCore.Database.Connection)

        rsPol = cmd_Polozka.ExecuteReader
        If rsPol.Read Then
            IDDobropis = CInt(Val(rsPol("ID_Doklad") & ""))
        Else
            IDDobropis = -1
        End If

        Core.NETCore.Database.Close(rsPol, cmd_Polozka)

        Return IDDobropis


    End Function

    ''' <summary>
    ''' This empty private method is different from the recalculation Generate calls, which goes
    ''' through Core.NETCore.Doklady.Vydane.Doklad.PrepocetDokladu.
    ''' </summary>
    Private Sub PrepocetDokladu()

    End Sub


    ''' <summary>
    ''' Returns ID_Doklad_2 of the first item of the given document when it is greater than 0, and
    ''' -1 when it is 0, NULL or when the document has no items. On any error it shows
    ''' Err.Description and returns -1.
    ''' </summary>
    Private Function GetIDPolozkaDokladu(ByVal IDDobropis As Integer) As Integer

        Try

            Dim cmd_Polozka As New SqlClient.SqlCommand("SELECT ID_Doklad_2 from DOKLADY_Polozky where ID_Doklad=" & IDDobropis, Core.NETCore.Database.Connection)
            Dim rsPol As SqlClient.SqlDataReader

            rsPol = cmd_Polozka.ExecuteReader

            If rsPol.Read Then
                If Val(rsPol("ID_Doklad_2") & "") > 0 Then
                    GetIDPolozkaDokladu = CInt(Val(rsPol("ID_Doklad_2") & ""))
                Else
                    GetIDPolozkaDokladu = -1
                End If
            Else
                GetIDPolozkaDokladu = -1
            End If

            Core.NETCore.Database.Close(rsPol, cmd_Polozka)

        Catch
            MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly)
            GetIDPolozkaDokladu = -1
        End Try

    End Function

    ''' <summary>
    ''' The grid's delete event is handled but does nothing, so deleting a record goes only through
    ''' the Delete tool, with its confirmation and reload.
    ''' </summary>
    Private Sub Grd_OnDelete() Handles Grd.OnDelete

    End Sub

    Private Sub Grd_OnEdit() Handles Grd.OnEdit
        ' Does the same as the Edit tool: it opens the first selected row by its ID cell.
        Core.NETCore.Reklamace.Reklamace.GetInterface.Open(CInt(Grd.Selected.Rows(0).Cells("ID").Value))
    End Sub

    Private Sub Grd_OnSelectionChange() Handles Grd.OnSelectionChange
        ' Keeps tool availability in step with the selection. Every rule about which tools are
        ' enabled lives in Set_Tlacitka.
        Set_Tlacitka()
    End Sub

    Private Sub IxlezaCaption_OnSearch() Handles IxlezaCaption.OnSearch
        ' A new search reloads with the current partner and archive settings, since Nacist reads
        ' both again.
        Me.Nacist()
    End Sub

    Private Sub Grd_OnAsyncLoadEnd() Handles Grd.OnAsyncLoadEnd
        ' The caption is re-enabled only when a load ends, so a new search cannot start while a
        ' load is running.
        IxlezaCaption.Enabled = True
        ' Refreshing with FireInitializeRow runs Grd_InitializeRow again for every loaded row, so
        ' each row's icon appearances are applied to the new data.
        Me.Grd.Rows.Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.FireInitializeRow)
        ' The selection can change when data is replaced, so the toolbar is recomputed once the
        ' rows are in place.
        Set_Tlacitka()
    End Sub

    Private Sub Grd_OnAsyncLoadStart() Handles Grd.OnAsyncLoadStart
        ' Disabling the caption while loading stops the search event from calling Nacist again
        ' before the current load finishes.
        IxlezaCaption.Enabled = False
    End Sub
End Class
