' Shows one supplier's reclamation rates per product category in the chart UC1, loading the data
' on a background worker so the UI stays responsive. Nacist(IDDodavatel) stores the supplier and
' calls Nacist(), which shows the progress overlay, disables Panel1 and starts BG. BG_DoWork
' builds and runs the query at the grouping level selected in IButtonOption1 and hands back a
' DataTable through e.Result. BG_RunWorkerCompleted binds that table to UC1, and UC1_Resize
' recomputes the Y scroll scale from it.
Imports Ixleza.Controls.IChartProgress
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Reflection
Imports Core.Shared
Imports Core.NETCore.Database
Imports Core.NETCore.UI
Imports Core.NETCore.UserInterface

Public Class ctlSuppplierStatsReclamation
    Implements IExternalInitializableControl

    ''' <summary>
    ''' Loads control
    ''' </summary>
    ''' <param name="IDDodavatel">ID of a suppplier whose data this control represents</param>
    Public Shadows Sub Nacist(ByVal IDDodavatel As Integer)
        ' The ID must be stored before the load starts, because BG_DoWork reads it as the
        ' @IDDodavatel parameter; until then it stays -1.
        iIDDodavatel = IDDodavatel
        Nacist()
        ' This is set once the asynchronous load has started, before any data has arrived.
        IsInitialized = True
    End Sub

    ''' <summary>
    ''' Indicates whether the control is already initialized
    ''' </summary>
    Public Property IsInitialized() As Boolean = False Implements IExternalInitializableControl.IsInitialized

    Public Property iIDDodavatel As Integer = -1


    Private WithEvents BG As New BackgroundWorker

    Public Shadows Sub Nacist()
        Me.IChartProgress1.Dock = DockStyle.Fill
        Me.IChartProgress1.StartProgress()
        ' If the worker is already busy, the progress overlay still shows but no new load is
        ' queued. Panel1 stays disabled until the Finally block in BG_RunWorkerCompleted enables
        ' it again, which blocks option changes mid-load.
        If Not BG.IsBusy Then
            Panel1.Enabled = False
            BG.RunWorkerAsync()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Runs on the worker thread. It reads IButtonOption1.CheckedIndex from that thread to choose
    ''' the grouping.
    ''' </summary>
    Private Sub BG_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BG.DoWork
        Try
            Dim DA As SqlDataAdapter
            Dim DT As DataTable
            Dim SQLQ As String
            ' The outer query appends the summed sold quantity, cast to int, to each name, e.g. a
            ' group that sold 200 becomes "Name (200)". Rows are sorted by ascending RecPercent.
            SQLQ = "" & _
                    "SELECT		Sortiment + ' (' + rtrim(ltrim(convert(char(10),convert(int,ProdejMJ)))) + ')' as Sortiment , " & _
                    "			RecPercent " & _
                    " FROM		(select		"
            ' Index 3 groups by assortment, 2 by product subgroup and 1 by product group, all
            ' taken from the parent product (Skupiny). The Select Case before the GROUP BY must
            ' pick the same column for each index.
            Select Case Me.IButtonOption1.CheckedIndex
                Case 3
                    SQLQ = SQLQ + "SKLAD_CIS_Sortimenty.Nazev  as Sortiment, "
                Case 2
                    SQLQ = SQLQ + "PPodskupiny.Nazev as Sortiment, "
                Case 1
                    SQLQ = SQLQ + "PSkupiny.Nazev as Sortiment, "
            End Select
            ' RecPercent is (100 / sold) * reclaimed, e.g. sold 200 and reclaimed 5 gives 0.5 * 5
            ' = 2.5. Sales count only positive issue quantities on documents of type 2. A
            ' reclamation row with a null quantity counts as 1. Products with no sales are removed
            ' by the WHERE clause.
            SQLQ = SQLQ + "" & _
                    "			sum(isnull(Prodeje.Mnozstvi,0.00)) as ProdejMJ, " & _
                    "			CASE WHEN sum(isnull(Prodeje.Mnozstvi,0.00)) = 0.00 THEN 0.00 " & _
                    "ELSE (100 / sum(isnull(Prodeje.Mnozstvi,0.00))) * sum(isnull(REKLAMACE.mnozstvi,0.00)) " & _
                    "END RecPercent " & _
                    "from		SKLAD_Produkty Produkty with (nolock)   " & _
                    "			LEFT JOIN " & _
                    "			(SELECT Sum(isnull(mnozstvi,1.00)) as mnozstvi, ID_Produkt FROM REKLAMACE with (nolock) GROUP BY ID_Produkt) REKLAMACE ON Produkty.ID = REKLAMACE.ID_Produkt " & _
                    "			Left Join " & _
                    "			SKLAD_Produkty Skupiny with (nolock) ON Skupiny.ID=Produkty.ID_Parent   " & _
                    "			Left Join " & _
                    "			SKLAD_CIS_Sortimenty ON Skupiny.ID_Sortiment= SKLAD_CIS_Sortimenty.ID  " & _
                    "			Left Join " & _
                    "			SKLAD_CIS_ProduktoveSkupiny PSkupiny ON Skupiny.ID_Skupina= PSkupiny.ID  " & _
                    "			Left Join " & _
                    "			SKLAD_CIS_ProduktoveSkupiny PPodskupiny ON Skupiny.ID_Podskupina= PPodskupiny.ID  " & _
                    "			Left Join " & _
                    "			(SELECT Sum(Mnozstvi_Vydej) as Mnozstvi, ID_Produkt FROM DOKLADY_Polozky JOIN DOKLADY ON DOKLADy.ID=DOKLADY_Polozky.ID_Doklad  WHERE Mnozstvi_Vydej > 0  AND DOKLADY.ID_TypDokladu = 2 GROUP BY ID_Produkt ) Prodeje " & _
                    "			ON Prodeje.ID_Produkt = Produkty.ID  " & _
                    "WHERE		Produkty.ID > 0 AND " & _
                    "			Produkty.ID_Dodavatel=@IDDodavatel AND " & _
                    "			Prodeje.Mnozstvi > 0.00 "

            Select Case Me.IButtonOption1.CheckedIndex
                Case 3
                    SQLQ = SQLQ + "GROUP BY	SKLAD_CIS_Sortimenty.Nazev  "
                Case 2
                    SQLQ = SQLQ + "GROUP BY	PPodskupiny.Nazev  "
                Case 1
                    SQLQ = SQLQ + "GROUP BY	PSkupiny.Nazev  "
            End Select

            SQLQ = SQLQ + "" & _
                    "			) DTBL ORDER BY	RecPercent "

            DT = New DataTable
            DA = New SqlDataAdapter(SQLQ, Core.NETCore.Database.Connection)
            DA.SelectCommand.Parameters.AddWithValue("@IDDodavatel", iIDDodavatel)
            DA.Fill(DT)
            ' An empty result returns Nothing, the same value as a failure, so the completion
            ' handler shows the no-data state in both cases.
            If DT.Rows.Count > 0 Then
                e.Result = DT
            Else
                e.Result = Nothing
            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, MethodInfo.GetCurrentMethod)
            e.Result = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the UI thread after BG_DoWork, so it can touch the chart and Panel1 directly.
    ''' </summary>
    Private Sub BG_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BG.RunWorkerCompleted
        Try
            Dim pocetradku As Integer
            If e.Result Is Nothing Then
                IChartProgress1.ShowNoData()
            Else

                Dim DT As DataTable = CType(e.Result, DataTable)

                UC1.Legend.DataAssociation = Infragistics.UltraChart.Shared.Styles.ChartTypeData.CategorySeries
                UC1.Legend.Location = Infragistics.UltraChart.Shared.Styles.LegendLocation.Right


                UC1.Legend.BorderStyle = CType(1, Infragistics.UltraChart.Shared.Styles.LineDrawStyle)
                UC1.Legend.BorderThickness = 0
                UC1.Tooltips.Format = Infragistics.UltraChart.Shared.Styles.TooltipStyle.Template

                UC1.Legend.SpanPercentage = 20
                UC1.Legend.Visible = False

                UC1.TitleTop.Visible = False
                UC1.TitleTop.Text = "Reklamace"

                ' The X axis is fixed to 0–100 because the plotted values are percentages.
                UC1.Axis.X.RangeMax = 100.0
                UC1.Axis.X.RangeMin = 0
                UC1.Axis.X.RangeType = Infragistics.UltraChart.Shared.Styles.AxisRangeType.Custom
                UC1.Axis.Y.ScrollScale.Visible = True
                UC1.Axis.Y.RangeType = Infragistics.UltraChart.Shared.Styles.AxisRangeType.Automatic

                UC1.DataSource = DT
                UC1.Data.SwapRowsAndColumns = True

                UC1.DataBind()

                Dim POCETPOSLOUPCU As Integer = DT.Rows.Count
                ' Assumes about 22 pixels per visible row. At Height 440, 20 rows fit, so 50 rows
                ' give a scale of 20 / 50 = 0.4, while 10 rows give 1.0.
                pocetradku = CType((Me.Height / 22), Integer)

                Dim pomer = IIf(POCETPOSLOUPCU > pocetradku, pocetradku / POCETPOSLOUPCU, 1.0)
                UC1.Axis.Y.ScrollScale.Scale = pomer

                UC1.BorderStyle = BorderStyle.None
                UC1.Border.Thickness = 0

                IChartProgress1.Hide()
            End If
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, MethodInfo.GetCurrentMethod)
            IChartProgress1.ShowNoData()
        Finally
            ' Runs on success, on no data and on error alike, so the options become usable again
            ' after every load.
            Panel1.Enabled = True
        End Try
    End Sub

    ''' <summary>
    ''' Repeats the scale calculation from BG_RunWorkerCompleted when the size changes. It exits
    ''' while no table is bound yet, and any exception is ignored.
    ''' </summary>
    Private Sub UC1_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles UC1.Resize
        Try
            If UC1.DataSource Is Nothing Then
                Exit Sub
            End If
            Dim DT As DataTable = CType(UC1.DataSource, DataTable)
            Dim pocetradku As Integer

            Dim POCETPOSLOUPCU As Integer = DT.Rows.Count
            pocetradku = CType((Me.Height / 22), Integer)

            Dim pomer = IIf(POCETPOSLOUPCU > pocetradku, pocetradku / POCETPOSLOUPCU, 1.0)
            UC1.Axis.Y.ScrollScale.Scale = pomer
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Any option change reloads with the new grouping; the change is ignored while a load is still
    ''' running.
    ''' </summary>
    Private Sub IButtonOption1_CheckChanged(ByVal Index As Integer) Handles IButtonOption1.CheckChanged
        Nacist()
    End Sub

End Class
