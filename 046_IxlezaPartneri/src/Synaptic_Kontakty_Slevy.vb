' Shows and edits one customer's discounts for one supplier and price level as a four-level grid
' tree: an overall row, then product groups, subgroups and assortments. The public Nacist stores
' the customer, supplier, price level and area IDs in fields. The private Nacist builds four
' queries from those fields, fills one DataSet table per level, links the tables by ID and
' ID_Parent, and binds the grid. InitializeRow then works out each row's total discount from the
' base discount in SYSTEM_Kontakty_Ceny and the extra discount in SYSTEM_Kontakty_Slevy, taking a
' value from the parent row where none is set. Toolbar actions open an edit dialog or delete the
' selected row's extra discount and then reload the grid, and selection changes raise
' event_OnIDChange.
Imports Core.NETCore
Imports Ixleza.Controls
Imports System.Data.SqlClient
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars

Public Class Synaptic_Kontakty_Slevy

	''' <summary>
	''' These hold the customer, price level, supplier and area IDs last passed to the public
	''' Nacist, and stay -1 until then. Every query concatenates them straight in. iIDArea is
	''' compared with isnull(ID_Area,-1), so -1 matches price rows that have no area.
	''' </summary>
	Dim iIDZakaznik As Integer = -1
	Dim iIDHladina As Integer = -1
	Dim iIDDodavatel As Integer = -1
	Dim iIDArea As Integer = -1

	''' <summary>
	''' These hold the row ID and band index of the selection, saved just before a reload so that
	''' InitializeRow can reselect the same row in the new data. Nacist resets both to -1 when the
	''' reload ends, on success or failure.
	''' </summary>
	Dim SelectedID As Integer = -1
	Dim SelectedBandID As Integer = -1

	''' <summary>
	''' This entry point sets the context and reloads. The supplier ID and area are stored before
	''' the reload, and the price level is stored after the comparison below.
	''' </summary>
	Public Sub Nacist(ByVal IDZakaznik As Integer, ByVal IDDodavatel As Integer, ByVal IDHladina As Integer, ByVal IDArea As Integer)
		iIDZakaznik = IDZakaznik
		iIDDodavatel = IDDodavatel
		iIDArea = IDArea

		' The comparison runs only when a price level was already set (not -1) and the new one
		' differs. iIDHladina still holds the old level here, which is why it is assigned only
		' after this check.
		If Not (IDHladina = iIDHladina) And iIDHladina <> -1 Then
			ControlNextSetting(iIDHladina, IDHladina)
		End If

		iIDHladina = IDHladina

		Nacist()

	End Sub

	''' <summary>
	''' This method rebuilds the whole tree from the current ID fields. DoEvents around the cursor
	''' changes lets the wait cursor paint before the queries block the UI thread.
	''' </summary>
	Private Sub Nacist()
		Application.DoEvents()
		Me.Cursor = Cursors.WaitCursor
		Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
		Application.DoEvents()
		Try

			' Layout is suspended while the data source is replaced. Both the success path and the
			' Catch resume it.
			Grd.SuspendLayout()

			' The selection is saved before rebinding, because SetDataBinding discards the old
			' rows. InitializeRow compares each new row against these values.
			If Grd.Selected.Rows.Count = 1 Then
				SelectedID = Grd.Selected.Rows(0).Cells("ID").Value
				SelectedBandID = Grd.Selected.Rows(0).Band.Index
			End If


			Dim SQL As String
			' This is a one-row query for the overall band, with ID -1, which is the ID_Parent
			' that every level-0 row uses. HasIndiv is 1 when an extra-discount row exists at
			' level Zadna with ID_Skupina -1. Rabat_Zaklad comes from the supplier's Zadna-level
			' price row for this area and falls back to the price level's own DiscountPercent.
			' Rabat_Navic falls back to 0. Rabat is a placeholder that InitializeRow fills.
			SQL = "SELECT   -1 as ID," & _
                  "            CASE WHEN isnull((SELECT SYSTEM_Kontakty_Slevy.ID FROM SYSTEM_Kontakty_Slevy WHERE ID_Hladina=" & iIDHladina & " AND " & _
                  "                       ID_Dodavatel=" & iIDDodavatel & " AND " & _
                  "                       ID_Zakaznik=" & iIDZakaznik & " AND " & _
                  "                       ID_Skupina_Typ=" & Core.NETCore.Produkty.Enums.UrovenSkladu.Zadna & " AND ID_Skupina=-1 ),0) > 0 THEN 1 ELSE 0 END as HasIndiv, " & _
                  "       @Nazev as Nazev, " & _
                  "       isnull((SELECT Rabat_Procenta from SYSTEM_Kontakty_Ceny " & _
                  "           WHERE       ID_Hladina=" & iIDHladina & " AND " & _
                  "                       ID_Kontakt=" & iIDDodavatel & " AND " & _
                  "                       ID_Skupina_Typ=" & Core.NETCore.Produkty.Enums.UrovenSkladu.Zadna & " AND isnull(ID_Area,-1)=" & iIDArea & "), " & Core.NETCore.Database.cSQLnum(Core.NETCore.PriceLevels.PriceLevel.DiscountPercent(iIDHladina)) & ") " & _
                  "       as Rabat_Zaklad, " & _
                  "       isnull((SELECT Rabat_Procenta from SYSTEM_Kontakty_Slevy " & _
                  "           WHERE       ID_Hladina=" & iIDHladina & " AND " & _
                  "                       ID_Dodavatel=" & iIDDodavatel & " AND " & _
                  "                       ID_Zakaznik=" & iIDZakaznik & " AND " & _
                  "                       ID_Skupina_Typ=" & Core.NETCore.Produkty.Enums.UrovenSkladu.Zadna & "),0.0) " & _
                  "       as Rabat_Navic , " & _
                  "       0.0 as Rabat " & _
                  ""


			' This query returns the top product groups (ID_Level 1) plus a '<není zařazeno>' row
			' with ID -1. Every row gets ID_Parent -1, so all of them hang under the overall row.
			' The left joins keep groups that have no price or discount row, and their missing
			' values become 0, which InitializeRow later replaces with the parent's value.
			Dim SQL_Skupiny_Level0 As String = _
               "SELECT      SKLAD_CIS_Produktoveskupiny.ID, " & _
               "            -1 as ID_Parent, " & _
               "           CASE WHEN isnull(SYSTEM_Kontakty_Slevy.ID,0) > 0 THEN 1 ELSE 0 END as HasIndiv, " & _
               "           SKLAD_CIS_Produktoveskupiny.Nazev, " & _
               "            isnull(SYSTEM_Kontakty_Ceny.Rabat_Procenta, 0.0) as Rabat_Zaklad, " & _
               "            isnull(SYSTEM_Kontakty_Slevy.Rabat_Procenta,0) as Rabat_Navic, " & _
               "            0.0 as Rabat " & _
               " FROM     " & _
               "      (" & _
     "SELECT ID,-1 as ID_Parent,Nazev, ID_Level FROM SKLAD_CIS_Produktoveskupiny " & _
     "UNION " & _
     "SELECT -1 as ID,-1 as ID_Parent,'<není zařazeno>' as Nazev, 1 as ID_Level " & _
 ") SKLAD_CIS_Produktoveskupiny " & _
             " LEFT OUTER JOIN " & _
               " (SELECT * from SYSTEM_Kontakty_Slevy WHERE     " & _
               "ID_Hladina=" & iIDHladina & " AND " & _
               "            ID_Dodavatel=" & iIDDodavatel & " AND " & _
               "            ID_Zakaznik=" & iIDZakaznik & " AND " & _
               "            ID_Skupina_Typ=" & Core.NETCore.Produkty.Enums.UrovenSkladu.Skupina & _
               "            ) SYSTEM_Kontakty_Slevy ON SKLAD_CIS_Produktoveskupiny.ID = SYSTEM_Kontakty_Slevy.ID_Skupina " & _
               "           LEFT OUTER JOIN " & _
               " (SELECT * from SYSTEM_Kontakty_Ceny WHERE     " & _
               "            ID_Hladina=" & iIDHladina & " AND " & _
               "            ID_Kontakt=" & iIDDodavatel & " AND " & _
               "            ID_Skupina_Typ=" & Core.NETCore.Produkty.Enums.UrovenSkladu.Skupina & _
               "  AND isnull(ID_Area,-1)=" & iIDArea & _
               "            ) SYSTEM_Kontakty_Ceny ON SKLAD_CIS_Produktoveskupiny.ID = SYSTEM_Kontakty_Ceny.ID_Skupina" & _
               " WHERE     " & _
               " SKLAD_CIS_Produktoveskupiny.ID_Level = 1" & _
               " ORDER BY  " & _
                " SKLAD_CIS_Produktoveskupiny.Nazev"

			' This query returns the subgroups (ID_Level 2), keyed to their group by ID_Parent,
			' with joins on type Podskupina. Its ID -1 row has ID_Parent -1, so it hangs under the
			' level-0 '<není zařazeno>' row.
			Dim SQL_Skupiny_Level1 As String = _
               "SELECT  SKLAD_CIS_Produktoveskupiny.ID, " & _
            "            SKLAD_CIS_Produktoveskupiny.ID_Parent, " & _
            "            CASE WHEN isnull(SYSTEM_Kontakty_Slevy.ID,0) > 0 THEN 1 ELSE 0 END as HasIndiv, " & _
           "SKLAD_CIS_Produktoveskupiny.Nazev, " & _
            "            isnull(SYSTEM_Kontakty_Ceny.Rabat_Procenta,0.0) as Rabat_Zaklad, " & _
            "            isnull(SYSTEM_Kontakty_Slevy.Rabat_Procenta,0) as Rabat_Navic, " & _
            "            0.0 as Rabat " & _
                " FROM     " & _
               "      (" & _
     "SELECT ID,ID_Parent,Nazev, ID_Level FROM SKLAD_CIS_Produktoveskupiny " & _
     "UNION " & _
     "SELECT -1 as ID,-1 as ID_Parent,'<není zařazeno>' as Nazev, 2 as ID_Level " & _
 ") SKLAD_CIS_Produktoveskupiny " & _
             "           LEFT OUTER JOIN " & _
               " (SELECT * from SYSTEM_Kontakty_Slevy WHERE     " & _
               "ID_Hladina=" & iIDHladina & " AND " & _
               "            ID_Dodavatel=" & iIDDodavatel & " AND " & _
               "            ID_Zakaznik=" & iIDZakaznik & " AND " & _
               "            ID_Skupina_Typ=" & Core.NETCore.Produkty.Enums.UrovenSkladu.Podskupina & _
               "            ) SYSTEM_Kontakty_Slevy ON SKLAD_CIS_Produktoveskupiny.ID = SYSTEM_Kontakty_Slevy.ID_Skupina " & _
               "           LEFT OUTER JOIN " & _
               " (SELECT * from SYSTEM_Kontakty_Ceny WHERE     " & _
               "            ID_Hladina=" & iIDHladina & " AND " & _
               "            ID_Kontakt=" & iIDDodavatel & " AND " & _
               "            ID_Skupina_Typ=" & Core.NETCore.Produkty.Enums.UrovenSkladu.Podskupina & _
               "  AND isnull(ID_Area,-1)=" & iIDArea & _
               "            ) SYSTEM_Kontakty_Ceny ON SKLAD_CIS_Produktoveskupiny.ID = SYSTEM_Kontakty_Ceny.ID_Skupina" & _
               " WHERE     " & _
               " SKLAD_CIS_Produktoveskupiny.ID_Level = 2" & _
               " ORDER BY  " & _
                " SKLAD_CIS_Produktoveskupiny.Nazev"


			' This query returns the assortments, with ID_Skupina aliased to ID_Parent so that
			' they attach to subgroups. It has no level filter. Its ID -1 row attaches to the
			' level-1 '<není zařazeno>' row.
			Dim SQL_Skupiny_Level2 As String = _
               "SELECT     SKLAD_CIS_Sortimenty.ID, " & _
               "            SKLAD_CIS_Sortimenty.ID_Skupina as ID_Parent, " & _
               "            CASE WHEN isnull(SYSTEM_Kontakty_Slevy.ID,0) > 0 THEN 1 ELSE 0 END as HasIndiv, " & _
               "           SKLAD_CIS_Sortimenty.Nazev, " & _
               "           isnull(SYSTEM_Kontakty_Ceny.Rabat_Procenta,0.0) as Rabat_Zaklad, " & _
               "            isnull(SYSTEM_Kontakty_Slevy.Rabat_Procenta,0) as Rabat_Navic, " & _
               "            0.0 as Rabat " & _
               " FROM     " & _
               "      (" & _
     "SELECT ID,ID_Skupina ,Nazev FROM SKLAD_CIS_Sortimenty " & _
     "UNION " & _
     "SELECT -1 as ID,-1 as ID_Skupina,'<není zařazeno>' as Nazev " & _
 ") SKLAD_CIS_Sortimenty " & _
               "            LEFT OUTER JOIN " & _
                " (SELECT * from SYSTEM_Kontakty_Slevy WHERE     " & _
                "ID_Hladina=" & iIDHladina & " AND " & _
                "            ID_Dodavatel=" & iIDDodavatel & " AND " & _
                "            ID_Zakaznik=" & iIDZakaznik & " AND " & _
                "            ID_Skupina_Typ=" & Core.NETCore.Produkty.Enums.UrovenSkladu.Sortiment & _
                "             ) SYSTEM_Kontakty_Slevy " & _
                "            ON SKLAD_CIS_Sortimenty.ID = SYSTEM_Kontakty_Slevy.ID_Skupina " & _
                "            LEFT OUTER JOIN " & _
                " (SELECT * from SYSTEM_Kontakty_Ceny WHERE     " & _
                "            ID_Hladina=" & iIDHladina & " AND " & _
                "            ID_Kontakt=" & iIDDodavatel & " AND " & _
                "            ID_Skupina_Typ=" & Core.NETCore.Produkty.Enums.UrovenSkladu.Sortiment & _
                "  AND isnull(ID_Area,-1)=" & iIDArea & _
               "            ) SYSTEM_Kontakty_Ceny ON SKLAD_CIS_Sortimenty.ID = SYSTEM_Kontakty_Ceny.ID_Skupina" & _
               " ORDER BY  " & _
                " SKLAD_CIS_Sortimenty.Nazev"

			Dim t As DataSet = New DataSet

			Dim adapter_Top As New SqlDataAdapter(SQL, Core.NETCore.Database.Connection)
			' @Nazev is the only parameter of the top query. A supplier ID of 0 or less shows
			' '<všichni dodavatelé>' instead of a partner name, and the trailing & "" turns a
			' Nothing name into an empty string.
			adapter_Top.SelectCommand.Parameters.AddWithValue("@Nazev", CStr(IIf(iIDDodavatel > 0, Core.NETCore.Partneri.Partner.Nazev(iIDDodavatel), "<všichni dodavatelé>")) & "")
			Dim adapter0 As New SqlDataAdapter(SQL_Skupiny_Level0, Core.NETCore.Database.Connection)
			Dim adapter1 As New SqlDataAdapter(SQL_Skupiny_Level1, Core.NETCore.Database.Connection)
			Dim adapter2 As New SqlDataAdapter(SQL_Skupiny_Level2, Core.NETCore.Database.Connection)

			t.Clear()
			' The fill order makes these tables indexes 0 to 3. The relations below and the grid's
			' bands 0 to 3 both depend on that order.
			adapter_Top.Fill(t, "LevelTop")
			adapter0.Fill(t, "Level0")
			adapter1.Fill(t, "Level1")
			adapter2.Fill(t, "Level2")

			' The relations link each level's ID to the next level's ID_Parent, which gives the
			' grid its four bands. Add also creates unique and foreign-key constraints by default.
			' Parent IDs must therefore be unique and every ID_Parent must match a row one level
			' up, or Add throws into the Catch.
			t.Relations.Add("RLTop", t.Tables(0).Columns("ID"), t.Tables(1).Columns("ID_Parent"))
			t.Relations.Add("RL1", t.Tables(1).Columns("ID"), t.Tables(2).Columns("ID_Parent"))
			t.Relations.Add("RL2", t.Tables(2).Columns("ID"), t.Tables(3).Columns("ID_Parent"))


			' Binding raises InitializeRow for the rows, which restores the saved selection and
			' computes the discounts.
			Grd.SetDataBinding(t, "LevelTop")

			Core.NETCore.Database.Close(adapter_Top)
			Core.NETCore.Database.Close(adapter1)
			Core.NETCore.Database.Close(adapter2)
			Core.NETCore.Database.Close(adapter0)

			' The net effect of these three calls is that every row is collapsed except the
			' top-level row. That row is expanded, so the group rows show directly under it.
			Grd.Rows.ExpandAll(False)
			Grd.Rows.CollapseAll(True)

			Grd.Rows.ExpandAll(False)

			' When InitializeRow restored no row, for example on the first load or when the row
			' has gone, the overall row is selected. Otherwise the restored row's ancestors are
			' expanded so that it stays visible after the collapse above.
			If Grd.Selected.Rows.Count = 0 Then
				Grd.Rows(0).Selected = True
				Grd.Rows(0).Activate()
			Else
				Grd.Selected.Rows(0).ExpandAncestors()
			End If

			' The saved selection is cleared so that later InitializeRow calls, raised outside a
			' reload, do not reselect an old row.
			SelectedID = -1
			SelectedBandID = -1

			Grd.ResumeLayout()
			' This call updates the toolbar buttons and raises event_OnIDChange for whichever row
			' is now selected.
			Set_Tlacitka()

		Catch ex As Exception
			' The Catch applies the same reset as the success path, so a failed load leaves no
			' stale selection behind.
			SelectedID = -1
			SelectedBandID = -1
			Grd.ResumeLayout()
			Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
		End Try
		' This code runs on both paths and puts back the cursors set at the start.
		Application.DoEvents()
		Me.Cursor = Cursors.Default
		Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
		Application.DoEvents()
	End Sub

	Private Enum ControlNextSettingResult
		NickUprave = 1
		Upraveno = 2
		Neupraveno = 3
	End Enum

	Private Function ControlNextSetting(ByVal IDSkupinaPuvodni As Integer, ByVal IDSkupinaNova As Integer) As ControlNextSettingResult


	End Function

	''' <summary>
	''' This method writes one extra-discount row, keyed by the current customer plus the given
	''' price level, supplier, group ID and group type. When a matching row exists, only its
	''' Rabat_Procenta is updated, by ID. Otherwise an ID is taken from Database.NewID and that row
	''' is written with all key fields and the value.
	''' </summary>
	Private Sub SaveRabat(ByVal IDHladina As Integer, ByVal IDDodavatel As Integer, ByVal IDSkupina As Integer, ByVal IDSkupinaTyp As Core.NETCore.Produkty.Enums.UrovenSkladu, ByVal Rabat As Double)
		Dim cmd As New SqlCommand("SELECT * FROM SYSTEM_Kontakty_Slevy WHERE  ID_Zakaznik=" & iIDZakaznik & " AND " & _
                                "        ID_Hladina=" & IDHladina & " AND " & _
                                "        ID_Dodavatel=" & IDDodavatel & " AND " & _
                                "        ID_Skupina=" & IDSkupina & " AND " & _
                                "        ID_Skupina_Typ=" & IDSkupinaTyp, Core.NETCore.Database.Connection)

		' The reader is closed before the next command runs on the same connection. An open
		' SqlDataReader blocks other commands on that connection unless multiple active result
		' sets are enabled.
		Dim r As SqlDataReader = cmd.ExecuteReader
		Dim IDSlevy As Integer

		If r.Read Then
			IDSlevy = r("ID")
			Core.NETCore.Database.Close(r, cmd)
			cmd = New SqlCommand("UPDATE SYSTEM_Kontakty_Slevy SET Rabat_Procenta=" & Core.NETCore.Database.cSQLnum(Rabat) & _
								   " WHERE ID=" & IDSlevy, Core.NETCore.Database.Connection)
			cmd.ExecuteNonQuery()
			Core.NETCore.Database.Close(cmd)
		Else
			Core.NETCore.Database.Close(r, cmd)
			Dim ID As Integer = Core.NETCore.Database.NewID("SYSTEM_Kontakty_Slevy")
			cmd = New SqlCommand("UPDATE SYSTEM_Kontakty_Slevy SET  ID_Zakaznik=" & iIDZakaznik & ", ID_Hladina=" & IDHladina & ", ID_Dodavatel=" & IDDodavatel & ", ID_Skupina=" & IDSkupina & ", ID_Skupina_Typ=" & IDSkupinaTyp & ", Rabat_Procenta=" & _
							   Core.NETCore.Database.cSQLnum(Rabat) & " where id = " & ID, Core.NETCore.Database.Connection)
			cmd.ExecuteNonQuery()
			Core.NETCore.Database.Close(cmd)
		End If

	End Sub

	''' <summary>
	''' This handler sets the look and behaviour of all four bands. It names ID, HasIndiv, Nazev,
	''' Rabat_Zaklad, Rabat_Navic and Rabat in every band, and ID_Parent in bands 1 to 3, which is
	''' exactly the column set each query returns.
	''' </summary>
	Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
		' PreloadRows creates every row at bind time, so InitializeRow also reaches rows in
		' collapsed bands. The selection restore and the ancestor highlighting both depend on
		' that.
		e.Layout.LoadStyle = Infragistics.Win.UltraWinGrid.LoadStyle.PreloadRows
		e.Layout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
		' A click selects a whole row and only one row can be selected. Selected.Rows therefore
		' holds at most one row, and Edit, Delete and Set_Tlacitka read it as Rows(0).
		e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
		e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
		e.Layout.Override.ExpansionIndicator = Infragistics.Win.UltraWinGrid.ShowExpansionIndicator.CheckOnExpand
		e.Layout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
		e.Layout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.None
		e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

		' Only band 0 shows column headers, so its captions label the whole tree.
		e.Layout.Bands(0).ColHeadersVisible = True
		e.Layout.Bands(1).ColHeadersVisible = False
		e.Layout.Bands(2).ColHeadersVisible = False
		e.Layout.Bands(3).ColHeadersVisible = False

		e.Layout.Bands(0).Columns("ID").Hidden = True
		e.Layout.Bands(0).Columns("HasIndiv").Hidden = True

		e.Layout.Bands(0).Columns("Nazev").Header.Caption = ""
		' Subtracting 210 leaves room for the three 70-pixel discount columns. For a 500-pixel
		' grid, Nazev gets 290.
		e.Layout.Bands(0).Columns("Nazev").Width = Grd.Width - 210
		e.Layout.Bands(0).Columns("Rabat").Header.Caption = "sleva"
		e.Layout.Bands(0).Columns("Rabat_Zaklad").Header.Caption = "Sleva" & vbNewLine & "(základní)"
		e.Layout.Bands(0).Columns("Rabat_Navic").Header.Caption = "Sleva" & vbNewLine & "(navíc)"

		' The "#0.00" format always shows two decimals, so 12.5 shows as 12.50 and 0 shows as
		' 0.00.
		e.Layout.Bands(0).Columns("Rabat_Zaklad").Format = "#0.00"
		e.Layout.Bands(0).Columns("Rabat_Navic").Format = "#0.00"

		e.Layout.Bands(0).Columns("Rabat").Format = "#0.00"
		e.Layout.Bands(0).Columns("Rabat").CellAppearance.TextHAlign = HAlign.Right
		e.Layout.Bands(0).Columns("Rabat").Width = 70

		e.Layout.Bands(0).Columns("Rabat_Zaklad").CellAppearance.TextHAlign = HAlign.Right
		e.Layout.Bands(0).Columns("Rabat_Zaklad").Width = 70

		e.Layout.Bands(0).Columns("Rabat_Navic").CellAppearance.TextHAlign = HAlign.Right
		e.Layout.Bands(0).Columns("Rabat_Navic").Width = 70

		' Grey italic is the default look for every discount cell. InitializeRow switches a row to
		' bold black when the row has its own extra discount.
		e.Layout.Bands(0).Columns("Rabat_Zaklad").CellAppearance.FontData.Italic = Infragistics.Win.DefaultableBoolean.True
		e.Layout.Bands(0).Columns("Rabat_Zaklad").CellAppearance.ForeColor = Color.Gray

		e.Layout.Bands(0).Columns("Rabat_Navic").CellAppearance.FontData.Italic = Infragistics.Win.DefaultableBoolean.True
		e.Layout.Bands(0).Columns("Rabat_Navic").CellAppearance.ForeColor = Color.Gray

		e.Layout.Bands(0).Columns("Rabat").CellAppearance.FontData.Italic = Infragistics.Win.DefaultableBoolean.True
		e.Layout.Bands(0).Columns("Rabat").CellAppearance.ForeColor = Color.Gray

		e.Layout.Bands(1).Columns("ID").Hidden = True
		e.Layout.Bands(1).Columns("HasIndiv").Hidden = True
		e.Layout.Bands(1).Columns("ID_Parent").Hidden = True

		e.Layout.Bands(1).Columns("Nazev").Header.Caption = ""
		e.Layout.Bands(1).Columns("Nazev").Width = Grd.Width - 210


		e.Layout.Bands(1).Columns("Rabat").Header.Caption = "sleva"
		e.Layout.Bands(1).Columns("Rabat_Zaklad").Header.Caption = "Sleva" & vbNewLine & "(základní)"
		e.Layout.Bands(1).Columns("Rabat_Navic").Header.Caption = "Sleva" & vbNewLine & "(navíc)"

		e.Layout.Bands(1).Columns("Rabat").Format = "#0.00"
		e.Layout.Bands(1).Columns("Rabat").CellAppearance.TextHAlign = HAlign.Right
		e.Layout.Bands(1).Columns("Rabat").Width = 70

		e.Layout.Bands(1).Columns("Rabat_Zaklad").Format = "#0.00"
		e.Layout.Bands(1).Columns("Rabat_Zaklad").CellAppearance.TextHAlign = HAlign.Right
		e.Layout.Bands(1).Columns("Rabat_Zaklad").Width = 70

		e.Layout.Bands(1).Columns("Rabat_Navic").Format = "#0.00"
		e.Layout.Bands(1).Columns("Rabat_Navic").CellAppearance.TextHAlign = HAlign.Right
		e.Layout.Bands(1).Columns("Rabat_Navic").Width = 70

		e.Layout.Bands(1).Columns("Rabat_Zaklad").CellAppearance.FontData.Italic = Infragistics.Win.DefaultableBoolean.True
		e.Layout.Bands(1).Columns("Rabat_Zaklad").CellAppearance.ForeColor = Color.Gray

		e.Layout.Bands(1).Columns("Rabat_Navic").CellAppearance.FontData.Italic = Infragistics.Win.DefaultableBoolean.True
		e.Layout.Bands(1).Columns("Rabat_Navic").CellAppearance.ForeColor = Color.Gray

		e.Layout.Bands(1).Columns("Rabat").CellAppearance.FontData.Italic = Infragistics.Win.DefaultableBoolean.True
		e.Layout.Bands(1).Columns("Rabat").CellAppearance.ForeColor = Color.Gray

		' Bands 2 and 3 set no Nazev width and leave its sizing to ResizeAllColumns.
		e.Layout.Bands(2).Columns("ID").Hidden = True
		e.Layout.Bands(2).Columns("HasIndiv").Hidden = True
		e.Layout.Bands(2).Columns("ID_Parent").Hidden = True

		e.Layout.Bands(2).Columns("Nazev").Header.Caption = ""
		e.Layout.Bands(2).Columns("Rabat").Header.Caption = "sleva"
		e.Layout.Bands(2).Columns("Rabat_Zaklad").Header.Caption = "Sleva" & vbNewLine & "(základní)"
		e.Layout.Bands(2).Columns("Rabat_Navic").Header.Caption = "Sleva" & vbNewLine & "(navíc)"

		e.Layout.Bands(2).Columns("Rabat").Format = "#0.00"
		e.Layout.Bands(2).Columns("Rabat").CellAppearance.TextHAlign = HAlign.Right
		e.Layout.Bands(2).Columns("Rabat").Width = 70

		e.Layout.Bands(2).Columns("Rabat_Zaklad").Format = "#0.00"
		e.Layout.Bands(2).Columns("Rabat_Zaklad").CellAppearance.TextHAlign = HAlign.Right
		e.Layout.Bands(2).Columns("Rabat_Zaklad").Width = 70

		e.Layout.Bands(2).Columns("Rabat_Navic").Format = "#0.00"
		e.Layout.Bands(2).Columns("Rabat_Navic").CellAppearance.TextHAlign = HAlign.Right
		e.Layout.Bands(2).Columns("Rabat_Navic").Width = 70

		e.Layout.Bands(2).Columns("Rabat_Zaklad").CellAppearance.FontData.Italic = Infragistics.Win.DefaultableBoolean.True
		e.Layout.Bands(2).Columns("Rabat_Zaklad").CellAppearance.ForeColor = Color.Gray

		e.Layout.Bands(2).Columns("Rabat_Navic").CellAppearance.FontData.Italic = Infragistics.Win.DefaultableBoolean.True
		e.Layout.Bands(2).Columns("Rabat_Navic").CellAppearance.ForeColor = Color.Gray

		e.Layout.Bands(2).Columns("Rabat").CellAppearance.FontData.Italic = Infragistics.Win.DefaultableBoolean.True
		e.Layout.Bands(2).Columns("Rabat").CellAppearance.ForeColor = Color.Gray

		e.Layout.Bands(3).Columns("ID").Hidden = True
		e.Layout.Bands(3).Columns("HasIndiv").Hidden = True
		e.Layout.Bands(3).Columns("ID_Parent").Hidden = True

		e.Layout.Bands(3).Columns("Nazev").Header.Caption = ""
		e.Layout.Bands(3).Columns("Rabat").Header.Caption = "sleva"
		e.Layout.Bands(3).Columns("Rabat_Zaklad").Header.Caption = "Sleva" & vbNewLine & "(základní)"
		e.Layout.Bands(3).Columns("Rabat_Navic").Header.Caption = "Sleva" & vbNewLine & "(navíc)"

		e.Layout.Bands(3).Columns("Rabat").Format = "#0.00"
		e.Layout.Bands(3).Columns("Rabat").CellAppearance.TextHAlign = HAlign.Right
		e.Layout.Bands(3).Columns("Rabat").Width = 70

		e.Layout.Bands(3).Columns("Rabat_Zaklad").Format = "#0.00"
		e.Layout.Bands(3).Columns("Rabat_Zaklad").CellAppearance.TextHAlign = HAlign.Right
		e.Layout.Bands(3).Columns("Rabat_Zaklad").Width = 70

		e.Layout.Bands(3).Columns("Rabat_Navic").Format = "#0.00"
		e.Layout.Bands(3).Columns("Rabat_Navic").CellAppearance.TextHAlign = HAlign.Right
		e.Layout.Bands(3).Columns("Rabat_Navic").Width = 70


		e.Layout.Bands(3).Columns("Rabat_Zaklad").CellAppearance.FontData.Italic = Infragistics.Win.DefaultableBoolean.True
		e.Layout.Bands(3).Columns("Rabat_Zaklad").CellAppearance.ForeColor = Color.Gray

		e.Layout.Bands(3).Columns("Rabat_Navic").CellAppearance.FontData.Italic = Infragistics.Win.DefaultableBoolean.True
		e.Layout.Bands(3).Columns("Rabat_Navic").CellAppearance.ForeColor = Color.Gray

		e.Layout.Bands(3).Columns("Rabat").CellAppearance.FontData.Italic = Infragistics.Win.DefaultableBoolean.True
		e.Layout.Bands(3).Columns("Rabat").CellAppearance.ForeColor = Color.Gray


		' White borders, together with the None border styles above, keep the tree free of grid
		' lines.
		Grd.DisplayLayout.Bands(0).Override.CellAppearance.BorderColor = Color.White
		Grd.DisplayLayout.Bands(0).Override.RowAppearance.BorderColor = Color.White

		Grd.DisplayLayout.Bands(0).Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False

		Grd.DisplayLayout.Bands(1).Override.CellAppearance.BorderColor = Color.White
		Grd.DisplayLayout.Bands(1).Override.RowAppearance.BorderColor = Color.White

		Grd.DisplayLayout.Bands(1).Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False

		Grd.DisplayLayout.Bands(2).Override.CellAppearance.BorderColor = Color.White
		Grd.DisplayLayout.Bands(2).Override.RowAppearance.BorderColor = Color.White

		Grd.DisplayLayout.Bands(2).Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False

		Grd.DisplayLayout.Bands(3).Override.CellAppearance.BorderColor = Color.White
		Grd.DisplayLayout.Bands(3).Override.RowAppearance.BorderColor = Color.White

		Grd.DisplayLayout.Bands(3).Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False


	End Sub

	Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
		Try
			' The saved row is reselected only when both its ID and its band match, because IDs
			' repeat across bands and each level has its own -1 row. A saved ID of 0 or below,
			' such as the overall row or a '<není zařazeno>' row, is not restored here, so Nacist
			' selects the first row instead.
			If (SelectedID > 0) AndAlso ((e.Row.Cells("ID").Value = SelectedID) And (e.Row.Band.Index = SelectedBandID)) Then
				e.Row.Selected = True
				e.Row.Activate()
			End If
			' Rows below band 0 take values from their parent row. A base discount of 0, whether
			' missing or stored as 0, takes the parent's value. Without an individual discount
			' (HasIndiv 0), the extra discount is the parent's. Parent cells are read as they
			' stand, so the values pass down the tree only where the parent row was initialized
			' first.
			If e.Row.Band.Index > 0 Then
				If e.Row.Cells("Rabat_Zaklad").Value = 0 Then
					e.Row.Cells("Rabat_Zaklad").Value = e.Row.ParentRow.Cells("Rabat_Zaklad").Value
				End If
				If e.Row.Cells("HasIndiv").Value = 0 Then
					e.Row.Cells("Rabat_Navic").Value = e.Row.ParentRow.Cells("Rabat_Navic").Value
				End If
			End If
			' Total = base + extra. For a parent with base 10 and extra 2, a group with neither
			' row gets 10 + 2 = 12, and a group with its own extra of 5 gets 10 + 5 = 15.
			e.Row.Cells("Rabat").Value = e.Row.Cells("Rabat_Zaklad").Value + e.Row.Cells("Rabat_Navic").Value

			' A row with its own discount puts an arrow icon and a bold name on each ancestor, so
			' the path to it stands out while collapsed. Its own extra and total discounts switch
			' from the default grey italic to bold black.
			If e.Row.Cells("HasIndiv").Value = 1 Then
				Dim r As Infragistics.Win.UltraWinGrid.UltraGridRow = e.Row

				While r.HasParent
					r = r.ParentRow
					r.Cells("Nazev").Appearance.Image = My.Resources.Resources.ArrowDown_Blue
					r.Cells("Nazev").Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
				End While

				e.Row.Cells("Rabat_Navic").Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
				e.Row.Cells("Rabat").Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

				e.Row.Cells("Rabat_Navic").Appearance.FontData.Italic = Infragistics.Win.DefaultableBoolean.False
				e.Row.Cells("Rabat").Appearance.FontData.Italic = Infragistics.Win.DefaultableBoolean.False

				e.Row.Cells("Rabat_Navic").Appearance.ForeColor = Color.Black
				e.Row.Cells("Rabat").Appearance.ForeColor = Color.Black

				e.Row.Cells("Nazev").Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

				e.Row.Cells("Rabat").Appearance.Image = My.Resources.Resources.Rename_16
			End If
		Catch ex As Exception
		End Try
	End Sub

	''' <summary>
	''' This method enables Edit and Delete only while a row is selected, then tells listeners which
	''' group, subgroup or assortment is selected. The SelectedItemType values equal the band index.
	''' </summary>
	Private Sub Set_Tlacitka()
		Try
			If Grd.Selected.Rows.Count > 0 Then
				UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
				UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
			Else
				UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
				UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
			End If
			' With no selection, Rows(0) throws and the empty Catch ends the method, so no event
			' is raised. Band 0, the top row, raises no event.
			Select Case Grd.Selected.Rows(0).Band.Index
				Case 1
					RaiseEvent event_OnIDChange(Grd.Selected.Rows(0).Cells("ID").Value, SelectedItemType.t_ProduktovaSkupina)
				Case 2
					RaiseEvent event_OnIDChange(Grd.Selected.Rows(0).Cells("ID").Value, SelectedItemType.t_ProduktovaPodskupina)
				Case 3
					RaiseEvent event_OnIDChange(Grd.Selected.Rows(0).Cells("ID").Value, SelectedItemType.t_Sortiment)
			End Select

		Catch ex As Exception
		End Try
	End Sub


	''' <summary>
	''' The selection can change by keyboard or by mouse, so both handlers refresh the buttons and
	''' the raised ID.
	''' </summary>
	Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown
		Set_Tlacitka()
	End Sub

	Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
		Set_Tlacitka()
	End Sub

	''' <summary>
	''' Edit runs only when the double-click landed on a row or inside one, and clicks elsewhere
	''' exit. Edit acts on the selected row, which the click has already selected because
	''' CellClickAction is RowSelect.
	''' </summary>
	Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
		Dim Grid As Infragistics.Win.UltraWinGrid.UltraGrid = CType(sender, Infragistics.Win.UltraWinGrid.UltraGrid)
		Dim Item As Infragistics.Win.UIElement = Grid.DisplayLayout.UIElement.LastElementEntered
		Dim RowElement As Infragistics.Win.UltraWinGrid.RowUIElement

		If TypeOf Item Is Infragistics.Win.UltraWinGrid.RowUIElement Then
			RowElement = Item
		Else
			RowElement = Item.GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowUIElement))

			If RowElement Is Nothing Then
				Exit Sub
			End If
		End If

		Edit()
	End Sub

	''' <summary>
	''' This method maps the selected row's band to the group type used by the dialog and by
	''' SYSTEM_Kontakty_Slevy, then opens Edit_Rabat for that row's ID. It reloads only when the
	''' dialog returns OK. Any error, including having no selection, is shown in a translated
	''' message box.
	''' </summary>
	Private Sub Edit()
		Try
			Dim SkupinaTyp As Core.NETCore.Produkty.Enums.UrovenSkladu
			Select Case Grd.Selected.Rows(0).Band.Index
				Case 0
					SkupinaTyp = Core.NETCore.Produkty.Enums.UrovenSkladu.Zadna
				Case 1
					SkupinaTyp = Core.NETCore.Produkty.Enums.UrovenSkladu.Skupina
				Case 2
					SkupinaTyp = Core.NETCore.Produkty.Enums.UrovenSkladu.Podskupina
				Case 3
					SkupinaTyp = Core.NETCore.Produkty.Enums.UrovenSkladu.Sortiment
				Case 4
					SkupinaTyp = Core.NETCore.Produkty.Enums.UrovenSkladu.Produkt
			End Select

			Dim frm As Edit_Rabat = New Edit_Rabat(iIDZakaznik, iIDHladina, iIDDodavatel, Grd.Selected.Rows(0).Cells("ID").Value, SkupinaTyp)
			If frm.ShowDialog() = DialogResult.OK Then
				Nacist()
			End If
		Catch ex As Exception
			Ixleza.Controls.UI.MsgboxTranslated(Err.Description)
		End Try

	End Sub


	''' <summary>
	''' This method removes every extra-discount row for the current customer, price level and
	''' supplier that matches the selected row's ID and type, then reloads. After the reload the row
	''' again takes its extra discount from its parent. It has no Try, so errors go to its caller.
	''' </summary>
	Private Sub Delete()

		Dim Cmd_Skupina_Upravit As SqlCommand
		Dim SkupinaTyp As Core.NETCore.Produkty.Enums.UrovenSkladu
		Select Case Grd.Selected.Rows(0).Band.Index
			Case 0
				SkupinaTyp = Core.NETCore.Produkty.Enums.UrovenSkladu.Zadna
			Case 1
				SkupinaTyp = Core.NETCore.Produkty.Enums.UrovenSkladu.Skupina
			Case 2
				SkupinaTyp = Core.NETCore.Produkty.Enums.UrovenSkladu.Podskupina
			Case 3
				SkupinaTyp = Core.NETCore.Produkty.Enums.UrovenSkladu.Sortiment
			Case 4
				SkupinaTyp = Core.NETCore.Produkty.Enums.UrovenSkladu.Produkt
		End Select


		Cmd_Skupina_Upravit = New SqlCommand("DELETE SYSTEM_Kontakty_Slevy WHERE  ID_Zakaznik=" & iIDZakaznik & " AND " & _
                                "       ID_Hladina=" & iIDHladina & " AND " & _
                                "       ID_Dodavatel=" & iIDDodavatel & " AND " & _
                                "       ID_Skupina=" & Grd.Selected.Rows(0).Cells("ID").Value & " AND " & _
                                "       ID_Skupina_Typ=" & SkupinaTyp, Core.NETCore.Database.Connection)
		Cmd_Skupina_Upravit.ExecuteNonQuery()
		Core.NETCore.Database.Close(Cmd_Skupina_Upravit)

		Nacist()
	End Sub
	''' <summary>
	''' Delete runs only after the user answers Yes to the confirmation. Aktualizovat reloads with
	''' the stored IDs, and Export passes the grid as displayed to the exporter.
	''' </summary>
	Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick

		Select Case e.Tool.Key
			Case "Edit"
				Edit()
			Case "Delete"
				If Ixleza.Controls.UI.MsgboxTranslated("Opravdu odstranit?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
				Delete()
			Case "Aktualizovat"
				Nacist()
			Case "Export"
				Core.NETCore.Exporting.DataExporter.ExportGrid(Grd)
		End Select

	End Sub

	''' <summary>
	''' These values match band indexes 1 to 3, the only bands for which Set_Tlacitka raises
	''' event_OnIDChange.
	''' </summary>
	Public Enum SelectedItemType
		t_ProduktovaSkupina = 1
		t_ProduktovaPodskupina = 2
		t_Sortiment = 3
	End Enum

	''' <summary>
	''' Set_Tlacitka raises this event with the selected row's ID and level. The ID can be -1 when a
	''' '&lt;není zařazeno&gt;' row is selected.
	''' </summary>
	Public Event event_OnIDChange(ByVal ID As Integer, ByVal Typ As SelectedItemType)
	Public Event event_Find(ByVal Text As String)

End Class
