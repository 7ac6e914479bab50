' Lists return slips (DOKLADY_Prijemky rows with ID_Typ=2) of the chosen warehouse in a
' three-level tree of partner, slip and item, and turns the ticked items into one credit note per
' partner. Loading runs in a fixed order: LoadCreditableItems builds a quantity quota per stock
' card, Nacist adds partner and slip nodes, NacistPolozky adds items and shows only those its
' quota still covers, and HideEmptyNodes then hides slips and partners left with nothing visible.
' Node keys end in "_ODB", "_V" or "_P", and Val of a key gives the record ID. The "Vydat" cell
' holds each node's check state: CellValueChanged pushes a slip's state down to its items and
' RefreshParentState pushes item states up to the slip. Fakturovat reads those states, builds the
' documents and reloads everything through RefreshItems.
Imports Infragistics.Win
Imports Core.NETCore.UserInterface
Imports Core.NETCore.Warehouse

Public Class frmFakturace_Dobropisy
    ''' <summary>
    ''' Partner filter. At -1 (the parameterless constructor) no filter applies; when above 0,
    ''' Nacist and NacistPolozky both add an ID_Dodavatel condition, and Fakturovat passes the value
    ''' to ImportInfoOdberatel_zVydejky.
    ''' </summary>
    Private iIDPartner As Integer = -1

    ''' <summary>
    ''' CboSklad must be filled before LoadCreditableItems and Nacist, because both read
    ''' CboSklad.SelectedItem.DataValue as their warehouse parameter. iLoaded is set last so that a
    ''' ValueChanged raised while the combo is filled does not trigger a second load.
    ''' </summary>
    Public Sub New()


        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        lblMena.Text = Core.NETCore.WorldRegions.Currency.Currency.Zkratka

        'Naplnime seznam skladu
        Dim iIDSkladVraceneZbozi As Integer = Core.NETCore.Strediska.Stredisko.IDSkladVraceneZbozi(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko)
        'Pokud neni definovany sklad pro vracene zbozi tak vezmeme hlavni sklad
        If iIDSkladVraceneZbozi < 1 Then
            ' Any value below 1 counts as "not defined", so 0 and -1 both fall back to the
            ' session's warehouse.
            iIDSkladVraceneZbozi = Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad
        End If
        ' Fills the combo and preselects the chosen warehouse. CboSklad_ValueChanged does nothing
        ' at this point because iLoaded is still False.
        Core.NETCore.Warehouse.UI.SeznamSkladu(CboSklad, New Core.NETCore.Warehouse.UI.WarehouseListOptions With {.SelectID = iIDSkladVraceneZbozi})

        ' The quotas must exist before Nacist runs, because NacistPolozky draws on CreditableItems
        ' while it adds item nodes.
        LoadCreditableItems()

        Nacist()

        'Priznak, ze uz je nacteno
        iLoaded = True
    End Sub

    ''' <summary>
    ''' Unlike the parameterless constructor, this one always preselects the session's warehouse. It
    ''' stores the partner filter before the first query so that Nacist and NacistPolozky see it.
    ''' </summary>
    Public Sub New(IDPartner As Integer)


        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        iIDPartner = IDPartner
        ' The partner is set on the line above, before the queries below read it.
        lblMena.Text = Core.NETCore.WorldRegions.Currency.Currency.Zkratka

        'Naplnime seznam skladu
        Core.NETCore.Warehouse.UI.SeznamSkladu(CboSklad, New Core.NETCore.Warehouse.UI.WarehouseListOptions With {.SelectID = Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad})
        ' Same order as in the other constructor: quotas first, then the tree.
        LoadCreditableItems()
        Nacist()

        'Priznak, ze uz je nacteno
        iLoaded = True
    End Sub

    ''' <summary>
    ''' The quota list is rebuilt before the tree because NacistPolozky raises MJCreditable_Used on
    ''' the existing entries. Reusing the old list would start each reload with quantity already
    ''' used up by the previous one.
    ''' </summary>
    Private Sub RefreshItems()
        LoadCreditableItems()
        Nacist()
    End Sub

#Region " Dobropisovatelne zobozi"

    ''' <summary>
    ''' Quota of one stock card. MJCreditable_Total comes from the query, MJCreditable_Used grows as
    ''' NacistPolozky assigns items to it, and an item is shown only if its whole quantity still
    ''' fits. Example: Total 4 with items of -3 and -2: the first uses 3 and leaves 1, and the
    ''' second needs 2, so it stays hidden.
    ''' </summary>
    Private Class CreditableItem
        Public IDProdukt As Integer = -1
        Public IDSkladKarta As Integer = -1
        Public MJCreditable_Total As Double = 0.0
        Public MJCreditable_Used As Double = 0.0
        ''' <summary>
        ''' Holds CenaMJ multiplied by -1, so it is zero or negative. NacistPolozky copies it into
        ''' the item's CenaDobropis cell.
        ''' </summary>
        Public CreditableUnitValue As Double = 0.0

        Public Sub New(iIDProdukt As Integer, iIDSkladKarta As Integer, iMJCreditable_Total As Double, CreditableUnitValue As Double)

            IDProdukt = iIDProdukt
            IDSkladKarta = iIDSkladKarta
            MJCreditable_Total = iMJCreditable_Total
            Me.CreditableUnitValue = CreditableUnitValue

        End Sub

        ''' <summary>
        ''' Can reach zero but not below, because NacistPolozky adds to MJCreditable_Used only when
        ''' the item's absolute quantity is no more than this value.
        ''' </summary>
        Public ReadOnly Property MJCreditable_Available As Double
            Get
                Return MJCreditable_Total - MJCreditable_Used
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Stays Nothing until the first LoadCreditableItems call opens its reader, and is replaced by
    ''' a new list on each later load.
    ''' </summary>
    Dim CreditableItems As List(Of CreditableItem) = Nothing


#End Region

#Region " On Form "
    ''' <summary>
    ''' Rebuilds CreditableItems for the warehouse selected in CboSklad. Each row gives the stock
    ''' card, its product, the quantity still creditable and the unit price.
    ''' </summary>
    Private Sub LoadCreditableItems()

        Dim cmd As New SqlClient.SqlCommand
        Dim rst As SqlClient.SqlDataReader = Nothing

        Try

            ' Paired with EndUpdate in the Finally block, so the tree is released even when the
            ' query fails.
            treeFakturace.BeginUpdate()


            ' Returns one row per stock card of the chosen warehouse. The creditable quantity
            ' is |sum of Mnozstvi_Prijem| minus |sum of Mnozstvi_Vydej on rows already on a
            ' document|, and only cards with a positive result are returned. Example: receipts
            ' summing to -6 and settled issues of 2 give 4. CenaMJ is the largest absolute
            ' Cena_MJ_PoSleve among rows with negative Mnozstvi_Prijem, or 0 when there is
            ' none.
            cmd.CommandText = "DECLARE @IDsklad int ; SET @IDSklad= @ID_Sklad " &
                "SELECT	    (abs(ISNULL(Dodavatele.MJPrijem,0.00)) - ABS(isnull(ZakazniciVyrizeno.MJVydej ,0.00)))  as MJDobropisovat , " &
                "                   SkladKarty.ID_Produkt , " &
                "                   SkladKarty.ID as ID_SkladKarta,  " &
                "					isnull(DodavateleCena.CenaMJ,0.00) as CenaMJ " &
                "FROM         (SELECT	ID, ID_Produkt FROM	SKLAD_Karty WHERE ID_Sklad=@IDsklad) SkladKarty  " &
                "                   LEFT JOIN " &
                "                   (SELECT Sum(Mnozstvi_Prijem) as MJPrijem, ID_SkladKarta  FROM DOKLADY_Polozky GROUP BY ID_SkladKarta) Dodavatele " &
                "                   ON SkladKarty.ID = Dodavatele.ID_SkladKarta  " &
                "                   LEFT JOIN " &
                "                   (SELECT Max(ID) as ID , Max(abs(Cena_MJ_PoSleve)) as CenaMJ,  ID_SkladKarta  FROM DOKLADY_Polozky WHERE Mnozstvi_Prijem < 0 GROUP BY ID_SkladKarta) DodavateleCena " &
                "                   ON SkladKarty.ID = DodavateleCena.ID_SkladKarta  " &
                "                   LEFT JOIN " &
                "                   (SELECT Sum(Mnozstvi_Vydej) as MJVydej,  ID_SkladKarta  FROM DOKLADY_Polozky WHERE ID_Doklad  = -1 GROUP BY ID_SkladKarta) ZakazniciNevyrizeno " &
                "                   ON SkladKarty.ID = ZakazniciNevyrizeno.ID_SkladKarta  " &
                "                   LEFT JOIN " &
                "                   (SELECT Sum(Mnozstvi_Vydej) as MJVydej, ID_SkladKarta  FROM DOKLADY_Polozky WHERE ID_Doklad != -1 GROUP BY ID_SkladKarta) ZakazniciVyrizeno " &
                "                   ON SkladKarty.ID = ZakazniciVyrizeno.ID_SkladKarta  " &
                "WHERE	    (abs(ISNULL(Dodavatele.MJPrijem,0.00)) - ABS(isnull(ZakazniciVyrizeno.MJVydej ,0.00))) > 0 "
            ' Needs a selected warehouse. If this or ExecuteReader throws, CreditableItems keeps
            ' its previous value, which is Nothing on the first load.
            cmd.Parameters.AddWithValue("@ID_Sklad", CboSklad.SelectedItem.DataValue)

            cmd.Connection = Core.NETCore.Database.Connection

            rst = cmd.ExecuteReader

            ' The list is replaced only once the reader is open, so a failed query leaves the old
            ' quotas in place.
            CreditableItems = New List(Of CreditableItem)

            While rst.Read

                ' Appending "" turns DBNull into an empty string, which Val reads as 0. CenaMJ
                ' can't be null because the query wraps it in isnull. Example: CenaMJ 120.5 is
                ' stored as -120.5.
                Dim creditItem As New CreditableItem(Val(rst.Item("ID_Produkt") & ""), Val(rst.Item("ID_SkladKarta") & ""), Core.NETCore.Database.cSysnum(rst.Item("MJDobropisovat") & ""), rst.Item("CenaMJ") * -1)
                CreditableItems.Add(creditItem)

            End While

        Catch ex As Exception
            ' The error is reported and not rethrown. Rows read before the failure stay in the
            ' list.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            ' The reader and command are closed whether or not reading succeeded.
            Core.NETCore.Database.Close(rst, cmd)
            treeFakturace.EndUpdate()
        End Try

    End Sub

    ''' <summary>
    ''' Načtení vyfakturovatelných výdejek
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Nacist()
        ' Calling DoEvents before and after the cursor change lets the wait cursor paint before
        ' the blocking queries start. The same pattern at the end restores it.
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()

        Dim cmd As New SqlClient.SqlCommand
        Dim rst As SqlClient.SqlDataReader


        Try

            treeFakturace.BeginUpdate()

            ' Picks slips of the selected warehouse with ID_Typ=2 and at least one item still
            ' having ID_Doklad=-1. Pocet>0 drops slips without a match in the left join.
            ' isnull(ID_Doklad,-2)>-2 excludes slips whose ID_Doklad is null. The partner ID is
            ' put into the text as an Integer. Rows come newest slip first.
            cmd.CommandText = "SELECT     DOKLADY_Prijemky.ID, " &
                "                    DOKLADY_Prijemky.ID_Sklad, " &
                "                    DOKLADY_Prijemky.ID_Stredisko, " &
                "                    DOKLADY_Prijemky.ID_Dodavatel, " &
                "                DOKLADY_Prijemky.ID_Dodavatel as ID_Odberatel, " &
                "               DOKLADY_Prijemky.ID_Prijemce as ID_Prijemce, " &
                "                   DOKLADY_Prijemky.Expedovat_sNecim, " &
                "                    DOKLADY_Prijemky.Cislo, " &
                "                    OBJEDNAVKY.Cislo_Objednavky, " &
                "                   DOKLADY_Prijemky.Datum, " &
                "                    DOKLADY_Prijemky.Adresa_ODB_Nazev  as Odberatel , " &
                "                    (DOKLADY_Prijemky.Adresa_PRJ_Mesto + ', ' + DOKLADY_Prijemky.Adresa_PRJ_Ulice) as Prijemce , " &
                "                    std_Uzivatele.Uzivatel, " &
                "                    DOKLADY_Prijemky.Poznamka  " &
                "FROM        DOKLADY_Prijemky " &
                "                   LEFT OUTER JOIN " &
                "                   DOKLADY ON DOKLADY_Prijemky.ID_Doklad = DOKLADY.ID " &
                "                   LEFT OUTER JOIN " &
                "                   std_Uzivatele ON DOKLADY_Prijemky.ID_Uzivatel = std_Uzivatele.ID " &
                "                   LEFT OUTER JOIN " &
                "                   PROVOZOVNY_CIS_Sklady ON DOKLADY_Prijemky.ID_Sklad = PROVOZOVNY_CIS_Sklady.ID " &
                "                   LEFT OUTER JOIN " &
                "                   PROVOZOVNY_CIS_Strediska ON DOKLADY_Prijemky.ID_Stredisko = PROVOZOVNY_CIS_Strediska.ID " &
                "                   LEFT JOIN " &
                "                   OBJEDNAVKY with (nolock) ON DOKLADY_Prijemky.ID_Objednavka=OBJEDNAVKY.ID " &
                "                   LEFT JOIN (SELECT Count(ID) as Pocet, ID_Prijemka FROM DOKLADY_Polozky with (nolock) WHERE ID_Doklad=-1 GROUP BY ID_Doklad, ID_Prijemka) Polozky " &
                "                   ON Polozky.ID_Prijemka=DOKLADY_Prijemky.ID" &
                " WHERE     DOKLADY_Prijemky.ID_Sklad=@ID_Sklad" & " AND " &
                "                   DOKLADY_Prijemky.ID_Typ=2 AND " &
                "                   " & IIf(iIDPartner > 0, " DOKLADY_Prijemky.ID_Dodavatel=" & iIDPartner & " AND  ", "") & " " &
                "                   Polozky.Pocet >0 AND " &
                "                   isnull(DOKLADY_Prijemky.ID_Doklad,-2)>-2  " &
                "ORDER BY   DOKLADY_Prijemky.ID Desc "
            ' This is the same warehouse parameter that LoadCreditableItems uses, so quotas and
            ' slips always describe one warehouse.
            cmd.Parameters.AddWithValue("@ID_Sklad", CboSklad.SelectedItem.DataValue)

            cmd.Connection = Core.NETCore.Database.Connection

            rst = cmd.ExecuteReader

            ' The tree is cleared only after the reader opens, so a failed query leaves the
            ' previous nodes on screen.
            treeFakturace.Nodes.Clear()
            ' The top level, which holds the partners, uses the "Odberatel" column set.
            treeFakturace.Nodes.Override.ColumnSet = treeFakturace.ColumnSettings.ColumnSets("Odberatel")

            While rst.Read
                ' ID_Dodavatel arrives aliased as ID_Odberatel. Because rows are sorted by
                ' descending ID, each partner's slips are added newest first.
                Dim nod As UltraWinTree.UltraTreeNode = GetPartnerNode(Val(rst.Item("ID_Odberatel") & ""), Val(rst.Item("ID_Prijemce") & ""), Trim(rst.Item("Odberatel") & ""))
                ' NacistPolozky finds this node again through the "_V" key, and Val of the key
                ' gives back the slip ID ("57_V" gives 57).
                Dim ndVydej As New Infragistics.Win.UltraWinTree.UltraTreeNode(rst.Item("ID") & "_V")
                nod.Nodes.Add(ndVydej)
                ' Every slip starts unticked, so right after a load GetFirstSD returns -1 and the
                ' credit button is disabled.
                ndVydej.Cells("Vydat").Value = CheckState.Unchecked
                ndVydej.Cells("cislo").Value = rst.Item("Cislo")
                ndVydej.Cells("Objednavka").Value = rst.Item("Cislo_Objednavky")
                ndVydej.Cells("Datum").Value = Trim(rst.Item("Datum") & "")
                ndVydej.Cells("Prijemce").Value = Trim(rst.Item("Prijemce") & "")
                ndVydej.Cells("Vydal").Value = Trim(rst.Item("Uzivatel") & "")
                ndVydej.Cells("Poznamka").Value = Trim(rst.Item("Poznamka") & "")
                ndVydej.Cells("Poznamka").Appearance.ForeColor = Color.Crimson

                ' The slip's children, which are the items, use the "Polozky" column set.
                ndVydej.Nodes.Override.ColumnSet = treeFakturace.ColumnSettings.ColumnSets("Polozky")

            End While

            ' NacistPolozky must run after every slip node exists, because it attaches items by
            ' looking up "<ID>_V". Set_Tlacitka and Prepocet then reflect the fresh, all-unticked
            ' state.
            NacistPolozky()
            Set_Tlacitka()
            Prepocet()


        Catch ex As Exception
            ' After an error, the button and total refresh above are skipped. The cursor reset
            ' below lies outside the Try and still runs.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            ' The reader and command are closed on both paths.
            Core.NETCore.Database.Close(rst, cmd)
            treeFakturace.EndUpdate()
        End Try

        Application.DoEvents()
        Me.Cursor = Cursors.Default
        MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' One root node per partner, keyed "&lt;ID&gt;_ODB". The first call for a partner creates the
    ''' node and stores that row's recipient and name. Later calls return the existing node without
    ''' touching its cells, so the recipient shown is the one from the partner's newest slip.
    ''' </summary>
    Private Function GetPartnerNode(IDOdberatel As Integer, IDPrijemce As Integer, Odberatel As String) As UltraWinTree.UltraTreeNode

        If Not treeFakturace.Nodes.Exists(IDOdberatel & "_ODB") Then

            Dim nodODB As New UltraWinTree.UltraTreeNode(IDOdberatel & "_ODB")
            treeFakturace.Nodes.Add(nodODB)

            nodODB.Cells("ID_Odberatel").Value = IDOdberatel
            nodODB.Cells("ID_Prijemce").Value = IDPrijemce
            nodODB.Cells("Odberatel").Value = Odberatel

            ' The partner node's children, which are the slips, use the root column set.
            nodODB.Nodes.Override.ColumnSet = treeFakturace.ColumnSettings.RootColumnSet

            Return nodODB

        Else

            ' The same key is used again here. Fakturovat and GetFirstSD(IDPartner) rely on it,
            ' since they rebuild "<ID>_ODB" from Val of the key.
            Return treeFakturace.Nodes.Item(IDOdberatel & "_ODB")

        End If

    End Function

    ''' <summary>
    ''' Načtení položek výdejek
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub NacistPolozky()
        Dim cmd As New SqlClient.SqlCommand
        Dim rst As SqlClient.SqlDataReader
        Dim cS As String

        Try

            ' Loads items still off any document (ID_Doklad=-1) with a negative Mnozstvi_Vydej, on
            ' type 2 slips of the selected warehouse, optionally for one partner. A null stock
            ' card comes back as -1. There is no ORDER BY, so when two items share a quota, which
            ' one gets shown depends on the row order the server returns.
            cS = "SELECT      DOKLADY_Polozky.ID," &
               "                DOKLADY_Prijemky.ID_Dodavatel as ID_Odberatel," &
               "                DOKLADY_Prijemky.ID_Prijemce as ID_Prijemce," &
               "                DOKLADY_Prijemky.ID as ID_Vydejka," &
               "                DOKLADY_Prijemky.Cislo as Cislo_Vydejky,  " &
               "                DOKLADY_Prijemky.Poznamka as Poznamka_Vydejka," &
               "                DOKLADY_Prijemky.Datum ," &
               "            DOKLADY_Polozky.ID_Prijemka, " &
                "            DOKLADY_Polozky.ID_Produkt, " &
                "            isnull(DOKLADY_Polozky.ID_SkladKarta,-1) as ID_SkladKarta ," &
                "           DOKLADY_Polozky.ID_DodaciList , " &
                "            DOKLADY_Polozky.ID_Doklad," &
                "           DOKLADY_Polozky.PrijmutoNaSklad," &
                "           CASE WHEN DOKLADY_Polozky.PrijmutoNaSklad=1 AND DOKLADY_Polozky.ID_SkladKarta > 0 THEN 'Vydáno' ELSE 'Nevydáno' END as StavPolozky, " &
                "            Skupiny.Kod_Zbozi  AS Kod_Skupiny, " &
                "             ISNULL(SYSTEM_Kontakty.JeDodavatel_Zkratka, '')  as Dodavatel," &
                "           Produkty.Kod_Zbozi AS Kod_Produktu, " &
                "           Skupiny.TecDoc_BrandName AS Znacka ," &
                "            ltrim(isnull(SKLAD_CIS_Nazvy.Nazev,'') + ' ' + isnull(Skupiny.Nazev_2,'')) as Nazev_Polozky, " &
                "            isnull(DOKLADY_Polozky.Mnozstvi_Vydej,0.00) as Mnozstvi_Vydej, " &
                "            a_Ciselnik.Val_3 AS MJednotka_Zkratka, " &
                "            DOKLADY_Polozky.Cena_MJ_Nakupni * Mnozstvi_Vydej as Cena_Nakupni," &
                "           DOKLADY_Polozky.Cena_MJ_PoSleve, " &
                "            isnull(DOKLADY_Polozky.Cena_Celkem_PoSleve,0.0) as Cena_Celkem_PoSleve ," &
                "           isnull(DOKLADY_Polozky.DPHSazba,0.0) as DPHSazba , " &
                "            a_Ciselnik.Val_4 AS MJednotka_Format " &
                " FROM       DOKLADY_Polozky " &
                "           LEFT JOIN " &
                "           (SELECT * FROM SKLAD_Produkty with (nolock) WHERE ID_Level=2) Produkty ON Produkty.ID=DOKLADY_Polozky.ID_Produkt " &
                "           LEFT JOIN " &
                "           (SELECT * FROM SKLAD_Produkty with (nolock) WHERE ID_Level=1) Skupiny ON Skupiny.ID=Produkty.ID_Parent " &
                "           LEFT JOIN " &
                "           SYSTEM_Kontakty with (nolock) ON SYSTEM_Kontakty.ID=Produkty.ID_Dodavatel " &
                "           LEFT JOIN " &
                "           SKLAD_CIS_Nazvy with (nolock) ON SKLAD_CIS_Nazvy.ID=Skupiny.ID_Nazev " &
                "           LEFT JOIN " &
                "           a_Ciselnik with (nolock) ON DOKLADY_Polozky.ID_MJednotka = a_Ciselnik.ID " &
                "           LEFT JOIN DOKLADY_Prijemky ON DOKLADY_Prijemky.ID=DOKLADY_Polozky.ID_Prijemka" &
                " WHERE     DOKLADY_Polozky.ID_Doklad= -1 " &
                "           AND DOKLADY_Polozky.Mnozstvi_Vydej < 0.0 AND" &
                "                   DOKLADY_Prijemky.ID_Sklad=@ID_Sklad" & " AND " &
                "                   DOKLADY_Prijemky.ID_Typ=2  " &
                "                   " & IIf(iIDPartner > 0, " AND DOKLADY_Prijemky.ID_Dodavatel=" & iIDPartner & "   ", "") & " " &
                " "
            cmd.CommandText = cS
            ' This is the warehouse parameter used by the other two queries.
            cmd.Parameters.AddWithValue("@ID_Sklad", CboSklad.SelectedItem.DataValue)


            cmd.Connection = Core.NETCore.Database.Connection

            rst = cmd.ExecuteReader

            While rst.Read

                ' Items whose slip node is missing, for example because Nacist dropped that slip,
                ' are skipped.
                Dim nodVydejka As UltraWinTree.UltraTreeNode = treeFakturace.GetNodeByKey(rst.Item("ID_Vydejka") & "_V")
                If nodVydejka IsNot Nothing Then

                    ' The "_P" key carries the DOKLADY_Polozky ID. Fakturovat reads it back with
                    ' Val when it moves the item onto the credit note.
                    Dim nd As New UltraWinTree.UltraTreeNode(rst.Item("ID") & "_P")
                    nodVydejka.Nodes.Add(nd)

                    nd.Cells("Vydat").Value = CheckState.Unchecked
                    nd.Cells("kod_produktu").Value = rst.Item("Kod_Produktu")
                    nd.Cells("kod_skupiny").Value = Trim(rst.Item("Kod_Skupiny") & "")
                    nd.Cells("Vyrobce").Value = Trim(rst.Item("Znacka") & "")
                    nd.Cells("Nazev").Value = Trim(rst.Item("Nazev_Polozky") & "")
                    nd.Cells("mnozstvi").Value = rst.Item("Mnozstvi_Vydej")
                    nd.Cells("CenaMJ").Value = rst.Item("Cena_MJ_PoSleve")
                    nd.Cells("CenaCelkem").Value = rst.Item("Cena_Celkem_PoSleve")
                    nd.Cells("DPHSazba").Value = rst.Item("DPHSazba")

                    ' Items start hidden and become visible only when a quota below covers them.
                    nd.Visible = False

                    'C. ) Nad vysledkem dohledame nevracene polozky a naplnime jimi i tento strom
                    '     strom vraceni polozek bude ovsem jiny, nez tento
                    '     minimalne jedna vratka tedy vzdy bude, ale napsat, kolik se vratilo v ktere vydejce nelze, protoze polozka
                    '     muze byt vracena opakovane.

                    For Each itm As CreditableItem In CreditableItems
                        ' The quota and the item are matched by stock card. The comparison uses
                        ' the raw reader value against the Integer field.
                        If (itm.IDSkladKarta = rst.Item("ID_SkladKarta")) Then
                            ' Coverage is all or nothing. Example: with 5 available, an item of -2
                            ' is shown and leaves 3. With only 1 available, an item of -2 stays
                            ' hidden and uses nothing.
                            If itm.MJCreditable_Available >= Math.Abs(rst.Item("Mnozstvi_Vydej")) Then
                                nd.Visible = True

                                itm.MJCreditable_Used += Math.Abs(rst.Item("Mnozstvi_Vydej"))
                                ' Only items that are shown get CenaDobropis. Fakturovat writes
                                ' this price to the item when chkUpdatePrice is ticked.
                                nd.Cells("CenaDobropis").Value = itm.CreditableUnitValue
                            End If
                        End If
                    Next


                End If

            End While
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            Core.NETCore.Database.Close(rst, cmd)

            ' Runs from Finally, so slips and partners also get hidden after a failed item query.
            HideEmptyNodes()
        End Try
    End Sub

    ''' <summary>
    ''' EmptyP turns True once a visible item is found and is reset per partner. EmptyV does the
    ''' same per slip, and a slip with no visible item is hidden. A partner with no visible
    ''' item at all is hidden.
    ''' </summary>
    Private Sub HideEmptyNodes()
        ' Despite the names, True means a visible item was found.
        Dim EmptyP As Boolean
        Dim EmptyV As Boolean

        ' Nodes are only hidden here, never shown again. After a reload every slip and partner
        ' node is new and starts out visible.
        For Each nodeOdberatel As UltraWinTree.UltraTreeNode In treeFakturace.Nodes
            EmptyP = False
            'Ve vruchole vsech je to samé (protoze jsou v sobe ulozeny) takze to reste jen u nodeOdberatel
            For Each nodeVydejka As UltraWinTree.UltraTreeNode In nodeOdberatel.Nodes
                EmptyV = False
                For Each nodePolozka As UltraWinTree.UltraTreeNode In nodeVydejka.Nodes
                    If nodePolozka.Visible Then
                        EmptyP = True
                        EmptyV = True
                    End If
                Next
                If Not EmptyV Then
                    nodeVydejka.Visible = False
                End If

            Next


            If Not EmptyP Then
                nodeOdberatel.Visible = False
            End If
        Next
    End Sub
#End Region

#Region " Pomocne "
    ''' <summary>
    ''' Nastaveni tlačítek
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Set_Tlacitka()

        Try

            ' GetFirstSD returns the Val of the first slip key whose Vydat is Checked or
            ' Indeterminate, or -1. The button is enabled only when some slip has at least one
            ' ticked item.
            If GetFirstSD() > 0 Then
                btnDobropis.Enabled = True
            Else
                btnDobropis.Enabled = False
            End If

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Přepočet celkové částky
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Prepocet()

        Try
            Dim cenaCelkemBezDPH As Double = 0.0
            Dim cenaCelkemSDPH As Double = 0.0


            ' Walks partner, slip and item nodes, and adds up every ticked item whether or not it
            ' is visible.
            For Each nod1 As UltraWinTree.UltraTreeNode In treeFakturace.Nodes
                For Each nod2 As UltraWinTree.UltraTreeNode In nod1.Nodes
                    For Each nod3 As UltraWinTree.UltraTreeNode In nod2.Nodes
                        If nod3.Cells("Vydat").Value = CheckState.Checked Then
                            cenaCelkemBezDPH += nod3.Cells("CenaCelkem").Value
                            ' CenaCelkem grossed up by its VAT rate. Example: 100 at DPHSazba 21
                            ' adds 100 to the net total and 121 to the gross total.
                            cenaCelkemSDPH += (nod3.Cells("CenaCelkem").Value * (1 + nod3.Cells("DPHSazba").Value / 100))
                        End If
                    Next
                Next

            Next


            'Nastavime celkovou cenu bez DPH
            lblCelkemBezDPH.Text = Format(cenaCelkemBezDPH, "# ### ##0.00")
            'Nastavime celkovou cenu vcetne DPH
            lblCelkemSDPH.Text = Format(cenaCelkemSDPH, "# ### ##0.00")
        Catch ex As Exception
            ' On an error both labels keep their previous totals.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try

    End Sub

#End Region

    ''' <summary>
    ''' Re-evaluates the credit button after keyboard input. It has no Handles clause.
    ''' </summary>
    Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Re-evaluates the credit button after a mouse release. It has no Handles clause.
    ''' </summary>
    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Set_Tlacitka()
    End Sub

#Region " Fakturace "
    ''' <summary>
    ''' For each partner node that has a ticked slip, creates one credit note from the header of
    ''' that partner's first ticked slip. It then moves each ticked item onto the note, links any
    ''' return item, recalculates the note and opens it. Controls are locked while it runs. Finally
    ''' unlocks them and reloads, and the reload re-queries items still off any document.
    ''' </summary>
    Private Sub Fakturovat()

        Try
            Dim dDatumZmeny As Date

            Dim iIDDobropis As Integer


            Dim cmd As SqlClient.SqlCommand
            Dim rst As SqlClient.SqlDataReader

            DisableCtrl()

            Dim nodeOdberatel As UltraWinTree.UltraTreeNode
            Dim nodeVydejka, nodePolozka As UltraWinTree.UltraTreeNode
            Dim iIDOdberatel As Integer
            Dim iIDFirstVydejka As Integer

            'Projdeme jednotlive odberatele
            For Each nodeOdberatel In treeFakturace.Nodes


                'Načteme IDPartnera
                iIDOdberatel = Val(nodeOdberatel.Key & "")
                'Vytvoření nového dokladu
                iIDDobropis = -1

                ' Progress runs in six steps per partner. The call without arguments is made after
                ' each partner, whether or not a note was created.
                MainForm.GetNew.RaiseProgress(6, 1, Translator.LocalizedString(910))
                ' A single timestamp per partner is used as the note's DUZP.
                dDatumZmeny = Now()
                'Zjistíme jakou výdejku vyfakturovat jako první (podle ní budeme mít naplněnou identifikaci odběratele a příjemce)
                iIDFirstVydejka = GetFirstSD(iIDOdberatel)

                If iIDFirstVydejka > 0 Then
                    ' The slip ID is put into the text as an Integer. The row supplies the
                    ' partner, recipient, payment and transport of the note.
                    cmd = New SqlClient.SqlCommand("SELECT * from DOKLADY_Prijemky with (nolock) where ID=" & iIDFirstVydejka, Core.NETCore.Database.Connection)
                    rst = cmd.ExecuteReader
                    ' The inner Finally closes this reader before the item loop runs further
                    ' commands on the shared connection.
                    Try

                        If rst.Read Then
                            ' The slip's supplier becomes the partner of the credit note.
                            Dim info As New Core.NETCore.Doklady.Vydane.Doklad.CreateOptions
                            With info
                                .DruhDokladu = Core.NETCore.Doklady.Vydane.Enums.Druhy.Dobropis
                                .IDPartner = Val(rst.Item("ID_Dodavatel") & "")
                                .IDPrijemce = Val(rst.Item("ID_Prijemce") & "")
                                .IDFormaUhrady = Val(rst.Item("ID_FormaUhrady") & "")
                                .IDDoprava = Val(rst.Item("ID_Doprava") & "")
                                .IDDopravaPoddoprava = Val(rst.Item("ID_Doprava_Poddoprava") & "")

                                'Zjistime Objednavku
                                .IDOriginDocument = Core.NETCore.Warehouse.Vydejka.GetOriginDocumentIDByFirstItem(iIDFirstVydejka)

                            End With

                            ' iIDDobropis stays -1 when the slip row was not found, and the item
                            ' loop below is then skipped.
                            iIDDobropis = Core.NETCore.Doklady.Vydane.Doklad.Create(info)
                            ' The DUZP is set right after the note is created, and before header
                            ' data is imported from the slip.
                            Core.NETCore.Doklady.Vydane.Doklad.DUZP(iIDDobropis) = dDatumZmeny

                            'Plnime z vydejky
                            Core.NETCore.Doklady.Vydane.Doklad.ImportInfoOdberatel_zVydejky(iIDDobropis, iIDPartner, iIDFirstVydejka)
                            Core.NETCore.Doklady.Vydane.Doklad.ImportInfoPrijemce_zVydejky(iIDDobropis, iIDFirstVydejka)

                        End If
                    Finally
                        Core.NETCore.Database.Close(rst, cmd)
                    End Try


                    ' Step 2 of 6 is reported only after the slip reader above has been closed.
                    MainForm.GetNew.RaiseProgress(6, 2, Translator.LocalizedString(911))
                    'Ssoupem na polozky jednotlivych vydejek
                    If iIDDobropis > 0 Then

                        For Each nodeVydejka In nodeOdberatel.Nodes
                            ' Indeterminate counts as selected here, so a slip with only some
                            ' items ticked is still processed.
                            If nodeVydejka.Cells("Vydat").Value = CheckState.Checked Or nodeVydejka.Cells("Vydat").Value = CheckState.Indeterminate Then
                                For Each nodePolozka In nodeVydejka.Nodes
                                    ' Hidden items are never ticked by the tree handlers, which
                                    ' tick only visible items, so only shown items reach the note.
                                    If nodePolozka.Cells("Vydat").Value = CheckState.Checked Then

                                        If chkUpdatePrice.Checked Then
                                            ' CenaDobropis is passed twice together with 0. The
                                            ' price is updated before the item is attached to the
                                            ' note.
                                            Polozka.UpdateCastka_Vydej(Val(nodePolozka.Key), nodePolozka.Cells("CenaDobropis").Value, nodePolozka.Cells("CenaDobropis").Value, 0)
                                        End If

                                        ' The item ID comes from Val of its "_P" key.
                                        Core.NETCore.Warehouse.Vydejka.PolozkaDoDokladu(iIDDobropis, Val(nodePolozka.Key))

                                        ' Only a positive linked return item gets the note ID and
                                        ' a state refresh.
                                        Dim iIDPrijemkaVydejka As Integer = Polozka.IDVratkaPolozka(Val(nodePolozka.Key))
                                        If iIDPrijemkaVydejka > 0 Then
                                            Core.NETCore.ZpetneListy.Polozka.IDDobropis(iIDPrijemkaVydejka) = iIDDobropis
                                            Core.NETCore.ZpetneListy.Polozka.RefreshState(iIDPrijemkaVydejka)
                                        End If

                                    End If
                                Next
                            End If
                        Next
                        ' Step 3 of 6 is reported only after every ticked item of the partner has
                        ' been processed.
                        MainForm.GetNew.RaiseProgress(6, 3, Translator.LocalizedString(912))
                        'Přepočteme dobropis
                        Core.NETCore.Doklady.Vydane.Doklad.PrepocetDokladu(iIDDobropis)
                        MainForm.GetNew.RaiseProgress(6, 4, Translator.LocalizedString(913))
                        MainForm.GetNew.RaiseProgress(6, 5, Translator.LocalizedString(914))
                        Core.NETCore.Doklady.Vydane.Doklad.PrepocetDokladu(iIDDobropis)
                        MainForm.GetNew.RaiseProgress(6, 6, Translator.LocalizedString(915))
                        ' Each partner's note is opened as soon as it is finished, so several
                        ' partners give several open notes.
                        Core.NETCore.Doklady.UniversalController.Open(iIDDobropis)

                    End If

                End If

                ' Called after every partner, including partners that produced no note.
                MainForm.GetNew.RaiseProgress()
            Next


        Catch ex As Exception
            ' An exception ends the loop. Notes already created for earlier partners remain.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())

        Finally
            ' EnableCtrl turns btnDobropis on unconditionally. RefreshItems then runs Set_Tlacitka
            ' through Nacist, which sets the button from the reloaded, unticked tree.
            EnableCtrl()
            RefreshItems()
        End Try

    End Sub

    ''' <summary>
    ''' Zjisti prvni vystavenou a neprevzatou vydejku
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetFirstSD() As Integer
        Dim nodeOdberatel, nodeVydejka As UltraWinTree.UltraTreeNode
        For Each nodeOdberatel In treeFakturace.Nodes
            For Each nodeVydejka In nodeOdberatel.Nodes
                If nodeVydejka.Cells("Vydat").Value = CheckState.Checked Or nodeVydejka.Cells("Vydat").Value = CheckState.Indeterminate Then
                    Return Val(nodeVydejka.Key)
                End If

            Next
        Next
        Return -1

    End Function

    ''' <summary>
    ''' Vrátí id první vydejky pro daného odběratele
    ''' </summary>
    ''' <param name="IDPartner"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function GetFirstSD(IDPartner As Integer) As Integer
        Dim nodeVydejka As UltraWinTree.UltraTreeNode
        For Each nodeVydejka In treeFakturace.GetNodeByKey(IDPartner & "_ODB").Nodes
            If nodeVydejka.Cells("Vydat").Value = CheckState.Checked Or nodeVydejka.Cells("Vydat").Value = CheckState.Indeterminate Then
                Return Val(nodeVydejka.Key)
            End If

        Next
        Return -1
    End Function

    ''' <summary>
    ''' Locks the credit and cancel buttons and the toolbar while documents are being created.
    ''' </summary>
    Private Sub DisableCtrl()
        btnDobropis.Enabled = False
        BtnStorno.Enabled = False
        tbVydejky.Enabled = False

    End Sub

    Private Sub EnableCtrl()
        btnDobropis.Enabled = True
        BtnStorno.Enabled = True
        tbVydejky.Enabled = True
    End Sub
#End Region

    ''' <summary>
    ''' Zmena vyberu vydejek/dodacich listu
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ChkFakturovatVse_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Set_Tlacitka()
    End Sub


    ''' <summary>
    ''' Sets Cancel as the dialog result, then closes the form.
    ''' </summary>
    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Partner-level keys match neither branch, so ticking a partner row only triggers the updates
    ''' at the end.
    ''' </summary>
    Private Sub treeFakturace_CellValueChanged(sender As Object, e As UltraWinTree.CellValueChangedEventArgs) Handles treeFakturace.CellValueChanged

        ' Keys end in "_ODB", "_V" or "_P", so Contains picks the level. A slip set to Checked
        ' ticks all its visible items; any other value unticks them all.
        If e.Cell.Node.Key.Contains("_V") Then
            'Vydejka
            If e.CurrentValue = CheckState.Checked Then
                ' Hidden items are skipped, so they never become ticked.
                For Each nodPolozka As UltraWinTree.UltraTreeNode In e.Cell.Node.Nodes
                    'polozky
                    If nodPolozka.Visible Then nodPolozka.Cells("Vydat").Value = CheckState.Checked
                Next
            Else
                ' Unlike the ticking branch, this one also clears hidden items.
                For Each nodPolozka As UltraWinTree.UltraTreeNode In e.Cell.Node.Nodes


                    nodPolozka.Cells("Vydat").Value = CheckState.Unchecked


                Next
            End If

        ElseIf e.Cell.Node.Key.Contains("_P") Then
            'Polozka
            RefreshParentState(e.Cell.Node.Parent, e.Node.Key, e.CurrentValue)
        End If

        ' Commits the edited node. The button and totals are then recalculated for every level.
        e.Node.Update()

        Set_Tlacitka()
        Prepocet()


    End Sub

    ''' <summary>
    ''' The changed item counts with its new value cVal rather than its cell. Example: three items
    ''' with only the clicked one ticked give Indeterminate, all ticked give Checked, none give
    ''' Unchecked. Hidden items count too, so one visible ticked item next to a hidden unticked one
    ''' leaves the slip Indeterminate. With no children both flags stay False and the slip is left
    ''' as it is.
    ''' </summary>
    Private Sub RefreshParentState(nd As UltraWinTree.UltraTreeNode, cNodeKey As String, cVal As CheckState)
        Dim setUncheck As Boolean = False
        Dim setCheck As Boolean = False

        For Each nod As UltraWinTree.UltraTreeNode In nd.Nodes
            ' Items are matched by key, so only the node that raised the event uses cVal.
            If nod.Key = cNodeKey Then

                If cVal = CheckState.Checked Then
                    setCheck = True

                Else

                    setUncheck = True
                End If
            Else

                If nod.Cells("Vydat").Value = CheckState.Checked Then
                    setCheck = True

                Else

                    setUncheck = True

                End If
            End If
        Next


        If Not setCheck And setUncheck Then
            nd.Cells("Vydat").Value = CheckState.Unchecked

        ElseIf setCheck And Not setUncheck Then
            nd.Cells("Vydat").Value = CheckState.Checked

        ElseIf setCheck And setUncheck Then
            nd.Cells("Vydat").Value = CheckState.Indeterminate

        End If

    End Sub


    Private Sub treeFakturace_Click(sender As Object, e As EventArgs) Handles treeFakturace.Click
    End Sub

    ''' <summary>
    ''' Spreads the width minus 60 px over percentage columns. Example: width 1060 gives TreR 1000,
    ''' so the slip columns get 150, 100, 150, 200, 250 and 150 (100% in total). The item columns
    ''' use 985 after subtracting 15, so 14% comes to 137.9 and becomes 138. The partner label gets
    ''' (985+55) = 1040.
    ''' </summary>
    Private Sub treeFakturace_Resize(sender As Object, e As EventArgs) Handles treeFakturace.Resize

        ' Any exception during sizing is discarded, and EndUpdate still runs.
        Try
            treeFakturace.BeginUpdate()


            Dim TreR As Integer = treeFakturace.Width - 35 - 25
            ' The first column has a fixed width of 25 px and does not follow the percentages.
            treeFakturace.ColumnSettings.RootColumnSet.Columns(0).LayoutInfo.PreferredCellSize = New Drawing.Size(CType(25, Integer), 0)
            treeFakturace.ColumnSettings.RootColumnSet.Columns(0).LayoutInfo.PreferredLabelSize = New Drawing.Size(CType(25, Integer), 0)

            treeFakturace.ColumnSettings.RootColumnSet.Columns(1).LayoutInfo.PreferredCellSize = New Drawing.Size(CType((TreR / 100 * 15), Integer), 0)
            treeFakturace.ColumnSettings.RootColumnSet.Columns(1).LayoutInfo.PreferredLabelSize = New Drawing.Size(CType((TreR / 100 * 15), Integer), 0)

            'Objednavka
            treeFakturace.ColumnSettings.RootColumnSet.Columns(2).LayoutInfo.PreferredCellSize = New Drawing.Size(CType((TreR / 100 * 10), Integer), 0)
            treeFakturace.ColumnSettings.RootColumnSet.Columns(2).LayoutInfo.PreferredLabelSize = New Drawing.Size(CType((TreR / 100 * 10), Integer), 0)

            'Datum
            treeFakturace.ColumnSettings.RootColumnSet.Columns(3).LayoutInfo.PreferredCellSize = New Drawing.Size(CType((TreR / 100 * 15), Integer), 0)
            treeFakturace.ColumnSettings.RootColumnSet.Columns(3).LayoutInfo.PreferredLabelSize = New Drawing.Size(CType((TreR / 100 * 15), Integer), 0)

            'Prijemce
            treeFakturace.ColumnSettings.RootColumnSet.Columns(4).LayoutInfo.PreferredCellSize = New Drawing.Size(CType((TreR / 100 * 20), Integer), 0)
            treeFakturace.ColumnSettings.RootColumnSet.Columns(4).LayoutInfo.PreferredLabelSize = New Drawing.Size(CType((TreR / 100 * 20), Integer), 0)

            'Poznamka
            treeFakturace.ColumnSettings.RootColumnSet.Columns(5).LayoutInfo.PreferredCellSize = New Drawing.Size(CType((TreR / 100 * 25), Integer), 0)
            treeFakturace.ColumnSettings.RootColumnSet.Columns(5).LayoutInfo.PreferredLabelSize = New Drawing.Size(CType((TreR / 100 * 25), Integer), 0)

            'Vydal
            treeFakturace.ColumnSettings.RootColumnSet.Columns(6).LayoutInfo.PreferredCellSize = New Drawing.Size(CType((TreR / 100 * 15), Integer), 0)
            treeFakturace.ColumnSettings.RootColumnSet.Columns(6).LayoutInfo.PreferredLabelSize = New Drawing.Size(CType((TreR / 100 * 15), Integer), 0)

            'PodVS, na uroven polozek

            TreR = TreR - 15

            'Vydat
            treeFakturace.ColumnSettings.ColumnSets("Polozky").Columns(0).LayoutInfo.PreferredCellSize = New Drawing.Size(CType(25, Integer), 0)
            treeFakturace.ColumnSettings.ColumnSets("Polozky").Columns(0).LayoutInfo.PreferredLabelSize = New Drawing.Size(CType(25, Integer), 0)

            ' From here on, TreR is 15 px smaller than for the slip level. The percentages 14, 14,
            ' 14, 22, 9, 9, 9 and 9 add up to 100.
            treeFakturace.ColumnSettings.ColumnSets("Polozky").Columns(1).LayoutInfo.PreferredCellSize = New Drawing.Size(CType((TreR / 100 * 14), Integer), 0)
            treeFakturace.ColumnSettings.ColumnSets("Polozky").Columns(1).LayoutInfo.PreferredLabelSize = New Drawing.Size(CType((TreR / 100 * 14), Integer), 0)

            treeFakturace.ColumnSettings.ColumnSets("Polozky").Columns(2).LayoutInfo.PreferredCellSize = New Drawing.Size(CType((TreR / 100 * 14), Integer), 0)
            treeFakturace.ColumnSettings.ColumnSets("Polozky").Columns(2).LayoutInfo.PreferredLabelSize = New Drawing.Size(CType((TreR / 100 * 14), Integer), 0)

            treeFakturace.ColumnSettings.ColumnSets("Polozky").Columns(3).LayoutInfo.PreferredCellSize = New Drawing.Size(CType((TreR / 100 * 14), Integer), 0)
            treeFakturace.ColumnSettings.ColumnSets("Polozky").Columns(3).LayoutInfo.PreferredLabelSize = New Drawing.Size(CType((TreR / 100 * 14), Integer), 0)

            'Produkt
            treeFakturace.ColumnSettings.ColumnSets("Polozky").Columns(4).LayoutInfo.PreferredCellSize = New Drawing.Size(CType((TreR / 100 * 22), Integer), 0)
            treeFakturace.ColumnSettings.ColumnSets("Polozky").Columns(4).LayoutInfo.PreferredLabelSize = New Drawing.Size(CType((TreR / 100 * 22), Integer), 0)

            'Mnozstvi
            treeFakturace.ColumnSettings.ColumnSets("Polozky").Columns(5).LayoutInfo.PreferredCellSize = New Drawing.Size(CType((TreR / 100 * 9), Integer), 0)
            treeFakturace.ColumnSettings.ColumnSets("Polozky").Columns(5).LayoutInfo.PreferredLabelSize = New Drawing.Size(CType((TreR / 100 * 9), Integer), 0)

            'CenaMJ
            treeFakturace.ColumnSettings.ColumnSets("Polozky").Columns(6).LayoutInfo.PreferredCellSize = New Drawing.Size(CType((TreR / 100 * 9), Integer), 0)
            treeFakturace.ColumnSettings.ColumnSets("Polozky").Columns(6).LayoutInfo.PreferredLabelSize = New Drawing.Size(CType((TreR / 100 * 9), Integer), 0)

            'CenaDobropis
            treeFakturace.ColumnSettings.ColumnSets("Polozky").Columns("CenaDobropis").LayoutInfo.PreferredCellSize = New Drawing.Size(CType((TreR / 100 * 9), Integer), 0)
            treeFakturace.ColumnSettings.ColumnSets("Polozky").Columns("CenaDobropis").LayoutInfo.PreferredLabelSize = New Drawing.Size(CType((TreR / 100 * 9), Integer), 0)

            'CenaCelkem
            treeFakturace.ColumnSettings.ColumnSets("Polozky").Columns(7).LayoutInfo.PreferredCellSize = New Drawing.Size(CType((TreR / 100 * 9), Integer), 0)
            treeFakturace.ColumnSettings.ColumnSets("Polozky").Columns(7).LayoutInfo.PreferredLabelSize = New Drawing.Size(CType((TreR / 100 * 9), Integer), 0)

            'Dodavatel
            treeFakturace.ColumnSettings.ColumnSets("Odberatel").Columns("Odberatel").LayoutInfo.PreferredLabelSize = New Drawing.Size(CType(((TreR + 35 + 20) / 100 * 100), Integer), 0)

        Catch
        Finally
            treeFakturace.EndUpdate()
        End Try



    End Sub



    ''' <summary>
    ''' Runs the whole credit note creation for the current ticks.
    ''' </summary>
    Private Sub btnDobropis_Click(sender As Object, e As EventArgs) Handles btnDobropis.Click

        Fakturovat()
    End Sub

    ''' <summary>
    ''' Tools other than SelectAll and DeselectAll only re-evaluate the button.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick


        Select Case e.Tool.Key

            Case "SelectAll"

                ' Only visible slips are touched, and only the visible items under them are
                ' ticked.
                For Each nd1 As UltraWinTree.UltraTreeNode In treeFakturace.Nodes
                    For Each nd2 As UltraWinTree.UltraTreeNode In nd1.Nodes
                        If nd2.Visible Then
                            For Each nd3 As UltraWinTree.UltraTreeNode In nd2.Nodes
                                If nd3.Visible Then nd3.Cells("Vydat").Value = CheckState.Checked
                                nd3.Update()
                            Next
                            ' The slip is set Checked directly, without RefreshParentState, even
                            ' when some of its items stay hidden and unticked.
                            nd2.Cells("Vydat").Value = CheckState.Checked
                            nd2.Update()
                        End If

                    Next

                Next

                Prepocet()

            ' Clears every item of each visible slip, hidden items included. Slips that are hidden
            ' keep their state.
            Case "DeselectAll"


                For Each nd1 As UltraWinTree.UltraTreeNode In treeFakturace.Nodes
                    For Each nd2 As UltraWinTree.UltraTreeNode In nd1.Nodes
                        If nd2.Visible Then
                            For Each nd3 As UltraWinTree.UltraTreeNode In nd2.Nodes
                                nd3.Cells("Vydat").Value = CheckState.Unchecked
                                nd3.Update()
                            Next
                            nd2.Cells("Vydat").Value = CheckState.Unchecked
                            nd2.Update()
                        End If

                    Next

                Next

                Prepocet()

        End Select


        ' Runs for every tool, so the button follows the new ticks.
        Set_Tlacitka()

    End Sub


    ''' <summary>
    ''' Stays False until a constructor finishes. It keeps CboSklad_ValueChanged from reloading
    ''' while the combo is first filled.
    ''' </summary>
    Dim iLoaded As Boolean = False

    ''' <summary>
    ''' Each warehouse change rebuilds the quotas and the tree, and all ticks are lost.
    ''' </summary>
    Private Sub CboSklad_ValueChanged(sender As Object, e As EventArgs) Handles CboSklad.ValueChanged
        If Not iLoaded Then Exit Sub
        RefreshItems()
    End Sub


End Class
