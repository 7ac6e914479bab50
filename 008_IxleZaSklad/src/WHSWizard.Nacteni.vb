' Builds and runs the wizard's load query, which reports sales, replacement-product sales, stock
' and min/max limits per product group and warehouse, and fills the brand checklist that drives
' it. NacistVyrobce fills lstBrands, GetBrands turns the checked brands into a SQL list, and
' Nacist combines that list with the warehouses from GetSklady, the date range on IFormMainBar1
' and the hide-brands option into one statement for GrdData. The statement gets one set of
' columns, joins and filter terms for each warehouse, so its width grows with the number of
' warehouses.
Imports System.Data.SqlClient
Imports Core.NETCore
Imports Ixleza

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinListView

Partial Public Class WHSWizard
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Assembles the query as one string in this order: preselection of group IDs, the column list,
    ''' the base joins, per-warehouse sales, stock and min/max joins, per-warehouse replacement
    ''' joins, then the filter.
    ''' </summary>
    Private Sub Nacist()
        ' Each early exit below clears the flag. Once the load has been handed to the grid, this
        ' method leaves the flag set.
        IsLoading = True
        Try
            If lstBrands.CheckedItems.Count = 0 Then
                Ixleza.Controls.UI.MsgboxTranslated("Nejsou označeni žádní výrobci/skupiny. ", MsgBoxStyle.Information, Nothing, "")
                IsLoading = False
                Exit Sub
            End If
            ' An enabled save button is taken to mean the grid holds unsaved proposal edits. Any
            ' answer other than Yes, including Cancel, keeps them.
            If btnSave.Enabled Then
                If Ixleza.Controls.UI.MsgboxTranslated("Načtením smažete neuložené změny návrhu. Přejete si přesto pokračovat?", MsgBoxStyle.Question + MsgBoxStyle.YesNoCancel, Nothing, "") <> MsgBoxResult.Yes Then
                    IsLoading = False
                    Exit Sub
                End If
            End If
            ' The same list is walked four times below, so each warehouse's columns, joins and
            ' filter terms line up by the same numeric suffix.
            Dim ListSklady As List(Of Integer) = GetSklady()
            Dim sql As String = ""
            sql += vbNewLine & "--*********************** PRESELECTION START ***********************-- "
            ' @IDs holds the level-1 products of the checked brands. The primary key keeps each ID
            ' once, and every later join starts from this set.
            sql += vbNewLine & "DECLARE @IDs Table (ID int NOT NULL PRIMARY KEY) ; INSERT INTO @IDs (ID) SELECT ID FROM SKLAD_Produkty with (nolock) WHERE TecDoc_BrandName in (" & GetBrands() & ") AND ID_Level = 1 "
            ' Replacement links are stored one way, so the union reads them in both directions. A
            ' link row (5, 9) with only 5 in @IDs yields the pair (5, 9). If 9 is also in @IDs, it
            ' adds (9, 5).
            sql += vbNewLine & "DECLARE @ReplacingIDs Table (IDGroup int NOT NULL, IDReplacing int NOT NULL)  "
            sql += vbNewLine & "INSERT INTO @ReplacingIDs  "
            sql += vbNewLine & "			( "
            sql += vbNewLine & "			IDGroup,  "
            sql += vbNewLine & "			IDReplacing  "
            sql += vbNewLine & "			) "
            sql += vbNewLine & "SELECT		ID_Produkt ,  "
            sql += vbNewLine & "			ID_Nahrada  "
            sql += vbNewLine & "FROM		( "
            sql += vbNewLine & "			SELECT	ID_Produkt , "
            sql += vbNewLine & "					ID_Nahrada "
            sql += vbNewLine & "			FROM	SKLAD_Produkty_Nahrady with (nolock)"
            sql += vbNewLine & "			WHERE	ID_Produkt in (select ID from @IDs)"
            sql += vbNewLine & "			UNION "
            sql += vbNewLine & "			SELECT	ID_Nahrada as ID_Produkt, "
            sql += vbNewLine & "					ID_Produkt as ID_Nahrada  "
            sql += vbNewLine & "			FROM	SKLAD_Produkty_Nahrady with (nolock)"
            sql += vbNewLine & "			WHERE	ID_Nahrada in (select ID from @IDs)"
            sql += vbNewLine & "			)		SKLAD_Produkty_Nahrady  "
            ' The GROUP BY removes pairs that both halves of the union produce.
            sql += vbNewLine & "GROUP BY	ID_Produkt , ID_Nahrada "
            sql += vbNewLine & "--*********************** PRESELECTION END ***********************-- "
            ' Every column fragment ends with a comma, because the final fixed block supplies the
            ' last column without one.
            sql += vbNewLine & " SELECT		Skupiny.ID,	
			isnull(Skupiny.Cena_Nakupni,0.0) as Cena_Nakupni,	
			CASE WHEN isnull(Skupiny.IsNew,0) = 1 AND IsNewDate >= GetDate() THEN 1 ELSE 0 END as IsNew,	
			Skupiny.Kod_Zbozi as KodSkupiny,	
			Skupiny.TecDoc_BrandName as Vyrobce,	
			CASE WHEN isnull(ProduktPodskupiny.Priority,0) <> 0 THEN isnull(ProduktPodskupiny.Priority,0) ELSE CASE WHEN isnull(ProduktSkupiny.Priority,0) <> 0  THEN isnull(ProduktSkupiny.Priority,0) ELSE NULL END END as Priority, 
			CASE WHEN isnull(Skupiny.IsNew,0) = 1 AND IsNewDate >= GetDate() THEN 'ANO' ELSE 'NE' END as IsNewInfo,	
			Skupiny.IdentifA ,	
			Skupiny.IdentifB ,	
			Skupiny.IdentifC ,	
			SKLAD_CIS_Nazvy.Nazev as Nazev,	
			SKLAD_CIS_Sortimenty.Nazev as Sortiment,	
			isnull(ProduktPodskupiny.Nazev,'<není>') AS ProduktPodskupina ,  	
			isnull(ProduktSkupiny.Nazev,'<není>') AS ProduktSkupina,  	"

            Dim ListMJ As String = ""
            Dim ListMJReplacing As String = ""
            Dim ListMJSkladem As String = ""
            ' For warehouses {1, 3}, this emits MJSklad_1 through OpenPK1 and then MJSklad_3
            ' through OpenPK3. Each name refers to aliases such as Sklad1 that the later loops
            ' must create.
            For Each ID_Sklad As Integer In ListSklady
                sql += "				
			Sklad" & ID_Sklad & ".Mnozstvi as MJSklad_" & ID_Sklad & " , 	
			SkladNahrady" & ID_Sklad & ".Mnozstvi  as MJSkladNahrady_" & ID_Sklad & " , 	
			Sklad" & ID_Sklad & ".Pocet  as PocetSklad_" & ID_Sklad & " , 	
			SkladNahrady" & ID_Sklad & ".Pocet as PocetSkladNahrady_" & ID_Sklad & " , 	
			Sklad" & ID_Sklad & ".CenaCelkemNakup   as NCSklad_" & ID_Sklad & " , 	
			Sklad" & ID_Sklad & ".CenaCelkemProdej    as PCSklad_" & ID_Sklad & " , 	
			StavySkladu" & ID_Sklad & ".MJSkladem    as MJSkladem_" & ID_Sklad & " , 	
			CASE WHEN isnull(Sklad" & ID_Sklad & ".Mnozstvi,0.0) > 0 THEN  Sklad" & ID_Sklad & ".CenaCelkemNakup / Sklad" & ID_Sklad & ".Mnozstvi ELSE null END as CenaMJPoSleve_" & ID_Sklad & " , 	
			CASE WHEN isnull(Sklad" & ID_Sklad & ".Mnozstvi,0.0) > 0 THEN  Sklad" & ID_Sklad & ".CenaCelkemProdej / Sklad" & ID_Sklad & ".Mnozstvi ELSE null END as CenaMJNakup_" & ID_Sklad & " , 	
			isnull(v_SKLAD_MinMax_Group_Season" & ID_Sklad & ".MJ_Min,0.0) as Min_" & ID_Sklad & " ,	
			isnull(v_SKLAD_MinMax_Group_Season" & ID_Sklad & ".MJ_Min,0.0) as MinOrig_" & ID_Sklad & " ,	
			isnull(v_SKLAD_MinMax_Group_Season" & ID_Sklad & ".MJ_Max,0.0) as Max_" & ID_Sklad & " ,	
			isnull(v_SKLAD_MinMax_Group_Season" & ID_Sklad & ".MJ_Max,0.0) as MaxOrig_" & ID_Sklad & " ,	
			'' as OpenPK" & ID_Sklad & ",	"
                ' The first warehouse starts each sum and later ones append with " + ". For {1,
                ' 3}, ListMJ becomes isnull(Sklad1.Mnozstvi, 0.0) + isnull(Sklad3.Mnozstvi, 0.0),
                ' so a warehouse with no rows adds zero instead of making the total null.
                If ListMJ.Length = 0 Then
                    ListMJ = " isnull(Sklad" & ID_Sklad & ".Mnozstvi , 0.0) "
                    ListMJReplacing = " isnull(SkladNahrady" & ID_Sklad & ".Mnozstvi , 0.0) "
                    ListMJSkladem = " isnull(StavySkladu" & ID_Sklad & ".MJSkladem , 0.0) "
                Else
                    ListMJ &= " + isnull(Sklad" & ID_Sklad & ".Mnozstvi , 0.0) "
                    ListMJReplacing &= " + isnull(SkladNahrady" & ID_Sklad & ".Mnozstvi , 0.0) "
                    ListMJSkladem &= " + isnull(StavySkladu" & ID_Sklad & ".MJSkladem , 0.0) "
                End If
            Next
            ' The three totals are appended after all per-warehouse columns and before the fixed
            ' closing columns.
            ListMJ &= " as MJSklad_Total, "
            ListMJReplacing &= " as MJSklad_TotalReplacing, "
            ListMJSkladem &= " as MJSklad_OnStock, "
            sql &= ListMJ
            sql &= ListMJReplacing
            sql &= ListMJSkladem
            ' The FROM starts at @IDs and uses only left joins, so each preselected group keeps
            ' its row until the WHERE filter. Dodavatele counts the child products under each
            ' group.
            sql += "				
			'Karta skupiny' as btnKartaSkupiny,	
			Dodavatele.Pocet as PocetDodavatelu	
				
FROM		(SELECT ID from @IDs ) IDs 
			LEFT JOIN 
			(SELECT ID, ID_Nazev, ID_Sortiment, ID_Podskupina,ID_Skupina,IsNew,IsNewDate,Cena_Nakupni,Kod_Zbozi,TecDoc_BrandName ,IdentifA ,IdentifB ,IdentifC  FROM SKLAD_Produkty with (nolock)) Skupiny	ON Skupiny.ID = IDs.ID 
			LEFT JOIN	
			SKLAD_CIS_Nazvy ON SKLAD_CIS_Nazvy.ID = Skupiny.ID_Nazev    	
			LEFT JOIN	
			SKLAD_CIS_Sortimenty ON SKLAD_CIS_Sortimenty.ID = Skupiny.ID_Sortiment     	
			LEFT OUTER JOIN 	
			(SELECT ID,Nazev, ID_Parent, Priority  FROM SKLAD_CIS_Produktoveskupiny with (nolock) WHERE ID_Level=2) ProduktPodskupiny ON Skupiny.ID_Podskupina = ProduktPodskupiny.ID	
			LEFT OUTER JOIN 	
			(SELECT ID,Nazev, ID_Parent, Priority FROM SKLAD_CIS_Produktoveskupiny with (nolock) WHERE ID_Level=1) ProduktSkupiny ON Skupiny.ID_Skupina = ProduktSkupiny.ID 	
			LEFT JOIN	
			(SELECT COUNT(ID) as Pocet,ID_Parent FROM SKLAD_Produkty with (nolock) GROUP BY ID_Parent) Dodavatele ON Dodavatele.ID_Parent = IDs.ID 	
			"
            ' Adds three joins per warehouse. Sklad<n> sums issued quantity, item count, and sale
            ' and purchase totals of the group's child products on type-2 documents in the date
            ' range whose issue kind is marked for statistics. StavySkladu<n> sums MJ_FIFO stock,
            ' and the season view supplies min/max.
            For Each ID_Sklad As Integer In ListSklady
                ' The WHERE conditions on card and document columns drop rows with no matching
                ' documents, so Sklad<n> has rows only for groups with qualifying issues. Its
                ' columns are null otherwise.
                sql += "				
			LEFT JOIN	
			(	
			SELECT		SKLAD_Produkty.ID_Parent,	
						SKLAD_Karty.ID_Sklad ,	
						SUM(isnull(DOKLADY_Polozky.Mnozstvi_Vydej,0.0)) as Mnozstvi,	
						Count(DOKLADY_Polozky.ID) as Pocet,	
						Sum(DOKLADY_Polozky.Cena_Celkem_PoSleve) as CenaCelkemProdej , 	
						Sum(DOKLADY_Polozky.Cena_MJ_Nakupni * Mnozstvi_Vydej) as CenaCelkemNakup	
			FROM		SKLAD_Produkty with (nolock)	
						LEFT JOIN		
						SKLAD_Karty with (nolock) ON SKLAD_Produkty.ID = SKLAD_Karty.ID_Produkt 	
						LEFT JOIN	
						DOKLADY_Polozky with (nolock) ON DOKLADY_Polozky.ID_SkladKarta = SKLAD_Karty.ID 	
						LEFT JOIN	
						DOKLADY_Prijemky with (nolock) ON DOKLADY_Prijemky.ID = DOKLADY_Polozky.ID_Prijemka    	
			WHERE		SKLAD_Karty.ID_Sklad = " & ID_Sklad & " AND	
						DOKLADY_Prijemky.Datum >= " & Database.cSQLDat(IFormMainBar1.DateFrom) & " AND 	
						DOKLADY_Prijemky.Datum <= " & Database.cSQLDat(IFormMainBar1.DateTo) & " AND	
						DOKLADY_Prijemky.ID_DruhVydeje IN (SELECT ID FROM DOKLADY_CIS_Druh_Vydeje WHERE Statistiky = 1) AND	
						DOKLADY_Prijemky.ID_Typ = 2	
			GROUP BY	SKLAD_Produkty.ID_Parent,	
						SKLAD_Karty.ID_Sklad  	
			) Sklad" & ID_Sklad & " ON Sklad" & ID_Sklad & ".ID_Parent = Skupiny.ID	
						LEFT JOIN	
						v_SKLAD_MinMax_Group_Season  v_SKLAD_MinMax_Group_Season" & ID_Sklad & " with (nolock)   ON v_SKLAD_MinMax_Group_Season" & ID_Sklad & ".ID_Skupina = IDs.ID  AND v_SKLAD_MinMax_Group_Season" & ID_Sklad & ".ID_Sklad=" & ID_Sklad & "  	
						LEFT JOIN 
						(SELECT SUM(MJ_FIFO) as MJSkladem, SKLAD_Produkty.ID_Parent FROM Sklad_Karty with (nolock) LEFT JOIN SKLAD_Produkty with (nolock) ON SKLAD_Karty.ID_Produkt=SKLAD_Produkty.ID WHERE SKLAD_Karty.ID_Sklad=" & ID_Sklad & " GROUP BY SKLAD_Produkty.ID_Parent) StavySkladu" & ID_Sklad & " 
						ON StavySkladu" & ID_Sklad & ".ID_Parent=IDs.ID "
            Next
            ' SkladNahrady<n> sums the same figures over the children of each replacement group in
            ' @ReplacingIDs. It attributes them to the original group through IDParent.
            For Each ID_Sklad As Integer In ListSklady
                sql &= "				
			LEFT JOIN	
			(	
			SELECT		SKLAD_Produkty_Nahrady.ID_Produkt as IDParent, 
								SKLAD_Karty.ID_Sklad ,	
								SUM(isnull(DOKLADY_Polozky.Mnozstvi_Vydej,0.0)) as Mnozstvi,	
								Count(DOKLADY_Polozky.ID) as Pocet,	
								Sum(DOKLADY_Polozky.Cena_Celkem_PoSleve) as CenaCelkemProdej , 	
								Sum(DOKLADY_Polozky.Cena_MJ_Nakupni * Mnozstvi_Vydej) as CenaCelkemNakup	
			FROM			(SELECT IDGroup as ID_Produkt , IDReplacing as ID_Nahrada FROM @ReplacingIDs) SKLAD_Produkty_Nahrady 
								LEFT JOIN 
								SKLAD_Produkty Skupiny with (nolock)	ON Skupiny.ID=SKLAD_Produkty_Nahrady.ID_Nahrada  
								LEFT JOIN 
								SKLAD_Produkty  with (nolock)	ON SKLAD_Produkty.ID_Parent=Skupiny.ID 
								LEFT JOIN		
								SKLAD_Karty with (nolock) ON SKLAD_Produkty.ID = SKLAD_Karty.ID_Produkt 	
								LEFT JOIN	
								DOKLADY_Polozky with (nolock) ON DOKLADY_Polozky.ID_SkladKarta = SKLAD_Karty.ID 	
								LEFT JOIN	
								DOKLADY_Prijemky with (nolock) ON DOKLADY_Prijemky.ID = DOKLADY_Polozky.ID_Prijemka    	
			WHERE		SKLAD_Karty.ID_Sklad = " & ID_Sklad & " AND	
								DOKLADY_Prijemky.Datum >= " & Database.cSQLDat(IFormMainBar1.DateFrom) & " AND 	
								DOKLADY_Prijemky.Datum <= " & Database.cSQLDat(IFormMainBar1.DateTo) & " AND	
								DOKLADY_Prijemky.ID_DruhVydeje IN (SELECT ID FROM DOKLADY_CIS_Druh_Vydeje WHERE Statistiky = 1) AND	
								DOKLADY_Prijemky.ID_Typ = 2	
								" & IIf(chkHideSelectedBrands.Checked, " AND Skupiny.TecDoc_BrandName not in (" & GetBrands() & ")  ", "") & " 
			GROUP BY	SKLAD_Produkty_Nahrady.ID_Produkt,	
								SKLAD_Karty.ID_Sklad  	
			)  SkladNahrady" & ID_Sklad & " ON SkladNahrady" & ID_Sklad & ".IDParent = IDs.ID	 	"
            Next
            ' Joins each warehouse's conditions with OR. A group stays if any warehouse shows own
            ' sales, replacement sales, a positive min or a positive max.
            Dim sqlwhere As String = ""
            For Each ID_Sklad As Integer In ListSklady
                If sqlwhere.Length = 0 Then
                    sqlwhere = sqlwhere & vbNewLine & "WHERE		Sklad" & ID_Sklad & ".Mnozstvi > 0 	OR SkladNahrady" & ID_Sklad & ".Mnozstvi > 0 OR v_SKLAD_MinMax_Group_Season" & ID_Sklad & ".MJ_Min > 0 OR v_SKLAD_MinMax_Group_Season" & ID_Sklad & ".MJ_Max > 0 "
                Else
                    sqlwhere = sqlwhere & vbNewLine & " OR  Sklad" & ID_Sklad & ".Mnozstvi > 0 	OR SkladNahrady" & ID_Sklad & ".Mnozstvi > 0 OR v_SKLAD_MinMax_Group_Season" & ID_Sklad & ".MJ_Min > 0 OR v_SKLAD_MinMax_Group_Season" & ID_Sklad & ".MJ_Max > 0 "
                End If
            Next
            ' Groups currently flagged as new are kept even with no activity, using the same test
            ' as the IsNew column.
            sqlwhere &= vbNewLine & " OR (isnull(Skupiny.IsNew,0) = 1 AND IsNewDate >= GetDate())  "
            ' The numeric control caps the server's degree of parallelism for this statement.
            sql &= sqlwhere & " option (maxdop " & tbProcessCore.Value & ") "
            ' The finished statement is passed to the grid together with the parent form.
            GrdData.LoadDataAsync(sql, False, ParentForm)
        Catch ex As Exception
            UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the checked keys as a quoted, comma-separated SQL list. For example, the keys A'B
    ''' and C give 'A''B', 'C'. With nothing checked it returns an empty string, which Nacist
    ''' prevents by exiting first.
    ''' </summary>
    Private Function GetBrands() As String
        Dim sql As String = ""
        For Each Item As UltraListViewItem In lstBrands.CheckedItems
            If sql.Length = 0 Then
                ' Doubling single quotes keeps a brand name containing an apostrophe inside its
                ' literal.
                sql &= "'" & Replace(Item.Key, "'", "''") & "'"
            Else
                sql &= ", '" & Replace(Item.Key, "'", "''") & "'"
            End If

        Next
        Return sql
    End Function

    ''' <summary>
    ''' Rebuilds the brand checklist from the distinct brand names of level-1 products, with the
    ''' product count shown for each brand.
    ''' </summary>
    Private Sub NacistVyrobce()
        Dim Sql As New SqlCommand
        Dim Reader As SqlDataReader = Nothing
        Sql.Connection = Core.NETCore.Database.Connection


        Try
            ' Clearing before the reload drops any earlier check marks, so the user must choose
            ' brands again.
            lstBrands.Items.Clear()
            lstBrands.ViewSettingsDetails.ImageSize = Size.Empty
            lstBrands.BeginUpdate()
            ' The ORDER BY sets the list order, because items are added in reader order.
            Sql.CommandText = "SELECT TecDoc_BrandName as Vyrobce, Count(ID) as Pocet FROM SKLAD_Produkty with (nolock) WHERE ID_Level=1 GROUP BY TecDoc_BrandName ORDER BY TecDoc_BrandName"
            Reader = Sql.ExecuteReader

            Do While Reader.Read
                ' Appending "" turns a DBNull brand into an empty string, so null and blank brands
                ' are both skipped.
                If Trim(Reader!Vyrobce & "") = "" Then Continue Do
                Dim KeyNazev As String = Trim(Reader!Vyrobce & "")
                If KeyNazev.Length = 0 Then
                    KeyNazev = "___NA_"
                End If
                ' The existence check guards against adding a second item for the same key.
                If Not lstBrands.Items.Exists(KeyNazev) Then
                    Dim Item As New UltraListViewItem(Reader!Vyrobce)
                    Item.Value = Trim(Reader!Vyrobce & "")
                    lstBrands.Items.Add(Item)
                    ' Val turns the count into a number and gives 0 for text it cannot parse.
                    Item.SubItems("Pocet").Value = Val(Reader!Pocet & "")

                End If
            Loop
            Reader.Close()
        Catch ex As Exception
            UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Runs on success and on error, so the reader and command are handed back and
            ' EndUpdate pairs with the BeginUpdate above.
            Database.Close(Reader, Sql)
            lstBrands.EndUpdate()
        End Try
    End Sub
End Class
