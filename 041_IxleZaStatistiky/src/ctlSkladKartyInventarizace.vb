' Builds a stock valuation report as of a chosen day for the current user and shows it in a grid
' that can be printed or exported. Generate deletes the user's previous report, creates a new
' header row, then fills its item rows in one INSERT…SELECT. The item rows are built from the
' quantities and purchase prices on non-cancelled documents dated up to the end of that day. The
' grid is then loaded back from the stored rows. Printing and Generate share the report ID held in
' IDPrehled, so a print shows the most recently generated report.
Imports Core.NETCore
Imports System.Data.SqlClient
Imports Core.NETCore.WorldRegions

Public Class ctlSkladKartyInventarizace

    ''' <summary>
    ''' ID of the report header this control last generated, or -1 before the first run; Print
    ''' passes it on, so it must match the rows in the grid.
    ''' </summary>
    Dim IDPrehled As Integer = -1

    Public Sub New()
        InitializeComponent()


        ' Defaults the valuation day to today; Generate reads only the date part when building its
        ' cut-off.
        dtDo.Value = Now()
    End Sub

    ''' <summary>
    ''' Runs the whole pipeline on the open Connection: find and delete the user's old report,
    ''' create a header, insert the computed items, reload the grid, then refresh the toolbar. Each
    ''' step uses the IDPrehled set by the step before it, so the order matters.
    ''' </summary>
    Private Sub Generate()

        UserInterface.UI.TaskShow(Nothing, "Generování přehledu", _
                    "Probíhá generování hodnoty skladových zásob ke dni " & dtDo.Value & ". " & vbCrLf & _
                    "Generování může trvat i několik minut v závislosti na rozsahu data.", "")

        'pokud existuje inventurní sestava
        Dim cmd = New SqlCommand("SELECT ID FROM SKLAD_Sestavy_Inventarizace WHERE ID_Uzivatel=" & _
                                 Core.CurrentConnection.mdCurrent.User.ID, Connection)
        ' Takes only the first matching row; if none is read, IDPrehled keeps its current value,
        ' which is -1 on the first run or the previous report's ID.
        Dim reader = cmd.ExecuteReader
        If reader.Read Then
            ' Concatenating with an empty string turns a DBNull into "", which Val reads as 0.
            IDPrehled = Val(reader("ID") & "")
        End If
        Close(reader, cmd)
        Dim SQLString = ""


        If IDPrehled > -1 Then

            SQLString = ""
            ' Header and items are removed together so no orphaned items stay tied to the old
            ' report ID.
            SQLString += "DELETE SKLAD_Sestavy_Inventarizace WHERE ID=" & IDPrehled
            SQLString += "DELETE SKLAD_Sestavy_Inventarizace_Polozky WHERE IDPrehled=" & IDPrehled

            cmd = New SqlCommand(SQLString, Connection)
            cmd.ExecuteNonQuery()
            Close(cmd)


        End If

        ' From here on IDPrehled is the new report's ID; the UPDATE fills in that header, and the
        ' INSERT stamps it on every item row.
        IDPrehled = NewID("SKLAD_Sestavy_Inventarizace")

        cmd = New SqlCommand("UPDATE SKLAD_Sestavy_Inventarizace SET ID_Uzivatel=" & Core.CurrentConnection.mdCurrent.User.ID & _
                     ", UzivatelJmeno=@UzivatelJmeno, " & _
                     "Datum=" & cSQLDat(dtDo.Value) & ", ID_Sklad=-1, SkladNazev=''" & _
                     " WHERE ID=" & IDPrehled, Connection)
        ' The user name goes in as a parameter, and a null name becomes an empty string.
        cmd.Parameters.AddWithValue("@UzivatelJmeno", Core.CurrentConnection.mdCurrent.User.UserName & "")
        cmd.ExecuteNonQuery()
        Close(cmd)


        SQLString = ""

        SQLString += "DECLARE @IDSklad int ; SET @IDSklad = - 1 "

        ' The cut-off is built as a day.month.year literal at 23:59:59, so documents dated any
        ' time on the chosen day are included.
        SQLString += "DECLARE @DateTo DateTime ; SET @DateTo = '" & dtDo.Value.Day & "." & dtDo.Value.Month & "." & _
            dtDo.Value.Year & " 23:59:59'  "

        SQLString += " "
        SQLString += "INSERT INTO SKLAD_Sestavy_Inventarizace_Polozky "
        SQLString += "       ("
        SQLString += "       Sklad, "
        SQLString += "		KodSkupiny, "
        SQLString += "		KodProduktu, "
        SQLString += "		Znacka ,  "
        SQLString += "		Nazev, "
        SQLString += "		Hodnota,  "
        SQLString += "		Zustatek,  "
        SQLString += "		IDPrehled,  "
        SQLString += "		Mena,  "
        SQLString += "		Prepocet,  "
        SQLString += "		HodnotaMJ,  "
        SQLString += "		Stredisko,  "
        SQLString += "		ProdSkupiny,  "
        SQLString += "		ProdPodSkupiny,  "
        SQLString += "		Sortiment  "
        SQLString += "       ) "
        SQLString += " "
        SQLString += "SELECT  Sklad, "
        SQLString += "		KodSkupiny, "
        SQLString += "		KodProduktu, "
        SQLString += "		Znacka ,  "
        SQLString += "		Nazev, "
        SQLString += "		Hodnota,  "
        SQLString += "		Zustatek,  "
        SQLString += "		IDPrehled,  "
        SQLString += "		Mena,  "
        SQLString += "		0  as Prepocet,  "
        ' Unit value is the average purchase value per unit of the remaining balance, e.g. Hodnota
        ' 25 over Zustatek 5 gives 5.
        SQLString += "		Hodnota/Zustatek as HodnotaMJ,  "
        SQLString += "       Vypocet.Stredisko,               "
        SQLString += "       Vypocet.ProdSkupiny,               "
        SQLString += "       Vypocet.ProdPodSkupiny,               "
        SQLString += "       Vypocet.Sortiment               "
        SQLString += "FROM ( "
        SQLString += "SELECT	Skupiny.Kod_Zbozi as KodSkupiny, "
        SQLString += "		Produkty.Kod_Zbozi as KodProduktu, "
        SQLString += "		Skupiny.TecDoc_BrandName as Znacka, "
        SQLString += "		SKLAD_CIS_Nazvy.Nazev , "
        SQLString += "'(' + convert(varchar(5),PROVOZOVNY_CIS_Sklady.Number) + ') - ' + PROVOZOVNY_CIS_Sklady.Name as Sklad, "
        SQLString += "		SKLAD_Karty.ID as IDSkladKarta,  "
        SQLString += "		SKLAD_Karty.ID_Sklad as ID_Sklad,  "
        ' Each of the four movement subqueries can be missing for a card, so ISNULL turns a
        ' missing sum into 0 before the balance is combined.
        SQLString += "       (ISNULL(Prijem.Hodnota,0) + ISNULL(Prijem2.Hodnota,0) - ISNULL(Vydej.Hodnota,0) - ISNULL(Vydej2.Hodnota,0)) as HodnotaOld,"
        SQLString += "       (ISNULL(Prijem.Hodnota,0) + ISNULL(Prijem2.Hodnota,0) - (ISNULL(Vydej.Hodnota,0) + ISNULL(Vydej2.Hodnota,0))) as Hodnota,"
        ' Balance = receipts + negative issues − issues − negative receipts; for example, receipt
        ' 10, issue 4 and receipt −1 give 10 + 0 − 4 − 1 = 5.
        SQLString += "		isnull(Prijem.Mnozstvi,0) + isnull(Prijem2.Mnozstvi,0) - isnull(Vydej.Mnozstvi,0) - isnull(Vydej2.Mnozstvi,0) as Zustatek, "
        ' The new report ID is written into the SQL text, so every inserted row belongs to the
        ' header created above.
        SQLString += "		" & IDPrehled & " as IDPrehled, "
        ' The currency symbol is supplied once as @Mena and repeated on every row.
        SQLString += "		@Mena as Mena, "
        SQLString += "		PROVOZOVNY_CIS_Strediska.Nazev as Stredisko,  "
        SQLString += "		ProduktSkupiny.Nazev as ProdSkupiny,  "
        SQLString += "		ProduktPodskupiny.Nazev as ProdPodSkupiny,  "
        SQLString += "		SKLAD_CIS_Sortimenty.Nazev as Sortiment  "
        ' Starts from every stock card; LEFT JOINs keep cards that have no product, catalogue or
        ' movement data, with those columns left null.
        SQLString += "FROM	SKLAD_Karty with (nolock)  "
        SQLString += "		LEFT JOIN	 "
        SQLString += "		(SELECT ID, ID_Parent ,ID_Dodavatel ,Kod_Zbozi FROM SKLAD_Produkty with (nolock) WHERE ID_Level=2) Produkty ON SKLAD_Karty.ID_Produkt = Produkty.ID "
        SQLString += "		LEFT JOIN	 "
        SQLString += "		(SELECT id,ID_Nazev,ID_Sortiment, ID_Podskupina , ID_Skupina, Kod_Zbozi, TecDoc_BrandName FROM SKLAD_Produkty with (nolock) WHERE ID_Level=1) Skupiny ON Produkty.ID_Parent = Skupiny.ID "
        SQLString += "		LEFT JOIN  "
        SQLString += "		SKLAD_CIS_Nazvy ON SKLAD_CIS_Nazvy.ID=Skupiny.ID_Nazev  "
        SQLString += "       LEFT JOIN                                                        "
        SQLString += "       (SELECT ID,Nazev, ID_Skupina FROM SKLAD_CIS_Sortimenty with (nolock)) SKLAD_CIS_Sortimenty ON Skupiny.ID_Sortiment = SKLAD_CIS_Sortimenty.ID "
        SQLString += "		LEFT JOIN  "
        SQLString += "       (SELECT ID,Nazev, ID_Parent  FROM SKLAD_CIS_Produktoveskupiny with (nolock) WHERE ID_Level=2) ProduktPodskupiny ON Skupiny.ID_Podskupina = ProduktPodskupiny.ID "
        SQLString += "		LEFT JOIN  "
        SQLString += "		(SELECT ID,Nazev, ID_Parent FROM SKLAD_CIS_Produktoveskupiny with (nolock) WHERE ID_Level=1) ProduktSkupiny ON Skupiny.ID_Skupina = ProduktSkupiny.ID  "
        SQLString += "		LEFT JOIN  "
        SQLString += "		PROVOZOVNY_CIS_Sklady ON PROVOZOVNY_CIS_Sklady.ID=SKLAD_Karty.ID_Sklad "
        SQLString += "		LEFT JOIN "
        SQLString += "		PROVOZOVNY_CIS_Strediska ON PROVOZOVNY_CIS_Sklady.ID_Provozovna = PROVOZOVNY_CIS_Strediska.ID "
        SQLString += "		LEFT JOIN "
        SQLString += "		v_KONTAKTY_Nazev ON v_KONTAKTY_Nazev.ID = Produkty.ID_Dodavatel  "
        SQLString += "       LEFT JOIN "
        ' Receipts: positive Mnozstvi_Prijem lines from non-cancelled documents up to the cut-off,
        ' valued as quantity times purchase unit price. Abs makes both values positive, so the
        ' sign comes only from which join adds or subtracts them.
        SQLString += "       (SELECT SUM(isnull(Nakup,0.0) * ISNULL(Mnozstvi,0.0)) as Hodnota, SUM(Mnozstvi) as Mnozstvi , ID_SkladKarta FROM (SELECT abs(Mnozstvi_Prijem) as Mnozstvi,  abs(Cena_MJ_Nakupni) as Nakup , ID_SkladKarta FROM DOKLADY_Polozky with (nolock) JOIN DOKLADY_Prijemky with (nolock) ON DOKLADY_Polozky.ID_Prijemka=DOKLADY_Prijemky.ID  WHERE Mnozstvi_Prijem is not null and Mnozstvi_Prijem>0 AND DOKLADY_Prijemky.Datum <=@DateTo and isnull(DOKLADY_Prijemky.Je_Storno,0)=0) Prijem GROUP BY ID_SkladKarta) Prijem ON Prijem.ID_SkladKarta = SKLAD_Karty.ID "
        SQLString += "       LEFT JOIN "
        ' A negative issue quantity is taken as its absolute value and added like a receipt.
        SQLString += "		(SELECT SUM(isnull(Nakup,0.0) * ISNULL(Mnozstvi,0.0)) as Hodnota, SUM(Mnozstvi) as Mnozstvi , ID_SkladKarta FROM (SELECT abs(Mnozstvi_Vydej) as Mnozstvi,  abs(Cena_MJ_Nakupni) as Nakup , ID_SkladKarta FROM DOKLADY_Polozky with (nolock) JOIN DOKLADY_Prijemky with (nolock) ON DOKLADY_Polozky.ID_Prijemka=DOKLADY_Prijemky.ID  WHERE Mnozstvi_Vydej  is not null and Mnozstvi_Vydej<0 AND DOKLADY_Prijemky.Datum <=@DateTo and isnull(DOKLADY_Prijemky.Je_Storno,0)=0) Prijem GROUP BY ID_SkladKarta) Prijem2 ON Prijem2.ID_SkladKarta = SKLAD_Karty.ID "
        SQLString += "		LEFT JOIN"
        ' Ordinary issues: positive Mnozstvi_Vydej lines, subtracted from the balance and the
        ' value.
        SQLString += "		(SELECT SUM(isnull(Nakup,0.0) * ISNULL(Mnozstvi,0.0)) as Hodnota, SUM(Mnozstvi) as Mnozstvi , ID_SkladKarta FROM (SELECT abs(mnozstvi_vydej) as Mnozstvi,  abs(Cena_MJ_Nakupni) as Nakup , ID_SkladKarta FROM DOKLADY_Polozky with (nolock) JOIN DOKLADY_Prijemky with (nolock) ON DOKLADY_Polozky.ID_Prijemka=DOKLADY_Prijemky.ID  WHERE mnozstvi_vydej is not null and mnozstvi_vydej>0 AND DOKLADY_Prijemky.Datum <=@DateTo and isnull(DOKLADY_Prijemky.Je_Storno,0)=0) Vydej GROUP BY ID_SkladKarta) Vydej ON Vydej.ID_SkladKarta = SKLAD_Karty.ID "
        SQLString += "		LEFT JOIN"
        ' A negative receipt quantity is taken as its absolute value and subtracted like an issue.
        SQLString += "		(SELECT SUM(isnull(Nakup,0.0) * ISNULL(Mnozstvi,0.0)) as Hodnota, SUM(Mnozstvi) as Mnozstvi , ID_SkladKarta FROM (SELECT abs(Mnozstvi_Prijem) as Mnozstvi,  abs(Cena_MJ_Nakupni) as Nakup , ID_SkladKarta FROM DOKLADY_Polozky with (nolock) JOIN DOKLADY_Prijemky with (nolock) ON DOKLADY_Polozky.ID_Prijemka=DOKLADY_Prijemky.ID  WHERE Mnozstvi_Prijem is not null and Mnozstvi_Prijem<0 AND DOKLADY_Prijemky.Datum <=@DateTo and isnull(DOKLADY_Prijemky.Je_Storno,0)=0) Vydej GROUP BY ID_SkladKarta) Vydej2 ON Vydej2.ID_SkladKarta = SKLAD_Karty.ID "
        ' Cards with a zero balance are always left out; when chkCheckList is ticked, cards whose
        ' value is zero are dropped as well.
        SQLString += ") Vypocet  " & IIf(chkCheckList.Checked, "WHERE Hodnota != 0.0 AND Zustatek != 0.0 ", "WHERE Zustatek != 0.0 ")

        cmd = New SqlCommand(SQLString, Connection)
        ' The aggregation runs over all document lines, so the timeout is raised to 180 seconds.
        cmd.CommandTimeout = 180
        cmd.Parameters.AddWithValue("@Mena", Currency.Currency.Symbol & "")
        cmd.ExecuteNonQuery()
        Close(cmd)

        Dim ds As New DataSet
        ' The grid reads back the stored rows rather than the INSERT's result, so the screen shows
        ' the same data that Print uses through IDPrehled.
        SQLString =
                    "SELECT Stredisko, Sklad, KodSkupiny, KodProduktu, Znacka, Nazev, ProdSkupiny, ProdPodSkupiny, Sortiment, Hodnota, Mena, Zustatek, HodnotaMJ " & vbCrLf &
                    "FROM SKLAD_Sestavy_Inventarizace_Polozky" & vbCrLf &
                    "WHERE IDPrehled=" & IDPrehled & vbCrLf &
                    "ORDER BY KodSkupiny "

        Dim da = New SqlDataAdapter(SQLString, Connection)


        da.Fill(ds, "Tbl")

        ' Binding triggers IxleZaGrid1_InitializeLayout, which expects exactly these column names.
        IxleZaGrid1.SetDataBinding(ds, "Tbl")

        Close(da)

        UserInterface.UI.TaskHide()

        ' Runs after binding, so the row count reflects the new report.
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Enables Print only when the grid has rows, so an empty report cannot be printed.
    ''' </summary>
    Private Sub SetTlacitka()

        If IxleZaGrid1.Rows.Count > 0 Then
            UltraToolbarsManager1.Tools("Print").SharedProps.Enabled = True

        Else
            UltraToolbarsManager1.Tools("Print").SharedProps.Enabled = False

        End If

    End Sub

    ''' <summary>
    ''' Dispatches toolbar clicks by tool key; Export works on the grid as shown, while Print works
    ''' on the stored report.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Dim atagKey = e.Tool.Key

        Select Case atagKey
            Case "Print"
                Print()

            Case "Export"
                Exporting.DataExporter.ExportGrid(IxleZaGrid1)
        End Select
    End Sub

    ''' <summary>
    ''' Passes the current IDPrehled, so printing before the first Generate passes -1.
    ''' </summary>
    Private Sub Print()
        Core.Printing.UI.PrintDialog(702, IDPrehled, "Přehled hodnoty skladových zásob", Me.ParentForm, -1)
    End Sub

    ''' <summary>
    ''' Sets Czech captions and alignment for the report columns. Each column named here must exist
    ''' in the SELECT used by Generate.
    ''' </summary>
    Private Sub IxleZaGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles IxleZaGrid1.InitializeLayout
        With e.Layout
            .AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.None
            .Bands(0).ColHeadersVisible = True
            .ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy

            .Bands(0).Columns("Stredisko").Header.Caption = "Středisko"
            .Bands(0).Columns("Sklad").Header.Caption = "Název skladu"
            .Bands(0).Columns("KodSkupiny").Header.Caption = "Kód skupiny"
            .Bands(0).Columns("KodProduktu").Header.Caption = "Kód produktu"
            .Bands(0).Columns("Znacka").Header.Caption = "Značka"
            .Bands(0).Columns("Nazev").Header.Caption = "Název skladové karty"
            .Bands(0).Columns("ProdSkupiny").Header.Caption = "Skupina"
            .Bands(0).Columns("ProdPodSkupiny").Header.Caption = "Podskupina"
            .Bands(0).Columns("Sortiment").Header.Caption = "Sortiment"
            .Bands(0).Columns("Hodnota").Header.Caption = "Hodnota skladové karty" & Chr(13) & Chr(10) & " k vybranému dni"
            .Bands(0).Columns("Hodnota").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Bands(0).Columns("HodnotaMJ").Header.Caption = "Hodnota skladové karty (MJ)" & Chr(13) & Chr(10) & " k vybranému dni"
            .Bands(0).Columns("HodnotaMJ").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Bands(0).Columns("Mena").Header.Caption = "Měna"
            .Bands(0).Columns("Zustatek").Header.Caption = "Zůstatek skladové karty" & Chr(13) & Chr(10) & " k vybranému dni"
            .Bands(0).Columns("Zustatek").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

            ' Positions start at 1; Stredisko has no position set here.
            .Bands(0).Columns("Sklad").Header.VisiblePosition = 1
            .Bands(0).Columns("KodSkupiny").Header.VisiblePosition = 2
            .Bands(0).Columns("KodProduktu").Header.VisiblePosition = 3
            .Bands(0).Columns("Znacka").Header.VisiblePosition = 4
            .Bands(0).Columns("Nazev").Header.VisiblePosition = 5
            .Bands(0).Columns("HodnotaMJ").Header.VisiblePosition = 6
            .Bands(0).Columns("Hodnota").Header.VisiblePosition = 7
            .Bands(0).Columns("Mena").Header.VisiblePosition = 8
            .Bands(0).Columns("Zustatek").Header.VisiblePosition = 9


            .Bands(0).Columns("Sklad").Width = 200
            .Bands(0).Columns("Nazev").Width = 400
            .Bands(0).Columns("Mena").Width = 50

            ' Clears existing summaries first, so a repeated layout does not stack duplicate
            ' totals; only Hodnota is summed, and its total is shown with two decimals and digit
            ' grouping.
            .Bands(0).Summaries.Clear()
            .Bands(0).Summaries.Add("1", Infragistics.Win.UltraWinGrid.SummaryType.Sum, .Bands(0).Columns("Hodnota"), Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn)
            .Bands(0).Summaries(0).Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            .Bands(0).Summaries(0).DisplayFormat = "{0:# ### ##0.00}"
            .Override.SummaryFooterCaptionVisible = Infragistics.Win.DefaultableBoolean.True
            .Bands(0).Override.BorderStyleSummaryFooter = Infragistics.Win.UIElementBorderStyle.None
            .Bands(0).Override.BorderStyleSummaryValue = Infragistics.Win.UIElementBorderStyle.Dotted
        End With
    End Sub

    ''' <summary>
    ''' Each click regenerates the report from scratch, replacing the user's stored one.
    ''' </summary>
    Private Sub btnRefresh_Click( _
        ByVal sender As Object, _
        ByVal e As System.EventArgs) _
        Handles btnRefresh.Click

        Generate()

    End Sub

    ''' <summary>
    ''' Changing the checkbox does nothing by itself; its value takes effect on the next Generate.
    ''' </summary>
    Private Sub chkCheckList_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkCheckList.CheckedChanged

    End Sub
End Class
