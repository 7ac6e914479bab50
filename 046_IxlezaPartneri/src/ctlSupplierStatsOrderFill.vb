' Shows a supplier's monthly order-fill percentage over the last 24 months as a line chart,
' querying the database off the UI thread. Nacist(IDDodavatel) stores the supplier id and starts
' the BackgroundWorker. BG_DoWork builds and runs the SQL and hands a DataTable, or Nothing, to
' BG_RunWorkerCompleted. That handler configures and binds the chart or shows the no-data state.
' The supplier id must be set before the worker starts, because the query reads it then.
Imports Core.NETCore.Database
Imports Core.NETCore.UI
Imports Core.NETCore.UserInterface
Imports System.Data.SqlClient
Imports System.ComponentModel

Public Class ctlSupplierStatsOrderFill
    Implements IExternalInitializableControl

    Private WithEvents BG As New BackgroundWorker

#Region "Public glob objects"
    Public Property IsInitialized As Boolean = False Implements IExternalInitializableControl.IsInitialized
    ''' <summary>
    ''' Stays -1 until Nacist(IDDodavatel) runs; the parameterless Nacist then queries with -1.
    ''' </summary>
    Private iIDDodavatel As Integer = -1
#End Region

#Region "Initialisation"
    Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub Nacist(IDDodavatel As Integer)
        iIDDodavatel = IDDodavatel
        Nacist()
        ' Set once the load has been started, not when the data has arrived.
        IsInitialized = True
    End Sub

    Public Sub Nacist()
        Me.IChartProgress1.Dock = DockStyle.Fill
        Me.IChartProgress1.StartProgress()
        ' A call during a running load starts no second query, but the progress display is still
        ' restarted.
        If Not BG.IsBusy Then
            BG.RunWorkerAsync()
        End If
    End Sub

    Private Sub BG_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BG.DoWork
        Try
            Dim Query As String = ""
            Dim i As Integer
            ' i starts at 1, so the current month is left out; if today falls in month M, the
            ' periods run from M-24 to M-1.
            For i = 1 To 24 Step 1
                Dim d = Now.AddMonths(i * -1)
                If Query.Length = 0 Then
                    ' Format "#00" pads the month, so 3 becomes "03" and the "Year.Month" text
                    ' sorts in calendar order in ORDER BY.
                    Query &= "SELECT  '" & d.Year & "." & Format(d.Month, "#00") & "' as PeriodName, " & d.Year & " as Rok, " & d.Month & " as Mesic "
                Else
                    Query &= "UNION SELECT  '" & d.Year & "." & Format(d.Month, "#00") & "' as PeriodName, " & d.Year & " as Rok, " & d.Month & " as Mesic "
                End If
            Next
            Query = "(" & Query & ") as Period "
            ' PercentOK is 100 / ordered * finished, so 40 ordered and 30 finished gives 75. The
            ' WHERE on quantity drops rows left empty by the joins, so months without qualifying
            ' orders produce no row at all.
            Query = "select" & _
                    "		Period.PeriodName as Obdobi , " & _
                    "			CASE WHEN sum(isnull(Mnozstvi + Mnozstvi_Zakaznici,0.00)) > 0 THEN (100 / sum(isnull(Mnozstvi + Mnozstvi_Zakaznici,0.00))) * isnull(sum(QTY_Finished ),0.00) ELSE 100 END as PercentOK " & _
                    "from" & _
                    "		" & Query & " " & _
                    "			LEFT JOIN " & _
                    "			(SELECT ID,Datum FROM OBJEDNAVKY  with (nolock) WHERE OBJEDNAVKY.ID_Typ = 2 AND Je_Odeslano=1 AND  objednavky.termin < GetDate() AND OBJEDNAVKY.ID_Kontakt=" & iIDDodavatel & " ) OBJEDNAVKY ON Year(objednavky.Datum) = Period.Rok AND Month(objednavky.Datum) = Period.Mesic " & _
                    "			LEFT JOIN " & _
                    "			(SELECT Mnozstvi, Mnozstvi_Zakaznici,QTY_Finished, ID_Objednavka FROM objednavky_polozky with (nolock) WHERE isnull(Mnozstvi + Mnozstvi_Zakaznici,0.00) > 0 ) OBJEDNAVKY_Polozky ON OBJEDNAVKY.ID = OBJEDNAVKY_Polozky.ID_Objednavka " & _
                    " WHERE" & _
                    "		isnull(Mnozstvi + Mnozstvi_Zakaznici,0.00) > 0" & _
                    "			GROUP BY" & _
                    "	period.PeriodName " & _
                    " ORDER BY" & _
                    "	Period.PeriodName " & _
                    " "
            Dim DataTable As New DataTable
            Dim SqlAdapter As New SqlDataAdapter(Query, Connection)
            SqlAdapter.Fill(DataTable)
            ' An empty result is passed on as Nothing, so the completed handler treats it like a
            ' failure and shows no data.
            If DataTable.Rows.Count > 0 Then
                e.Result = DataTable
            Else
                e.Result = Nothing
            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            e.Result = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Runs on the UI thread after DoWork, so it may touch the chart controls directly.
    ''' </summary>
    Private Sub BG_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BG.RunWorkerCompleted
        Try
            If e.Result Is Nothing Then
                Me.IChartProgress1.ShowNoData()
                Exit Sub
            End If
            Dim DT As DataTable = CType(e.Result, DataTable)
            Me.UC1.Legend.DataAssociation = Infragistics.UltraChart.Shared.Styles.ChartTypeData.XDateTimeYValue
            Me.UC1.Legend.Location = Infragistics.UltraChart.Shared.Styles.LegendLocation.Bottom
            Me.UC1.Legend.BorderStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
            Me.UC1.Legend.BorderThickness = 0
            Me.UC1.Tooltips.Format = Infragistics.UltraChart.Shared.Styles.TooltipStyle.Template
            Me.UC1.Legend.SpanPercentage = 20
            Me.UC1.Legend.Visible = False
            Me.UC1.TitleTop.Visible = True
            Me.UC1.TitleTop.Text = "Spolehlivost"

            Me.UC1.LineChart.Thickness = 3
            ' Fixing the Y axis at 0–100 matches the percentage scale and keeps charts for
            ' different suppliers comparable.
            Me.UC1.Axis.Y.RangeMax = 100
            Me.UC1.Axis.Y.RangeMin = 0
            Me.UC1.Axis.Y.RangeType = Infragistics.UltraChart.Shared.Styles.AxisRangeType.Custom

            Me.UC1.DataSource = DT
            Me.UC1.BorderStyle = System.Windows.Forms.BorderStyle.None
            Me.UC1.Data.SwapRowsAndColumns = True
            Me.UC1.DataBind()
            Me.UC1.BorderStyle = System.Windows.Forms.BorderStyle.None
            Me.UC1.Border.Thickness = 0
            Me.IChartProgress1.Hide()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Me.IChartProgress1.ShowNoData()
        End Try
    End Sub
#End Region
End Class
