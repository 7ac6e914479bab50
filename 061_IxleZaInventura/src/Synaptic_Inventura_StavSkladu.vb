' Shows the counted lines of one stock-taking for one warehouse in a grid, loaded asynchronously
' from a SQL query that joins the inventory rows to product, name, assortment, supplier, stock
' card, cross-reference and position tables. A caller must first call the public Nacist with the
' inventory ID, the warehouse ID and the group mode; these three fields are then read by every
' later reload, edit, revaluation and delete. The search panel, toolbar clicks and grid events all
' lead back into the private Nacist and Set_Tlacitka. While a load runs, the toolbar and search
' panel stay disabled until the grid reports the end of the load. Revaluation and deletion write
' straight to the database, and only a supervisor can run them while the inventory is open.
Imports Core
Imports Core.NETCore.InventuraSkladu
Imports Core.NETCore.Warehouse.Locations
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win

Public Class Synaptic_Inventura_StavSkladu
    ''' <summary>
    ''' Both IDs start at -1 and keep that value until the public Nacist stores real ones. A reload
    ''' before that would build its WHERE clause with ID_Inventura=-1.
    ''' </summary>
    Private iIDInventura As Integer = -1
    Private iIDSklad As Integer = -1
    ''' <summary>
    ''' Holds True when the inventory is closed. NacistZamek sets it, and Add, Edit, Ocenit and
    ''' Odstranit check it before changing anything. It starts as False, so those checks pass until
    ''' NacistZamek has run.
    ''' </summary>
    Private iUzavreno As Boolean = False
    ''' <summary>
    ''' Group mode, where rows are keyed by product group (ID_Produkt) instead of stock card. It
    ''' picks the source of the Pozice column, hides two grid columns, chooses which card Edit
    ''' opens, and turns off revaluation.
    ''' </summary>
    Private NaSkupinu As Boolean = False

    Sub New()

        InitializeComponent()
        ' Each search column pairs a caption with a column alias from the query built in Nacist
        ' (Kod_Zbozi, KodProduktu, Nazev_Polozky). Renaming an alias there means changing it here
        ' as well.
        IxlezaCaptionSublist1.AddSearchColumn("Číslo skupiny (kat. číslo)", "Kod_Zbozi")
        IxlezaCaptionSublist1.AddSearchColumn("Skladové číslo", "KodProduktu")
        IxlezaCaptionSublist1.AddSearchColumn("Název položky", "Nazev_Polozky")

    End Sub

    ''' <summary>
    ''' Reads the closed state of the current inventory and then refreshes the button state, so the
    ''' lock check matches the inventory just loaded.
    ''' </summary>
    Sub NacistZamek()
        iUzavreno = Core.NETCore.InventuraSkladu.Inventura.Uzavreno(iIDInventura)
        Set_Tlacitka()
    End Sub
    ''' <summary>
    ''' The order matters here. The fields must be set before the private Nacist builds its query
    ''' from them. Because the grid loads asynchronously, the Set_Tlacitka call inside NacistZamek
    ''' runs before the rows arrive, and Grd_OnAsyncLoadEnd calls it again afterwards.
    ''' </summary>
    Sub Nacist(ByVal IDInventura As Integer, ByVal IDSklad As Integer, ByVal PoSkupinach As Boolean)
        iIDInventura = IDInventura
        iIDSklad = IDSklad
        NaSkupinu = PoSkupinach
        Nacist()
        NacistZamek()
    End Sub


    Private Sub Nacist()
        Try
            ' iEnabled is True only when the warehouse uses single-column row placement. In that
            ' case all three position columns are generated SQL expressions over
            ' INVENTURA_Sklad.ID_Produkt. Otherwise Pozice comes from the stock card, or from the
            ' group position table in group mode, and PozicePrazdne and PoziceSmazane are empty
            ' strings. Example: group mode with another placement type gives Pozice =
            ' SKLAD_Karty_Skupiny_PoziceZ.Pozice and PozicePrazdne = ''.
            Dim iEnabled As Boolean = IIf(Setting.SettingForSkladProdukty.TypUmisteniVeSkladu(iIDSklad) = Setting.SettingForSkladProdukty.TypyUmisteniVeSkladu.Radky_Jednosloupcove, True, False)
            ' SKLAD_Produkty is joined twice: level 1 rows as the group (Skupiny, by ID_Produkt)
            ' and level 2 rows as the product (Produkty, by ID_Podprodukt). Every join is an outer
            ' join, so an inventory row with no product, card or supplier still appears, with
            ' NULLs. Minicross keeps only the lowest cross-reference ID per product and contact,
            ' so the foreign code adds at most one row per inventory line. The first four columns
            ' must stay in this order, because the grid hides them by index.
            Dim iSql As String = "SELECT         INVENTURA_Sklad.ID,                 INVENTURA_Sklad.ID_Inventura, " & _
                            "                INVENTURA_Sklad.ID_Produkt,                 INVENTURA_Sklad.ID_SkladKarta,                 Produkty.Kod_Zbozi as KodProduktu, " & _
                            "                Skupiny.Kod_Zbozi ,                 Skupiny.TecDoc_BrandName as Znacka , " & _
                            "                SYSTEM_Kontakty.JeDodavatel_Zkratka as Dodavatel, " & _
                            "               LTRIM(isnull(SKLAD_CIS_Nazvy.Nazev, '') + ' ' + isnull(Skupiny.Nazev_2,'')) Nazev_Polozky, " & _
                            "                SKLAD_CIS_Sortimenty.Nazev as Sortiment ,                 INVENTURA_Sklad.Mnozstvi,                 INVENTURA_Sklad.Datum,                 INVENTURA_Sklad.Cena_MJ_Skladova,                " & _
                            "" & IIf(iEnabled, NETCore.Warehouse.Locations.Location.DynamicPositionsWithPatternInOneLine(NETCore.Warehouse.Locations.Location.OnStockTypes.OnStock, "INVENTURA_Sklad.ID_Produkt", iIDSklad), IIf(Not NaSkupinu, " SKLAD_Karty.Pozice_Zjednodusena ", " SKLAD_Karty_Skupiny_PoziceZ.Pozice ")) & "  as Pozice, " & _
                            "               " & IIf(iEnabled, NETCore.Warehouse.Locations.Location.DynamicPositionsWithPatternInOneLine(NETCore.Warehouse.Locations.Location.OnStockTypes.EmptyPosition, "INVENTURA_Sklad.ID_Produkt", iIDSklad), "''") & "  as PozicePrazdne, " & _
                            "               " & IIf(iEnabled, NETCore.Warehouse.Locations.Location.DynamicPositionsWithPatternInOneLine(NETCore.Warehouse.Locations.Location.OnStockTypes.DeletedPosition, "INVENTURA_Sklad.ID_Produkt", iIDSklad), "''") & "  as PoziceSmazane, " & _
                            "               SYSTEM_Kontakty_Cross.Cizi_kod, " & _
                            "               SYSTEM_Kontakty_Cross.Znacka as Cizi_znacka " & _
                            "FROM           INVENTURA_Sklad with (nolock) " & _
                            "               LEFT OUTER JOIN " & _
                            "               (SELECT * FROM SKLAD_Produkty with (nolock) WHERE ID_Level=1) Skupiny " & _
                            "               ON  INVENTURA_Sklad.ID_Produkt = Skupiny.ID  " & _
                            "               LEFT OUTER JOIN " & _
                            "               (SELECT * FROM SKLAD_Produkty with (nolock) WHERE ID_Level=2) Produkty " & _
                            "               ON  INVENTURA_Sklad.ID_Podprodukt = Produkty.ID  " & _
                            "               LEFT OUTER JOIN " & _
                            "               SKLAD_CIS_Nazvy " & _
                            "               ON  SKLAD_CIS_Nazvy.ID = Skupiny.ID_Nazev  " & _
                            "               LEFT OUTER JOIN " & _
                            "               SKLAD_CIS_Sortimenty " & _
                            "               ON  SKLAD_CIS_Sortimenty.ID = SKLAD_CIS_Nazvy.ID_Sortiment  " & _
                            "               LEFT OUTER JOIN " & _
                            "               SYSTEM_Kontakty " & _
                            "               ON  Produkty.ID_Dodavatel = SYSTEM_Kontakty.ID  " & _
                            "               " & _
                            "               LEFT JOIN " & _
                            "               SKLAD_Karty with (nolock) ON SKLAD_Karty.ID=INVENTURA_Sklad.ID_SkladKarta " & _
                            "               LEFT JOIN " & _
                            "               (select min(id) as min_id, id_produkt,ID_Kontakt from SYSTEM_Kontakty_Cross group by id_produkt, ID_Kontakt) as Minicross " & _
                            "               ON INVENTURA_Sklad.ID_Produkt=Minicross.ID_Produkt and Minicross.ID_Kontakt = SYSTEM_Kontakty.ID " & _
                            "               LEFT JOIN " & _
                            "               SYSTEM_Kontakty_Cross " & _
                            "               ON SYSTEM_Kontakty_cross.ID = Minicross.min_id " & _
                            "               LEFT JOIN " & _
                            "               SKLAD_Karty_Skupiny_PoziceZ with (nolock) ON SKLAD_Karty_Skupiny_PoziceZ.ID_Skupina=INVENTURA_Sklad.ID_Produkt AND  SKLAD_Karty_Skupiny_PoziceZ.ID_Sklad=" & iIDSklad & " " & _
                            "WHERE          INVENTURA_Sklad.ID_Inventura=" & iIDInventura

            ' The search panel's SQL_GetTextQry rewrites the query first. Wrapping the result as
            ' the derived table DTBL then lets ORDER BY use the ID alias, so the newest rows
            ' (highest ID) come first.
            iSql = IxlezaCaptionSublist1.SQL_GetTextQry(iSql)
            iSql = "SELECT * FROM (" & iSql & ") DTBL " & _
                    " ORDER BY ID Desc"
            ' Rows arrive without blocking the form. Grd_OnAsyncLoadStart and Grd_OnAsyncLoadEnd
            ' disable and re-enable the controls around the load.
            Grd.LoadDataAsync(iSql, True, Me.ParentForm)

        Catch ex As Exception
            ' Errors while building or starting the load are passed to the shared handler and not
            ' rethrown, so the grid keeps its previous contents.
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Sets the default look of the grid each time it builds its layout for a new result. Whole-row
    ''' selection with extended mode lets the user pick several rows, which Odstranit deletes one by
    ''' one.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended
        e.Layout.Bands(0).ColHeaderLines = 2
        e.Layout.Bands(0).ColHeadersVisible = True
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns


        ' These columns are hidden by position, and positions 0 to 3 are ID, ID_Inventura,
        ' ID_Produkt and ID_SkladKarta in the SELECT. Reordering the query would hide different
        ' columns. The hidden ID columns still supply values to Edit and Odstranit.
        Grd.DisplayLayout.Bands(0).Columns(0).Hidden = True
        Grd.DisplayLayout.Bands(0).Columns(1).Hidden = True
        Grd.DisplayLayout.Bands(0).Columns(2).Hidden = True
        Grd.DisplayLayout.Bands(0).Columns(3).Hidden = True
        Grd.DisplayLayout.Bands(0).Columns("PozicePrazdne").Hidden = True
        Grd.DisplayLayout.Bands(0).Columns("PoziceSmazane").Hidden = True
        Grd.DisplayLayout.Bands(0).Columns("Cizi_kod").Hidden = True
        Grd.DisplayLayout.Bands(0).Columns("Cizi_znacka").Hidden = True

        ' Chr(13) & Chr(10) splits each header over two lines, which matches ColHeaderLines = 2.
        e.Layout.Bands(0).Columns("KodProduktu").Header.Caption = "Skladové" & Chr(13) & Chr(10) & "číslo"
        e.Layout.Bands(0).Columns("Kod_Zbozi").Header.Caption = "Číslo skupiny" & Chr(13) & Chr(10) & "(kat. číslo)"
        e.Layout.Bands(0).Columns("Nazev_Polozky").Header.Caption = "Název" & Chr(13) & Chr(10) & "položky"
        Grd.DisplayLayout.Bands(0).Columns("Dodavatel").Header.Caption = "Dodavatel"
        Grd.DisplayLayout.Bands(0).Columns("Sortiment").Header.Caption = "Sortiment"
        Grd.DisplayLayout.Bands(0).Columns("Mnozstvi").Header.Caption = "Množství" & Chr(13) & Chr(10) & "MJ"

        Grd.DisplayLayout.Bands(0).Columns("Datum").Header.Caption = "Datum a čas"
        Grd.DisplayLayout.Bands(0).Columns("PozicePrazdne").Header.Caption = "Pozice" & Chr(13) & Chr(10) & "prázdné"
        Grd.DisplayLayout.Bands(0).Columns("PoziceSmazane").Header.Caption = "Pozice" & Chr(13) & Chr(10) & "smazané"
        Grd.DisplayLayout.Bands(0).Columns("Cizi_kod").Header.Caption = "Cizí" & Chr(13) & Chr(10) & "kod"
        Grd.DisplayLayout.Bands(0).Columns("Cizi_znacka").Header.Caption = "Cizí" & Chr(13) & Chr(10) & "výrobce"

        Grd.DisplayLayout.Bands(0).Columns("Datum").Format = "dd.MM.yy HH:mm:ss"
        Grd.DisplayLayout.Bands(0).Columns("Kod_Zbozi").Format = ""
        Grd.DisplayLayout.Bands(0).Columns("Nazev_Polozky").Format = ""
        Grd.DisplayLayout.Bands(0).Columns("Mnozstvi").Format = "#0.00"
        Grd.DisplayLayout.Bands(0).Columns("Cizi_kod").Format = ""
        Grd.DisplayLayout.Bands(0).Columns("Cizi_znacka").Format = ""

        Grd.DisplayLayout.Bands(0).Columns("Kod_Zbozi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        Grd.DisplayLayout.Bands(0).Columns("Nazev_Polozky").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        Grd.DisplayLayout.Bands(0).Columns("Sortiment").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        Grd.DisplayLayout.Bands(0).Columns("Mnozstvi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        Grd.DisplayLayout.Bands(0).Columns("Datum").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        Grd.DisplayLayout.Bands(0).Columns("Cizi_kod").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        Grd.DisplayLayout.Bands(0).Columns("Cizi_znacka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left

        Grd.DisplayLayout.Bands(0).Columns("Kod_Zbozi").Width = 90
        Grd.DisplayLayout.Bands(0).Columns("Dodavatel").Width = 40

        Grd.DisplayLayout.Bands(0).Columns("Nazev_Polozky").Width = 120
        Grd.DisplayLayout.Bands(0).Columns("Sortiment").Width = 100
        Grd.DisplayLayout.Bands(0).Columns("Mnozstvi").Width = 60
        Grd.DisplayLayout.Bands(0).Columns("Datum").Width = 120

        Grd.DisplayLayout.Bands(0).Columns("KodProduktu").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        Grd.DisplayLayout.Bands(0).Columns("Kod_Zbozi").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        Grd.DisplayLayout.Bands(0).Columns("Mnozstvi").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True


        Grd.DisplayLayout.Bands(0).Columns("KodProduktu").CellAppearance.FontData.Name = "Tahoma"
        Grd.DisplayLayout.Bands(0).Columns("Kod_Zbozi").CellAppearance.FontData.Name = "Tahoma"
        Grd.DisplayLayout.Bands(0).Columns("Mnozstvi").CellAppearance.FontData.Name = "Tahoma"


        ' The currency abbreviation is read each time the layout is built, so the price header
        ' shows the current currency.
        Grd.DisplayLayout.Bands(0).Columns("Cena_MJ_Skladova").Header.Caption = "Cena MJ" & Chr(13) & Chr(10) & "(" & Core.NETCore.WorldRegions.Currency.Currency.Zkratka & ")"
        Grd.DisplayLayout.Bands(0).Columns("Cena_MJ_Skladova").Format = "# ### ##0.00"
        Grd.DisplayLayout.Bands(0).Columns("Cena_MJ_Skladova").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center


        ' Adds a footer with the sum of Mnozstvi across the loaded rows.
        Grd.SummariesAdd(SummaryType.Sum, "Mnozstvi", Core.IxleZaGrid.SummaryField.SummaryFormat.Number)

        ' The stored layout under this key is applied after the defaults above, so a user's saved
        ' layout overrides them.
        IxlezaCaptionSublist1.GridLayout.LoadVzhled(Grd, "INVENTURY_STAV_SKLADU_7_1_365")

        ' This runs after the stored layout is loaded, so in group mode these two columns stay
        ' hidden even if the saved layout shows them.
        If NaSkupinu Then
            e.Layout.Bands(0).Columns("KodProduktu").Hidden = True
            e.Layout.Bands(0).Columns("Dodavatel").Hidden = True
        End If
    End Sub

    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try


        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Edit and Odstranit are enabled only when at least one row is selected. It is called after
    ''' key presses, mouse-up, the end of a load and reading the lock, because each of these can
    ''' change the selection.
    ''' </summary>
    Private Sub Set_Tlacitka()
        If Grd.Selected.Rows.Count > 0 Then
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Odstranit").SharedProps.Enabled = True
        Else
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Odstranit").SharedProps.Enabled = False


        End If
    End Sub

    Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown
        Set_Tlacitka()
    End Sub

    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Uses the UI element last entered by the pointer to tell a row from a header or empty area.
    ''' Edit runs only when that element is a row or sits inside one.
    ''' </summary>
    Private Sub Grd_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick

        Dim dLE As Infragistics.Win.UIElement
        Dim dRowE As Infragistics.Win.UltraWinGrid.RowUIElement
        Dim dGrid As Infragistics.Win.UltraWinGrid.UltraGrid
        dGrid = CType(sender, Infragistics.Win.UltraWinGrid.UltraGrid)
        dLE = dGrid.DisplayLayout.UIElement.LastElementEntered

        If TypeOf dLE Is Infragistics.Win.UltraWinGrid.RowUIElement Then
            dRowE = CType(dLE, Infragistics.Win.UltraWinGrid.RowUIElement)
        Else
            dRowE = dLE.GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowUIElement))
            If dRowE Is Nothing Then
                Exit Sub
            End If
        End If
        Edit()   ' double click
    End Sub

    Private Sub Add()
        If iUzavreno Then
            Ixleza.Controls.UI.MsgboxTranslated("Inventura je uzavřena. Inventuru nelze editovat.", MsgBoxStyle.Information)
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' When the inventory is open, this opens the selected row's stock card by ID_SkladKarta. In
    ''' group mode it opens the group card by ID_Produkt for this warehouse instead.
    ''' </summary>
    Private Sub Edit()
        If iUzavreno Then
            Ixleza.Controls.UI.MsgboxTranslated("Inventura je uzavřena. Inventuru nelze editovat.", MsgBoxStyle.Information)
            Exit Sub
        End If
        If Not NaSkupinu Then
            NETCore.Warehouse.SkladoveKarty.Karta.GetNew.Open(Grd.SelectedID("ID_SkladKarta"))
        Else
            NETCore.Warehouse.SkladoveKarty.Skupina.GetNew.Open(Grd.SelectedID("ID_Produkt"), iIDSklad)
        End If

    End Sub

    ''' <summary>
    ''' Acts on the tool key, so the strings in each Case must match the keys defined on the
    ''' toolbar. The outer Try sends errors from any branch, including failed SQL, to the shared
    ''' handler.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            Select Case e.Tool.Key
                Case "Nový"
                    Add()
                Case "Edit"
                    Edit() ' tlacitko
                Case "Export"
                    NETCore.Exporting.DataExporter.ExportGrid(Grd)
                Case "Aktualizovat"
                    Nacist()
                Case "Ocenit"
                    'V pripade skupin by se musel automaticky premapovat JE s novou skupinou, nebo pridat nova JE na punktu skladu, kde skupina existuje - to by se velice prodrazilo, takze radsi vypnuto
                    If iUzavreno Then
                        Ixleza.Controls.UI.MsgboxTranslated("Inventura je uzavřena. Inventuru nelze editovat.", MsgBoxStyle.Information)
                        Exit Sub
                    End If

                    ' Revaluation runs only in supplier (non-group) mode and only for a
                    ' supervisor. Each refusal shows a message and changes nothing.
                    If Not NaSkupinu Then
                        If CurrentConnection.mdCurrent.User.IsSupervisor Then

                            If Ixleza.Controls.UI.MsgboxTranslated("Provést přecenění podle aktuální skladové ceny?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then
                                Exit Sub
                            End If

                            ' DoEvents before and after changing the cursor lets the form repaint,
                            ' so the wait cursor shows before the long blocking update starts.
                            Application.DoEvents()
                            Me.Cursor = Cursors.WaitCursor
                            NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
                            Application.DoEvents()

                            ' Copies each stock card's FIFO price into Cena_MJ_Skladova for the
                            ' rows of this inventory. The inner join and ID_SkladKarta > 0 leave
                            ' out rows with no existing card, and those rows keep their current
                            ' price.
                            Dim iCmd As New SqlClient.SqlCommand(("UPDATE" & _
                             "		INVENTURA_Sklad SET" & _
                             "				INVENTURA_Sklad.Cena_MJ_Skladova = SKLAD_Karty.FIFO_Cena FROM" & _
                             "			INVENTURA_Sklad " & _
                             "           Join " & _
                             "           SKLAD_Karty ON INVENTURA_Sklad.ID_SkladKarta = SKLAD_Karty.ID " & _
                             "WHERE     " & _
                             " INVENTURA_Sklad.ID_Inventura = " & iIDInventura & " And INVENTURA_Sklad.ID_SkladKarta > 0 "), NETCore.Database.Connection)

                            ' CommandTimeout is in seconds, so 600000 allows about 6.9 days
                            ' (600000 / 86400) before the update times out.
                            iCmd.CommandTimeout = 600000
                            Try
                                iCmd.ExecuteNonQuery()
                            Finally
                                NETCore.Database.Close(iCmd)
                                Me.Cursor = Cursors.Default
                                NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
                            End Try

                            ' Reloads the grid so the new prices appear.
                            Nacist()
                        Else
                            Ixleza.Controls.UI.MsgboxTranslated("K ocenění položek musíte být členem skupiny supervisor.", MsgBoxStyle.Information)
                        End If
                    Else
                        Ixleza.Controls.UI.MsgboxTranslated("Automatické ocenění není možné v režimu inventury na skupiny (pouze v režimu na dodavatele).", MsgBoxStyle.Information)
                    End If
                Case "Odstranit"
                    If iUzavreno Then
                        Ixleza.Controls.UI.MsgboxTranslated("Inventura je uzavřena. Inventuru nelze editovat.", MsgBoxStyle.Information)
                        Exit Sub
                    End If
                    ' Deletion needs a supervisor and a confirmation. It works on the rows
                    ' selected in the grid, not on a query.
                    If CurrentConnection.mdCurrent.User.IsSupervisor Then
                        If Ixleza.Controls.UI.MsgboxTranslated("Provést odstranění vybraných položek?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then
                            Exit Sub
                        End If

                        Application.DoEvents()
                        Me.Cursor = Cursors.WaitCursor
                        NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
                        Application.DoEvents()

                        Dim iComm As New SqlClient.SqlCommand
                        iComm.Connection = NETCore.Database.Connection

                        Try
                            ' Runs one DELETE per selected row on the same command, keyed by the
                            ' row's hidden ID cell. If one delete throws, the loop stops at that
                            ' row: rows already deleted stay deleted and later rows are left
                            ' alone.
                            For x As Integer = 0 To Grd.Selected.Rows.Count - 1

                                iComm.CommandText = "DELETE     INVENTURA_Sklad  WHERE  INVENTURA_Sklad.ID= " & Grd.Selected.Rows(x).Cells("ID").Value
                                iComm.ExecuteNonQuery()

                            Next
                        Finally
                            NETCore.Database.Close(iComm)
                            Me.Cursor = Cursors.Default
                            NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
                        End Try
                        ' The reload runs only when every delete succeeded, and it brings the grid
                        ' and the quantity sum up to date.
                        Nacist()
                    Else
                        Ixleza.Controls.UI.MsgboxTranslated("K odstranění položek musíte být členem skupiny supervisor.", MsgBoxStyle.Information)
                    End If

            End Select

        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' A search reloads with the same inventory, warehouse and mode. Only the search terms applied
    ''' in Nacist change.
    ''' </summary>
    Private Sub IxlezaCaptionSublist1_OnSearch() Handles IxlezaCaptionSublist1.OnSearch
        Nacist()
    End Sub

    ''' <summary>
    ''' Re-enables the controls that were disabled when the load started. It then recomputes the
    ''' button state, because the set of rows has changed.
    ''' </summary>
    Private Sub Grd_OnAsyncLoadEnd() Handles Grd.OnAsyncLoadEnd
        UltraToolbarsManager1.Enabled = True
        IxlezaCaptionSublist1.Enabled = True
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' While rows are still arriving, a second load or any toolbar action is blocked.
    ''' </summary>
    Private Sub Grd_OnAsyncLoadStart() Handles Grd.OnAsyncLoadStart
        UltraToolbarsManager1.Enabled = False
        IxlezaCaptionSublist1.Enabled = False
    End Sub

End Class
