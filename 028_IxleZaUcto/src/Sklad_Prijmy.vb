' Lists goods-receipt lines (receipt documents of type 1, one row per item) in a grid, filtered by
' a date range and text criteria from a find bar, and opens the receipt behind a selected line.
' Control runs from the constructor, which sets the default filter, to Nacist, started by the find
' bar's Find event or the Aktualizovat tool; Nacist builds the SQL, passes it through the find
' bar's filters, fills a fresh DataSet and binds it. Binding triggers Grd_InitializeLayout, which
' hides, captions and formats columns by the query's aliases and adds a total. Set_Tlacitka keeps
' the Edit tool in step with the selection, and Edit opens the first selected row's receipt.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Core.NETCore.Exporting
Imports Core.NETCore
Imports Core.NETCore.XMLLoader
Imports Ixleza.Controls
Imports Core.NETCore.UI
Imports Core.NETCore.Warehouse


Public Class Sklad_Prijmy
    Public Sub New()
        InitializeComponent()

        ' AddMonths keeps the day within the target month: in January the start falls in December
        ' of the previous year, and on 31 March it becomes the last day of February.
        AxFindBar1.FilterDateFrom = Now.Date.AddMonths(-1)
        ' Now keeps the current time of day, while the start date is cut to midnight.
        AxFindBar1.FilterDateTo = Now
        ' Each pair in the first argument has the form column:caption, separated by semicolons;
        ' every column named here and the date column Datum is an alias in the query built by
        ' Nacist, so renaming an alias there means renaming it here too.
        AxFindBar1.Init_FindBar("Cislo:Číslo přijemky;Dodavatel:Dodavatel;Kod_Zbozi:Kód zboží;Nazev_Polozky:Název položky;UCT_MD:Účet MD;UCT_DL:Účet DL", _
                                "<ALL>", "Datum:Datum příjmu", "Datum")

    End Sub

#Region "Load"
    ''' <summary>
    ''' Each call runs a new query and binds a new DataSet, so the grid always shows the current
    ''' filter's result rather than merging with earlier loads.
    ''' </summary>
    Public Sub Nacist()
        Try
            '----------- nacteni tabulky dle nastavenych kriterii -----------------------
            Dim ssql As String

            ' The INNER JOIN to DOKLADY_Polozky yields one row per item and drops receipts with no
            ' items, while the other joins are outer so a missing lookup only leaves its column
            ' NULL. Dodavatel joins the contact name and the free-text supplier with each NULL
            ' turned to '' first. Cena_Celkem uses the absolute unit price, so a price of -12.50
            ' and a quantity of 4 give 50.00, and a NULL price gives 0. The first five columns are
            ' hidden by position in Grd_InitializeLayout, so their order must stay.
            ssql = "SELECT      DOKLADY_Prijemky.ID, " & _
           "            DOKLADY_Polozky.ID as ID_Polozka , " & _
           "            DOKLADY_Prijemky.ID_Sklad, " & _
           "            DOKLADY_Prijemky.ID_Stredisko, " & _
           "            DOKLADY_Prijemky.ID_Dodavatel, " & _
           "            DOKLADY_Prijemky.Cislo, " & _
           "            DOKLADY_Prijemky.Datum, " & _
           "            DOKLADY_CIS_Druh_Prijmu.Nazev as DruhPrijmu ," & _
           "           isnull(std_Kontakty.Nazev_Firmy,'') + isnull(DOKLADY_Prijemky.Dodavatel_Text,'') AS Dodavatel, " & _
           "            '(' + PROVOZOVNY_CIS_Sklady.Number + ')' + ' ' + PROVOZOVNY_CIS_Sklady.Name AS Sklad," & _
           "            '(' + PROVOZOVNY_CIS_Strediska.Number + ')' + ' ' + PROVOZOVNY_CIS_Strediska.Nazev AS Stredisko," & _
           "          DOKLADY_Polozky.Mnozstvi_Prijem as Mnozstvi ," & _
           "          std_Uzivatele.Uzivatel," & _
           "          std_Produkty.Kod_Zbozi," & _
           "          std_Produkty.Nazev_Polozky," & _
           "          DOKLADY_Polozky.Cena_MJ_Nakupni," & _
           "          ABS(ISNULL(DOKLADY_Polozky.Cena_MJ_Nakupni,0)) * Mnozstvi_Prijem as Cena_Celkem," & _
           "          SUBSTRING(UCT_Ucet_PV_MD,9,6) as UCT_MD ," & _
           "          SUBSTRING(UCT_Ucet_PV_DL,9,6) as UCT_DL  ," & _
           "          CASE WHEN isnull(UCT_PV_IDDenik,'') <> '' then 'ANO' ELSE 'NE' END as Zauctovano" & _
           " FROM       DOKLADY_Prijemky " & _
           "          LEFT OUTER JOIN " & _
           "          std_Uzivatele " & _
           "          ON DOKLADY_Prijemky.ID_Uzivatel = std_Uzivatele.ID " & _
           "          LEFT OUTER JOIN " & _
           "          PROVOZOVNY_CIS_Sklady " & _
           "          ON DOKLADY_Prijemky.ID_Sklad = PROVOZOVNY_CIS_Sklady.ID " & _
           "          LEFT OUTER JOIN " & _
           "          PROVOZOVNY_CIS_Strediska " & _
           "          ON DOKLADY_Prijemky.ID_Stredisko = PROVOZOVNY_CIS_Strediska.ID " & _
           "          LEFT OUTER JOIN " & _
           "          std_Kontakty " & _
           "          ON DOKLADY_Prijemky.ID_Dodavatel = std_Kontakty.ID " & _
           "          INNER JOIN " & _
           "          DOKLADY_Polozky " & _
           "          ON DOKLADY_Prijemky.ID = DOKLADY_Polozky.ID_Prijemka " & _
           "          LEFT OUTER JOIN " & _
           "          SKLAD_Produkty " & _
           "          ON DOKLADY_Polozky.ID_Produkt = SKLAD_Produkty.ID " & _
           "          LEFT OUTER JOIN " & _
           "          std_Produkty " & _
           "          ON SKLAD_Produkty.ID_Parent = std_Produkty.ID " & _
           "          LEFT OUTER JOIN " & _
           "          DOKLADY_CIS_Druh_Prijmu " & _
           "          ON DOKLADY_Prijemky.ID_DruhPrijmu = DOKLADY_CIS_Druh_Prijmu.ID " & _
           " WHERE       DOKLADY_Prijemky.ID_Typ=" & 1

            ' The two calls are chained, so the text filter is applied to the query already
            ' carrying the date filter, and the returned string is what gets executed.
            ssql = AxFindBar1.SQL_GetDateQry(ssql)
            ssql = AxFindBar1.SQL_GetTextQry(ssql)

            Dim Ds As DataSet
            Dim Da As SqlClient.SqlDataAdapter
            Ds = New DataSet
            Da = New SqlClient.SqlDataAdapter(ssql, Database.Connection)
            Ds.Clear()
            ' The table name Tbl must match the member name passed to SetDataBinding below.
            Da.Fill(Ds, "Tbl")

            ' Marking the date column read-only stops the grid from letting a user edit the
            ' receipt date in place.
            Ds.Tables(0).Columns("Datum").ReadOnly = True
            ' Binding raises Grd_InitializeLayout, which expects every column alias selected above
            ' to be present.
            Grd.SetDataBinding(Ds, "Tbl")
            Database.Close(Da)

            ' Rebinding can change or clear the selection, so the Edit tool is re-evaluated after
            ' each load.
            Set_Tlacitka()


        Catch ex As Exception
            ' A failing query or fill is reported here and the grid keeps whatever binding it had
            ' before.
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Columns are reached by the query's aliases, so each name here must match Nacist's SELECT
    ''' list.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        ' Clicking a cell selects its whole row; Edit reads the selected rows, not the active
        ' cell.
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


        ' Hidden by index: these are ID, ID_Polozka, ID_Sklad, ID_Stredisko and ID_Dodavatel only
        ' while the SELECT keeps them first.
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
        e.Layout.Bands(0).Columns("Datum").Format = "dd.MM.yyyy"
        e.Layout.Bands(0).Columns("DruhPrijmu").Format = ""
        e.Layout.Bands(0).Columns("Dodavatel").Format = ""
        e.Layout.Bands(0).Columns("Sklad").Format = ""
        e.Layout.Bands(0).Columns("Stredisko").Format = ""
        ' "#0" shows the quantity as a whole number, so a fractional quantity is rounded on screen
        ' only.
        e.Layout.Bands(0).Columns("Mnozstvi").Format = "#0"
        e.Layout.Bands(0).Columns("Uzivatel").Format = ""
        e.Layout.Bands(0).Columns("Kod_Zbozi").Format = ""
        e.Layout.Bands(0).Columns("Nazev_Polozky").Format = ""
        ' The spaces are literal group gaps between digit placeholders: 1234567.5 shows as 1 234
        ' 567 and .50 with the culture's decimal separator.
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


        ' nastavim sumary
        Grd.DisplayLayout.Bands(0).Summaries.Clear()
        ' Clearing first keeps a repeated layout initialization from adding a second sum and makes
        ' this summary index 0, which the next two lines rely on.
        Grd.DisplayLayout.Bands(0).Summaries.Add("Cena celkem", SummaryType.Sum, Grd.DisplayLayout.Bands(0).Columns("Cena_Celkem"), SummaryPosition.Right)
        Grd.DisplayLayout.Bands(0).Summaries(0).Appearance.TextHAlign = HAlign.Right
        Grd.DisplayLayout.Bands(0).Summaries(0).DisplayFormat = "{0:# ### ##0.00}"

        Grd.DisplayLayout.Bands(0).Override.BorderStyleSummaryFooter = UIElementBorderStyle.None
        Grd.DisplayLayout.Bands(0).Override.BorderStyleSummaryValue = UIElementBorderStyle.Solid
        ' Hiding the footer caption leaves only the summed value visible under the Cena_Celkem
        ' column.
        Grd.DisplayLayout.Bands(0).Override.SummaryFooterCaptionVisible = DefaultableBoolean.False

        ' Nejdriv nacitam axfindbar protoze tady je aplikovani filter row
        AxFindBar1.LoadVzhled(Grd, "DENIL_PRIJMU_ZBOZI-6549596-788-789-7889995")

    End Sub

    Private Sub Grd_InitializeRow(sender As Object, e As InitializeRowEventArgs) Handles Grd.InitializeRow
        Try
        Catch
        End Try
    End Sub


    ''' <summary>
    ''' The Edit tool is enabled only while at least one row is selected, because Edit reads the
    ''' first selected row.
    ''' </summary>
    Private Sub Set_Tlacitka()
        If Grd.Selected.Rows.Count > 0 Then
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
        Else
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Keyboard navigation can change the selection, so the Edit tool state is refreshed.
    ''' </summary>
    Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Mouse selection ends on button release, so the tool state is checked after it rather than on
    ''' press.
    ''' </summary>
    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' The element last entered by the mouse tells where the double-click landed; only a row or
    ''' something inside a row opens a receipt, so double-clicks on headers or empty space do
    ''' nothing.
    ''' </summary>
    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        Dim CurrentGrid As UltraGrid = DirectCast(sender, UltraGrid)
        Dim obj As Infragistics.Win.UIElement

        obj = CurrentGrid.DisplayLayout.UIElement.LastElementEntered
        Dim row As RowUIElement
        If TypeOf obj Is RowUIElement Then
            row = DirectCast(obj, RowUIElement)
        Else
            row = DirectCast(obj.GetAncestor(GetType(RowUIElement)), RowUIElement)
            If row Is Nothing Then
                Exit Sub
            End If
        End If
        ' Edit opens the first selected row, which the first click of the double-click has
        ' selected through the RowSelect click action.
        Try
            Edit()
        Catch
        End Try

    End Sub

    Private Sub BtnFind_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Nacist()
    End Sub

    Private Sub BtnRefresh2_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Nacist()
    End Sub

    Private Sub ChkDatum_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Set_Tlacitka()
    End Sub


    ''' <summary>
    ''' The find bar raises Find when the user asks to search, and the list is reloaded with its
    ''' current date and text criteria.
    ''' </summary>
    Private Sub AxFindBar1_Find(ByVal e As Core.AXFindBar.FindEventRaiseBy) Handles AxFindBar1.Find
        Nacist()
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Dim objTool As Infragistics.Win.UltraWinToolbars.ToolBase

        objTool = e.Tool

        ' Keys must match the tool keys defined in the toolbar manager; any other key is ignored.
        Select Case objTool.Key
            Case "Edit"
                Edit()
            Case "Export"
                ' The export works from the grid itself, so it follows the columns and filter rows
                ' currently shown.
                DataExporter.ExportGrid(Grd)
            Case "Aktualizovat"
                Nacist()

        End Select

    End Sub

    Private Sub Edit()
        Try
            ' The ID cell holds the receipt id, not the item id, so every line of the same receipt
            ' opens the same receipt. With nothing selected, Rows(0) throws and the Catch reports
            ' the error.
            Prijemka.GetNew.Open(CInt(Grd.Selected.Rows(0).Cells("ID").Value))
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
End Class
