' Shows supplier stock for one product group in an Infragistics grid. The public Nacist stores the
' group id and picks one of two loaders. The plain loader sums stock per supplier, branch and
' update time. The config loader also keeps or drops rows of one hard-coded supplier abbreviation
' by matching them against the config entries. Both loaders bind the result to Grd, whose
' InitializeLayout handler arranges the columns, groups the rows by supplier and sums Skladem into
' each group row. The private loaders read iIDSkupina, so they rely on the public Nacist having
' set it first.
Imports Infragistics.Win.UltraWinGrid
Imports Ixleza.Data.Objects
Imports Ixleza.Data
Imports Core.NETCore
Imports Core.NETCore.Database
Imports Core.NETCore.GUI
Imports Core.NETCore.UI


Public Class Manager_MJDodavatele
    Dim iIDSkupina As Int32 = -1

    Public Sub New()
        InitializeComponent()
    End Sub

    Public Sub Nacist(ByVal IDSkupina As Int32,
                      Optional ByVal arrConfig As List(Of frmListProducts.dataArr) = Nothing)

        iIDSkupina = IDSkupina

        ' Only a non-null list with at least one entry selects the config loader. Nothing and an
        ' empty list both fall through to the plain loader.
        Dim bConfig As Boolean = False
        If Not IsNothing(arrConfig) Then
            If arrConfig.Count > 0 Then
                bConfig = True
            Else
                bConfig = False
            End If
        Else
            bConfig = False
        End If

        If bConfig Then
            Me.Nacist(arrConfig)
        Else
            Me.Nacist()
        End If

    End Sub

    Private Sub Nacist()

        Try

            ' Stock rows are grouped by supplier name, abbreviation, group, branch and update
            ' time, so a supplier appears once per branch and timestamp. isnull makes missing
            ' stock count as zero, so quantities 3 and NULL in one group sum to 3. The LEFT JOIN
            ' keeps stock rows that have no contact name, leaving Dodavatel null.
            Dim strSQL As String = "SELECT       v_KONTAKTY_Nazev.Nazev as Dodavatel, " &
                        " v_KONTAKTY_Nazev.Dodavatel_Zkratka , " &
                        " sum(isnull(SYSTEM_Kontakty_Dodavatele_StavSkladu.MJ_Skladem,0.0)) AS Skladem, " &
                        " SYSTEM_Kontakty_Dodavatele_StavSkladu.Pobocka," &
                       " SYSTEM_Kontakty_Dodavatele_StavSkladu.DatumAktualizace" &
                        " FROM              SYSTEM_Kontakty_Dodavatele_StavSkladu with (nolock)" &
                        "  LEFT JOIN" &
                        "  v_KONTAKTY_Nazev ON SYSTEM_Kontakty_Dodavatele_StavSkladu.ID_Partner=v_KONTAKTY_Nazev.ID " &
                        " WHERE           SYSTEM_Kontakty_Dodavatele_StavSkladu.ID_Skupina = @IDSkupina" &
                        " GROUP BY       v_KONTAKTY_Nazev.Nazev ," &
                        " 	 v_KONTAKTY_Nazev.Dodavatel_Zkratka , " &
                        "	 SYSTEM_Kontakty_Dodavatele_StavSkladu.ID_Skupina, " &
                        "	 SYSTEM_Kontakty_Dodavatele_StavSkladu.Pobocka " &
                        ",SYSTEM_Kontakty_Dodavatele_StavSkladu.DatumAktualizace "

            Dim da As SqlClient.SqlDataAdapter
            Dim ds As New DataSet

            da = New SqlClient.SqlDataAdapter(strSQL, Database.Connection)
            da.SelectCommand.Parameters.AddWithValue("@IDSkupina", iIDSkupina)
            da.Fill(ds, "Tbl")

            ' Binding raises Grd.InitializeLayout, which looks up Dodavatel, Pobocka,
            ' DatumAktualizace and Skladem by name. Renaming a column in the query breaks the
            ' layout handler.
            Grd.DataSource = ds.Tables(0)

            Database.Close(da)

            ' The flag is set on the table instance the grid already shows, so the update time
            ' can't be edited in the grid.
            ds.Tables("Tbl").Columns("DatumAktualizace").ReadOnly = True

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub

    Private Sub Nacist(ByVal arrConfig As List(Of frmListProducts.dataArr))

        Try
            ' Same query as the plain loader, but it adds IDPobocka and ID_Partner to both the
            ' SELECT and the GROUP BY. The matching loop needs these columns, and they are removed
            ' before binding.
            Dim strSQL As String = "SELECT       v_KONTAKTY_Nazev.Nazev as Dodavatel, " &
                        " v_KONTAKTY_Nazev.Dodavatel_Zkratka , " &
                        " sum(isnull(SYSTEM_Kontakty_Dodavatele_StavSkladu.MJ_Skladem,0.0)) AS Skladem, " &
                        " SYSTEM_Kontakty_Dodavatele_StavSkladu.Pobocka," &
                        " SYSTEM_Kontakty_Dodavatele_StavSkladu.IDPobocka," &
                        " SYSTEM_Kontakty_Dodavatele_StavSkladu.ID_Partner," &
                        " SYSTEM_Kontakty_Dodavatele_StavSkladu.DatumAktualizace" &
                        " FROM              SYSTEM_Kontakty_Dodavatele_StavSkladu with (nolock)" &
                        "  LEFT JOIN" &
                        "  v_KONTAKTY_Nazev ON SYSTEM_Kontakty_Dodavatele_StavSkladu.ID_Partner=v_KONTAKTY_Nazev.ID " &
                        " WHERE           SYSTEM_Kontakty_Dodavatele_StavSkladu.ID_Skupina = @IDSkupina" &
                        " GROUP BY       v_KONTAKTY_Nazev.Nazev ," &
                        " 	 v_KONTAKTY_Nazev.Dodavatel_Zkratka , " &
                        "	 SYSTEM_Kontakty_Dodavatele_StavSkladu.ID_Skupina, " &
                        "	 SYSTEM_Kontakty_Dodavatele_StavSkladu.Pobocka," &
                        " SYSTEM_Kontakty_Dodavatele_StavSkladu.IDPobocka," &
                        " SYSTEM_Kontakty_Dodavatele_StavSkladu.ID_Partner," &
                        " SYSTEM_Kontakty_Dodavatele_StavSkladu.DatumAktualizace "

            Dim da As SqlClient.SqlDataAdapter
            Dim ds As New DataSet

            da = New SqlClient.SqlDataAdapter(strSQL, Database.Connection)
            da.SelectCommand.Parameters.AddWithValue("@IDSkupina", iIDSkupina)
            da.Fill(ds, "Tbl")

            ' Fill accepts changes by default, so Delete only marks a row as deleted. The row
            ' stays in Rows, which leaves this loop undisturbed, and the table's default view
            ' hides deleted rows from the grid. A null abbreviation turns into an empty string
            ' through ToString and takes the Else branch.
            For Each row As DataRow In ds.Tables(0).Rows
                If row("Dodavatel_Zkratka").ToString = "GALLENEX" Then
                    'Porovnej s konfigurací...
                    Dim match As Boolean = False
                    For Each config As frmListProducts.dataArr In arrConfig
                        ' A row matches only when one config entry has the same product id as the
                        ' group, a StockID containing the branch id as text, and the same supplier
                        ' id. Appending "" turns a null branch id into an empty string.
                        If config.IDProdukt = iIDSkupina And config.StockID.Contains((row("IDPobocka") & "")) And
                            config.IDDodavatel = row("ID_Partner") Then
                            match = True
                            Exit For
                        End If
                    Next
                    ' Only rows of this one supplier can be dropped; the rows of every other
                    ' supplier are kept.
                    If Not match Then
                        row.Delete()
                    End If
                Else
                    If Not IsNothing(row) Then
                        ' ToString on a null value also gives an empty string, so both null and
                        ' blank branch names get the central warehouse label. This happens only in
                        ' this loader and never for the matched supplier.
                        If row("Pobocka").ToString.Trim.Length = 0 Then
                            row("Pobocka") = "Centrální sklad"
                        End If
                    End If
                End If
            Next

            ' Dropping the two id columns gives the grid the same column shape as the plain
            ' loader, so one layout handler serves both.
            Try
                ds.Tables(0).Columns.Remove("ID_Partner")
                ds.Tables(0).Columns.Remove("IDPobocka")
            Catch ex As Exception
            End Try

            Grd.DataSource = ds.Tables(0)

            Database.Close(da)

            ds.Tables("Tbl").Columns("DatumAktualizace").ReadOnly = True

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try

    End Sub

    ''' <summary>
    ''' Runs when the data source is bound, and it formats the grid for either loader's table.
    ''' </summary>
    Private Sub Grd_InitializeLayout(sender As Object, e As InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        e.Layout.Override.CellClickAction = CellClickAction.RowSelect
        e.Layout.Override.SelectTypeRow = SelectType.Extended
        e.Layout.Bands(0).ColHeadersVisible = False
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        ' Column 0 is Dodavatel in both queries. Once rows are grouped by it, the supplier name
        ' appears in the group rows instead.
        e.Layout.Bands(0).Columns(0).Hidden = True


        e.Layout.Bands(0).Columns("Dodavatel").Header.VisiblePosition = 1
        e.Layout.Bands(0).Columns("Pobocka").Header.VisiblePosition = 2
        e.Layout.Bands(0).Columns("DatumAktualizace").Header.VisiblePosition = 3
        e.Layout.Bands(0).Columns("Skladem").Header.VisiblePosition = 4

        e.Layout.Bands(0).Columns("Dodavatel").Header.Caption = Translator.LocalizedString(137)
        e.Layout.Bands(0).Columns("Skladem").Header.Caption = Translator.LocalizedString(138)
        e.Layout.Bands(0).Columns("Pobocka").Header.Caption = "Pobočka"
        e.Layout.Bands(0).Columns("DatumAktualizace").Header.Caption = "Aktualizováno"

        ' Widths are percentages of the grid width minus 2. For example, a width of 402 gives
        ' 400/100 = 4, so the columns get 200, 100, 60 and 40 pixels.
        e.Layout.Bands(0).Columns("Dodavatel").Width = CInt(((Grd.Width - 2) / 100) * 50)
        e.Layout.Bands(0).Columns("Pobocka").Width = CInt(((Grd.Width - 2) / 100) * 25)
        e.Layout.Bands(0).Columns("DatumAktualizace").Width = CInt(((Grd.Width - 2) / 100) * 15)
        e.Layout.Bands(0).Columns("Skladem").Width = CInt(((Grd.Width - 2) / 100) * 10)

        e.Layout.Bands(0).Columns("Dodavatel").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Skladem").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        e.Layout.Bands(0).Columns("Dodavatel").Format = ""
        e.Layout.Bands(0).Columns("Skladem").Format = "#0.00"
        e.Layout.Bands(0).Columns("DatumAktualizace").Format = "dd.MM.yyyy HH:mm"

        e.Layout.Bands(0).Columns("Skladem").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Bands(0).Columns("Skladem").CellAppearance.FontData.Name = "Tahoma"
        e.Layout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy

        e.Layout.Override.GroupByRowInitialExpansionState = GroupByRowInitialExpansionState.Expanded
        e.Layout.Override.GroupBySummaryDisplayStyle = Infragistics.Win.UltraWinGrid.GroupBySummaryDisplayStyle.Description
        e.Layout.Override.HeaderPlacement = Infragistics.Win.UltraWinGrid.HeaderPlacement.FixedOnTop

        ' The flags here sort descending and group by, so each supplier becomes its own group row,
        ' in descending name order.
        e.Layout.Bands(0).SortedColumns.Add(e.Layout.Bands(0).Columns("Dodavatel"), True, True)
        e.Layout.Bands(0).Columns("Dodavatel").HiddenWhenGroupBy = Infragistics.Win.DefaultableBoolean.True
        e.Layout.GroupByBox.Hidden = True

        Grd.DisplayLayout.Bands(0).Summaries.Clear()
        ' Clearing first stops a second layout pass from adding a duplicate summary. The sum of
        ' Skladem uses two decimals, to match the cell format.
        Grd.DisplayLayout.Bands(0).Summaries.Add("1", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Grd.DisplayLayout.Bands(0).Columns("Skladem"), Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn)
        Grd.DisplayLayout.Bands(0).Summaries(0).Appearance.TextHAlign = Infragistics.Win.HAlign.Right
        Grd.DisplayLayout.Bands(0).Summaries(0).DisplayFormat = "{0:#0.00}"
        Grd.DisplayLayout.Bands(0).Override.SummaryFooterCaptionVisible = Infragistics.Win.DefaultableBoolean.False
        ' Combined with the sum above, this shows each supplier's total across all its branches
        ' directly in that supplier's group row.
        Grd.DisplayLayout.Bands(0).Override.GroupBySummaryDisplayStyle = Infragistics.Win.UltraWinGrid.GroupBySummaryDisplayStyle.SummaryInGroupByRow


        e.Layout.Bands(0).IndentationGroupByRow = 0
        ' This band-level override takes precedence over the layout-level Expanded state set
        ' earlier, so groups start collapsed and show only their totals.
        e.Layout.Bands(0).Override.GroupByRowInitialExpansionState = GroupByRowInitialExpansionState.Collapsed

    End Sub

End Class
