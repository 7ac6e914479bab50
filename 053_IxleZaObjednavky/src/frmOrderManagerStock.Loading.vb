' Builds and loads a restocking overview for one warehouse, showing item groups whose stock plus
' outstanding supplier orders falls below their seasonal minimum or maximum, each with its
' supplier products and stock held in other warehouses. Nacist assembles three self-contained
' T-SQL batches that share the same prelude: declared variables, the @OrderedItems table of open
' ordered quantities per group and the @ItemIDs table of qualifying groups. The batches then end
' in different SELECTs. The three results are filled into one DataSet as Tbl, Tbl2 and Tbl3,
' linked by group ID and bound to grd. After that the supplier and branch lists are built, order
' needs are calculated and buttons are laid out, in that order. The grid update, the progress
' window and the IsWorking and Loaded flags are bracketed by Try/Finally, so they are restored
' even when a query fails.
Imports Infragistics.Win.UltraWinGrid
Imports System.Data.SqlClient
Imports Core
Imports Core.NETCore
Imports Core.Config.Global.Orders

Partial Public Class frmOrderManagerStock
    Inherits Ixleza.Controls.IForm

#Region "Variables"



#End Region


#Region "loading"

    ''' <summary>
    ''' Rebuilds the whole grid from the database using the current warehouse in cboSklad and the
    ''' options chkZapocitavatRezervace, optZobrazPodMaximem and chkSkrytBezCeny, so it must be
    ''' called again after any of these change.
    ''' </summary>
    Public Sub Nacist()
        UserInterface.UI.TaskShow(Me, "Generování přehledu", "Příprava", "")
        ' Suspends grid painting while the data source is swapped; the matching EndUpdate is in
        ' Finally so the grid is never left frozen after an exception.
        grd.BeginUpdate()
        Try

            ' Both flags are set for the duration of the load and restored in Finally; Loaded
            ' becomes True there even if loading failed.
            IsWorking = True
            Loaded = False


            Dim KmenovePolozkySQL As String = ""
            Dim BrandSupplyListSQL As String = ""
            Dim BranchSQL As String = ""

            Dim SkupinyWhereSQL As String = ""


            ' Fills @ItemIDs with the level-1 groups that need ordering. Karty sums the cards of
            ' the selected warehouse per parent group: MJZustatek is the sum of MJ_FIFO, and
            ' MJDispozice is that sum minus the sum of MJ_Rezervace. The seasonal min/max come
            ' from v_SKLAD_MinMax_Group_Season for the same warehouse.
            SkupinyWhereSQL = "DECLARE" & _
            "		@ItemIDs Table (ID int) " & _
            "INSERT INTO	@ItemIDs (ID) " & _
            "SELECT			Skupiny.ID " & _
            "FROM			SKLAD_Produkty  Skupiny with (nolock)  " & _
            " 		        LEFT JOIN   " & _
            " 		        (SELECT SKLAD_Karty.ID_Sklad, sum(isnull(SKLAD_Karty.MJ_FIFO,0.0)) as MJZustatek, sum(isnull(SKLAD_Karty.MJ_FIFO,0.0)) - sum(isnull(SKLAD_Karty.MJ_Rezervace,0.0)) as MJDispozice, sum(isnull(SKLAD_Karty.Minimum_MJ,0.0)) as MJMin , sum(isnull(SKLAD_Karty.Maximum_MJ,0.0)) as MJMax , SKLAD_Produkty.ID_Parent as IDSkupina FROM SKLAD_Produkty with (nolock) LEFT JOIN SKLAD_Karty with (nolock) ON SKLAD_Produkty.ID=SKLAD_Karty.ID_Produkt WHERE SKLAD_Karty.ID_Sklad = @IDSklad GROUP BY SKLAD_Produkty.ID_Parent, SKLAD_Karty.ID_Sklad) as Karty  " & _
            " 		        ON Skupiny.ID=Karty.IDSkupina   " & _
            "				LEFT JOIN  " & _
            "				v_SKLAD_MinMax_Group_Season SKLAD_Produkty_MinMax  " & _
            "				ON	SKLAD_Produkty_MinMax.ID_Skupina=Skupiny.ID AND SKLAD_Produkty_MinMax.ID_Sklad=@IDSklad  "

            ' Adds the Objednavky derived table used by the WHERE below. Only the Packaging and
            ' Unpack closing types append this join.
            Select Case OrderSupplier.O.OrderClosing
                ' Packaging counts the full Mnozstvi of sent orders of this centre that are not
                ' yet marked Je_Vyrizeno. With chkZapocitavatRezervace checked, Mnozstvi_Zakaznici
                ' is added as well.
                Case OrderClosingTypes.Packaging
                    SkupinyWhereSQL &= " 		LEFT JOIN  "
                    SkupinyWhereSQL &= " 		("
                    SkupinyWhereSQL &= "		SELECT		Sum (OBJEDNAVKY_Polozky.Mnozstvi) " & If(chkZapocitavatRezervace.Checked, " + Sum(OBJEDNAVKY_Polozky.Mnozstvi_Zakaznici) ", "") & " as MJObjednano, "
                    SkupinyWhereSQL &= "					SKLAD_Produkty.ID_Parent as ID_Skupina "
                    SkupinyWhereSQL &= "       FROM		OBJEDNAVKY_Polozky "
                    SkupinyWhereSQL &= "					JOIN "
                    SkupinyWhereSQL &= "					(SELECT ID FROM OBJEDNAVKY with (nolock) WHERE ID_Stredisko=@IDStredisko AND ID_Typ=" & 2 & " AND Je_Odeslano=1 AND isnull(Je_Vyrizeno,0)=0) OBJEDNAVKY  ON OBJEDNAVKY_Polozky.ID_Objednavka=OBJEDNAVKY.ID "
                    SkupinyWhereSQL &= "					LEFT JOIN	"
                    SkupinyWhereSQL &= "					SKLAD_Produkty with (nolock) ON   SKLAD_Produkty.ID=OBJEDNAVKY_Polozky.ID_Produkt "
                    SkupinyWhereSQL &= "		WHERE		OBJEDNAVKY_Polozky.Mnozstvi " & If(chkZapocitavatRezervace.Checked, " + OBJEDNAVKY_Polozky.Mnozstvi_Zakaznici ", "") & " > 0   "
                    SkupinyWhereSQL &= "       GROUP BY	SKLAD_Produkty.ID_Parent "
                    SkupinyWhereSQL &= "		) Objednavky ON Objednavky.ID_Skupina=Skupiny.ID "
                ' Unpack counts only what is still open on each line of every sent order: Mnozstvi
                ' minus QTY_Finished minus QTY_Canceled. For example, 10 − 4 − 1 = 5, or 5 + 2 = 7
                ' when Mnozstvi_Zakaznici is 2 and reservations are counted. Lines whose result is
                ' not above zero are dropped before grouping.
                Case OrderClosingTypes.Unpack
                    SkupinyWhereSQL &= " 		LEFT JOIN  "
                    SkupinyWhereSQL &= " 		("
                    SkupinyWhereSQL &= "		SELECT		Sum(isnull(OBJEDNAVKY_Polozky.Mnozstvi,0.00) - isnull(OBJEDNAVKY_Polozky.QTY_Finished,0.0) - isnull(OBJEDNAVKY_Polozky.QTY_Canceled,0.0)) " & If(chkZapocitavatRezervace.Checked, " + Sum(OBJEDNAVKY_Polozky.Mnozstvi_Zakaznici) ", "") & " as MJObjednano, "
                    SkupinyWhereSQL &= "					SKLAD_Produkty.ID_Parent as ID_Skupina "
                    SkupinyWhereSQL &= "       FROM		OBJEDNAVKY_Polozky "
                    SkupinyWhereSQL &= "					JOIN "
                    SkupinyWhereSQL &= "					(SELECT ID FROM OBJEDNAVKY with (nolock) WHERE ID_Stredisko=@IDStredisko AND ID_Typ=" & 2 & " AND Je_Odeslano=1) OBJEDNAVKY  ON OBJEDNAVKY_Polozky.ID_Objednavka=OBJEDNAVKY.ID "
                    SkupinyWhereSQL &= "					LEFT JOIN "
                    SkupinyWhereSQL &= "					SKLAD_Produkty with (nolock) ON  SKLAD_Produkty.ID=OBJEDNAVKY_Polozky.ID_Produkt "
                    SkupinyWhereSQL &= "		WHERE		isnull(OBJEDNAVKY_Polozky.Mnozstvi,0.00) - isnull(OBJEDNAVKY_Polozky.QTY_Finished,0.0) - isnull(OBJEDNAVKY_Polozky.QTY_Canceled,0.0) " & If(chkZapocitavatRezervace.Checked, " + OBJEDNAVKY_Polozky.Mnozstvi_Zakaznici ", "") & " > 0   "
                    SkupinyWhereSQL &= "       GROUP BY	SKLAD_Produkty.ID_Parent"
                    SkupinyWhereSQL &= "		) Objednavky ON Objednavky.ID_Skupina=Skupiny.ID "
            End Select

            ' A group qualifies when it has a positive MJ_Max and its stock plus ordered quantity
            ' is below the chosen limit. Stock is MJDispozice when reservations are counted,
            ' otherwise MJZustatek. For example, FIFO 8, reserved 3 and ordered 2 give 7 with the
            ' box checked; that is below an MJ_Max of 10 but not below an MJ_min of 6.
            SkupinyWhereSQL &= " WHERE		" & _
            "Skupiny.ID_Level = 1 AND " & _
            "			SKLAD_Produkty_MinMax.MJ_Max > 0 AND  " & _
            "			" & IIf(chkZapocitavatRezervace.Checked, "isnull(Karty.MJDispozice, 0.00)", "isnull(Karty.MJZustatek, 0.00)") & " + isnull(Objednavky.MJObjednano, 0.00) < " & _
            IIf(optZobrazPodMaximem.Checked, " SKLAD_Produkty_MinMax.MJ_Max  	 ", " SKLAD_Produkty_MinMax.MJ_min  	 ")

            ' Computes the same per-group ordered quantity as the Objednavky subquery above, but
            ' stores it once in @OrderedItems so the three final SELECTs can join it. Qty is
            ' decimal(18,2), so sums are held to two decimals.
            Dim QtyOrderSQL As String
            QtyOrderSQL = ""
            QtyOrderSQL &= " DECLARE @OrderedItems table (IDSkupina int, Qty decimal(18,2)) "
            ' The two cases mirror the Packaging and Unpack rules used for @ItemIDs, so the
            ' displayed MJObjednano matches the quantity used to select the groups.
            Select Case OrderSupplier.O.OrderClosing
                Case OrderClosingTypes.Packaging
                    QtyOrderSQL &= " 		INSERT INTO @OrderedItems (Qty, IDSkupina) "
                    QtyOrderSQL &= "		SELECT		Sum (OBJEDNAVKY_Polozky.Mnozstvi) " & If(chkZapocitavatRezervace.Checked, " + Sum(OBJEDNAVKY_Polozky.Mnozstvi_Zakaznici) ", "") & " as MJObjednano, "
                    QtyOrderSQL &= "					SKLAD_Produkty.ID_Parent as ID_Skupina "
                    QtyOrderSQL &= "       FROM		OBJEDNAVKY_Polozky "
                    QtyOrderSQL &= "					JOIN "
                    QtyOrderSQL &= "					(SELECT ID FROM OBJEDNAVKY with (nolock) WHERE ID_Stredisko=@IDStredisko AND ID_Typ=" & 2 & " AND Je_Odeslano=1 AND isnull(Je_Vyrizeno,0)=0) OBJEDNAVKY  ON OBJEDNAVKY_Polozky.ID_Objednavka=OBJEDNAVKY.ID "
                    QtyOrderSQL &= "					LEFT JOIN	"
                    QtyOrderSQL &= "					SKLAD_Produkty with (nolock) ON   SKLAD_Produkty.ID=OBJEDNAVKY_Polozky.ID_Produkt "
                    QtyOrderSQL &= "		WHERE		OBJEDNAVKY_Polozky.Mnozstvi " & If(chkZapocitavatRezervace.Checked, " + OBJEDNAVKY_Polozky.Mnozstvi_Zakaznici ", "") & " > 0   "
                    QtyOrderSQL &= "       GROUP BY	SKLAD_Produkty.ID_Parent "
                Case OrderClosingTypes.Unpack
                    QtyOrderSQL &= " 		INSERT INTO @OrderedItems (Qty, IDSkupina) "
                    QtyOrderSQL &= "		SELECT		Sum(isnull(OBJEDNAVKY_Polozky.Mnozstvi,0.00) - isnull(OBJEDNAVKY_Polozky.QTY_Finished,0.0) - isnull(OBJEDNAVKY_Polozky.QTY_Canceled,0.0)) " & If(chkZapocitavatRezervace.Checked, " + Sum(OBJEDNAVKY_Polozky.Mnozstvi_Zakaznici) ", "") & " as MJObjednano, "
                    QtyOrderSQL &= "					SKLAD_Produkty.ID_Parent as ID_Skupina "
                    QtyOrderSQL &= "       FROM		OBJEDNAVKY_Polozky "
                    QtyOrderSQL &= "					JOIN "
                    QtyOrderSQL &= "					(SELECT ID FROM OBJEDNAVKY with (nolock) WHERE ID_Stredisko=@IDStredisko AND ID_Typ=" & 2 & " AND Je_Odeslano=1) OBJEDNAVKY  ON OBJEDNAVKY_Polozky.ID_Objednavka=OBJEDNAVKY.ID "
                    QtyOrderSQL &= "					LEFT JOIN "
                    QtyOrderSQL &= "					SKLAD_Produkty with (nolock) ON  SKLAD_Produkty.ID=OBJEDNAVKY_Polozky.ID_Produkt "
                    QtyOrderSQL &= "		WHERE		isnull(OBJEDNAVKY_Polozky.Mnozstvi,0.00) - isnull(OBJEDNAVKY_Polozky.QTY_Finished,0.0) - isnull(OBJEDNAVKY_Polozky.QTY_Canceled,0.0) " & If(chkZapocitavatRezervace.Checked, " + OBJEDNAVKY_Polozky.Mnozstvi_Zakaznici ", "") & " > 0   "
                    QtyOrderSQL &= "       GROUP BY	SKLAD_Produkty.ID_Parent"
            End Select


            ' Each adapter runs its own command, so every batch repeats the declarations. The
            ' centre comes from the session and the warehouse comes from cboSklad. If cboSklad has
            ' no selected item, or its value is not convertible by CInt, the load ends in the
            ' Catch block.
            KmenovePolozkySQL &= vbNewLine & " DECLARE @ObjednaneZnovu int ; SET @ObjednaneZnovu =1 "
            KmenovePolozkySQL &= vbNewLine & " DECLARE @IDStredisko int ; SET @IDStredisko =  " & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko
            KmenovePolozkySQL &= vbNewLine & " DECLARE @IDSklad int ; set @IDSklad =  " & CInt(cboSklad.SelectedItem.DataValue)
            KmenovePolozkySQL &= vbNewLine & " "
            ' @OrderedItems must be declared and filled before SkupinyWhereSQL and the final
            ' SELECT, which come after it in the batch.
            KmenovePolozkySQL &= vbNewLine & QtyOrderSQL
            KmenovePolozkySQL &= vbNewLine & " "
            KmenovePolozkySQL &= vbNewLine & SkupinyWhereSQL


            ' Supplier batch, with the same prelude as the base batch so it sees the same @ItemIDs
            ' set.
            BrandSupplyListSQL &= vbNewLine & " DECLARE @ObjednaneZnovu int ; SET @ObjednaneZnovu =1 "
            BrandSupplyListSQL &= vbNewLine & " DECLARE @IDStredisko int ; SET @IDStredisko =   " & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko
            BrandSupplyListSQL &= vbNewLine & " DECLARE @IDSklad int ; set @IDSklad =   " & CInt(cboSklad.SelectedItem.DataValue)
            BrandSupplyListSQL &= vbNewLine & " "
            BrandSupplyListSQL &= vbNewLine & QtyOrderSQL
            BrandSupplyListSQL &= vbNewLine & " "
            BrandSupplyListSQL &= vbNewLine & SkupinyWhereSQL


            ' Branch batch, again with the same prelude, so all three result sets are limited to
            ' the same groups.
            BranchSQL &= vbNewLine & " DECLARE @ObjednaneZnovu int ; SET @ObjednaneZnovu =1 "
            BranchSQL &= vbNewLine & " DECLARE @IDStredisko int ; SET @IDStredisko =  " & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko
            BranchSQL &= vbNewLine & " DECLARE @IDSklad int ; set @IDSklad = " & CInt(cboSklad.SelectedItem.DataValue)
            BranchSQL &= vbNewLine & " "
            BranchSQL &= vbNewLine & QtyOrderSQL
            BranchSQL &= vbNewLine & " "
            BranchSQL &= vbNewLine & SkupinyWhereSQL

#Region " Select BASE ROW "


            ' Base rows, one per qualifying group. IDProdukt is -1 to mark a group row. MJNahrady,
            ' MJObjednat and MJReseno are typed null decimals, so the DataTable gets writable
            ' decimal columns for values that are filled in after loading.
            KmenovePolozkySQL &= vbNewLine & "SELECT   "
            KmenovePolozkySQL &= vbNewLine & " 		-1 as							                    IDProdukt, "
            KmenovePolozkySQL &= vbNewLine & " 		Skupiny.ID as					            IDSkupina, "
            KmenovePolozkySQL &= vbNewLine & " 		isnull(Objednavky.MJObjednano, 0.00)  as					            MJObjednano, "
            KmenovePolozkySQL &= vbNewLine & " 		Skupiny.Kod_Zbozi as					KodSkupiny, "
            KmenovePolozkySQL &= vbNewLine & "      SKLAD_CIS_Nazvy.Nazev as		    NazevSkupiny, "
            KmenovePolozkySQL &= vbNewLine & "      Skupiny.TecDoc_BrandName as		Znacka , "
            ' Shows the same stock figure that the selection used: MJDispozice when reservations
            ' are counted, otherwise MJZustatek.
            KmenovePolozkySQL &= vbNewLine & " 		" & IIf(chkZapocitavatRezervace.Checked, "isnull(Karty.MJDispozice, 0.00)", "isnull(Karty.MJZustatek, 0.00)") & "  as MJZustatek , "
            KmenovePolozkySQL &= vbNewLine & " 		isnull(SKLAD_Produkty_MinMax.MJ_Min,0.00)  AS MJMin,  "
            KmenovePolozkySQL &= vbNewLine & " 		isnull(SKLAD_Produkty_MinMax.MJ_Max,0.00)  AS MJMax,  "
            ' Days since the latest LastOutDate of any card of the group in this warehouse. This
            ' is null when PosledniProdej has no row for the group.
            KmenovePolozkySQL &= vbNewLine & " 		DATEDIFF(day, PosledniProdej.LastOutDate, GETDATE()) AS PosProdejDny, "
            KmenovePolozkySQL &= vbNewLine & " 		convert(decimal(19,2),null) as                          MJNahrady, "
            KmenovePolozkySQL &= vbNewLine & " 		convert(decimal(19,2),null) as                          MJObjednat, "
            KmenovePolozkySQL &= vbNewLine & " 		convert(decimal(19,2),null) as                          MJReseno, "
            KmenovePolozkySQL &= vbNewLine & " 		IdentifA as                          identifikatorA, "
            KmenovePolozkySQL &= vbNewLine & " 		IdentifB as                          identifikatorB, "
            KmenovePolozkySQL &= vbNewLine & " 		IdentifC as                          identifikatorC "
            KmenovePolozkySQL &= vbNewLine & " FROM	SKLAD_Produkty  Skupiny with (nolock)  "
            KmenovePolozkySQL &= vbNewLine & "       LEFT JOIN ( SELECT  MAX(LastOutDate) AS LastOutDate ,SKLAD_Produkty.ID_Parent AS ID_Skupina FROM    SKLAD_Karty WITH ( NOLOCK ) LEFT JOIN SKLAD_Produkty ON SKLAD_Produkty.ID = SKLAD_Karty.ID_Produkt WHERE SKLAD_Karty.ID_Sklad = @IDSklad GROUP BY SKLAD_Produkty.ID_Parent ,SKLAD_Karty.ID_Sklad) PosledniProdej ON Skupiny.ID = PosledniProdej.ID_Skupina"
            KmenovePolozkySQL &= vbNewLine & " 		        LEFT JOIN  "
            KmenovePolozkySQL &= vbNewLine & " 		        (SELECT SKLAD_Karty.ID_Sklad, sum(isnull(SKLAD_Karty.MJ_FIFO,0.0)) as MJZustatek, sum(isnull(SKLAD_Karty.MJ_FIFO,0.0)) - sum(isnull(SKLAD_Karty.MJ_Rezervace,0.0)) as MJDispozice, sum(isnull(SKLAD_Karty.Minimum_MJ,0.0)) as MJMin , sum(isnull(SKLAD_Karty.Maximum_MJ,0.0)) as MJMax , SKLAD_Produkty.ID_Parent as IDSkupina FROM SKLAD_Produkty with (nolock) LEFT JOIN SKLAD_Karty with (nolock) ON SKLAD_Produkty.ID=SKLAD_Karty.ID_Produkt WHERE SKLAD_Karty.ID_Sklad = @IDSklad GROUP BY SKLAD_Produkty.ID_Parent, SKLAD_Karty.ID_Sklad) as Karty "
            KmenovePolozkySQL &= vbNewLine & " 		        ON Skupiny.ID=Karty.IDSkupina  "
            KmenovePolozkySQL &= vbNewLine & "       LEFT JOIN "
            KmenovePolozkySQL &= vbNewLine & "       v_SKLAD_MinMax_Group_Season SKLAD_Produkty_MinMax "
            KmenovePolozkySQL &= vbNewLine & "       ON SKLAD_Produkty_MinMax.ID_Skupina=Skupiny.ID AND SKLAD_Produkty_MinMax.ID_Sklad=@IDSklad "
            KmenovePolozkySQL &= vbNewLine & " 		"
            KmenovePolozkySQL &= vbNewLine & " 		LEFT JOIN  "
            KmenovePolozkySQL &= vbNewLine & " 		SKLAD_CIS_Nazvy with (nolock)  "
            KmenovePolozkySQL &= vbNewLine & " 		ON Skupiny.ID_Nazev=SKLAD_CIS_Nazvy.ID "

            ' Both closing types join the precomputed @OrderedItems; a group without open orders
            ' gets null, which is shown as 0.00 through isnull.
            Select Case OrderSupplier.O.OrderClosing
                Case OrderClosingTypes.Packaging
                    KmenovePolozkySQL &= vbNewLine & " 		LEFT JOIN  "
                    KmenovePolozkySQL &= vbNewLine & " 		(SELECT	Qty as MJObjednano,IDSkupina as ID_Skupina FROM	@OrderedItems) Objednavky ON Objednavky.ID_Skupina=Skupiny.ID "
                Case OrderClosingTypes.Unpack
                    KmenovePolozkySQL &= vbNewLine & " 		LEFT JOIN  "
                    KmenovePolozkySQL &= vbNewLine & " 		(SELECT	Qty as MJObjednano,IDSkupina as ID_Skupina FROM	@OrderedItems) Objednavky ON Objednavky.ID_Skupina=Skupiny.ID "
            End Select
            ' Reuses @ItemIDs instead of repeating the threshold condition, keeping Tbl in step
            ' with Tbl2 and Tbl3.
            KmenovePolozkySQL &= vbNewLine & " WHERE			Skupiny.ID IN (SELECT ID FROM @ItemIDs) "


#End Region


#Region " Select BRAND SUPPLY "

            ' The outer SELECT wraps DTBL so Minicross can be joined on the finished supplier and
            ' group columns. Minicross takes Max(Cizi_Kod) per product and contact, giving at most
            ' one ObjednaciCislo and so never duplicating a supplier row. Note that it matches
            ' ID_Produkt against DTBL.IDParent, the group ID.
            BrandSupplyListSQL &= vbNewLine & " select 	 DTBL.IDParent,  "
            BrandSupplyListSQL &= vbNewLine & "              DTBL.IDProdukt , "
            BrandSupplyListSQL &= vbNewLine & "              DTBL.ID_Dodavatel  , "
            BrandSupplyListSQL &= vbNewLine & "              DTBL.BonusEnabled  , "
            BrandSupplyListSQL &= vbNewLine & "              DTBL.KodProduktu  , "
            BrandSupplyListSQL &= vbNewLine & "			   Minicross.KodDodavatele as " & " ObjednaciCislo , "
            BrandSupplyListSQL &= vbNewLine & "              DTBL.Dodavatel  , "
            BrandSupplyListSQL &= vbNewLine & "              DTBL.DodavatelZkratka  , "
            BrandSupplyListSQL &= vbNewLine & "              DTBL.NakupniCena,  "
            BrandSupplyListSQL &= vbNewLine & "              DTBL.Skladem,  "
            ' MJObjednat and ThisButton are empty placeholder columns that give the supplier band
            ' an editable quantity and a button cell.
            BrandSupplyListSQL &= vbNewLine & "              convert(decimal(18,2), null)  as MJObjednat, "
            BrandSupplyListSQL &= vbNewLine & "              '' as ThisButton  "
            BrandSupplyListSQL &= vbNewLine & "       FROM ( "
            BrandSupplyListSQL &= vbNewLine & " select 	  Skupiny.ID as IDParent,  "
            BrandSupplyListSQL &= vbNewLine & "              Produkty.ID as IDProdukt , "
            ' BonusEnabled is 1 when the supplier's Dodavatel_Bonus is non-zero, and 0 otherwise,
            ' including when it is null.
            BrandSupplyListSQL &= vbNewLine & "              CASE WHEN isnull(Dodavatel_Bonus,0.00) != 0.00 THEN 1 ELSE 0 END as BonusEnabled , "
            BrandSupplyListSQL &= vbNewLine & "              isnull(Produkty.ID_Dodavatel,-1) as ID_Dodavatel  , "
            BrandSupplyListSQL &= vbNewLine & "              Produkty.Kod_Zbozi as KodProduktu  , "
            BrandSupplyListSQL &= vbNewLine & "              Dodavatel.NazevFirmy as Dodavatel  , "
            BrandSupplyListSQL &= vbNewLine & "              Dodavatel.JeDodavatel_Zkratka as DodavatelZkratka  , "

            ' NakupniCena is the purchase price reduced by the bonus percentage: 200 with a bonus
            ' of 5 gives 200 × 0.95 = 190. When PouzivatNakupniCenu2 is on, Cena_Nakupni2 is used
            ' if it is above zero, otherwise Cena_Nakupni.
            If Not Setting.SettingForSkladProdukty.PouzivatNakupniCenu2 Then
                BrandSupplyListSQL &= vbNewLine & "              Produkty.Cena_Nakupni * (1 - (isnull(Dodavatel_Bonus,0.00) / 100)) as NakupniCena,  "
            Else
                BrandSupplyListSQL &= vbNewLine & "              (CASE WHEN isnull(Produkty.Cena_Nakupni2,0.00) > 0.0 THEN Produkty.Cena_Nakupni2 ELSE Produkty.Cena_Nakupni END) * (1 - (isnull(Dodavatel_Bonus,0.00) / 100)) as NakupniCena,  "
            End If

            ' Skladem is the supplier's reported stock for the whole group, summed per group and
            ' partner in the SkladDodavatel join below.
            BrandSupplyListSQL &= vbNewLine & "              SkladDodavatel.MJ_Skladem as Skladem  "
            BrandSupplyListSQL &= vbNewLine & " FROM		SKLAD_Produkty  Skupiny with (nolock)  "
            BrandSupplyListSQL &= vbNewLine & " 				LEFT JOIN  "
            BrandSupplyListSQL &= vbNewLine & " 				SKLAD_Produkty Produkty  with (nolock)  "
            BrandSupplyListSQL &= vbNewLine & " 				ON Skupiny.ID=Produkty.ID_Parent  "
            BrandSupplyListSQL &= vbNewLine & " 				LEFT JOIN  "
            ' Dodavatele holds only contacts flagged JeDodavatel=1. The WHERE requires a match
            ' here, so products without such a supplier are excluded, and the -1 fallback for
            ' ID_Dodavatel cannot reach Tbl2.
            BrandSupplyListSQL &= vbNewLine & " 				(SELECT ID FROM SYSTEM_Kontakty  with (nolock) WHERE JeDodavatel=1) as Dodavatele  "
            BrandSupplyListSQL &= vbNewLine & " 				ON Dodavatele.ID=Produkty.ID_Dodavatel  "
            BrandSupplyListSQL &= vbNewLine & " 				LEFT JOIN  "
            BrandSupplyListSQL &= vbNewLine & " 				(SELECT SKLAD_Karty.ID_Sklad, sum(isnull(SKLAD_Karty.MJ_FIFO,0.0)) as MJZustatek, sum(isnull(SKLAD_Karty.MJ_FIFO,0.0)) - sum(isnull(SKLAD_Karty.MJ_Rezervace,0.0)) as MJDispozice , SKLAD_Produkty.ID_Parent as IDSkupina FROM SKLAD_Produkty with (nolock) LEFT JOIN SKLAD_Karty with (nolock) ON SKLAD_Produkty.ID=SKLAD_Karty.ID_Produkt WHERE SKLAD_Karty.ID_Sklad = @IDSklad GROUP BY SKLAD_Produkty.ID_Parent, SKLAD_Karty.ID_Sklad) as Karty "
            BrandSupplyListSQL &= vbNewLine & " 				ON Skupiny.ID=Karty.IDSkupina  "
            BrandSupplyListSQL &= vbNewLine & "					LEFT JOIN "
            BrandSupplyListSQL &= vbNewLine & "					v_SKLAD_MinMax_Group_Season SKLAD_Produkty_MinMax  with (nolock)  "
            BrandSupplyListSQL &= vbNewLine & "					ON SKLAD_Produkty_MinMax.ID_Skupina=Skupiny.ID AND SKLAD_Produkty_MinMax.ID_Sklad=@IDSklad "
            BrandSupplyListSQL &= vbNewLine & " 				LEFT JOIN SYSTEM_Kontakty Dodavatel with (nolock)  ON  Dodavatel.ID = Produkty.ID_Dodavatel "
            BrandSupplyListSQL &= vbNewLine & " 				LEFT JOIN (SELECT Sum(MJ_Skladem ) as MJ_Skladem, ID_Skupina, ID_Partner FROM SYSTEM_Kontakty_Dodavatele_StavSkladu  with (nolock) GROUP BY ID_Skupina, ID_Partner) SkladDodavatel  ON  SkladDodavatel.ID_Skupina  = Skupiny.ID  AND SkladDodavatel.ID_Partner = Produkty.ID_Dodavatel "
            Select Case OrderSupplier.O.OrderClosing
                Case OrderClosingTypes.Packaging
                    BrandSupplyListSQL &= vbNewLine & " 		LEFT JOIN  "
                    BrandSupplyListSQL &= vbNewLine & " 		(SELECT	Qty as MJObjednano,IDSkupina as ID_Skupina FROM	@OrderedItems) Objednavky ON Objednavky.ID_Skupina=Skupiny.ID "
                Case OrderClosingTypes.Unpack
                    BrandSupplyListSQL &= vbNewLine & " 		LEFT JOIN  "
                    BrandSupplyListSQL &= vbNewLine & " 		(SELECT	Qty as MJObjednano,IDSkupina as ID_Skupina FROM	@OrderedItems) Objednavky ON Objednavky.ID_Skupina=Skupiny.ID "
            End Select
            ' Keeps non-archived level-2 products of qualifying groups. With chkSkrytBezCeny
            ' checked, products whose Cena_Nakupni is not above zero, or is null, are also
            ' removed.
            BrandSupplyListSQL &= vbNewLine & "WHERE			Skupiny.ID IN (SELECT ID FROM @ItemIDs) AND isnull(Produkty.Archivace,0) = 0 AND Dodavatele.ID is not null AND Produkty.ID_Level=2 " & IIf(chkSkrytBezCeny.Checked, " AND Produkty.Cena_Nakupni > 0.00 ", " ")
            BrandSupplyListSQL &= vbNewLine & "	) DTBL "
            BrandSupplyListSQL &= vbNewLine & "		LEFT JOIN   "
            BrandSupplyListSQL &= vbNewLine & "		(SELECT Max(Cizi_Kod) as KodDodavatele ,ID_Produkt, ID_Kontakt FROM SYSTEM_Kontakty_Cross with (nolock) GROUP BY ID_Produkt, ID_Kontakt) Minicross ON  Minicross.ID_Kontakt = DTBL.ID_Dodavatel AND Minicross.ID_Produkt = DTBL.IDParent   "

#End Region


#Region " Select OTHER BRANCHES "

            ' One row per card of the group's products held in any warehouse other than the
            ' selected one. KodProduktu is reused to show the warehouse as "(Number) Name", and
            ' Cena_MJ carries that card's FIFO_Cena.
            BranchSQL &= vbNewLine & " select 		Skupiny.ID as IDParent,  "
            BranchSQL &= vbNewLine & "					Produkty.ID as IDProdukt , "
            BranchSQL &= vbNewLine & "					isnull(Produkty.ID_Dodavatel,-1) as ID_Dodavatel  , "
            BranchSQL &= vbNewLine & "					Sklad.ID_Sklad ,  "
            BranchSQL &= vbNewLine & "					'(' + isnull(PROVOZOVNY_CIS_Sklady.Number,'') + ') ' + isnull(PROVOZOVNY_CIS_Sklady.Name,'') as KodProduktu  , "
            BranchSQL &= vbNewLine & "					Dodavatel.NazevFirmy as Dodavatel  , "
            BranchSQL &= vbNewLine & "					Dodavatel.JeDodavatel_Zkratka as DodavatelZkratka  , "
            BranchSQL &= vbNewLine & "					Sklad.FIFO_Cena as Cena_MJ,  "
            BranchSQL &= vbNewLine & "					Sklad.MJ_FIFO as Skladem,  "
            BranchSQL &= vbNewLine & "                  MinMax.MJ_Min, "
            BranchSQL &= vbNewLine & "                  MinMax.MJ_Max, "
            BranchSQL &= vbNewLine & "					convert(decimal(18,2), null)  as MJObjednat, "
            BranchSQL &= vbNewLine & "					'' as ThisButton  "
            BranchSQL &= vbNewLine & " FROM		SKLAD_Produkty  Skupiny with (nolock)  "
            BranchSQL &= vbNewLine & " 				LEFT JOIN  "
            ' Restricts to level-2 products so branch rows are product cards, not group cards.
            BranchSQL &= vbNewLine & " 				(SELECT * FROM SKLAD_Produkty with (nolock) WHERE ID_Level=2) as Produkty  "
            BranchSQL &= vbNewLine & " 				ON Skupiny.ID=Produkty.ID_Parent  "
            BranchSQL &= vbNewLine & " 				LEFT JOIN  "
            BranchSQL &= vbNewLine & " 				(SELECT SKLAD_Karty.ID_Sklad, sum(isnull(SKLAD_Karty.MJ_FIFO,0.0)) as MJZustatek , sum(isnull(SKLAD_Karty.Minimum_MJ,0.0)) as MJMin , sum(isnull(SKLAD_Karty.Maximum_MJ,0.0)) as MJMax , SKLAD_Produkty.ID_Parent as IDSkupina FROM SKLAD_Produkty with (nolock) LEFT JOIN SKLAD_Karty with (nolock) ON SKLAD_Produkty.ID=SKLAD_Karty.ID_Produkt WHERE SKLAD_Karty.ID_Sklad = @IDSklad GROUP BY SKLAD_Produkty.ID_Parent, SKLAD_Karty.ID_Sklad) as Karty "
            BranchSQL &= vbNewLine & " 				ON Skupiny.ID=Karty.IDSkupina  "
            BranchSQL &= vbNewLine & "					LEFT JOIN "
            BranchSQL &= vbNewLine & "					v_SKLAD_MinMax_Group_Season SKLAD_Produkty_MinMax "
            BranchSQL &= vbNewLine & "					ON SKLAD_Produkty_MinMax.ID_Skupina=Skupiny.ID AND SKLAD_Produkty_MinMax.ID_Sklad=@IDSklad "
            BranchSQL &= vbNewLine & " 				LEFT JOIN SYSTEM_Kontakty Dodavatel with (nolock) ON  Dodavatel.ID = Produkty.ID_Dodavatel "
            BranchSQL &= vbNewLine & " 				LEFT JOIN (SELECT SKLAD_Karty.ID as ID_SkladKarta, SKLAD_Karty.ID_Produkt, SKLAD_Karty.ID_Sklad, SKLAD_Karty.MJ_FIFO, SKLAD_Karty.FIFO_Cena , MJ_Rezervace FROM SKLAD_Karty with (nolock) WHERE ID_Sklad !=@IDSklad) Sklad ON Sklad.ID_Produkt = Produkty.ID "
            BranchSQL &= vbNewLine & " 				LEFT JOIN PROVOZOVNY_CIS_Sklady with (nolock) ON PROVOZOVNY_CIS_Sklady.ID=Sklad.ID_Sklad "
            ' The min/max shown for a branch row are those of the other warehouse, read from
            ' SKLAD_Produkty_MinMax rather than the seasonal view used for the selected warehouse.
            BranchSQL &= vbNewLine & "              LEFT JOIN SKLAD_Produkty_MinMax MinMax with (nolock) ON MinMax.ID_Sklad = Sklad.ID_Sklad AND MinMax.ID_Skupina = Skupiny.ID "
            Select Case OrderSupplier.O.OrderClosing
                Case OrderClosingTypes.Packaging
                    BranchSQL &= vbNewLine & " 		LEFT JOIN  "
                    BranchSQL &= vbNewLine & " 		(SELECT	Qty as MJObjednano,IDSkupina as ID_Skupina FROM	@OrderedItems) Objednavky ON Objednavky.ID_Skupina=Skupiny.ID "
                Case OrderClosingTypes.Unpack
                    BranchSQL &= vbNewLine & " 		LEFT JOIN  "
                    BranchSQL &= vbNewLine & " 		(SELECT	Qty as MJObjednano,IDSkupina as ID_Skupina FROM	@OrderedItems) Objednavky ON Objednavky.ID_Skupina=Skupiny.ID "
            End Select

            ' Repeats the group threshold test using MJZustatek plus ordered quantity. It keeps
            ' only branch cards with free stock, meaning MJ_FIFO minus MJ_Rezervace above zero (4
            ' − 4 = 0 is dropped), in level-1 warehouses.
            BranchSQL &= vbNewLine & "WHERE		" & _
                                            "Skupiny.ID IN (SELECT ID FROM @ItemIDs)  AND " & _
                                            "isnull(Karty.MJZustatek, 0.00) + isnull(Objednavky.MJObjednano, 0.00) < " & _
                                            IIf(optZobrazPodMaximem.Checked, " SKLAD_Produkty_MinMax.MJ_Max  	 ", " SKLAD_Produkty_MinMax.MJ_min  	 ") & _
                                            " 	AND (Sklad.MJ_FIFO - isnull(Sklad.MJ_Rezervace,0.00)) > 0.0 AND PROVOZOVNY_CIS_Sklady.ID_Level=1 "

#End Region


            ' All three adapters use the shared NETCore.Database.Connection. SqlDataAdapter.Fill
            ' opens a closed connection itself and closes it again afterwards.
            Dim AdapBase As New System.Data.SqlClient.SqlDataAdapter(KmenovePolozkySQL, NETCore.Database.Connection)
            Dim AdapSupp As New System.Data.SqlClient.SqlDataAdapter(BrandSupplyListSQL, NETCore.Database.Connection)
            Dim AdapBranch As New System.Data.SqlClient.SqlDataAdapter(BranchSQL, NETCore.Database.Connection)

            ' CommandTimeout is in seconds and applies to each Fill separately.
            AdapBase.SelectCommand.CommandTimeout = 300000
            AdapSupp.SelectCommand.CommandTimeout = 300000
            AdapBranch.SelectCommand.CommandTimeout = 300000
            Dim DataSetBase As New DataSet
            ' DoEvents lets the progress window repaint its step text before each blocking Fill
            ' call.
            UserInterface.UI.TaskChange("Generování přehledu", "Přehled položek k objednání (1 ze 4)", "", False)
            Application.DoEvents()
            AdapBase.Fill(DataSetBase, "Tbl")

            UserInterface.UI.TaskChange("Generování přehledu", "Přehled dostupných dodavatelů (2 ze 4)", "", False)
            Application.DoEvents()
            AdapSupp.Fill(DataSetBase, "Tbl2")

            UserInterface.UI.TaskChange("Generování přehledu", "Přehled položek na jiných skladech (3 ze 4)", "", False)
            Application.DoEvents()
            AdapBranch.Fill(DataSetBase, "Tbl3")

            ' Relations.Add creates a unique constraint on Tbl.IDSkupina and a foreign key on each
            ' child. It throws if a Tbl2 or Tbl3 IDParent has no matching group, which the shared
            ' @ItemIDs filter prevents. The relations also give grd its supplier and branch child
            ' bands.
            DataSetBase.Relations.Add(DataSetBase.Tables("Tbl").Columns("IDSkupina"), DataSetBase.Tables("Tbl2").Columns("IDParent"))
            DataSetBase.Relations.Add(DataSetBase.Tables("Tbl").Columns("IDSkupina"), DataSetBase.Tables("Tbl3").Columns("IDParent"))
            UserInterface.UI.TaskChange("Generování přehledu", "Probíhá zobrazení dat (4 ze 4)", "", False)
            Application.DoEvents()

            ' Binding only the parent table is enough; the grid discovers the child rows through
            ' the relations added above.
            grd.DataSource = DataSetBase.Tables("Tbl")


            ' Looks tables up as "tbl2" and "tbl3"; DataTableCollection name lookup is
            ' case-insensitive when there is only one match, so these resolve to Tbl2 and Tbl3.
            ' The lists are built after binding, while grd is still inside BeginUpdate.
            CreateSupplierList(DataSetBase.Tables("tbl2"))
            CreateBranchList(DataSetBase.Tables("tbl3"))


            Database.Close(AdapBase)
            Database.Close(AdapSupp)
            Database.Close(AdapBranch)

            ' Expands the rows once the data and child bands exist, before the order calculation
            ' runs over them.
            grd.Rows.ExpandAll(False)

            ' Runs after binding and list creation so it works on the fully loaded rows.
            DopocitatPotrebuObjednani()

            SetButtonLayout()
        Catch ex As Exception
            ' Any failure in query building, filling or binding is reported here, and Finally
            ' still restores the UI state.
            UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Always runs: it marks loading finished, ends the grid update started before Try,
            ' flushes pending paints, closes the progress window and clears IsWorking.
            Loaded = True
            grd.EndUpdate()
            Application.DoEvents()
            UserInterface.UI.TaskHide()
            IsWorking = False
        End Try

    End Sub


#End Region


End Class
