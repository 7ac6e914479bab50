' Lets the user edit per-warehouse minimum and maximum stock levels in the GrdData grid, save the
' edited cells, and track the stock value those levels imply. While GrdData loads asynchronously,
' the toolbars and dock panels are disabled. When loading ends, the totals are computed and
' IsLoading is cleared, which unblocks the group-list and selection handlers. Edits enable the
' save button. Saving writes only the tagged Min_/Max_ cells and copies them into their Orig
' columns. Selecting a product loads its replacement products, with per-warehouse issue
' statistics, into grdNahrady; PrevSelectedID prevents reloading the same product.
#Region " Imports "

Imports Core
Imports Core.NETCore
Imports Infragistics.Win.UltraWinEditors
Imports Ixleza.Controls
Imports Ixleza.Controls.StringHelper
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinMaskedEdit
Imports InterfaceDefinition
Imports Ixleza.Controls.UI

#End Region ' Imports

Partial Public Class WHSWizard
    Inherits Ixleza.Controls.IForm

#Region " Ukládání hodnot "
    ''' <summary>
    ''' Walks the rows recursively and adds to SumOfBase and SumOfNew. Data rows contribute;
    ''' group-by rows descend into their first child band. For each Min_ column, both the saved
    ''' minimum and the current minimum are multiplied by the purchase price. For example, MinOrig_3
    ''' = 4, Min_3 = 6 and Cena_Nakupni = 100 add 400 to SumOfBase and 600 to SumOfNew.
    ''' </summary>
    Private Sub ShowStockValue(ByVal Rows As RowsCollection)

        For Each r As Infragistics.Win.UltraWinGrid.UltraGridRow In Rows
            If r.IsDataRow Then
                For Each c As Infragistics.Win.UltraWinGrid.UltraGridCell In r.Cells

                    If c.Column.Key.Contains("Min_") Then

                        ' The warehouse ID is the suffix after the underscore, so key "Min_3"
                        ' gives 3 and the matching saved value is read from "MinOrig_3";
                        ' "MinOrig_" keys do not contain "Min_" and are not counted twice.
                        Dim IDSklad As Integer = Val(Split(c.Column.Key, "_")(1))
                        Dim NewMin As Double = CDbl(c.Value)
                        Dim OrigMin As Double = CDbl(c.Row.Cells("MinOrig_" & IDSklad).Value)
                        Dim NaskPrice As Double = CDbl(c.Row.Cells("Cena_Nakupni").Value)
                        SumOfBase += (OrigMin * NaskPrice)
                        SumOfNew += (NewMin * NaskPrice)

                    End If

                Next
            Else
                ShowStockValue(r.ChildBands(0).Rows)

            End If
        Next

    End Sub

    ''' <summary>
    ''' Disabling the toolbars and dock manager keeps the user from starting actions against a grid
    ''' that is still filling.
    ''' </summary>
    Private Sub Grd_OnAsyncLoadStart() Handles GrdData.OnAsyncLoadStart
        Me.UltraToolbarsManager1.Enabled = False
        Me.UltraDockManager1.Enabled = False
    End Sub


    Private Sub Grd_OnAsyncLoadEnd() Handles GrdData.OnAsyncLoadEnd
        Me.UltraToolbarsManager1.Enabled = True
        Me.UltraDockManager1.Enabled = True

        ' IsLoading is cleared only after the preferences and totals are shown, so the handlers
        ' that check it stay inactive during this setup.
        ShowPreferencess()
        ShowStockValue()
        IsLoading = False
    End Sub

    ''' <summary>
    ''' Called after an edit: enables saving and recalculates the value totals so they reflect the
    ''' new minimums.
    ''' </summary>
    Private Sub OnChange()
        Me.btnSave.Enabled = True
        ShowStockValue()
    End Sub

    Private Sub OnSave()
        Me.btnSave.Enabled = False

    End Sub

    ''' <summary>
    ''' Persists every edited minimum/maximum cell to the warehouse records and marks those cells as
    ''' saved. GrdData.Rows(0) requires at least one row.
    ''' </summary>
    Private Sub SaveAllChanges()

        ' A non-data first row means the grid is grouped; any answer other than Yes aborts the
        ' save.
        If GrdData.Rows(0).IsDataRow = False Then
            If MsgboxTranslated("Při ukládání návrhu musí být vypnuto seskupení. Přejete si vypnout seskupení?", MsgBoxStyle.Question + MsgBoxStyle.YesNoCancel, Nothing, "") <> MsgBoxResult.Yes Then
                Exit Sub
            End If
            ' Clearing the sorted columns of the first band also removes the group-by columns,
            ' which flattens the grid back to data rows.
            GrdData.DisplayLayout.Bands(0).SortedColumns.Clear()
        End If

        ' zobrazit ProgressBar
        Me.pg1.Visible = True

        ' Progress runs from 1 to the number of top-level rows, one step per row.
        Dim Max As Integer = GrdData.Rows.Count
        Dim IDX As Integer = 1

        'pokud není uložena, vytvoříme
        If GrdData.DisplayLayout.Appearances.Exists("SavedCell") = False Then
            ' The shared "SavedCell" appearance is created once, with no image and default
            ' boldness, so assigning it replaces whatever edit marking a cell had.
            Dim app As Infragistics.Win.Appearance = GrdData.DisplayLayout.Appearances.Add("SavedCell")
            app.Image = Nothing
            app.FontData.Bold = Infragistics.Win.DefaultableBoolean.Default
        End If

        ' If the grid is still not flat, the loop is skipped, but OnSave still disables the save
        ' button.
        If GrdData.Rows(0).IsDataRow = True Then



        For Each Row As Infragistics.Win.UltraWinGrid.UltraGridRow In GrdData.Rows

            'seznam zmeneých min/max
            ShowProgress(Max, IDX, "Ukládání návrhu")
            For Each c As Infragistics.Win.UltraWinGrid.UltraGridCell In Row.Cells

                If c.Column.Key.Contains("Min_") Then

                    ' A Tag of 1 marks an edited cell; an empty Tag becomes "" and then 0, so
                    ' untouched cells are skipped.
                    If Val(CStr(c.Tag) & "") = 1 Then

                        Dim IDSklad As Integer = Val(Split(c.Column.Key, "_")(1) & "")
                        Dim IDProdukt As Integer = CInt(c.Row.Cells("ID").Value)


                        Dim NewVal As Double = CDbl(c.Value)
                        NETCore.Warehouse.SkladoveKarty.Skupina.Minimum(IDProdukt, IDSklad) = NewVal
                        ' Copying the saved value into MinOrig_ makes the next ShowStockValue
                        ' count it as the base, so base and new totals match for saved cells.
                        c.Row.Cells("MinOrig_" & IDSklad).Value = NewVal
                        ' Resetting the tag keeps a later save from writing the same cell again.
                        c.Tag = 0

                        c.Appearance = GrdData.DisplayLayout.Appearances("SavedCell")
                        c.Row.Cells("MinOrig_" & IDSklad).Appearance = GrdData.DisplayLayout.Appearances("SavedCell")

                    End If


                End If

                ' Same steps as for the minimum, but writing Maximum and the MaxOrig_ column.
                If c.Column.Key.Contains("Max_") Then

                    If Val(CStr(c.Tag) & "") = 1 Then

                        Dim IDSklad As Integer = Val(Split(c.Column.Key, "_")(1) & "")
                        Dim IDProdukt As Integer = CInt(c.Row.Cells("ID").Value)


                        Dim NewVal As Double = CDbl(c.Value)
                        NETCore.Warehouse.SkladoveKarty.Skupina.Maximum(IDProdukt, IDSklad) = NewVal
                        c.Row.Cells("MaxOrig_" & IDSklad).Value = NewVal
                        c.Tag = 0
                        c.Appearance = GrdData.DisplayLayout.Appearances("SavedCell")
                        c.Row.Cells("MaxOrig_" & IDSklad).Appearance = GrdData.DisplayLayout.Appearances("SavedCell")

                    End If


                End If

            Next

            IDX += 1
        Next

        End If

        OnSave()

        ' skrýt ProgressBar
        Me.pg1.Visible = False
    End Sub

    ''' <summary>
    ''' Totals are recomputed after saving because the Orig columns now hold the new values.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave.Click

        SaveAllChanges()
        ShowStockValue()
    End Sub

#End Region

    Private Sub ShowProgress(ByVal Max As Integer, ByVal Val As Integer, ByVal Text As String)
        Me.pg1.Maximum = Max
        Me.pg1.Value = Val
        ' Refresh repaints the progress bar during the long save loop without letting other queued
        ' UI events run in the middle of the loop.
        Me.pg1.Refresh()

    End Sub


    Private Sub lstGroups_ItemCheckStateChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinListView.ItemCheckStateChangedEventArgs) Handles lstGroups.ItemCheckStateChanged
        If IsLoading = True Then Exit Sub
        ' Each list item key names a column group of the first band; checked shows the group and
        ' unchecked hides it. Ignored while loading so restoring the list does not toggle columns.
        GrdData.DisplayLayout.Bands(0).Groups(e.Item.Key).Hidden = IIf(e.Item.CheckState = CheckState.Checked, False, True)

    End Sub


    ''' <summary>
    ''' Builds a comma-separated ID list of the products that can replace IDSkupina, leaving out
    ''' IDSkupina itself. For example, with IDSkupina 10 and loaded IDs 10, 12 and 15, the result is
    ''' "12, 15".
    ''' </summary>
    Private Function GetReplacingIDs(ByVal IDSkupina As Integer, ByVal UseQaulityIndex As Boolean) As String
        Dim ret As String = ""
        Dim Reps = NETCore.Produkty.Zameny.LoadReplacing(IDSkupina, 0, UseQaulityIndex)

        For Each Rep In Reps
            If Rep = IDSkupina Then Continue For
            If ret.Length = 0 Then
                ret &= Rep
            Else
                ret &= ", " & Rep
            End If
        Next
        ' With no other IDs, the string becomes "-1" so the SQL IN clause that uses it is never
        ' empty.
        If ret.Length = 0 Then ret = -1
        Return ret
    End Function

    ''' <summary>
    ''' Resolves one product ID from the grid. Selected cells are checked first, then selected rows,
    ''' then the active cell, and only data rows count. The detail panes reload only when the
    ''' product changes.
    ''' </summary>
    Private Sub GrdData_OnSelectionChange() Handles GrdData.OnSelectionChange
        If IsLoading Or Me.IsDisposed Then Exit Sub
        Dim IDProdukt As Integer = -1

        If GrdData.Selected.Cells.Count > 0 Then

            If GrdData.Selected.Cells(0).Row.IsDataRow Then
                IDProdukt = CInt(GrdData.Selected.Cells(0).Row.Cells("ID").Value)
            End If

        ElseIf GrdData.Selected.Rows.Count > 0 Then

            If GrdData.Selected.Rows(0).IsDataRow Then
                IDProdukt = CInt(GrdData.Selected.Rows(0).Cells("ID").Value)
            End If

        Else

            If GrdData.ActiveCell IsNot Nothing Then
                If GrdData.ActiveCell.Row.IsDataRow Then
                    IDProdukt = CInt(GrdData.ActiveCell.Row.Cells("ID").Value)

                End If
            End If
        End If

        If IDProdukt > 0 Then

            lblDetailItem.Text = Produkty.Skupina.KodSkupiny(IDProdukt) & " " & Produkty.Skupina.Znacka(IDProdukt)
            ' Comparing with PrevSelectedID avoids reloading replacements, movement history and
            ' the detail pane when the selection moves within the same product.
            If PrevSelectedID <> IDProdukt Then
                PrevSelectedID = IDProdukt
                NacistNahrady(IDProdukt)
                CtlStockItemMovementsHistory1.Nacist(IDProdukt, -1, -1, False)
                CtlTecDocDetail1.Init(IDProdukt, Me)
            End If

        Else
            ' Without a product, the replacement grid is cleared and PrevSelectedID reset, so
            ' selecting any product afterwards reloads the details.
            grdNahrady.DataSource = Nothing
            PrevSelectedID = -1
            lblDetailItem.Text = "---"


        End If


    End Sub

    ''' <summary>
    ''' Builds one SQL query with a column set and joins repeated for each warehouse from GetSklady,
    ''' restricted to the replacements of IDSkupina. The query is then loaded asynchronously into
    ''' grdNahrady. Errors go to the shared error handler.
    ''' </summary>
    Private Sub NacistNahrady(ByVal IDSkupina As Integer)
        Try

            Dim Sklady = GetSklady()

            Dim SQLSelect As String = "" & _
              "  SELECT" & _
                       "		Skupiny.ID," & _
                       "				isnull(Skupiny.Cena_Nakupni,0.0) as Cena_Nakupni," & _
                       "				CASE WHEN isnull(Skupiny.IsNew,0) = 1 AND IsNewDate >= GetDate() THEN 1 ELSE 0 END as IsNew," & _
                       "				Skupiny.Kod_Zbozi as KodSkupiny," & _
                       "				Skupiny.TecDoc_BrandName as Vyrobce," & _
                       "				CASE WHEN isnull(ProduktPodskupiny.Priority,0) <> 0 THEN isnull(ProduktPodskupiny.Priority,0) ELSE CASE WHEN isnull(ProduktSkupiny.Priority,0) <> 0  THEN isnull(ProduktSkupiny.Priority,0) ELSE NULL END END as Priority, " & _
                       "			CASE WHEN isnull(Skupiny.IsNew,0) = 1 AND IsNewDate >= GetDate() THEN 'ANO' ELSE 'NE' END as IsNewInfo," & _
                       "				Skupiny.IdentifA ," & _
                       "				Skupiny.IdentifB ," & _
                       "				Skupiny.IdentifC ," & _
                       "				SKLAD_CIS_Nazvy.Nazev as Nazev," & _
                       "				SKLAD_CIS_Sortimenty.Nazev as Sortiment," & _
                       "				isnull(ProduktPodskupiny.Nazev,'<není>') AS ProduktPodskupina ,  " & _
                       "				isnull(ProduktSkupiny.Nazev,'<není>') AS ProduktSkupina,  " & _
                       "	"
            Dim SumSklad As String = ""
            For Each Skl In Sklady


                ' Each warehouse N gets aliases SkladN and v_SKLAD_MinMax_Group_SeasonN. Min_N and
                ' MinOrig_N read the same value so an edit can be compared with its original. The
                ' per-unit prices are computed only when the quantity is above zero, which avoids
                ' division by zero.
                SQLSelect &= "" & _
"							Sklad" & Skl & ".Mnozstvi as MJSklad_" & Skl & " , " & _
"				Sklad" & Skl & ".Pocet  as PocetSklad_" & Skl & " , " & _
"				Sklad" & Skl & ".CenaCelkemNakup   as NCSklad_" & Skl & " , " & _
"				Sklad" & Skl & ".CenaCelkemProdej    as PCSklad_" & Skl & " , " & _
"				CASE WHEN isnull(Sklad" & Skl & ".Mnozstvi,0.0) > 0 THEN  Sklad" & Skl & ".CenaCelkemNakup / Sklad" & Skl & ".Mnozstvi ELSE null END as CenaMJPoSleve_" & Skl & " , " & _
                "				CASE WHEN isnull(Sklad" & Skl & ".Mnozstvi,0.0) > 0 THEN  Sklad" & Skl & ".CenaCelkemProdej / Sklad" & Skl & ".Mnozstvi ELSE null END as CenaMJNakup_" & Skl & " , " & _
                 "				isnull(v_SKLAD_MinMax_Group_Season" & Skl & ".MJ_Min,0.0) as Min_" & Skl & " ," & _
                 "				isnull(v_SKLAD_MinMax_Group_Season" & Skl & ".MJ_Min,0.0) as MinOrig_" & Skl & " ," & _
                 "				isnull(v_SKLAD_MinMax_Group_Season" & Skl & ".MJ_Max,0.0) as Max_" & Skl & " ," & _
                 "				isnull(v_SKLAD_MinMax_Group_Season" & Skl & ".MJ_Max,0.0) as MaxOrig_" & Skl & " ," & _
                 "				'' as OpenPK" & Skl & "," & _
                "	"


                ' With warehouses 1 and 3, this builds isnull(Sklad1.Mnozstvi, 0.0) +
                ' isnull(Sklad3.Mnozstvi, 0.0) as MJSklad_Total, a total that treats missing
                ' quantities as zero.
                If SumSklad.Length = 0 Then
                    SumSklad = " isnull(Sklad" & Skl & ".Mnozstvi , 0.0) "
                Else
                    SumSklad &= " + isnull(Sklad" & Skl & ".Mnozstvi , 0.0) "
                End If

            Next
            SumSklad &= " as MJSklad_Total, "
            SQLSelect &= SumSklad
            SQLSelect &= "" & _
                       "							'Karta skupiny' as btnKartaSkupiny," & _
                       "				Dodavatele.Pocet as PocetDodavatelu" & _
                       "					FROM" & _
            "		(SELECT * FROM SKLAD_Produkty with (nolock) WHERE ID in (" & GetReplacingIDs(IDSkupina, False) & ")) Skupiny " & _
"					LEFT JOIN" & _
"					SKLAD_CIS_Nazvy ON SKLAD_CIS_Nazvy.ID = Skupiny.ID_Nazev    " & _
"					LEFT JOIN" & _
"					SKLAD_CIS_Sortimenty ON SKLAD_CIS_Sortimenty.ID = Skupiny.ID_Sortiment     " & _
"					LEFT OUTER JOIN " & _
"					(SELECT ID,Nazev, ID_Parent, Priority  FROM SKLAD_CIS_Produktoveskupiny with (nolock) WHERE ID_Level=2) ProduktPodskupiny ON Skupiny.ID_Podskupina = ProduktPodskupiny.ID" & _
"					LEFT OUTER JOIN " & _
"					(SELECT ID,Nazev, ID_Parent, Priority FROM SKLAD_CIS_Produktoveskupiny with (nolock) WHERE ID_Level=1) ProduktSkupiny ON Skupiny.ID_Skupina = ProduktSkupiny.ID " & _
"					LEFT JOIN" & _
"					(SELECT COUNT(ID) as Pocet,ID_Parent FROM SKLAD_Produkty with (nolock) GROUP BY ID_Parent) Dodavatele ON Dodavatele.ID_Parent = Skupiny.ID " & _
"					"
            For Each Skl In Sklady

                ' The per-warehouse subquery sums issued quantities, item counts, sale totals and
                ' purchase totals for the product's children, grouped by parent. It counts only
                ' documents of type 2 whose issue kind has Statistiky = 1 and whose date lies
                ' inside the main bar's date range.
                SQLSelect &= "" & _
"							LEFT JOIN" & _
"				(" & _
"				SELECT		SKLAD_Produkty.ID_Parent," & _
"							SKLAD_Karty.ID_Sklad ," & _
"							SUM(isnull(DOKLADY_Polozky.Mnozstvi_Vydej,0.0)) as Mnozstvi," & _
"							Count(DOKLADY_Polozky.ID) as Pocet," & _
"							Sum(DOKLADY_Polozky.Cena_Celkem_PoSleve) as CenaCelkemProdej , " & _
"							Sum(DOKLADY_Polozky.Cena_MJ_Nakupni * Mnozstvi_Vydej) as CenaCelkemNakup" & _
"				FROM		SKLAD_Produkty with (nolock)" & _
"							LEFT JOIN	" & _
"							SKLAD_Karty with (nolock) ON SKLAD_Produkty.ID = SKLAD_Karty.ID_Produkt " & _
"							LEFT JOIN" & _
"							DOKLADY_Polozky with (nolock) ON DOKLADY_Polozky.ID_SkladKarta = SKLAD_Karty.ID " & _
"							LEFT JOIN" & _
"							DOKLADY_Prijemky with (nolock) ON DOKLADY_Prijemky.ID = DOKLADY_Polozky.ID_Prijemka    " & _
"							LEFT JOIN" & _
"							DOKLADY_CIS_Druh_Vydeje with (nolock) ON DOKLADY_CIS_Druh_Vydeje.ID = DOKLADY_Prijemky.ID_DruhVydeje  " & _
"				WHERE		SKLAD_Karty.ID_Sklad = " & Skl & " AND" & _
"							DOKLADY_Prijemky.Datum >= " & Database.cSQLDat(IFormMainBar1.DateFrom) & " AND " & _
"							DOKLADY_Prijemky.Datum <= " & Database.cSQLDat(IFormMainBar1.DateTo) & " AND" & _
"							DOKLADY_CIS_Druh_Vydeje.Statistiky = 1 AND " & _
"							DOKLADY_Prijemky.ID_Typ = 2" & _
"				GROUP BY	SKLAD_Produkty.ID_Parent," & _
"							SKLAD_Karty.ID_Sklad  " & _
"				) Sklad" & Skl & " ON Sklad" & Skl & ".ID_Parent = Skupiny.ID" & _
"							LEFT JOIN" & _
"							v_SKLAD_MinMax_Group_Season  v_SKLAD_MinMax_Group_Season" & Skl & " with (nolock)   ON v_SKLAD_MinMax_Group_Season" & Skl & ".ID_Skupina = Skupiny.ID  AND v_SKLAD_MinMax_Group_Season" & Skl & ".ID_Sklad=" & Skl & "  " & _
"	"


            Next


            Dim SQLWhere As String = ""

            ' A product is kept if any warehouse shows a positive issued quantity, minimum or
            ' maximum; the first term opens the WHERE and later ones are joined with OR.
            For Each Skl In Sklady

                If SQLWhere.Length = 0 Then
                    SQLWhere &= "" & _
"WHERE		Sklad" & Skl & ".Mnozstvi > 0  OR v_SKLAD_MinMax_Group_Season" & Skl & ".MJ_Min > 0 OR v_SKLAD_MinMax_Group_Season" & Skl & ".MJ_Max > 0 "
                Else
                    SQLWhere &= "" & _
" OR  Sklad" & Skl & ".Mnozstvi > 0 	OR v_SKLAD_MinMax_Group_Season" & Skl & ".MJ_Min > 0 OR v_SKLAD_MinMax_Group_Season" & Skl & ".MJ_Max > 0 "
                End If
            Next

            ' Products flagged new with a current IsNewDate are kept even with no stock activity.
            SQLWhere &= " OR (isnull(Skupiny.IsNew,0) = 1 AND IsNewDate >= GetDate())  "

            ' The maxdop hint caps the query's parallelism at the value chosen in tbProcessCore.
            SQLSelect &= SQLWhere & " option (maxdop " & tbProcessCore.Value & ") "

            grdNahrady.LoadDataAsync(SQLSelect, False, Me.ParentForm)

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub GrdNahrady_ClickCellButton(ByVal sender As Object, ByVal e As CellEventArgs) Handles grdNahrady.ClickCellButton
        ' Only OpenPK columns react. Their suffix is the warehouse number that NacistNahrady
        ' appended, so "OpenPK3" gives 3; without a positive number, no card is opened.
        If e.Cell.Column.Key.Contains("OpenPK") = False Then Exit Sub
        Dim IDKarty As Integer = Val(Replace(e.Cell.Column.Key, "OpenPK", ""))
        Dim IDSkupina As Integer = Val(e.Cell.Row.Cells("ID").Value & "")
        If IDKarty > 0 Then

            Warehouse.SkladoveKarty.Skupina.GetNew.Open(IDSkupina, IDKarty)

        End If

    End Sub


End Class
