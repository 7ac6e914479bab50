' Shows a supplier purchase report: every stock-receipt line in the chosen period, with document
' numbers, prices, supplier, weights, customs code and stock figures, in a grid the user can sort,
' filter, export and drill into. A search in the caption bar runs Nacist, which builds one SQL
' batch, fills a DataSet and binds it to Grd. Binding raises Grd_InitializeLayout, which hides the
' ID columns and sets captions, alignment, formats, order and sums. Grid key and mouse events call
' SetTlacitka, so the toolbar links follow the first selected row. UltraToolbarsManager1_ToolClick
' and Grd_DoubleClick then open records by the hidden IDs of that row.
Imports NETCore = Core.NETCore
Imports Core.NETCore

''' <summary>
''' IxlezaCaption1 supplies the period and the query rewriting, Grd holds the result, and
''' UltraToolbarsManager1 holds the tools that act on the selected row.
''' </summary>
Public Class dodavatele_Nakupy
    ''' <summary>
    ''' Display name passed, together with sGUID, to both access checks and to the advanced-access
    ''' dialog in UltraToolbarsManager1_ToolClick.
    ''' </summary>
    Public Shared ReadOnly Property sNAME() As String
        Get
            Return "DODAVATELÉ - Přehled nákupů"
        End Get
    End Property
    ''' <summary>
    ''' Key passed to HaveAccess and ShowAdvancedManagement in UltraToolbarsManager1_ToolClick to
    ''' identify this report.
    ''' </summary>
    Public Shared ReadOnly Property sGUID() As String
        Get
            Return "3A89C3DC-838C-11DF-9565-FD01DFD72085"
        End Get
    End Property

    ''' <summary>
    ''' vypocte
    ''' </summary>
    Private Sub Nacist()
        Dim sDotaz As String = "Generování přehledu"
        Dim sM As String = "Generování přehledu"
        ' The progress task is shown before the long query starts, and its message carries the
        ' period read from IxlezaCaption1. It is hidden at the end of the method, after the Try
        ' block, whatever the outcome.
        UserInterface.UI.TaskShow(Nothing, sDotaz, sM, "Probíhá generování přehledu : Přehled nákupů zboží a materiálu za období od " & Me.IxlezaCaption1.DateFrom & " do " & Me.IxlezaCaption1.DateTo & ". Generování může trvat i několik minut v závislosti na rozsahu data.")

        ' If building the query or Fill fails, the grid keeps its previous result, because
        ' unbinding happens only after Fill has succeeded.
        Try

            Dim sSQLcount As String
            Dim Dta3 As Data.SqlClient.SqlDataAdapter

            Dim prodane_pudukt_sql As String

            ' First part of the batch. It declares @from and @to so they cover whole days, from
            ' 00:00:00 on the first date to 23:59:59 on the last. It then fills the table variable
            ' @prodane_table with Mnozstvi_Vydej summed per parent product (spL1, the ID_Parent of
            ' the stocked product) and per warehouse, over receipts of document type 2 dated in
            ' that range. For a range ending on day 31, a receipt at 18:00 that day counts, but
            ' one at 00:00 the next day does not.
            prodane_pudukt_sql = " DECLARE @from DATETIME, " & _
                " @to DATETIME " & _
                " SET @from = '" & Format(Me.IxlezaCaption1.DateFrom, "dd.MM.yyyy") & " 00:00:00' " & _
                " SET @to = '" & Format(Me.IxlezaCaption1.DateTo, "dd.MM.yyyy") & " 23:59:59' " & _
                " DECLARE @prodane_table TABLE(id_level1 INT,id_sklad INT,pocet_prodanych FLOAT) " & _
            " INSERT INTO @prodane_table " & _
            " SELECT " & _
            "		spl1.ID, " & _
            "		pcs.ID, " & _
            "        sum(dpol.Mnozstvi_Vydej) AS pocet_prodanych " & _
            " FROM    DOKLADY_Prijemky dp " & _
            "        JOIN dbo.DOKLADY_CIS_Typy dct ON dct.ID = dp.ID_Typ AND dct.ID = 2 " & _
            "        JOIN dbo.DOKLADY_Polozky dpol ON dpol.ID_Prijemka = dp.ID " & _
            "        JOIN dbo.SKLAD_Karty sk ON sk.ID = dpol.ID_SkladKarta " & _
            "        JOIN PROVOZOVNY_CIS_Sklady pcs ON pcs.ID = sk.ID_sklad " & _
            "        JOIN dbo.SKLAD_Produkty spL2 ON spL2.ID = sk.ID_Produkt " & _
            "        JOIN dbo.SKLAD_Produkty spL1 ON spL2.ID_Parent = spL1.ID " & _
            " WHERE dp.Datum >= @from AND dp.Datum <= @to " & _
            " GROUP BY spL1.ID,pcs.ID "

            ' Main query: one row per document line (DOKLADY_Polozky) with movement kind 1 whose
            ' product is not a service. A NULL Je_Sluzba counts as 0, so such rows are kept. The
            ' first seven columns are IDs that Grd_InitializeLayout hides by position and that
            ' SetTlacitka, the tools and the double-click read by name. Their order and aliases
            ' must therefore stay as they are. The second ON after the std_Kontakty join closes
            ' the nested join group and ties it to DOKLADY.
            sSQLcount = "  SELECT         DOKLADY_Polozky.ID," & _
                "                 std_Kontakty.ID AS ID_Kontakt," & _
                "                 SKLAD_Produkty.ID AS ID_Podprodukt," & _
                "                 std_Produkty.ID AS ID_Produkt," & _
                "                 DOKLADY_Polozky.ID_SkladKarta," & _
                "                 DOKLADY_Prijemky.ID AS ID_Prijemka," & _
                "                 DOKLADY_Polozky.ID_Doklad," & _
                "                 DOKLADY_Prijemky.Datum," & _
                "                 DOKLADY.Datum as Datum_Dokladu," & _
                "                 DanDoklady.Cislo_Dokladu as Cislo_DanovyDoklad," & _
                "                DodListy.Cislo_Dokladu as Cislo_DodaciList," & _
                "                DOKLADY_Prijemky.Cislo AS Cislo_Prijemky," & _
                "                 DOKLADY.Cislo_Interni," & _
                "                 DOKLADY.Cislo_Dokladu," & _
                "                 std_Produkty.Kod_Zbozi,  " & _
                "					Skupiny.TecDoc_BrandName as  Vyrobce," & _
                "                std_Produkty.Nazev_Polozky AS Nazev," & _
                "                 std_Produkty.Sortiment," & _
                "                 std_Produkty.MJednotka_Zkratka AS MJednotka," & _
                "                 DOKLADY_Polozky.Mnozstvi_Prijem AS Mnozstvi," & _
                "                 DOKLADY_Polozky.Cena_MJ," & _
                "                 DOKLADY_Polozky.Cena_Celkem," & _
                "                 DOKLADY_Polozky.Sleva_Castka," & _
                "                 DOKLADY_Polozky.Cena_MJ_PoSleve," & _
                "                 DOKLADY_Polozky.Cena_Celkem_PoSleve," & _
                "                 DOKLADY.Kurz," & _
                "                 Meny.Val_2 as MenaDokladu," & _
                "                SYSTEM_Kontakty.JeDodavatel_Zkratka," & _
                "                 std_Kontakty.Nazev_Firmy AS Dodavatel," & _
                "                 PROVOZOVNY_CIS_Strediska.Nazev AS Stredisko," & _
                "                 std_Uzivatele.Uzivatel," & _
                "                Staty.Val_1 as Stat," & _
                "                CASE WHEN ISNULL(Skupiny.CelniKod,'') = '' THEN CASE WHEN Isnull(ProdPodskupiny.CelniKod,'') = '' THEN Isnull(ProdSkupiny.CelniKod,'') ELSE Isnull(ProdPodskupiny.CelniKod,'') END  ELSE ISNULL(Skupiny.CelniKod,'') END as CelniKod," & _
                "                 CASE WHEN ISNULL(SKLAD_Produkty.DINFO_Vaha,0.00) > 0.00 THEN ISNULL(SKLAD_Produkty.DINFO_Vaha,0.00) ELSE ISNULL(Skupiny.DINFO_Vaha,0.00) END as VahaMJ," & _
                "                CASE WHEN ISNULL(SKLAD_Produkty.DINFO_VahaCelkem,0.00) > 0.00 THEN ISNULL(SKLAD_Produkty.DINFO_VahaCelkem,0.00) ELSE ISNULL(Skupiny.DINFO_VahaCelkem,0.00) END as VahaCelkemMJ," & _
                "                CASE WHEN ISNULL(SKLAD_Produkty.DINFO_Vaha,0.00) > 0.00 THEN ISNULL(SKLAD_Produkty.DINFO_Vaha,0.00) * ISNULL(DOKLADY_Polozky.Mnozstvi_Prijem ,0) ELSE ISNULL(Skupiny.DINFO_Vaha,0.00) * ISNULL(DOKLADY_Polozky.Mnozstvi_Prijem ,0) END as VahaKs," & _
                "                CASE WHEN ISNULL(SKLAD_Produkty.DINFO_VahaCelkem,0.00) > 0.00 THEN ISNULL(SKLAD_Produkty.DINFO_VahaCelkem,0.00) * ISNULL(DOKLADY_Polozky.Mnozstvi_Prijem ,0) ELSE ISNULL(Skupiny.DINFO_VahaCelkem,0.00) * ISNULL(DOKLADY_Polozky.Mnozstvi_Prijem ,0) END as VahaCelkemKs," & _
                "                SKLAD_Karty.MJ_FIFO AS stav_skladu," & _
                "                ISNULL(sklad.Name,'') AS sklad_jmeno," & _
                "                SKLAD_Karty.Maximum_MJ," & _
                "                SKLAD_Karty.Minimum_MJ," & _
                "                ISNULL(tempTable.pocet_prodanych,0) AS prodej_za_obdobi," & _
                "                ISNULL(ProdSkupiny.Nazev,'') AS prod_skupina," & _
                "                ISNULL(ProdPodskupiny.Nazev,'') AS prod_pod_skupina" & _
                " FROM		std_Uzivatele " & _
                "                 RIGHT OUTER JOIN" & _
                "                DOKLADY ON std_Uzivatele.ID = DOKLADY.ID_Uzivatel " & _
                "                 INNER JOIN" & _
                "                DOKLADY_Polozky " & _
                "                 INNER JOIN" & _
                "                DOKLADY_Prijemky ON DOKLADY_Polozky.ID_Prijemka = DOKLADY_Prijemky.ID " & _
                "                 INNER JOIN" & _
                "                SKLAD_Produkty ON DOKLADY_Polozky.ID_Produkt = SKLAD_Produkty.ID " & _
                "                 INNER JOIN" & _
                "                std_Produkty ON SKLAD_Produkty.ID_Parent = std_Produkty.ID " & _
                "                 INNER JOIN" & _
                "                SKLAD_Produkty Skupiny " & _
                " ON SKLAD_Produkty.ID_Parent = Skupiny.ID " & _
                "                LEFT JOIN dbo.PROVOZOVNY_CIS_Sklady sklad ON sklad.ID = DOKLADY_Prijemky.ID_Sklad" & _
                "                LEFT JOIN SKLAD_Karty ON SKLAD_Produkty.ID = SKLAD_Karty.ID_Produkt AND sklad.ID = SKLAD_Karty.ID_Sklad" & _
                "                LEFT JOIN @prodane_table tempTable ON tempTable.id_level1 = Skupiny.ID AND sklad.ID = tempTable.id_sklad" & _
                "                LEFT OUTER JOIN" & _
                "                std_Kontakty ON DOKLADY_Prijemky.ID_Dodavatel = std_Kontakty.ID ON " & _
                "                 DOKLADY.ID = DOKLADY_Prijemky.ID_Doklad " & _
                "                 LEFT OUTER JOIN" & _
                "                PROVOZOVNY_CIS_Strediska ON PROVOZOVNY_CIS_Strediska.ID = DOKLADY.ID_Stredisko" & _
                "                LEFT OUTER JOIN" & _
                "                SYSTEM_Kontakty ON SKLAD_Produkty.ID_Dodavatel = SYSTEM_Kontakty.ID" & _
                "                LEFT OUTER JOIN" & _
                "                a_Ciselnik Meny ON DOKLADY.ID_Mena_Cizi = Meny.ID " & _
                "                 LEFT OUTER JOIN" & _
                "                DOKLADY DanDoklady ON DanDoklady.ID = DOKLADY_Polozky.ID_Doklad" & _
                "                 LEFT OUTER JOIN " & _
                "						DOKLADY DodListy ON DodListy.ID = DOKLADY_Polozky.ID_DodaciList " & _
                " 						LEFT JOIN " & _
                " 						a_Ciselnik Staty ON SYSTEM_Kontakty.Stat=Staty.ID " & _
                " 						LEFT JOIN " & _
                " 						(SELECT ID, ID_Parent, Nazev,CelniKod FROM SKLAD_CIS_ProduktoveSkupiny WHERE ID_Level=2) ProdPodskupiny ON  ProdPodskupiny.ID=Skupiny.ID_Podskupina " & _
                " 						LEFT JOIN " & _
                " 						(SELECT ID, ID_Parent, Nazev,CelniKod FROM SKLAD_CIS_ProduktoveSkupiny WHERE ID_Level=1) ProdSkupiny ON  ProdSkupiny.ID=Skupiny.ID_Skupina" & _
                " WHERE          (DOKLADY_Polozky.ID_DruhPohybu = 1) AND " & _
                " 						(ISNULL(SKLAD_Produkty.Je_Sluzba, 0) = 0) "

            ' IxlezaCaption1 rewrites the main query in two passes, SQL_GetTextQry then
            ' SQL_GetDateQry, and each returned text replaces the previous one. Both run before
            ' the pre-script is prepended, so they see only the main SELECT.
            sSQLcount = Me.IxlezaCaption1.SQL_GetTextQry(sSQLcount)
            sSQLcount = Me.IxlezaCaption1.SQL_GetDateQry(sSQLcount)
            ' The pre-script goes in front of the main query in the same command. @prodane_table
            ' is a table variable and exists only inside the batch that declares it, so the LEFT
            ' JOIN on tempTable depends on this order and on sending both parts together.
            sSQLcount = prodane_pudukt_sql & " " & sSQLcount

            ' A new DataSet is created for every load, so rows from an earlier search are never
            ' mixed into the new result.
            Dim DS3 As New DataSet
            Dta3 = New Data.SqlClient.SqlDataAdapter(sSQLcount, Database.Connection)
            ' CommandTimeout is in seconds, so 80000 allows roughly 22 hours before the command is
            ' cancelled.
            Dta3.SelectCommand.CommandTimeout = 80000
            ' Fill opens the connection itself if it is closed. It stores the rows as table "Tbl",
            ' the same name that SetDataBinding uses below.
            Dta3.Fill(DS3, "Tbl")

            ' The old data source and bindings are dropped first, so the grid is rebuilt from the
            ' new result rather than from the previous schema.
            Grd.DataSource = Nothing
            Grd.DataBindings.Clear()

            ' Binding raises Grd_InitializeLayout, which configures the columns of this fresh
            ' result.
            Grd.SetDataBinding(DS3, "Tbl")
            ' Database.Close receives the adapter once its rows are in DS3; the grid works from
            ' the DataSet from here on.
            Database.Close(Dta3)

            ' Jumps to the last row of the new result. SetTlacitka then enables or disables the
            ' tools from the selection as it stands after the reload.
            Grd.PerformAction(Infragistics.Win.UltraWinGrid.UltraGridAction.LastRowInGrid)

            SetTlacitka()

        Catch ex As Exception
            ' The exception goes to the shared handler together with this method's identity, and
            ' execution then continues to TaskHide.
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try

        UserInterface.UI.TaskHide()
    End Sub

    Private Sub IxlezaCaption1_Find(ByVal e As Core.AXFindBar.FindEventRaiseBy)
        Nacist()
    End Sub
    

    Private Sub Grd_InitializeGroupByRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeGroupByRowEventArgs) Handles Grd.InitializeGroupByRow

    End Sub

    ''' <summary>
    ''' Runs each time Grd is bound to new data, so every column name used here must exist in the
    ''' query result. Columns with a name that is not in the band throws and stops the rest of this
    ''' setup.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        ' Header clicks sort by several columns, and rows can be filtered. Clicking a cell selects
        ' its whole row, which keeps Selected.Rows filled for SetTlacitka and the tools.
        e.Layout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        e.Layout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect

        ' Two header lines leave room for the captions below that use Chr(13) & Chr(10) to break
        ' onto a second line.
        e.Layout.Bands(0).ColHeaderLines = 2

        ' Hides the seven ID columns by ordinal. ID, ID_Kontakt, ID_Podprodukt, ID_Produkt,
        ' ID_SkladKarta, ID_Prijemka and ID_Doklad are the first seven SELECT columns, so adding
        ' or moving a column ahead of them would hide the wrong ones. Hidden columns keep their
        ' values, which the tools still read by name.
        e.Layout.Bands(0).Columns(0).Hidden = True
        e.Layout.Bands(0).Columns(1).Hidden = True
        e.Layout.Bands(0).Columns(2).Hidden = True
        e.Layout.Bands(0).Columns(3).Hidden = True
        e.Layout.Bands(0).Columns(4).Hidden = True
        e.Layout.Bands(0).Columns(5).Hidden = True
        e.Layout.Bands(0).Columns(6).Hidden = True

 
        ' Captions come from Translator entries by number. Two-line captions join two entries with
        ' a line break.
        e.Layout.Bands(0).Columns("Datum").Header.Caption = Translator.LocalizedString(24) & Chr(13) & Chr(10) & Translator.LocalizedString(25)
        e.Layout.Bands(0).Columns("Cislo_Prijemky").Header.Caption = Translator.LocalizedString(26) & Chr(13) & Chr(10) & Translator.LocalizedString(27)
        e.Layout.Bands(0).Columns("Datum_Dokladu").Header.Caption = Translator.LocalizedString(28) & Chr(13) & Chr(10) & Translator.LocalizedString(29)
        e.Layout.Bands(0).Columns("Cislo_Dokladu").Header.Caption = Translator.LocalizedString(30) & Chr(13) & Chr(10) & Translator.LocalizedString(31)
        e.Layout.Bands(0).Columns("Kod_Zbozi").Header.Caption = Translator.LocalizedString(32) & Chr(13) & Chr(10) & Translator.LocalizedString(33)
        e.Layout.Bands(0).Columns("Nazev").Header.Caption = Translator.LocalizedString(34) & Chr(13) & Chr(10) & Translator.LocalizedString(35)
        e.Layout.Bands(0).Columns("Sortiment").Header.Caption = Translator.LocalizedString(36)
        e.Layout.Bands(0).Columns("MJednotka").Header.Caption = Translator.LocalizedString(37)
        e.Layout.Bands(0).Columns("Mnozstvi").Header.Caption = Translator.LocalizedString(38)
        ' The captions of Cena_MJ and Cena_Celkem end in a line break with nothing after it, so
        ' their second header line is empty.
        e.Layout.Bands(0).Columns("Cena_MJ").Header.Caption = Translator.LocalizedString(39) & Chr(13) & Chr(10)
        e.Layout.Bands(0).Columns("Cena_Celkem").Header.Caption = Translator.LocalizedString(40) & Chr(13) & Chr(10)
        e.Layout.Bands(0).Columns("Sleva_Castka").Header.Caption = Translator.LocalizedString(41) & Chr(13) & Chr(10) & Translator.LocalizedString(42)
        e.Layout.Bands(0).Columns("Cena_MJ_PoSleve").Header.Caption = Translator.LocalizedString(43) & Chr(13) & Chr(10) & Translator.LocalizedString(44)
        e.Layout.Bands(0).Columns("Cena_Celkem_PoSleve").Header.Caption = Translator.LocalizedString(45) & Chr(13) & Chr(10) & Translator.LocalizedString(46)
        e.Layout.Bands(0).Columns("JeDodavatel_Zkratka").Header.Caption = Translator.LocalizedString(47) & Chr(13) & Chr(10) & Translator.LocalizedString(48)
        e.Layout.Bands(0).Columns("Dodavatel").Header.Caption = Translator.LocalizedString(49)
        e.Layout.Bands(0).Columns("Uzivatel").Header.Caption = Translator.LocalizedString(50)
        e.Layout.Bands(0).Columns("Stredisko").Header.Caption = Translator.LocalizedString(251)
        ' In the query, CelniKod is taken from the parent product (Skupiny). Failing that, it
        ' comes from the parent's level-2 product subgroup, then from its level-1 group, and it is
        ' an empty string when none has a code. For example, a parent with no code whose subgroup
        ' has one shows the subgroup's code.
        e.Layout.Bands(0).Columns("CelniKod").Header.Caption = Translator.LocalizedString(365)
        ' VahaMJ and VahaCelkemMJ use the product's own DINFO weight when it is above zero, and
        ' otherwise fall back to the parent's (Skupiny) value. VahaKs and VahaCelkemKs multiply
        ' the chosen weight by Mnozstvi_Prijem, with NULL read as 0. For example, an own weight of
        ' 0, a parent weight of 1.5 and a quantity of 4 give VahaMJ 1.5 and VahaKs 6.
        e.Layout.Bands(0).Columns("VahaMJ").Header.Caption = Translator.LocalizedString(366)
        e.Layout.Bands(0).Columns("VahaCelkemMJ").Header.Caption = Translator.LocalizedString(367)
        e.Layout.Bands(0).Columns("VahaKs").Header.Caption = Translator.LocalizedString(368)
        e.Layout.Bands(0).Columns("VahaCelkemKs").Header.Caption = Translator.LocalizedString(369)

        ' Maximum_MJ, Minimum_MJ and stav_skladu (MJ_FIFO) come from the stock card of the product
        ' in the receipt's warehouse. They are NULL when no such card exists.
        e.Layout.Bands(0).Columns("Maximum_MJ").Header.Caption = "Max (MJ)" & Chr(13) & Chr(10) & "Skupiny"
        e.Layout.Bands(0).Columns("Minimum_MJ").Header.Caption = "Min (MJ)" & Chr(13) & Chr(10) & "Skupiny"
        e.Layout.Bands(0).Columns("stav_skladu").Header.Caption = "Sklad (MJ)"
        e.Layout.Bands(0).Columns("sklad_jmeno").Header.Caption = "Název skladu"
        ' prodej_za_obdobi is the issued quantity from @prodane_table for the row's parent product
        ' and the receipt's warehouse, or 0 when there is none. Every line sharing that parent and
        ' warehouse shows the same total, which is why these captions say Skupiny.
        e.Layout.Bands(0).Columns("prodej_za_obdobi").Header.Caption = "Prodej za období (MJ)" & Chr(13) & Chr(10) & "Skupiny"
        e.Layout.Bands(0).Columns("prod_skupina").Header.Caption = "Produktová" & Chr(13) & Chr(10) & "Skupina"
        e.Layout.Bands(0).Columns("prod_pod_skupina").Header.Caption = "Produktová" & Chr(13) & Chr(10) & "Podskupina"

        ' Text and dates are centred, while quantities, prices and weights are right-aligned so
        ' their digits line up.
        e.Layout.Bands(0).Columns("Datum").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Cislo_Prijemky").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Datum_Dokladu").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Cislo_Dokladu").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Kod_Zbozi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Nazev").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Sortiment").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("MJednotka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Mnozstvi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Cena_MJ").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Cena_Celkem").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Sleva_Castka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Cena_MJ_PoSleve").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Cena_Celkem_PoSleve").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("JeDodavatel_Zkratka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Dodavatel").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Uzivatel").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Stredisko").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("CelniKod").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("VahaMJ").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("VahaCelkemMJ").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("VahaKs").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("VahaCelkemKs").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        e.Layout.Bands(0).Columns("Maximum_MJ").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Minimum_MJ").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("stav_skladu").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("sklad_jmeno").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("prodej_za_obdobi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("prod_skupina").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("prod_pod_skupina").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        ' Dates show as day.month.year, and the numeric columns use a two-decimal pattern. An
        ' empty string leaves a column without a custom format.
        e.Layout.Bands(0).Columns("Datum").Format = "dd.MM.yyyy"
        e.Layout.Bands(0).Columns("Cislo_Prijemky").Format = ""
        e.Layout.Bands(0).Columns("Datum_Dokladu").Format = "dd.MM.yyyy"
        e.Layout.Bands(0).Columns("Cislo_Dokladu").Format = ""
        e.Layout.Bands(0).Columns("Kod_Zbozi").Format = ""
        e.Layout.Bands(0).Columns("Nazev").Format = ""
        e.Layout.Bands(0).Columns("Sortiment").Format = ""
        e.Layout.Bands(0).Columns("MJednotka").Format = ""
        e.Layout.Bands(0).Columns("Mnozstvi").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Cena_MJ").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Cena_Celkem").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Sleva_Castka").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Cena_MJ_PoSleve").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Cena_Celkem_PoSleve").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("JeDodavatel_Zkratka").Format = ""
        e.Layout.Bands(0).Columns("Dodavatel").Format = ""
        e.Layout.Bands(0).Columns("Uzivatel").Format = ""
        e.Layout.Bands(0).Columns("Stredisko").Format = ""
        e.Layout.Bands(0).Columns("CelniKod").Format = ""
        e.Layout.Bands(0).Columns("VahaMJ").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("VahaCelkemMJ").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("VahaKs").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("VahaCelkemKs").Format = "# ### ##0.00"

        e.Layout.Bands(0).Columns("Maximum_MJ").Format = ""
        e.Layout.Bands(0).Columns("Minimum_MJ").Format = ""
        e.Layout.Bands(0).Columns("stav_skladu").Format = ""
        e.Layout.Bands(0).Columns("sklad_jmeno").Format = ""
        e.Layout.Bands(0).Columns("prodej_za_obdobi").Format = ""
        e.Layout.Bands(0).Columns("prod_skupina").Format = ""
        e.Layout.Bands(0).Columns("prod_pod_skupina").Format = ""

        ' Only these columns get a fixed position. Kod_Zbozi is placed first and drawn bold in
        ' Arial so it stands out.
        e.Layout.Bands(0).Columns("Kod_Zbozi").Header.VisiblePosition = 1
        e.Layout.Bands(0).Columns("Nazev").Header.VisiblePosition = 2
        e.Layout.Bands(0).Columns("JeDodavatel_Zkratka").Header.VisiblePosition = 3
        e.Layout.Bands(0).Columns("Sortiment").Header.VisiblePosition = 4

        e.Layout.Bands(0).Columns("Datum").Header.VisiblePosition = 5
        e.Layout.Bands(0).Columns("Cislo_Prijemky").Header.VisiblePosition = 6
        e.Layout.Bands(0).Columns("Datum_Dokladu").Header.VisiblePosition = 7
        e.Layout.Bands(0).Columns("Cislo_Dokladu").Header.VisiblePosition = 8
        e.Layout.Bands(0).Columns("Mnozstvi").Header.VisiblePosition = 9
        e.Layout.Bands(0).Columns("MJednotka").Header.VisiblePosition = 10
        e.Layout.Bands(0).Columns("Cena_MJ").Header.VisiblePosition = 11
        e.Layout.Bands(0).Columns("Cena_Celkem").Header.VisiblePosition = 12
        e.Layout.Bands(0).Columns("Sleva_Castka").Header.VisiblePosition = 13
        e.Layout.Bands(0).Columns("Cena_MJ_PoSleve").Header.VisiblePosition = 14
        e.Layout.Bands(0).Columns("Cena_Celkem_PoSleve").Header.VisiblePosition = 15
        e.Layout.Bands(0).Columns("Dodavatel").Header.VisiblePosition = 16
        e.Layout.Bands(0).Columns("Uzivatel").Header.VisiblePosition = 17
        e.Layout.Bands(0).Columns("Stredisko").Header.VisiblePosition = 18
        e.Layout.Bands(0).Columns("Kod_Zbozi").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Bands(0).Columns("Kod_Zbozi").CellAppearance.FontData.Name = "Arial"

        ' Stock, sales and product-group columns stay in the bound data but start hidden.
        e.Layout.Bands(0).Columns("stav_skladu").Hidden = True
        e.Layout.Bands(0).Columns("sklad_jmeno").Hidden = True
        e.Layout.Bands(0).Columns("prodej_za_obdobi").Hidden = True
        e.Layout.Bands(0).Columns("Maximum_MJ").Hidden = True
        e.Layout.Bands(0).Columns("Minimum_MJ").Hidden = True
        e.Layout.Bands(0).Columns("prod_skupina").Hidden = True
        e.Layout.Bands(0).Columns("prod_pod_skupina").Hidden = True

        ' Sums appear under the quantity and price columns. Mnozstvi uses the quantity format, and
        ' the price columns use the currency format from Core.IxleZaGrid.
        Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Mnozstvi", Core.IxleZaGrid.SummaryField.SummaryFormat.WithQuantityFormat)
        Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Cena_MJ", Core.IxleZaGrid.SummaryField.SummaryFormat.WithCurrencyFormat)
        Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Cena_Celkem", Core.IxleZaGrid.SummaryField.SummaryFormat.WithCurrencyFormat)
        Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Sleva_Castka", Core.IxleZaGrid.SummaryField.SummaryFormat.WithCurrencyFormat)
        Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Cena_MJ_PoSleve", Core.IxleZaGrid.SummaryField.SummaryFormat.WithCurrencyFormat)
        Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Cena_Celkem_PoSleve", Core.IxleZaGrid.SummaryField.SummaryFormat.WithCurrencyFormat)


        ' Runs last, after every default above is in place. It passes LoadVzhled the grid and a
        ' fixed layout key for this report.
        Me.IxlezaCaption1.GridLayout.LoadVzhled(Me.Grd, "DODAVATELE_NAKUPY_5647489498")

    End Sub

    ''' <summary>
    ''' IxlezaCaption1 exists only after InitializeComponent, so its setup has to follow that call.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' The period starts as the current month.
        IxlezaCaption1.StartDateRange = Core.IxlezaCaption.StartDateRanges.ThisMonth
        ' The second argument of each call matches a column alias in the main query: Datum from
        ' DOKLADY_Prijemky and Datum_Dokladu from DOKLADY.
        IxlezaCaption1.AddDateColumn("Datum", "Datum")
        IxlezaCaption1.AddDateColumn("Datum vystavení dokladu", "Datum_Dokladu", False)
        ' Add any initialization after the InitializeComponent() call.

    End Sub
  
    ''' <summary>
    ''' Dispatches on the tool's Key. The drill-down branches read IDs from the first selected row
    ''' and rely on SetTlacitka having disabled the tool when no row is selected or the ID is not
    ''' above zero. CInt on a NULL cell would throw.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Dim sKey As String = e.Tool.Key

        ' Export and Restrictions first check this report's access right and return silently when
        ' it is refused.
        If sKey = "Export" Then
            'ACCESS
            If Not NETCore.Users.AdvancedAccess.AdvancedAccessManager.HaveAccess(sGUID, NETCore.Users.AdvancedAccess.AdvancedAccessManager.AdvancedAccessTypes.Export, sNAME, sNAME) Then Return
            NETCore.Exporting.DataExporter.ExportGrid(Me.Grd)
        ElseIf sKey = "Open_AK" Then
            ' ID_Kontakt is the supplier recorded on the receipt (std_Kontakty), not the product's
            ' supplier shown in JeDodavatel_Zkratka.
            NETCore.Partneri.Partner.GetNew.Open(CInt(Me.Grd.Selected.Rows(0).Cells("ID_Kontakt").Value))
        ElseIf sKey = "Výdejka" Then
            ' Opens the receipt by ID_Prijemka, the same record that a double-click on a row
            ' opens.
            Warehouse.Prijemka.GetNew.Open(CInt(Me.Grd.Selected.Rows(0).Cells("ID_Prijemka").Value))
        ElseIf sKey = "Vydaný doklad" Then
            ' ID_Doklad is taken from the line itself (DOKLADY_Polozky.ID_Doklad), which is also
            ' the document joined as DanDoklady.
            Doklady.UniversalController.Open(CInt(Me.Grd.Selected.Rows(0).Cells("ID_Doklad").Value))
        ElseIf sKey = "Karta produktu" Then
            Produkty.Skupina.GetNew.Open(CInt(Me.Grd.Selected.Rows(0).Cells("ID_Produkt").Value))
        ElseIf sKey = "Karta podproduktu" Then
            Produkty.Skupina.GetNew.Open(CInt(Me.Grd.Selected.Rows(0).Cells("ID_Podprodukt").Value))
        ElseIf sKey = "Skladová karta" Then
            ' Karta produktu and Skladová karta both pass ID_Produkt, each to a different opener.
            Warehouse.SkladoveKarty.Skupina.GetNew.Open(CInt(Me.Grd.Selected.Rows(0).Cells("ID_Produkt").Value))
        ElseIf sKey = "Skladová podkarta" Then
            ' ID_SkladKarta is the stock card stored on the line. It is not the SKLAD_Karty row
            ' matched by product and warehouse that feeds the stock columns.
            Warehouse.SkladoveKarty.Karta.GetNew.Open(CInt(Me.Grd.Selected.Rows(0).Cells("ID_SkladKarta").Value))
        ElseIf sKey = "Restrictions" Then
            ' The advanced-access dialog opens only for users who hold the management right on
            ' this report.
            If Not NETCore.Users.AdvancedAccess.AdvancedAccessManager.HaveAccess(sGUID, NETCore.Users.AdvancedAccess.AdvancedAccessManager.AdvancedAccessTypes.AdvancedAccessManagement, sNAME, sNAME) Then Return
            Core.NETCore.Users.AdvancedAccess.UI.ShowAdvancedManagement(sGUID, sNAME, sNAME, True, False, True, True, False)
        End If
    End Sub

    ''' <summary>
    ''' Opens the receipt of the selected row, but only when the double-click landed on a row.
    ''' LastElementEntered is the element under the mouse. If neither it nor any ancestor is a
    ''' RowUIElement, as on a header or the empty area below the rows, the method returns.
    ''' </summary>
    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        ' This local Grd hides the form's field of the same name, which is why the selection check
        ' below uses Me.Grd.
        Dim Grd As Core.IxleZaGrid
        Grd = sender
        Dim UIElement As Infragistics.Win.UIElement
        Dim UIRow As Infragistics.Win.UltraWinGrid.RowUIElement
        UIElement = Grd.DisplayLayout.UIElement.LastElementEntered

        If TypeOf UIElement Is Infragistics.Win.UltraWinGrid.RowUIElement Then
            UIRow = UIElement
        Else
            UIRow = UIElement.GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowUIElement))
            If UIRow Is Nothing Then
                Return
            End If
        End If

        ' The row under the mouse serves only as a guard; the record opened comes from the first
        ' selected row.
        If Me.Grd.Selected.Rows.Count > 0 Then
            Warehouse.Prijemka.GetNew.Open(CInt(Me.Grd.Selected.Rows(0).Cells("ID_Prijemka").Value))
        End If
    End Sub


  

    ''' <summary>
    ''' KeyDown, KeyUp, MouseDown and MouseUp all refresh the tool states, so the tools follow
    ''' selection changes made by keyboard or mouse.
    ''' </summary>
    Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown
        SetTlacitka()
    End Sub

    Private Sub Grd_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyUp
        SetTlacitka()
    End Sub

    Private Sub Grd_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseDown
        SetTlacitka()
    End Sub

    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Enables each link button whose target ID in the first selected row is above zero and
    ''' disables the others. When nothing is selected, all of them are switched off.
    ''' </summary>
    Private Sub SetTlacitka()
        ' The empty Catch swallows any exception, for example a missing tool key or column. The
        ' remaining assignments are then skipped, and those tools keep their earlier state.
        Try

            If Me.Grd.Selected.Rows.Count > 0 Then

                ' Value & "" turns a NULL cell into an empty string, and Val of that is 0, so a
                ' missing ID disables its tool. A value of "152" gives 152 and enables it.
                Me.UltraToolbarsManager1.Tools.Item("Open_AK").SharedProps.Enabled = (Val(Me.Grd.Selected.Rows(0).Cells("ID_Kontakt").Value & "") > 0)

                Me.UltraToolbarsManager1.Tools.Item("Výdejka").SharedProps.Enabled = (Val(Me.Grd.Selected.Rows(0).Cells("ID_Prijemka").Value & "") > 0)

                Me.UltraToolbarsManager1.Tools.Item("Vydaný doklad").SharedProps.Enabled = (Val(Me.Grd.Selected.Rows(0).Cells("ID_Doklad").Value & "") > 0)

                Me.UltraToolbarsManager1.Tools.Item("Karta produktu").SharedProps.Enabled = (Val(Me.Grd.Selected.Rows(0).Cells("ID_Produkt").Value & "") > 0)


                Me.UltraToolbarsManager1.Tools.Item("Karta podproduktu").SharedProps.Enabled = (Val(Me.Grd.Selected.Rows(0).Cells("ID_Podprodukt").Value & "") > 0)

                ' Skladová karta is tested on ID_Produkt, the same ID as Karta produktu, because
                ' its tool opens by that ID.
                Me.UltraToolbarsManager1.Tools.Item("Skladová karta").SharedProps.Enabled = (Val(Me.Grd.Selected.Rows(0).Cells("ID_Produkt").Value & "") > 0)

                Me.UltraToolbarsManager1.Tools.Item("Skladová podkarta").SharedProps.Enabled = (Val(Me.Grd.Selected.Rows(0).Cells("ID_SkladKarta").Value & "") > 0)

            Else

                ' With no selected row, every drill-down tool is disabled. Export and Restrictions
                ' are left as they are.
                Me.UltraToolbarsManager1.Tools.Item("Open_AK").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools.Item("Výdejka").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools.Item("Vydaný doklad").SharedProps.Enabled = False


                Me.UltraToolbarsManager1.Tools.Item("Karta produktu").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools.Item("Karta podproduktu").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools.Item("Skladová karta").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools.Item("Skladová podkarta").SharedProps.Enabled = False

            End If

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Each search from the caption bar reloads the whole report for the current period through
    ''' Nacist.
    ''' </summary>
    Private Sub IxlezaCaption1_OnSearch() Handles IxlezaCaption1.OnSearch
        Nacist()
    End Sub
End Class
