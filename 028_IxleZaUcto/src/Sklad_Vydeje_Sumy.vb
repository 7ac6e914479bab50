' Lists individual items of warehouse issue documents in a grid and opens the chosen document for
' editing. Nacist builds one SQL statement joining each document header to its items, products,
' warehouse, cost centre, contact, user and issue type. It lets the find bar append its date and
' text conditions, fills a DataSet and binds it to the grid. Binding raises InitializeLayout,
' which hides the key columns, sets captions and formats, and adds a total of the line prices.
' Set_Tlacitka keeps the Edit tool in step with the grid selection, and Edit opens the document
' behind the first selected row.
Imports Core.NETCore
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars

Public Class Sklad_Vydeje_Sumy

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        AxFindBar1.FilterDateFrom = Now.Date.AddMonths(-1)
        AxFindBar1.FilterDateTo = Now
        ' The field names in these lists (Cislo, Dodavatel, Kod_Zbozi, Nazev_Polozky, UCT_MD,
        ' UCT_DL, Datum) are columns produced by the query in Nacist, so renaming a column alias
        ' there means changing it here too.
        AxFindBar1.Init_FindBar("Cislo:Číslo výdejky;Dodavatel:Odběratel;Kod_Zbozi:Kód zboží;Nazev_Polozky:Název položky;UCT_MD:Účet MD;UCT_DL:Účet DL", _
                    "<ALL>", _
                    "Datum:Datum výdeje", _
                    "Datum")
    End Sub


    ''' <summary>
    ''' Reloads the grid from the database with the current find bar filters; the constructor must
    ''' have run Init_FindBar first, because the filter calls below depend on it.
    ''' </summary>
    Public Sub Nacist()
        Try

            Dim sql As String
            ' The inner join to DOKLADY_Polozky yields one row per item and drops headers that
            ' have no items, while the left joins keep an item even when a lookup row is missing.
            ' The first five columns are hidden by position in Grd_InitializeLayout, so their
            ' order must not change. Cena_Celkem is unit purchase price times issued quantity, for
            ' example 12.50 × 4 = 50.00. UCT_MD and UCT_DL keep only characters 9 to 14 of the
            ' account fields. Zauctovano is ANO whenever a journal ID is present and not empty.
            sql = "SELECT " & _
                    "     DOKLADY_Prijemky.ID, " & _
                    "            DOKLADY_Polozky.ID as ID_Polozka , " & _
                    "            DOKLADY_Prijemky.ID_Sklad, " & _
                    "            DOKLADY_Prijemky.ID_Stredisko, " & _
                    "            DOKLADY_Prijemky.ID_Dodavatel, " & _
                    "            DOKLADY_Prijemky.Cislo, " & _
                    "            DOKLADY_Prijemky.Datum, " & _
                    "            DOKLADY_CIS_Druh_Vydeje.Nazev as DruhPrijmu , " & _
                    "           isnull(std_Kontakty.Nazev_Firmy,'') + isnull(DOKLADY_Prijemky.Dodavatel_Text,'') AS Dodavatel, " & _
                    "            '(' + PROVOZOVNY_CIS_Sklady.Number + ')' + ' ' + PROVOZOVNY_CIS_Sklady.Name AS Sklad, " & _
                    "            '(' + PROVOZOVNY_CIS_Strediska.Number + ')' + ' ' + PROVOZOVNY_CIS_Strediska.Nazev AS Stredisko, " & _
                    "           DOKLADY_Polozky.Mnozstvi_Vydej as Mnozstvi , " & _
                    "          std_Uzivatele.Uzivatel, " & _
                    "           std_Produkty.Kod_Zbozi, " & _
                    "           std_Produkty.Nazev_Polozky, " & _
                    "           DOKLADY_Polozky.Cena_MJ_Nakupni, " & _
                    "           DOKLADY_Polozky.Cena_MJ_Nakupni * Mnozstvi_Vydej as Cena_Celkem, " & _
                    "           SUBSTRING(UCT_Ucet_PV_MD,9,6) as UCT_MD , " & _
                    "           SUBSTRING(UCT_Ucet_PV_DL,9,6) as UCT_DL  , " & _
                    "           CASE WHEN isnull(UCT_PV_IDDenik,'') <> '' then 'ANO' ELSE 'NE' END as Zauctovano " & _
                    "FROM       DOKLADY_Prijemky " & _
                    "           LEFT OUTER JOIN " & _
                    "           std_Uzivatele " & _
                    "           ON DOKLADY_Prijemky.ID_Uzivatel = std_Uzivatele.ID " & _
                    "           LEFT OUTER JOIN " & _
                    "           PROVOZOVNY_CIS_Sklady " & _
                    "           ON DOKLADY_Prijemky.ID_Sklad = PROVOZOVNY_CIS_Sklady.ID " & _
                    "           LEFT OUTER JOIN " & _
                    "           PROVOZOVNY_CIS_Strediska " & _
                    "           ON DOKLADY_Prijemky.ID_Stredisko = PROVOZOVNY_CIS_Strediska.ID " & _
                    "           LEFT OUTER JOIN " & _
                    "           std_Kontakty " & _
                    "           ON DOKLADY_Prijemky.ID_Dodavatel = std_Kontakty.ID " & _
                    "           INNER JOIN " & _
                    "           DOKLADY_Polozky " & _
                    "           ON DOKLADY_Prijemky.ID = DOKLADY_Polozky.ID_Prijemka " & _
                    "           LEFT OUTER JOIN " & _
                    "           SKLAD_Produkty " & _
                    "           ON DOKLADY_Polozky.ID_Produkt = SKLAD_Produkty.ID " & _
                    "           LEFT OUTER JOIN " & _
                    "           std_Produkty " & _
                    "           ON SKLAD_Produkty.ID_Parent = std_Produkty.ID " & _
                    "           LEFT OUTER JOIN " & _
                    "           DOKLADY_CIS_Druh_Vydeje " & _
                    "           ON DOKLADY_Prijemky.ID_DruhVydeje = DOKLADY_CIS_Druh_Vydeje.ID " & _
                    "WHERE       DOKLADY_Prijemky.ID_Typ=" & 2

            ' The base statement already ends in a WHERE clause. Each find bar call takes the
            ' whole statement and returns it extended, so the date condition goes in before the
            ' text condition.
            sql = AxFindBar1.SQL_GetDateQry(sql)
            sql = AxFindBar1.SQL_GetTextQry(sql)

            Dim da As SqlDataAdapter
            Dim ds As New DataSet

            da = New SqlDataAdapter(sql, Database.Connection)
            ds.Clear()
            ' The table is named Tbl so SetDataBinding below can bind to it by that name; in this
            ' new DataSet it is also Tables(0).
            da.Fill(ds, "Tbl")

            ' The grid lets users click into cells to edit them, so the date column is locked at
            ' the data level.
            ds.Tables(0).Columns("Datum").ReadOnly = True
            ' Binding raises InitializeLayout, which applies all the column setup for the new
            ' data.
            Grd.SetDataBinding(ds, "Tbl")

            Database.Close(da)
            ' A new binding can change the selection, so the Edit tool state is recomputed after
            ' every load.
            Set_Tlacitka()

        Catch ex As Exception
            ' On any failure the error is reported with this method's identity; if the failure
            ' comes before SetDataBinding, the grid keeps the data it had.
            UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on each new binding and configures band 0, whose column names and order come from the
    ''' query in Nacist.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        e.Layout.Override.CellClickAction = CellClickAction.EditAndSelectText
        e.Layout.Override.SelectTypeRow = SelectType.Extended
        e.Layout.Override.CellSpacing = 0
        e.Layout.Override.CellPadding = 0
        e.Layout.Override.AllowRowFiltering = DefaultableBoolean.True
        ' Row selectors are hidden even though extended multi-row selection is allowed, so rows
        ' are selected by clicking cells.
        Grd.DisplayLayout.Bands(0).Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False

        e.Layout.Bands(0).Override.CellAppearance.BorderColor = Color.LightGray
        e.Layout.Bands(0).Override.RowAppearance.BorderColor = Color.LightGray

        e.Layout.Bands(0).ColHeadersVisible = True
        ' Two header lines leave room for the captions that use vbNewLine to split into two lines.
        e.Layout.Bands(0).ColHeaderLines = 2
        e.Layout.Override.HeaderAppearance.TextHAlign = Infragistics.Win.HAlign.Center

        ' Columns 0 to 4 are ID, ID_Polozka, ID_Sklad, ID_Stredisko and ID_Dodavatel. ID is hidden
        ' but Edit still reads it.
        e.Layout.Bands(0).Columns(0).Hidden = True
        e.Layout.Bands(0).Columns(1).Hidden = True
        e.Layout.Bands(0).Columns(2).Hidden = True
        e.Layout.Bands(0).Columns(3).Hidden = True
        e.Layout.Bands(0).Columns(4).Hidden = True


        e.Layout.Bands(0).Columns.Item("Cislo").Header.Caption = "Číslo" & vbNewLine & "výdejky"
        e.Layout.Bands(0).Columns.Item("Datum").Header.Caption = "Datum"
        e.Layout.Bands(0).Columns.Item("DruhPrijmu").Header.Caption = "Druh" & vbNewLine & "výdeje"
        e.Layout.Bands(0).Columns.Item("Dodavatel").Header.Caption = "Dodavatel"
        e.Layout.Bands(0).Columns.Item("Sklad").Header.Caption = "Sklad"
        e.Layout.Bands(0).Columns.Item("Stredisko").Header.Caption = "Středisko"
        e.Layout.Bands(0).Columns.Item("Mnozstvi").Header.Caption = "Množství"

        e.Layout.Bands(0).Columns.Item("Uzivatel").Header.Caption = "Uživatel"
        e.Layout.Bands(0).Columns.Item("Kod_Zbozi").Header.Caption = "Položka"
        e.Layout.Bands(0).Columns.Item("Nazev_Polozky").Header.Caption = "Popis" & vbNewLine & "položky"
        e.Layout.Bands(0).Columns.Item("Cena_MJ_Nakupni").Header.Caption = "NC" & vbNewLine & "(MJ)"
        e.Layout.Bands(0).Columns.Item("Cena_Celkem").Header.Caption = "NC" & vbNewLine & "(celkem)"

        e.Layout.Bands(0).Columns.Item("UCT_MD").Header.Caption = "MD"
        e.Layout.Bands(0).Columns.Item("UCT_DL").Header.Caption = "DL"
        e.Layout.Bands(0).Columns.Item("Zauctovano").Header.Caption = "Zaúčtováno"

        e.Layout.Bands(0).Columns.Item("Cislo").Format = ""
        e.Layout.Bands(0).Columns.Item("Datum").Format = "dd.MM.yyyy"
        e.Layout.Bands(0).Columns.Item("DruhPrijmu").Format = ""
        e.Layout.Bands(0).Columns.Item("Dodavatel").Format = ""
        e.Layout.Bands(0).Columns.Item("Sklad").Format = ""
        e.Layout.Bands(0).Columns.Item("Stredisko").Format = ""
        ' The format shows whole numbers only, so any fractional part of a quantity is not
        ' displayed.
        e.Layout.Bands(0).Columns.Item("Mnozstvi").Format = "#0"

        e.Layout.Bands(0).Columns.Item("Uzivatel").Format = ""
        e.Layout.Bands(0).Columns.Item("Kod_Zbozi").Format = ""
        e.Layout.Bands(0).Columns.Item("Nazev_Polozky").Format = ""
        ' In these price patterns the spaces are literal characters in the custom format, not the
        ' culture's group separator.
        e.Layout.Bands(0).Columns.Item("Cena_MJ_Nakupni").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns.Item("Cena_Celkem").Format = "# ### ##0.00"

        e.Layout.Bands(0).Columns.Item("UCT_MD").Format = ""
        e.Layout.Bands(0).Columns.Item("UCT_DL").Format = ""
        e.Layout.Bands(0).Columns.Item("Zauctovano").Format = ""


        e.Layout.Bands(0).Columns.Item("Cislo").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns.Item("Datum").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns.Item("DruhPrijmu").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns.Item("Dodavatel").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns.Item("Sklad").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns.Item("Stredisko").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns.Item("Mnozstvi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        e.Layout.Bands(0).Columns.Item("Uzivatel").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns.Item("Kod_Zbozi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns.Item("Nazev_Polozky").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns.Item("Cena_MJ_Nakupni").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns.Item("Cena_Celkem").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        e.Layout.Bands(0).Columns.Item("UCT_MD").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns.Item("UCT_DL").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns.Item("Zauctovano").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center


        e.Layout.Bands(0).Columns.Item("Cislo").CellAppearance.FontData.Bold = DefaultableBoolean.True

        e.Layout.Bands(0).Columns.Item("UCT_MD").CellAppearance.FontData.Bold = DefaultableBoolean.True
        e.Layout.Bands(0).Columns.Item("UCT_DL").CellAppearance.FontData.Bold = DefaultableBoolean.True
        e.Layout.Bands(0).Columns.Item("Kod_Zbozi").CellAppearance.FontData.Bold = DefaultableBoolean.True


        e.Layout.Bands(0).Columns.Item("UCT_MD").CellAppearance.ForeColor = Color.DarkGray
        e.Layout.Bands(0).Columns.Item("UCT_DL").CellAppearance.ForeColor = Color.DarkGray

        ' InitializeLayout runs again on every reload, so the summaries are cleared first to keep
        ' the total from being added twice; that also makes Summaries(0) below the sum added here.
        Grd.DisplayLayout.Bands(0).Summaries.Clear()


        ' Sums Cena_Celkem over the rows and places the total under that column.
        Grd.DisplayLayout.Bands(0).Summaries.Add("Cena celkem", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Grd.DisplayLayout.Bands(0).Columns("Cena_Celkem"), Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn)

        Grd.DisplayLayout.Bands(0).Summaries(0).Appearance.TextHAlign = Infragistics.Win.HAlign.Right
        Grd.DisplayLayout.Bands(0).Summaries(0).DisplayFormat = "{0:# ### ##0.00}"

        Grd.DisplayLayout.Bands(0).Override.BorderStyleSummaryFooter = UIElementBorderStyle.None
        Grd.DisplayLayout.Bands(0).Override.BorderStyleSummaryValue = UIElementBorderStyle.Dotted
        Grd.DisplayLayout.Bands(0).Override.SummaryFooterCaptionVisible = Infragistics.Win.DefaultableBoolean.False
        ' Runs after all the defaults above, so whatever layout it applies to the grid takes
        ' effect last.
        AxFindBar1.LoadVzhled(Grd, "DENIL_PRIJMU_ZBOZI-6549596-788-789-7889995")
    End Sub

    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try
        Catch Ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Enables Edit only while at least one row is selected, because Edit reads the first selected
    ''' row.
    ''' </summary>
    Private Sub Set_Tlacitka()

        ' Called after loading, on key presses and on mouse release, the grid events through which
        ' the selection changes here.
        If Grd.Selected.Rows.Count > 0 Then
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
        Else
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
        End If
    End Sub

    Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown
        Set_Tlacitka()
    End Sub

    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Opens the selected document on double-click, but only when the pointer was over a row or one
    ''' of its parts.
    ''' </summary>
    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        Dim grid As UltraGrid = CType(sender, UltraGrid)
        ' LastElementEntered is the UI element last under the mouse, which may be a cell or text
        ' element inside a row, so a containing row is looked up below.
        Dim elem As UIElement = grid.DisplayLayout.UIElement.LastElementEntered
        Dim row As RowUIElement
        If TypeOf elem Is RowUIElement Then
            row = CType(elem, RowUIElement)
        Else
            row = CType(elem.GetAncestor(GetType(RowUIElement)), RowUIElement)
            ' A double-click on a header, scrollbar or empty area has no row ancestor and does
            ' nothing.
            If row Is Nothing Then
                Return
            End If
        End If

        Try

            ' The row found above only confirms that a row was hit; Edit itself works from the
            ' grid's selected rows.
            Edit()

        Catch Ex As Exception
        End Try
    End Sub

    Private Sub BtnFind_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Nacist()
    End Sub

    Private Sub BtnRefresh2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Nacist()
    End Sub

    Private Sub ChkDatum_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' The find bar raises Find when the user runs a search, and the grid is reloaded with the new
    ''' filters.
    ''' </summary>
    Private Sub AxFindBar1_Find(ByVal e As Core.AXFindBar.FindEventRaiseBy) Handles AxFindBar1.Find
        Nacist()
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        ' The keys must match the tool keys defined in UltraToolbarsManager1; a click on any other
        ' tool does nothing here.
        Select Case e.Tool.Key
            Case "Edit"
                Edit()
            Case "Export"
                Exporting.DataExporter.ExportGrid(Grd)
            Case "Aktualizovat"
                Nacist()
        End Select
    End Sub

    ''' <summary>
    ''' With extended selection several rows may be selected, but only the first one in the
    ''' selection is opened.
    ''' </summary>
    Private Sub Edit()
        Try

            ' The ID is the document header ID, not the item ID, so any item row opens its whole
            ' document. With no row selected, Rows(0) throws and the catch reports the error.
            Warehouse.Vydejka.GetNew.Open(CInt(Grd.Selected.Rows(0).Cells("ID").Value))

        Catch Ex As Exception
            UI.ErrorHandler.HandleErr(Ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

End Class
