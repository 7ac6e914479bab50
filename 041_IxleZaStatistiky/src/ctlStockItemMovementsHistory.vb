' A user control that charts monthly stock issue quantities for one product group in one stock
' over the last 12, 24 or 36 months. It can also show one supplier's share beside the group total.
' The public Nacist stores the IDs and sets up the supplier checkbox, then LoadAsync starts a
' BackgroundWorker. DoWork builds the SQL and fills a DataTable off the UI thread, and
' RunWorkerCompleted binds that table to the chart UC1 and updates the progress indicator. The
' Loaded flag stops checkbox and period-option events from reloading before a first call with a
' valid group.
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Reflection

Imports Core
Imports Core.NETCore
Imports Core.NETCore.UI

Public Class ctlStockItemMovementsHistory

    ''' <summary>
    ''' The IDs start at -1, meaning none selected. DoWork reads them on the worker thread as SQL
    ''' parameters.
    ''' </summary>
    Private iIDSkupina As Integer = -1
    Private iIDSklad As Integer = -1
    Private iIDDodavatel As Integer = -1

    ''' <summary>
    ''' This is set only after a call with a group ID of 1 or more, so an early exit leaves the
    ''' event handlers inactive.
    ''' </summary>
    Private Loaded As Boolean = False

    Sub New()
        InitializeComponent()

        IChartProgress1.ShowNoData()

    End Sub

    ''' <summary>
    ''' Once Loaded is True, changing Checked here raises CheckedChanged, which already starts a
    ''' load with the new IDs. The LoadAsync call at the end is then skipped because the worker is
    ''' busy.
    ''' </summary>
    Public Sub Nacist(ByVal IDSkupina As Integer, ByVal IDSklad As Integer, ByVal IDDodavatel As Integer, ByVal ViewOtherSuppliers As Boolean)

        iIDSkupina = IDSkupina
        iIDSklad = IDSklad
        iIDDodavatel = IDDodavatel
        ' This is set before the group check, so the checkbox shows the caller's choice even when
        ' nothing is loaded.
        chkOstatniDodavatele.Checked = ViewOtherSuppliers

        If iIDSkupina < 1 Then
            IChartProgress1.ShowNoData()
            Exit Sub
        End If

        ' With a supplier, the user may hide the group total. Without one, the total is forced on
        ' and the checkbox hidden, so the query always returns at least one quantity column.
        If iIDDodavatel > 0 Then
            chkOstatniDodavatele.Checked = ViewOtherSuppliers
            chkOstatniDodavatele.Visible = True
            ILabel1.Visible = True
        Else
            chkOstatniDodavatele.Checked = True
            chkOstatniDodavatele.Visible = False
            ILabel1.Visible = False
        End If

        LoadAsync()

        Loaded = True

    End Sub

    ''' <summary>
    ''' Used by the event handlers to reload with the stored IDs.
    ''' </summary>
    Private Sub Nacist()

        LoadAsync()

    End Sub

    Private WithEvents BGLoader1 As New System.ComponentModel.BackgroundWorker

    ''' <summary>
    ''' Only one load runs at a time. A request made while the worker is busy is dropped, not
    ''' queued.
    ''' </summary>
    Private Sub LoadAsync()

        With BGLoader1
            If .IsBusy = False Then
                UC1.ResetData()
                UC1.DataSource = Nothing

                IChartProgress1.StartProgress()

                .RunWorkerAsync()
            End If
        End With

    End Sub

    Private Sub BGLoader1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BGLoader1.DoWork

        Dim SQL As String = ""
        Dim SQL2 As String
        Dim DbAdapt As SqlDataAdapter
        Dim DT As DataTable

        Dim Obdobi As String = ""

        ' Option index 0, or any index other than 1 to 3, keeps the default of 24 months.
        Dim PocetObdobi As Integer = 24

        Select Case IButtonOption1.CheckedIndex
            Case 1
                PocetObdobi = 12
            Case 2
                PocetObdobi = 24
            Case 3
                PocetObdobi = 36

        End Select


        Dim ObdobiDatumOd As DateTime
        Dim ObdobiDatumDo As DateTime

        Dim i As Integer
        ' Each pass adds one month i months back from now, so the current month is never included.
        ' In month 5 of year Y, i=1 gives 'Y.04' and i=12 gives '(Y-1).05'. The "#00" padding
        ' makes the text ORDER BY on PeriodName chronological.
        For i = 1 To PocetObdobi Step 1

            ObdobiDatumDo = Now()
            ObdobiDatumOd = ObdobiDatumDo.AddMonths(i * -1)

            If Obdobi.Length = 0 Then
                Obdobi = Obdobi & "SELECT  '" & ObdobiDatumOd.Year & "." & Format(ObdobiDatumOd.Month, "#00") & "' as PeriodName, " & ObdobiDatumOd.Year & " as Rok, " & ObdobiDatumOd.Month & " as Mesic "
            Else
                Obdobi = Obdobi & "UNION SELECT  '" & ObdobiDatumOd.Year & "." & Format(ObdobiDatumOd.Month, "#00") & "' as PeriodName, " & ObdobiDatumOd.Year & " as Rok, " & ObdobiDatumOd.Month & " as Mesic "
            End If

        Next

        ' The UNION of literal rows becomes a derived table named Period, which drives the outer
        ' joins.
        Obdobi = "(" & Obdobi & ") as Period "

        SQL2 = "SELECT		Period.PeriodName as Obdobi "

        ' The group-total column is only selected when the checkbox is checked.
        If chkOstatniDodavatele.Checked Then
            SQL2 = SQL2 & " , sum(isnull(Sklad.Mnozstvi,0.00)) as Mnozstvi "
        End If

        ' The supplier column is only selected when a supplier ID is set.
        If iIDDodavatel > 0 Then
            SQL2 = SQL2 & " , sum(isnull(SkladDodavatel.Mnozstvi,0.00)) as MnozstviDodavatel "
        End If

        ' Period is left-joined to monthly sums, so months with no issues still appear, with
        ' isnull turning them into 0. The date range runs from PocetObdobi+1 months ago to the
        ' last day of the previous month, because Now.AddDays(-Now.Day) lands on that day.
        SQL2 = SQL2 & "FROM		" & Obdobi & " " & _
          "			LEFT JOIN				(				SELECT		SKLAD_Produkty.ID_Parent,							SKLAD_Karty.ID_Sklad ,							Year(DOKLADY_Prijemky.Datum) as Rok , 						Month(DOKLADY_Prijemky.Datum) as Mesic , 						SUM(isnull(DOKLADY_Polozky.Mnozstvi_Vydej,0.0)) as Mnozstvi,							Count(DOKLADY_Polozky.ID) as Pocet,							Sum(DOKLADY_Polozky.Cena_Celkem_PoSleve) as CenaCelkemProdej , 							Sum(DOKLADY_Polozky.Cena_MJ_Nakupni * Mnozstvi_Vydej) as CenaCelkemNakup,							Sum(isnull(SKLAD_Karty.MJ_FIFO,0.0)) as Skladem 			FROM		SKLAD_Produkty with (nolock)							LEFT JOIN								SKLAD_Karty with (nolock) ON SKLAD_Produkty.ID = SKLAD_Karty.ID_Produkt 							LEFT JOIN							DOKLADY_Polozky with (nolock) ON DOKLADY_Polozky.ID_SkladKarta = SKLAD_Karty.ID 							LEFT JOIN							DOKLADY_Prijemky with (nolock) ON DOKLADY_Prijemky.ID = DOKLADY_Polozky.ID_Prijemka    							LEFT JOIN							DOKLADY_CIS_Druh_Vydeje with (nolock) ON DOKLADY_CIS_Druh_Vydeje.ID = DOKLADY_Prijemky.ID_DruhVydeje  				WHERE		SKLAD_Karty.ID_Sklad = @IDSklad AND							DOKLADY_Prijemky.Datum >= " & Database.cSQLDat(Now.AddMonths((PocetObdobi + 1) * -1)) & " AND 							DOKLADY_Prijemky.Datum <= " & Database.cSQLDat(Now.AddDays(-Now.Day), False) & " AND							DOKLADY_CIS_Druh_Vydeje.Statistiky = 1 AND 							DOKLADY_Prijemky.ID_Typ = 2 AND							SKLAD_Produkty.ID_Parent=@IDSkupina 			GROUP BY	SKLAD_Produkty.ID_Parent,							SKLAD_Karty.ID_Sklad,  							Year(DOKLADY_Prijemky.Datum),  						Month(DOKLADY_Prijemky.Datum)  			) Sklad  ON Period.Rok=Sklad.Rok and Period.Mesic=Sklad.Mesic"

        ' This is the same subquery with an extra supplier filter. It is joined even when no
        ' supplier is set; only its selected column is then left out.
        SQL2 = SQL2 & "				LEFT JOIN				(				SELECT		SKLAD_Produkty.ID_Parent,							SKLAD_Karty.ID_Sklad ,							Year(DOKLADY_Prijemky.Datum) as Rok , 						Month(DOKLADY_Prijemky.Datum) as Mesic , 						SUM(isnull(DOKLADY_Polozky.Mnozstvi_Vydej,0.0)) as Mnozstvi,							Count(DOKLADY_Polozky.ID) as Pocet,							Sum(DOKLADY_Polozky.Cena_Celkem_PoSleve) as CenaCelkemProdej , 							Sum(DOKLADY_Polozky.Cena_MJ_Nakupni * Mnozstvi_Vydej) as CenaCelkemNakup,							Sum(isnull(SKLAD_Karty.MJ_FIFO,0.0)) as Skladem 			FROM		SKLAD_Produkty with (nolock)							LEFT JOIN								SKLAD_Karty with (nolock) ON SKLAD_Produkty.ID = SKLAD_Karty.ID_Produkt 							LEFT JOIN							DOKLADY_Polozky with (nolock) ON DOKLADY_Polozky.ID_SkladKarta = SKLAD_Karty.ID 							LEFT JOIN							DOKLADY_Prijemky with (nolock) ON DOKLADY_Prijemky.ID = DOKLADY_Polozky.ID_Prijemka    							LEFT JOIN							DOKLADY_CIS_Druh_Vydeje with (nolock) ON DOKLADY_CIS_Druh_Vydeje.ID = DOKLADY_Prijemky.ID_DruhVydeje  				WHERE		SKLAD_Karty.ID_Sklad = @IDSklad AND							DOKLADY_Prijemky.Datum >= " & Database.cSQLDat(Now.AddMonths((PocetObdobi + 1) * -1)) & " AND 							DOKLADY_Prijemky.Datum <= " & Database.cSQLDat(Now.AddDays(-Now.Day), False) & " AND							DOKLADY_CIS_Druh_Vydeje.Statistiky = 1 AND 							DOKLADY_Prijemky.ID_Typ = 2 AND							SKLAD_Produkty.ID_Dodavatel=@IDDodavatel AND 						SKLAD_Produkty.ID_Parent=@IDSkupina 			GROUP BY	SKLAD_Produkty.ID_Parent,							SKLAD_Karty.ID_Sklad,  							Year(DOKLADY_Prijemky.Datum),  						Month(DOKLADY_Prijemky.Datum)  			) SkladDodavatel  ON Period.Rok=SkladDodavatel.Rok and Period.Mesic=SkladDodavatel.Mesic"

        ' Grouping by period collapses the joined rows to one row per month.
        SQL2 = SQL2 & "	GROUP BY	period.PeriodName  ORDER BY	Period.PeriodName  "

        SQL = SQL2

        DT = New DataTable
        ' The IDs go in as parameters, while the dates and month list are inlined as text.
        DbAdapt = New SqlClient.SqlDataAdapter(SQL, Database.Connection)
        DbAdapt.SelectCommand.Parameters.AddWithValue("@IDSklad", iIDSklad)
        DbAdapt.SelectCommand.Parameters.AddWithValue("@IDSkupina", iIDSkupina)
        DbAdapt.SelectCommand.Parameters.AddWithValue("@IDDodavatel", iIDDodavatel)

        ' On failure the error is reported and Result is set to Nothing, so the completed handler
        ' shows the no-data state.
        Try
            DbAdapt.Fill(DT)

            e.Result = DT

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)

            e.Result = Nothing

        Finally
            Database.Close(DbAdapt)
        End Try

    End Sub

    ''' <summary>
    ''' Runs on the UI thread after DoWork, so it can safely touch the chart and the progress
    ''' control.
    ''' </summary>
    Private Sub BGLoader1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BGLoader1.RunWorkerCompleted

        Try
            UC1.ResetData()
            UC1.DataSource = Nothing

            If e.Result Is Nothing Then
                IChartProgress1.ShowNoData()
                Exit Sub
            End If

            ' Two colours are given, one for each of the at most two quantity series.
            Dim CustomColors() As Color = {Color.CornflowerBlue, Color.Crimson}
            UC1.ColorModel.CustomPalette = CustomColors
            UC1.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomRandom

            UC1.Legend.DataAssociation = Infragistics.UltraChart.Shared.Styles.ChartTypeData.YAxis
            UC1.Legend.Location = Infragistics.UltraChart.Shared.Styles.LegendLocation.Top

            UC1.Legend.BorderStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
            UC1.Legend.BorderThickness = 0

            UC1.Tooltips.Format = Infragistics.UltraChart.Shared.Styles.TooltipStyle.DataValue

            UC1.Legend.SpanPercentage = 20
            UC1.Legend.Visible = False

            UC1.TitleTop.Visible = True
            UC1.TitleTop.Text = "Prodej (MJ)"

            UC1.LineChart.Thickness = 3

            UC1.Axis.Y.RangeType = Infragistics.UltraChart.Shared.Styles.AxisRangeType.Automatic

            UC1.DataSource = e.Result

            UC1.BorderStyle = BorderStyle.None
            ' The table's quantity columns are drawn as lines across the month rows.
            UC1.Data.SwapRowsAndColumns = True
            UC1.DataBind()

            UC1.BorderStyle = BorderStyle.None

            UC1.Border.Thickness = 0

            ' A successful query with no rows still counts as no data.
            If CType(e.Result, DataTable).Rows.Count > 0 Then
                IChartProgress1.StopProgress()
            Else
                IChartProgress1.ShowNoData()
            End If

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)

            IChartProgress1.ShowNoData()

        End Try

    End Sub

    ''' <summary>
    ''' Reloads so the selected columns match the new checkbox state.
    ''' </summary>
    Private Sub chkOstatniDodavatele_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkOstatniDodavatele.CheckedChanged

        If Not Loaded Then Exit Sub

        Nacist()

    End Sub

    ''' <summary>
    ''' Reloads so the query covers the newly chosen number of months.
    ''' </summary>
    Private Sub IButtonOption1_CheckChanged(ByVal Index As Integer) Handles IButtonOption1.CheckChanged

        If Not Loaded Then Exit Sub
        Nacist()

    End Sub


End Class
