' Loads open customer order items into a hierarchical grid. Each item gets one child band of
' alternative products from the same product group across suppliers, and another child band of
' free stock held at other branch warehouses. Nacist builds three SQL batches that share one
' prefix filling an @ItemIDs table variable. It fills all three into one DataSet, links them by
' item ID, binds the grid, then starts online supplier stock loads and sets the buttons. Clicking
' a child row's ThisButton moves the item's remaining quantity onto that row. The IsWorking flag,
' raised during loading, keeps the click handler from refreshing row states mid-load.
Imports Core.NETCore
Imports Core.NETCore.UI
Imports Core.NETCore.Partneri.Dodavatel.OnLine.UI
Imports Ixleza.Controls
Imports Infragistics.Win.UltraWinGrid

Partial Public Class frmOrderManagerCustomers
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Runs the whole reload. Errors go to ErrorHandler, and the Finally block always sets Loaded,
    ''' hides the progress task and clears IsWorking, so a failed query still leaves the form
    ''' responsive. A failure before the grid is rebound leaves the previous data shown.
    ''' </summary>
    Public Sub Nacist()
        Try
            Dim CommandString As String = ""
            Dim CommandStringBonuses As String = ""
            Dim CommandStringSkladCurrent As String = ""
            ' Shared prefix of all three batches. It declares @ItemIDs and fills it with open
            ' items of type-1 orders dated within the last six months, optionally limited to the
            ' selected centre. Items must not be closed, ordered or marked not to order, and must
            ' still have a positive remaining quantity. Example: Mnozstvi 10 minus Dodano 3,
            ' Zruseno 1 and Expedovat 2 leaves 4, so the item is kept. A result of 0 or less drops
            ' it.
            Dim CommandStringItemIDs As String = ""

            '---------------------
            ' WorkState listItems
            Core.NETCore.Objednavky.Odberatele.UI.FillListOfOrderWorkStates(cboStavZpracovani, -1000)
            '---------------------
            IsWorking = True
            UserInterface.UI.TaskShow(Me, "Generování přehledu", "", "")
            ' Loaded stays False for the whole load and is set back only in the Finally block.
            Loaded = False
            '- konkrétní objednávky
            CommandStringItemIDs = "DECLARE		@ItemIDs Table (ID int) " & _
                "INSERT INTO	@ItemIDs (ID) " & _
                "SELECT			OBJEDNAVKY_Polozky.ID " & _
                "FROM			(SELECT ID,ID_Kontakt,Datum,ID_Prijemce, ID_Uzivatel,Poznamka,Cislo_Objednavky,ID_Doprava FROM OBJEDNAVKY with (nolock) " & _
                " WHERE ID_Typ=1 AND Datum>=DATEADD(month,-6,GetDate())  " & IIf(Me.chkVybraneStredisko.Checked, " AND OBJEDNAVKY.ID_Stredisko=@pIDStredisko ", "") & " )  OBJEDNAVKY  " & _
                "				LEFT JOIN " & _
                "				(SELECT ID, ID_Produkt, ID_Objednavka ,Mnozstvi,Mnozstvi_Dodano,Mnozstvi_Zruseno,Mnozstvi_Expedovat,Cena_MJ_PoSleve, CustomerInfo1,CustomerInfo2, CustomerInfo3,WorkStateID FROM OBJEDNAVKY_Polozky with (nolock)  WHERE isnull(Uzavreno,0)=0 AND isnull(Objednano,0)=0 AND isnull(Neobjednavat,0)=0  AND isnull(Mnozstvi,0) - (isnull(Mnozstvi_Dodano,0) + isnull(Mnozstvi_Zruseno,0) + isnull(Mnozstvi_Expedovat,0)) >0) OBJEDNAVKY_Polozky ON OBJEDNAVKY.ID=OBJEDNAVKY_Polozky.ID_Objednavka  " & _
                "WHERE			OBJEDNAVKY_Polozky.ID is not null " & _
                "		"

            ' Each batch runs as its own command, so each declares its own variables. @IDSklad is
            ' concatenated from the current session's warehouse, while the centre arrives as the
            ' @pIDStredisko parameter.
            CommandString &= " DECLARE @ObjednaneZnovu int ; SET @ObjednaneZnovu =1 "
            CommandString &= " DECLARE @IDStredisko int ; SET @IDStredisko = @pIDStredisko"
            'Zjištění aktuálního skladu
            CommandString &= " DECLARE @IDSklad int ; set @IDSklad =  " & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad
            CommandStringBonuses &= " DECLARE @ObjednaneZnovu int ; SET @ObjednaneZnovu =1 "
            CommandStringBonuses &= " DECLARE @IDStredisko int ; SET @IDStredisko =  @pIDStredisko"
            'Zjištění aktuálního skladu
            CommandStringBonuses &= " DECLARE @IDSklad int ; set @IDSklad = " & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad
            'Pouze pro zobrazení info v Grid, nutné pro připojení
            CommandStringSkladCurrent = " DECLARE @ObjednaneZnovu int ; SET @ObjednaneZnovu =1 "
            CommandStringSkladCurrent &= " DECLARE @IDStredisko int ; SET @IDStredisko =  @pIDStredisko"
            'Zjištění aktuálního skladu
            CommandStringSkladCurrent &= " DECLARE @IDSklad int ; set @IDSklad = " & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad

            ' The item list follows the declarations so that the master SELECT below can filter by
            ' @ItemIDs.
            CommandString &= CommandStringItemIDs & " " & vbCrLf


            ' Master query, one row per item. MJObjednat repeats the remaining-quantity formula
            ' from the prefix. ObjednavkaSkupina takes the recipient's order group only when a
            ' recipient other than the customer is set (ID_Prijemce > 0), otherwise the
            ' customer's. A NULL WorkStateID becomes 0.
            CommandString &= " SELECT	 " & _
            " 		OBJEDNAVKY_Polozky.ID as			        IDPolozkaObjednavky, " & _
            " 		OBJEDNAVKY.ID as					                IDObjednavka, " & _
            " 		OBJEDNAVKY_Polozky.ID_Produkt as	    IDProdukt, " & _
            " 		OBJEDNAVKY_Polozky.CustomerInfo1 as	CustomerInfo1, " & _
            " 		OBJEDNAVKY_Polozky.CustomerInfo2 as	CustomerInfo2, " & _
            " 		OBJEDNAVKY_Polozky.CustomerInfo3 as	CustomerInfo3, " & _
            " 		Produkty.ID_Parent as				                IDSkupina,  " & _
            " 		Produkty.ID_Dodavatel as						                    IDDodavatel ,  " & _
            " 		OBJEDNAVKY.ID_Kontakt as			            IDOdberatel, " & _
            " 		Skupiny.Kod_Zbozi as				                KodSkupiny, " & _
            " 		SKLAD_CIS_Nazvy.Nazev as			            NazevSkupiny, " & _
            " 		Skupiny.TecDoc_BrandName as			        Znacka , " & _
            " 		OBJEDNAVKY.Cislo_Objednavky as		    Cislo , " & _
            " 		OBJEDNAVKY.Datum as					        DatumObjednavky, " & _
            " 		v_KONTAKTY_Nazev.Nazev as			        Odberatel, " & _
            " 		isnull(Mnozstvi,0) - (isnull(Mnozstvi_Dodano,0) + isnull(Mnozstvi_Zruseno,0) + isnull(Mnozstvi_Expedovat,0)) as MJObjednat,  " & _
            "       OBJEDNAVKY.Poznamka as  ObjednavkaPoznamka , " & _
            "        CASE WHEN OBJEDNAVKY.ID_Kontakt<>OBJEDNAVKY.ID_Prijemce AND OBJEDNAVKY.ID_Prijemce>0 THEN Prijemci.Objednavky_Skupina ELSE Odberatele.Objednavky_Skupina END as ObjednavkaSkupina, " & _
            "        v_UZIVATELE_Jmeno.Uzivatel as				    Zavedl,  " & _
            "        DOPRAVA_CIS_SkupinyDoprav.NazevDopravy,  " & _
            "        isnull(OBJEDNAVKY_Polozky.WorkStateID,0) as WorkStateID  " & _
            " FROM	 OBJEDNAVKY_Polozky  with (nolock)  " & _
            "        LEFT JOIN " & _
            "        OBJEDNAVKY  with (nolock)  ON OBJEDNAVKY.ID=OBJEDNAVKY_Polozky.ID_Objednavka  " & _
            "        LEFT JOIN " & _
            "        v_KONTAKTY_Nazev  with (nolock) ON OBJEDNAVKY.ID_Kontakt=v_KONTAKTY_Nazev.ID  " & _
            "        LEFT JOIN " & _
            "        (SELECT ID, ID_Dodavatel, ID_Parent,Kod_Zbozi FROM SKLAD_Produkty with (nolock)  WHERE ID_Level=2) Produkty ON OBJEDNAVKY_Polozky.ID_Produkt = Produkty.ID  " & _
            "        LEFT JOIN " & _
            "        (SELECT ID, ID_Dodavatel, ID_Parent,Kod_Zbozi,ID_Nazev, TecDoc_BrandName FROM SKLAD_Produkty with (nolock)  WHERE ID_Level=1) Skupiny ON Produkty.ID_Parent = Skupiny.ID  " & _
            "        LEFT JOIN  " & _
            "        SKLAD_CIS_Nazvy  with (nolock) on Skupiny.ID_Nazev=SKLAD_CIS_Nazvy.ID " & _
            "        LEFT JOIN " & _
            "        SYSTEM_Kontakty Odberatele  with (nolock) ON OBJEDNAVKY.ID_Kontakt=Odberatele.ID " & _
            "        LEFT JOIN " & _
            "        SYSTEM_Kontakty Prijemci  with (nolock) ON OBJEDNAVKY.ID_Prijemce=Prijemci.ID " & _
            "        LEFT JOIN " & _
            "        v_UZIVATELE_Jmeno with (nolock) ON OBJEDNAVKY.ID_Uzivatel=v_UZIVATELE_Jmeno.ID " & _
            "		 LEFT JOIN " & _
            "		 DOPRAVA_CIS_SkupinyDoprav with (nolock) ON DOPRAVA_CIS_SkupinyDoprav.ID=OBJEDNAVKY.ID_Doprava " & _
            "WHERE		OBJEDNAVKY_Polozky.ID in (SELECT ID FROM @ItemIDs) " & _
            ""

            CommandStringBonuses &= CommandStringItemIDs & " " & vbCrLf
            ' Alternatives query. It goes from the item's product up to its level-1 group and back
            ' down to every level-2 product in that group, so one item yields a row per product of
            ' the group, with supplier, cross code, online service settings and supplier stock.
            ' NakupniCena applies the supplier bonus as a percentage: 200 with bonus 5 gives 190.
            ' MarzeProcenta compares the sale price with the unbonused purchase price: 80 and 100
            ' give (100/80)*20 = 25, and NULL if either is not positive.
            CommandStringBonuses &= " select " & _
  "	  OBJEDNAVKY_Polozky.ID as IDParent,  " & _
  "              isnull(Produkty.ID,-1) as IDProdukt  , " & _
  "              CASE WHEN isnull(Dodavatel_Bonus,0.00) != 0.00 THEN 1 ELSE 0 END as BonusEnabled , " & _
  "              isnull(Produkty.ID_Dodavatel,-1) as ID_Dodavatel  , " & _
  "              isnull(Skupiny.ID,-1) as IDSkupina  , " & _
  "              KonfiguraceDodavatele.OnlineSupplierWS , " & _
  "              KonfiguraceDodavatele.OnlineSupplierWSType , " & _
  "              Minicross.KodDodavatele as ObjednaciCislo , " & _
  "              Produkty.Kod_Zbozi as KodProduktu  , " & _
  " 				Produkty.Info_VraceniZbozi as Info_VraceniZbozi ,  " & _
  "              Dodavatel.NazevFirmy as Dodavatel  , " & _
  "              Dodavatel.JeDodavatel_Zkratka as DodavatelZkratka  , " & _
  "              Produkty.Cena_Nakupni * (1 - (isnull(Dodavatel_Bonus,0.00) / 100)) as NakupniCena,  " & _
  "              Skupiny.Cena_Nakupni as ReferencniNakupniCena,  " & _
  "              CASE WHEN Produkty.Cena_Nakupni > 0.00 AND OBJEDNAVKY_Polozky.Cena_MJ_PoSleve > 0.00 THEN (100 / Produkty.Cena_Nakupni) *  (OBJEDNAVKY_Polozky.Cena_MJ_PoSleve - Produkty.Cena_Nakupni) ELSE NULL END as MarzeProcenta,  " & _
  " 		     OBJEDNAVKY_Polozky.Cena_MJ_PoSleve  as	Cena_MJ , " & _
  "              SkladDodavatel.MJ_Skladem as SklademDodavatel ,  " & _
  "              convert(decimal(18,2), null)  as MJObjednat , " & _
  "              '' as ThisButton  " & _
  " FROM			OBJEDNAVKY_Polozky  with (nolock)  " & _
  "              LEFT JOIN " & _
  "              OBJEDNAVKY  with (nolock)  ON OBJEDNAVKY.ID=OBJEDNAVKY_Polozky.ID_Objednavka  " & _
  "              LEFT JOIN " & _
  "    	        (SELECT ID, ID_Parent  FROM SKLAD_Produkty with (nolock) WHERE ID_Level = 2) OrigProdukt " & _
  " 		    ON OBJEDNAVKY_Polozky.ID_Produkt=OrigProdukt.ID  " & _
  "              LEFT JOIN " & _
  "    	        (SELECT ID,Kod_Zbozi,TecDoc_BrandName,ID_Nazev, Cena_Nakupni FROM SKLAD_Produkty with (nolock) WHERE ID_Level = 1 ) Skupiny " & _
  " 		    ON Skupiny.ID=OrigProdukt.ID_Parent  " & _
  " 		    LEFT JOIN  " & _
  " 		    (SELECT * FROM SKLAD_Produkty with (nolock) WHERE ID_Level=2) as Produkty  " & _
  " 		    ON Skupiny.ID=Produkty.ID_Parent  " & _
  " 		    LEFT JOIN SYSTEM_Kontakty Dodavatel with (nolock) ON  Dodavatel.ID = Produkty.ID_Dodavatel " & _
  " 		    LEFT JOIN (SELECT Max(Cizi_Kod) as KodDodavatele ,ID_Produkt, ID_Kontakt FROM SYSTEM_Kontakty_Cross with (nolock)  GROUP BY ID_Produkt, ID_Kontakt) Minicross ON  Minicross.ID_Kontakt = Produkty.ID_Dodavatel AND Minicross.ID_Produkt = Produkty.ID_Parent " & _
  " 		    LEFT JOIN SYSTEM_Kontakty_Dodavatele_StavSkladu SkladDodavatel with (nolock) ON  SkladDodavatel.ID_Produkt = Produkty.ID " & _
  " 		    LEFT JOIN " & _
  " 		    (SELECT * FROM SYSTEM_Kontakty_Settings  with (nolock) WHERE IDStredisko=-1)  KonfiguraceDodavatele " & _
  " 		    ON Produkty.ID_Dodavatel=KonfiguraceDodavatele.IDPartner " & _
  "WHERE		OBJEDNAVKY_Polozky.ID in (SELECT ID FROM @ItemIDs) " & _
  ""

            ' Branch stock batch with the same item prefix. Here NakupniCena is the stock card's
            ' FIFO price, not the catalogue price.
            CommandStringSkladCurrent &= CommandStringItemIDs & " " & vbCrLf
            ' This lists stock at other branch warehouses, because the current warehouse is
            ' excluded through @IDSklad. The WHERE needs free stock (MJ_FIFO - MJ_Rezervace) above
            ' zero and a level-1 warehouse, a NULL reservation counting as 0. Rows with no stock
            ' card, or with a NULL MJ_FIFO, are left out.
            CommandStringSkladCurrent &= " select " & _
"	  OBJEDNAVKY_Polozky.ID as IDParent,  " & _
"              isnull(Produkty.ID,-1) as IDProdukt  , " & _
"              isnull(Produkty.ID_Dodavatel,-1) as ID_Dodavatel  , " & _
"              Sklad.ID_Sklad ,  " & _
"              Produkty.Kod_Zbozi as KodProduktu  , " & _
" 				Produkty.Info_VraceniZbozi as Info_VraceniZbozi ,  " & _
"              Dodavatel.Nazev as Dodavatel  , " & _
"              '(' + isnull(PROVOZOVNY_CIS_Sklady.Number,'') + ') ' + isnull(PROVOZOVNY_CIS_Sklady.Name,'') as Sklad  , " & _
"              Dodavatel.Dodavatel_Zkratka as DodavatelZkratka  , " & _
"              Sklad.FIFO_Cena as NakupniCena,  " & _
"              CASE WHEN Produkty.Cena_Nakupni > 0.00 AND OBJEDNAVKY_Polozky.Cena_MJ_PoSleve > 0.00 THEN (100 / Produkty.Cena_Nakupni) *  (OBJEDNAVKY_Polozky.Cena_MJ_PoSleve - Produkty.Cena_Nakupni) ELSE NULL END as MarzeProcenta,  " & _
" 		     OBJEDNAVKY_Polozky.Cena_MJ_PoSleve  as	Cena_MJ , " & _
"              Sklad.MJ_FIFO as Skladem ,  " & _
"              MinMax.MJ_Min, " & _
"              MinMax.MJ_Max, " & _
"              convert(decimal(18,2), null)  as MJObjednat , " & _
"              '' as ThisButton  " & _
" FROM			OBJEDNAVKY_Polozky  with (nolock)  " & _
"              LEFT JOIN " & _
"              OBJEDNAVKY  with (nolock)  ON OBJEDNAVKY.ID=OBJEDNAVKY_Polozky.ID_Objednavka  " & _
"              LEFT JOIN " & _
"    	        (SELECT ID, ID_Parent  FROM SKLAD_Produkty with (nolock) WHERE ID_Level = 2) OrigProdukt " & _
" 		    ON OBJEDNAVKY_Polozky.ID_Produkt=OrigProdukt.ID  " & _
"              LEFT JOIN " & _
"    	        (SELECT ID,Kod_Zbozi,TecDoc_BrandName,ID_Nazev FROM SKLAD_Produkty with (nolock) WHERE ID_Level = 1 ) Skupiny " & _
" 		    ON Skupiny.ID=OrigProdukt.ID_Parent  " & _
" 		    LEFT JOIN  " & _
" 		    (SELECT * FROM SKLAD_Produkty with (nolock)  WHERE ID_Level=2) as Produkty  " & _
" 		    ON Skupiny.ID=Produkty.ID_Parent  " & _
" 		    LEFT JOIN v_KONTAKTY_Nazev Dodavatel with (nolock) ON  Dodavatel.ID = Produkty.ID_Dodavatel " & _
" 		    LEFT JOIN (SELECT SKLAD_Karty.ID as ID_SkladKarta, SKLAD_Karty.ID_Produkt, SKLAD_Karty.ID_Sklad, SKLAD_Karty.MJ_FIFO, SKLAD_Karty.FIFO_Cena , MJ_Rezervace FROM SKLAD_Karty with (nolock)  WHERE ID_Sklad !=@IDSklad) Sklad ON Sklad.ID_Produkt = Produkty.ID " & _
" 		    LEFT JOIN PROVOZOVNY_CIS_Sklady with (nolock) ON PROVOZOVNY_CIS_Sklady.ID=Sklad.ID_Sklad " & _
"          LEFT JOIN SKLAD_Produkty_MinMax MinMax with (nolock) ON MinMax.ID_Sklad = Sklad.ID_Sklad AND MinMax.ID_Skupina = Skupiny.ID "
            ' With this option on, extra joins add free stock summed over all cards of the group
            ' in each warehouse, plus the seasonal minimum for that group and warehouse. They must
            ' precede the WHERE appended next, because the condition added below uses their
            ' aliases.
            If chkHideBranchUnderMin.Checked = True Then
                CommandStringSkladCurrent &= " 		    LEFT JOIN  " & _
"				(SELECT SUM(isnull(MJ_FIFO,0.0)) - SUM(isnull( MJ_Rezervace ,0.0)) as MJSkladem, Produkty.ID_Parent as ID_Skupina, SKLAD_Karty.ID_Sklad  FROM SKLAD_Produkty Produkty with (nolock) LEFT JOIN SKLAD_Karty with (nolock) ON Produkty.ID=SKLAD_Karty.ID_Produkt  GROUP BY Produkty.ID_Parent ,SKLAD_Karty.ID_Sklad) SkladSumarni " & _
" 		    ON SkladSumarni.ID_Skupina=Skupiny.ID AND SkladSumarni.ID_Sklad = PROVOZOVNY_CIS_Sklady.ID " & _
" 		    LEFT JOIN  " & _
"				v_SKLAD_MinMax_Group_Season with (nolock)  " & _
" 		    ON v_SKLAD_MinMax_Group_Season.ID_Skupina=Skupiny.ID AND v_SKLAD_MinMax_Group_Season.ID_Sklad = PROVOZOVNY_CIS_Sklady.ID "
            End If
            CommandStringSkladCurrent &= "WHERE			OBJEDNAVKY_Polozky.ID in (SELECT ID FROM @ItemIDs) " & _
" AND (Sklad.MJ_FIFO - isnull(Sklad.MJ_Rezervace,0.00)) > 0.0 AND PROVOZOVNY_CIS_Sklady.ID_Level=1 "
            If chkHideBranchUnderMin.Checked = True Then
                ' A branch row stays only when the group's summed free stock there exceeds its
                ' seasonal minimum. A missing summary or minimum makes the comparison NULL, which
                ' drops the row. Example: summed 5 against minimum 3 is kept; against minimum 5 it
                ' is dropped.
                CommandStringSkladCurrent &= " AND  SkladSumarni.MJSkladem > v_SKLAD_MinMax_Group_Season.MJ_Min "
            End If

            'Skrytí produktů, u kterých je nakupní cena definována na 0
            If (chkSkrytBezCeny.Checked) Then
                ' Appended after the WHERE that already ends the alternatives query, so it narrows
                ' only that query. A NULL purchase price also fails this test, and an item with no
                ' alternative product loses its row.
                CommandStringBonuses &= " AND  Produkty.Cena_Nakupni !=0 "
            End If


            ' Three adapters share Database.Connection. Each batch declares @IDStredisko from
            ' @pIDStredisko, so every adapter gets the selected centre even when the centre filter
            ' is off.
            Dim da As New SqlClient.SqlDataAdapter(CommandString, Database.Connection)
            Dim db As New SqlClient.SqlDataAdapter(CommandStringBonuses, Database.Connection)
            Dim dc As New SqlClient.SqlDataAdapter(CommandStringSkladCurrent, Database.Connection)
            da.SelectCommand.Parameters.AddWithValue("@pIDStredisko", Me.cboStredisko.SelectedItem.DataValue)
            db.SelectCommand.Parameters.AddWithValue("@pIDStredisko", Me.cboStredisko.SelectedItem.DataValue)
            dc.SelectCommand.Parameters.AddWithValue("@pIDStredisko", Me.cboStredisko.SelectedItem.DataValue)
            Dim ds As New DataSet

            ' The master table is filled first, and relations are added only after all three
            ' tables exist. Every child IDParent comes from the same @ItemIDs, so each has a
            ' master row.
            da.Fill(ds, "Tbl")
            db.Fill(ds, "Tbl2")
            dc.Fill(ds, "Tbl3")
            ' Adding a relation also puts a unique constraint on IDPolozkaObjednavky, so duplicate
            ' master rows would throw here and end in the Catch. ShowOnlineStates and the click
            ' handler index the child bands in this order: alternatives first, branch stock
            ' second.
            ds.Relations.Add(ds.Tables("Tbl").Columns("IDPolozkaObjednavky"), ds.Tables("Tbl2").Columns("IDParent"))
            ds.Relations.Add(ds.Tables("Tbl").Columns("IDPolozkaObjednavky"), ds.Tables("Tbl3").Columns("IDParent"))
            ' Binding the master table lets the grid show both related tables as child bands. The
            ' supplier list below is built from the alternatives table; the lookup by "tbl2" finds
            ' "Tbl2" because DataSet table names match without regard to case when only one fits.
            Me.grd.DataSource = ds.Tables("Tbl")

            'Poskládám si pole dodavatelu, který si připravím pro prefix načítání
            CreateSupplierList(ds.Tables("tbl2"))

            ' The adapters are closed only after all data is in the DataSet and the relations are
            ' built.
            Database.Close(da)
            Database.Close(db)
            Database.Close(dc)

            ' Tables(0) is the master table, so the order date column cannot be edited through the
            ' grid.
            ds.Tables(0).Columns("DatumObjednavky").ReadOnly = True


            ' Zobrazit online cache
            ShowOnlineStates()
            ' ShowOnlineStates runs after binding because it walks the grid's child rows.
            ' ExpandAll then opens every band.
            grd.Rows.ExpandAll(True)

            ' Button layout is applied last, once the rows and child bands exist.
            Me.SetButtonLyout()

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            Me.Loaded = True
            UserInterface.UI.TaskHide()
            Me.IsWorking = False
        End Try
    End Sub

    ''' <summary>
    ''' For each item, walks only the alternatives band. For products whose supplier has
    ''' OnlineSupplierWS equal to 1, it creates an OnlineWSLoader with the SklademDodavatel cell,
    ''' supplier ID, service type and group ID. Val of the value &amp; "" turns DBNull into 0, so
    ''' suppliers without a settings row are skipped.
    ''' </summary>
    Private Sub ShowOnlineStates()
        Dim myRow As UltraGridRow
        Dim myChildRow As UltraGridRow
        For Each myRow In grd.Rows
            For Each myChildRow In myRow.ChildBands(0).Rows
                If Val(myChildRow.Cells("OnlineSupplierWS").Value & "") = 1 Then

                    Dim OL_timer As New OnlineWSLoader(myChildRow.Cells("SklademDodavatel"), myChildRow.Cells("ID_Dodavatel").Value, myChildRow.Cells("OnlineSupplierWSType").Value, Val(myChildRow.Cells("IDSkupina").Value & ""))

                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' Handles ThisButton on a child row. It clears MJObjednat on every row in both child bands of
    ''' the parent item, then copies the item's remaining quantity to the clicked row, so only one
    ''' source carries it. Example: if the item needs 4, clicking an alternative sets that row to 4
    ''' and blanks any earlier choice, including one in the branch stock band.
    ''' </summary>
    Private Sub grd_ClickCellButton(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles grd.ClickCellButton

        Try
            If e.Cell.Column.Key = "ThisButton" Then
                Dim myRow As UltraGridRow
                For Each myRow In e.Cell.Row.ParentRow.ChildBands(0).Rows
                    myRow.Cells("MJObjednat").Value = DBNull.Value
                Next
                For Each myRow In e.Cell.Row.ParentRow.ChildBands(1).Rows
                    myRow.Cells("MJObjednat").Value = DBNull.Value
                Next

                e.Cell.Row.Cells("MJObjednat").Value = e.Cell.Row.ParentRow.Cells("MJObjednat").Value

            End If

            ' Any cell button click leads to a state refresh, not only ThisButton. The refresh is
            ' skipped while a load is running.
            If IsWorking Then Exit Sub
            RefreshRowState()
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try

    End Sub

    ''' <summary>
    ''' Applies the per-row RefreshRowState overload to each top-level item row.
    ''' </summary>
    Private Sub RefreshRowState()
        Dim myRow As UltraGridRow
        For Each myRow In Me.grd.Rows
            RefreshRowState(myRow)
        Next
    End Sub

End Class
