' Docked pane that charts how heavily each route is loaded by weight, with an option button that
' picks the sort order. Initialising the pane, changing the option and a successful route
' configuration each call Load on the RouteInfo object, and its start, finish and error events
' drive the progress indicator and the chart. When a load finishes, the chart is rebuilt from the
' sorted table, and routes whose value is above their weight limit are drawn in gold and orange.
' Resizing the pane rescales the Y axis so the rows stay readable.
Imports Ixleza._7.Logistics
Imports Ixleza.Controls

Public Class dpRouteInfo

    Inherits Ixleza.Controls.IMDIDockableControl

    Private TimeOffset As Integer = 4

    Private WithEvents RouteLoadInfo As New PCL.RouteInfo(4)
    ''' <summary>
    ''' Runs the first load once the base control signals initialisation; a disposed pane is skipped
    ''' so no load starts for it.
    ''' </summary>
    Private Sub Pane_OnInitControl() Handles MyBase.OnInitControl
        Try

            If Me.IsDisposed Then Exit Sub
            TimeOffset = TimeOffset
            RouteLoadInfo.Load()

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Public Sub New()
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Shows the no-data state until the first load finishes.
        IChartProgress1.ShowNoData()

    End Sub

    Private Sub Nacist()
        If Me.IsDisposed Then Exit Sub
        RouteLoadInfo.Load()
    End Sub

    ''' <summary>
    ''' The error text is ignored; the chart only falls back to its no-data state.
    ''' </summary>
    Private Sub RouteLoadInfo_OnLoadError(ByVal Info As String) Handles RouteLoadInfo.OnLoadError
        IChartProgress1.ShowNoData()
    End Sub

    Private Sub RouteLoadInfo_OnLoadFinish() Handles RouteLoadInfo.OnLoadFinish
        Try

            UC1.ResetData()
            UC1.DataSource = Nothing

            UC1.Legend.DataAssociation = Infragistics.UltraChart.Shared.Styles.ChartTypeData.XSeries
            UC1.Legend.Location = Infragistics.UltraChart.Shared.Styles.LegendLocation.Bottom
            UC1.Legend.BorderStyle = Windows.Forms.BorderStyle.FixedSingle
            UC1.Legend.BorderThickness = 0
            UC1.Tooltips.Format = Infragistics.UltraChart.Shared.Styles.TooltipStyle.SeriesLabelWithItemLabelWithValue

            UC1.Legend.SpanPercentage = 40
            UC1.Legend.Visible = False

            UC1.TitleTop.Visible = True
            UC1.TitleTop.Text = TSaver.TranslateObject("Vytížení trasy - váha (Kg)")
            UC1.LineChart.Thickness = 3
            UC1.Axis.Y.RangeType = Infragistics.UltraChart.Shared.Styles.AxisRangeType.Automatic

            UC1.Axis.Y.RangeType = Infragistics.UltraChart.Shared.Styles.AxisRangeType.Automatic

            UC1.BackColor = Color.Transparent

            ' Only indexes 1 to 3 assign a data source, sorted by weight, limit or date; any other
            ' index leaves it Nothing from the reset above.
            Select Case IButtonOption1.CheckedIndex
                Case 1
                    UC1.DataSource = RouteLoadInfo.RouteLoadInfo.DataWeightChart(PCL.RouteLoad.SortByColumn.byWeight)
                Case 2
                    UC1.DataSource = RouteLoadInfo.RouteLoadInfo.DataWeightChart(PCL.RouteLoad.SortByColumn.byLimit)
                Case 3
                    UC1.DataSource = RouteLoadInfo.RouteLoadInfo.DataWeightChart(PCL.RouteLoad.SortByColumn.byDate)
            End Select

            Me.UC1.BorderStyle = Windows.Forms.BorderStyle.None
            ' Swapping rows and columns makes each route its own data point, whose label
            ' ChartDrawItem and ChartDataClicked use to look up the route.
            UC1.Data.SwapRowsAndColumns = True


            UC1.BorderStyle = Windows.Forms.BorderStyle.None
            UC1.Border.Thickness = 0

            Call AutoUpdateScale()

            If DirectCast(UC1.DataSource, DataTable).Rows.Count > 0 Then
                IChartProgress1.StopProgress()
            Else
                IChartProgress1.ShowNoData()
            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
        Finally
            ' Runs on every exit path, including after an error, so StopProgress is always called
            ' once a finish event is handled.
            IChartProgress1.StopProgress()

        End Try

    End Sub

    ''' <summary>
    ''' Shrinks the Y scroll scale so that about one row fits per 22 pixels of pane height. For
    ''' example, a height of 440 allows 20 visible rows, so 50 rows give a scale of 0.4, and 15 rows
    ''' give 1. With five rows or fewer, the scale is left as it was.
    ''' </summary>
    Private Sub AutoUpdateScale()
        If Not UC1.DataSource Is Nothing Then
            If DirectCast(UC1.DataSource, DataTable).Rows.Count > 5 Then
                Dim RowCount As Integer = DirectCast(UC1.DataSource, DataTable).Rows.Count

                Dim maxvisible As Integer = Me.Height / (2 + 10 + 10)

                Dim Rate As Double = IIf(RowCount > maxvisible, maxvisible / RowCount, 1)
                UC1.Axis.Y.ScrollScale.Scale = Rate
            End If

        Else

            ' A missing data source resets the scale to show the whole axis.
            UC1.Axis.Y.ScrollScale.Scale = 1
        End If
    End Sub

    Private Sub RouteLoadInfo_OnLoadStart() Handles RouteLoadInfo.OnLoadStart

        IChartProgress1.StartProgress()

    End Sub

    Private Sub RouteLoadInfo_ProgressChanged(ByVal Percent As Integer) Handles RouteLoadInfo.ProgressChanged

    End Sub

    ''' <summary>
    ''' Recomputes the scale because the number of visible rows depends on the pane height.
    ''' </summary>
    Private Sub ctlRouteInfo_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        AutoUpdateScale()
    End Sub

    Private Sub IButtonOption1_CheckChanged(ByVal Index As Integer) Handles IButtonOption1.CheckChanged
        ' Reloads instead of re-sorting the current data; the new sort is applied in
        ' RouteLoadInfo_OnLoadFinish.
        RouteLoadInfo.Load()
    End Sub

    Private Sub IButtonOption1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles IButtonOption1.Load

    End Sub

    Private Sub UC1_ChartDrawItem(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDrawItemEventArgs) Handles UC1.ChartDrawItem
        Try

            ' Primitives without data, such as axes and labels, keep their default look.
            If e.HasData AndAlso Not e.Primitive.DataPoint Is Nothing Then
                Dim itm As PCL.RouteLoadItem = Me.RouteLoadInfo.RouteLoadInfo.ItemByRouteName(e.Primitive.DataPoint.Label)
                ' A label that matches no route item also keeps the default fill.
                If Not itm Is Nothing AndAlso itm.WeightLimit < e.Primitive.Value Then
                    e.Primitive.PE.Fill = Color.Gold
                    e.Primitive.PE.FillStopColor = Color.Orange
                End If
            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
        End Try
    End Sub

    Private Sub UC1_ChartDataClicked(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataEventArgs) Handles UC1.ChartDataClicked
        Dim itm As PCL.RouteLoadItem = Me.RouteLoadInfo.RouteLoadInfo.ItemByRouteName(e.Primitive.DataPoint.Label)
        If Not itm Is Nothing Then
            ' Reloads only when ConfigureGroup returns True, so closing the dialog without a
            ' change keeps the current chart.
            If Core.NETCore.Dopravy.UI.ConfigureGroup(itm.RouteID) Then
                Call Nacist()

            End If

        End If
    End Sub

    Private Sub UC1_InvalidDataReceived(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles UC1.InvalidDataReceived
        IChartProgress1.ShowNoData()
    End Sub
End Class
