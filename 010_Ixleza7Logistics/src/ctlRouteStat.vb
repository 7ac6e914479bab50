' Shows three line charts for one route over the 35 days before now: the weight shipped per day,
' the total amount per day and the number of distinct recipients per day. Nacist stores the route
' id and hour offset in fields, and LoadAsync then starts one BackgroundWorker per chart. Each
' DoWork builds its own SQL text and fills a DataTable off the UI thread. The matching
' RunWorkerCompleted binds that table to its chart and updates the chart's progress indicator. A
' worker asked to load while it is busy is recorded in Znovu, and its completion handler restarts
' it instead of showing the result it just produced.
Imports System.Windows.Forms
Imports Core.NETCore.Database
Imports Core.NETCore.UI
Imports System.ComponentModel

''' <summary>
''' Until Nacist is first called, iIDDoprava stays -1 and all three charts keep the no-data state
''' that New sets.
''' </summary>
Public Class ctlRouteStat

    Private iIDDoprava As Integer = -1
    ''' <summary>
    ''' Hours taken off each document's Datum before the weight loader matches it to a day. The
    ''' default is 4, and the other two loaders do not read it.
    ''' </summary>
    Private TimeOffset As Integer = 4


    ''' <summary>
    ''' Stores the route and hour offset, then starts all three loaders. The workers read both
    ''' fields when they build their parameters, so another call during a load can change the values
    ''' a running worker still has to read; that worker then runs again once it completes.
    ''' </summary>
    Public Sub Nacist(ByVal IDDoprava As Integer, ByVal TimeOffset As Integer)
        iIDDoprava = IDDoprava
        Me.TimeOffset = TimeOffset
        LoadAsync()
    End Sub


    Private WithEvents BGLoader1 As New BackgroundWorker
    Private WithEvents BGLoader2 As New BackgroundWorker
    Private WithEvents BGLoader3 As New BackgroundWorker
    ''' <summary>Loaders that were busy when a load was asked for; each runs again once it completes.</summary>
    Private Znovu As New HashSet(Of BackgroundWorker)

    ''' <summary>
    ''' A chart whose loader is still busy is loaded again once that run completes, and the earlier
    ''' run's data is not shown.
    ''' </summary>
    Private Sub LoadAsync()

        ' RunWorkerAsync throws InvalidOperationException on a worker that is already running.
        ' That is why a busy worker is only marked in Znovu here and not started.
        If Not BGLoader2.IsBusy Then
            IChartProgress2.StartProgress()
            BGLoader2.RunWorkerAsync()
        Else
            ' Add on a HashSet ignores duplicates, so several calls during one run still produce a
            ' single rerun, and that rerun reads the latest field values.
            Znovu.Add(BGLoader2)
        End If

        If Not BGLoader1.IsBusy Then
            IChartProgress1.StartProgress()
            BGLoader1.RunWorkerAsync()
        Else
            Znovu.Add(BGLoader1)
        End If

        If Not BGLoader3.IsBusy Then
            IChartProgress3.StartProgress()
            BGLoader3.RunWorkerAsync()
        Else
            Znovu.Add(BGLoader3)
        End If
    End Sub

    Private Sub BGLoader1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BGLoader1.DoWork
        Dim SQL As String = ""
        Dim iDateTime As Date
        Dim i As Integer = 1
        Dim sDen As String

        ' Builds one Period row for each i from 1 to 35, which runs from yesterday back to 35 days
        ' ago. Today is never included.
        Do Until i > 35
            iDateTime = Now.AddDays(i * -1)
            sDen = ""
            ' The day is shown as a two-letter code in parentheses after the date. sDen is reset
            ' on each pass, and all seven days have a case.
            Select Case iDateTime.DayOfWeek
                Case DayOfWeek.Monday
                    sDen = "PO"
                Case DayOfWeek.Tuesday
                    sDen = "UT"
                Case DayOfWeek.Wednesday
                    sDen = "ST"
                Case DayOfWeek.Thursday
                    sDen = "CT"
                Case DayOfWeek.Friday
                    sDen = "PA"
                Case DayOfWeek.Saturday
                    sDen = "SO"
                Case DayOfWeek.Sunday
                    sDen = "NE"
            End Select
            If SQL.Length = 0 Then
                ' Example: a date in year Y, month 3, day 7 gives PeriodName 'Y.03.07 (XX)' with
                ' Rok Y, Mesic 3 and Den 7. The zero padding makes string order match date order,
                ' and the final ORDER BY Period.PeriodName relies on this.
                SQL = SQL & "SELECT  '" & iDateTime.Year & "." & Format(iDateTime.Month, "#00") & "." & Format(iDateTime.Day, "#00") & " (" & sDen & ")' as PeriodName, " & iDateTime.Year & " as Rok, " & iDateTime.Month & " as Mesic,  " & iDateTime.Day & " as Den "
            Else
                ' UNION joins the 35 one-row selects. Each date is different, so UNION's removal
                ' of duplicates drops no row.
                SQL = SQL & "UNION SELECT  '" & iDateTime.Year & "." & Format(iDateTime.Month, "#00") & "." & Format(iDateTime.Day, "#00") & " (" & sDen & ")' as PeriodName, " & iDateTime.Year & " as Rok, " & iDateTime.Month & " as Mesic ,  " & iDateTime.Day & " as Den "
            End If
            i = i + 1
        Loop

        ' The list is wrapped as a derived table aliased Period. The same text is placed twice in
        ' the query below: once as the outer list of days and once inside the aggregate. Both
        ' sides therefore produce identical PeriodName values for the final join.
        SQL = "(" & SQL & ") Period "

        ' Each item counts the product's own DINFO_Vaha when it is above zero, and otherwise its
        ' parent's, times the quantity issued (Mnozstvi_Vydej), and convert(int) cuts off the
        ' fraction. The WHERE on Vydejky columns keeps only type 2, non-internal documents that
        ' have items on this route.
        SQL =
        "SELECT		Period.PeriodName, 			VahaSkupina FROM		" & SQL & " 			LEFT JOIN 			(SELECT		PeriodName , 			convert(int,sum (VahaSkupina * Mnozstvi_Vydej)) as VahaSkupina FROM		(SELECT		Polozky.ID, 			Period.PeriodName , 			isnull(Polozky.Cena_MJ_PoSleve,0.00) as CenaMJ , 			isnull(Polozky.Mnozstvi_Vydej,0.00) as Mnozstvi_Vydej , 			isnull(Dopravy.NazevDopravy,'') as Doprava , 			isnull(Dopravy.ID,-1) as ID_Doprava , 			isnull(Vydejky.ID_Prijemce,-1) as ID_Prijemce , 			CASE WHEN isnull(Produkty.DINFO_Vaha,0.00) > 0.00 THEN isnull(Produkty.DINFO_Vaha,0.00) ELSE isnull(Skupiny.DINFO_Vaha,0.00) END as VahaSkupina FROM		" & SQL & " 			LEFT JOIN 			(SELECT ID,ID_Prijemce,ID_Doprava,ID_Typ,Je_Interni, DateAdd(Hour,@TimeOffset, Datum) as Datum FROM DOKLADY_Prijemky with (nolock)) Vydejky  ON year(Vydejky.Datum)=Period.Rok AND Month(Vydejky.Datum)=Period.Mesic AND Day(Vydejky.Datum)=Period.Den  			LEFT JOIN 			DOKLADY_Polozky Polozky with (nolock) ON Polozky.ID_Prijemka = Vydejky.ID 			LEFT JOIN 			SKLAD_Produkty Produkty with (nolock) ON Produkty.ID=Polozky.ID_Produkt 			LEFT JOIN 			SKLAD_Produkty Skupiny with (nolock) ON Produkty.ID_Parent=Skupiny.ID 			LEFT JOIN 			DOPRAVA_CIS_SkupinyDoprav Dopravy with (nolock) ON DOPRAVY.ID=Vydejky.ID_Doprava WHERE		Vydejky.ID_Typ=2 AND 			Je_Interni=0 AND 			Polozky.ID is not null AND 			Vydejky.ID_Doprava=@IDDoprava 			) DTBL GROUP BY	PeriodName 			) DTBL ON DTBL.PeriodName=Period.PeriodName ORDER BY	Period.PeriodName "

        Dim dt As New DataTable
        Dim da As New SqlClient.SqlDataAdapter(SQL, Connection)
        ' The offset is negated. With the default 4, DateAdd(Hour, -4, Datum) moves a document
        ' stamped 02:00 to 22:00 of the previous day, so it counts toward that earlier day.
        da.SelectCommand.Parameters.AddWithValue("@TimeOffset", TimeOffset * -1)
        da.SelectCommand.Parameters.AddWithValue("@IDDoprava", iIDDoprava)
        Try
            ' The outer LEFT JOIN keeps all 35 days, so the table has one row per day. A day with
            ' no matching items gets a null VahaSkupina.
            da.Fill(dt)
            e.Result = dt
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
            ' Nothing is the value the completion handler takes as a failed load and shows as no
            ' data.
            e.Result = Nothing
        Finally
            ' The Finally block releases the adapter whether Fill succeeded or the error was
            ' handled.
            Close(da)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the same 35-day Period list as the weight loader. It sums Cena_Celkem_PoSleve per
    ''' day, and convert(int) cuts off any fraction.
    ''' </summary>
    Private Sub BGLoader2_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BGLoader2.DoWork
        Dim SQL As String = ""
        Dim iDateTime As Date
        Dim i As Integer = 1
        Dim sDen As String

        Do Until i > 35
            iDateTime = Now.AddDays(i * -1)
            sDen = ""
            Select Case iDateTime.DayOfWeek
                Case DayOfWeek.Monday
                    sDen = "PO"
                Case DayOfWeek.Tuesday
                    sDen = "UT"
                Case DayOfWeek.Wednesday
                    sDen = "ST"
                Case DayOfWeek.Thursday
                    sDen = "CT"
                Case DayOfWeek.Friday
                    sDen = "PA"
                Case DayOfWeek.Saturday
                    sDen = "SO"
                Case DayOfWeek.Sunday
                    sDen = "NE"
            End Select
            If SQL.Length = 0 Then
                SQL = SQL & "SELECT  '" & iDateTime.Year & "." & Format(iDateTime.Month, "#00") & "." & Format(iDateTime.Day, "#00") & " (" & sDen & ")' as PeriodName, " & iDateTime.Year & " as Rok, " & iDateTime.Month & " as Mesic,  " & iDateTime.Day & " as Den "
            Else
                SQL = SQL & "UNION SELECT  '" & iDateTime.Year & "." & Format(iDateTime.Month, "#00") & "." & Format(iDateTime.Day, "#00") & " (" & sDen & ")' as PeriodName, " & iDateTime.Year & " as Rok, " & iDateTime.Month & " as Mesic ,  " & iDateTime.Day & " as Den "
            End If
            i = i + 1
        Loop

        SQL = "(" & SQL & ") Period "

        ' Documents are matched to days by their stored Datum with no hour shift, so @IDDoprava is
        ' the only parameter the query needs.
        SQL =
        "SELECT		Period.PeriodName, 			CastkaCelkem FROM		" & SQL & " 			LEFT JOIN 			(SELECT		PeriodName , 			convert(int,sum (CenaCelkem)) as CastkaCelkem FROM		(SELECT		Polozky.ID, 			Period.PeriodName , 			isnull(Polozky.Cena_MJ_PoSleve,0.00) as CenaMJ , 			isnull(Polozky.Cena_Celkem_PoSleve,0.00) as CenaCelkem , 			isnull(Polozky.Mnozstvi_Vydej,0.00) as Mnozstvi_Vydej , 			isnull(Dopravy.NazevDopravy,'') as Doprava , 			isnull(Dopravy.ID,-1) as ID_Doprava , 			isnull(Vydejky.ID_Prijemce,-1) as ID_Prijemce , 			CASE WHEN isnull(Produkty.DINFO_Vaha,0.00) > 0.00 THEN isnull(Produkty.DINFO_Vaha,0.00) ELSE isnull(Skupiny.DINFO_Vaha,0.00) END as VahaSkupina FROM		" & SQL & " 			LEFT JOIN 			DOKLADY_Prijemky Vydejky with (nolock) ON year(Vydejky.Datum)=Period.Rok AND Month(Vydejky.Datum)=Period.Mesic AND Day(Vydejky.Datum)=Period.Den  			LEFT JOIN 			DOKLADY_Polozky Polozky with (nolock) ON Polozky.ID_Prijemka = Vydejky.ID 			LEFT JOIN 			SKLAD_Produkty Produkty with (nolock) ON Produkty.ID=Polozky.ID_Produkt 			LEFT JOIN 			SKLAD_Produkty Skupiny with (nolock) ON Produkty.ID_Parent=Skupiny.ID 			LEFT JOIN 			DOPRAVA_CIS_SkupinyDoprav Dopravy with (nolock) ON DOPRAVY.ID=Vydejky.ID_Doprava WHERE		Vydejky.ID_Typ=2 AND 			Je_Interni=0 AND 			Polozky.ID is not null AND 			Vydejky.ID_Doprava=@IDDoprava 			) DTBL GROUP BY	PeriodName 			) DTBL ON DTBL.PeriodName=Period.PeriodName ORDER BY	Period.PeriodName "

        Dim dt As New DataTable
        Dim da As New SqlClient.SqlDataAdapter(SQL, Connection)
        da.SelectCommand.Parameters.AddWithValue("@IDDoprava", iIDDoprava)
        Try
            da.Fill(dt)
            e.Result = dt
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
            e.Result = Nothing
        Finally
            Close(da)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the same 35-day Period list again. This time it counts distinct ID_Prijemce per day,
    ''' with documents matched by their unshifted Datum.
    ''' </summary>
    Private Sub BGLoader3_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BGLoader3.DoWork
        Dim SQL As String = ""
        Dim iDateTime As Date
        Dim i As Integer = 1
        Dim sDen As String

        Do Until i > 35
            iDateTime = Now.AddDays(i * -1)
            sDen = ""
            Select Case iDateTime.DayOfWeek
                Case DayOfWeek.Monday
                    sDen = "PO"
                Case DayOfWeek.Tuesday
                    sDen = "UT"
                Case DayOfWeek.Wednesday
                    sDen = "ST"
                Case DayOfWeek.Thursday
                    sDen = "CT"
                Case DayOfWeek.Friday
                    sDen = "PA"
                Case DayOfWeek.Saturday
                    sDen = "SO"
                Case DayOfWeek.Sunday
                    sDen = "NE"
            End Select
            If SQL.Length = 0 Then
                SQL = SQL & "SELECT  '" & iDateTime.Year & "." & Format(iDateTime.Month, "#00") & "." & Format(iDateTime.Day, "#00") & " (" & sDen & ")' as PeriodName, " & iDateTime.Year & " as Rok, " & iDateTime.Month & " as Mesic,  " & iDateTime.Day & " as Den "
            Else
                SQL = SQL & "UNION SELECT  '" & iDateTime.Year & "." & Format(iDateTime.Month, "#00") & "." & Format(iDateTime.Day, "#00") & " (" & sDen & ")' as PeriodName, " & iDateTime.Year & " as Rok, " & iDateTime.Month & " as Mesic ,  " & iDateTime.Day & " as Den "
            End If
            i = i + 1
        Loop

        SQL = "(" & SQL & ") Period "

        ' isnull turns a missing recipient into -1 before the distinct count. All such items on a
        ' day therefore add exactly one to that day's count.
        SQL =
        "SELECT		Period.PeriodName, 			PocetPrijemcu FROM		" & SQL & " 			LEFT JOIN 			(SELECT		PeriodName , 			convert(int,count (distinct ID_Prijemce)) as PocetPrijemcu FROM		(SELECT		Polozky.ID, 			Period.PeriodName , 			isnull(Polozky.Cena_MJ_PoSleve,0.00) as CenaMJ , 			isnull(Polozky.Cena_Celkem_PoSleve,0.00) as CenaCelkem , 			isnull(Polozky.Mnozstvi_Vydej,0.00) as Mnozstvi_Vydej , 			isnull(Dopravy.NazevDopravy,'') as Doprava , 			isnull(Dopravy.ID,-1) as ID_Doprava , 			isnull(Vydejky.ID_Prijemce,-1) as ID_Prijemce , 			CASE WHEN isnull(Produkty.DINFO_Vaha,0.00) > 0.00 THEN isnull(Produkty.DINFO_Vaha,0.00) ELSE isnull(Skupiny.DINFO_Vaha,0.00) END as VahaSkupina FROM		" & SQL & " 			LEFT JOIN 			DOKLADY_Prijemky Vydejky with (nolock) ON year(Vydejky.Datum)=Period.Rok AND Month(Vydejky.Datum)=Period.Mesic AND Day(Vydejky.Datum)=Period.Den  			LEFT JOIN 			DOKLADY_Polozky Polozky with (nolock) ON Polozky.ID_Prijemka = Vydejky.ID 			LEFT JOIN 			SKLAD_Produkty Produkty with (nolock) ON Produkty.ID=Polozky.ID_Produkt 			LEFT JOIN 			SKLAD_Produkty Skupiny with (nolock) ON Produkty.ID_Parent=Skupiny.ID 			LEFT JOIN 			DOPRAVA_CIS_SkupinyDoprav Dopravy with (nolock) ON DOPRAVY.ID=Vydejky.ID_Doprava WHERE		Vydejky.ID_Typ=2 AND 			Je_Interni=0 AND 			Polozky.ID is not null AND 			Vydejky.ID_Doprava=@IDDoprava 			) DTBL GROUP BY	PeriodName 			) DTBL ON DTBL.PeriodName=Period.PeriodName ORDER BY	Period.PeriodName "

        Dim dt As New DataTable
        Dim da As New SqlClient.SqlDataAdapter(SQL, Connection)
        da.SelectCommand.Parameters.AddWithValue("@IDDoprava", iIDDoprava)
        Try
            da.Fill(dt)
            e.Result = dt
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
            e.Result = Nothing
        Finally
            Close(da)
        End Try
    End Sub


    Private Sub BGLoader1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BGLoader1.RunWorkerCompleted
        ' Remove returns True only when another load was requested during this run. The worker is
        ' no longer busy when this event is raised, so RunWorkerAsync can restart it here. This
        ' run's result is then dropped, and the chart and its progress indicator are left
        ' untouched.
        If Znovu.Remove(BGLoader1) Then
            BGLoader1.RunWorkerAsync()
            Exit Sub
        End If
        Try
            ' The chart is cleared before the result is checked. A failed load then leaves an
            ' empty chart rather than lines from the previous route.
            UC1.ResetData()
            UC1.DataSource = Nothing
            If e.Result Is Nothing Then
                IChartProgress1.ShowNoData()
                Exit Sub
            End If

            ' These settings are applied again on every completion. Changing them in the designer
            ' alone would be overwritten here.
            UC1.Legend.DataAssociation = Infragistics.UltraChart.Shared.Styles.ChartTypeData.XAxisValues
            UC1.Legend.Location = Infragistics.UltraChart.Shared.Styles.LegendLocation.Top
            UC1.Legend.BorderStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.DashDot
            UC1.Legend.BorderThickness = 0
            UC1.Tooltips.Format = Infragistics.UltraChart.Shared.Styles.TooltipStyle.ToolTipYValue


            UC1.Legend.SpanPercentage = 20
            UC1.Legend.Visible = False
            UC1.TitleTop.Visible = True
            UC1.TitleTop.Text = "Váha (Kg)"

            UC1.LineChart.Thickness = 3
            UC1.Axis.Y.RangeType = Infragistics.UltraChart.Shared.Styles.AxisRangeType.Automatic
            UC1.Axis.Y.RangeType = Infragistics.UltraChart.Shared.Styles.AxisRangeType.Automatic

            ' The DataTable becomes the chart's data directly, with its PeriodName column and one
            ' value column per row.
            UC1.DataSource = e.Result

            UC1.BorderStyle = BorderStyle.None

            UC1.Data.SwapRowsAndColumns = True

            UC1.BorderStyle = BorderStyle.None
            UC1.Border.Thickness = 0


            ' DoWork only ever stores a DataTable or Nothing, and the Nothing case has already
            ' returned, so this cast holds. Zero rows are shown as no data, just like a failed
            ' query.
            If DirectCast(e.Result, DataTable).Rows.Count > 0 Then
                IChartProgress1.StopProgress()
            Else
                IChartProgress1.ShowNoData()
            End If


        Catch ex As Exception
            ' An error while setting up the chart is reported. The progress indicator keeps
            ' whatever state it had at that moment.
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub BGLoader2_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BGLoader2.RunWorkerCompleted
        ' Follows the same rerun rule as the weight chart: a requested reload restarts the worker
        ' and discards this result.
        If Znovu.Remove(BGLoader2) Then
            BGLoader2.RunWorkerAsync()
            Exit Sub
        End If
        Try
            ' Clearing before the check keeps a failed amount query from leaving the previous
            ' route's values on screen.
            UC2.ResetData()
            UC2.DataSource = Nothing
            If e.Result Is Nothing Then
                IChartProgress2.ShowNoData()
                Exit Sub
            End If

            UC2.Legend.DataAssociation = Infragistics.UltraChart.Shared.Styles.ChartTypeData.XAxisValues
            UC2.Legend.Location = Infragistics.UltraChart.Shared.Styles.LegendLocation.Top
            UC2.Legend.BorderStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.DashDot
            UC2.Legend.BorderThickness = 0
            UC2.Tooltips.Format = Infragistics.UltraChart.Shared.Styles.TooltipStyle.ToolTipYValue


            UC2.Legend.SpanPercentage = 20
            UC2.Legend.Visible = False
            UC2.TitleTop.Visible = True
            ' The currency abbreviation is read at each completion, so the title follows the
            ' current value of Zkratka whenever data arrives.
            UC2.TitleTop.Text = "Částka (" & Core.NETCore.WorldRegions.Currency.Currency.Zkratka & ")"

            UC2.LineChart.Thickness = 3
            UC2.Axis.Y.RangeType = Infragistics.UltraChart.Shared.Styles.AxisRangeType.Automatic
            UC2.Axis.Y.RangeType = Infragistics.UltraChart.Shared.Styles.AxisRangeType.Automatic

            UC2.DataSource = e.Result

            UC2.BorderStyle = BorderStyle.None

            UC2.Data.SwapRowsAndColumns = True

            UC2.BorderStyle = BorderStyle.None
            UC2.Border.Thickness = 0

            ' Zero rows mean no data, and a filled table stops the progress indicator.
            If DirectCast(e.Result, DataTable).Rows.Count > 0 Then
                IChartProgress2.StopProgress()
            Else
                IChartProgress2.ShowNoData()
            End If

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
    Private Sub BGLoader3_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BGLoader3.RunWorkerCompleted
        ' Follows the same rerun rule: a load requested while this run was busy restarts the
        ' worker here, and this result is never shown.
        If Znovu.Remove(BGLoader3) Then
            BGLoader3.RunWorkerAsync()
            Exit Sub
        End If
        Try
            ' Clearing before the check means a failed recipient query leaves the chart empty.
            UC3.ResetData()
            UC3.DataSource = Nothing
            If e.Result Is Nothing Then
                IChartProgress3.ShowNoData()
                Exit Sub
            End If

            UC3.Legend.DataAssociation = Infragistics.UltraChart.Shared.Styles.ChartTypeData.XAxisValues
            UC3.Legend.Location = Infragistics.UltraChart.Shared.Styles.LegendLocation.Top
            UC3.Legend.BorderStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.DashDot
            UC3.Legend.BorderThickness = 0
            UC3.Tooltips.Format = Infragistics.UltraChart.Shared.Styles.TooltipStyle.ToolTipYValue


            UC3.Legend.SpanPercentage = 20
            UC3.Legend.Visible = False
            UC3.TitleTop.Visible = True
            UC3.TitleTop.Text = "Příjemci"


            UC3.LineChart.Thickness = 3
            UC3.Axis.Y.RangeType = Infragistics.UltraChart.Shared.Styles.AxisRangeType.Automatic
            UC3.Axis.Y.RangeType = Infragistics.UltraChart.Shared.Styles.AxisRangeType.Automatic

            ' Binding happens after the legend, title and axis settings, and the row and column
            ' swap follows it.
            UC3.DataSource = e.Result

            UC3.BorderStyle = BorderStyle.None

            UC3.Data.SwapRowsAndColumns = True

            UC3.BorderStyle = BorderStyle.None
            UC3.Border.Thickness = 0

            ' Zero rows are shown as no data; otherwise the progress indicator stops over the
            ' drawn chart.
            If DirectCast(e.Result, DataTable).Rows.Count > 0 Then
                IChartProgress3.StopProgress()
            Else
                IChartProgress3.ShowNoData()
            End If


        Catch ex As Exception
            ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub


    Public Sub New()
        InitializeComponent()
        ' All three charts start in the no-data state, because nothing is loaded until Nacist
        ' supplies a route.
        IChartProgress1.ShowNoData()
        IChartProgress2.ShowNoData()
        IChartProgress3.ShowNoData()
    End Sub

End Class
