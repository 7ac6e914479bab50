' Shows, for each product group, its sales and production quantities, purchase and sale totals,
' current stock and min/max limits for every warehouse over a chosen date range. Nacist builds one
' SQL query from the warehouse list: the fixed group columns, then a set of columns and LEFT JOINs
' for each warehouse, then the structure filter and the optional movement filter. It then loads
' the query into the grid asynchronously. Grd_InitializeLayout walks the same warehouse list to
' group and format the columns, so both must use the same column names. Structure selection stores
' iLevel and iSkupina, which Nacist reads, and min/max edits in the grid are written back per
' group and warehouse.
Imports Core.NETCore
Public Class sklad_Obratkovost_Skupiny

    ''' <summary>
    ''' Sets the caption bar to a default range of the last 30 days and registers its date and
    ''' search columns. DateFrom and DateTo from this bar bound every per-warehouse subquery in
    ''' Nacist.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        IxlezaCaption1.StartDateRange = Core.IxlezaCaption.StartDateRanges.Predavam_Posledni_30_dni
        IxlezaCaption1.AddDateColumn("Datum výdeje", "Datum")
        IxlezaCaption1.AddSearchColumn("Skupina", "KodSkupiny")
        IxlezaCaption1.AddSearchColumn("Název", "Nazev")
    End Sub

    ''' <summary>
    ''' Builds the whole query as text, in an order the SQL needs: SELECT columns, FROM and fixed
    ''' joins, per-warehouse joins, an optional WHERE, and then the movement condition. Each piece
    ''' relies on aliases created by an earlier piece.
    ''' </summary>
    Private Sub Nacist()

        Try


            ' The same list is fetched again in Grd_InitializeLayout, and both loops must see the
            ' same warehouses so that every column formatted there exists in this query.
            Dim IDSkladList As List(Of Integer) = Core.NETCore.Warehouse.UI.ListOfWarehouse(True)
            ' Vyrobek is 'Ano' when the group ID occurs as ID_Celek in the bill-of-materials
            ' table. Uzivatel takes the subgroup manager unless that subquery mapped a missing
            ' manager to -1. In that case it falls back to the group manager, or to '<není>' when
            ' that is also -1. Every fixed column ends with a comma, so the per-warehouse columns
            ' can follow directly.
            Dim sQry As String = "  SELECT" & _
                           "		Skupiny.ID," & _
                           "				Skupiny.Kod_Zbozi as KodSkupiny," & _
                           "				CASE WHEN Skupiny.ID in (SELECT DISTINCT ID_Celek FROM SKLAD_Produkty_Kusovnik) THEN 'Ano' ELSE 'Ne' END as Vyrobek," & _
                           "				Skupiny.TecDoc_BrandName as Vyrobce," & _
                           "				Skupiny.IdentifA ," & _
                           "				Skupiny.IdentifB ," & _
                           "				Skupiny.IdentifC ," & _
                           "				SKLAD_CIS_Nazvy.Nazev as Nazev," & _
                           "				SKLAD_CIS_Sortimenty.Nazev as Sortiment," & _
                           "				isnull(ProduktPodskupiny.Nazev,'<není>') AS ProduktPodskupina ,  " & _
                           "				isnull(ProduktSkupiny.Nazev,'<není>') AS ProduktSkupina,  " & _
                        "	           CASE WHEN ProduktPodskupiny.ID_Manager = -1 then CASE WHEN ProduktSkupiny.ID_Manager = -1 THEN '<není>' ELSE ProduktSkupiny.Uzivatel END ELSE ProduktPodskupiny.Uzivatel END as Uzivatel, "
            ' Adds eleven columns per warehouse, suffixed with its ID. For warehouse 3 they are
            ' MJSklad_3, PocetSklad_3, MJSklad_Vyroba_3, PocetSklad_Vyroba_3, NCSklad_3,
            ' PCSklad_3, Skladem_3, CenaMJPoSleve_3, CenaMJNakup_3, Min_3 and Max_3, plus OpenPK3
            ' without an underscore. The aliases Sklad3, SkladVyroba3, SkladMnozstvi3 and
            ' v_SKLAD_MinMax_Group_Season3 are defined in the join loop below.
            For Each i As Integer In IDSkladList
                ' Unit prices are computed only when the sales quantity is above zero; otherwise
                ' they are NULL, which avoids division by zero. For example, a purchase total of
                ' 150 over a quantity of 3 gives CenaMJPoSleve 50. That column divides the
                ' purchase total, and CenaMJNakup divides the sale total. Missing min/max rows
                ' become 0.0, and OpenPK is an empty text column that the grid turns into a
                ' button.
                sQry &= "			" & _
                           "				Sklad" & i & ".Mnozstvi as MJSklad_" & i & " , " & _
                           "				Sklad" & i & ".Pocet  as PocetSklad_" & i & " , " & _
                           "				SkladVyroba" & i & ".Mnozstvi as MJSklad_Vyroba_" & i & " , " & _
                           "				SkladVyroba" & i & ".Pocet  as PocetSklad_Vyroba_" & i & " , " & _
                           "				Sklad" & i & ".CenaCelkemNakup   as NCSklad_" & i & " , " & _
                           "				Sklad" & i & ".CenaCelkemProdej    as PCSklad_" & i & " , " & _
                           "				SkladMnozstvi" & i & ".MJSkladem    as Skladem_" & i & " , " & _
                           "				CASE WHEN isnull(Sklad" & i & ".Mnozstvi,0.0) > 0 THEN " & _
                           " Sklad" & i & ".CenaCelkemNakup / Sklad" & i & ".Mnozstvi ELSE null END as CenaMJPoSleve_" & i & " , " & _
                           "				CASE WHEN isnull(Sklad" & i & ".Mnozstvi,0.0) > 0 THEN " & _
                           " Sklad" & i & ".CenaCelkemProdej / Sklad" & i & ".Mnozstvi ELSE null END as CenaMJNakup_" & i & " , " & _
                           "				isnull(v_SKLAD_MinMax_Group_Season" & i & ".MJ_Min,0.0) as Min_" & i & " ," & _
                           "				isnull(v_SKLAD_MinMax_Group_Season" & i & ".MJ_Max,0.0) as Max_" & i & " ," & _
                           "				'' as OpenPK" & i & "," & vbTab

            Next


            ' Closes the column list without a trailing comma, because every per-warehouse block
            ' already ended with one. PocetDodavatelu counts the SKLAD_Produkty rows whose
            ' ID_Parent is the group, and it is NULL for a group with no such rows.
            sQry &= "									'Karta skupiny' as btnKartaSkupiny," & _
                           "						Dodavatele.Pocet as PocetDodavatelu" & _
                           "							" & _
                           "FROM				SKLAD_Produkty Skupiny with (nolock)			" & _
                           "			LEFT JOIN						SKLAD_CIS_Nazvy ON SKLAD_CIS_Nazvy.ID = Skupiny.ID_Nazev    " & _
                           "						LEFT JOIN						SKLAD_CIS_Sortimenty ON SKLAD_CIS_Sortimenty.ID = Skupiny.ID_Sortiment     " & _
                           "						LEFT OUTER JOIN " & _
                           "						(SELECT SKLAD_CIS_Produktoveskupiny.ID,SKLAD_CIS_Produktoveskupiny.Nazev, SKLAD_CIS_Produktoveskupiny.ID_Parent,isnull(SKLAD_CIS_Produktoveskupiny.ID_Manager,-1) as ID_Manager ,isnull(v_UZIVATELE_Jmeno.Uzivatel,'') as Uzivatel  FROM SKLAD_CIS_Produktoveskupiny with (nolock)                     LEFT JOIN v_UZIVATELE_Jmeno ON v_UZIVATELE_Jmeno.ID = SKLAD_CIS_Produktoveskupiny.ID_Manager WHERE ID_Level=2) ProduktPodskupiny ON Skupiny.ID_Podskupina = ProduktPodskupiny.ID" & _
                           "						LEFT OUTER JOIN " & _
                           "						(SELECT SKLAD_CIS_Produktoveskupiny.ID,SKLAD_CIS_Produktoveskupiny.Nazev, SKLAD_CIS_Produktoveskupiny.ID_Parent,isnull(SKLAD_CIS_Produktoveskupiny.ID_Manager,-1) as ID_Manager,isnull (v_UZIVATELE_Jmeno.Uzivatel,'') as Uzivatel FROM SKLAD_CIS_Produktoveskupiny with (nolock)                    LEFT JOIN v_UZIVATELE_Jmeno ON v_UZIVATELE_Jmeno.ID = SKLAD_CIS_Produktoveskupiny.ID_Manager WHERE ID_Level=1) ProduktSkupiny ON Skupiny.ID_Skupina = ProduktSkupiny.ID " & _
                           "						LEFT JOIN						(SELECT COUNT(ID) as Pocet,ID_Parent FROM SKLAD_Produkty with (nolock) GROUP BY ID_Parent) Dodavatele ON Dodavatele.ID_Parent = Skupiny.ID " & _
                           "					"
            ' Adds four joins per warehouse. Sklad{i} sums issued quantity, item count, discounted
            ' sale total and unit purchase price times issued quantity for documents of ID_Typ 2.
            ' SkladVyroba{i} computes the same sums for ID_Typ 8. SkladMnozstvi{i} sums current
            ' MJ_FIFO with no date limit. The MinMax view is matched on both group and warehouse.
            ' Both dated subqueries count only document kinds with Statistiky = 1 and dates
            ' between DateFrom and DateTo inclusive. Their WHERE drops rows without a document, so
            ' a group with no movement gets NULLs from the outer LEFT JOIN.
            For Each i As Integer In IDSkladList

                sQry &= "			" & _
                             "				LEFT JOIN" & _
                           "				(" & _
                           "				SELECT		SKLAD_Produkty.ID_Parent," & _
                           "									SKLAD_Karty.ID_Sklad ," & _
                           "									SUM(isnull(DOKLADY_Polozky.Mnozstvi_Vydej,0.0)) as Mnozstvi," & _
                           "									Count(DOKLADY_Polozky.ID) as Pocet," & _
                           "									Sum(DOKLADY_Polozky.Cena_Celkem_PoSleve) as CenaCelkemProdej , " & _
                           "									Sum(DOKLADY_Polozky.Cena_MJ_Nakupni * Mnozstvi_Vydej) as CenaCelkemNakup," & _
                           "									Sum(isnull(SKLAD_Karty.MJ_FIFO,0.0)) as Skladem " & _
                           "			FROM			SKLAD_Produkty with (nolock)" & _
                           "									LEFT JOIN										SKLAD_Karty with (nolock) ON SKLAD_Produkty.ID = SKLAD_Karty.ID_Produkt " & _
                           "									LEFT JOIN									DOKLADY_Polozky with (nolock) ON DOKLADY_Polozky.ID_SkladKarta = SKLAD_Karty.ID " & _
                           "									LEFT JOIN									DOKLADY_Prijemky with (nolock) ON DOKLADY_Prijemky.ID = DOKLADY_Polozky.ID_Prijemka    " & _
                           "									LEFT JOIN									DOKLADY_CIS_Druh_Vydeje with (nolock) ON DOKLADY_CIS_Druh_Vydeje.ID = DOKLADY_Prijemky.ID_DruhVydeje  " & _
                         "				WHERE		SKLAD_Karty.ID_Sklad = " & i & " AND" & _
                           "									DOKLADY_Prijemky.Datum >= " & Database.cSQLDat(Me.IxlezaCaption1.DateFrom) & " AND " & _
                           "									DOKLADY_Prijemky.Datum <= " & Database.cSQLDat(Me.IxlezaCaption1.DateTo) & " AND" & _
                           "									DOKLADY_CIS_Druh_Vydeje.Statistiky = 1 AND " & _
                           "									DOKLADY_Prijemky.ID_Typ = 2" & _
                             "				GROUP BY	SKLAD_Produkty.ID_Parent," & _
                           "									SKLAD_Karty.ID_Sklad  " & _
                           "				) Sklad" & i & " ON Sklad" & i & ".ID_Parent = Skupiny.ID" & _
                           "				LEFT JOIN" & _
                           "				(" & _
                           "				SELECT		SKLAD_Produkty.ID_Parent," & _
                           "									SKLAD_Karty.ID_Sklad ," & _
                           "									SUM(isnull(DOKLADY_Polozky.Mnozstvi_Vydej,0.0)) as Mnozstvi," & _
                           "									Count(DOKLADY_Polozky.ID) as Pocet," & _
                           "									Sum(DOKLADY_Polozky.Cena_Celkem_PoSleve) as CenaCelkemProdej , " & _
                           "									Sum(DOKLADY_Polozky.Cena_MJ_Nakupni * Mnozstvi_Vydej) as CenaCelkemNakup," & _
                           "									Sum(isnull(SKLAD_Karty.MJ_FIFO,0.0)) as Skladem " & _
                           "			FROM			SKLAD_Produkty with (nolock)" & _
                           "									LEFT JOIN										SKLAD_Karty with (nolock) ON SKLAD_Produkty.ID = SKLAD_Karty.ID_Produkt " & _
                           "									LEFT JOIN									DOKLADY_Polozky with (nolock) ON DOKLADY_Polozky.ID_SkladKarta = SKLAD_Karty.ID " & _
                           "									LEFT JOIN									DOKLADY_Prijemky with (nolock) ON DOKLADY_Prijemky.ID = DOKLADY_Polozky.ID_Prijemka    " & _
                           "									LEFT JOIN									DOKLADY_CIS_Druh_Vydeje with (nolock) ON DOKLADY_CIS_Druh_Vydeje.ID = DOKLADY_Prijemky.ID_DruhVydeje  " & _
                         "				WHERE		SKLAD_Karty.ID_Sklad = " & i & " AND" & _
                           "									DOKLADY_Prijemky.Datum >= " & Database.cSQLDat(Me.IxlezaCaption1.DateFrom) & " AND " & _
                           "									DOKLADY_Prijemky.Datum <= " & Database.cSQLDat(Me.IxlezaCaption1.DateTo) & " AND" & _
                           "									DOKLADY_CIS_Druh_Vydeje.Statistiky = 1 AND " & _
                           "									DOKLADY_Prijemky.ID_Typ = " & 8 & _
                           "				GROUP BY	SKLAD_Produkty.ID_Parent," & _
                           "									SKLAD_Karty.ID_Sklad  " & _
                           "				) SkladVyroba" & i & " ON SkladVyroba" & i & ".ID_Parent = Skupiny.ID" & _
                           "							" & _
                           "LEFT JOIN " & _
                           "						(SELECT SUM(isnull(SKLAD_Karty.MJ_FIFO,0.0)) as MJSkladem , SKLAD_Produkty.ID_Parent as IDSkupina  FROM SKLAD_Karty with (nolock) LEFT JOIN SKLAD_Produkty with (nolock) ON SKLAD_Produkty.ID=SKLAD_Karty.ID_Produkt WHERE SKLAD_Karty.ID_Sklad=" & i & "  GROUP BY SKLAD_Produkty.ID_Parent )  SkladMnozstvi" & i & " ON SkladMnozstvi" & i & ".IDSkupina=Skupiny.ID " & _
                           "						LEFT JOIN							v_SKLAD_MinMax_Group_Season  v_SKLAD_MinMax_Group_Season" & i & " with (nolock)   ON v_SKLAD_MinMax_Group_Season" & i & ".ID_Skupina = Skupiny.ID  AND v_SKLAD_MinMax_Group_Season" & i & ".ID_Sklad=" & i & " " & vbTab

            Next


            ' Applies the structure-tree selection held in iLevel and iSkupina. Any level other
            ' than these three, including the initial -1, adds no WHERE and shows all groups.
            Select Case iLevel
                Case Produkty.Enums.UrovenSkladu.Skupina
                    sQry &= " WHERE		Skupiny.ID_Skupina=" & iSkupina
                Case Produkty.Enums.UrovenSkladu.Podskupina
                    sQry &= " WHERE		Skupiny.ID_Podskupina=" & iSkupina
                Case Produkty.Enums.UrovenSkladu.Sortiment
                    sQry &= " WHERE		Skupiny.ID_Sortiment=" & iSkupina
            End Select
            ' Holds the movement condition separately so that it is appended only after all joins
            ' and the structure filter.
            Dim sWhere As String = ""
            ' When "Zobrazit bez pohybu" is off, a group is kept only if its sales quantity is
            ' above zero in at least one warehouse. Production quantities are not tested, and a
            ' NULL quantity fails the test. With no warehouses no condition is added. Under a
            ' structure filter its WHERE stands already, so the test joins it with AND.
            If Not CType(Me.UltraToolbarsManager1.Tools("ViewNoMove"), Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked Then
                For Each i As Integer In IDSkladList
                    ' With warehouses 1 and 4 and no structure filter, the loop produces " WHERE
                    ' (Sklad1.Mnozstvi > 0 OR Sklad4.Mnozstvi > 0 )".
                    If sWhere.Length = 0 Then
                        sWhere &= If(iLevel = Produkty.Enums.UrovenSkladu.Skupina OrElse iLevel = Produkty.Enums.UrovenSkladu.Podskupina OrElse iLevel = Produkty.Enums.UrovenSkladu.Sortiment, " AND (", " WHERE (") & "Sklad" & i & ".Mnozstvi > 0 " & vbTab
                    Else
                        sWhere &= " OR  Sklad" & i & ".Mnozstvi > 0 " & vbTab
                    End If
                Next
                ' The parenthesis is closed only when the loop opened one, so an empty warehouse
                ' list leaves the query unchanged.
                If sWhere.Length > 0 Then sWhere &= ")"
            End If

            sQry &= sWhere
            ' The caption bar gets the finished text and returns the query that is actually
            ' loaded, so its search and date columns act on the complete statement.
            sQry = IxlezaCaption1.SQL_GetTextQry(sQry)

            ' Loads in the background. Grd_OnAsyncLoadStart and Grd_OnAsyncLoadEnd lock and unlock
            ' the caption bar and toolbar around it.
            Grd.LoadDataAsync(sQry, False, Me.ParentForm)

        Catch ex As Exception
            ' Any failure while building or starting the load is reported with this method's
            ' identity, and the grid keeps its previous data.
            UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try

    End Sub

    ''' <summary>
    ''' Reruns the same full query build as a search from the caption bar.
    ''' </summary>
    Private Sub IxlezaCaption1_Find(ByVal e As Core.AXFindBar.FindEventRaiseBy)
        Nacist()
    End Sub

    ''' <summary>
    ''' The row is committed first, and then the warehouse ID is taken from the column key. For
    ''' example, "Min_5" gives 5. The edited bound pulls the other bound so that Min never exceeds
    ''' Max, and both values are then stored for the group and warehouse. For example, setting Min_5
    ''' to 12 while Max_5 is 10 first raises Max_5 to 12 and then stores Minimum 12 and Maximum 12.
    ''' </summary>
    Private Sub Grd_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles Grd.CellChange
        e.Cell.Row.Update()

        If e.Cell.Column.Key.Contains("Min_") Then

            Dim iPodskladID As Integer = Val(Replace(e.Cell.Column.Key, "Min_", ""))
            ' Appending "" turns a null ID into an empty string, so Val yields 0 instead of
            ' failing.
            Dim iIDCelek As Integer = Val(e.Cell.Row.Cells("ID").Value & "")
            If e.Cell.Row.Cells("Max_" & iPodskladID).Value < e.Cell.Value Then
                e.Cell.Row.Cells("Max_" & iPodskladID).Value = e.Cell.Value
            End If
            Warehouse.SkladoveKarty.Skupina.Minimum(iIDCelek, iPodskladID) = e.Cell.Value
            Warehouse.SkladoveKarty.Skupina.Maximum(iIDCelek, iPodskladID) = e.Cell.Row.Cells("Max_" & iPodskladID).Value
        End If

        ' Mirrors the Min branch: lowering Max below Min drags Min down to the new Max before both
        ' values are saved.
        If e.Cell.Column.Key.Contains("Max_") Then
            Dim iPodskladID As Integer = Val(Replace(e.Cell.Column.Key, "Max_", ""))
            Dim iIDCelek As Integer = Val(e.Cell.Row.Cells("ID").Value & "")
            If e.Cell.Row.Cells("Min_" & iPodskladID).Value > e.Cell.Value Then
                e.Cell.Row.Cells("Min_" & iPodskladID).Value = e.Cell.Value
            End If
            Warehouse.SkladoveKarty.Skupina.Minimum(iIDCelek, iPodskladID) = e.Cell.Row.Cells("Min_" & iPodskladID).Value
            Warehouse.SkladoveKarty.Skupina.Maximum(iIDCelek, iPodskladID) = e.Cell.Value
        End If
    End Sub

    ''' <summary>
    ''' The button column key carries the warehouse ID after "OpenPK", so "OpenPK3" opens the
    ''' group's stock card for warehouse 3. A key that yields no positive number opens nothing.
    ''' </summary>
    Private Sub Grd_ClickCellButton(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles Grd.ClickCellButton
        If e.Cell.Column.Key.Contains("OpenPK") Then
            Dim iPodskladID As Integer = Val(Replace(e.Cell.Column.Key, "OpenPK", ""))

            Dim iIDCelek As Integer = Val(e.Cell.Row.Cells("ID").Value & "")
            If iPodskladID > 0 Then
                Warehouse.SkladoveKarty.Skupina.GetNew.Open(iIDCelek, iPodskladID)
            End If
        End If
    End Sub


    ''' <summary>
    ''' Shapes the grid into a general block, one block per warehouse and a block of other details.
    ''' Clicking a cell enters edit mode, but only the Min and Max columns allow editing. Each group
    ''' is added only when it does not yet exist, so initializing the layout again does not
    ''' duplicate headers. Every column key used here must match an alias produced by Nacist.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.Edit
        With e.Layout.Bands(0)
            If Not .Groups.Exists("BASICINFO") Then
                .Groups.Add("BASICINFO", "Obecné")
            End If
            With .Columns("ID")
                .Hidden = True
                .Group = e.Layout.Bands(0).Groups("BASICINFO")
                .CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            End With
            With .Columns("KodSkupiny")
                .Header.Caption = "Číslo skupiny"
                .Group = e.Layout.Bands(0).Groups("BASICINFO")
                .CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            End With
            With .Columns("Vyrobce")
                .Header.Caption = "Výrobce"
                .Group = e.Layout.Bands(0).Groups("BASICINFO")
                .CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            End With
            With .Columns("Vyrobek")
                .Header.Caption = "Výrobek"
                .Group = e.Layout.Bands(0).Groups("BASICINFO")
                .CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            End With

            ' Must produce the same warehouses that Nacist queried, because every key below is
            ' built from these IDs. Each warehouse block is headed with the name returned by
            ' Warehouse.Sklady.Name.
            Dim IDSkladList As List(Of Integer) = Core.NETCore.Warehouse.UI.ListOfWarehouse(True)
            For Each i As Integer In IDSkladList
                If Not .Groups.Exists("WHS_" & i) Then
                    .Groups.Add("WHS_" & i, Warehouse.Sklady.Name(i, True))
                End If
                ' Sales and production figures are read-only with two decimals and a white
                ' background. This sets them apart from the WhiteSmoke background of the editable
                ' Min and Max cells.
                With .Columns("MJSklad_" & i & "")
                    .Header.Caption = "Prodej" & vbNewLine & "(MJ)"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Format = "#0.00"
                    .Group = e.Layout.Bands(0).Groups("WHS_" & i)
                    .CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                    .CellAppearance.BackColor = Color.White
                End With
                With .Columns("PocetSklad_" & i & "")
                    .Header.Caption = "Prodej" & vbNewLine & "(počet)"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Format = "#0.00"
                    .Group = e.Layout.Bands(0).Groups("WHS_" & i)
                    .CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                    .CellAppearance.BackColor = Color.White
                End With
                With .Columns("MJSklad_Vyroba_" & i & "")
                    .Header.Caption = "Výroba" & vbNewLine & "(MJ)"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Format = "#0.00"
                    .Group = e.Layout.Bands(0).Groups("WHS_" & i)
                    .CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                    .CellAppearance.BackColor = Color.White
                End With
                With .Columns("PocetSklad_Vyroba_" & i & "")
                    .Header.Caption = "Výroba" & vbNewLine & "(počet)"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Format = "#0.00"
                    .Group = e.Layout.Bands(0).Groups("WHS_" & i)
                    .CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                    .CellAppearance.BackColor = Color.White
                End With
                ' Min and Max use the shared numeric editor with its button always visible, and
                ' they are the only editable columns. Changes here reach Grd_CellChange, which
                ' saves them.
                With .Columns("Min_" & i & "")
                    .Header.Caption = "Min"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Format = "#0.00"
                    .Group = e.Layout.Bands(0).Groups("WHS_" & i)
                    .EditorComponent = Me.UltraNumericEditor1
                    .ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
                    .CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
                    .CellAppearance.BackColor = Color.WhiteSmoke
                End With
                With .Columns("Max_" & i & "")
                    .Header.Caption = "Max"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Format = "#0.00"
                    .Group = e.Layout.Bands(0).Groups("WHS_" & i)
                    .CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
                    .EditorComponent = Me.UltraNumericEditor1
                    .ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
                    .CellActivation = Infragistics.Win.UltraWinGrid.Activation.AllowEdit
                    .CellAppearance.BackColor = Color.WhiteSmoke
                End With
                ' Current stock and the price columns use a thousands-grouped format, unlike the
                ' plain "#0.00" used for quantities.
                With .Columns("Skladem_" & i & "")
                    .Header.Caption = "Skladem" & vbNewLine & "(MJ)"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Format = "# ### ##0.00"
                    .Group = e.Layout.Bands(0).Groups("WHS_" & i)
                    .CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                End With
                ' The purchase and sale totals stay in the data but are hidden by default, leaving
                ' only the per-unit prices visible.
                With .Columns("NCSklad_" & i & "")
                    .Hidden = True
                    .Header.Caption = "NC" & vbNewLine & "(celkem)"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Format = "# ### ##0.00"
                    .Group = e.Layout.Bands(0).Groups("WHS_" & i)
                    .CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                End With
                With .Columns("PCSklad_" & i & "")
                    .Hidden = True
                    .Header.Caption = "PC" & vbNewLine & "(celkem)"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Format = "# ### ##0.00"
                    .Group = e.Layout.Bands(0).Groups("WHS_" & i)
                    .CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                End With
                With .Columns("CenaMJPoSleve_" & i & "")
                    .Header.Caption = "NC" & vbNewLine & "(MJ)"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Format = "# ### ##0.00"
                    .Group = e.Layout.Bands(0).Groups("WHS_" & i)
                    .CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                End With
                With .Columns("CenaMJNakup_" & i & "")
                    .Header.Caption = "PC" & vbNewLine & "(MJ)"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Format = "# ### ##0.00"
                    .Group = e.Layout.Bands(0).Groups("WHS_" & i)
                    .CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                End With

                ' A fixed 20-pixel image button without a header or row filtering. Its key carries
                ' the warehouse ID that Grd_ClickCellButton reads back.
                With .Columns("OpenPK" & i & "")
                    .Header.Caption = ""
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                    .Width = 20
                    .MinWidth = 20
                    .MaxWidth = 20
                    .Group = e.Layout.Bands(0).Groups("WHS_" & i)
                    .Style = Infragistics.Win.UltraWinGrid.ColumnStyle.Button
                    .CellButtonAppearance.Image = My.Resources.Shortcut_16
                    .ButtonDisplayStyle = Infragistics.Win.UltraWinGrid.ButtonDisplayStyle.Always
                    .CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                    .CellButtonAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
                    .AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
                End With

            Next
            ' Details that are not tied to a warehouse go in the last block, after all the
            ' warehouse blocks.
            If Not .Groups.Exists("OHERINFO") Then
                .Groups.Add("OHERINFO", "Ostatní")
            End If
            With .Columns("PocetDodavatelu")
                .Header.Caption = "Počet" & vbNewLine & "dodavatelů"
                .Group = e.Layout.Bands(0).Groups("OHERINFO")
                .CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            End With

            With .Columns("IdentifA")
                .Header.Caption = "I A"
                .Width = 35
                .Group = e.Layout.Bands(0).Groups("OHERINFO")
                .CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            End With

            With .Columns("IdentifB")
                .Header.Caption = "I B"
                .Width = 35
                .Group = e.Layout.Bands(0).Groups("OHERINFO")
                .CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            End With
            With .Columns("IdentifC")
                .Header.Caption = "I C"
                .Width = 35
                .Group = e.Layout.Bands(0).Groups("OHERINFO")
                .CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
                .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            End With
            With .Columns("Nazev")
                .Header.Caption = "Název"
                .Group = e.Layout.Bands(0).Groups("OHERINFO")
                .CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            End With
            With .Columns("Sortiment")
                .Header.Caption = "Sortiment"
                .Group = e.Layout.Bands(0).Groups("OHERINFO")
                .CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            End With
            With .Columns("ProduktPodskupina")
                .Header.Caption = "Podskupina"
                .Group = e.Layout.Bands(0).Groups("OHERINFO")
                .CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            End With
            With .Columns("ProduktSkupina")
                .Header.Caption = "Skupina"
                .Group = e.Layout.Bands(0).Groups("OHERINFO")
                .CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            End With
            With .Columns("Uzivatel")
                .Header.Caption = "Manažer skupiny"
                .Group = e.Layout.Bands(0).Groups("OHERINFO")
                .CellActivation = Infragistics.Win.UltraWinGrid.Activation.NoEdit
            End With

        End With
        ' The stored layout under this key is applied after all the defaults above have been set.
        IxlezaCaption1.GridLayout.LoadVzhled(Me.Grd, "SKLAD_OBRATKOVOST_SKUPINY_7_1_274")
    End Sub
    ''' <summary>
    ''' Export and Restrictions first check advanced access for this screen's GUID and name, and
    ''' they return silently when access is denied. Open_AK and Karta produktu act on the first
    ''' selected row.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "Export"
                If Not Users.AdvancedAccess.AdvancedAccessManager.HaveAccess(sGUID, Users.AdvancedAccess.AdvancedAccessManager.AdvancedAccessTypes.Export, sNAME, sNAME) Then Exit Sub
                Exporting.DataExporter.ExportGrid(Grd)
            Case "Open_AK"
                NETCore.Partneri.Partner.GetNew.open(Grd.Selected.Rows(0).Cells("ID_Kontakt").Value)
            Case "Karta produktu"
                Produkty.Skupina.GetNew.Open(Grd.Selected.Rows(0).Cells("ID_Produkt").Value)
            Case "Skladová karta"

            Case "Restrictions"
                If Not Users.AdvancedAccess.AdvancedAccessManager.HaveAccess(sGUID, Users.AdvancedAccess.AdvancedAccessManager.AdvancedAccessTypes.Change, sNAME, sNAME) Then Exit Sub
                Users.AdvancedAccess.UI.ShowAdvancedManagement(sGUID, sNAME, sNAME, True, False, True, True, False)
            Case "Aktualizovat"

            Case Else
        End Select
    End Sub


    Private Sub SetTlacitka()
        Try

        Catch ex As Exception

        End Try
    End Sub

#Region " Ixleza Caption "

    Private Sub IxlezaCaption1_OnSearch() Handles IxlezaCaption1.OnSearch
        Nacist()
    End Sub

    ''' <summary>
    ''' Locks the search bar and toolbar while data loads, so no second search or tool action starts
    ''' against a grid that is still filling.
    ''' </summary>
    Private Sub Grd_OnAsyncLoadStart() Handles Grd.OnAsyncLoadStart
        Me.IxlezaCaption1.Enabled = False
        Me.UltraToolbarsManager1.Enabled = False
    End Sub

    ''' <summary>
    ''' Unlocks the controls once loading ends and refreshes the toolbar buttons against the new
    ''' data.
    ''' </summary>
    Private Sub Grd_OnAsyncLoadEnd() Handles Grd.OnAsyncLoadEnd
        Me.IxlezaCaption1.Enabled = True
        Me.UltraToolbarsManager1.Enabled = True
        SetTlacitka()
    End Sub

    Private Sub Grd_OnSelectionChange() Handles Grd.OnSelectionChange
        SetTlacitka()
    End Sub

#End Region


#Region " Seznameni se strukturou skladu "
    ''' <summary>
    ''' Structure filter state read by Nacist. A value of -1 in iLevel means no filter, and iSkupina
    ''' holds the ID for the chosen level.
    ''' </summary>
    Dim iLevel As Produkty.Enums.UrovenSkladu = -1
    Dim iSkupina As Integer = -1

    Private Sub CtlStruktura1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    ''' <summary>
    ''' Stores the chosen level and picks the matching ID: level 1 uses Skupina, 2 uses Podskupina,
    ''' 3 uses Sortiment, and -1 clears the ID. Any other level keeps the previous iSkupina,
    ''' although iLevel still changes. Each selection reloads the grid straight away.
    ''' </summary>
    Private Sub CtlStruktura1_OnItemSelect(ByVal Filter As Boolean, ByVal Level As Produkty.Enums.UrovenSkladu, ByVal Skupina As Integer, ByVal Podskupina As Integer, ByVal Sortiment As Integer, ByVal TypKarty As Produkty.Enums.TypKarty, ByVal OnlyNew As Boolean)
        iLevel = Level
        Select Case Level
            Case -1
                iSkupina = -1
            Case 1
                iSkupina = Skupina
            Case 2
                iSkupina = Podskupina
            Case 3
                iSkupina = Sortiment
        End Select

        Nacist()
    End Sub
    ''' <summary>
    ''' The screen name and GUID identify this screen in the advanced access checks and in the
    ''' restrictions dialog opened from the toolbar.
    ''' </summary>
    Public Shared ReadOnly Property sNAME() As String
        Get
            Return "SKLAD - Obrátkovost zboží (skupiny)"
        End Get
    End Property
    Public Shared ReadOnly Property sGUID() As String
        Get
            Return "4E142302-838C-11DF-91D0-0B02DFD72085"
        End Get
    End Property
#End Region
End Class
