' Lists the items of warehouse issue notes in a grid, one row per item, and lets the user search,
' export and open the note behind a row. Nacist builds a SQL query, passes it through the caption
' control's date and text query helpers, and starts an asynchronous grid load. While the load
' runs, the caption and toolbar are disabled. When it ends, they are re-enabled and the Edit tool
' is synced to the selection. Grd_InitializeLayout then hides the key columns, sets captions,
' formats and a price total, and applies a saved layout. The constructor registers the date and
' search columns, which must match the query's column aliases.
Imports System.Data.OleDb
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports Core.NETCore.Exporting
Imports Ixleza.Data
Imports Ixleza.Controls
Imports Core.NETCore.UI
Imports Core.NETCore.Warehouse

Public Class Sklad_Vydeje

#Region "Promenne a konstanty"

    ''' <summary>
    ''' Reloads the grid from the database. It runs on the caption search, on the Aktualizovat tool
    ''' and from the find handlers.
    ''' </summary>
    Public Sub Nacist()
        Try

            Dim Qry As String
            ' The INNER JOIN to DOKLADY_Polozky gives one row per item, so a note's header fields
            ' repeat on each of its rows, and notes with no items are left out. Every other join
            ' is LEFT OUTER, so an item with no user, warehouse, centre, contact or product still
            ' shows, with those columns NULL. Only rows with ID_Typ = 2 are selected; the number
            ' is concatenated as text. The first five selected columns must stay first, because
            ' the layout hides them by position.
            Qry = "SELECT " &
           "DOKLADY_Prijemky.ID, " &
            "DOKLADY_Polozky.ID as ID_Polozka , " &
            "DOKLADY_Prijemky.ID_Sklad, " &
            "DOKLADY_Prijemky.ID_Stredisko, " &
            "DOKLADY_Prijemky.ID_Dodavatel, " &
             "DOKLADY_Prijemky.Cislo, " &
            "DOKLADY_Prijemky.Datum, " &
            "DOKLADY_CIS_Druh_Vydeje.Nazev as DruhPrijmu , " &
           "isnull(std_Kontakty.Nazev_Firmy,'') + isnull(DOKLADY_Prijemky.Dodavatel_Text,'') AS Dodavatel, " &
            "'(' + PROVOZOVNY_CIS_Sklady.Number + ')' + ' ' + PROVOZOVNY_CIS_Sklady.Name AS Sklad, " &
            "'(' + PROVOZOVNY_CIS_Strediska.Number + ')' + ' ' + PROVOZOVNY_CIS_Strediska.Nazev AS Stredisko, " &
            "DOKLADY_Polozky.Mnozstvi_Vydej as Mnozstvi , " &
           "std_Uzivatele.Uzivatel, " &
           "std_Produkty.Kod_Zbozi, " &
           "std_Produkty.Nazev_Polozky, " &
           "DOKLADY_Polozky.Cena_MJ_Nakupni, " &
            "DOKLADY_Polozky.Cena_MJ_Nakupni * Mnozstvi_Vydej as Cena_Celkem, " &
           "SUBSTRING(UCT_Ucet_PV_MD,9,6) as UCT_MD , " &
           "SUBSTRING(UCT_Ucet_PV_DL,9,6) as UCT_DL  , " &
           "CASE WHEN isnull(UCT_PV_IDDenik,'') <> '' then 'ANO' ELSE 'NE' END as Zauctovano " &
           "FROM      " &
            " DOKLADY_Prijemky " &
           "  LEFT OUTER JOIN  " &
            "   std_Uzivatele  " &
           "   ON DOKLADY_Prijemky.ID_Uzivatel = std_Uzivatele.ID  " &
           "   LEFT OUTER JOIN  " &
            "   PROVOZOVNY_CIS_Sklady  " &
            "   ON DOKLADY_Prijemky.ID_Sklad = PROVOZOVNY_CIS_Sklady.ID  " &
            "   LEFT OUTER JOIN  " &
            "   PROVOZOVNY_CIS_Strediska  " &
            "   ON DOKLADY_Prijemky.ID_Stredisko = PROVOZOVNY_CIS_Strediska.ID  " &
            "   LEFT OUTER JOIN  " &
            "   std_Kontakty  " &
            "   ON DOKLADY_Prijemky.ID_Dodavatel = std_Kontakty.ID  " &
            "   INNER JOIN  " &
            "   DOKLADY_Polozky  " &
            "   ON DOKLADY_Prijemky.ID = DOKLADY_Polozky.ID_Prijemka  " &
            "   LEFT OUTER JOIN  " &
            "   SKLAD_Produkty  " &
            "   ON DOKLADY_Polozky.ID_Produkt = SKLAD_Produkty.ID  " &
            "   LEFT OUTER JOIN  " &
             "  std_Produkty  " &
             "  ON SKLAD_Produkty.ID_Parent = std_Produkty.ID " &
              "  LEFT OUTER JOIN  " &
             "  DOKLADY_CIS_Druh_Vydeje  " &
             "  ON DOKLADY_Prijemky.ID_DruhVydeje = DOKLADY_CIS_Druh_Vydeje.ID" &
          "  WHERE " & _
            "  DOKLADY_Prijemky.ID_Typ=" & 2

            ' The query is rewritten by the date helper first and then by the text helper, before
            ' anything is loaded.
            Qry = IxlezaCaption1.SQL_GetDateQry(Qry)
            Qry = IxlezaCaption1.SQL_GetTextQry(Qry)
            ' The SQL text goes to LoadDataAsync, and the grid raises OnAsyncLoadStart and
            ' OnAsyncLoadEnd around the load.
            With CType(Grd, Core.IxleZaGrid)
                .LoadDataAsync(Qry, True, Me.ParentForm)
            End With

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Runs when the grid builds its layout for loaded data. Every column named here must exist as
    ''' an alias in the query in Nacist.
    ''' </summary>
    Private Sub Grd_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout

        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended
        ' Columns 0 to 4 are hidden by position, not by name. In query order these are ID,
        ' ID_Polozka, ID_Sklad, ID_Stredisko and ID_Dodavatel. Reordering the SELECT list would
        ' hide visible data instead.
        e.Layout.Bands(0).Columns.Item(0).Hidden = True
        e.Layout.Bands(0).Columns.Item(1).Hidden = True
        e.Layout.Bands(0).Columns.Item(2).Hidden = True
        e.Layout.Bands(0).Columns.Item(3).Hidden = True
        e.Layout.Bands(0).Columns.Item(4).Hidden = True

        ' vbCrLf splits a caption over two header lines.
        e.Layout.Bands(0).Columns("Cislo").Header.Caption = "Číslo" & vbCrLf & "výdejky"
        e.Layout.Bands(0).Columns("Datum").Header.Caption = "Datum"
        e.Layout.Bands(0).Columns("DruhPrijmu").Header.Caption = "Druh" & vbCrLf & "výdeje"
        e.Layout.Bands(0).Columns("Dodavatel").Header.Caption = "Dodavatel"
        e.Layout.Bands(0).Columns("Sklad").Header.Caption = "Sklad"
        e.Layout.Bands(0).Columns("Stredisko").Header.Caption = "Středisko"
        e.Layout.Bands(0).Columns("Mnozstvi").Header.Caption = "Množství"
        e.Layout.Bands(0).Columns("Uzivatel").Header.Caption = "Uživatel"
        e.Layout.Bands(0).Columns("Kod_Zbozi").Header.Caption = "Položka"
        e.Layout.Bands(0).Columns("Nazev_Polozky").Header.Caption = "Popis" & vbCrLf & "položky"
        e.Layout.Bands(0).Columns("Cena_MJ_Nakupni").Header.Caption = "NC" & vbCrLf & "(MJ)"
        e.Layout.Bands(0).Columns("Cena_Celkem").Header.Caption = "NC" & vbCrLf & "(celkem)"
        e.Layout.Bands(0).Columns("UCT_MD").Header.Caption = "MD"
        e.Layout.Bands(0).Columns("UCT_DL").Header.Caption = "DL"
        e.Layout.Bands(0).Columns("Zauctovano").Header.Caption = "Zaúčtováno"

        e.Layout.Bands(0).Columns("Cislo").Format = ""
        ' Datum is shown as day.month.year, for example 05.03.2024.
        e.Layout.Bands(0).Columns("Datum").Format = "dd.MM.yyyy"
        e.Layout.Bands(0).Columns("DruhPrijmu").Format = ""
        e.Layout.Bands(0).Columns("Dodavatel").Format = ""
        e.Layout.Bands(0).Columns("Sklad").Format = ""
        e.Layout.Bands(0).Columns("Stredisko").Format = ""
        ' "#0" shows the quantity with no decimal places.
        e.Layout.Bands(0).Columns("Mnozstvi").Format = "#0"
        e.Layout.Bands(0).Columns("Uzivatel").Format = ""
        e.Layout.Bands(0).Columns("Kod_Zbozi").Format = ""
        e.Layout.Bands(0).Columns("Nazev_Polozky").Format = ""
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

        'SUMMARY ROW
        Grd.DisplayLayout.Bands(0).Summaries.Clear()
        ' The summaries are cleared before the Cena_Celkem sum is added, so repeated layout
        ' initialisation never stacks duplicate totals. That is also why Summaries(0) below is
        ' always the sum just added.
        Grd.DisplayLayout.Bands(0).Summaries.Add("Cena celkem", SummaryType.Sum, Grd.DisplayLayout.Bands(0).Columns.Item("Cena_Celkem"), SummaryPosition.Right)
        Grd.DisplayLayout.Bands(0).Summaries(0).Appearance.TextHAlign = HAlign.Right
        Grd.DisplayLayout.Bands(0).Summaries(0).DisplayFormat = "{0:# ### ##0.00}"
        Grd.DisplayLayout.Bands(0).Override.BorderStyleSummaryFooter = Infragistics.Win.UIElementBorderStyle.None
        Grd.DisplayLayout.Bands(0).Override.BorderStyleSummaryValue = Infragistics.Win.UIElementBorderStyle.Dotted
        Grd.DisplayLayout.Bands(0).Override.SummaryFooterCaptionVisible = DefaultableBoolean.[False]

        ' The stored layout is applied last, after all the defaults above are set. It is looked up
        ' by this fixed key string.
        IxlezaCaption1.GridLayout.LoadVzhled(Me.Grd, "DENIK_PRIJMU_ZBOZI-6549596-788-789-7889995")
    End Sub
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As InitializeRowEventArgs) Handles Grd.InitializeRow
        Try

        Catch ex As Exception
            Exit Sub
        End Try
    End Sub

#End Region


#Region "Sluzby"
    ''' <summary>
    ''' Enables the Edit tool only while at least one row is selected, so Edit is not offered with
    ''' nothing to open.
    ''' </summary>
    Private Sub Set_Tlacitka()

        If Grd.Selected.Rows.Count > 0 Then
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
        Else
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Selection can change by keyboard or mouse, so both events re-check the Edit tool.
    ''' </summary>
    Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown
        Set_Tlacitka()
    End Sub

    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Opens the note only when the double-click lands on a row or on an element inside one.
    ''' Double-clicking a header or empty grid space finds no RowUIElement ancestor and returns
    ''' without opening anything.
    ''' </summary>
    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        ' This local Grd shadows the form's grid field within this handler.
        Dim Grd As UltraGrid = CType(sender, UltraGrid)
        Dim e2 As UIElement = Grd.DisplayLayout.UIElement.LastElementEntered
        Dim rowElement As RowUIElement
        ' get the row element from the presently entered element 
        If TypeOf e2 Is RowUIElement Then
            rowElement = CType(e2, RowUIElement)
        Else
            rowElement = CType(e2.GetAncestor( _
                GetType(RowUIElement)), RowUIElement)
            If rowElement Is Nothing Then
                Return
            End If
        End If
        Try
            Edit()
        Catch ex As Exception
        End Try

    End Sub

    Private Sub BtnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Nacist()
    End Sub

    Private Sub BtnRefresh2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Nacist()
    End Sub

    Private Sub ChkDatum_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Set_Tlacitka()
    End Sub

    Private Sub AxFindBar1_Find(ByVal e As Core.AXFindBar.FindEventRaiseBy)
        Nacist()
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        ' Tool keys other than Edit, Export and Aktualizovat are ignored.
        Select Case e.Tool.Key
            Case "Edit"
                Edit()
            Case "Export"
                ' Exports the grid control itself, not the query.
                DataExporter.ExportGrid(Grd)
            Case "Aktualizovat"
                Nacist()
        End Select
    End Sub

    Private Sub Edit()
        Try
            ' ID is the note's ID, not the item's ID (ID_Polozka), so any item row opens its whole
            ' note. Only the first selected row is opened. With no selection the catch reports the
            ' error and nothing opens.
            Vydejka.GetNew.Open(Grd.Selected.Rows(0).Cells("ID").Value)
        Catch ex As Exception 'Nejsou data
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' While rows load, the caption and toolbar are disabled, so no new search, export or edit can
    ''' start against a half-filled grid.
    ''' </summary>
    Private Sub Grd_OnAsyncLoadStart() Handles Grd.OnAsyncLoadStart
        IxlezaCaption1.Enabled = False
        UltraToolbarsManager1.Enabled = False
    End Sub

    ''' <summary>
    ''' After the load, the controls are enabled again. The Edit state is recomputed because the
    ''' selection may have changed with the new rows.
    ''' </summary>
    Private Sub Grd_OnAsyncLoadEnd() Handles Grd.OnAsyncLoadEnd
        IxlezaCaption1.Enabled = True
        UltraToolbarsManager1.Enabled = True
        Set_Tlacitka()
    End Sub


    Private Sub IxlezaCaption1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles IxlezaCaption1.Load

    End Sub

    ''' <summary>
    ''' The caption's search action reloads through Nacist, so the date and search settings are read
    ''' again on each search.
    ''' </summary>
    Private Sub IxlezaCaption1_OnSearch() Handles IxlezaCaption1.OnSearch
        Nacist()
    End Sub

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()


        ' Registration must come after InitializeComponent, which creates IxlezaCaption1. The
        ' first argument is the label the user sees. The second is the query column alias, Datum
        ' here, which is used for the date range.
        IxlezaCaption1.AddDateColumn("Datum výdeje", "Datum")
        ' Each search column pairs a label with a column alias from the Nacist query. For example,
        ' "Odběratel" searches the Dodavatel column, which combines the contact's firm name and
        ' the free-text supplier.
        IxlezaCaption1.AddSearchColumn("Číslo výdejky", "Cislo")
        IxlezaCaption1.AddSearchColumn("Odběratel", "Dodavatel")
        IxlezaCaption1.AddSearchColumn("Kód zboží", "Kod_Zbozi")
        IxlezaCaption1.AddSearchColumn("Název položky", "Nazev_Polozky")
        IxlezaCaption1.AddSearchColumn("Účet MD", "UCT_MD")
        IxlezaCaption1.AddSearchColumn("Účet DL", "UCT_DL")

    End Sub


End Class
