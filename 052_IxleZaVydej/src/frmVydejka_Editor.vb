' Lets the user pick issued item lines belonging to one contact and copy them into a target issue
' slip or document, while showing the lines that target already holds. The constructor fixes the
' target ID, the contact and the display mode, sets a default date range and calls Nacist once.
' Nacist_Vydejky hands a filtered, searchable source query to Grd, whose async start and end
' events lock and unlock the filter controls. Nacist_Polozky fills Grd_Polozky_Dobropis with the
' target's own lines. btnAdd copies the selected source rows through CopyItemOut and then reloads
' both grids. iLoaded keeps filter events from reloading before construction has finished.
Imports Ixleza.Controls
Imports Core
Imports Core.NETCore
Imports Core.NETCore.Doklady.Prodejni
Imports Core.Localization.Translator
Imports Core.NETCore.Doklady.Vydane
Imports Core.NETCore.Warehouse
Imports Core.NETCore.Warehouse.Vydejka

Public Class frmVydejka_Editor
	''' <summary>
	''' Target record ID. In Vydejka mode it is matched against DOKLADY_Polozky.ID_Prijemka, and in
	''' Doklad mode against ID_Doklad. It is also the destination passed to CopyItemOut. The default
	''' -1 makes Nacist_Polozky return without querying.
	''' </summary>
	Private iIDDokument As Integer = -1
	''' <summary>
	''' Contact whose issued lines are offered as source rows. It is matched against
	''' Vydejky.ID_Dodavatel in Vydejka mode and DOKLADY.ID_Kontakt in Doklad mode.
	''' </summary>
	Private iIDKontakt As Integer = -1
	''' <summary>
	''' Stays False until the constructor's own Nacist call has run. The date pickers and the
	''' checkbox check it, so setting their values during construction does not start an extra
	''' reload.
	''' </summary>
	Private iLoaded As Boolean = False

	''' <summary>
	''' Chooses which table the target ID refers to, which date column is shown and sorted on, and
	''' which header and type filter the source query uses.
	''' </summary>
	Public Enum TypZobrazeni
		_NA = -1
		Vydejka = 1
		Doklad = 2
	End Enum

	Private iZobrazit As TypZobrazeni = TypZobrazeni._NA

	''' <summary>
	''' Order matters here. The date pickers must hold values and the fields must be assigned before
	''' Nacist runs, because both queries read them.
	''' </summary>
	Public Sub New(ByVal IDDokument As Integer, ByVal IDKontakt As Integer, ByVal Zobrazit As TypZobrazeni)

		' This call is required by the designer.
		InitializeComponent()
		' Default range is the last three months up to today. For example, opening on 15.06 gives
		' 15.03 to 15.06, and the query widens the end to 23:59:59 of that day.
		dt_FromDokl.Value = Now.AddMonths(-3)
		dt_ToDokl.Value = Now

		' Add any initialization after the InitializeComponent() call.
		Core.NETCore.SystemResources.ResourceManager.RegisterForm(Me)

		iIDDokument = IDDokument
		iIDKontakt = IDKontakt

		iZobrazit = Zobrazit

		Select Case iZobrazit
			Case TypZobrazeni.Doklad
				Dim Zkratka As String = ""
				' Only kinds 1, 6 and 8 get a prefix. Any other kind leaves Zkratka empty, so the
				' label reads "Položky dokladu:  - " followed by the number.
				Select Case Core.NETCore.Doklady.UniversalController.Druh(IDDokument)
					Case 1 : Zkratka = "FA"
					Case 6 : Zkratka = "P"
					Case 8 : Zkratka = "D"
				End Select
				lblDocumentInfo.Text = "Položky dokladu: " & Zkratka & " - " & Doklady.Vydane.Doklad.CisloDokladu(IDDokument)
			Case TypZobrazeni.Vydejka
				lblDocumentInfo.Text = "Položky výdejky: " & Warehouse.Vydejka.Cislo(IDDokument)
		End Select

		Nacist()

		iLoaded = True
	End Sub

	''' <summary>
	''' Full refresh: the source grid, then the target grid, then the visibility of the search
	''' buttons.
	''' </summary>
	Private Sub Nacist()
		Nacist_Vydejky()
		Nacist_Polozky()
		SetSearchLayout()
	End Sub

	''' <summary>
	''' Builds and starts the source-grid query. Exceptions are passed to the shared error handler,
	''' so a failure here leaves the grid as it was.
	''' </summary>
	Public Sub Nacist_Vydejky()
		Try
			Dim sqlString As String


			' One row per item line with a positive issued quantity, joined to its slip
			' (DOKLADY_Prijemky aliased Vydejky), its document header, the contact name and the
			' product data. Returns are lines with negative Mnozstvi_Vydej that point back through
			' ID_OriginItem. Their absolute values are summed and subtracted, so an issue of 10
			' with returns of -3 and -2 shows 5. With chkMinusem checked, fully returned lines
			' (net 0 or less) are dropped as well. Datum comes from DOKLADY or Vydejky depending
			' on the mode, but keeps the name the sort and layout expect.
			sqlString = "SELECT " & _
											"     Vydejky.ID, " & _
												 "               DOKLADY_Polozky.ID as IDPolozka , " & _
												"                Vydejky.ID_Dodavatel as ID_Kontakt, " & _
												" " & _
												"                Vydejky.ID_Sklad, " & _
												"                Vydejky.ID_Stredisko, " & _
												"                Vydejky.Cislo as Vydejka, " & _
												"               Vydejky.Poznamka as Vydejka_Poznamka, " & _
												" " & _
												"                DOKLADY.Cislo_Dokladu, " & _
												"               v_KONTAKTY_Nazev.Nazev as Nazev_Firmy, " & _
												" " & _
												"                " & IIf(iZobrazit = TypZobrazeni.Doklad, " DOKLADY.Datum,  ", " Vydejky.Datum, ") & " " & _
												"               DOKLADY_CIS_Typy.Nazev AS TypDokladu,  " & _
												"               DOKLADY_CIS_Druhy.Nazev AS DruhDokladu,  " & _
												"               DOKLADY_CIS_Druhy.Zkratka AS DruhDokladu_Zkratka, " & _
												"               DOKLADY.ID_FormaUhrady, " & _
												"               v_DOKLADY_Polozky_Vydej.FullItemName  AS Kod_Zbozi,  " & _
												"               LTRIM(std_Produkty.Nazev_Polozky + N' ' + ISNULL(DOKLADY_Polozky.Nazev_2, N'')) AS Nazev , " & _
												"				DOKLADY_Polozky.Mnozstvi_Vydej - abs(isnull(VracenePolozky.MnozstviVracene,0.0)) as Mnozstvi_Vydej ,  " & _
												"               DOKLADY_Polozky.Cena_MJ_PoSleve  " & _
												"FROM     DOKLADY_Polozky with (nolock)  " & _
												"               LEFT JOIN " & _
												"				DOKLADY_Prijemky  Vydejky with (nolock) ON Vydejky.ID=DOKLADY_Polozky.ID_Prijemka " & _
												"               LEFT JOIN " & _
												"                DOKLADY  with (nolock)  ON DOKLADY_Polozky.ID_Doklad=DOKLADY.ID " & _
												"				" & _
												"				LEFT JOIN " & _
												"				v_DOKLADY_Polozky_Vydej with (nolock) ON v_DOKLADY_Polozky_Vydej.ID=DOKLADY_Polozky.ID " & _
												"               LEFT JOIN " & _
												"               DOKLADY_CIS_Druhy ON DOKLADY.ID_DruhDokladu = DOKLADY_CIS_Druhy.ID " & _
												"               LEFT OUTER JOIN " & _
												"               DOKLADY_CIS_Typy ON DOKLADY.ID_TypDokladu = DOKLADY_CIS_Typy.ID " & _
												"               LEFT OUTER JOIN " & _
												"               (SELECT DISTINCT ID_Doklad FROM DOKLADY_Uhrady with (nolock)) DOKLADY_Uhrady ON DOKLADY.ID = DOKLADY_Uhrady.ID_Doklad " & _
												"               LEFT OUTER JOIN " & _
												"               v_KONTAKTY_Nazev with (nolock)  ON DOKLADY.ID_Kontakt = v_KONTAKTY_Nazev.ID " & _
												"               LEFT OUTER JOIN " & _
												"               SKLAD_PRODUKTY  with (nolock) ON SKLAD_Produkty.ID = DOKLADY_Polozky.ID_Produkt " & _
												"               LEFT OUTER JOIN " & _
												"               SYSTEM_Kontakty Dodavatele  with (nolock) ON SKLAD_Produkty.ID_Dodavatel = Dodavatele.ID " & _
												"               LEFT OUTER JOIN " & _
												"               a_Ciselnik  with (nolock) ON DOKLADY_Polozky.ID_MJednotka = a_Ciselnik.ID " & _
												"               LEFT OUTER JOIN " & _
												"               std_Produkty  with (nolock) ON SKLAD_Produkty.ID_Parent = std_Produkty.ID " & _
												"				LEFT JOIN " & _
												"				(SELECT Sum(abs(Mnozstvi_Vydej))  as MnozstviVracene , ID_OriginItem FROM DOKLADY_Polozky with (nolock) " & _
												" WHERE Mnozstvi_Vydej < 0 GROUP BY ID_OriginItem ) VracenePolozky " & _
												"				ON DOKLADY_Polozky.ID= VracenePolozky.ID_OriginItem " & _
												"               LEFT OUTER JOIN " & _
												"               DOKLADY_Polozky_Typy with (nolock) ON DOKLADY_Polozky.ID_Typ = DOKLADY_Polozky_Typy.ID " & _
												"" & IIf(chkMinusem.Checked = True, " WHERE DOKLADY_Polozky.Mnozstvi_Vydej - abs(isnull(VracenePolozky.MnozstviVracene,0.0)) > 0 AND DOKLADY_Polozky.Mnozstvi_Vydej >0.0 ", " WHERE DOKLADY_Polozky.Mnozstvi_Vydej>0.0 ")

			' The mode condition is appended with AND onto the WHERE chosen above. The dates come
			' from the pickers, cover whole days and are written as dd.MM.yyyy text.
			Select Case iZobrazit
				Case TypZobrazeni.Vydejka
					' Slip mode keeps only slips with ID_Typ 2 whose ID_Dodavatel is the contact.
					sqlString = sqlString & " AND  Vydejky.ID_Typ=2 AND Vydejky.ID_Dodavatel=" & iIDKontakt & " AND Vydejky.Datum >=' " & Format(dt_FromDokl.Value, "dd.MM.yyyy") & " 00:00:00' AND Vydejky.Datum <=' " & Format(dt_ToDokl.Value, "dd.MM.yyyy") & " 23:59:59' "
				Case TypZobrazeni.Doklad
					' Document mode keeps only documents of type TypDokladu_Vydejka for the
					' contact.
					sqlString = sqlString & " AND  DOKLADY.ID_TypDokladu=" & TypDokladu_Vydejka & " AND DOKLADY.ID_Kontakt=" & iIDKontakt & " AND DOKLADY.Datum >=' " & Format(dt_FromDokl.Value, "dd.MM.yyyy") & " 00:00:00' AND DOKLADY.Datum <=' " & Format(dt_ToDokl.Value, "dd.MM.yyyy") & " 23:59:59' "
			End Select

			' Single quotes are doubled so the text stays inside the SQL literal.
			Dim Hledat As String = Replace(txtSearch.Text, "'", "''")
			' Prefix match on slip number, item code or slip note. With an empty search every
			' pattern is '%', which matches any non-NULL value, so only rows where all three are
			' NULL drop out.
			sqlString = "SELECT * FROM (" & sqlString & ") DTBL WHERE Vydejka like '" & Hledat & "%' " & " OR Kod_Zbozi like '" & Hledat & "%' " & " OR Vydejka_Poznamka like '" & Hledat & "%' "
			' Sorting is done in an outer wrapper, so the newest dates come first after filtering.
			sqlString = "SELECT * FROM (" & sqlString & ") DTBL ORDER BY   Datum Desc "

			' Loading is handed to the grid. OnAsyncLoadStart and OnAsyncLoadEnd, handled below,
			' disable and re-enable the filters around it.
			Grd.LoadDataAsync(sqlString, True, Me)

		Catch ex As Exception
			Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
		End Try

	End Sub

	Private Sub Grd_P_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
		Try
			e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
			e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

			With e.Layout.Bands(0)
				' Columns 0 to 4 are hidden by position, which by the SELECT order means ID,
				' IDPolozka, ID_Kontakt, ID_Sklad and ID_Stredisko. Reordering the SELECT would
				' hide different columns. IDPolozka stays in the row data, and btnAdd reads it.
				.Columns(0).Hidden = True
				.Columns(1).Hidden = True
				.Columns(2).Hidden = True
				.Columns(3).Hidden = True
				.Columns(4).Hidden = True


				.Columns("Cislo_Dokladu").Hidden = False
				.Columns("Nazev_Firmy").Hidden = True
				.Columns("Datum").Hidden = False
				.Columns("TypDokladu").Hidden = True
				.Columns("DruhDokladu").Hidden = True
				.Columns("DruhDokladu_Zkratka").Hidden = False

				.Columns("ID_FormaUhrady").Hidden = True
				.Columns("Nazev").Hidden = True

				.Columns("DruhDokladu_Zkratka").Header.VisiblePosition = 1
				.Columns("DruhDokladu_Zkratka").Width = 70

				.Columns("Cislo_Dokladu").Header.Caption = "Číslo" & vbCrLf & "dokladu"
				.Columns("Nazev_Firmy").Header.Caption = Translator.LocalizedString(1005)
				.Columns("Datum").Header.Caption = "Datum" & vbCrLf & "výdeje"
				.Columns("TypDokladu").Header.Caption = Translator.LocalizedString(1010)
				.Columns("DruhDokladu").Header.Caption = Translator.LocalizedString(1011)
				.Columns("DruhDokladu_Zkratka").Header.Caption = " "
				.Columns("ID_FormaUhrady").Header.Caption = ""
				.Columns("Kod_Zbozi").Header.Caption = "Položka"
				.Columns("Nazev").Header.Caption = "Popis položky"
				.Columns("Mnozstvi_Vydej").Header.Caption = "Množství"
				.Columns("Cena_MJ_PoSleve").Header.Caption = "Cena za MJ"
				.Columns("Vydejka").Header.Caption = "Číslo" & vbCrLf & "výdejky"
				.Columns("Vydejka_Poznamka").Header.Caption = "Poznámka" & vbCrLf & "(Výdejka)"
				.Columns("Kod_Zbozi").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
				.Columns("Datum").Format = "dd.MM.yyyy"
				.Columns("Mnozstvi_Vydej").Format = "#0.00"
				.Columns("Cena_MJ_PoSleve").Format = "# ### ##0.00"
				.Columns("Datum").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
				.Columns("Mnozstvi_Vydej").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
				.Columns("Cena_MJ_PoSleve").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

				.Columns("DruhDokladu_Zkratka").Width = 40
				.Columns("Datum").Width = 80
				.Columns("Kod_Zbozi").Width = 320
				.Columns("Cislo_Dokladu").Width = 80
				.Columns("Vydejka").Width = 80
				.Columns("Mnozstvi_Vydej").Width = 65
				.Columns("Cena_MJ_PoSleve").Width = 65

				' The final left-to-right order is date, item, slip number, kind abbreviation,
				' document number, quantity and price.
				.Columns("Datum").Header.VisiblePosition = 0
				.Columns("Kod_Zbozi").Header.VisiblePosition = 1
				.Columns("Vydejka").Header.VisiblePosition = 2
				.Columns("DruhDokladu_Zkratka").Header.VisiblePosition = 3

				.Columns("Cislo_Dokladu").Header.VisiblePosition = 4
				.Columns("Mnozstvi_Vydej").Header.VisiblePosition = 5
				.Columns("Cena_MJ_PoSleve").Header.VisiblePosition = 6


				' The slip note appears as blue preview text of up to 10 lines under each row. Its
				' column is then hidden, and the preview still reads the field.
				.AutoPreviewEnabled = True
				.AutoPreviewField = "Vydejka_Poznamka"
				.AutoPreviewMaxLines = 10
				.Override.RowPreviewAppearance.ForeColor = System.Drawing.Color.RoyalBlue

				.AutoPreviewIndentation = 15

				.Columns("Vydejka_Poznamka").Hidden = True


			End With

		Catch
			' A column name missing from the result set throws here, and the remaining layout
			' steps are skipped.
			Ixleza.Controls.UI.MsgboxTranslated(Err.Description)
		End Try
	End Sub

	Private Sub Grd_AfterSelectChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles Grd.AfterSelectChange
		Set_Tlacitka()
	End Sub

	Private Sub Grd_Produkty_AfterSelectChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles Grd.AfterSelectChange
		Set_Tlacitka()
	End Sub

	Private Sub dt_FromDokl_AfterCloseUp(ByVal sender As Object, ByVal e As EventArgs) Handles dt_FromDokl.AfterCloseUp
		If iLoaded = False Then Exit Sub
		Nacist()
	End Sub

	Private Sub dt_FromDokl_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles dt_FromDokl.ValueChanged

	End Sub

	Private Sub dt_ToDokl_AfterCloseUp(ByVal sender As Object, ByVal e As EventArgs) Handles dt_ToDokl.AfterCloseUp
		If iLoaded = False Then Exit Sub
		Nacist()
	End Sub

	Private Sub dt_ToDokl_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles dt_ToDokl.ValueChanged

	End Sub

	''' <summary>
	''' Add is enabled only while source rows are selected, and Remove only while target rows are
	''' selected. The method is called after selection, mouse, key and load events so the buttons
	''' follow the current selection.
	''' </summary>
	Private Sub Set_Tlacitka()

		'------------------------------------------------------------------------------------------------------------------------------
		If Grd.Selected.Rows.Count > 0 Then
			btnAdd.Enabled = True
		Else
			btnAdd.Enabled = False
		End If
		'------------------------------------------------------------------------------------------------------------------------------

		'------------------------------------------------------------------------------------------------------------------------------
		If Grd_Polozky_Dobropis.Selected.Rows.Count > 0 Then
			btnRemove.Enabled = True
		Else
			btnRemove.Enabled = False
		End If
		'------------------------------------------------------------------------------------------------------------------------------


	End Sub

	Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown
		Set_Tlacitka()
	End Sub

	Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
		Set_Tlacitka()
	End Sub

	Public Sub Nacist_Polozky()
		' Without a valid target (ID below 1) there is nothing to list. This return comes before
		' the cursor change, so nothing has to be restored.
		If iIDDokument < 1 Then Return
		' DoEvents before and after the cursor change lets the wait cursor repaint before the
		' synchronous query blocks the UI thread.
		System.Windows.Forms.Application.DoEvents()
		Me.Cursor = Cursors.WaitCursor
		Core.NETCore.UserInterface.MainForm.GetNew().SetCursor(Cursors.WaitCursor)
		System.Windows.Forms.Application.DoEvents()
		Try

			Dim sqlString As String
			Dim dtTbl As SqlClient.SqlDataAdapter
			Dim dtSet As DataSet
			' Lists the target's lines, filtered by ID_Prijemka or ID_Doklad depending on the
			' mode. Lines with a non-NULL ID_PolozkaZdroj other than -1 are left out. Products are
			' SKLAD_Produkty rows at ID_Level 2, and their groups are the ID_Level 1 rows reached
			' through ID_Parent. The displayed name joins SKLAD_CIS_Nazvy.Nazev and the group's
			' Nazev_2 with a space, trimmed on the left.
			sqlString = "SELECT " & _
												"     DOKLADY_Polozky.ID, " & _
																"           DOKLADY_Polozky.ID_Prijemka, " & _
																"            DOKLADY_Polozky.ID_Produkt, " & _
																"            DOKLADY_Polozky.ID_SkladKarta, " & _
																"           DOKLADY_Polozky.ID_DodaciList , " & _
																"            DOKLADY_Polozky.ID_Doklad, " & _
																"           DOKLADY_Polozky.ID_Typ, " & _
																"           DOKLADY_Polozky.PrijmutoNaSklad, " & _
																"           OBJEDNAVKY.ID as ID_Objednavka , " & _
																"           v_DOKLADY_Polozky_Vydej.FullItemName  AS Kod_Skupiny, " & _
																"             ISNULL(SYSTEM_Kontakty.JeDodavatel_Zkratka, '')  as Dodavatel, " & _
																"           Produkty.Kod_Zbozi AS Kod_Produktu,  " & _
																"            Skupiny.TecDoc_BrandName AS Znacka ,  " & _
																"            ltrim(isnull(SKLAD_CIS_Nazvy.Nazev,'') + ' ' + isnull(Skupiny.Nazev_2,'')) as Nazev_Polozky,  " & _
																"            DOKLADY_Polozky.Mnozstvi_Vydej , " & _
																"            a_Ciselnik.Val_3 AS MJednotka_Zkratka,  " & _
																"            DOKLADY_Polozky.Cena_MJ_PoSleve,  " & _
																"            DOKLADY_Polozky.Cena_Celkem_PoSleve, " & _
																"           a_Ciselnik.Val_4 AS MJednotka_Format  " & _
											"FROM       DOKLADY_Polozky " & _
																"           LEFT JOIN " & _
																"           (SELECT * FROM SKLAD_Produkty with (nolock) WHERE ID_Level=2) Produkty ON Produkty.ID=DOKLADY_Polozky.ID_Produkt " & _
																"				LEFT JOIN " & _
																"				v_DOKLADY_Polozky_Vydej with (nolock) ON v_DOKLADY_Polozky_Vydej.ID=DOKLADY_Polozky.ID " & _
																"           LEFT JOIN " & _
																"           (SELECT * FROM SKLAD_Produkty with (nolock) WHERE ID_Level=1) Skupiny ON Skupiny.ID=Produkty.ID_Parent " & _
																"           LEFT JOIN " & _
																"           SYSTEM_Kontakty with (nolock) ON SYSTEM_Kontakty.ID=Produkty.ID_Dodavatel " & _
																"           LEFT JOIN " & _
																"           SKLAD_CIS_Nazvy with (nolock) ON SKLAD_CIS_Nazvy.ID=Skupiny.ID_Nazev " & _
																"           LEFT JOIN " & _
																"           a_Ciselnik with (nolock) ON DOKLADY_Polozky.ID_MJednotka = a_Ciselnik.ID " & _
																"           LEFT JOIN " & _
																"           DOKLADY with (nolock) ON DOKLADY.ID=DOKLADY_Polozky.ID_Doklad " & _
																"           LEFT OUTER JOIN " & _
																"           DOKLADY_CIS_Druhy  with (nolock) " & _
																"           ON DOKLADY_CIS_Druhy.ID = DOKLADY.ID_DruhDokladu   " & _
																"           LEFT JOIN OBJEDNAVKY ON OBJEDNAVKY.ID= DOKLADY_Polozky.ID_Objednavka " & _
																"           WHERE      " & IIf(iZobrazit = TypZobrazeni.Vydejka, " DOKLADY_Polozky.ID_Prijemka=" & iIDDokument & " ", " DOKLADY_Polozky.ID_Doklad=" & iIDDokument & " ") & " AND " & _
																"           isnull(DOKLADY_Polozky.ID_PolozkaZdroj,-1) = -1 "

			' A new DataSet is filled and bound on every call, so the grid shows only the latest
			' result.
			dtSet = New DataSet
			dtTbl = New SqlClient.SqlDataAdapter(sqlString, Database.Connection)
			dtTbl.Fill(dtSet, "Tbl")
			Grd_Polozky_Dobropis.SetDataBinding(dtSet, "Tbl")
			Database.Close(dtTbl)
			' Runs after the rebind so Remove reflects the selection in the new data.
			Set_Tlacitka()

		Catch ex As Exception
			Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
		End Try

		' Placed after the Try block, so the cursors are restored whether or not the fill failed.
		System.Windows.Forms.Application.DoEvents()
		Me.Cursor = Cursors.Default
		Core.NETCore.UserInterface.MainForm.GetNew().SetCursor(Cursors.Default)
		System.Windows.Forms.Application.DoEvents()
	End Sub

	Private Sub Grd_Polozky_Dobropis_AfterSelectChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles Grd_Polozky_Dobropis.AfterSelectChange

	End Sub

	Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd_Polozky_Dobropis.InitializeLayout

		e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
		' Extended selection lets several target lines be selected at once.
		e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended

		e.Layout.Bands(0).ColHeaderLines = 2
		e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
		'------------------------------------------------------------------------------------------------------------------------------------------------------------------
		' Změna hlavniček sloupců a šířek 
		'------------------------------------------------------------------------------------------------------------------------------------------------------------------
		Try
			' Hides the nine leading ID and flag columns by position, from ID through
			' ID_Objednavka, so these lines depend on the SELECT order in Nacist_Polozky.
			e.Layout.Bands(0).Columns(0).Hidden = True
			e.Layout.Bands(0).Columns(1).Hidden = True
			e.Layout.Bands(0).Columns(2).Hidden = True
			e.Layout.Bands(0).Columns(3).Hidden = True
			e.Layout.Bands(0).Columns(4).Hidden = True
			e.Layout.Bands(0).Columns(5).Hidden = True
			e.Layout.Bands(0).Columns(6).Hidden = True
			e.Layout.Bands(0).Columns(7).Hidden = True
			e.Layout.Bands(0).Columns(8).Hidden = True

			e.Layout.Bands(0).Columns("MJednotka_Format").Hidden = True
			e.Layout.Bands(0).Columns("MJednotka_Zkratka").Hidden = False
			e.Layout.Bands(0).Columns("Kod_Produktu").Hidden = True
			e.Layout.Bands(0).Columns("Znacka").Hidden = True
			e.Layout.Bands(0).Columns("Nazev_Polozky").Hidden = True

			e.Layout.Bands(0).Columns("Kod_Skupiny").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
			e.Layout.Bands(0).Columns("Kod_Produktu").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
			e.Layout.Bands(0).Columns("Znacka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
			e.Layout.Bands(0).Columns("Nazev_Polozky").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
			e.Layout.Bands(0).Columns("Mnozstvi_Vydej").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
			e.Layout.Bands(0).Columns("Cena_MJ_PoSleve").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
			e.Layout.Bands(0).Columns("Cena_Celkem_PoSleve").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

			e.Layout.Bands(0).Columns("Mnozstvi_Vydej").Format = "#0.00"
			e.Layout.Bands(0).Columns("Cena_MJ_PoSleve").Format = "# ### ##0.00"
			e.Layout.Bands(0).Columns("Cena_Celkem_PoSleve").Format = "# ### ##0.00"

			e.Layout.Bands(0).Columns("Kod_Skupiny").Header.Caption = "Číslo skupiny" & vbCrLf & "(katalogové číslo)"
			e.Layout.Bands(0).Columns("Dodavatel").Header.Caption = "Dodavatel"
			e.Layout.Bands(0).Columns("Kod_Produktu").Header.Caption = "Číslo produktu" & vbCrLf & "(skladové číslo)"
			e.Layout.Bands(0).Columns("Znacka").Header.Caption = "Výrobce/značka"
			e.Layout.Bands(0).Columns("Nazev_Polozky").Header.Caption = Translator.LocalizedString(665) & vbCrLf & Translator.LocalizedString(667)
			e.Layout.Bands(0).Columns("Mnozstvi_Vydej").Header.Caption = Translator.LocalizedString(668)
			e.Layout.Bands(0).Columns("Cena_MJ_PoSleve").Header.Caption = Translator.LocalizedString(669) & vbCrLf & Translator.LocalizedString(670)
			e.Layout.Bands(0).Columns("Cena_Celkem_PoSleve").Header.Caption = Translator.LocalizedString(671) & vbCrLf & Translator.LocalizedString(672)
			e.Layout.Bands(0).Columns("MJednotka_Zkratka").Header.Caption = Translator.LocalizedString(673)

			e.Layout.Bands(0).Columns("Kod_Skupiny").Width = 320
			' Shows group code, supplier, quantity, unit price and line total first. The unit
			' abbreviation stays visible but narrow.
			e.Layout.Bands(0).Columns("Kod_Skupiny").Header.VisiblePosition = 0
			e.Layout.Bands(0).Columns("Dodavatel").Header.VisiblePosition = 1
			e.Layout.Bands(0).Columns("Mnozstvi_Vydej").Header.VisiblePosition = 2
			e.Layout.Bands(0).Columns("Cena_MJ_PoSleve").Header.VisiblePosition = 3
			e.Layout.Bands(0).Columns("Cena_Celkem_PoSleve").Header.VisiblePosition = 4

			e.Layout.Bands(0).Columns("MJednotka_Zkratka").Width = 25
			e.Layout.Bands(0).Columns("Dodavatel").Width = 50
			e.Layout.Bands(0).Columns("Kod_Skupiny").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
			e.Layout.Bands(0).Columns("Kod_Skupiny").CellAppearance.FontData.Name = "Tahoma"
			e.Layout.Bands(0).Columns("Kod_Produktu").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
			e.Layout.Bands(0).Columns("Kod_Produktu").CellAppearance.FontData.Name = "Tahoma"
		Catch
			' As in the source grid, a missing column name stops the layout at that point and
			' shows the error text.
			Ixleza.Controls.UI.MsgboxTranslated(Err.Description)
		End Try

	End Sub

	Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd_Polozky_Dobropis.InitializeRow
		Try

		Catch

		End Try
	End Sub


	Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
		Me.Close()
	End Sub

	Private Sub Grd_Polozky_Doklad_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
		Set_Tlacitka()
	End Sub


	Private Sub Grd_Polozky_Doklad_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
		Set_Tlacitka()
	End Sub

	Private Sub Grd_Polozky_Dobropis_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd_Polozky_Dobropis.MouseDown
		Set_Tlacitka()
	End Sub

	Private Sub Grd_Polozky_Dobropis_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd_Polozky_Dobropis.MouseUp
		Set_Tlacitka()
	End Sub

	''' <summary>
	''' Copies each selected source row into the target, then reloads both grids so they show
	''' whatever the copies wrote. An exception partway through leaves the earlier rows copied and
	''' skips the reload.
	''' </summary>
	Private Sub UltraButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
		Try

			Dim PocetVybranychRadku As Integer
			For PocetVybranychRadku = 0 To Grd.Selected.Rows.Count - 1
				Select Case iZobrazit
					Case TypZobrazeni.Vydejka
						' In slip mode the target ID goes in the later slip argument and the
						' document argument is -1. In document mode, below, the two are swapped.
						' The checkbox state and the nmProcenta value are passed through
						' unchanged.
						Doklady.Vydane.Polozka.CopyItemOut(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, Grd.Selected.Rows(PocetVybranychRadku).Cells("IDPolozka").Value, -1, chkMinusem.Checked, iIDDokument, False, nmProcenta.Value, -1, -1, Nothing)
					Case TypZobrazeni.Doklad
						Doklady.Vydane.Polozka.CopyItemOut(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, Grd.Selected.Rows(PocetVybranychRadku).Cells("IDPolozka").Value, iIDDokument, chkMinusem.Checked, -1, False, nmProcenta.Value, -1, -1, Nothing)
				End Select
			Next
			Nacist_Polozky()
			Nacist_Vydejky()

		Catch ex As Exception
			Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodInfo.GetCurrentMethod)
		End Try
	End Sub

	''' <summary>
	''' After Delete, the source grid is reloaded.
	''' </summary>
	Private Sub UltraButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
		Delete()

		Nacist_Vydejky()
	End Sub

	Private Sub Delete()
		Exit Sub ' LZe nyni smazat polozku pouze v prislusnem dodaciho listu
		Dim Smazano As Boolean = False
		If Smazano = True Then Exit Sub
		If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(362) Then Exit Sub

		' Kontrola doklady generované z naskladňovacího dokladu
		If Warehouse.Polozka.IDDoklad(Grd_Polozky_Dobropis.Selected.Rows(0).Cells("ID").Value) > 0 Then
			Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(889), MsgBoxStyle.Information)
			Exit Sub
		End If

		' Kontrola, zda se nejedná o uzamčenou účetní periodu
		If iZobrazit = TypZobrazeni.Vydejka AndAlso Warehouse.Vydejka.IsPeriodLocked(iIDDokument) = True Then
			Ixleza.Controls.UI.MsgboxTranslated("Položku výdejky nelze odstranit. Výdejka se nachází v uzamčené účetní periodě.", MsgBoxStyle.Information)
			Exit Sub
		End If

		If Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(890), MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
		Try
			Dim PocetVybranychRadku As Integer
			For PocetVybranychRadku = 0 To Grd_Polozky_Dobropis.Selected.Rows.Count - 1
				Warehouse.Vydejka.DeleteItem(Val(Grd_Polozky_Dobropis.Selected.Rows(PocetVybranychRadku).Cells("ID").Value & ""), False)
			Next
			Nacist_Polozky()
		Catch
			Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(891) & Err.Description, MsgBoxStyle.Exclamation)
		End Try

	End Sub

	Private Sub txtSearch_EditorButtonClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtSearch.EditorButtonClick
		' The keys "find" and "clear" must match the editor buttons that SetSearchLayout toggles.
		' Clear empties the text and reloads, which restores the unfiltered list for the date
		' range.
		Select Case e.Button.Key
			Case "find"
				Nacist_Vydejky()
			Case "clear"
				txtSearch.Text = ""
				Nacist_Vydejky()
		End Select
	End Sub

	Private Sub txtSearch_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSearch.KeyPress
		' Only Enter (character 13) starts a search. Other keys just edit the text, and
		' ValueChanged updates the buttons.
		If Asc(e.KeyChar) <> 13 Then Exit Sub
		Nacist_Vydejky()

	End Sub

	Private Sub txtSearch_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSearch.ValueChanged
		SetSearchLayout()

	End Sub

	''' <summary>
	''' Find is always shown, and clear only while there is text to clear.
	''' </summary>
	Private Sub SetSearchLayout()

		txtSearch.ButtonsRight.Item("find").Visible = True
		If txtSearch.Text.Length > 0 Then
			txtSearch.ButtonsRight.Item("clear").Visible = True
		Else
			txtSearch.ButtonsRight.Item("clear").Visible = False
		End If

	End Sub

	''' <summary>
	''' The checkbox changes the WHERE clause of the source query, so the whole form is reloaded
	''' once construction has finished.
	''' </summary>
	Private Sub chkMinusem_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMinusem.CheckedChanged
		If iLoaded = False Then Exit Sub
		Nacist()
	End Sub

	Private Sub Grd_OnAsyncLoadStart() Handles Grd.OnAsyncLoadStart
		' Locks the filters and the tool panel while the source grid loads, so no further reload
		' can be started from them until OnAsyncLoadEnd.
		txtSearch.Enabled = False
		dt_ToDokl.Enabled = False
		dt_FromDokl.Enabled = False
		pnTools.Enabled = False
	End Sub

	Private Sub Grd_OnAsyncLoadEnd() Handles Grd.OnAsyncLoadEnd
		txtSearch.Enabled = True
		dt_ToDokl.Enabled = True
		dt_FromDokl.Enabled = True
		pnTools.Enabled = True
		' The source rows have just been replaced, so the Add button is re-evaluated against the
		' new selection.
		Set_Tlacitka()
	End Sub

	Private Sub dt_FromDokl_BeforeDropDown(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles dt_FromDokl.BeforeDropDown

	End Sub

	Private Sub dt_ToDokl_BeforeDropDown(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles dt_ToDokl.BeforeDropDown

	End Sub
End Class
