Imports Core
Imports Infragistics
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports System.Windows
Imports System.Windows.Forms

''' <summary>
''' User control built around the grid Grd; the query aliases, the column keys in the layout handler
''' and the keys read by the evaluators and the row refresh must all stay in step.
''' </summary>
Public Class ctlOrderManagerCustomers

#Region " Nacitka - vychozi plneni gridu podle zadanych filtru: Searcher "

    ''' <summary>
    ''' Builds the whole T-SQL batch as one string and starts the grid load; it returns before any
    ''' data arrives, and the layout handler then runs on the result.
    ''' </summary>
    Public Sub Nacist()
        Try
            Dim zSQLString As String
            Dim zGridFilterOrderString As String
            Dim zGridFilterNotUsedItems As String
            ' Session values are read through CurrentConnection.mdCurrent, and the center ID also
            ' feeds the center filter further down.
            Dim iIDStredisko As Integer = CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko
            Dim bNepouzite As Boolean = False
            ' Fixed at True here, so the center condition is always appended and only orders of
            ' the session's center are listed.
            Dim bFiltrovatStrediska As Boolean = True

            'nactu jen objednavky daneho strediska ID_Typ=1
            zSQLString = ""
            ' Both filter strings start empty and the SQL string is rebuilt from scratch on every
            ' call, so repeated loads do not accumulate text.
            zGridFilterOrderString = ""
            zGridFilterNotUsedItems = ""

            ' First statement: the table variable @Items receives one (item ID, order ID) pair per
            ' qualifying order line, and the wide SELECT below starts from these pairs, so it only
            ' ever sees lines that passed the filters.
            zSQLString = zSQLString & "DECLARE @Items table (IDItem int, IDOrder int) " & vbNewLine
            zSQLString = zSQLString & "INSERT  INTO   @Items (IDItem, IDOrder) " & vbNewLine
            zSQLString = zSQLString & "SELECT			OBJEDNAVKY_Polozky.ID ,OBJEDNAVKY_Polozky.ID_Objednavka  " & vbNewLine
            zSQLString = zSQLString & "FROM			OBJEDNAVKY_Polozky with (nolock)    " & vbNewLine
            zSQLString = zSQLString & "				LEFT JOIN         " & vbNewLine
            zSQLString = zSQLString & "				OBJEDNAVKY with (nolock)  ON OBJEDNAVKY.ID=OBJEDNAVKY_Polozky.ID_Objednavka          " & vbNewLine
            ' Because the WHERE tests OBJEDNAVKY columns, items whose LEFT JOIN found no order
            ' drop out, so only lines of existing orders with ID_Typ 1 remain.
            zSQLString = zSQLString & "WHERE			OBJEDNAVKY.ID_Typ=1 " & vbNewLine

            '------------------------- where za joiny ........................................... 

            zSQLString = zSQLString & "				" &
                                        IIf(bFiltrovatStrediska, " AND OBJEDNAVKY.ID_Stredisko=" & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDStredisko & "", "") & " " & vbNewLine

            ' Date cutoff: the server date is moved back by DobaPlatnostiObjednavky days and
            ' written as day.month.year with 23:59:59 appended. With a setting of 14, only orders
            ' dated from 23:59:59 of the day 14 days ago onward stay in the list. The value is
            ' compared as a string literal, so the dd.MM.yyyy form must be one that the database's
            ' date settings read the same way.
            zSQLString = zSQLString & "				AND OBJEDNAVKY.Datum>='" &
               Format(DateTime.ServerDateTime.ServerDate.AddDays(Setting.SettingForObjednavky.DobaPlatnostiObjednavky * (-1)), "dd.MM.yyyy") & " 23:59:59' " & vbNewLine
            'pouze neuzavrene polozky ........................................... 
            zSQLString = zSQLString & "				AND isnull(OBJEDNAVKY_Polozky.Uzavreno,0)=0   " & vbNewLine
            'pouze neobjednane ........................................... 
            zSQLString = zSQLString & "				AND isnull(OBJEDNAVKY_Polozky.Objednano,0) in (0,2)   " & vbNewLine
            ' ne-neobjednavat
            zSQLString = zSQLString & "				AND isnull(OBJEDNAVKY_Polozky.Neobjednavat,0)=0  " & vbNewLine

            ' ponechat jen si potrebuje objednat ...........................................  
            zSQLString = zSQLString & "				AND isnull(OBJEDNAVKY_Polozky.Mnozstvi,0) - (isnull(OBJEDNAVKY_Polozky.Mnozstvi_Dodano,0) + isnull(OBJEDNAVKY_Polozky.Mnozstvi_Zruseno,0) + isnull(OBJEDNAVKY_Polozky.Mnozstvi_Expedovat,0)) >0 " & vbNewLine
            'je to tam 
            zSQLString = zSQLString & "				AND OBJEDNAVKY_Polozky.ID is not null "

            ' Second statement: the result set the grid shows. Its first thirteen columns,
            ' IDPolozkaObjednavky through OnlineSupplierWSType, are hidden by index in the layout
            ' handler, so inserting or reordering columns above MaPoznamku changes which columns
            ' get hidden.
            zSQLString = zSQLString & " SELECT		OBJEDNAVKY_Polozky.ID as			    IDPolozkaObjednavky, " & vbNewLine
            zSQLString = zSQLString & " 				OBJEDNAVKY.ID as						IDObjednavka, " & vbNewLine
            zSQLString = zSQLString & " 				OBJEDNAVKY_Polozky.ID_Produkt as	    IDProdukt, " & vbNewLine
            zSQLString = zSQLString & " 				OBJEDNAVKY_Polozky.CustomerInfo1 as		CustomerInfo1, " & vbNewLine
            zSQLString = zSQLString & " 				OBJEDNAVKY_Polozky.CustomerInfo2 as		CustomerInfo2, " & vbNewLine
            zSQLString = zSQLString & " 				OBJEDNAVKY_Polozky.CustomerInfo3 as		CustomerInfo3, " & vbNewLine
            zSQLString = zSQLString & " 				ProduktyOrigin.ID_Parent as				IDSkupina,  " & vbNewLine
            zSQLString = zSQLString & " 				ProduktyOrigin.ID_Dodavatel as			IDDodavatel ,  " & vbNewLine
            zSQLString = zSQLString & " 				OBJEDNAVKY.ID_Kontakt as			    IDOdberatel, " & vbNewLine
            ' BonusEnabled is 1 for any nonzero supplier bonus, negative ones included, and 0 when
            ' the supplier or its bonus is missing.
            zSQLString = zSQLString & "              CASE WHEN isnull(Dodavatel.Dodavatel_Bonus,0.00) != 0.00 THEN 1 ELSE 0 END as BonusEnabled , " & vbNewLine
            ' Yields -1 instead of NULL when the LEFT JOIN finds no sibling product, so the hidden
            ' column always holds a number.
            zSQLString = zSQLString & "              isnull(Produkty.ID_Dodavatel,-1) as ID_Dodavatel  , " & vbNewLine
            zSQLString = zSQLString & "              KonfiguraceDodavatele.OnlineSupplierWS , " & vbNewLine
            zSQLString = zSQLString & "              KonfiguraceDodavatele.OnlineSupplierWSType , " & vbNewLine
            zSQLString = zSQLString & " 				'' as									MaPoznamku , " & vbNewLine
            zSQLString = zSQLString & " 				OBJEDNAVKY.Cislo_Objednavky as		    Cislo , " & vbNewLine
            zSQLString = zSQLString & " 				OBJEDNAVKY.Datum as					    DatumObjednavky, " & vbNewLine
            zSQLString = zSQLString & " 				v_KONTAKTY_Nazev.Nazev as			    Odberatel, " & vbNewLine
            zSQLString = zSQLString & "				OBJEDNAVKY.Poznamka as  ObjednavkaPoznamka , " & vbNewLine
            ' The order group is taken from the recipient contact only when a recipient is set (ID
            ' above 0) and differs from the customer; otherwise the customer's group is used.
            zSQLString = zSQLString & "				CASE WHEN OBJEDNAVKY.ID_Kontakt<>OBJEDNAVKY.ID_Prijemce AND OBJEDNAVKY.ID_Prijemce>0 THEN Prijemci.Objednavky_Skupina ELSE Odberatele.Objednavky_Skupina END as ObjednavkaSkupina, " & vbNewLine
            zSQLString = zSQLString & "				v_UZIVATELE_Jmeno.Uzivatel as			Zavedl,  " & vbNewLine
            zSQLString = zSQLString & "				DOPRAVA_CIS_SkupinyDoprav.NazevDopravy as NazevDopravy,  " & vbNewLine
            zSQLString = zSQLString & " 				Skupiny.Kod_Zbozi as				    KodSkupiny, " & vbNewLine
            zSQLString = zSQLString & " 				Skupiny.TecDoc_BrandName as			    Znacka , " & vbNewLine
            zSQLString = zSQLString & " 				SKLAD_CIS_Nazvy.Nazev as			    NazevSkupiny, " & vbNewLine
            ' Same remaining-quantity formula as the filter, with NULLs counted as 0. Example:
            ' ordered 10, delivered 3, cancelled 2, to dispatch 1 gives 10 - (3 + 2 + 1) = 4.
            ' Lines where this is 0 or less never reach this SELECT.
            zSQLString = zSQLString & " 				isnull(Mnozstvi,0) - (isnull(Mnozstvi_Dodano,0) + isnull(Mnozstvi_Zruseno,0) + isnull(Mnozstvi_Expedovat,0)) as MJPotreba,  " & vbNewLine
            zSQLString = zSQLString & "				isnull(OBJEDNAVKY_Polozky.WorkStateID,0) as WorkStateID,   " & vbNewLine
            zSQLString = zSQLString & " 			   'DS' as				    TypPolozky, " & vbNewLine
            zSQLString = zSQLString & "              Minicross.KodDodavatele as ObjednaciCislo , " & vbNewLine
            zSQLString = zSQLString & "              Produkty.Kod_Zbozi as KodProduktu  , " & vbNewLine
            zSQLString = zSQLString & "              Dodavatel.NazevFirmy as Dodavatel  , " & vbNewLine
            zSQLString = zSQLString & "              Dodavatel.JeDodavatel_Zkratka as DodavatelZkratka  , " & vbNewLine
            ' Purchase price reduced by the supplier bonus percentage: a price of 200 with a bonus
            ' of 10 gives 200 * (1 - 10/100) = 180. With no bonus the factor is 1 and the price is
            ' unchanged.
            zSQLString = zSQLString & "              Produkty.Cena_Nakupni * (1 - (isnull(Dodavatel.Dodavatel_Bonus,0.00) / 100)) as NakupniCena,  " & vbNewLine
            zSQLString = zSQLString & "              Skupiny.Cena_Nakupni as ReferencniNakupniCena,  " & vbNewLine
            ' Margin in percent of purchase cost: a cost of 80 and a sale price of 100 give
            ' (100/80) * (100 - 80) = 25. Either price at 0, negative or NULL yields NULL, which
            ' also keeps the division away from zero.
            zSQLString = zSQLString & "              CASE WHEN Produkty.Cena_Nakupni > 0.00 AND OBJEDNAVKY_Polozky.Cena_MJ_PoSleve > 0.00 THEN (100 / Produkty.Cena_Nakupni) *  (OBJEDNAVKY_Polozky.Cena_MJ_PoSleve - Produkty.Cena_Nakupni) ELSE NULL END as MarzeProcenta,  " & vbNewLine
            zSQLString = zSQLString & " 				OBJEDNAVKY_Polozky.Cena_MJ_PoSleve  as	Cena_MJ , " & vbNewLine
            zSQLString = zSQLString & "              SkladDodavatel.MJ_Skladem as SklademDodavatel ,  " & vbNewLine
            ' Typed NULL decimal(18,2), so the quantity column carries a numeric type while every
            ' row starts with nothing entered; the user fills it through the grid.
            zSQLString = zSQLString & "              convert(decimal(18,2), null)  as MJObjednat , " & vbNewLine
            ' No vbNewLine follows this line; the trailing spaces keep the alias apart from the
            ' FROM keyword appended next.
            zSQLString = zSQLString & "              '' as ThisButton  "

            ' join on 
            zSQLString = zSQLString & "FROM			@Items Items  " & vbNewLine
            zSQLString = zSQLString & "				JOIN         " & vbNewLine
            ' Inner joins from @Items back to the item and its order; every pair in @Items came
            ' from existing rows, so these joins keep all collected lines.
            zSQLString = zSQLString & "				OBJEDNAVKY_Polozky with (nolock)  ON OBJEDNAVKY_Polozky.ID=Items.IDItem  " & vbNewLine

            zSQLString = zSQLString & "				JOIN  " & vbNewLine
            zSQLString = zSQLString & "				OBJEDNAVKY with (nolock) ON OBJEDNAVKY.ID = Items.IDOrder   " & vbNewLine
            zSQLString = zSQLString & "				LEFT JOIN " & vbNewLine
            zSQLString = zSQLString & "				v_KONTAKTY_Nazev  with (nolock) ON OBJEDNAVKY.ID_Kontakt=v_KONTAKTY_Nazev.ID  " & vbNewLine

            zSQLString = zSQLString & "				LEFT JOIN " & vbNewLine
            ' ProduktyOrigin is the ordered product itself, limited to level 2; its ID_Parent
            ' leads to the level-1 product group joined next.
            zSQLString = zSQLString & "				(SELECT ID, ID_Dodavatel, ID_Parent,Kod_Zbozi FROM SKLAD_Produkty with (nolock)  WHERE ID_Level=2) ProduktyOrigin ON OBJEDNAVKY_Polozky.ID_Produkt = ProduktyOrigin.ID  " & vbNewLine

            zSQLString = zSQLString & "				LEFT JOIN " & vbNewLine
            ' Skupiny is the level-1 group row, which supplies the group code, brand, name ID and
            ' reference purchase price.
            zSQLString = zSQLString & "				(SELECT ID, ID_Dodavatel, ID_Parent,Kod_Zbozi,ID_Nazev, TecDoc_BrandName, Cena_Nakupni FROM SKLAD_Produkty with (nolock)  WHERE ID_Level=1) Skupiny ON ProduktyOrigin.ID_Parent = Skupiny.ID  " & vbNewLine

            zSQLString = zSQLString & "				LEFT JOIN  " & vbNewLine
            zSQLString = zSQLString & "				SKLAD_CIS_Nazvy  with (nolock) on Skupiny.ID_Nazev=SKLAD_CIS_Nazvy.ID " & vbNewLine

            zSQLString = zSQLString & "				LEFT JOIN " & vbNewLine
            ' The customer and recipient are joined separately as two aliases of the contacts
            ' table so the order-group CASE above can choose between them.
            zSQLString = zSQLString & "				SYSTEM_Kontakty Odberatele  with (nolock) ON OBJEDNAVKY.ID_Kontakt=Odberatele.ID " & vbNewLine
            zSQLString = zSQLString & "				LEFT JOIN " & vbNewLine
            zSQLString = zSQLString & "				SYSTEM_Kontakty Prijemci  with (nolock) ON OBJEDNAVKY.ID_Prijemce=Prijemci.ID " & vbNewLine

            zSQLString = zSQLString & "				LEFT JOIN " & vbNewLine
            zSQLString = zSQLString & "				v_UZIVATELE_Jmeno with (nolock) ON OBJEDNAVKY.ID_Uzivatel=v_UZIVATELE_Jmeno.ID " & vbNewLine
            zSQLString = zSQLString & "				LEFT JOIN " & vbNewLine
            zSQLString = zSQLString & "				DOPRAVA_CIS_SkupinyDoprav ON DOPRAVA_CIS_SkupinyDoprav.ID=OBJEDNAVKY.ID_Doprava " & vbNewLine

            zSQLString = zSQLString & " 				LEFT JOIN  " & vbNewLine
            ' Produkty joins every level-2 product under the same group, not just the ordered one,
            ' so an order line appears once per sibling product. A group with three products gives
            ' three rows sharing one IDPolozkaObjednavky, which is why quantities are summed per
            ' item and the evaluators compare item IDs. A line with no group keeps a single row
            ' with NULL product columns.
            zSQLString = zSQLString & " 				(SELECT * FROM SKLAD_Produkty with (nolock) WHERE ID_Level=2) as Produkty  " & vbNewLine
            zSQLString = zSQLString & " 				ON Skupiny.ID=Produkty.ID_Parent  " & vbNewLine
            zSQLString = zSQLString & " 				LEFT JOIN SYSTEM_Kontakty Dodavatel ON  Dodavatel.ID = Produkty.ID_Dodavatel " & vbNewLine
            ' Minicross reduces the cross-reference table to one code per product and contact with
            ' MAX, so several codes do not multiply rows. It is matched on the supplier and on the
            ' group ID (Produkty.ID_Parent), so all sibling products of one supplier show the same
            ' code.
            zSQLString = zSQLString & " 				LEFT JOIN (SELECT Max(Cizi_Kod) as KodDodavatele ,ID_Produkt, ID_Kontakt FROM SYSTEM_Kontakty_Cross with (nolock)  GROUP BY ID_Produkt, ID_Kontakt) Minicross ON  Minicross.ID_Kontakt = Produkty.ID_Dodavatel AND Minicross.ID_Produkt = Produkty.ID_Parent " & vbNewLine

            ' Supplier stock is matched on the specific sibling product, giving the per-row value
            ' shown in the supplier stock column.
            zSQLString = zSQLString & " 				LEFT JOIN SYSTEM_Kontakty_Dodavatele_StavSkladu SkladDodavatel with (nolock) ON  SkladDodavatel.ID_Produkt = Produkty.ID " & vbNewLine
            zSQLString = zSQLString & " 				LEFT JOIN " & vbNewLine
            ' Supplier configuration is taken only from rows with IDStredisko -1 and is matched to
            ' the sibling product's supplier.
            zSQLString = zSQLString & " 				(SELECT * FROM SYSTEM_Kontakty_Settings  with (nolock) WHERE IDStredisko=-1)  KonfiguraceDodavatele " & vbNewLine
            zSQLString = zSQLString & " 				ON Produkty.ID_Dodavatel=KonfiguraceDodavatele.IDPartner " & vbNewLine

            ' Hands the finished script and the parent form to the grid's asynchronous loader; the
            ' rows and the InitializeLayout call come later, not before this method returns.
            Grd.LoadDataAsync(zSQLString, False, Me.ParentForm)

        Catch ex As Exception
            ' Any exception raised while building the string or starting the load goes to the
            ' shared error handler together with this method's reflection info; the load is simply
            ' not started.
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub

#End Region

#Region " DATA: CellChanged, nastaveni priznaku objednat atd  "

    ''' <summary>
    ''' After an edit to the quantity or work state, commits the row and recomputes its state; a
    ''' Zpracovat edit switches whether the row's Objednat cell can be edited.
    ''' </summary>
    Private Sub grd_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles Grd.CellChange
        If e.Cell.Column.Key = "MJObjednat" OrElse e.Cell.Column.Key = "WorkStateID" Then
            ' Row.Update writes the pending edit into the underlying data row first, so the totals
            ' computed next read the new value and not the previous one.
            e.Cell.Row.Update()
            RefreshRowState(e.Cell.Row)
        ElseIf e.Cell.Column.Key = "Zpracovat" Then
            e.Cell.Row.Update()
            ' A value of 1 unlocks the Objednat cell for editing; any other value, including
            ' empty, locks it again.
            If e.Cell.Value = 1 Then
                e.Cell.Row.Cells("Objednat").Activation = Activation.AllowEdit
            Else
                e.Cell.Row.Cells("Objednat").Activation = Activation.NoEdit
            End If
        End If
    End Sub

    ''' <summary>
    ''' Refreshes every row in turn. Each call scans all rows again, so the work grows with the
    ''' square of the row count: 200 rows mean 40,000 comparisons.
    ''' </summary>
    Private Sub RefreshRowState()
        For Each r As UltraGridRow In Grd.Rows
            RefreshRowState(r)
        Next
    End Sub

    ''' <summary>
    ''' Totals the quantity entered across every row of the given row's order item, then makes sure
    ''' the six named appearances exist in the grid layout.
    ''' </summary>
    Private Sub RefreshRowState(ByVal RefreshRow As UltraGridRow)
        Dim Total As Double
        ' Sums MJObjednat over all rows that share the refreshed row's order item. Val turns empty or null
        ' cells into 0.
        For Each r As UltraGridRow In Grd.Rows
            ' Object values are compared with late-bound equality, so the IDs match by value even
            ' though the cells hold boxed numbers.
            If r.Cells("IDPolozkaObjednavky").Value = RefreshRow.Cells("IDPolozkaObjednavky").Value Then
                Total += Val(r.Cells("MJObjednat").Value & "")
            End If
        Next

        ' Each appearance is created only when its key is not yet in the layout's collection, so
        ' calling this for many rows adds each named appearance just once. WarnRow sets crimson
        ' text, and its WarnCell partner carries the warning icon.
        If Not Grd.DisplayLayout.Appearances.Exists("WarnRow") Then
            Dim apprIsOK As New Infragistics.Win.Appearance("WarnRow")
            apprIsOK.ForeColor = Drawing.Color.Crimson
            Grd.DisplayLayout.Appearances.Add(apprIsOK)
        End If

        If Not Grd.DisplayLayout.Appearances.Exists("WarnCell") Then
            Dim apprIsOKCell As New Infragistics.Win.Appearance("WarnCell")
            apprIsOKCell.Image = My.Resources.Warning_16
            Grd.DisplayLayout.Appearances.Add(apprIsOKCell)
        End If

        ' OKRow restores black text, and OKCell carries the OK icon.
        If Not Grd.DisplayLayout.Appearances.Exists("OKRow") Then
            Dim apprIsOK As New Infragistics.Win.Appearance("OKRow")
            apprIsOK.ForeColor = Drawing.Color.Black
            Grd.DisplayLayout.Appearances.Add(apprIsOK)
        End If

        If Not Grd.DisplayLayout.Appearances.Exists("OKCell") Then
            Dim apprIsOKCell As New Infragistics.Win.Appearance("OKCell")
            apprIsOKCell.Image = My.Resources.ok_16
            Grd.DisplayLayout.Appearances.Add(apprIsOKCell)
        End If

        ' TooMuchRow greys the text, and TooMuchCell reuses the warning icon.
        If Not Grd.DisplayLayout.Appearances.Exists("TooMuchRow") Then
            Dim apprTooMuch As New Infragistics.Win.Appearance("TooMuchRow")
            apprTooMuch.ForeColor = Drawing.Color.DarkGray
            Grd.DisplayLayout.Appearances.Add(apprTooMuch)
        End If

        If Not Grd.DisplayLayout.Appearances.Exists("TooMuchCell") Then
            Dim apprTooMuchCell As New Infragistics.Win.Appearance("TooMuchCell")
            apprTooMuchCell.Image = My.Resources.Warning_16
            Grd.DisplayLayout.Appearances.Add(apprTooMuchCell)
        End If

    End Sub

    ''' <summary>
    ''' Runs when the grid lays out a loaded result, after Nacist's asynchronous load. Every column
    ''' key used here must match an alias in the SELECT.
    ''' </summary>
    Private Sub IxleZaGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns
        With e.Layout.Bands(0)
            ' Indexes 0 to 12 are, in query order, the item, order and product IDs, the three
            ' CustomerInfo fields, the group, supplier and customer IDs, BonusEnabled,
            ' ID_Dodavatel and the two online-supplier settings. They stay in the data for the
            ' evaluators and the row refresh while they are hidden from the user.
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

            ' Clicking an editable cell enters edit mode with its text selected, so a typed
            ' quantity replaces the old one.
            .Override.CellClickAction = CellClickAction.EditAndSelectText
            ' Read-only columns are set to Disabled, so drawing disabled text in black keeps them
            ' readable instead of greyed.
            .Override.CellAppearance.ForeColorDisabled = Drawing.Color.Black
            .Override.ActiveCellBorderThickness = 2
            .Override.ActiveCellAppearance.BorderColor = System.Drawing.Color.RoyalBlue
            .Override.HotTrackRowAppearance.BackColor = System.Drawing.Color.Transparent
            .Override.HotTrackRowAppearance.BackColor2 = System.Drawing.Color.Transparent
            .Override.HotTrackRowAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
            e.Layout.Override.RowAlternateAppearance.BackColor = System.Drawing.Color.White
            e.Layout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.None

            'kod skupiny
            With .Columns("KodSkupiny")
                ' Merging is switched off with Never, so the attached item evaluator only takes
                ' effect if the merge style is changed; it would then merge cells of rows sharing
                ' an order item ID.
                .MergedCellStyle = Win.UltraWinGrid.MergedCellStyle.Never
                .MergedCellEvaluator = New CustomMergedCellEvaluator()
                .CellActivation = Activation.Disabled
                .CellAppearance.TextVAlign = VAlign.Top
                .CellAppearance.ImageHAlign = HAlign.Center
                .CellAppearance.ImageVAlign = VAlign.Top
                .Header.Caption = "Číslo" & vbCrLf & "skupiny"
                .Width = 100
                .MinWidth = 100
                .AllowRowFiltering = DefaultableBoolean.False
            End With

            'znacka 
            With .Columns("Znacka")
                .MergedCellStyle = Win.UltraWinGrid.MergedCellStyle.Never
                .MergedCellEvaluator = New CustomMergedCellEvaluator()
                .CellActivation = Activation.Disabled
                .CellAppearance.TextVAlign = VAlign.Top
                .CellAppearance.ImageHAlign = HAlign.Center
                .CellAppearance.ImageVAlign = VAlign.Top
                .Header.Caption = "Výrobce"
                .Width = 100
                .MinWidth = 80
                .AllowRowFiltering = DefaultableBoolean.False
            End With

            'nazev skupiny
            With .Columns("NazevSkupiny")
                .MergedCellStyle = Win.UltraWinGrid.MergedCellStyle.Never
                .MergedCellEvaluator = New CustomMergedCellEvaluator()
                .CellActivation = Activation.Disabled
                .CellAppearance.TextVAlign = VAlign.Top
                .CellAppearance.ImageHAlign = HAlign.Center
                .CellAppearance.ImageVAlign = VAlign.Top
                .Header.Caption = "Název"
                .Width = 150
                .MinWidth = 100
                .AllowRowFiltering = DefaultableBoolean.False
            End With

            'MaPoznamku 
            With .Columns("MaPoznamku")
                .MergedCellStyle = Win.UltraWinGrid.MergedCellStyle.Never
                .MergedCellEvaluator = New CustomMergedCellEvaluator()
                .CellActivation = Activation.Disabled
                .CellAppearance.TextVAlign = VAlign.Top
                .CellAppearance.ImageHAlign = HAlign.Center
                .CellAppearance.ImageVAlign = VAlign.Top
                .Header.Appearance.ImageHAlign = HAlign.Center
                .Header.Caption = ""
                .Width = 30
                .MaxWidth = 30
                .LockedWidth = True
                .MinWidth = 30
                .AllowRowFiltering = DefaultableBoolean.False
            End With

            'cislo objednavky coz je klic pro prectengrid
            With .Columns("Cislo")
                .MergedCellStyle = Win.UltraWinGrid.MergedCellStyle.Never
                ' Order-level columns (number, date, customer, note, group, entered-by and
                ' transport) get the order evaluator, which compares order IDs instead of item
                ' IDs.
                .MergedCellEvaluator = New CustomMergedCellEvaluatorOrder
                .CellActivation = Activation.Disabled
                .CellAppearance.TextVAlign = VAlign.Top
                .CellAppearance.ImageHAlign = HAlign.Center
                .CellAppearance.ImageVAlign = VAlign.Top
                .Header.Caption = "Objedn." & vbCrLf & "(číslo)"
                .Width = 90
                .MinWidth = 90
                .AllowRowFiltering = DefaultableBoolean.False
            End With

            'datum 
            With .Columns("DatumObjednavky")
                .MergedCellStyle = Win.UltraWinGrid.MergedCellStyle.Never
                .MergedCellEvaluator = New CustomMergedCellEvaluatorOrder
                .CellActivation = Activation.Disabled
                .CellAppearance.TextVAlign = VAlign.Top
                .CellAppearance.ImageHAlign = HAlign.Center
                .CellAppearance.ImageVAlign = VAlign.Top
                .Header.Caption = "Datum"
                .Width = 50
                .MaxWidth = 50
                .LockedWidth = True
                .MinWidth = 50
                .AllowRowFiltering = DefaultableBoolean.False
            End With

            With .Columns("Odberatel")
                .MergedCellStyle = Win.UltraWinGrid.MergedCellStyle.Never
                .MergedCellEvaluator = New CustomMergedCellEvaluatorOrder
                .CellActivation = Activation.Disabled
                .CellAppearance.TextVAlign = VAlign.Top
                .CellAppearance.ImageHAlign = HAlign.Center
                .CellAppearance.ImageVAlign = VAlign.Top
                .Header.Caption = "Odběratel"
                .Width = 110
                .MinWidth = 80
                .AllowRowFiltering = DefaultableBoolean.False
            End With

            ' Remaining quantity per order item; the "#0.0" format shows a need of 4 as 4.0, with
            ' the decimal separator taken from the current culture.
            With .Columns("MJPotreba")
                .MergedCellStyle = Win.UltraWinGrid.MergedCellStyle.Never
                .MergedCellEvaluator = New CustomMergedCellEvaluator()
                .CellActivation = Activation.Disabled
                .CellAppearance.TextVAlign = VAlign.Top
                .CellAppearance.ImageHAlign = HAlign.Center
                .CellAppearance.ImageVAlign = VAlign.Top
                .Header.Caption = "Potřeba" & vbCrLf
                .Width = 50
                .MaxWidth = 50
                .LockedWidth = True
                .MinWidth = 50
                .AllowRowFiltering = DefaultableBoolean.False
                .CellAppearance.TextHAlign = HAlign.Right
                .Format = "#0.0"
            End With

            With .Columns("ObjednavkaPoznamka")
                .MergedCellStyle = Win.UltraWinGrid.MergedCellStyle.Never
                .MergedCellEvaluator = New CustomMergedCellEvaluatorOrder
                .CellActivation = Activation.Disabled
                .CellAppearance.TextVAlign = VAlign.Top
                .CellAppearance.ImageHAlign = HAlign.Center
                .CellAppearance.ImageVAlign = VAlign.Top
                .Header.Caption = ""
                .Width = 50
                .MaxWidth = 50
                .LockedWidth = True
                .MinWidth = 50
                .AllowRowFiltering = DefaultableBoolean.False
                ' The order note stays in the data but is hidden, and the order group column below
                ' is hidden in the same way.
                .Hidden = True
            End With

            With .Columns("ObjednavkaSkupina")
                .MergedCellStyle = Win.UltraWinGrid.MergedCellStyle.Never
                .MergedCellEvaluator = New CustomMergedCellEvaluatorOrder
                .CellActivation = Activation.Disabled
                .CellAppearance.TextVAlign = VAlign.Top
                .CellAppearance.ImageHAlign = HAlign.Center
                .CellAppearance.ImageVAlign = VAlign.Top
                .Header.Caption = "Obj." & vbCrLf & "(skup.)"
                .Width = 50
                .MaxWidth = 50
                .LockedWidth = True
                .MinWidth = 50
                .AllowRowFiltering = DefaultableBoolean.False
                .Hidden = True
            End With

            With .Columns("Zavedl")
                .MergedCellStyle = Win.UltraWinGrid.MergedCellStyle.Never
                .MergedCellEvaluator = New CustomMergedCellEvaluatorOrder
                .CellActivation = Activation.Disabled
                .CellAppearance.TextVAlign = VAlign.Top
                .CellAppearance.ImageHAlign = HAlign.Center
                .CellAppearance.ImageVAlign = VAlign.Top
                .Header.Caption = "Zavedl" & vbCrLf
                .Width = 50
                .MaxWidth = 50
                .LockedWidth = True
                .MinWidth = 50
                .AllowRowFiltering = DefaultableBoolean.False
            End With

            With .Columns("NazevDopravy")
                .MergedCellStyle = Win.UltraWinGrid.MergedCellStyle.Never
                .MergedCellEvaluator = New CustomMergedCellEvaluatorOrder
                .CellActivation = Activation.Disabled
                .CellAppearance.TextVAlign = VAlign.Top
                .CellAppearance.ImageHAlign = HAlign.Center
                .CellAppearance.ImageVAlign = VAlign.Top
                .Header.Caption = "Doprava" & vbCrLf & "(trasa)"
                .Width = 50
                .MaxWidth = 50
                .LockedWidth = True
                .MinWidth = 50
                .AllowRowFiltering = DefaultableBoolean.False
            End With

            'DataExport1LevelObjednavkyRow.STAV_ZPRACOVANI
            With .Columns("WorkStateID")
                .MergedCellStyle = Win.UltraWinGrid.MergedCellStyle.Never
                .MergedCellEvaluator = New CustomMergedCellEvaluator()
                ' The work state is editable through the cboStavZpracovani editor as a drop-down
                ' list, so only listed states can be picked; a change goes through the CellChange
                ' handler, which commits the row.
                .CellActivation = Activation.AllowEdit
                .CellAppearance.TextVAlign = VAlign.Top
                .CellAppearance.ImageHAlign = HAlign.Center
                .CellAppearance.ImageVAlign = VAlign.Top
                .Header.Caption = ""
                .Width = 100
                .MinWidth = 100
                .AllowRowFiltering = DefaultableBoolean.False
                .Header.Caption = "Status"
                .EditorComponent = cboStavZpracovani
                .CellDisplayStyle = CellDisplayStyle.FormattedText
                .ButtonDisplayStyle = UltraWinGrid.ButtonDisplayStyle.OnMouseEnter
                .Style = UltraWinGrid.ColumnStyle.DropDownList
            End With

            With .Columns("TypPolozky")
                .CellActivation = Activation.Disabled
                .Header.Caption = ""
                .Width = 25
                .MaxWidth = 25
                .LockedWidth = True
                .MinWidth = 25
                .AllowRowFiltering = DefaultableBoolean.False
                .Header.Caption = "Typ"
            End With

            With .Columns("ObjednaciCislo")
                .CellActivation = Activation.Disabled
                .Header.Caption = ""
                .Width = 90
                .MinWidth = 90
                .AllowRowFiltering = DefaultableBoolean.True
                .Header.Caption = "Obj. cis"
                ' Shown when Minicross found no supplier code for the product group and supplier.
                .NullText = "(není)"
            End With

            With .Columns("KodProduktu")
                .CellActivation = Activation.Disabled
                .CellAppearance.ImageHAlign = HAlign.Center
                .CellAppearance.ImageVAlign = VAlign.Top
                .Header.Caption = ""
                .Width = 70
                .MinWidth = 70
                .AllowRowFiltering = DefaultableBoolean.False
                .Header.Caption = "Sklad. cis"
                .Hidden = True
            End With

            With .Columns("Dodavatel")
                .CellActivation = Activation.Disabled
                .CellAppearance.ImageHAlign = HAlign.Center
                .CellAppearance.ImageVAlign = VAlign.Top
                .Header.Caption = ""
                .Width = 110
                .MinWidth = 80
                .AllowRowFiltering = DefaultableBoolean.False
                .Header.Caption = "Dodavatel"
                .Hidden = True
            End With

            With .Columns("DodavatelZkratka")
                .CellActivation = Activation.Disabled
                .CellAppearance.ImageHAlign = HAlign.Center
                .CellAppearance.ImageVAlign = VAlign.Top
                .Header.Caption = ""
                .Width = 50
                .MaxWidth = 50
                .LockedWidth = True
                .MinWidth = 50
                .AllowRowFiltering = DefaultableBoolean.False
                .Header.Caption = "Zkratka" & vbCrLf & "Dod."
                .Hidden = False
            End With

            With .Columns("NakupniCena")
                .CellActivation = Activation.Disabled
                .CellAppearance.ImageHAlign = HAlign.Center
                .CellAppearance.ImageVAlign = VAlign.Top
                .Header.Caption = ""
                .Width = 65
                .MaxWidth = 65
                .LockedWidth = True
                .MinWidth = 65
                .AllowRowFiltering = DefaultableBoolean.True
                .Header.Caption = "NC"
                .CellAppearance.TextHAlign = HAlign.Right
                ' Purchase price after bonus, right-aligned with two decimals and spaces between
                ' digit groups; the reference price and the order price use the same format.
                .Format = "# ### ##0.00"
            End With


            With .Columns("ReferencniNakupniCena")
                .CellActivation = Activation.Disabled
                .CellAppearance.ImageHAlign = HAlign.Center
                .CellAppearance.ImageVAlign = VAlign.Top
                .Header.Caption = ""
                .Width = 65
                .MaxWidth = 65
                .LockedWidth = True
                .MinWidth = 65
                .AllowRowFiltering = DefaultableBoolean.True
                .Header.Caption = "RC"
                .CellAppearance.TextHAlign = HAlign.Right
                .Format = "# ### ##0.00"
            End With

            ' Margin from the query's CASE; rows where it is NULL show an empty cell.
            With .Columns("MarzeProcenta")
                .CellActivation = Activation.Disabled
                .CellAppearance.ImageHAlign = HAlign.Center
                .CellAppearance.ImageVAlign = VAlign.Top
                .Header.Caption = ""
                .Width = 45
                .MaxWidth = 45
                .LockedWidth = True
                .MinWidth = 45
                .AllowRowFiltering = DefaultableBoolean.True
                .Header.Caption = "Marže" & vbCrLf & "(%)"
                .CellAppearance.TextHAlign = HAlign.Right
                .Format = "#0.0"
            End With

            With .Columns("Cena_MJ")
                .CellActivation = Activation.Disabled
                .CellAppearance.ImageHAlign = HAlign.Center
                .CellAppearance.ImageVAlign = VAlign.Top
                .Header.Caption = ""
                .Width = 65
                .MaxWidth = 65
                .LockedWidth = True
                .MinWidth = 65
                .AllowRowFiltering = DefaultableBoolean.False
                .AllowRowFiltering = DefaultableBoolean.True
                .Header.Caption = "PC" & vbCrLf & "(obj.)"
                .CellAppearance.TextHAlign = HAlign.Right
                .Format = "# ### ##0.00"
            End With

            With .Columns("SklademDodavatel")
                .CellActivation = Activation.Disabled
                .CellAppearance.ImageHAlign = HAlign.Center
                .CellAppearance.ImageVAlign = VAlign.Top
                .Header.Caption = "Sklad" & vbCrLf & "(dod.)"
                .Width = 50
                .MaxWidth = 50
                .LockedWidth = True
                .MinWidth = 50
                .AllowRowFiltering = DefaultableBoolean.True
                .CellAppearance.TextHAlign = HAlign.Right
                .Format = "#0.0"
            End With

            With .Columns("MJObjednat")
                .CellActivation = Activation.Disabled
                .CellAppearance.ImageHAlign = HAlign.Center
                .CellAppearance.ImageVAlign = VAlign.Top
                .Header.Caption = "Objednat" & vbCrLf
                .Width = 60
                .MaxWidth = 60
                .LockedWidth = True
                .MinWidth = 60
                .AllowRowFiltering = DefaultableBoolean.True
                .CellAppearance.TextHAlign = HAlign.Right
                .Format = "#0.0"
                ' Set last, so the quantity column ends up editable even though Disabled was set
                ' at the start of this block.
                .CellActivation = Activation.AllowEdit
                .CellDisplayStyle = CellDisplayStyle.FormattedText
                .ButtonDisplayStyle = UltraWinGrid.ButtonDisplayStyle.OnMouseEnter
                ' Quantities are typed through the nmObjednat editor, and each change reaches the
                ' CellChange handler, which commits the row and updates the per-item total.
                .EditorComponent = nmObjednat
            End With

            ' Narrow read-only column for the empty ThisButton value, the last column of the
            ' query.
            With .Columns("ThisButton")
                .CellActivation = Activation.Disabled
                .CellAppearance.ImageHAlign = HAlign.Center
                .CellAppearance.ImageVAlign = VAlign.Top
                .Header.Caption = ""
                .Width = 30
                .MaxWidth = 30
                .LockedWidth = True
                .MinWidth = 30
                .AllowRowFiltering = DefaultableBoolean.False
            End With
        End With
    End Sub

    ''' <summary>
    ''' Arrow Up, Arrow Down and Enter leave edit mode, which commits the current editor, move one
    ''' cell up or down and enter edit mode again, so quantities can be typed row after row without
    ''' the mouse.
    ''' </summary>
    Private Sub grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown
        Select Case e.KeyCode
            Case Keys.Up
                Grd.PerformAction(UltraGridAction.ExitEditMode)
                Grd.PerformAction(UltraGridAction.AboveCell)
                ' Marking the key as handled stops the grid's own handling from moving the active
                ' cell a second time.
                e.Handled = True
                Grd.PerformAction(UltraGridAction.EnterEditMode)
            Case Keys.Down
                Grd.PerformAction(UltraGridAction.ExitEditMode)
                Grd.PerformAction(UltraGridAction.BelowCell)
                e.Handled = True
                Grd.PerformAction(UltraGridAction.EnterEditMode)
            ' Enter behaves exactly like Arrow Down.
            Case Keys.Return
                Grd.PerformAction(UltraGridAction.ExitEditMode)
                Grd.PerformAction(UltraGridAction.BelowCell)
                e.Handled = True
                Grd.PerformAction(UltraGridAction.EnterEditMode)
        End Select
    End Sub

    ''' <summary>
    ''' Merge rule for item-level columns: two rows count as the same only when their order item IDs
    ''' are equal.
    ''' </summary>
    Public Class CustomMergedCellEvaluator
        Implements Infragistics.Win.UltraWinGrid.IMergedCellEvaluator

        Public Function ShouldCellsBeMerged(ByVal row1 As Infragistics.Win.UltraWinGrid.UltraGridRow, ByVal row2 As Infragistics.Win.UltraWinGrid.UltraGridRow, ByVal column As Infragistics.Win.UltraWinGrid.UltraGridColumn) As Boolean _
           Implements Infragistics.Win.UltraWinGrid.IMergedCellEvaluator.ShouldCellsBeMerged
            ' DirectCast performs no conversion, so the cell must hold a boxed Integer; the item
            ' ID comes from an inner-joined key and is never NULL in the result.
            Dim PolozkaKey As Integer = DirectCast(row1.GetCellValue("IDPolozkaObjednavky"), Integer)
            Dim PolozkaKey2 As Integer = DirectCast(row2.GetCellValue("IDPolozkaObjednavky"), Integer)
            Return PolozkaKey = PolozkaKey2
        End Function
    End Class

    ''' <summary>
    ''' Merge rule for order-level columns: rows of different items of one order compare as the same
    ''' when their order IDs match.
    ''' </summary>
    Public Class CustomMergedCellEvaluatorOrder
        Implements Infragistics.Win.UltraWinGrid.IMergedCellEvaluator

        Public Function ShouldCellsBeMerged(ByVal row1 As Infragistics.Win.UltraWinGrid.UltraGridRow, ByVal row2 As Infragistics.Win.UltraWinGrid.UltraGridRow, ByVal column As Infragistics.Win.UltraWinGrid.UltraGridColumn) As Boolean _
           Implements Infragistics.Win.UltraWinGrid.IMergedCellEvaluator.ShouldCellsBeMerged
            ' Same unboxing precondition as the item evaluator, applied to the order ID, which
            ' comes from the inner join on OBJEDNAVKY.
            Dim PolozkaKey As Integer = DirectCast(row1.GetCellValue("IDObjednavka"), Integer)
            Dim PolozkaKey2 As Integer = DirectCast(row2.GetCellValue("IDObjednavka"), Integer)
            Return PolozkaKey = PolozkaKey2
        End Function
    End Class

#End Region

End Class
