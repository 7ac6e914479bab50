' Loads turnover totals from a summary view, pivots them into a row-by-column table and binds that
' table to UC, with controls that change how UC draws it. Each gr_ loader first stores a date span
' with UpdateDate, then groups the view by one row field and one column field, fills DS with the
' summed Obrat, and passes both field names to GenerateChartData. GenerateChartData rebuilds GT
' and the Data, Radky and Sloupce collections from DS and shows a copy of GT in GrdUpr. The
' loaders do not bind UC themselves, so DataBind must be called after a loader to show the new GT.
' The remaining handlers copy combo, scrollbar, colour picker and list choices onto UC and keep
' those controls in step with it.
Imports Core
Imports Ixleza.Controls

Public Class Synaptic_Grafy


    ''' <summary>
    ''' Pivoted result of the last loader: the first column holds the row keys as strings, followed
    ''' by one Double column per distinct column key. GenerateChartData rebuilds it and DataBind
    ''' binds it.
    ''' </summary>
    Dim GT As DataTable
    ''' <summary>
    ''' Raw grouped query result. Each loader clears it and fills table "Tbl", which
    ''' GenerateChartData then reads as Tables(0).
    ''' </summary>
    Dim DS As DataSet = New DataSet
    ''' <summary>
    ''' Hodnota objects keyed by row key &amp; "_" &amp; column key, used to look up each cell value
    ''' while GT is filled.
    ''' </summary>
    Dim Data As Collection = New Collection
    ''' <summary>
    ''' Distinct row keys (Radky) and column keys (Sloupce). Each is stored with itself as the key,
    ''' so adding it again throws. Their order is the order in which the keys are first met in DS.
    ''' </summary>
    Dim Radky As Collection = New Collection
    Dim Sloupce As Collection = New Collection

    ''' <summary>
    ''' Shows the current GT in UC and must run after a loader. It also hides pn_Progress, which
    ''' UpdateDate made visible, and resyncs the 3D and colour controls through InitGraphLayout.
    ''' Errors are shown as a translated message box.
    ''' </summary>
    Public Sub DataBind()
        Try
            ' Applies the selected chart type only when an item is selected; otherwise UC keeps
            ' its current type.
            If CboChartType.SelectedItem IsNot Nothing Then UC.ChartType = CType(CboChartType.SelectedItem.DataValue, Infragistics.UltraChart.Shared.Styles.ChartType)
            ' Legend entries follow the data rows, so each row key of GT (region, year, month,
            ' week or user) becomes one series.
            UC.Legend.DataAssociation = Infragistics.UltraChart.Shared.Styles.ChartTypeData.RowData
            UC.Legend.Location = Infragistics.UltraChart.Shared.Styles.LegendLocation.Top
            UC.Legend.BorderStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dash
            UC.Legend.BorderThickness = 0
            UC.Tooltips.Format = Infragistics.UltraChart.Shared.Styles.TooltipStyle.DataValueWithSeriesLabel
            UC.Legend.SpanPercentage = 15
            UC.Legend.Visible = True
            UC.DataSource = Nothing
            UC.DataSource = GT
            UC.DataBind()
            pn_Progress.Visible = False
            InitGraphLayout()
        Catch ex As Exception
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub


    ''' <summary>
    ''' One grouped result row: row key, column key and summed amount. Empty keys become
    ''' "&lt;---&gt;", so every value has a non-empty key and column name. For example, a row with
    ''' an empty region and week 3 is stored under the key "&lt;---&gt;_3".
    ''' </summary>
    Public Class Hodnota
        Public Sloupec As String = ""
        Public Radek As String = ""
        Public Castka As Double = 0
        Public Sub New(ByVal iRadek As String, ByVal iSloupec As String, ByVal iHodnota As Double)
            Sloupec = iSloupec
            Radek = iRadek
            Castka = iHodnota
            If Sloupec = "" Then Sloupec = "<--->"
            If Radek = "" Then Radek = "<--->"
        End Sub
    End Class

    ''' <summary>
    ''' Rows are regions (Adresa_Kraj) and columns are weeks (Tyden). The view is queried only after
    ''' UpdateDate has stored year Rok.
    ''' </summary>
    Public Sub gr_Obraty_Kraje_Tydny(ByVal Rok As Integer)
        Try
            UpdateDate(Rok)
            DS.Tables.Clear()
            Dim strSQL As String
            Dim Radek As String = "Adresa_Kraj"
            Dim Sloupec As String = "Tyden"
            ' The inner query keeps rows with Obrat > 0, and the outer query sums them per (row,
            ' column) pair. A NULL and an empty text key both come out as '' and both map to
            ' "<--->" in Hodnota, so only the first of the two is kept. Ordering by the column
            ' field fixes the order in which column keys are first met, and that becomes the
            ' column order of GT. Row order follows first appearance and is not sorted.
            strSQL = "SELECT  isnull(" & Radek & ",'') as " & Radek & ",isnull(" & Sloupec & ",'') as " & Sloupec & " , Sum(Obrat) as Obrat" & _
                               "                     FROM (SELECT " & _
                               "                         " & Radek & "," & Sloupec & ", Obrat " & _
                               " FROM           statist_GRAPH_PrehledObratuFirem_Trend " & _
                               " WHERE          Obrat >0 ) DTBL " & _
                               " GROUP BY " & Radek & "," & Sloupec & _
                               "  ORDER BY   " & Sloupec & " asc "
            Dim Da As New SqlClient.SqlDataAdapter(strSQL, NETCORE.Database.Connection)
            Da.Fill(DS, "Tbl")
            ' GrdOrig shows the unpivoted grouped rows exactly as returned.
            GrdOrig.DataSource = DS
            NETCORE.Database.Close(Da)
            ' Passes the same field names the query selected, so the pivot reads the columns the
            ' query produced.
            GenerateChartData(Radek, Sloupec, "Obrat")
            ' Titles are set only here and in gr_Obraty_Osoby_Mesice; the other loaders leave
            ' whatever title UC already shows.
            UC.TitleLeft.Text = "Obraty v krajích po týdnech v roce " & Rok & "."
            UC.TitleTop.HorizontalAlign = StringAlignment.Center
            UC.TitleTop.Visible = True

        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub


    ''' <summary>
    ''' Regions by month for year Rok. This loader has no Try, so a failed update or query reaches
    ''' its caller instead of the error handler.
    ''' </summary>
    Public Sub gr_Obraty_Kraje_Mesice(ByVal Rok As Integer)
        UpdateDate(Rok)
        DS.Tables.Clear()
        Dim strSQL As String
        Dim Radek As String = "Adresa_Kraj"
        Dim Sloupec As String = "Mesic"
        strSQL = "SELECT  isnull(" & Radek & ",'') as " & Radek & ",isnull(" & Sloupec & ",'') as " & Sloupec & " , Sum(Obrat) as Obrat" & _
                           "                     FROM (SELECT " & _
                           "                         " & Radek & "," & Sloupec & ", Obrat " & _
                           " FROM           statist_GRAPH_PrehledObratuFirem_Trend " & _
                           " WHERE          Obrat >0 ) DTBL " & _
                           " GROUP BY " & Radek & "," & Sloupec & _
                           "  ORDER BY   " & Sloupec & " asc "
        Dim Da As New SqlClient.SqlDataAdapter(strSQL, NETCORE.Database.Connection)
        Da.Fill(DS, "Tbl")
        GrdOrig.DataSource = DS
        NETCORE.Database.Close(Da)
        GenerateChartData(Radek, Sloupec, "Obrat")
    End Sub


    ''' <summary>
    ''' Compares one week across years: rows are regions, columns are the years from RokStart to
    ''' RokEnd, and only rows whose Tyden equals the given week are summed.
    ''' </summary>
    Public Sub gr_Obraty_Kraje_TydnyVLetech(ByVal Tyden As Integer, ByVal RokStart As Integer, ByVal RokEnd As Integer)
        Try
            UpdateDate(RokStart, RokEnd)
            DS.Tables.Clear()
            Dim strSQL As String
            Dim Radek As String = "Adresa_Kraj"
            Dim Sloupec As String = "Rok"

            strSQL = "SELECT  isnull(" & Radek & ",'') as " & Radek & ",isnull(" & Sloupec & ",'') as " & Sloupec & " , Sum(Obrat) as Obrat" & _
                               "                     FROM (SELECT " & _
                               "                         " & Radek & "," & Sloupec & ", Obrat " & _
                               " FROM           statist_GRAPH_PrehledObratuFirem_Trend " & _
                               " WHERE          Obrat >0 AND Tyden=" & Tyden & ") DTBL " & _
                               " GROUP BY " & Radek & "," & Sloupec & _
                               "  ORDER BY   " & Sloupec & " asc "
            Dim Da As New SqlClient.SqlDataAdapter(strSQL, NETCORE.Database.Connection)
            Da.Fill(DS, "Tbl")
            GrdOrig.DataSource = DS
            NETCORE.Database.Close(Da)
            GenerateChartData(Radek, Sloupec, "Obrat")
        Catch ex As Exception
            NETCORE.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub
    ''' <summary>
    ''' Compares one month across years: rows are regions, columns are the years, and only rows
    ''' whose Mesic equals the given month are summed.
    ''' </summary>
    Public Sub gr_Obraty_Kraje_MesiceVLetech(ByVal Mesic As Integer, ByVal RokStart As Integer, ByVal RokEnd As Integer)
        Try
            UpdateDate(RokStart, RokEnd)
            DS.Tables.Clear()
            Dim strSQL As String
            Dim Radek As String = "Adresa_Kraj"
            Dim Sloupec As String = "Rok"

            strSQL = "SELECT  isnull(" & Radek & ",'') as " & Radek & ",isnull(" & Sloupec & ",'') as " & Sloupec & " , Sum(Obrat) as Obrat" & _
                               "                     FROM (SELECT " & _
                               "                         " & Radek & "," & Sloupec & ", Obrat " & _
                               " FROM           statist_GRAPH_PrehledObratuFirem_Trend " & _
                               " WHERE          Obrat >0 AND Mesic=" & Mesic & ") DTBL " & _
                               " GROUP BY " & Radek & "," & Sloupec & _
                               "  ORDER BY   " & Sloupec & " asc "
            Dim Da As New SqlClient.SqlDataAdapter(strSQL, NETCORE.Database.Connection)
            Da.Fill(DS, "Tbl")
            GrdOrig.DataSource = DS
            NETCORE.Database.Close(Da)
            GenerateChartData(Radek, Sloupec, "Obrat")
        Catch ex As Exception
            NETCORE.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Rows are years and columns are months over the span from RokStart to RokEnd, so each year
    ''' becomes one series of monthly totals.
    ''' </summary>
    Public Sub gr_Obraty_MesiceVLetech(ByVal RokStart As Integer, ByVal RokEnd As Integer)
        Try
            UpdateDate(RokStart, RokEnd)
            DS.Tables.Clear()
            Dim strSQL As String
            Dim Radek As String = "Rok"
            Dim Sloupec As String = "Mesic"
            strSQL = "SELECT  isnull(" & Radek & ",'') as " & Radek & ",isnull(" & Sloupec & ",'') as " & Sloupec & " , Sum(Obrat) as Obrat" & _
                               "                     FROM (SELECT " & _
                               "                         " & Radek & "," & Sloupec & ", Obrat " & _
                               " FROM           statist_GRAPH_PrehledObratuFirem_Trend " & _
                               " WHERE          Obrat >0 ) DTBL " & _
                               " GROUP BY " & Radek & "," & Sloupec & _
                               "  ORDER BY   " & Sloupec & " asc "
            Dim Da As New SqlClient.SqlDataAdapter(strSQL, NETCORE.Database.Connection)
            Da.Fill(DS, "Tbl")
            GrdOrig.DataSource = DS
            NETCORE.Database.Close(Da)
            GenerateChartData(Radek, Sloupec, "Obrat")
        Catch ex As Exception
            NETCORE.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Rows are years and columns are weeks over the span from RokStart to RokEnd, giving one
    ''' series of weekly totals per year.
    ''' </summary>
    Public Sub gr_Obraty_TydnyVLetech(ByVal RokStart As Integer, ByVal RokEnd As Integer)
        Try
            UpdateDate(RokStart, RokEnd)
            DS.Tables.Clear()
            Dim strSQL As String

            Dim Radek As String = "Rok"
            Dim Sloupec As String = "Tyden"

            strSQL = "SELECT  isnull(" & Radek & ",'') as " & Radek & ",isnull(" & Sloupec & ",'') as " & Sloupec & " , Sum(Obrat) as Obrat" & _
                               "                     FROM (SELECT " & _
                               "                         " & Radek & "," & Sloupec & ", Obrat " & _
                               " FROM           statist_GRAPH_PrehledObratuFirem_Trend " & _
                               " WHERE          Obrat >0 ) DTBL " & _
                               " GROUP BY " & Radek & "," & Sloupec & _
                               "  ORDER BY   " & Sloupec & " asc "
            Dim Da As New SqlClient.SqlDataAdapter(strSQL, NETCORE.Database.Connection)
            Da.Fill(DS, "Tbl")
            GrdOrig.DataSource = DS
            NETCORE.Database.Close(Da)
            GenerateChartData(Radek, Sloupec, "Obrat")
        Catch ex As Exception
            NETCORE.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Rows are months and columns are year values, so each distinct Rok returned gives one value
    ''' column named by that year number.
    ''' </summary>
    Public Sub gr_Obraty_Mesice(ByVal Rok As Integer)
        Try
            UpdateDate(Rok)
            DS.Tables.Clear()
            Dim strSQL As String
            Dim Radek As String = "Mesic"
            Dim Sloupec As String = "Rok"
            strSQL = "SELECT  isnull(" & Radek & ",'') as " & Radek & ",isnull(" & Sloupec & ",'') as " & Sloupec & " , Sum(Obrat) as Obrat" & _
                               "                     FROM (SELECT " & _
                               "                         " & Radek & "," & Sloupec & ", Obrat " & _
                               " FROM           statist_GRAPH_PrehledObratuFirem_Trend " & _
                               " WHERE          Obrat >0 ) DTBL " & _
                               " GROUP BY " & Radek & "," & Sloupec & _
                               "  ORDER BY   " & Sloupec & " asc "
            Dim Da As New SqlClient.SqlDataAdapter(strSQL, NETCORE.Database.Connection)
            Da.Fill(DS, "Tbl")
            GrdOrig.DataSource = DS
            NETCORE.Database.Close(Da)
            GenerateChartData(Radek, Sloupec, "Obrat")
        Catch ex As Exception
            NETCORE.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Rows are weeks and columns are year values, with one value column per distinct Rok returned.
    ''' </summary>
    Public Sub gr_Obraty_Tydny(ByVal Rok As Integer)

        Try
            UpdateDate(Rok)
            DS.Tables.Clear()
            Dim strSQL As String
            Dim Radek As String = "Tyden"
            Dim Sloupec As String = "Rok"
            strSQL = "SELECT  isnull(" & Radek & ",'') as " & Radek & ",isnull(" & Sloupec & ",'') as " & Sloupec & " , Sum(Obrat) as Obrat" & _
                               "                     FROM (SELECT " & _
                               "                         " & Radek & "," & Sloupec & ", Obrat " & _
                               " FROM           statist_GRAPH_PrehledObratuFirem_Trend " & _
                               " WHERE          Obrat >0 ) DTBL " & _
                               " GROUP BY " & Radek & "," & Sloupec & _
                               "  ORDER BY   " & Sloupec & " asc "
            Dim Da As New SqlClient.SqlDataAdapter(strSQL, NETCORE.Database.Connection)
            Da.Fill(DS, "Tbl")
            GrdOrig.DataSource = DS
            NETCORE.Database.Close(Da)
            GenerateChartData(Radek, Sloupec, "Obrat")
        Catch ex As Exception
            NETCORE.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Rows are users (Uzivatel) and columns are months. This loader reads the persons view, unlike
    ''' the companies view that the other loaders use.
    ''' </summary>
    Public Sub gr_Obraty_Osoby_Mesice(ByVal Rok As Integer)
        Try
            UpdateDate(Rok)
            DS.Tables.Clear()
            Dim strSQL As String
            Dim Radek As String = "Uzivatel"
            Dim Sloupec As String = "Mesic"
            strSQL = "SELECT  isnull(" & Radek & ",'') as " & Radek & ",isnull(" & Sloupec & ",'') as " & Sloupec & " , Sum(Obrat) as Obrat" & _
                               "                     FROM (SELECT " & _
                               "                         " & Radek & "," & Sloupec & ", Obrat " & _
                               " FROM           statist_GRAPH_PrehledObratuOsob_Trend " & _
                               " WHERE          Obrat >0 ) DTBL " & _
                               " GROUP BY " & Radek & "," & Sloupec & _
                               "  ORDER BY   " & Sloupec & " asc "
            Dim Da As New SqlClient.SqlDataAdapter(strSQL, NETCORE.Database.Connection)
            Da.Fill(DS, "Tbl")
            GrdOrig.DataSource = DS
            NETCORE.Database.Close(Da)
            GenerateChartData(Radek, Sloupec, "Obrat")
            UC.TitleLeft.Text = "Obraty zaměstnanců po měsících v roce " & Rok & "."
            UC.TitleTop.HorizontalAlign = StringAlignment.Center
            UC.TitleTop.Visible = True

        Catch ex As Exception
            NETCORE.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Pivots DS.Tables(0) into GT in three passes: collect the values and the distinct keys, add
    ''' one Double column per column key, then add one row per row key and fill each cell from Data.
    ''' Each call discards the previous GT, collections and LstColumns items, so an earlier loader's
    ''' results never mix in. A pair that has no query row gets 0.0; for example, a region with no
    ''' turnover in week 7 shows 0 in column "7".
    ''' </summary>
    Private Sub GenerateChartData(ByVal iRadek As String, ByVal iSloupec As String, ByVal iHodnota As String)
        GT = Nothing
        GT = New DataTable("Data")
        Data = New Collection
        Radky = New Collection
        Sloupce = New Collection
        LstColumns.Items.Clear()
        Dim Radek As String = iRadek
        Dim Sloupec As String = iSloupec
        ' The key column is named after the row field and is added first, so
        ' GrdUpr_InitializeLayout and UC_DataItemOver find it at index 0.
        Dim PK As New DataColumn(Radek, Type.GetType("System.String"))
        GT.Columns.Add(PK)
        ' In this pass PG1 counts source rows, and its Value runs from 0 to Count-1.
        PG1.Maximum = DS.Tables(0).Rows.Count
        Dim i As Integer = 0


        For i = 0 To DS.Tables(0).Rows.Count - 1
            Try
                Dim D As Hodnota = New Hodnota(Trim(DS.Tables(0).Rows(i).Item(iRadek) & ""), Trim(DS.Tables(0).Rows(i).Item(iSloupec) & ""), NETCORE.Database.cSysnum(DS.Tables(0).Rows(i).Item(iHodnota) & ""))
                Try
                    ' Example key: row "Praha" and column "12" give "Praha_12". A second row with
                    ' the same key throws and is skipped, so the first amount is kept.
                    Data.Add(D, D.Radek & "_" & D.Sloupec)
                Catch
                End Try
                Try
                    ' The column key is added before the list item is created. A repeated key
                    ' therefore throws before that step, and LstColumns gets one checked entry per
                    ' distinct column, in the same order as Sloupce.
                    Sloupce.Add(D.Sloupec, D.Sloupec)
                    Dim lvw As New ListViewItem
                    lvw = LstColumns.Items.Add(D.Sloupec)
                    lvw.Checked = True
                Catch
                End Try
                Try
                    Radky.Add(D.Radek, D.Radek)
                Catch
                End Try
            Catch
                ' A failure while reading one row is reported, and the loop goes on with the next
                ' row.
                Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
            End Try
            PG1.Value = i
            LblProgress.Text = "Generování dat..."
            ' DoEvents lets the form repaint the progress label during long loops, and it also
            ' lets other UI events run while GT is only partly built.
            Application.DoEvents()
        Next


        Dim Sl As DataColumn
        Dim t As Integer
        Dim r As Integer
        Dim DR As DataRow
        PG1.Maximum = Sloupce.Count

        ' Collection indexes start at 1. Each column name comes from a column key; for example,
        ' week 12 gives a Double column "12".
        For t = 1 To Sloupce.Count
            Sl = New DataColumn(Trim(Sloupce(t) & ""), Type.GetType("System.Double"))
            GT.Columns.Add(Sl)
            PG1.Value = t
            LblProgress.Text = "Generování dat 2..."
            Application.DoEvents()
        Next


        PG1.Maximum = Radky.Count
        For t = 1 To Radky.Count
            DR = GT.NewRow
            DR(Radek) = Radky(t)
            For r = 1 To Sloupce.Count
                Try
                    ' Looks up the Hodnota for this row and column pair. A missing key throws, and
                    ' the catch sets the cell to 0.0, so every cell gets a value.
                    DR(Sloupce(r)) = DirectCast(Data(Radky(t) & "_" & Sloupce(r)), Hodnota).Castka
                Catch
                    DR(Sloupce(r)) = 0.0
                End Try
            Next
            GT.Rows.Add(DR)
            PG1.Value = t
            LblProgress.Text = "Generování dat 3..."
            Application.DoEvents()
        Next
        GrdUpr.DataSource = Nothing
        Dim Temp As DataTable = New DataTable
        ' GrdUpr is bound to a copy of GT, so sorting or editing in the grid does not change the
        ' table that DataBind gives to UC.
        Temp = GT.Copy
        GrdUpr.DataSource = Temp
        LblProgress.Text = "Data jsou připravena"
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Formats the pivot grid: column 0, which holds the row keys, is tinted and has a fixed
    ''' header. Every value column is right-aligned, shown with two decimals, and gets a Sum summary
    ''' named "S_" plus its index, for example "S_3". Any error here is swallowed, so a layout
    ''' problem does not stop binding.
    ''' </summary>
    Private Sub GrdUpr_InitializeLayout(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GrdUpr.InitializeLayout
        Try
            e.Layout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.Single
            e.Layout.Override.SelectTypeCol = Infragistics.Win.UltraWinGrid.SelectType.Single
            e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single

            e.Layout.Bands(0).Columns(0).CellAppearance.BackColor = Color.PeachPuff


            e.Layout.UseFixedHeaders = True
            e.Layout.Bands(0).Columns(0).Header.Fixed = True
            GrdUpr.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.CellSelect

            ' Starts at 1 to skip the text key column.
            For i As Integer = 1 To e.Layout.Bands(0).Columns.Count - 1
                e.Layout.Bands(0).Columns(i).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                e.Layout.Bands(0).Columns(i).Format = "# ### ##0.00"
                e.Layout.Bands(0).Summaries.Add("S_" & i, Infragistics.Win.UltraWinGrid.SummaryType.Sum, e.Layout.Bands(0).Columns(i), Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn)
                e.Layout.Bands(0).Summaries("S_" & i).DisplayFormat = "{0:# ### ##0.00}"
                e.Layout.Bands(0).Summaries("S_" & i).Appearance.TextHAlign = Infragistics.Win.HAlign.Right
                e.Layout.Bands(0).Summaries("S_" & i).Appearance.BackColor = Color.LightGray
            Next

            e.Layout.Bands(0).Override.BorderStyleSummaryFooter = Infragistics.Win.UIElementBorderStyle.None
            e.Layout.Bands(0).Override.BorderStyleSummaryFooterCaption = Infragistics.Win.UIElementBorderStyle.None
            e.Layout.Bands(0).Override.BorderStyleSummaryValue = Infragistics.Win.UIElementBorderStyle.Dotted

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Applies the chosen type and refreshes the 3D and colour controls. If no item is selected or
    ''' the type cannot be applied, UC falls back to a 2D line chart.
    ''' </summary>
    Private Sub CboChartType_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboChartType.ValueChanged
        Try
            UC.ChartType = CType(CboChartType.SelectedItem.DataValue, Infragistics.UltraChart.Shared.Styles.ChartType)
            InitGraphLayout()
        Catch
            UC.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.LineChart
        End Try
    End Sub

    Private Sub UC_ChartDataClicked(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataEventArgs) Handles UC.ChartDataClicked
    End Sub

    ''' <summary>
    ''' Selects and activates the GrdUpr cell under the pointer: the row whose key cell equals the
    ''' hovered row label, in the column whose key equals the column label. A match depends on those
    ''' labels equalling GT's row keys and column names, which GrdUpr shares because it shows a copy
    ''' of GT.
    ''' </summary>
    Private Sub UC_DataItemOver(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataEventArgs) Handles UC.DataItemOver
        Try
            For i As Integer = 0 To GrdUpr.Rows.Count - 1
                If GrdUpr.Rows(i).Cells(0).Value = e.RowLabel Then
                    For ii As Integer = 1 To GrdUpr.DisplayLayout.Bands(0).Columns.Count - 1
                        If GrdUpr.DisplayLayout.Bands(0).Columns(ii).Key = e.ColumnLabel Then
                            GrdUpr.Rows(i).Cells(ii).Selected = True
                            GrdUpr.Rows(i).Cells(ii).Activate()
                        End If
                    Next
                End If
            Next
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Stores one calendar year in GRAFY_TempDate, from 1 January at 00:00:01 to 31 December at
    ''' 23:59:59. Every loader calls this first, before the summary view is queried. A failed update
    ''' is passed on to the calling loader, and no query runs.
    ''' </summary>
    Private Sub UpdateDate(ByVal Rok As Integer)
        pn_Progress.Visible = True
        LblProgress.Text = "Spouštění dotazu..."
        Application.DoEvents()
        Dim Com As New SqlClient.SqlCommand("UPDATE GRAFY_TempDate SET DatumOd=" & NETCORE.Database.cSQLDat(Format(DateSerial(Rok, 1, 1), "dd.MM.yyyy 00:00:01")) & ", DatumDo=" & NETCORE.Database.cSQLDat(Format(DateSerial(Rok, 12, 31), "dd.MM.yyyy 23:59:59")) & " ", NETCORE.Database.Connection)
        Com.ExecuteNonQuery()
        NETCORE.Database.Close(Com)
    End Sub
    ''' <summary>
    ''' Works like the one-year overload, but the span runs from 1 January of RokStart to 31
    ''' December of RokEnd. The order of the two years is not checked.
    ''' </summary>
    Private Sub UpdateDate(ByVal RokStart As Integer, ByVal RokEnd As Integer)
        pn_Progress.Visible = True
        LblProgress.Text = "Spouštění dotazu..."
        Application.DoEvents()
        Dim Com As New SqlClient.SqlCommand("UPDATE GRAFY_TempDate SET DatumOd=" & NETCORE.Database.cSQLDat(Format(DateSerial(RokStart, 1, 1), "dd.MM.yyyy 00:00:01")) & ", DatumDo=" & NETCORE.Database.cSQLDat(Format(DateSerial(RokEnd, 12, 31), "dd.MM.yyyy 23:59:59")) & " ", NETCORE.Database.Connection)
        Com.ExecuteNonQuery()
        NETCORE.Database.Close(Com)
    End Sub

    ''' <summary>
    ''' Takes explicit dates; their time parts are replaced by 00:00:01 and 23:59:59, so the span
    ''' covers whole days.
    ''' </summary>
    Private Sub UpdateDate(ByVal DateStart As Date, ByVal DateEnd As Date)
        pn_Progress.Visible = True
        LblProgress.Text = "Spouštění dotazu..."
        Application.DoEvents()
        Dim Com As New SqlClient.SqlCommand("UPDATE GRAFY_TempDate SET DatumOd=" & NETCORE.Database.cSQLDat(Format(DateStart, "dd.MM.yyyy 00:00:01")) & ", DatumDo=" & NETCORE.Database.cSQLDat(Format(DateEnd, "dd.MM.yyyy 23:59:59")) & " ", NETCORE.Database.Connection)
        Com.ExecuteNonQuery()
        NETCORE.Database.Close(Com)
    End Sub

    ''' <summary>
    ''' Fills the chart type and colour model choices, pairing each library enum value with a Czech
    ''' label. Setting SelectedIndex raises ValueChanged, so UC starts as the first entry, a 2D line
    ''' chart. CboBarvy index 3 (zero-based) selects PureRandom in the same way.
    ''' </summary>
    Private Sub Synaptic_Graph_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CboChartType.Items.Add(Infragistics.UltraChart.Shared.Styles.ChartType.LineChart, "Čárový graf 2D")
        CboChartType.Items.Add(Infragistics.UltraChart.Shared.Styles.ChartType.LineChart3D, "Čárový graf 3D")
        CboChartType.Items.Add(Infragistics.UltraChart.Shared.Styles.ChartType.ColumnChart, "Sloupcový graf 2D")
        CboChartType.Items.Add(Infragistics.UltraChart.Shared.Styles.ChartType.ColumnChart3D, "Sloupcový graf 3D")
        CboChartType.Items.Add(Infragistics.UltraChart.Shared.Styles.ChartType.AreaChart, "Výsečový graf 2D")
        CboChartType.Items.Add(Infragistics.UltraChart.Shared.Styles.ChartType.AreaChart3D, "Výsečový graf 3D")
        CboChartType.Items.Add(Infragistics.UltraChart.Shared.Styles.ChartType.PieChart, "Koláč 2D")
        CboChartType.Items.Add(Infragistics.UltraChart.Shared.Styles.ChartType.PieChart3D, "Koláč 3D")
        CboChartType.SelectedIndex = 0


        CboBarvy.Items.Add(Infragistics.UltraChart.Shared.Styles.ColorModels.CustomLinear, "Lineární-datový")
        CboBarvy.Items.Add(Infragistics.UltraChart.Shared.Styles.ColorModels.CustomRandom, "Lineární-náhodný")
        CboBarvy.Items.Add(Infragistics.UltraChart.Shared.Styles.ColorModels.LinearRange, "Lineární")
        CboBarvy.Items.Add(Infragistics.UltraChart.Shared.Styles.ColorModels.PureRandom, "Náhodný")
        CboBarvy.Items.Add(Infragistics.UltraChart.Shared.Styles.ColorModels.WireFrame, "Drátěný model")
        CboBarvy.SelectedIndex = 3

    End Sub


    ''' <summary>
    ''' Shows the pivot grid and column list and reopens the first two panes of the first dock area.
    ''' If the dock layout lacks those panes, the error is ignored.
    ''' </summary>
    Private Sub BtnData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnData.Click
        Try
            GrdUpr.Visible = True
            LstColumns.Visible = True
            DirectCast(UltraDockManager1.DockAreas(0), Infragistics.Win.UltraWinDock.DockableGroupPane).Panes(0).Show()
            DirectCast(UltraDockManager1.DockAreas(0), Infragistics.Win.UltraWinDock.DockableGroupPane).Panes(1).Show()
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Enables the rotation and zoom controls only for the eight 3D types listed and disables them
    ''' for every other type. It then copies UC's current rotation, scale, alpha and colours into
    ''' the controls.
    ''' </summary>
    Private Sub InitGraphLayout()
        Try


            If UC.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.AreaChart3D Or UC.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.BarChart3D Or UC.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.ColumnChart3D Or UC.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.HeatMapChart3D Or UC.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.LineChart3D Or UC.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.PieChart3D Or UC.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.Stack3DBarChart Or UC.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.Stack3DColumnChart Then
                SB1.Enabled = True
                SB2.Enabled = True
                SB3.Enabled = True
                USZoom.Enabled = True
            Else
                SB1.Enabled = False
                SB2.Enabled = False
                SB3.Enabled = False
                USZoom.Enabled = False
            End If

            ' Setting Value here raises the ValueChanged handlers, which update the degree labels,
            ' but not the Scroll handlers, so nothing is written back to UC.
            SB1.Value = UC.Transform3D.XRotation
            SB2.Value = UC.Transform3D.YRotation
            SB3.Value = UC.Transform3D.ZRotation
            USAlpha.Value = UC.ColorModel.AlphaLevel
            USZoom.Value = UC.Transform3D.Scale

            UltraColorPicker1.Value = UC.ColorModel.ColorBegin
            UltraColorPicker2.Value = UC.ColorModel.ColorEnd

            ' The begin and end colour pickers are enabled only for models other than PureRandom
            ' and WireFrame. CboBarvy_ValueChanged does not call this method, so the pickers
            ' follow a new colour model only after the next DataBind or chart type change.
            If UC.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.PureRandom Or UC.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.WireFrame Then
                UltraColorPicker1.Enabled = False
                UltraColorPicker2.Enabled = False
            Else
                UltraColorPicker1.Enabled = True
                UltraColorPicker2.Enabled = True
            End If

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The Scroll handlers pass user moves straight into UC's 3D transform, with no scaling of the
    ''' scrollbar value.
    ''' </summary>
    Private Sub SB1_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles SB1.Scroll
        Try
            UC.Transform3D.XRotation = SB1.Value
        Catch
        End Try
    End Sub

    Private Sub SB2_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles SB2.Scroll
        Try
            UC.Transform3D.YRotation = SB2.Value
        Catch
        End Try
    End Sub

    Private Sub SB3_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles SB3.Scroll
        Try
            UC.Transform3D.ZRotation = SB3.Value
        Catch
        End Try
    End Sub

    Private Sub USAlpha_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles USAlpha.Scroll
        Try
            UC.ColorModel.AlphaLevel = USAlpha.Value
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' The ValueChanged handlers only mirror each scrollbar value into its degree label, for both
    ''' user and programmatic changes.
    ''' </summary>
    Private Sub SB1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SB1.ValueChanged
        Try
            LblStupne1.Text = SB1.Value
        Catch
        End Try
    End Sub

    Private Sub SB2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SB2.ValueChanged
        Try
            LblStupne2.Text = SB2.Value
        Catch
        End Try
    End Sub

    Private Sub SB3_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SB3.ValueChanged
        Try
            LblStupne3.Text = SB3.Value
        Catch
        End Try
    End Sub

    Private Sub USZoom_Scroll(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles USZoom.Scroll
        Try
            UC.Transform3D.Scale = USZoom.Value
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Prints UC in landscape and in colour with margins of 10 hundredths of an inch. The same
    ''' PrinterSettings object is given to the dialog and to PrintChart, so the printer chosen in
    ''' the dialog is the one used. Any dialog answer other than Cancel prints.
    ''' </summary>
    Private Sub BtnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPrint.Click
        Try
            Dim Page As New Drawing.Printing.PageSettings
            Page.Margins = New Drawing.Printing.Margins(10, 10, 10, 10)
            Page.Landscape = True
            Page.Color = True
            Dim PSetting As New Drawing.Printing.PrinterSettings
            Dim Print As New PrintDialog()

            Print.PrinterSettings = PSetting
            If Print.ShowDialog() <> DialogResult.Cancel Then UC.PrintChart(PSetting, Page)
        Catch
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub

    ''' <summary>
    ''' Applies the chosen colour model. An empty selection throws and is ignored, which leaves the
    ''' model unchanged.
    ''' </summary>
    Private Sub CboBarvy_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboBarvy.ValueChanged
        Try
            UC.ColorModel.ModelStyle = CType(CboBarvy.SelectedItem.DataValue, Infragistics.UltraChart.Shared.Styles.ColorModels)
        Catch
        End Try
    End Sub


    Private Sub PopulateColumns()
    End Sub

    ''' <summary>
    ''' ItemCheck fires before the check state changes, so e.NewValue holds the new state. The item
    ''' text is the column key that GenerateChartData added, which is also GT's column name, and it
    ''' is passed as the column name to UC.Data.IncludeColumn.
    ''' </summary>
    Private Sub LstColumns_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles LstColumns.ItemCheck
        Try
            If e.NewValue = CheckState.Checked Then UC.Data.IncludeColumn(LstColumns.Items(e.Index).Text, True)
            If e.NewValue = CheckState.Unchecked Then UC.Data.IncludeColumn(LstColumns.Items(e.Index).Text, False)
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' The two colour picker handlers copy the picked colours into UC's colour model as its begin
    ''' and end colours.
    ''' </summary>
    Private Sub UltraColorPicker1_ColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraColorPicker1.ColorChanged
        Try
            UC.ColorModel.ColorBegin = UltraColorPicker1.Value
        Catch
        End Try
    End Sub

    Private Sub UltraColorPicker2_ColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles UltraColorPicker2.ColorChanged
        Try
            UC.ColorModel.ColorEnd = UltraColorPicker2.Value
        Catch
        End Try
    End Sub
End Class
