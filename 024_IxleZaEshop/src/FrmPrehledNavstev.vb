' Lists e-shop visits in a grid and draws two monthly line charts, one of visits and one of
' orders, counted from January of a chosen year. Nacist builds the visit query, lets IFormMainBar1
' add its date and text conditions, and loads Grd asynchronously; when loading ends, OnSelect(-1)
' is raised. Selecting a data row loads the history and IP lists for that row's contact and raises
' OnSelect with the contact id. Toolbar clicks open the partner, export the grid, or add or remove
' the selected rows' IP addresses on the blacklist and then reload. Each chart is filled only when
' its button is clicked, from a generated table of months left-joined to the counted rows.
Imports Core.IxleZaGrid
Imports Ixleza.Controls
Imports Core.NETCore
Imports Core.NETCore.Eshop
Imports Core.NETCore.Partneri

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Ixleza.Controls.UI
Imports Core.NETCore.UI
Imports Infragistics.UltraChart.Core.Primitives
Imports Infragistics.UltraChart.Resources
Imports Infragistics.UltraChart.Shared.Styles
Imports Core.NETCore.Exporting
Imports System.Threading.Thread
Imports System.Drawing.Printing
Imports Infragistics.Win.AppStyling

Public Class FrmPrehledNavstev
   Inherits Ixleza.Controls.IForm

#Region "VLASTNOSTI FORMU"

   ''' <summary>
   ''' Fills both year combos and registers the search columns before the first Nacist, because
   ''' Nacist asks the main bar for the conditions built from these columns.
   ''' </summary>
   Sub New()

      InitializeComponent()

      ' Both combos get identical arguments derived from the current year, so the visit chart and
      ' the order chart offer the same years.
      Core.Periody.UI.SeznamRoku(cboRok, Now.Year - 15, Now.Year, Now.Year - 1, False)
      Core.Periody.UI.SeznamRoku(cboRok2, Now.Year - 15, Now.Year, Now.Year - 1, False)

      ' Each registration pairs a translated caption with a column name produced by the query in
      ' Nacist, so renaming an alias there means changing it here too.
      Me.IFormMainBar1.AddSearchColumn(TSaver.TranslateObject("Název partnera"), "Odberatel")
      Me.IFormMainBar1.AddDateColumn(TSaver.TranslateObject("Datum přihlášení"), "Datum_LogIn")
      Me.IFormMainBar1.AddDateColumn(TSaver.TranslateObject("Datum odhlášení"), "Datum_LogOut")

      ' nacist podklady
      Nacist()

   End Sub

#End Region

#Region "PROCEDURY A POMOCNÉ FUNKCE"


   ''' <summary>
   ''' Rows with id_kontakt of zero or less are left out. Left joins keep a visit even when its
   ''' contact, branch or user is not found. SessionType null or 0 gives type Partner with the
   ''' contact name, 1 gives Uživatel with the user name, and anything else gives empty strings.
   ''' Blokovano is "Ano" when SHOP_BlackList has a row with the visit's IP.
   ''' </summary>
   Public Sub Nacist()

      Try

         ' The base query ends inside its WHERE clause after id_kontakt > 0, and the two main bar
         ' calls below take and return the whole string.
         Dim SQL$ = "Select " & _
                    "   shop_visits.id, " & _
                    "           shop_visits.id_kontakt, " & _
                    "           shop_visits.Datum_LogIn, " & _
                    "           shop_visits.Datum_LogOut, " & _
                    "           CASE WHEN isnull(SessionType,0) = 0 THEN 'Partner' WHEN isnull(SessionType,0) = 1 THEN 'Uživatel' ELSE '' END as TypZaznamu, " & _
                    "            CASE WHEN isnull(SessionType,0) = 0 THEN V_KONTAKTY_Nazev.Nazev WHEN isnull(SessionType,0) = 1 THEN Uzivatele.Uzivatel ELSE '' END as Odberatel, " & _
                    "            Provozovna.ADR_Ulice , " & _
                    "           Provozovna.ADR_PSC , " & _
                    "           Provozovna.ADR_Mesto , " & _
                    "           Provozovna.ADR_Okres , " & _
                    "           Provozovna.ADR_Kraj , " & _
                    "           Provozovna.ADR_Stat, " & _
                    "            Queries, " & _
                    "           shop_visits.IP, " & _
                    "           CASE WHEN isnull(SHOP_BlackList.ID,'') = '' THEN 'Ne' Else 'Ano' END as Blokovano " & _
                    " FROM " & _
                    "      shop_visits with (nolock) " & _
                    "           Left Join " & _
                    "           V_KONTAKTY_Nazev  with (nolock) ON shop_visits.ID_Kontakt = V_KONTAKTY_Nazev.ID " & _
                    "           Left Join " & _
                    "           V_KONTAKTY_Nazev Provozovna  with (nolock) ON shop_visits.ID_provozovna = Provozovna.ID " & _
                    "           Left Join " & _
                    "           v_UZIVATELE_Jmeno Uzivatele  with (nolock) ON shop_visits.ID_Uzivatel = Uzivatele.ID " & _
                    "           Left Join " & _
                    "           SHOP_BlackList  with (nolock) ON SHOP_BlackList.IPAdresa = shop_visits.IP" & _
                    " WHERE" & _
                    vbTab & vbTab & "shop_visits.id_kontakt > 0 "


         ' DATUM
         SQL = Me.IFormMainBar1.SQL_GetDateQry(SQL)

         ' FULLTEXT
         SQL = Me.IFormMainBar1.SQL_GetTextQry(SQL)

         ' Wrapping the filtered query in the derived table DTBLORDER applies the ordering after
         ' all conditions, so the newest visit id comes first.
         SQL = "SELECT * from (" & SQL & ") DTBLORDER ORDER BY ID Desc "

         ' nacteni gridu
         Grd.LoadDataAsync(SQL, True, Me)
      Catch ex As Exception
         ' Errors raised while building the query or starting the load go to the shared handler
         ' instead of leaving the form.
         Core.NETCore.UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
      End Try


   End Sub


#End Region

#Region "UDALOSTI FORMU"

   '*************************************************************************
   ' Udalost po vyberu radku v predchozim tabu a pozadavek na tento
   '*************************************************************************
   Public Event OnSelect(ByVal IDPartner As Integer)
   ''' <summary>
   ''' Group-by rows are not data rows, so selecting one neither loads the lists nor raises
   ''' OnSelect. An empty selection raises OnSelect with -1.
   ''' </summary>
   Private Sub Grd_AfterSelectChange(sender As Object, e As AfterSelectChangeEventArgs) Handles Grd.AfterSelectChange

      If Grd.Selected.Rows.Count > 0 Then
         If Grd.Selected.Rows(0).IsDataRow Then
            ' Only the first selected row drives the two lists and the event, even when several
            ' rows are selected.
            Me.Historylist1.Nacist(Grd.Selected.Rows(0).Cells("id_kontakt").Value)
            Me.Ipslist1.Nacist(Grd.Selected.Rows(0).Cells("id_kontakt").Value)
            RaiseEvent OnSelect(Grd.Selected.Rows(0).Cells("id_kontakt").Value)
         End If
      Else
         RaiseEvent OnSelect(-1)
      End If

   End Sub

   ''' <summary>
   ''' Clicking selects whole rows, row selectors are hidden, and the group-by area is shown, which
   ''' matches the selection handler's IsDataRow check.
   ''' </summary>
   Private Sub Grd_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout

      Try
         e.Layout.Override.CellClickAction = CellClickAction.RowSelect
         e.Layout.Override.RowSelectors = DefaultableBoolean.False
         e.Layout.ViewStyleBand = ViewStyleBand.OutlookGroupBy
         e.Layout.AutoFitStyle = AutoFitStyle.None

         ' Columns 0 and 1 are id and id_kontakt because of their position in the select list in
         ' Nacist, so reordering that list would hide other columns.
         Grd.DisplayLayout.Bands(0).Columns(0).Hidden = True
         Grd.DisplayLayout.Bands(0).Columns(1).Hidden = True

         ' popisky sloupců
         With (e.Layout)
            With .Bands(0)

               With .Columns("Datum_LogIn")
                  .Header.Caption = "Datum přihlášení"
               End With

               With .Columns("Datum_LogOut")
                  .Header.Caption = "Datum odhlášení"
               End With

               With .Columns("Odberatel")
                  .Header.Caption = "Název partnera"
               End With

               With .Columns("ADR_Ulice")
                  .Header.Caption = "Ulice"
               End With

               With .Columns("ADR_PSC")
                  .Header.Caption = "PSČ"
               End With

               With .Columns("ADR_Mesto")
                  .Header.Caption = "Město"
               End With

               With .Columns("ADR_Okres")
                  .Header.Caption = "Okres"
               End With

               With .Columns("ADR_Kraj")
                  .Header.Caption = "Kraj"
               End With


               With .Columns("ADR_Stat")
                  .Header.Caption = "Stát"
               End With

               With .Columns("Queries")
                  .Header.Caption = "Počet dotazů"
               End With

               With .Columns("IP")
                  .Header.Caption = "IP adresa"
               End With

               With .Columns("Blokovano")
                  .Header.Caption = "Přístup zablokován"
               End With

               ' Both dates show to the minute, with the day first.
               .Columns("Datum_LogIn").Format = "dd.MM.yyyy HH:mm"
               .Columns("Datum_LogOut").Format = "dd.MM.yyyy HH:mm"

               .Columns("Datum_LogIn").CellAppearance.TextHAlign = HAlign.Center
               .Columns("Datum_LogOut").CellAppearance.TextHAlign = HAlign.Center
               .Columns("Odberatel").CellAppearance.TextHAlign = HAlign.Left
               .Columns("ADR_Ulice").CellAppearance.TextHAlign = HAlign.Left
               .Columns("ADR_PSC").CellAppearance.TextHAlign = HAlign.Left
               .Columns("ADR_Mesto").CellAppearance.TextHAlign = HAlign.Left
               .Columns("ADR_Okres").CellAppearance.TextHAlign = HAlign.Left
               .Columns("ADR_Kraj").CellAppearance.TextHAlign = HAlign.Left
               .Columns("ADR_Stat").CellAppearance.TextHAlign = HAlign.Left
               .Columns("Queries").CellAppearance.TextHAlign = HAlign.Right


               ' Only the two date columns get a fixed width; the others are sized when an async
               ' load ends.
               .Columns("Datum_LogIn").Width = 75
               .Columns("Datum_LogOut").Width = 75


               ' "#0" shows the query count as a whole number with at least one digit, so zero
               ' shows as 0.
               .Columns("Queries").Format = "#0"


            End With
         End With

         ' Called after the defaults above, so anything it applies to Grd is set on top of them.
         CtlVzhled1.LoadVzhled(Grd, "PRHLED_NAVSTEV_WEBPORTAL_7_2016_026")

      Catch ex As Exception
         ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
      End Try

   End Sub

   ''' <summary>
   ''' Visits from a blocked IP are shown in red. Any exception while reading the cell is swallowed
   ''' so that one row cannot stop the others from initializing.
   ''' </summary>
   Private Sub Grd_InitializeRow(sender As Object, e As InitializeRowEventArgs) Handles Grd.InitializeRow
      Try


         If e.Row.Cells("Blokovano").Value = "Ano" Then
            e.Row.Appearance.ForeColor = System.Drawing.Color.Red
         End If

      Catch
      End Try
   End Sub

   ''' <summary>
   ''' All three row actions are enabled or disabled together, depending only on whether at least
   ''' one row is selected.
   ''' </summary>
   Private Sub Set_Tlacitka()
      If Grd.Selected.Rows.Count > 0 Then
         UltraToolbarsManager1.Tools("AK").SharedProps.Enabled = True
         UltraToolbarsManager1.Tools("AddToBlackList").SharedProps.Enabled = True
         UltraToolbarsManager1.Tools("RemoveFromBlackList").SharedProps.Enabled = True


      Else
         UltraToolbarsManager1.Tools("AK").SharedProps.Enabled = False
         UltraToolbarsManager1.Tools("AddToBlackList").SharedProps.Enabled = False
         UltraToolbarsManager1.Tools("RemoveFromBlackList").SharedProps.Enabled = False

      End If
   End Sub


   ''' <summary>
   ''' Columns are autosized to the new data and the rows refreshed. OnSelect(-1) tells listeners
   ''' that no row is selected, because the previous selection no longer applies after a reload.
   ''' </summary>
   Private Sub Grd_OnAsyncLoadEnd() Handles Grd.OnAsyncLoadEnd
      Grd.DisplayLayout.PerformAutoResizeColumns(False, PerformAutoSizeType.None, True)
      Grd.Rows.Refresh(RefreshRow.ReloadData)
      RaiseEvent OnSelect(-1)
   End Sub

   Private Sub Grd_OnEdit() Handles Grd.OnEdit
      Edit()
   End Sub

   ''' <summary>
   ''' Nothing happens when Grd.SelectedID for ID_Kontakt is zero or less.
   ''' </summary>
   Public Sub Edit()

      ' akce editace
      Try

         If Grd.SelectedID("ID_Kontakt") > 0 Then

            ' The second argument joins the module file name and this method's name with an
            ' underscore, ending in "_Edit".
            Partner.GetNew.Open(Grd.SelectedID("ID_Kontakt"), Reflection.MethodBase.GetCurrentMethod.Module.Name().ToString & "_" & Reflection.MethodBase.GetCurrentMethod.Name.ToString)

         End If

      Catch ex As Exception
         ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
      End Try

   End Sub


   ''' <summary>
   ''' The keys must match the tool keys set in the designer. Exceptions from any action are
   ''' reported through the error handler.
   ''' </summary>
   Private Sub UltraToolbarsManager1_ToolClick(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick

      Try

         ' Keys not listed here are ignored.
         Select Case e.Tool.Key

            Case "AK"
               Edit()

            Case "Export"
               DataExporter.ExportGrid(Me.Grd)


            Case "AddToBlackList"
               Blokovat()

            Case "RemoveFromBlackList"
               Odblokovat()

         End Select

      Catch ex As Exception
         ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
      End Try


   End Sub

   ''' <summary>
   ''' After a Yes answer, the IP of every selected row goes to the blacklist, so two selected
   ''' visits from one IP send it twice. Nacist then reloads the grid so Blokovano and the red rows
   ''' reflect the change.
   ''' </summary>
   Private Sub Blokovat()

      If Ixleza.Controls.UI.MsgboxTranslated("Blokovat přístup do Eshopu pro vybrané IP adresy ? ", MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
         ' od
         Dim i As Integer = 0

         For i = 0 To Grd.Selected.Rows.Count - 1
            BlackList.AddToBlackList(Grd.Selected.Rows(i).Cells("IP").Value)
         Next


         Nacist()
      End If
   End Sub

   ''' <summary>
   ''' Mirrors Blokovat: after a Yes answer, the IP of each selected row is removed from the
   ''' blacklist, and the grid reloads.
   ''' </summary>
   Private Sub Odblokovat()

      If Ixleza.Controls.UI.MsgboxTranslated("Povolit přístup do Eshopu pro vybrané IP adresy ? ", MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then

         ' od
         Dim i As Integer = 0

         For i = 0 To Grd.Selected.Rows.Count - 1
            BlackList.RemoveFromBlackList(Grd.Selected.Rows(i).Cells("IP").Value)
         Next

         Nacist()
      End If

   End Sub

   ''' <summary>
   ''' Keeps the toolbar actions in step with the grid selection.
   ''' </summary>
   Private Sub Grd_OnSelectionChange() Handles Grd.OnSelectionChange

      Set_Tlacitka()

   End Sub


   ''' <summary>
   ''' Re-runs the query with the main bar's current criteria.
   ''' </summary>
   Private Sub IFormMainBar1_OnSearch() Handles IFormMainBar1.OnSearch
      Nacist()
   End Sub

   ''' <summary>
   ''' The search toolbox is shown only while the Overview tab is selected.
   ''' </summary>
   Private Sub ITab2_SelectedTabChanged(sender As Object, e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles ITab2.SelectedTabChanged
      ' pri prehledu je mozne vyhledavat
      If Me.ITab2.SelectedTab.Key <> "Overview" Then
         IFormMainBar1.ViewToolBox = False
      Else
         IFormMainBar1.ViewToolBox = True
      End If
   End Sub

   ''' <summary>
   ''' The periods run from one month before the current month back to January of the chosen year,
   ''' and the current month is never included. For example, with the chosen year two years back and
   ''' March now, DateDiff gives 24 + 2 = 26 months. The loop runs a = 1..26, from February of this
   ''' year (a = 1) down to January of the chosen year (a = 26).
   ''' </summary>
   Private Sub LoadVisitTrend()

      Try
         Me.IChartProgress1.StartProgress()

         Dim datod As Date = DateSerial(CInt(Me.cboRok.SelectedItem.DataValue), 1, 1)
         Dim DatDo As Date = Now
         Dim Pocet As Long = DateDiff(DateInterval.Month, datod, DatDo)

         ' nacteni vsech obdobi
         Dim SQLPeriod As String = ""

         For a As Integer = 1 To Pocet

            Dim Datum As Date = Now()
            Dim Datum2 As Date = Datum.AddMonths((a * -1))

            ' Each month becomes one constant row, and the rows are joined with UNION. PeriodName
            ' is year, a dot and a zero-padded month, so sorting by name is chronological.
            If SQLPeriod.Length = 0 Then
               SQLPeriod = SQLPeriod & _
                  "SELECT  '" & Datum2.Year & "." & Format(Datum2.Month, "#00") & "' as PeriodName, " & Datum2.Year & " as Rok, " & Datum2.Month & " as Mesic "
            Else
               SQLPeriod = SQLPeriod & _
                  "UNION SELECT  '" & Datum2.Year & "." & Format(Datum2.Month, "#00") & "' as PeriodName, " & Datum2.Year & " as Rok, " & Datum2.Month & " as Mesic "
            End If
         Next


         ' When the chosen year is the current one and it is January, Pocet is 0 and the loop adds
         ' nothing. This placeholder keeps the SQL valid while yielding no periods, so the chart
         ' gets an empty table.
         If SQLPeriod.Length = 0 Then SQLPeriod = "SELECT '' as PeriodName, 0 as Rok, 0 as Mesic WHERE 1 = 0 "

         SQLPeriod = "(" & SQLPeriod & ") as Period "


         ' Period is the left side of the join, so a month without visits still appears, with
         ' Count of a null ID giving 0. Visits from the current month pass the date filter but
         ' have no period row and are not counted.
         Dim sql As String = "select" & vbTab & vbTab & "Period.PeriodName as Obdobi , " & _
                  vbTab & vbTab & vbTab & "Count(shop_visits.ID) as Pocet,  " & _
                  vbTab & vbTab & vbTab & "Count(shop_visits.ID_Kontakt) as PocetZak " & _
                  " from" & _
                  vbTab & vbTab & SQLPeriod & " " & _
                  vbTab & vbTab & vbTab & "LEFT JOIN " & _
                  vbTab & vbTab & vbTab & "(" & _
                  vbTab & vbTab & vbTab & "SELECT" & vbTab & vbTab & "ID, " & _
                  vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "ID_Kontakt, " & _
                  vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "Datum_LogIn as Datum " & _
                  vbTab & vbTab & vbTab & "FROM" & vbTab & vbTab & "SHOP_Visits  with (nolock) " & _
                  vbTab & vbTab & vbTab & "WHERE" & vbTab & vbTab & "ID_Kontakt > 0 AND " & _
                  vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "Datum_Login >= " & Database.cSQLDat(datod) & " AND " & _
                  vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "Datum_Login <= " & Database.cSQLDat(DatDo) & "  " & _
                  vbTab & vbTab & vbTab & ") SHOP_Visits ON Year(SHOP_Visits.Datum) = Period.Rok AND Month(SHOP_Visits.Datum) = Period.Mesic" & _
                  " GROUP BY" & vbTab & _
                  "period.PeriodName   "


         sql = sql & _
                  "ORDER BY" & vbTab & _
                  "Period.PeriodName  "


         ' The query runs synchronously on the calling thread. Fill opens Database.Connection if
         ' it is closed and returns it to its previous state afterwards.
         Dim dtbl As New DataTable
         Dim da As New System.Data.SqlClient.SqlDataAdapter(sql, Database.Connection)

         da.Fill(dtbl)

         ' nastaveni diagramu
         With UC1

            With .Legend
               .DataAssociation = ChartTypeData.List
               .Location = LegendLocation.Top
               .BorderStyle = LineDrawStyle.Dash
               .BorderThickness = 0
            End With

            .Tooltips.Format = TooltipStyle.FormattedValue

            ' Legenda
            .Legend.SpanPercentage = 20
            .Legend.Visible = False

            ' Titulek
            .TitleTop.Visible = True
            .TitleTop.Text = TSaver.TranslateObject("Trend návštěv")

            ' Nastavíme čáře aby to vypadalo dobře
            .LineChart.Thickness = 3
            ' The Y axis starts at zero with a custom range type, so months with no visits sit on
            ' the axis line.
            .Axis.Y.RangeMin = 0
            .Axis.Y.RangeType = AxisRangeType.Custom

            ' Naplnime nasimi daty
            .DataSource = dtbl

            ' Bez okraje
            .BorderStyle = BorderStyle.None


            ' Prevratime osy  (datova rada jako radky)
            .Data.SwapRowsAndColumns = True

            ' Prenes data
            .DataBind()

            ' Bez okraje
            .BorderStyle = BorderStyle.None

            ' The border thickness is set last, after data binding.
            .Border.Thickness = 0


         End With
      Catch ex As Exception
         ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
      Finally
         ' Runs in Finally, so the progress indicator stops even when the query or the binding
         ' fails.
         Me.IChartProgress1.StopProgress()
      End Try

   End Sub

   ''' <summary>
   ''' The visit chart is filled only by this button, not by changing the year in cboRok.
   ''' </summary>
   Private Sub IFormButton1_Click(sender As Object, e As EventArgs) Handles IFormButton1.Click
      LoadVisitTrend()
   End Sub
#End Region


   ''' <summary>
   ''' Uses the same month generation as LoadVisitTrend, driven by cboRok2. It counts OBJEDNAVKY
   ''' rows by their Datum, and only those with ID_Kontakt above zero and ID_Uzivatel equal to -55.
   ''' </summary>
   Private Sub LoadOrderTrend()

      Try
         Me.IChartProgress2.StartProgress()

         Dim datod As Date = DateSerial(CInt(Me.cboRok2.SelectedItem.DataValue), 1, 1)
         Dim DatDo As Date = Now
         Dim Pocet As Long = DateDiff(DateInterval.Month, datod, DatDo)

         ' nacteni vsech obdobi
         Dim SQLPeriod As String = ""

         For a As Integer = 1 To Pocet

            Dim Datum As Date = Now()
            Dim Datum2 As Date = Datum.AddMonths((a * -1))

            If SQLPeriod.Length = 0 Then
               SQLPeriod = SQLPeriod & _
                  "SELECT  '" & Datum2.Year & "." & Format(Datum2.Month, "#00") & "' as PeriodName, " & Datum2.Year & " as Rok, " & Datum2.Month & " as Mesic "
            Else
               SQLPeriod = SQLPeriod & _
                  "UNION SELECT  '" & Datum2.Year & "." & Format(Datum2.Month, "#00") & "' as PeriodName, " & Datum2.Year & " as Rok, " & Datum2.Month & " as Mesic "
            End If
         Next


         ' An empty period list falls back to a valid query with no rows, as in the visit chart.
         If SQLPeriod.Length = 0 Then SQLPeriod = "SELECT '' as PeriodName, 0 as Rok, 0 as Mesic WHERE 1 = 0 "

         SQLPeriod = "(" & SQLPeriod & ") as Period "


         ' The single Pocet column gives one series. Months without matching orders still appear
         ' with 0 because the period table is on the left of the join.
         Dim sql As String = "select" & vbTab & vbTab & "Period.PeriodName as Obdobi , " & _
                  vbTab & vbTab & vbTab & "Count(OBJEDNAVKY.ID) as Pocet " & _
                  " from" & _
                  vbTab & vbTab & SQLPeriod & " " & _
                  vbTab & vbTab & vbTab & "LEFT JOIN " & _
                  vbTab & vbTab & vbTab & "(" & _
                  vbTab & vbTab & vbTab & "SELECT" & vbTab & vbTab & "ID, " & _
                  vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "Datum as Datum " & _
                  vbTab & vbTab & vbTab & "FROM" & vbTab & vbTab & "OBJEDNAVKY  with (nolock) " & _
                  vbTab & vbTab & vbTab & "WHERE" & vbTab & vbTab & "ID_Kontakt > 0 AND ID_Uzivatel=-55 AND " & _
                  vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "Datum >= " & Database.cSQLDat(datod) & " AND " & _
                  vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "Datum <= " & Database.cSQLDat(DatDo) & "  " & _
                  vbTab & vbTab & vbTab & ") OBJEDNAVKY ON Year(OBJEDNAVKY.Datum) = Period.Rok AND Month(OBJEDNAVKY.Datum) = Period.Mesic" & _
                  " GROUP BY" & vbTab & _
                  "period.PeriodName   "


         sql = sql & _
                  "ORDER BY" & vbTab & _
                  "Period.PeriodName  "


         ' The orders are read synchronously through the shared connection, just like the visits.
         Dim dtbl As New DataTable
         Dim da As New System.Data.SqlClient.SqlDataAdapter(sql, Database.Connection)

         da.Fill(dtbl)

         ' nastaveni diagramu
         With UC2

            With .Legend
               .DataAssociation = ChartTypeData.List
               .Location = LegendLocation.Top
               .BorderStyle = LineDrawStyle.Dash
               .BorderThickness = 0
            End With

            .Tooltips.Format = TooltipStyle.FormattedValue

            ' Legenda
            .Legend.SpanPercentage = 20
            .Legend.Visible = False

            ' Titulek
            .TitleTop.Visible = True
            ' The chart title is translated the same way as the visit chart's title.
            .TitleTop.Text = TSaver.TranslateObject("Trend objednávek")

            ' Nastavíme čáře aby to vypadalo dobře
            .LineChart.Thickness = 3
            .Axis.Y.RangeMin = 0
            .Axis.Y.RangeType = AxisRangeType.Custom

            ' Naplnime nasimi daty
            .DataSource = dtbl

            ' Bez okraje
            .BorderStyle = BorderStyle.None


            ' Prevratime osy  (datova rada jako radky)
            .Data.SwapRowsAndColumns = True

            ' Prenes data
            .DataBind()

            ' Bez okraje
            .BorderStyle = BorderStyle.None

            .Border.Thickness = 0


         End With
      Catch ex As Exception
         ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
      Finally
         ' The second chart's progress indicator also stops whether or not loading succeeded.
         Me.IChartProgress2.StopProgress()
      End Try

   End Sub

   ''' <summary>
   ''' The order chart is filled only by this button, not by changing the year in cboRok2.
   ''' </summary>
   Private Sub IFormButton2_Click(sender As Object, e As EventArgs) Handles IFormButton2.Click
      LoadOrderTrend()
   End Sub
End Class
