' Lists goods receipt items and totals their purchase value in a grid footer, with one grid row
' per receipt item of receipt type 1. Each row is joined with its supplier, warehouse, cost
' center, user, product, receipt kind and accounting fields. Nacist builds the query and passes it
' through the find bar's date and text filters. It then fills a DataSet and binds it to the grid,
' and the grid's InitializeLayout handler sets captions, formats and the sum. Reloads come from
' the find bar, the toolbar's refresh tool and Nacist; key and mouse events on the grid re-check
' whether Edit is enabled. Edit opens the receipt behind the first selected row.
Imports Core.NETCore
Imports Core.NETCore.UI
Imports Core.NETCore.Exporting
Imports Core.NETCore.Warehouse

Imports System.Reflection
Imports System.Data.SqlClient
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Imports Ixleza.Controls

Public Class Sklad_Prijmy_Sumy

    ''' <summary>
    ''' Sets the default filter to one month back through now. AddMonths keeps the day within the
    ''' target month: in January the start falls in December of the previous year, and on 31 March
    ''' it becomes the last day of February.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        AxFindBar1.FilterDateFrom = Now.Date.AddMonths(-1)
        ' Unlike the start date, this keeps the current time of day rather than midnight.
        AxFindBar1.FilterDateTo = Now

        ' inicializace vyhledavaciho panelu
        AxFindBar1.Init_FindBar("Cislo:Číslo příjemky;" & _
                             "Dodavatel:Dodavatel;" & _
                             "Kod_Zbozi:Kód zboží;" & _
                             "Nazev_Polozky:Název položky;" & _
                              "UCT_MD:Účet MD;" & _
                              "UCT_DL:Účet DL", _
                              "<ALL>", _
                              "Datum:Datum příjmu", _
                              "Datum")

    End Sub

#Region " Public functions "
    ''' <summary>
    ''' Reloads the grid from the database with the find bar's current filters. If any step throws,
    ''' the error goes to ErrorHandler, and the grid keeps whatever it was bound to before, because
    ''' SetDataBinding is not reached.
    ''' </summary>
    Public Sub Nacist()
        Dim SQL As String
        Try

            ' The INNER JOIN to DOKLADY_Polozky gives one row per receipt item, so a receipt with
            ' three items shows three times and a receipt with no items does not show. Dodavatel
            ' joins the contact's firm name and the free-text supplier, with isnull turning a
            ' missing part into empty text. Sklad and Stredisko become NULL when no warehouse or
            ' cost center matches, because + with a NULL operand yields NULL. Cena_Celkem is unit
            ' price times quantity, for example 12.50 × 4 = 50.00. UCT_MD and UCT_DL take 6
            ' characters starting at position 9 of the account fields. Zauctovano is 'ANO' only
            ' when UCT_PV_IDDenik is neither NULL nor empty.
            SQL = "SELECT" & _
            "      DOKLADY_Prijemky.ID, " & _
            "            DOKLADY_Polozky.ID as ID_Polozka , " & _
            "            DOKLADY_Prijemky.ID_Sklad, " & _
            "            DOKLADY_Prijemky.ID_Stredisko, " & _
            "            DOKLADY_Prijemky.ID_Dodavatel, " & _
            "            DOKLADY_Prijemky.Cislo, " & _
            "            DOKLADY_Prijemky.Datum, " & _
            "            DOKLADY_CIS_Druh_Prijmu.Nazev as DruhPrijmu ," & _
            "            isnull(std_Kontakty.Nazev_Firmy,'') + isnull(DOKLADY_Prijemky.Dodavatel_Text,'') AS Dodavatel, " & _
            "            '(' + PROVOZOVNY_CIS_Sklady.Number + ')' + ' ' + PROVOZOVNY_CIS_Sklady.Name AS Sklad, " & _
            "            '(' + PROVOZOVNY_CIS_Strediska.Number + ')' + ' ' + PROVOZOVNY_CIS_Strediska.Nazev AS Stredisko," & _
            "            DOKLADY_Polozky.Mnozstvi_Prijem as Mnozstvi ," & _
            "           std_Uzivatele.Uzivatel," & _
            "            std_Produkty.Kod_Zbozi," & _
            "            std_Produkty.Nazev_Polozky," & _
            "            DOKLADY_Polozky.Cena_MJ_Nakupni," & _
            "            DOKLADY_Polozky.Cena_MJ_Nakupni * Mnozstvi_Prijem as Cena_Celkem," & _
            "            SUBSTRING(UCT_Ucet_PV_MD,9,6) as UCT_MD ," & _
            "            SUBSTRING(UCT_Ucet_PV_DL,9,6) as UCT_DL  ," & _
            "            CASE WHEN isnull(UCT_PV_IDDenik,'') <> '' then 'ANO' ELSE 'NE' END as Zauctovano " & _
              "FROM       DOKLADY_Prijemky" & _
              "            LEFT OUTER JOIN" & _
              "            std_Uzivatele" & _
              "            ON DOKLADY_Prijemky.ID_Uzivatel = std_Uzivatele.ID" & _
              "            LEFT OUTER JOIN" & _
              "            PROVOZOVNY_CIS_Sklady" & _
              "            ON DOKLADY_Prijemky.ID_Sklad = PROVOZOVNY_CIS_Sklady.ID" & _
              "            LEFT OUTER JOIN" & _
              "            PROVOZOVNY_CIS_Strediska" & _
              "            ON DOKLADY_Prijemky.ID_Stredisko = PROVOZOVNY_CIS_Strediska.ID" & _
              "            LEFT OUTER JOIN" & _
              "            std_Kontakty" & _
              "            ON DOKLADY_Prijemky.ID_Dodavatel = std_Kontakty.ID" & _
              "            INNER JOIN" & _
              "            DOKLADY_Polozky" & _
              "            ON DOKLADY_Prijemky.ID = DOKLADY_Polozky.ID_Prijemka" & _
              "            LEFT OUTER JOIN" & _
              "            SKLAD_Produkty" & _
              "            ON DOKLADY_Polozky.ID_Produkt = SKLAD_Produkty.ID" & _
              "            LEFT OUTER JOIN" & _
              "            std_Produkty" & _
              "            ON SKLAD_Produkty.ID_Parent = std_Produkty.ID" & _
              "            LEFT OUTER JOIN" & _
              "            DOKLADY_CIS_Druh_Prijmu" & _
              "            ON DOKLADY_Prijemky.ID_DruhPrijmu = DOKLADY_CIS_Druh_Prijmu.ID" & _
              " WHERE       DOKLADY_Prijemky.ID_Typ=" & 1


            ' The date filter is applied first and the text filter second. Each takes the current
            ' statement and returns the one used from then on, so the statement above must end in
            ' a form they can extend.
            SQL = AxFindBar1.SQL_GetDateQry(SQL)
            SQL = AxFindBar1.SQL_GetTextQry(SQL)


            Dim da As SqlClient.SqlDataAdapter
            Dim ds As New DataSet

            ' The adapter uses the shared Database.Connection, and Database.Close is given the
            ' adapter once the data is bound.
            da = New SqlClient.SqlDataAdapter(SQL, Database.Connection)
            ds.Clear()
            da.Fill(ds, "Tbl")

            ' Marked read-only so grid cells in the Datum column cannot be edited in place.
            ds.Tables(0).Columns("Datum").ReadOnly = True

            ' Binding raises Grd_InitializeLayout, which looks up columns by the SQL aliases and
            ' hides the first five by position. Renaming or reordering columns in the SELECT
            ' therefore changes or breaks the layout.
            Grd.SetDataBinding(ds, "Tbl")

            Database.Close(da)
            ' A new binding can drop the previous selection, so the Edit tool state is recomputed
            ' here.
            Set_Tlacitka()
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, MethodInfo.GetCurrentMethod())
        End Try
    End Sub


#End Region

#Region " Grid events "
    ''' <summary>
    ''' Runs when data is bound and sets how the grid selects rows, which columns show, and each
    ''' column's caption, format, alignment and emphasis. It also sets the purchase-value sum.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        ' Clicking a cell selects its whole row, which lets a double-click leave the clicked row
        ' selected for Edit.
        e.Layout.Override.CellClickAction = CellClickAction.RowSelect
        e.Layout.Override.SelectTypeRow = SelectType.Extended
        e.Layout.Override.CellSpacing = 0
        e.Layout.Override.CellPadding = 0
        e.Layout.Override.AllowRowFiltering = DefaultableBoolean.True
        Grd.DisplayLayout.Bands(0).Override.RowSelectors = DefaultableBoolean.False

        e.Layout.Bands(0).Override.CellAppearance.BorderColor = Color.LightGray
        e.Layout.Bands(0).Override.RowAppearance.BorderColor = Color.LightGray

        e.Layout.Bands(0).ColHeadersVisible = True
        e.Layout.Bands(0).ColHeaderLines = 2
        e.Layout.Override.HeaderAppearance.TextHAlign = HAlign.Center


        ' Indexes 0 to 4 are ID, ID_Polozka, ID_Sklad, ID_Stredisko and ID_Dodavatel, in the order
        ' of the SELECT list. They stay in the data, so Edit can still read the ID cell.
        e.Layout.Bands(0).Columns(0).Hidden = True
        e.Layout.Bands(0).Columns(1).Hidden = True
        e.Layout.Bands(0).Columns(2).Hidden = True
        e.Layout.Bands(0).Columns(3).Hidden = True
        e.Layout.Bands(0).Columns(4).Hidden = True

        e.Layout.Bands(0).Columns("Cislo").Header.Caption = "Číslo" & vbNewLine & "příjemky"
        e.Layout.Bands(0).Columns("Datum").Header.Caption = "Datum"
        e.Layout.Bands(0).Columns("DruhPrijmu").Header.Caption = "Druh" & vbNewLine & "příjmu"
        e.Layout.Bands(0).Columns("Dodavatel").Header.Caption = "Dodavatel"
        e.Layout.Bands(0).Columns("Sklad").Header.Caption = "Sklad"
        e.Layout.Bands(0).Columns("Stredisko").Header.Caption = "Středisko"
        e.Layout.Bands(0).Columns("Mnozstvi").Header.Caption = "Množství"
        e.Layout.Bands(0).Columns("Uzivatel").Header.Caption = "Uživatel"
        e.Layout.Bands(0).Columns("Kod_Zbozi").Header.Caption = "Položka"
        e.Layout.Bands(0).Columns("Nazev_Polozky").Header.Caption = "Popis" & vbNewLine & "položky"
        e.Layout.Bands(0).Columns("Cena_MJ_Nakupni").Header.Caption = "NC" & vbNewLine & "(MJ)"
        e.Layout.Bands(0).Columns("Cena_Celkem").Header.Caption = "NC" & vbNewLine & "(celkem)"
        e.Layout.Bands(0).Columns("UCT_MD").Header.Caption = "MD"
        e.Layout.Bands(0).Columns("UCT_DL").Header.Caption = "DL"
        e.Layout.Bands(0).Columns("Zauctovano").Header.Caption = "Zaúčtováno"

        e.Layout.Bands(0).Columns("Cislo").Format = ""
        ' Shows only the date part, in day.month.year order, for example 05.03.2024.
        e.Layout.Bands(0).Columns("Datum").Format = "dd.MM.yyyy"
        e.Layout.Bands(0).Columns("DruhPrijmu").Format = ""
        e.Layout.Bands(0).Columns("Dodavatel").Format = ""
        e.Layout.Bands(0).Columns("Sklad").Format = ""
        e.Layout.Bands(0).Columns("Stredisko").Format = ""
        ' Shows the quantity with no decimals, so any fractional quantity appears rounded to a
        ' whole number.
        e.Layout.Bands(0).Columns("Mnozstvi").Format = "#0"
        e.Layout.Bands(0).Columns("Uzivatel").Format = ""
        e.Layout.Bands(0).Columns("Kod_Zbozi").Format = ""
        e.Layout.Bands(0).Columns("Nazev_Polozky").Format = ""
        ' Prices are shown with two decimal places.
        e.Layout.Bands(0).Columns("Cena_MJ_Nakupni").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Cena_Celkem").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("UCT_MD").Format = ""
        e.Layout.Bands(0).Columns("UCT_DL").Format = ""
        e.Layout.Bands(0).Columns("Zauctovano").Format = ""

        e.Layout.Bands(0).Columns("Cislo").CellAppearance.TextHAlign = HAlign.Left

        e.Layout.Bands(0).Columns("Datum").CellAppearance.TextHAlign = HAlign.Left
        e.Layout.Bands(0).Columns("DruhPrijmu").CellAppearance.TextHAlign = HAlign.Left
        e.Layout.Bands(0).Columns("Dodavatel").CellAppearance.TextHAlign = HAlign.Left
        e.Layout.Bands(0).Columns("Sklad").CellAppearance.TextHAlign = HAlign.Left
        e.Layout.Bands(0).Columns("Stredisko").CellAppearance.TextHAlign = HAlign.Left
        e.Layout.Bands(0).Columns("Mnozstvi").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("Uzivatel").CellAppearance.TextHAlign = HAlign.Left
        e.Layout.Bands(0).Columns("Kod_Zbozi").CellAppearance.TextHAlign = HAlign.Left
        e.Layout.Bands(0).Columns("Nazev_Polozky").CellAppearance.TextHAlign = HAlign.Left
        e.Layout.Bands(0).Columns("Cena_MJ_Nakupni").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("Cena_Celkem").CellAppearance.TextHAlign = HAlign.Right
        e.Layout.Bands(0).Columns("UCT_MD").CellAppearance.TextHAlign = HAlign.Center
        e.Layout.Bands(0).Columns("UCT_DL").CellAppearance.TextHAlign = HAlign.Center
        e.Layout.Bands(0).Columns("Zauctovano").CellAppearance.TextHAlign = HAlign.Center

        e.Layout.Bands(0).Columns("Cislo").CellAppearance.FontData.Bold = DefaultableBoolean.True
        e.Layout.Bands(0).Columns("UCT_MD").CellAppearance.FontData.Bold = DefaultableBoolean.True
        e.Layout.Bands(0).Columns("UCT_DL").CellAppearance.FontData.Bold = DefaultableBoolean.True
        e.Layout.Bands(0).Columns("Kod_Zbozi").CellAppearance.FontData.Bold = DefaultableBoolean.True

        e.Layout.Bands(0).Columns("UCT_MD").CellAppearance.ForeColor = Color.DarkGray
        e.Layout.Bands(0).Columns("UCT_DL").CellAppearance.ForeColor = Color.DarkGray

        ' InitializeLayout runs on every rebind, so the old summary is cleared first. Without
        ' this, sums would pile up, and Summaries(0) below would refer to an older entry.
        Grd.DisplayLayout.Bands(0).Summaries.Clear()
        Grd.DisplayLayout.Bands(0).Summaries.Add("Cena celkem", SummaryType.Sum, Grd.DisplayLayout.Bands(0).Columns("Cena_Celkem"), CType(3, SummaryPosition))
        Grd.DisplayLayout.Bands(0).Summaries(0).Appearance.TextHAlign = Infragistics.Win.HAlign.Right
        Grd.DisplayLayout.Bands(0).Summaries(0).DisplayFormat = "{0:# ### ##0.00}"


        Grd.DisplayLayout.Bands(0).Override.BorderStyleSummaryFooter = CType(1, UIElementBorderStyle)
        Grd.DisplayLayout.Bands(0).Override.BorderStyleSummaryValue = CType(2, UIElementBorderStyle)
        Grd.DisplayLayout.Bands(0).Override.SummaryFooterCaptionVisible = DefaultableBoolean.False

        ' Called after all the settings above, so whatever this call applies comes on top of them.
        AxFindBar1.LoadVzhled(Grd, "DENIL_PRIJMU_ZBOZI-6549596-788-789-7889995")

    End Sub

    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Enables Edit only while at least one row is selected, because Edit reads Selected.Rows(0)
    ''' and would fail on an empty selection.
    ''' </summary>
    Private Sub Set_Tlacitka()
        If Grd.Selected.Rows.Count > 0 Then
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
        Else
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Arrow keys and similar keys can change the selection, so the Edit state is checked again.
    ''' </summary>
    Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown
        Set_Tlacitka()
    End Sub

    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Set_Tlacitka()
    End Sub


    ''' <summary>
    ''' Opens a receipt only when the double-click lands on a row or on an element inside one;
    ''' double-clicking a header or empty space does nothing. Edit uses the selected row, not the
    ''' element found here, and the earlier click has already selected that row.
    ''' </summary>
    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        Dim Grid As Infragistics.Win.UltraWinGrid.UltraGrid
        Dim El As Infragistics.Win.UIElement
        Dim row As Infragistics.Win.UltraWinGrid.RowUIElement

        Grid = CType(sender, Infragistics.Win.UltraWinGrid.UltraGrid)
        El = Grid.DisplayLayout.UIElement.LastElementEntered
        If TypeOf El Is Infragistics.Win.UltraWinGrid.RowUIElement Then
            row = CType(El, Infragistics.Win.UltraWinGrid.RowUIElement)
        Else
            row = CType(El.GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowUIElement)), Infragistics.Win.UltraWinGrid.RowUIElement)
            If row Is Nothing Then Exit Sub
        End If
        ' Errors from opening a receipt by double-click are reported here. The toolbar path calls
        ' Edit with no catch.
        Try
            Edit()
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, MethodInfo.GetCurrentMethod())
        End Try
    End Sub
#End Region

    Private Sub BtnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Nacist()
    End Sub

    Private Sub BtnRefresh2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Nacist()
    End Sub

    Private Sub ChkDatum_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Every find request from the find bar reloads the whole grid.
    ''' </summary>
    Private Sub AxFindBar1_Find(ByVal e As Core.AXFindBar.FindEventRaiseBy) Handles AxFindBar1.Find
        Nacist()
    End Sub

    ''' <summary>
    ''' Tool keys are matched exactly, and a tool with any other key is ignored. Errors from Edit
    ''' here reach the caller uncaught, unlike the double-click path.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "Edit"
                Edit()
            Case "Export"
                DataExporter.ExportGrid(Grd)
            Case "Aktualizovat"
                Nacist()

        End Select
    End Sub

    ''' <summary>
    ''' Reads the receipt ID, not the item ID, from the first selected row, so all item rows of one
    ''' receipt open the same receipt. With several rows selected, only the first one is opened.
    ''' </summary>
    Private Sub Edit()
        Prijemka.GetNew.Open(CInt(Grd.Selected.Rows(0).Cells("ID").Value))
    End Sub

End Class
