' Shows and maintains the goods-receipt check rows (DOKLADY_Prejimka) of one received document in
' a two-level grid, with each row's barcode and manual-adjustment history as the child level.
' Nacist with arguments stores the document, supplier and display mode in fields that every query
' reads, and the parameterless Nacist reloads both tables, links them and rebinds the grid, whose
' InitializeRow handler colours price and quantity differences. AktualizovatzDokladu copies items
' marked PrijmoutNaSklad from DOKLADY_Polozky into the check table through Add, which updates or
' writes one row per item. Toolbar, menu, double-click and Enter handlers route to add, edit,
' delete, reset and print actions, several of which first check the warehouse lock and the
' document signature and end by reloading the grid.
Imports Infragistics.Win.UltraWinGrid
Imports System.Data.SqlClient
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports System.Reflection
Imports Core
Imports Core.NETCore
Imports Infragistics
Imports System.Drawing.Printing
Public Class FS_Prijem_Prejimka

    ''' <summary>
    ''' Document whose check rows are shown; stays -1 until Nacist with arguments sets it, and every
    ''' query filters on it.
    ''' </summary>
    Dim iIDDoklad As Integer = -1
    ''' <summary>
    ''' Supplier used for the price-list price in Add and for the per-supplier print flag in the
    ''' main query.
    ''' </summary>
    Dim iIDDodavatel As Integer = -1
    ''' <summary>
    ''' Chooses whether AktualizovatzDokladu and GetPocetPolozek select document items by ID_Doklad
    ''' or by ID_DodaciList.
    ''' </summary>
    Dim iTypZobrazeni As Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek = Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.Cizi_Polozky_Dokladu
    ''' <summary>
    ''' When True, Add, Edit, Delete and the toolbar refresh are refused to anyone other than the
    ''' user recorded as having signed the document.
    ''' </summary>
    Public iLocked As Boolean = False

    Sub New()
        InitializeComponent()
        ' Registers the searchable columns as "column:caption" pairs separated by semicolons, plus
        ' Datum as the date column; these column names must exist in the queries built in Nacist
        ' for the find bar's filtering to apply.
        AxFindBar1.Init_FindBar("Kod_Zbozi:" & Translator.LocalizedString(1473) & ";Nazev:" & Translator.LocalizedString(1474) & ";Cizi_Kod:" & Translator.LocalizedString(1479) & ";Cizi_Nazev:" & Translator.LocalizedString(1480), "<ALL>", "Datum:" & Translator.LocalizedString(1475), "Datum")
    End Sub


#Region "Naion"
    ''' <summary>
    ''' Stores the context fields before loading; with PouzeNastavit = True it only stores them, so
    ''' a later parameterless Nacist or AktualizovatzDokladu works on the new document.
    ''' </summary>
    Public Sub Nacist(ByVal IDDoklad As Integer, ByVal TypZobrazeni As Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek, ByVal IDDodavatel As Integer, Optional ByVal PouzeNastavit As Boolean = False)
        iIDDoklad = IDDoklad
        iIDDodavatel = IDDodavatel
        iTypZobrazeni = TypZobrazeni
        If PouzeNastavit = False Then Nacist()
    End Sub
    ''' <summary>
    ''' Puts a search text into the find bar and reloads, so the filter is applied through
    ''' SQL_GetTextQry in Nacist.
    ''' </summary>
    Public Sub Nacist(ByVal Hledat As String)
        AxFindBar1.FindedText = Hledat
        Nacist()
    End Sub
    ''' <summary>
    ''' Rebuilds the whole grid from the database: two queries fill a parent table and a child
    ''' table, a DataRelation links them and the grid is bound to the parent, which makes the child
    ''' rows appear as band 1.
    ''' </summary>
    Public Sub Nacist()

        ' DoEvents around the cursor changes lets the wait cursor paint before the blocking
        ' queries start.
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()
        Try

            ' Parent query: one row per check row with quantities and prices defaulted to 0 by
            ' isnull, so Grd_InitializeRow can compare them without meeting DBNull. The percentage
            ' is (100 / Cena_Cenik) * (Cena_Cenik - Cena_Fakturace); for a list price of 200 and
            ' invoice price of 180 it gives 0.5 * 20 = 10, and a zero or null list price yields
            ' 100. Pozice comes from the stock card of the current session's warehouse only, and
            ' Tisk shows '1ks' when the supplier-specific product record (ID_Level 2 for
            ' iIDDodavatel) has the single-label flag set.
            Dim SQL As String = "SELECT       DOKLADY_Prejimka.ID,            DOKLADY_Prejimka.ID_Doklad,             DOKLADY_Prejimka.ID_Polozka,             DOKLADY_Prejimka.ID_Produkt,             DOKLADY_Prejimka.Cena_IDZdroj,             DOKLADY_Prejimka.Poznamka ,             std_Produkty.Kod_Zbozi,             std_Produkty.Nazev_Polozky as Nazev,            SKLAD_Karty.Pozice_Zjednodusena as Pozice,            isnull(DOKLADY_Prejimka.MJ_Fakturace,0) as MJ_Fakturace,             isnull(DOKLADY_Prejimka.MJ_Objednano,0) as MJ_Objednano,            isnull(DOKLADY_Prejimka.MJ_Dodano,0) as MJ_Dodano,             isnull(DOKLADY_Prejimka.MJ_Rozdil,0) as MJ_Rozdil,            isnull(DOKLADY_Prejimka.MJ_RozdilObjednavka,0) as MJ_Neobjednano,            isnull(DOKLADY_Prejimka.MJ_Poskozeno,0) as MJ_Poskozeno,            DOKLADY_Prejimka.Cena_Fakturace,             isnull(DOKLADY_Prejimka.Cena_Cenik,0) as Cena_Cenik ,             isnull(DOKLADY_Prejimka.Cena_Rozdil,0) Cena_Rozdil ,             CASE WHEN isnull(Cena_Cenik,0.0)=0.0 THEN 100 ELSE (100 / Cena_Cenik) * (Cena_Cenik - Cena_Fakturace) END as Cena_Rozdil_Procenta ,             std_Uzivatele.Uzivatel,            DOKLADY_Polozky.Cizi_Kod,             DOKLADY_Polozky.Cizi_Nazev,            CASE WHEN ISNULL(Tisk.Tisk1ksSkladovehoStitku,0)=1 THEN '1ks' ELSE 'Dle dodaných kusů' END as Tisk  FROM      DOKLADY_Prejimka with (nolock)                 LEFT JOIN               std_Produkty with (nolock)             ON std_Produkty.ID = DOKLADY_Prejimka.ID_Produkt            LEFT OUTER JOIN            std_Uzivatele with (nolock) ON DOKLADY_Prejimka.ID_Uzivatel = std_Uzivatele.ID            LEFT OUTER JOIN            DOKLADY_Polozky with (nolock) ON DOKLADY_Prejimka.ID_Polozka = DOKLADY_Polozky.ID            LEFT JOIN            SKLAD_Produkty  Produkty with (nolock) ON DOKLADY_Polozky.ID_Produkt=Produkty.ID               LEFT JOIN               SKLAD_Karty with (nolock) ON Produkty.ID= SKLAD_Karty.ID_Produkt AND SKLAD_Karty.ID_Sklad=" & CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad & "            LEFT OUTER JOIN            (SELECT Tisk1ksSkladovehoStitku,ID_Parent FROM SKLAD_Produkty with (nolock) WHERE ID_Level=2 AND ID_Dodavatel=" & iIDDodavatel & ")Tisk            ON Tisk.ID_Parent=Doklady_Prejimka.ID_Produkt  WHERE  dbo.Doklady_Prejimka.ID_Doklad=" & iIDDoklad

            ' Child query: barcode and manual-adjustment entries of every check row in the
            ' document; ID_Typ 1 and 2 get text labels and any other value leaves Typ NULL because
            ' the CASE has no ELSE.
            Dim SQL_Barcodes As String =
                "SELECT  DOKLADY_Prejimka_BarCodeDetails.ID,               DOKLADY_Prejimka_BarCodeDetails.ID_Polozka,                DOKLADY_Prejimka_BarCodeDetails.ID_Uzivatel,                std_Produkty.Kod_Zbozi,                 std_Produkty.Nazev_Polozky as Nazev,                 DOKLADY_Polozky.Cizi_Kod  ,                DOKLADY_Polozky.Cizi_Nazev  ,                CASE WHEN DOKLADY_Prejimka_BarCodeDetails.ID_Typ=1 THEN 'Přejímka pomocí čárového kódu' WHEN DOKLADY_Prejimka_BarCodeDetails.ID_Typ=2 THEN 'Ruční úprava' END As Typ,                DOKLADY_Prejimka_BarCodeDetails.Datum,                DOKLADY_Prejimka_BarCodeDetails.Mnozstvi,                v_UZIVATELE_Jmeno.Uzivatel FROM           DOKLADY_Prejimka_BarCodeDetails with (nolock)                JOIN DOKLADY_Prejimka with (nolock) ON DOKLADY_Prejimka_BarCodeDetails.ID_Polozka = DOKLADY_Prejimka.ID                LEFT JOIN v_UZIVATELE_Jmeno with (nolock) ON DOKLADY_Prejimka_BarCodeDetails.ID_Uzivatel=v_UZIVATELE_Jmeno.ID                LEFT JOIN std_Produkty with (nolock) ON std_Produkty.ID = DOKLADY_Prejimka.ID_Produkt                LEFT JOIN DOKLADY_Polozky with (nolock) ON DOKLADY_Polozky.ID=DOKLADY_Prejimka.ID_Polozka WHERE          DOKLADY_Prejimka.ID_Doklad=" & iIDDoklad


            ' Both statements pass through the find bar, which receives the base SQL and returns
            ' the text actually executed.
            SQL = AxFindBar1.SQL_GetTextQry(SQL)
            SQL_Barcodes = AxFindBar1.SQL_GetTextQry(SQL_Barcodes)

            Dim DS As New DataSet

            Dim Adp As New SqlClient.SqlDataAdapter(SQL, NETCore.Database.Connection)
            Dim Adp_BarCodes As New SqlClient.SqlDataAdapter(SQL_Barcodes, NETCore.Database.Connection)

            ' The table names "Tbl" and "TblBarCodes" are what the relation, the binding and the
            ' Datum setting below look up.
            Adp.Fill(DS, "Tbl")
            Adp_BarCodes.Fill(DS, "TblBarCodes")

            ' Makes the entry timestamp non-editable in the child band.
            DS.Tables("TblBarCodes").Columns("Datum").ReadOnly = True

            ' The relation links check row ID to the child's ID_Polozka and by default adds
            ' constraints, so a child row whose ID_Polozka has no matching parent in Tbl raises an
            ' exception that the Catch hands to the error handler.
            DS.Relations.Add(DS.Tables("Tbl").Columns("ID"), DS.Tables("TblBarCodes").Columns("ID_Polozka"))

            ' Binding to the DataSet with member "Tbl" is what gives the grid its second band from
            ' the relation; Grd_InitializeLayout relies on Bands(1) existing.
            Grd.SetDataBinding(DS, "Tbl")

            ' The adapters are no longer needed once filled, because the DataSet holds the rows
            ' disconnected.
            NETCore.Database.Close(Adp)
            NETCore.Database.Close(Adp_BarCodes)

            ' Forces InitializeRow on every row so the difference colouring is recomputed for the
            ' fresh data.
            Grd.Rows.Refresh(RefreshRow.FireInitializeRow)

            ' The reload clears or changes the selection, so the toolbar state is recalculated.
            SetTlacitka()

        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
        End Try

        ' Placed after the Try so the cursor is restored even when loading failed, since the Catch
        ' does not rethrow.
        Application.DoEvents()
        Me.Cursor = Cursors.Default
        NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()

    End Sub


    ''' <summary>
    ''' Sets up both bands whenever a layout is initialised; any exception stops the remaining
    ''' settings and is ignored.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try

            With e.Layout
                ' Clicking selects whole rows, which Edit, Delete and ResetToOK read through
                ' Grd.Selected.Rows.
                .Override.CellClickAction = CellClickAction.RowSelect

                .Override.SelectTypeRow = SelectType.Extended
                .Override.AllowRowFiltering = DefaultableBoolean.True
                ' Expansion indicators appear only once a row has been expanded and found to have
                ' children.
                .Override.ExpansionIndicator = Infragistics.Win.UltraWinGrid.ShowExpansionIndicator.CheckOnExpand


                .RowConnectorStyle = Infragistics.Win.UltraWinGrid.RowConnectorStyle.None
                .ViewStyle = Infragistics.Win.UltraWinGrid.ViewStyle.MultiBand

                .Bands(0).ColHeaderLines = 3
                .Bands(0).Override.CellAppearance.FontData.SizeInPoints = 14


                ' Indexes 0 to 4 are ID, ID_Doklad, ID_Polozka, ID_Produkt and Cena_IDZdroj in the
                ' order of the SELECT list, so reordering that list changes which columns these
                ' lines hide.
                .Bands(0).Columns(0).Hidden = True
                .Bands(0).Columns(1).Hidden = True
                .Bands(0).Columns(2).Hidden = True
                .Bands(0).Columns(3).Hidden = True
                .Bands(0).Columns(4).Hidden = True

                ' The price columns and the user are hidden here, yet their captions, formats and
                ' the colouring below still apply if a user unhides them.
                .Bands(0).Columns("Poznamka").Hidden = True
                .Bands(0).Columns("Cena_Fakturace").Hidden = True
                .Bands(0).Columns("Cena_Cenik").Hidden = True
                .Bands(0).Columns("Cena_Rozdil").Hidden = True
                .Bands(0).Columns("Cena_Rozdil_Procenta").Hidden = True
                .Bands(0).Columns("Uzivatel").Hidden = True
                .Bands(0).Columns("Cizi_Nazev").Hidden = True

                .Bands(0).Columns("Kod_Zbozi").Header.Caption = Translator.LocalizedString(359) & vbNewLine & Translator.LocalizedString(360)
                .Bands(0).Columns("Nazev").Header.Caption = Translator.LocalizedString(361) & vbNewLine & Translator.LocalizedString(362)
                .Bands(0).Columns("MJ_Fakturace").Header.Caption = Translator.LocalizedString(363) & vbNewLine & Translator.LocalizedString(364)
                .Bands(0).Columns("MJ_Objednano").Header.Caption = Translator.LocalizedString(365) & vbNewLine & Translator.LocalizedString(366)
                .Bands(0).Columns("MJ_Dodano").Header.Caption = Translator.LocalizedString(367) & vbNewLine & Translator.LocalizedString(368)
                .Bands(0).Columns("MJ_Rozdil").Header.Caption = Translator.LocalizedString(369) & vbNewLine & _
                                Translator.LocalizedString(370) & vbNewLine & _
                                Translator.LocalizedString(371)
                .Bands(0).Columns("MJ_Neobjednano").Header.Caption = Translator.LocalizedString(372) & vbNewLine & _
                    Translator.LocalizedString(373) & vbNewLine & _
                    Translator.LocalizedString(374)
                .Bands(0).Columns("MJ_Poskozeno").Header.Caption = Translator.LocalizedString(375) & vbNewLine & Translator.LocalizedString(376)
                .Bands(0).Columns("Cena_Fakturace").Header.Caption = Translator.LocalizedString(377) & vbNewLine & Translator.LocalizedString(378)
                .Bands(0).Columns("Cena_Cenik").Header.Caption = Translator.LocalizedString(379) & vbNewLine & Translator.LocalizedString(380)
                .Bands(0).Columns("Cena_Rozdil").Header.Caption = Translator.LocalizedString(381) & vbNewLine & Translator.LocalizedString(382)
                .Bands(0).Columns("Cena_Rozdil_Procenta").Header.Caption = Translator.LocalizedString(383) & vbNewLine & "(%)"
                .Bands(0).Columns("Uzivatel").Header.Caption = Translator.LocalizedString(384)
                .Bands(0).Columns("Cizi_Kod").Header.Caption = Translator.LocalizedString(385)


                .Bands(0).Columns("Kod_Zbozi").CellAppearance.TextHAlign = HAlign.Left
                .Bands(0).Columns("Nazev").CellAppearance.TextHAlign = HAlign.Left
                .Bands(0).Columns("MJ_Objednano").CellAppearance.TextHAlign = HAlign.Right
                .Bands(0).Columns("MJ_Fakturace").CellAppearance.TextHAlign = HAlign.Right
                .Bands(0).Columns("MJ_Dodano").CellAppearance.TextHAlign = HAlign.Right
                .Bands(0).Columns("MJ_Neobjednano").CellAppearance.TextHAlign = HAlign.Right
                .Bands(0).Columns("MJ_Rozdil").CellAppearance.TextHAlign = HAlign.Right
                .Bands(0).Columns("MJ_Poskozeno").CellAppearance.TextHAlign = HAlign.Right
                .Bands(0).Columns("Cena_Fakturace").CellAppearance.TextHAlign = HAlign.Right
                .Bands(0).Columns("Cena_Cenik").CellAppearance.TextHAlign = HAlign.Right
                .Bands(0).Columns("Cena_Rozdil").CellAppearance.TextHAlign = HAlign.Right
                .Bands(0).Columns("Cena_Rozdil_Procenta").CellAppearance.TextHAlign = HAlign.Right


                .Bands(0).Columns("MJ_Objednano").Format = "#0.0"
                .Bands(0).Columns("MJ_Neobjednano").Format = "#0.0"
                .Bands(0).Columns("MJ_Fakturace").Format = "#0.0"
                .Bands(0).Columns("MJ_Dodano").Format = "#0.0"
                .Bands(0).Columns("MJ_Rozdil").Format = "#0.0"
                .Bands(0).Columns("MJ_Poskozeno").Format = "#0.0"
                .Bands(0).Columns("Cena_Fakturace").Format = "# ### ##0.000"
                .Bands(0).Columns("Cena_Cenik").Format = "# ### ##0.000"
                .Bands(0).Columns("Cena_Rozdil").Format = "# ### ##0.000"
                .Bands(0).Columns("Cena_Rozdil_Procenta").Format = "#0.00"

                .Bands(0).Columns("Cizi_Kod").CellAppearance.FontData.SizeInPoints = 14
                .Bands(0).Columns("Cizi_Kod").CellAppearance.FontData.Bold = DefaultableBoolean.True
                .Bands(0).Columns("Cizi_Kod").CellAppearance.FontData.Name = "Arial"
                .Bands(0).Columns("Kod_Zbozi").CellAppearance.FontData.SizeInPoints = 14
                .Bands(0).Columns("Kod_Zbozi").CellAppearance.FontData.Name = "Arial"
                .Bands(0).Columns("Nazev").CellAppearance.FontData.SizeInPoints = 14
                .Bands(0).Columns("Nazev").CellAppearance.FontData.Name = "Arial"
                .Bands(0).Columns("MJ_Objednano").CellAppearance.FontData.SizeInPoints = 14
                .Bands(0).Columns("MJ_Objednano").CellAppearance.FontData.Name = "Arial"
                .Bands(0).Columns("MJ_Fakturace").CellAppearance.FontData.SizeInPoints = 14
                .Bands(0).Columns("MJ_Fakturace").CellAppearance.FontData.Name = "Arial"
                .Bands(0).Columns("MJ_Dodano").CellAppearance.FontData.SizeInPoints = 14
                .Bands(0).Columns("MJ_Dodano").CellAppearance.FontData.Name = "Arial"
                .Bands(0).Columns("MJ_Rozdil").CellAppearance.FontData.SizeInPoints = 14
                .Bands(0).Columns("MJ_Rozdil").CellAppearance.FontData.Name = "Arial"
                .Bands(0).Columns("MJ_Rozdil").CellAppearance.FontData.Bold = DefaultableBoolean.True
                .Bands(0).Columns("MJ_Poskozeno").CellAppearance.FontData.SizeInPoints = 14
                .Bands(0).Columns("MJ_Poskozeno").CellAppearance.FontData.Name = "Arial"


                ' Moves the supplier's code next to the start of the row.
                .Bands(0).Columns("Cizi_Kod").Header.VisiblePosition = 1
                .Bands(0).Columns("Cizi_Kod").Width = 100


                .Bands(0).Columns("Kod_Zbozi").Width = 100
                .Bands(0).Columns("Nazev").Width = 300



                ' Shows the note as a single red preview line under each check row instead of as a
                ' column.
                .Bands(0).AutoPreviewField = "Poznamka"
                .Bands(0).AutoPreviewEnabled = True
                .Bands(0).AutoPreviewMaxLines = 1
                .Bands(0).Override.RowPreviewAppearance.ForeColor = Color.Crimson
                .Bands(0).Override.RowPreviewAppearance.BackColor = Color.White


                '' Prejimka pomoci BarCodes
                .Bands(1).Columns(0).Hidden = True
                .Bands(1).Columns(1).Hidden = True
                .Bands(1).Columns(2).Hidden = True
                .Bands(1).Columns(3).Hidden = True
                .Bands(1).Columns(4).Hidden = True
                .Bands(1).Columns(5).Hidden = True
                .Bands(1).Columns(6).Hidden = True


                .Bands(1).Override.BorderStyleCell = UIElementBorderStyle.None
                .Bands(1).Override.BorderStyleRow = UIElementBorderStyle.None

                ' Child rows have no header, so the captions below only show in places such as
                ' column choosers or exports.
                .Bands(1).ColHeadersVisible = False


                .Bands(1).Columns("Datum").Header.Caption = Translator.LocalizedString(1267)
                .Bands(1).Columns("Uzivatel").Header.Caption = Translator.LocalizedString(1268)
                .Bands(1).Columns("Mnozstvi").Header.Caption = Translator.LocalizedString(1269)
                .Bands(1).Columns("Typ").Header.Caption = Translator.LocalizedString(1270)

                .Bands(1).Columns("Datum").Format = "dd.MM.yyyy HH:mm:ss"
                .Bands(1).Columns("Uzivatel").Format = ""
                .Bands(1).Columns("Mnozstvi").Format = "#0"
                .Bands(1).Columns("Typ").Format = ""

                .Bands(1).Columns("Typ").Header.VisiblePosition = 1
                .Bands(1).Columns("Uzivatel").Header.VisiblePosition = 2
                .Bands(1).Columns("Datum").Header.VisiblePosition = 3
                .Bands(1).Columns("Mnozstvi").Header.VisiblePosition = 4

                ' Typ takes the grid width minus 400 pixels; a 1000-pixel grid gives it 600.
                .Bands(1).Columns("Typ").Width = Grd.Width - 400
                .Bands(1).Columns("Uzivatel").Width = 200
                .Bands(1).Columns("Datum").Width = 150
                .Bands(1).Columns("Mnozstvi").Width = 100

                .Bands(1).Columns("Typ").CellAppearance.TextHAlign = HAlign.Right
                .Bands(1).Columns("Uzivatel").CellAppearance.TextHAlign = HAlign.Right
                .Bands(1).Columns("Datum").CellAppearance.TextHAlign = HAlign.Center
                .Bands(1).Columns("Mnozstvi").CellAppearance.TextHAlign = HAlign.Right
                ' Clearing first keeps repeated layout initialisation from stacking duplicate
                ' summaries; Summaries(0) below is the one just added.
                Grd.DisplayLayout.Bands(1).Summaries.Clear()
                ' Sums Mnozstvi for each expanded list of entries, giving the total quantity
                ' recorded by barcode and manual changes for that check row.
                Grd.DisplayLayout.Bands(1).Summaries.Add("Celkem MJ", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Grd.DisplayLayout.Bands(1).Columns("Mnozstvi"), Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn)
                Grd.DisplayLayout.Bands(1).Summaries(0).Appearance.TextHAlign = HAlign.Right
                Grd.DisplayLayout.Bands(1).Summaries(0).DisplayFormat = "{0:#0}"
                Grd.DisplayLayout.Bands(1).Override.BorderStyleSummaryFooter = UIElementBorderStyle.None
                Grd.DisplayLayout.Bands(1).Override.BorderStyleSummaryValue = UIElementBorderStyle.Dotted
                Grd.DisplayLayout.Bands(1).Override.SummaryFooterCaptionVisible = Infragistics.Win.DefaultableBoolean.False

            End With


            ' Called after all band settings so the find bar's layout handling sees the configured
            ' grid.
            AxFindBar1.LoadVzhled(Grd, "ASDAJKduiwerasdf-sef-sdfwe-45gf-45-2-47")

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Colours each parent row's differences: negative values crimson and bold, positive green and
    ''' bold, zero not bold. Child-band rows lack these cells, so their lookups throw and the empty
    ''' Catch skips them.
    ''' </summary>
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow

        Try

            ' Cena_Rozdil drives both the amount and the percentage cell; the percentage's own
            ' sign is not consulted.
            If e.Row.Cells("Cena_Rozdil").Value < 0 Then
                e.Row.Cells("Cena_Rozdil").Appearance.ForeColor = Color.Crimson
                e.Row.Cells("Cena_Rozdil_Procenta").Appearance.ForeColor = Color.Crimson

                e.Row.Cells("Cena_Rozdil_Procenta").Appearance.FontData.Bold = DefaultableBoolean.True
                e.Row.Cells("Cena_Rozdil_Procenta").Appearance.FontData.Name = "Tahoma"

            ElseIf e.Row.Cells("Cena_Rozdil").Value > 0 Then
                e.Row.Cells("Cena_Rozdil").Appearance.ForeColor = Color.Green
                e.Row.Cells("Cena_Rozdil_Procenta").Appearance.ForeColor = Color.Green

                e.Row.Cells("Cena_Rozdil_Procenta").Appearance.FontData.Bold = DefaultableBoolean.True
                e.Row.Cells("Cena_Rozdil_Procenta").Appearance.FontData.Name = "Tahoma"

            Else
                e.Row.Cells("Cena_Rozdil_Procenta").Appearance.ForeColor = Color.Black

                e.Row.Cells("Cena_Rozdil_Procenta").Appearance.FontData.Bold = DefaultableBoolean.False
                e.Row.Cells("Cena_Rozdil_Procenta").Appearance.FontData.Name = "Tahoma"

            End If


            ' MJ_Rozdil and MJ_Neobjednano are coloured each by its own sign.
            If e.Row.Cells("MJ_Rozdil").Value < 0 Then
                e.Row.Cells("MJ_Rozdil").Appearance.ForeColor = Color.Crimson
                e.Row.Cells("MJ_Rozdil").Appearance.ForeColor = Color.Crimson

                e.Row.Cells("MJ_Rozdil").Appearance.FontData.Bold = DefaultableBoolean.True
                e.Row.Cells("MJ_Rozdil").Appearance.FontData.Name = "Tahoma"

            ElseIf e.Row.Cells("MJ_Rozdil").Value > 0 Then
                e.Row.Cells("MJ_Rozdil").Appearance.ForeColor = Color.Green
                e.Row.Cells("MJ_Rozdil").Appearance.ForeColor = Color.Green

                e.Row.Cells("MJ_Rozdil").Appearance.FontData.Bold = DefaultableBoolean.True
                e.Row.Cells("MJ_Rozdil").Appearance.FontData.Name = "Tahoma"

            Else

                e.Row.Cells("MJ_Rozdil").Appearance.FontData.Bold = DefaultableBoolean.False
                e.Row.Cells("MJ_Rozdil").Appearance.FontData.Name = "Tahoma"

            End If

            If e.Row.Cells("MJ_Neobjednano").Value < 0 Then
                e.Row.Cells("MJ_Neobjednano").Appearance.ForeColor = Color.Crimson
                e.Row.Cells("MJ_Neobjednano").Appearance.ForeColor = Color.Crimson

                e.Row.Cells("MJ_Neobjednano").Appearance.FontData.Bold = DefaultableBoolean.True
                e.Row.Cells("MJ_Neobjednano").Appearance.FontData.Name = "Tahoma"

            ElseIf e.Row.Cells("MJ_Neobjednano").Value > 0 Then
                e.Row.Cells("MJ_Neobjednano").Appearance.ForeColor = Color.Green
                e.Row.Cells("MJ_Neobjednano").Appearance.ForeColor = Color.Green

                e.Row.Cells("MJ_Neobjednano").Appearance.FontData.Bold = DefaultableBoolean.True
                e.Row.Cells("MJ_Neobjednano").Appearance.FontData.Name = "Tahoma"

            Else
                e.Row.Cells("MJ_Neobjednano").Appearance.FontData.Bold = DefaultableBoolean.False
                e.Row.Cells("MJ_Neobjednano").Appearance.FontData.Name = "Tahoma"

            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Refreshes the check row of a single document item, provided that item is flagged
    ''' PrijmoutNaSklad = 1; no other item is read. Unlike the parameterless overload it does not
    ''' reload the grid, so the caller must call Nacist to see the change.
    ''' </summary>
    Public Sub AktualizovatzDokladu(ByVal IDPolozkaDokladu As Integer)
        ' Aktualizovat z dodacich listu a faktur
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = NETCore.Database.Connection
        Dim reader As SqlDataReader = Nothing

        Try
            cmd.CommandText = "SELECT * from DOKLADY_Polozky WITH (NOLOCK) WHERE  PrijmoutNaSklad=1 AND ID=" & IDPolozkaDokladu
            reader = cmd.ExecuteReader
            If reader.Read Then

                Dim IDpoloskaDokladu = Val(reader("ID") & "")
                ' The product ID is passed through Produkt.IDSkupina before storing, so the check
                ' row holds that result rather than the raw ID_Produkt of the item.
                Dim IDprodukt As Integer = Core.NETCore.Produkty.Produkt.IDSkupina(Val(reader("ID_Produkt") & ""))
                ' cSysnum converts the text form of the column to a number; appending "" turns
                ' DBNull into an empty string first.
                Dim MJ As Double = NETCore.Database.cSysnum(reader("Mnozstvi_Prijem") & "")
                Dim CenaMJ As Double = NETCore.Database.cSysnum(reader("Cena_MJ_PoSleve_Cizi") & "")

                ' Add decides between updating the existing check row and writing a new one.
                Add(IDpoloskaDokladu, IDprodukt, MJ, CenaMJ)

            End If


        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)

        Finally
            NETCore.Database.Close(reader, cmd)
        End Try




    End Sub
    ''' <summary>
    ''' Synchronises the check rows with all items of the document or delivery note that are flagged
    ''' for stock receipt, showing progress, then reloads the grid. Items that already have a check
    ''' row keep their counted quantities; see Add.
    ''' </summary>
    Public Sub AktualizovatzDokladu()
        ' Aktualizovat z dodacich listu a faktur
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = NETCore.Database.Connection
        Dim reader As SqlDataReader = Nothing

        Try
            ' With any display mode other than these two, CommandText stays empty, ExecuteReader
            ' throws and only the error handler and the reload run.
            If iTypZobrazeni = Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.Cizi_Polozky_Dokladu Then
                cmd.CommandText = "SELECT * from DOKLADY_Polozky WITH (NOLOCK) WHERE PrijmoutNaSklad=1 AND ID_Doklad=" & iIDDoklad
            ElseIf iTypZobrazeni = Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.Dodaci_List Then
                cmd.CommandText = "SELECT * from DOKLADY_Polozky WITH (NOLOCK) WHERE PrijmoutNaSklad=1 AND ID_DodaciList=" & iIDDoklad
            End If


            reader = cmd.ExecuteReader


            Dim ProgresItem = 0

            ' Total for the progress bar, counted with the same filter as the reader query.
            Dim PocetPolozek As Integer = GetPocetPolozek()

            While reader.Read
                ProgresItem += 1
                Dim IDpoloskaDokladu = Val(reader("ID") & "")
                Dim IDprodukt As Integer = Core.NETCore.Produkty.Produkt.IDSkupina(Val(reader("ID_Produkt") & ""))
                Dim MJ As Double = NETCore.Database.cSysnum(reader("Mnozstvi_Prijem") & "")
                Dim CenaMJ As Double = NETCore.Database.cSysnum(reader("Cena_MJ_PoSleve_Cizi") & "")
                Add(IDpoloskaDokladu, IDprodukt, MJ, CenaMJ)

                ' Progress is reported as item number ProgresItem of PocetPolozek, e.g. 3 of 12.
                NETCore.UserInterface.MainForm.GetNew.RaiseProgress(PocetPolozek, ProgresItem, Translator.LocalizedString(1272))

            End While


        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)

        Finally
            NETCore.Database.Close(reader, cmd)
            ' Called without arguments in Finally so the progress display is cleared even after an
            ' error.
            NETCore.UserInterface.MainForm.GetNew.RaiseProgress()
        End Try


        ' Runs after the Try so the grid is reloaded whether or not synchronisation succeeded.
        Nacist()
    End Sub
    ''' <summary>
    ''' Counts the items AktualizovatzDokladu will read, using the same mode-dependent filter;
    ''' returns 0 on error.
    ''' </summary>
    Private Function GetPocetPolozek() As Integer
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = NETCore.Database.Connection
        Try
            If iTypZobrazeni = Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.Cizi_Polozky_Dokladu Then
                cmd.CommandText = "SELECT COUNT(ID) as Pocet from DOKLADY_Polozky WITH (NOLOCK) WHERE PrijmoutNaSklad=1 AND ID_Doklad=" & iIDDoklad
            ElseIf iTypZobrazeni = Core.NETCore.Doklady.Prijate.Enums.TypZobrazeniPolozek.Dodaci_List Then
                cmd.CommandText = "SELECT COUNT(ID) as Pocet from DOKLADY_Polozky WITH (NOLOCK) WHERE PrijmoutNaSklad=1 AND ID_DodaciList=" & iIDDoklad
            End If
            Return Val(cmd.ExecuteScalar & "")
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
            Return 0
        Finally
            NETCore.Database.Close(cmd)
        End Try
    End Function
    ''' <summary>
    ''' Writes invoice quantity and price for one document item into its check row. The price-list
    ''' price is looked up per product and supplier on every call, so it reflects the list at
    ''' synchronisation time.
    ''' </summary>
    Private Sub Add(ByVal IDPolozka As Integer, ByVal IDProdukt As Integer, ByVal MJFakturace As Double, ByVal CenaFakturace As Double)
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = NETCore.Database.Connection

        Try
            ' Looks for an existing check row of this item in the current document; -1 means none.
            Dim LastID As Integer = GetPrejimkaRowID(IDPolozka)

            If LastID > -1 Then

                ' Update
                cmd.CommandText = "UPDATE DOKLADY_Prejimka SET ID_Doklad=" & iIDDoklad & ", ID_Produkt=" & IDProdukt & ", MJ_Fakturace=" & NETCore.Database.cSQLnum(MJFakturace) & ", Cena_Fakturace=" & NETCore.Database.cSQLnum(CenaFakturace) & ", Cena_Cenik=" & NETCore.Database.cSQLnum(Core.NETCore.Partneri.Dodavatel.Cenik.Cena(IDProdukt, iIDDodavatel)) & ", Cena_IDZdroj=0 WHERE ID=" & LastID

            Else
                ' Insert
                cmd.CommandText = "UPDATE DOKLADY_Prejimka SET ID_Doklad=" & iIDDoklad & _
                                                ", ID_Polozka=" & IDPolozka & _
                                                ", ID_Produkt=" & IDProdukt & _
                                                ", MJ_Fakturace=" & NETCore.Database.cSQLnum(MJFakturace) & _
                                                ", MJ_Objednano=" & NETCore.Database.cSQLnum(MJFakturace) & _
                                                ", MJ_Dodano=" & NETCore.Database.cSQLnum(MJFakturace) & _
                                                ", MJ_Rozdil=0, Cena_Fakturace=" & NETCore.Database.cSQLnum(CenaFakturace) & _
                                                ", Cena_Cenik=" & NETCore.Database.cSQLnum(Core.NETCore.Partneri.Dodavatel.Cenik.Cena(IDProdukt, iIDDodavatel)) & _
                                                ", Cena_IDZdroj=2, ID_Uzivatel=-1 WHERE ID=" & NETCore.Database.NewID("DOKLADY_Prejimka")
            End If


            cmd.ExecuteNonQuery()


            ' Returning inside Try still runs Finally, so the command is closed on every path.
            Return
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
        Finally
            NETCore.Database.Close(cmd)
        End Try


    End Sub
    ''' <summary>
    ''' Returns the ID of the first check row for the item in the current document, or -1 when there
    ''' is none or the query fails; the -1 is what steers Add to its new-row branch.
    ''' </summary>
    Private Function GetPrejimkaRowID(ByVal IDPolozka As Integer) As Integer
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = NETCore.Database.Connection
        Dim reader As SqlDataReader = Nothing


        Try
            cmd.CommandText = "SELECT ID from DOKLADY_Prejimka WHERE ID_Polozka=" & IDPolozka & " AND ID_Doklad=" & iIDDoklad
            reader = cmd.ExecuteReader()
            If reader.Read Then
                Return Val(reader("ID") & "")
            Else
                Return -1
            End If
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
            Return -1
        Finally
            NETCore.Database.Close(reader, cmd)
        End Try
    End Function
    ''' <summary>
    ''' Dispatches toolbar buttons by their Key; keys not listed here do nothing.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "Doklad"
                ' Refresh from the document is refused when the document is locked and signed by
                ' another user; the signer is looked up a second time only to put their name in
                ' the message.
                If iLocked AndAlso GetDokladPodpisUserID(iIDDoklad) <> CurrentConnection.mdCurrent.User.ID Then
                    Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(883) & NETCore.Users.User.JmenoUzivatele(GetDokladPodpisUserID(iIDDoklad), ""), MsgBoxStyle.Information, Nothing, "")
                    Exit Sub
                End If
                AktualizovatzDokladu()
            Case "Add"
                Add()
            Case "Edit"
                Edit()
            Case "Delete"
                Delete()
            Case "Print"
                ' The acceptance protocol is printed for this document and the current session's
                ' warehouse.
                Dim frm As New Tisk_PrejimProtokol(iIDDoklad, CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad)
                frm.ShowDialog()
            Case "Export"
                NETCore.Exporting.DataExporter.ExportGrid(Grd)
            Case "BarCodeCheckIn"
                Dim frm As New FS_Prejimka_CarKod(iIDDoklad, iIDDodavatel, iTypZobrazeni)
                ' The grid is reloaded only when the barcode check-in dialog ends with OK.
                If frm.ShowDialog = DialogResult.OK Then
                    Nacist()
                End If
            Case "Reset"
                ' Reset and SetOk require the user's password to be confirmed before anything
                ' changes.
                If NETCore.Users.UI.ConfirmPasswordDialog() = False Then Exit Sub
                ' Prejimka.ResetItems does the work for the whole document, after which the grid
                ' is reloaded.
                Core.NETCore.Doklady.Prijate.Prejimka.ResetItems(iIDDoklad)
                Nacist()
            Case "SetOk"
                If NETCore.Users.UI.ConfirmPasswordDialog() = False Then Exit Sub
                ResetToOK()

        End Select

    End Sub
    ''' <summary>
    ''' Deletes the selected check rows together with their barcode entries. Guards run in order:
    ''' warehouse-level lock, then signature lock, then a Yes/No confirmation; any of them can abort
    ''' before anything is deleted.
    ''' </summary>
    Private Sub Delete()
        If NETCore.Doklady.LevelLock.LockState(iIDDoklad, Doklady.LevelLock.LevelLockLevels.Sklad) Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(884), MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        End If
        If iLocked AndAlso GetDokladPodpisUserID(iIDDoklad) <> CurrentConnection.mdCurrent.User.ID Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(885) & NETCore.Users.User.JmenoUzivatele(GetDokladPodpisUserID(iIDDoklad), ""), MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        End If
        If Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(886), MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub

        For i = 0 To Grd.Selected.Rows.Count - 1
            ' Selected child rows (barcode entries) are skipped; only band-0 rows are deleted, and
            ' deleting a parent also removes all its entries.
            If Grd.Selected.Rows(i).Band.Index <> 0 Then Continue For
            ' The check row is deleted before its entries; each delete has its own error handling,
            ' so a failure in one does not stop the other or the loop.
            DeletePrejimka(Grd.Selected.Rows(i).Cells("ID").Value)
            DeletePrejimkaBarCodeDetails(Grd.Selected.Rows(i).Cells("ID").Value)
        Next


        ' Reload after the loop so the grid no longer shows the deleted rows.
        Nacist()
    End Sub
    ''' <summary>
    ''' Removes one check row by ID; errors go to the error handler and are not rethrown.
    ''' </summary>
    Private Sub DeletePrejimka(ByVal ID As Integer)
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = NETCore.Database.Connection

        Try
            cmd.CommandText = "DELETE DOKLADY_Prejimka where  ID=" & ID
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
        Finally
            NETCore.Database.Close(cmd)
        End Try
    End Sub
    ''' <summary>
    ''' Removes every barcode or manual entry whose ID_Polozka equals the given check row ID,
    ''' matching the join used in the child query.
    ''' </summary>
    Private Sub DeletePrejimkaBarCodeDetails(ByVal ID As Integer)
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = NETCore.Database.Connection

        Try
            cmd.CommandText = "DELETE DOKLADY_Prejimka_BarCodeDetails where  ID_Polozka=" & ID
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
        Finally
            NETCore.Database.Close(cmd)
        End Try
    End Sub
    ''' <summary>
    ''' Marks each selected check row as received exactly as invoiced, skipping child rows, then
    ''' reloads; the password check happens in the toolbar handler before this runs.
    ''' </summary>
    Private Sub ResetToOK()
        For i = 0 To Grd.Selected.Rows.Count - 1
            If Grd.Selected.Rows(i).Band.Index <> 0 Then Continue For
            ResetToOKUpdate(Grd.Selected.Rows(i).Cells("ID").Value)
        Next
        Nacist()
    End Sub
    Private Sub ResetToOKUpdate(ByVal ID As Integer)
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = NETCore.Database.Connection

        Try
            ' Delivered becomes the invoiced quantity (0 when null) and the difference 0; e.g.
            ' invoiced 10, delivered 8 becomes delivered 10 with difference 0. Ordered quantity
            ' and the barcode entries are left as they are.
            cmd.CommandText = "UPDATE DOKLADY_Prejimka SET MJ_Dodano = isnull(MJ_Fakturace,0),  MJ_Rozdil = 0.0 WHERE ID=" & ID
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
        Finally
            NETCore.Database.Close(cmd)
        End Try
    End Sub
    ''' <summary>
    ''' Opens the item dialog for a new check row after the same two lock checks as Delete; the grid
    ''' reloads only when the dialog returns OK.
    ''' </summary>
    Private Sub Add()

        If NETCore.Doklady.LevelLock.LockState(iIDDoklad, Doklady.LevelLock.LevelLockLevels.Sklad) Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(887), MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        End If
        If iLocked AndAlso GetDokladPodpisUserID(iIDDoklad) <> CurrentConnection.mdCurrent.User.ID Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(888) & NETCore.Users.User.JmenoUzivatele(GetDokladPodpisUserID(iIDDoklad), ""), MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        End If


        ' A fresh ID from NewID is handed to the dialog together with True, whereas Edit passes an
        ' existing row ID with False.
        Dim frm As New AddPrejimka_Polozka(NETCore.Database.NewID("DOKLADY_Prejimka"), iIDDoklad, iIDDodavatel, True)
        If frm.ShowDialog = DialogResult.OK Then
            Nacist()
        End If

    End Sub
    ''' <summary>
    ''' Reads the ID of the user who signed the document, or -1 when the document row is missing or
    ''' the query fails; the lock checks compare it with the current user.
    ''' </summary>
    Private Function GetDokladPodpisUserID(ByVal IDDoklad As Integer) As Integer
        Dim cmd As New SqlClient.SqlCommand
        cmd.Connection = NETCore.Database.Connection
        Dim reader As SqlDataReader = Nothing


        Try
            cmd.CommandText = "SELECT PPPodepsano_IDUzivatel FROM DOKLADY WITH (NOLOCK) WHERE ID=" & IDDoklad
            reader = cmd.ExecuteReader()
            If reader.Read Then
                Return Val(reader("PPPodepsano_IDUzivatel") & "")
            Else
                Return -1
            End If
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
            Return -1
        Finally
            NETCore.Database.Close(reader, cmd)
        End Try
    End Function
    ''' <summary>
    ''' Edits only the first selected row and only when it belongs to band 0, after the warehouse
    ''' and signature lock checks; exceptions from opening the dialog are ignored.
    ''' </summary>
    Private Sub Edit()
        If Grd.Selected.Rows.Count = 0 Then Exit Sub
        If Grd.Selected.Rows(0).Band.Index <> 0 Then Exit Sub
        If NETCore.Doklady.LevelLock.LockState(iIDDoklad, Doklady.LevelLock.LevelLockLevels.Sklad) Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(889), MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        End If
        If iLocked AndAlso GetDokladPodpisUserID(iIDDoklad) <> CurrentConnection.mdCurrent.User.ID Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(890) & NETCore.Users.User.JmenoUzivatele(GetDokladPodpisUserID(iIDDoklad), ""), MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        End If


        Try
            Dim frm As New AddPrejimka_Polozka(Grd.Selected.Rows(0).Cells("ID").Value, iIDDoklad, iIDDodavatel, False)
            If frm.ShowDialog = DialogResult.OK Then
                Nacist()
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Any find request from the find bar reloads the grid, which applies the new filter through
    ''' SQL_GetTextQry.
    ''' </summary>
    Private Sub AxFindBar1_Find(ByVal e As Core.AXFindBar.FindEventRaiseBy) Handles AxFindBar1.Find
        Nacist()
    End Sub

#End Region

    Private Sub MenuItem4_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Edit()
    End Sub
    ''' <summary>
    ''' Unlike the toolbar refresh, which checks the signature lock, this path checks the
    ''' warehouse-level lock before synchronising.
    ''' </summary>
    Private Sub MenuItem2_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        If NETCore.Doklady.LevelLock.LockState(iIDDoklad, Doklady.LevelLock.LevelLockLevels.Sklad) Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(891), MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        End If

        AktualizovatzDokladu()
    End Sub
    Private Sub MenuItem3_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Add()
    End Sub
    Private Sub MenuItem5_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Delete()
    End Sub
    Private Sub MenuItem8_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        NETCore.Exporting.DataExporter.ExportGrid(Grd)
    End Sub

    ''' <summary>
    ''' Opens the editor only when the double-click lands on a row or inside one; clicks on headers
    ''' or empty grid space exit. The row edited is the selected one, which the click has already
    ''' selected because CellClickAction is RowSelect.
    ''' </summary>
    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        ' Item clicked
        Dim Uig As Infragistics.Win.UltraWinGrid.UltraGrid = sender
        Dim UI_Element As Infragistics.Win.UIElement
        UI_Element = Uig.DisplayLayout.UIElement.LastElementEntered
        Dim RowElement As Infragistics.Win.UltraWinGrid.RowUIElement

        If TypeOf (UI_Element) Is RowUIElement Then
            RowElement = CType(UI_Element, Infragistics.Win.UltraWinGrid.RowUIElement)
        Else
            RowElement = UI_Element.GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowUIElement))
            If RowElement Is Nothing Then Exit Sub
        End If
        Edit()
    End Sub
    Private Sub Grd_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Grd.KeyPress
        ' Character code 13 is Enter; every other key is ignored here.
        If Asc(e.KeyChar) <> 13 Then Exit Sub
        Edit()
    End Sub
    ''' <summary>
    ''' Enables Edit, Delete and SetOk only when the first selected row is a band-0 check row; no
    ''' selection or a selected barcode entry disables all three.
    ''' </summary>
    Sub SetTlacitka()
        If Me.Grd.Selected.Rows.Count = 0 Then
            Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools("SetOk").SharedProps.Enabled = False
        Else
            If Me.Grd.Selected.Rows(0).Band.Index = 0 Then
                Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
                Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
                Me.UltraToolbarsManager1.Tools("SetOk").SharedProps.Enabled = True
            Else
                Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("SetOk").SharedProps.Enabled = False
            End If
        End If


    End Sub


    ''' <summary>
    ''' Keyboard and mouse actions can change the selection, so the button state is recalculated on
    ''' each.
    ''' </summary>
    Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown
        SetTlacitka()
    End Sub

    Private Sub Grd_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseDown
        SetTlacitka()

    End Sub

End Class
