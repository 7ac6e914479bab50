' Shows how a supplier's archived buy prices moved between snapshot dates, as a per-manufacturer
' summary grid, a chart bound to that same data and a per-item detail grid. Nacist reads the
' supplier's distinct snapshot dates into Days, then builds one pivot-style SQL query with a
' percent column per date and loads it into IxleZaGrid1, after which LoadChart binds UC1 to that
' grid's data. Selecting a summary row calls NacistDetaily for that manufacturer, which reuses
' Days to fill IxleZaGrid2. Days is shared state: both InitializeLayout handlers look up columns
' by its keys, so Nacist must fill it before either grid loads.
Imports Infragistics.UltraChart.Shared.Styles
Imports Core
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win


Public Class ctlSupplierStatsPriceTrend
    Implements NETCore.UserInterface.IExternalInitializableControl
    ''' <summary>
    ''' Nacist sets this to True when it runs, whether or not the query then succeeds.
    ''' </summary>
    Public Property IsInitialized As Boolean = False Implements NETCore.UserInterface.IExternalInitializableControl.IsInitialized
    ''' <summary>
    ''' Supplier ID used by every query; -1 until Nacist(ID, LoadData) assigns it, and concatenated
    ''' into the SQL text as a number.
    ''' </summary>
    Private iID As Integer = -1
    ''' <summary>
    ''' Stores the supplier ID and queries only when LoadData is True, so a caller can set the ID
    ''' now and load later through btnRefreshStat or btnRunNow.
    ''' </summary>
    Public Sub Nacist(ID As Integer, LoadData As Boolean)
        iID = ID
        If LoadData Then Nacist()
    End Sub
    ''' <summary>
    ''' One snapshot date as read from the archive table's Day, Month and Year columns.
    ''' </summary>
    Friend Class DI
        Public Property Day As Integer = 0
        Public Property Month As Integer = 0
        Public Property Year As Integer = 0
        Public ReadOnly Property Key As String
            Get
                ' No zero padding, but the separators keep keys distinct: Day 1, Month 12 gives
                ' "1_12_…" while Day 11, Month 2 gives "11_2_…". The key is used as an SQL alias
                ' suffix and a grid column key.
                Return CStr(Day) & "_" & CStr(Month) & "_" & CStr(Year)
            End Get
        End Property
        ''' <summary>
        ''' True only for the earliest snapshot, which has no predecessor to compare with, so its
        ''' percent column is emitted as NULL.
        ''' </summary>
        Public Property IsFirst As Boolean = False
    End Class
    ''' <summary>
    ''' Snapshot dates in ascending order, rebuilt by each Nacist call.
    ''' </summary>
    Dim Days As New List(Of DI)
    Private Sub Nacist()
        IsInitialized = True
        Dim cmd As New SqlClient.SqlCommand
        Dim rdr As SqlClient.SqlDataReader = Nothing
        cmd.Connection = NETCore.Database.Connection
        Try
            Days.Clear()
            ' The ORDER BY matters: IsFirst and the LastCol pairing below both assume each entry
            ' follows the one before it in time.
            cmd.CommandText = "SELECT DISTINCT [Day],[Month],[year] FROM SKLAD_Produkty_BuyPriceArchivation WHERE IDSupplier=" & iID & " ORDER BY Year , Month , Day "
            rdr = cmd.ExecuteReader()
            Do While rdr.Read()
                Dim D As New DI
                D.Day = rdr("Day")
                D.Month = rdr("Month")
                D.Year = rdr("year")
                ' The first row read is the earliest date, because of the ORDER BY.
                If Days.Count = 0 Then
                    D.IsFirst = True
                End If
                Days.Add(D)
            Loop
            rdr.Close()
            Dim sql As String = ""
            Dim LastCol As String = ""
            ' The outer query groups the per-product rows by manufacturer and averages each
            ' percent column, ignoring NULLs; count(ID) counts only products whose parent row
            ' exists.
            sql = sql & "SELECT		Vyrobce " & vbLf
            sql = sql & "			, count(ID) as Pocet " & vbLf
            For Each D In Days
                ' The earliest date has no change to average, so it gets a constant NULL.
                If D.IsFirst Then
                    sql = sql & ",	NULL as Percent_" & D.Key & " " & vbLf
                Else
                    sql = sql & ",	avg(Percent_" & D.Key & ") as Percent_" & D.Key & " " & vbLf
                End If
            Next
            sql = sql & "			,	avg(Percent_Aktual) as Percent_Aktual " & vbLf
            sql = sql & "FROM		(" & vbLf
            sql = sql & "SELECT		Skupiny.ID, " & vbLf
            sql = sql & "			Skupiny.Kod_Zbozi, " & vbLf
            sql = sql & "			Skupiny.TecDoc_BrandName as Vyrobce " & vbLf
            For Each D In Days
                If D.IsFirst Then
                    sql = sql & ",	NULL as Percent_" & D.Key & " " & vbLf
                Else
                    ' Percent change from the previous snapshot: previous 200 and current 210
                    ' gives (100/200)*10 = 5.00, and a drop to 190 gives -5.00. If either price is
                    ' missing, the result is NULL.
                    sql = sql & ",	(100.0000 / Ceny_" & LastCol & ".Price) * (Ceny_" & D.Key & ".Price - Ceny_" & LastCol & ".Price) as Percent_" & D.Key & " " & vbLf
                End If
                ' LastCol trails one date behind D, so each column is compared with its immediate
                ' predecessor.
                LastCol = D.Key
            Next
            ' With no snapshots, LastCol is still empty; the CAST keeps a typed Percent_Aktual
            ' column so the grid and chart still get it.
            If LastCol = "" Then
                sql = sql & "		,	CAST(NULL AS float) as Percent_Aktual " & vbLf
            Else
                ' Compares the product's current Cena_Nakupni with the latest snapshot price,
                ' using the same formula.
                sql = sql & "		,	(100.0000 / Ceny_" & LastCol & ".Price) * (Produkty.Cena_Nakupni - Ceny_" & LastCol & ".Price) as Percent_Aktual " & vbLf
            End If
            ' PD is the set of every product ever archived for this supplier, so a product with no
            ' price on some date still yields a row, with NULL in that column.
            sql = sql & "FROM	(SELECT  DISTINCT IDProduct FROM SKLAD_Produkty_BuyPriceArchivation WHERE IDSupplier=" & iID & ") PD " & vbLf
            sql = sql & "		LEFT JOIN " & vbLf
            sql = sql & "		SKLAD_Produkty Produkty With (Nolock) ON Produkty.ID=PD.IDProduct " & vbLf
            sql = sql & "		LEFT JOIN " & vbLf
            ' Skupiny is the product's parent row; its Kod_Zbozi and TecDoc_BrandName identify the
            ' item and the manufacturer.
            sql = sql & "		SKLAD_Produkty Skupiny With (Nolock) ON Produkty.ID_Parent=Skupiny.ID " & vbLf
            For Each D In Days
                ' One join per date, aliased Ceny_<key>. Putting Price > 0 in the ON clause turns
                ' missing or non-positive prices into NULLs instead of dropping the product, and
                ' it keeps a zero price from ever becoming the divisor.
                sql = sql & " LEFT JOIN SKLAD_Produkty_BuyPriceArchivation Ceny_" & D.Key & " ON Ceny_" & D.Key & ".IDSupplier=" & iID & " AND PD.IDProduct=Ceny_" & D.Key & ".IDProduct AND Ceny_" & D.Key & ".Price >0 AND Ceny_" & D.Key & ".[Day]=" & D.Day & " and Ceny_" & D.Key & ".[Month]=" & D.Month & " and Ceny_" & D.Key & ".[Year]=" & D.Year & " " & vbLf
            Next
            sql = sql & ") DTBL GROUP BY Vyrobce "
            ' Days is already filled at this point, which IxleZaGrid1_InitializeLayout needs to
            ' find the Percent_ columns.
            IxleZaGrid1.LoadData(sql, True)
            ' Must follow LoadData, since the chart binds to IxleZaGrid1.DataSource.
            LoadChart()
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            NETCore.Database.Close(rdr, cmd)
        End Try
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs)
        Nacist()
    End Sub
    ''' <summary>
    ''' Column keys must match the aliases built in Nacist; a key missing from Days would not be
    ''' styled here.
    ''' </summary>
    Private Sub IxleZaGrid1_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles IxleZaGrid1.InitializeLayout
        With e.Layout
            With .Bands(0)
                With .Columns("Vyrobce")
                    .Header.Caption = "Výrobce"
                    .Width = 150
                    .MinWidth = 120
                End With
                With .Columns("Pocet")
                    .Header.Caption = "Počet" & vbCrLf & "položek"
                    .Width = 80
                    .MinWidth = 80
                    .CellAppearance.TextHAlign = HAlign.Right
                    .Format = "#0"
                End With
                For Each D In Days
                    With .Columns("Percent_" & D.Key)
                        .NullText = "(no data)"
                        ' Header shows the snapshot date rebuilt from the stored Day, Month and
                        ' Year.
                        .Header.Caption = Format(DateSerial(D.Year, D.Month, D.Day), "dd.MM.yyyy")
                        .Width = 100
                        .MinWidth = 100
                        .MaxWidth = 100
                        .CellAppearance.TextHAlign = HAlign.Right
                        .Format = "#0.00"
                    End With
                Next
                With .Columns("Percent_Aktual")
                    .NullText = "(no data)"
                    .Header.Caption = "(Dnes)"
                    .Width = 100
                    .MinWidth = 100
                    .MaxWidth = 100
                    .CellAppearance.TextHAlign = HAlign.Right
                    .Format = "#0.00"
                    .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                End With
            End With
        End With
    End Sub

    ''' <summary>
    ''' The named appearances are created once per layout and reused for every row.
    ''' </summary>
    Private Sub IxleZaGrid1_InitializeRow(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles IxleZaGrid1.InitializeRow
        If Not IxleZaGrid1.DisplayLayout.Appearances.Exists("APPercentUP") Then
            Dim A As New Infragistics.Win.Appearance("APPercentUP")
            A.ForeColor = Color.Crimson
            IxleZaGrid1.DisplayLayout.Appearances.Add(A)
        End If
        If Not IxleZaGrid1.DisplayLayout.Appearances.Exists("APPercentDown") Then
            Dim A As New Infragistics.Win.Appearance("APPercentDown")
            A.ForeColor = Color.DarkSeaGreen
            IxleZaGrid1.DisplayLayout.Appearances.Add(A)
        End If

        For Each cell As UltraGridCell In e.Row.Cells
            If cell.Column.Key.Contains("Percent_") Then
                If Not IsDBNull(cell.Value) Then
                    ' Values below 0.01, including all drops and zero, keep the default look, and
                    ' values above 0.01 are shown in crimson. A value of exactly 0.01 matches no
                    ' branch and is left unchanged, while NULL cells turn gray.
                    If cell.Value < 0.01 Then
                        Continue For
                    ElseIf cell.Value > 0.01 Then
                        cell.Appearance = IxleZaGrid1.DisplayLayout.Appearances("APPercentUP")
                    ElseIf cell.Value = 0 Then
                        Continue For
                    End If
                Else
                    cell.Appearance.ForeColor = Color.Gray
                End If
            End If
        Next

    End Sub

    Private Sub IToolbar1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles IToolbar1.ToolClick
        Select Case e.Tool.Key
            Case "Export"
                ' This toolbar exports IxleZaGrid2.
                NETCore.Exporting.DataExporter.ExportGrid(IxleZaGrid2)
        End Select
    End Sub

    ''' <summary>
    ''' Each selection reloads the detail grid for that manufacturer; the PriceDetails tab stays
    ''' enabled only while a summary row is selected.
    ''' </summary>
    Private Sub IxleZaGrid1_OnSelectionChange() Handles IxleZaGrid1.OnSelectionChange
        If IxleZaGrid1.Selected.Rows.Count > 0 Then
            NacistDetaily(IxleZaGrid1.SelectedValue("Vyrobce"))
            ITabControlItems1.Tabs("PriceDetails").Enabled = True
        Else
            ITabControlItems1.Tabs("PriceDetails").Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Builds the same per-product query as Nacist's inner part, without grouping, filtered to one
    ''' manufacturer, and adds a Price_ column per date. It depends on Days from a prior Nacist
    ''' call.
    ''' </summary>
    Private Sub NacistDetaily(ByVal Vyrobce As String)
        Dim cmd As New SqlClient.SqlCommand
        Dim rdr As SqlClient.SqlDataReader = Nothing
        cmd.Connection = NETCore.Database.Connection
        Try
            Dim sql As String = ""
            Dim LastCol As String = ""
            sql = sql & "SELECT		Skupiny.ID, " & vbLf
            sql = sql & "			Skupiny.Kod_Zbozi, " & vbLf
            sql = sql & "			Skupiny.TecDoc_BrandName as Vyrobce " & vbLf
            For Each D In Days
                If D.IsFirst Then
                    sql = sql & ",	NULL as Percent_" & D.Key & " " & vbLf
                Else
                    sql = sql & ",	(100.0000 / Ceny_" & LastCol & ".Price) * (Ceny_" & D.Key & ".Price - Ceny_" & LastCol & ".PRice) as Percent_" & D.Key & " " & vbLf
                End If
                LastCol = D.Key
                ' Each snapshot gets both a percent and a price column.
                ' IxleZaGrid2_InitializeLayout looks both up by key.
                sql = sql & ",	Ceny_" & D.Key & ".Price as Price_" & D.Key & " " & vbLf
            Next
            ' Today's price against the latest snapshot, as in Nacist.
            sql = sql & "		,(100.0000 / Ceny_" & LastCol & ".Price) * (Produkty.Cena_Nakupni - Ceny_" & LastCol & ".Price) as Percent_Aktual " & vbLf
            sql = sql & "		,Produkty.Cena_Nakupni  as Price_Aktual " & vbLf
            sql = sql & "FROM	(SELECT  DISTINCT IDProduct FROM SKLAD_Produkty_BuyPriceArchivation WHERE IDSupplier=" & iID & ") PD " & vbLf
            sql = sql & "		LEFT JOIN " & vbLf
            sql = sql & "		SKLAD_Produkty Produkty With (Nolock) ON Produkty.ID=PD.IDProduct " & vbLf
            sql = sql & "		LEFT JOIN " & vbLf
            sql = sql & "		SKLAD_Produkty Skupiny With (Nolock) ON Produkty.ID_Parent=Skupiny.ID " & vbLf
            For Each D In Days
                sql = sql & " LEFT JOIN SKLAD_Produkty_BuyPriceArchivation Ceny_" & D.Key & " ON Ceny_" & D.Key & ".IDSupplier=" & iID & " AND PD.IDProduct=Ceny_" & D.Key & ".IDProduct AND Ceny_" & D.Key & ".Price >0 AND Ceny_" & D.Key & ".[Day]=" & D.Day & " and Ceny_" & D.Key & ".[Month]=" & D.Month & " and Ceny_" & D.Key & ".[Year]=" & D.Year & " " & vbLf
            Next
            ' Doubling apostrophes keeps a manufacturer name such as O'Brien a valid literal.
            ' Products whose brand is NULL never match this filter.
            sql = sql & "WHERE	 Skupiny.TecDoc_BrandName='" & Replace(Vyrobce, "'", "''") & "' " & vbLf
            IxleZaGrid2.LoadData(sql, True)
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            NETCore.Database.Close(rdr, cmd)
        End Try
    End Sub

    ''' <summary>
    ''' The Exists checks stop duplicate groups from being added when the layout is initialized
    ''' again after a reload.
    ''' </summary>
    Private Sub IxleZaGrid2_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles IxleZaGrid2.InitializeLayout
        With e.Layout
            With .Bands(0)
                .GroupHeaderLines = 1
                If Not .Groups.Exists("gBase") Then
                    .Groups.Add("gBase")
                    .Groups("gBase").Header.Caption = "Položka"
                End If
                If Not .Groups.Exists("gPrice") Then
                    .Groups.Add("gPrice")
                    .Groups("gPrice").Header.Caption = "Cena"
                End If
                If Not .Groups.Exists("gPercent") Then
                    .Groups.Add("gPercent")
                    .Groups("gPercent").Header.Caption = "Nárust/pokles"
                End If
                ' Each column is assigned to the base, price or percent group, which is how the
                ' two-level header is formed.
                With .Columns("Kod_Zbozi")
                    .Header.Caption = "Číslo skupiny" & vbCrLf & "(kat. číslo)"
                    .Width = 150
                    .MinWidth = 120
                    .Group = .Band.Groups("gBase")
                End With
                With .Columns("Vyrobce")
                    .Header.Caption = "Výrobce"
                    .Width = 150
                    .MinWidth = 120
                    .Group = .Band.Groups("gBase")
                End With
                For Each D In Days
                    With .Columns("Percent_" & D.Key)
                        .NullText = "(no data)"

                        .Header.Caption = Format(DateSerial(D.Year, D.Month, D.Day), "dd.MM.yyyy") & vbCrLf & "(%)"
                        .Width = 100
                        .MinWidth = 100
                        .MaxWidth = 100
                        .CellAppearance.TextHAlign = HAlign.Right
                        .Format = "#0.00"
                        .Group = .Band.Groups("gPercent")
                    End With
                    With .Columns("Price_" & D.Key)
                        .NullText = "(no data)"
                        .Header.Caption = Format(DateSerial(D.Year, D.Month, D.Day), "dd.MM.yyyy") & vbCrLf & "(Cena)"
                        .Width = 100
                        .MinWidth = 100
                        .MaxWidth = 100
                        .CellAppearance.TextHAlign = HAlign.Right
                        .Format = "#0.00"
                        .Group = .Band.Groups("gPrice")
                    End With
                Next
                With .Columns("Percent_Aktual")
                    .NullText = "(no data)"
                    .Header.Caption = "Dnes" & vbCrLf & "(%)"
                    .Width = 100
                    .MinWidth = 100
                    .MaxWidth = 100
                    .CellAppearance.TextHAlign = HAlign.Right
                    .Format = "#0.00"
                    .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                    .Group = .Band.Groups("gPercent")
                End With
                With .Columns("Price_Aktual")
                    .NullText = "(no data)"
                    .Header.Caption = "Dnes" & vbCrLf & "(cena)"
                    .Width = 100
                    .MinWidth = 100
                    .MaxWidth = 100
                    .CellAppearance.TextHAlign = HAlign.Right
                    .Format = "#0.00"
                    .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                    .Group = .Band.Groups("gPrice")
                End With
            End With
        End With
    End Sub

    ''' <summary>
    ''' Applies the same colour rules as IxleZaGrid1_InitializeRow; here they affect only the
    ''' Percent_ columns, not the Price_ columns.
    ''' </summary>
    Private Sub IxleZaGrid2_InitializeRow(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles IxleZaGrid2.InitializeRow
        If Not IxleZaGrid2.DisplayLayout.Appearances.Exists("APPercentUP") Then
            Dim A As New Infragistics.Win.Appearance("APPercentUP")
            A.ForeColor = Color.Crimson
            IxleZaGrid2.DisplayLayout.Appearances.Add(A)
        End If
        If Not IxleZaGrid2.DisplayLayout.Appearances.Exists("APPercentDown") Then
            Dim A As New Infragistics.Win.Appearance("APPercentDown")
            A.ForeColor = Color.DarkSeaGreen
            IxleZaGrid2.DisplayLayout.Appearances.Add(A)
        End If

        For Each cell As UltraGridCell In e.Row.Cells
            If cell.Column.Key.Contains("Percent_") Then
                If Not IsDBNull(cell.Value) Then
                    If cell.Value < 0.01 Then
                        Continue For
                    ElseIf cell.Value > 0.01 Then
                        cell.Appearance = IxleZaGrid2.DisplayLayout.Appearances("APPercentUP")
                    ElseIf cell.Value = 0 Then
                        Continue For
                    End If
                Else
                    cell.Appearance.ForeColor = Color.Gray
                End If
            End If
        Next

    End Sub

    Private Sub LoadChart()
        Try

            ' Nastaveni vzhledu grafu
            UC1.Legend.DataAssociation = ChartTypeData.DefaultData
            UC1.Legend.Location = LegendLocation.Right
            UC1.Legend.BorderStyle = LineDrawStyle.Solid
            UC1.Legend.BorderThickness = 0
            With UC1.Tooltips
                .Format = TooltipStyle.LabelPlusDataValue
            End With

            UC1.Legend.SpanPercentage = 20
            UC1.Legend.Visible = False
            UC1.TitleTop.Visible = True
            UC1.TitleTop.Text = "Spolehlivost"
            UC1.LineChart.Thickness = 3
            ' Range Max and Min take effect only with RangeType Custom, which fixes the Y axis at
            ' 0 to 100 whatever the data holds.
            UC1.Axis.Y.RangeMax = 100
            UC1.Axis.Y.RangeMin = 0
            UC1.Axis.Y.RangeType = AxisRangeType.Custom

            ' The chart shares the summary grid's data and must be bound after
            ' IxleZaGrid1.LoadData. It sits on the PriceTrend tab, which starts hidden.
            UC1.DataSource = IxleZaGrid1.DataSource
            UC1.BorderStyle = BorderStyle.None
            ' Swapping rows and columns changes which way the grid's data is read into the chart's
            ' series and points.
            UC1.Data.SwapRowsAndColumns = True
            UC1.DataBind()
            UC1.BorderStyle = BorderStyle.None
            UC1.Border.Thickness = 0
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub IToolbar2_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles IToolbar2.ToolClick
        Select Case e.Tool.Key
            Case "Export"
                ' This toolbar exports the summary grid, IxleZaGrid1.
                NETCore.Exporting.DataExporter.ExportGrid(IxleZaGrid1)
        End Select
    End Sub

    Private Sub btnSetSupplierStats_Click(sender As Object, e As EventArgs) Handles btnSetSupplierStats.Click
        ' The dialog gets the current supplier ID; its result is not acted on, and the form is
        ' disposed once it closes.
        Dim sF As New frmSupplierStatsConfiguration(iID)
        If sF.ShowDialog = Windows.Forms.DialogResult.OK Then
        End If
        sF.Dispose()
    End Sub

    Private Sub btnRunNow_Click(sender As Object, e As EventArgs) Handles btnRunNow.Click
        'Spustit zálohu
        Dim T As New NETCore.TaskScheduller.TI_SupplierPriceStatistics()
        ' RunTask runs on this thread, so Nacist runs only after it returns and reloads from the
        ' archive table as it stands then.
        T.RunTask()
        Nacist()
        Ixleza.Controls.UI.MsgboxTranslated("Hotovo", MsgBoxStyle.Information, Nothing, "")
    End Sub

    Private Sub btnRefreshStat_Click(sender As Object, e As EventArgs) Handles btnRefreshStat.Click
        ' Reloads with the current iID; before Nacist(ID, …) has run, that is -1.
        Nacist()
    End Sub
End Class
