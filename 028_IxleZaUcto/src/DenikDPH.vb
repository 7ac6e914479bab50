' Shows the VAT journal as a grid of entries with a second grid of totals below it, and lets the
' user add, edit, delete, export and print entries. A filter bar holds the year, month, date range
' and text criteria, and Nacist turns them into one SQL query. The entry grid loads
' asynchronously, and when loading ends the totals grid is reloaded by Nacist_Sumy using the same
' filters, so the two grids always follow one another. Toolbar clicks, the filter bar's Find event
' and the edit dialogs all come back to Nacist to refresh. The Edit and Delete buttons follow the
' entry grid's selection.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Ixleza.Controls
Imports Ixleza.Controls.UI
Imports Core.NETCore.UI
Imports Core.NETCore.Exporting
Imports Core.NETCore.UserInterface
Imports Core.NETCore.Database


''' <summary>
''' User control whose grids, toolbar, dock manager and filter bar come from the designer; all state
''' is held in those controls rather than in fields.
''' </summary>
Public Class DenikDPH
    Inherits System.Windows.Forms.UserControl


    ''' <summary>
    ''' Entry point used by callers that know the period: it stores year and month in the filter bar
    ''' so both the query and later dialogs read them from there, then reloads.
    ''' </summary>
    Public Sub Nacist(ByVal UCTRok As Integer, ByVal UCTMesic As Integer)
        DpH_Sestavy1.NacistSestavy()

        Me.AxFindBar1.UCTRok = UCTRok
        Me.AxFindBar1.UCTMesic = UCTMesic

        ' The window title shows only the year passed in, not the month.
        Me.Text = "Deník účetních operací - skupina : <všechny skupiny>, účetní rok : " & UCTRok
        Nacist()
    End Sub


    ''' <summary>
    ''' Builds the journal query from the current filter bar state and starts an asynchronous load
    ''' of GrdItems; the totals grid is refreshed later from Grd_OnAsyncLoadEnd, not here.
    ''' </summary>
    Public Sub Nacist()
        DpH_Sestavy1.NacistSestavy()


        Try

            Dim Qry1 As String
            Dim Qry2 As String
            Dim Qry3 As String

            ' The base select gives computed columns aliases such as UCTMesic, UCTRok and Vazba;
            ' IkonaZamek is an empty placeholder column that Grd_InitializeRow fills with a lock
            ' image. Left joins keep VAT rows even when no document or contact is linked, and
            ' Vazba is then NULL.
            Dim Qry = "SELECT   UCTO_DPH.ID,        " & _
                         "UCTO_DPH.ID_Doklad ,        " & _
                               "UCTO_DPH.Uzamceno ,         " & _
                                "'' as IkonaZamek ,        " & _
                         "DOKLADY_CIS_Typy.Nazev + ' [' + DOKLADY_CIS_Druhy.Zkratka + '] ' + DOKLADY.Cislo_Dokladu as Vazba,        " & _
                         "v_KONTAKTY_Nazev.Nazev as Nazev_Firmy ,        " & _
                         "v_KONTAKTY_Nazev.DIC as DIC ,        " & _
                         "month(UCTO_DPH.Datum) as UCTMesic ,        " & _
                         "year(UCTO_DPH.Datum) as UCTRok,        " & _
                         "UCTO_DPH.Datum,        " & _
                         "UCTO_DPH.Zaklad ,        " & _
                         "UCTO_DPH.Dan ,        " & _
                         "UCTO_DPH_CIS_Sazby.Nazev as Sazba ,        " & _
                         "UCTO_DPH.ID_Radek as Radek,        " & _
                         "UCTO_DPH_CIS_TypyPolozek.Nazev as TypVazby,        " & _
                         "DOKLADY_CIS_Typy.Nazev as TypDokladu ,       " & _
                        "DOKLADY_CIS_Druhy.Nazev as DruhDokladu ,       " & _
                        "Cislo_Dokladu,       " & _
                        "Cislo_Interni " & _
                         "FROM   UCTO_DPH   with (nolock)  " & _
                         "                                                                   " & _
                         "LEFT OUTER JOIN                                            DOKLADY  with (nolock) ON UCTO_DPH.ID_Doklad=DOKLADY.ID                     LEFT OUTER JOIN                                            DOKLADY_CIS_Typy ON DOKLADY.ID_TypDokladu=DOKLADY_CIS_Typy.ID                     LEFT OUTER JOIN                                            DOKLADY_CIS_Druhy ON DOKLADY.ID_DruhDokladu=DOKLADY_CIS_Druhy.ID                     LEFT OUTER JOIN                                            v_KONTAKTY_Nazev  with (nolock) ON DOKLADY.ID_Kontakt=v_KONTAKTY_Nazev.ID                                                                   " & _
                         "                     LEFT OUTER JOIN                                            UCTO_DPH_CIS_TypyPolozek ON UCTO_DPH_CIS_TypyPolozek.ID=UCTO_DPH.ID_Typ                     LEFT OUTER JOIN                                            UCTO_DPH_CIS_Sazby ON UCTO_DPH_CIS_Sazby.ID=UCTO_DPH.ID_Sazba " & _
                         "                                                                         "

            ' Each active filter wraps the query so far as derived table DTBL1, because a WHERE
            ' cannot refer to aliases made in the same SELECT. With year 2023 and month 3 checked
            ' the result is SELECT * from (SELECT * from (base) DTBL1 WHERE UCTRok=2023) DTBL1
            ' WHERE UCTMesic=3; each DTBL1 sits in its own scope.
            If Me.AxFindBar1.FilterDate = True Then
                ' Bounds are padded to 00:00:00 and 23:59:59 so the whole last day of the range is
                ' included.
                Qry1 = "WHERE     Datum >=' " & Format(Me.AxFindBar1.FilterDateFrom, "dd.MM.yyyy") & " 00:00:00' AND " & _
                         "           Datum <=' " & Format(Me.AxFindBar1.FilterDateTo, "dd.MM.yyyy") & " 23:59:59' "

                Qry = "SELECT * from (" & Qry & ") DTBL1 " & Qry1
            End If

            If Me.AxFindBar1.UCTRokChecked = True Then
                Qry2 = "WHERE     UCTRok=" & Me.AxFindBar1.UCTRok

                Qry = "SELECT * from (" & Qry & ") DTBL1 " & Qry2
            End If

            If Me.AxFindBar1.UCTMesicChecked = True Then
                Qry3 = "WHERE     UCTMesic=" & Me.AxFindBar1.UCTMesic

                Qry = "SELECT * from (" & Qry & ") DTBL1 " & Qry3
            End If

            ' The filter bar gets the assembled query to apply its own text criteria; its return
            ' value replaces the query.
            Qry = Me.AxFindBar1.SQL_GetTextQry(Qry)

            ' Sorting is appended last, after all wrapping, so newest entries come first.
            Qry = Qry &  "  ORDER BY Datum Desc"

            ' LoadDataAsync raises OnAsyncLoadStart and OnAsyncLoadEnd on GrdItems, which lock and
            ' unlock the UI around the load.
            Call GrdItems.LoadDataAsync(Qry, True, Me.ParentForm)
            
        Catch ex As Exception
            Call ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the same filtered query as Nacist and sums it per rate and row for GrdSummary. Any
    ''' change to the filters in Nacist has to be repeated here, or the totals will not match the
    ''' entries shown.
    ''' </summary>
    Public Sub Nacist_Sumy()
       

        Try

            Dim Qry1 As String
            Dim Qry2 As String
            Dim Qry3 As String

            ' Same columns as in Nacist apart from the lock columns, which the totals do not use.
            Dim Qry = " SELECT   UCTO_DPH.ID,        " & _
                         "UCTO_DPH.ID_Doklad ,        " & _
                         "DOKLADY_CIS_Typy.Nazev + ' [' + DOKLADY_CIS_Druhy.Zkratka + '] ' + DOKLADY.Cislo_Dokladu as Vazba,        " & _
                         "v_KONTAKTY_Nazev.Nazev as Nazev_Firmy ,        " & _
                         "v_KONTAKTY_Nazev.DIC as DIC ,        " & _
                         "month(UCTO_DPH.Datum) as UCTMesic ,        " & _
                         "year(UCTO_DPH.Datum) as UCTRok,        " & _
                         "UCTO_DPH.Datum,        " & _
                         "UCTO_DPH.Zaklad ,        " & _
                         "UCTO_DPH.Dan ,        " & _
                         "UCTO_DPH_CIS_Sazby.Nazev as Sazba,        " & _
                         "UCTO_DPH.ID_Radek as Radek,        " & _
                         "UCTO_DPH_CIS_TypyPolozek.Nazev as TypVazby,         " & _
                         "DOKLADY_CIS_Typy.Nazev as TypDokladu ,        " & _
                         "DOKLADY_CIS_Druhy.Nazev as DruhDokladu ,        " & _
                         "Cislo_Dokladu,        " & _
                         "Cislo_Interni " & _
                         "FROM   UCTO_DPH   with (nolock)  " & _
                         "                                                                   " & _
                         "LEFT OUTER JOIN                                            DOKLADY with (nolock) ON UCTO_DPH.ID_Doklad=DOKLADY.ID                     LEFT OUTER JOIN                                            DOKLADY_CIS_Typy with (nolock) ON DOKLADY.ID_TypDokladu=DOKLADY_CIS_Typy.ID                     LEFT OUTER JOIN                                            DOKLADY_CIS_Druhy with (nolock) ON DOKLADY.ID_DruhDokladu=DOKLADY_CIS_Druhy.ID                     LEFT OUTER JOIN                                            v_KONTAKTY_Nazev with (nolock) ON DOKLADY.ID_Kontakt=v_KONTAKTY_Nazev.ID                                                                    " & _
                         "                    LEFT OUTER JOIN                                            UCTO_DPH_CIS_TypyPolozek with (nolock) ON UCTO_DPH_CIS_TypyPolozek.ID=UCTO_DPH.ID_Typ                     LEFT OUTER JOIN                                            UCTO_DPH_CIS_Sazby with (nolock) ON UCTO_DPH_CIS_Sazby.ID=UCTO_DPH.ID_Sazba " & _
                         "                                                                         "

            If Me.AxFindBar1.FilterDate = True Then
                Qry1 = "WHERE     Datum >=' " & Format(Me.AxFindBar1.FilterDateFrom, "dd.MM.yyyy") & " 00:00:00' AND " & _
                         "           Datum <=' " & Format(Me.AxFindBar1.FilterDateTo, "dd.MM.yyyy") & " 23:59:59' "

                Qry = "SELECT * from (" & Qry & ") DTBL1 " & Qry1
            End If

            If Me.AxFindBar1.UCTRokChecked = True Then
                Qry2 = "WHERE     UCTRok=" & Me.AxFindBar1.UCTRok

                Qry = "SELECT * from (" & Qry & ") DTBL1 " & Qry2
            End If

            If Me.AxFindBar1.UCTMesicChecked = True Then
                Qry3 = "WHERE     UCTMesic=" & Me.AxFindBar1.UCTMesic

                Qry = "SELECT * from (" & Qry & ") DTBL1 " & Qry3
            End If

            Qry = Me.AxFindBar1.SQL_GetTextQry(Qry)

            ' Groups by Sazba and Radek and sums base and tax. For example, two entries with the
            ' same rate on row 40, with bases 100 and 200, give one row with Zaklad 300. Rows are
            ' ordered by rate name.
            Qry = "SELECT  Radek,Sazba,SUM(Zaklad) as Zaklad, sum(Dan) as Dan   FROM( " & Qry & ") DTBL  " & _
                         "GROUP BY Sazba,Radek order by Sazba"


            Call GrdSummary.LoadDataAsync(Qry, True, Me.ParentForm)

        Catch ex As Exception
            Call ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    ''' <summary>
    ''' Sets up GrdItems each time the grid binds data: captions, alignment, widths, number formats
    ''' and footer sums.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GrdItems.InitializeLayout
        e.Layout.Override.CellClickAction = CellClickAction.RowSelect
        e.Layout.Override.SelectTypeRow = SelectType.Single

        e.Layout.Override.GroupByColumnsHidden = DefaultableBoolean.False
        e.Layout.Bands(0).ColHeaderLines = 2
        e.Layout.Bands(0).ColHeadersVisible = True
        e.Layout.Override.HeaderAppearance.TextHAlign = HAlign.Center
        e.Layout.Override.AllowRowFiltering = DefaultableBoolean.True


        ' Columns 0 to 2 are hidden by position, which relies on ID, ID_Doklad and Uzamceno being
        ' the first three columns of the query in Nacist.
        e.Layout.Bands(0).Columns(0).Hidden = True
        e.Layout.Bands(0).Columns(1).Hidden = True

        e.Layout.Bands(0).Columns(2).Hidden = True

        ' These columns stay in the data so the filter bar can search them, but they are not shown
        ' by default.
        e.Layout.Bands(0).Columns("TypDokladu").Hidden = True
        e.Layout.Bands(0).Columns("DruhDokladu").Hidden = True
        e.Layout.Bands(0).Columns("Cislo_Dokladu").Hidden = True
        e.Layout.Bands(0).Columns("Cislo_Interni").Hidden = True


        e.Layout.Bands(0).Columns("IkonaZamek").Header.Caption = ""

        e.Layout.Bands(0).Columns("UCTMesic").Header.Caption = "Měsíc"
        e.Layout.Bands(0).Columns("UCTRok").Header.Caption = "Rok"
        e.Layout.Bands(0).Columns("Datum").Header.Caption = "Datum"
        e.Layout.Bands(0).Columns("Zaklad").Header.Caption = "Základ"
        e.Layout.Bands(0).Columns("Dan").Header.Caption = "Daň"
        e.Layout.Bands(0).Columns("Sazba").Header.Caption = "Sazba"
        e.Layout.Bands(0).Columns("TypVazby").Header.Caption = "Typ vazby"
        e.Layout.Bands(0).Columns("Vazba").Header.Caption = "Vazba"
        e.Layout.Bands(0).Columns("Nazev_Firmy").Header.Caption = "Odběratel/dodavatel"
        e.Layout.Bands(0).Columns("DIC").Header.Caption = "DIČ"
        e.Layout.Bands(0).Columns("Radek").Header.Caption = "Řádek"

        e.Layout.Bands(0).Columns("TypDokladu").Header.Caption = "Typ" & vbNewLine & "dokladu"
        e.Layout.Bands(0).Columns("DruhDokladu").Header.Caption = "Druh" & vbNewLine & "dokladu"
        e.Layout.Bands(0).Columns("Cislo_Dokladu").Header.Caption = "Číslo" & vbNewLine & "dokladu"
        e.Layout.Bands(0).Columns("Cislo_Interni").Header.Caption = "Číslo" & vbNewLine & "interní"


        e.Layout.Bands(0).Columns("UCTMesic").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("UCTRok").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Datum").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Zaklad").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Dan").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Sazba").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("TypVazby").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Vazba").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left

        e.Layout.Bands(0).Columns("Vazba").CellAppearance.FontData.Bold = DefaultableBoolean.True
        e.Layout.Bands(0).Columns("Vazba").CellAppearance.FontData.Name = "Arial"

        ' The lock icon column is fixed at 25 pixels and takes no part in filtering or sorting,
        ' since it only holds an image.
        With e.Layout.Bands(0).Columns("IkonaZamek")
            .Width = 25
            .LockedWidth = True
            .MaxWidth = 25
            .MinWidth = 25

            .AutoSizeMode = ColumnAutoSizeMode.None
            .AllowRowFiltering = DefaultableBoolean.False
            .SortIndicator = SortIndicator.None
        End With

        e.Layout.Bands(0).Columns("UCTMesic").Width = 30
        e.Layout.Bands(0).Columns("UCTRok").Width = 30
        e.Layout.Bands(0).Columns("Datum").Width = 60
        e.Layout.Bands(0).Columns("Zaklad").Width = 70
        e.Layout.Bands(0).Columns("Dan").Width = 70
        ' Sazba takes whatever width is left after the fixed columns; for example, a grid 1200
        ' wide gives it 400. Grd_Resize repeats this arithmetic.
        e.Layout.Bands(0).Columns("Sazba").Width = Me.GrdItems.Width - 800
        e.Layout.Bands(0).Columns("TypVazby").Width = 100
        e.Layout.Bands(0).Columns("Vazba").Width = 170
        e.Layout.Bands(0).Columns("Radek").Width = 50
        e.Layout.Bands(0).Columns("Nazev_Firmy").Width = 100


        e.Layout.Bands(0).Columns("Datum").Format = "dd.MM.yyyy"
        ' The spaces in the pattern are literal characters, so they group digits in thousands in
        ' the display.
        e.Layout.Bands(0).Columns("Zaklad").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Dan").Format = "# ### ##0.00"

        ' Summaries are cleared first because this handler runs on every data bind and would
        ' otherwise add the keys "1" and "2" again.
        e.Layout.Bands(0).Summaries.Clear()
        e.Layout.Bands(0).Summaries.Add("1", SummaryType.Sum, e.Layout.Bands(0).Columns("Zaklad"), SummaryPosition.UseSummaryPositionColumn)
        e.Layout.Bands(0).Summaries.Add("2", SummaryType.Sum, e.Layout.Bands(0).Columns("Dan"), SummaryPosition.UseSummaryPositionColumn)

        e.Layout.Bands(0).Summaries(0).Appearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Summaries(1).Appearance.TextHAlign = Infragistics.Win.HAlign.Right

        ' Footer sums use the same grouping pattern as the cells they total.
        e.Layout.Bands(0).Summaries(0).DisplayFormat = "{0:# ### ##0.00}"
        e.Layout.Bands(0).Summaries(1).DisplayFormat = "{0:# ### ##0.00}"


        e.Layout.Bands(0).Override.BorderStyleSummaryFooter = UIElementBorderStyle.None
        e.Layout.Bands(0).Override.BorderStyleSummaryValue = UIElementBorderStyle.Dotted
        e.Layout.Bands(0).Override.BorderStyleSummaryFooterCaption = UIElementBorderStyle.None

        'Set vzhledu
        Me.AxFindBar1.LoadVzhled(GrdItems, "PREHLED_PLNENI_DPH_56498495_SDRTZEWR_25445")
    End Sub

    ''' <summary>
    ''' Runs for each row as it is bound. The shared "IsLocked" appearance is created once on first
    ''' use and reused for every locked row.
    ''' </summary>
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles GrdItems.InitializeRow
        Try
            If Not GrdItems.DisplayLayout.Appearances.Exists("IsLocked") Then
                Dim cell As New Infragistics.Win.Appearance("IsLocked")
                cell.Image = My.Resources.lock_16
                cell.BackColor = Color.LightCyan
                GrdItems.DisplayLayout.Appearances.Add(cell)
            End If
            ' Appending "" turns a NULL or DBNull Uzamceno into an empty string, which Val reads
            ' as 0, so only a value of 1 shows the lock. Any exception here is ignored so that one
            ' bad row does not stop the load.
            If Val(e.Row.Cells("Uzamceno").Value & "") = 1 Then
                e.Row.Cells("IkonaZamek").Appearance = GrdItems.DisplayLayout.Appearances("IsLocked")
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Layout for the totals grid, whose columns are Radek, Sazba, Zaklad and Dan from Nacist_Sumy.
    ''' </summary>
    Private Sub GrdInfo_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GrdSummary.InitializeLayout
        e.Layout.Override.CellClickAction = CellClickAction.RowSelect
        e.Layout.Override.SelectTypeRow = SelectType.Single

        e.Layout.Override.GroupByColumnsHidden = DefaultableBoolean.False
        e.Layout.Bands(0).ColHeaderLines = 2
        e.Layout.Bands(0).ColHeadersVisible = True
        e.Layout.Override.HeaderAppearance.TextHAlign = HAlign.Center
        e.Layout.Override.AllowRowFiltering = DefaultableBoolean.True


        GrdItems.DisplayLayout.Bands(0).Columns("IkonaZamek").Header.Caption = ""
        e.Layout.Bands(0).Columns("Zaklad").Header.Caption = "Základ" & vbNewLine & "DPH"
        e.Layout.Bands(0).Columns("Dan").Header.Caption = "DPH"
        e.Layout.Bands(0).Columns("Sazba").Header.Caption = "Členění" & vbNewLine & "DPH"
        e.Layout.Bands(0).Columns("Radek").Header.Caption = "Řádek" & vbNewLine & "DPH"

        e.Layout.Bands(0).Columns("Zaklad").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Dan").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Sazba").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left

        e.Layout.Bands(0).Columns("Zaklad").Width = 70
        e.Layout.Bands(0).Columns("Dan").Width = 70
        ' Sazba fills the width left by the three fixed columns; for example, a grid 400 wide
        ' gives it 210.
        e.Layout.Bands(0).Columns("Sazba").Width = Me.GrdSummary.Width - 190
        e.Layout.Bands(0).Columns("Radek").Width = 50

        e.Layout.Bands(0).Columns("Radek").CellAppearance.FontData.Bold = DefaultableBoolean.True
        e.Layout.Bands(0).Columns("Radek").CellAppearance.FontData.Name = "Arial"

        e.Layout.Bands(0).Columns("Zaklad").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Dan").Format = "# ### ##0.00"
    End Sub

    ''' <summary>
    ''' Double-clicking opens the first selected entry for editing. Edit fails with no row selected,
    ''' and this handler ignores that error.
    ''' </summary>
    Private Sub Grd_Ukoly_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdItems.DoubleClick
        Try
            Edit()
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Enables Edit and Delete only while a row is selected. It is called after mouse and key input
    ''' on the grid and after each load, because the selection may have changed or been cleared.
    ''' </summary>
    Private Sub Set_Tlacitka()
        If GrdItems.Selected.Rows.Count = 0 Then
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
        Else
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
        End If
    End Sub

    Private Sub Grd_Ukoly_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GrdItems.MouseUp
        Call Set_Tlacitka()
    End Sub

    Private Sub Grd_Ukoly_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GrdItems.KeyUp
        Call Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Dispatches toolbar buttons by their key. In VB only the first matching Case runs, and a key
    ''' with no Case does nothing.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "Add" : Call Add()
            Case "Edit" : Call Edit()
            Case "Delete" : Call Delete()

            ' Both "mn_Refresh" and "Aktualizovat" reload the journal with the current filters.
            Case "mn_Refresh" : Call Nacist()

            Case "Export"
                Call DataExporter.ExportGrid(GrdItems)

            Case "GenerovatDenik_Obdobi"

                Exit Sub

            Case "Predkontace_Ucetnich_Pohybu"

                Exit Sub


            Case "Aktualizovat"
                Call Me.Nacist()


            Case "Export"
                Call DataExporter.ExportGrid(GrdItems)


            Case "UctDoklad"

            Case "PrvDoklad"
                If Me.GrdItems.Selected.Rows.Count > 0 Then
                    ' Opens the source document of the first selected entry by its ID_Doklad, and
                    ' only when a row is selected.
                    Call Core.NETCore.Doklady.UniversalController.Open(Me.GrdItems.Selected.Rows(0).Cells("ID_Doklad").Value)
                End If

                'Tisky 
            Case "Tisk"
                Dim frmT As New Tisk_DPH_Volba

                Call FormManager.Show(frmT, Me)

            Case "Tools"
                Dim frmT As New FrmTools
                Call FormManager.Show(frmT, Me)


            Case "Tools_Differ_DPH_UCTO"
                ' The difference tool gets its period from the filter bar, which Nacist(year,
                ' month) keeps in step.
                Dim frmT1 As New frmRozdil_DPH_UCTO(Me.AxFindBar1.UCTRok, Me.AxFindBar1.UCTMesic)

                Call FormManager.Show(frmT1, Me)

        End Select
    End Sub

    ''' <summary>
    ''' Gets a new UCTO_DPH identifier from NewID and opens the entry dialog with True. The journal
    ''' is reloaded only when the dialog returns OK, and the dialog is disposed after either result.
    ''' </summary>
    Private Sub Add()
        Dim frmR As Add_PolozkaDPH = New Add_PolozkaDPH(NewID("UCTO_DPH"), True)

        If frmR.ShowDialog = DialogResult.OK Then
            Call Nacist()
        End If
        frmR.Dispose()

    End Sub

    Private Sub Edit()
        ' Needs at least one selected row, because Rows(0) is read directly; the toolbar's Edit
        ' button is disabled by Set_Tlacitka when nothing is selected. The dialog gets the entry's
        ' ID with False.
        Dim frmR As Add_PolozkaDPH = New Add_PolozkaDPH(Me.GrdItems.Selected.Rows(0).Cells("ID").Value, False)
        If frmR.ShowDialog = DialogResult.OK Then
            Call Nacist()
        End If
        frmR.Dispose()
    End Sub

    ''' <summary>
    ''' After a Yes answer, sends one DELETE per selected row over the current ADO connection, then
    ''' reloads once at the end so the grid and the totals show the result.
    ''' </summary>
    Private Sub Delete()
        If MsgBoxTranslated("Opravdu odstranit vybrané položky deníku DPH?", MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
            Dim J As Integer, rs_Mzdy As New ADODB.Recordset

            For J = 0 To GrdItems.Selected.Rows.Count - 1
                ' CInt turns the grid's ID value into an integer before it is put into the
                ' statement text.
                rs_Mzdy.Open("DELETE UCTO_DPH WHERE ID=" & CInt(GrdItems.Selected.Rows(J).Cells("ID").Value), Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1)
            Next
            rs_Mzdy = Nothing
            Call Nacist()
        End If
    End Sub

    ''' <summary>
    ''' Running a search in the filter bar reloads the grid with the new criteria.
    ''' </summary>
    Private Sub AxFindBar1_Find(ByVal e As Core.AXFindBar.FindEventRaiseBy) Handles AxFindBar1.Find
        Call Nacist()
    End Sub

    ''' <summary>
    ''' Repeats the column widths from Grd_InitializeLayout so that Sazba keeps filling the width
    ''' left over. Errors are ignored, for example when the band does not yet have these columns
    ''' before the first load.
    ''' </summary>
    Private Sub Grd_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdItems.Resize
        Try
            GrdItems.DisplayLayout.Bands(0).Columns("UCTMesic").Width = 30
            GrdItems.DisplayLayout.Bands(0).Columns("UCTRok").Width = 30
            GrdItems.DisplayLayout.Bands(0).Columns("Datum").Width = 60
            GrdItems.DisplayLayout.Bands(0).Columns("Zaklad").Width = 70
            GrdItems.DisplayLayout.Bands(0).Columns("Dan").Width = 70
            GrdItems.DisplayLayout.Bands(0).Columns("Sazba").Width = Me.GrdItems.Width - 800
            GrdItems.DisplayLayout.Bands(0).Columns("TypVazby").Width = 100
            GrdItems.DisplayLayout.Bands(0).Columns("Vazba").Width = 170
            GrdItems.DisplayLayout.Bands(0).Columns("Radek").Width = 50
            GrdItems.DisplayLayout.Bands(0).Columns("Nazev_Firmy").Width = 100
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The filter bar and dock panels are disabled while the grid loads, so a new query cannot
    ''' start before the current one has finished.
    ''' </summary>
    Private Sub Grd_OnAsyncLoadStart() Handles GrdItems.OnAsyncLoadStart
        UltraDockManager1.Enabled = False
        AxFindBar1.Enabled = False
    End Sub

    ''' <summary>
    ''' Unlocks the UI, updates the buttons for the new selection, and only then reloads the totals,
    ''' so the two queries against the grids run one after the other.
    ''' </summary>
    Private Sub Grd_OnAsyncLoadEnd() Handles GrdItems.OnAsyncLoadEnd
        UltraDockManager1.Enabled = True
        Me.AxFindBar1.Enabled = True
        Set_Tlacitka()
        'Refresh summary
        Call Me.Nacist_Sumy()
    End Sub

    Private Sub GrdInfo_OnAsyncLoadEnd() Handles GrdSummary.OnAsyncLoadEnd

    End Sub

    Private Sub GrdInfo_OnAsyncLoadStart() Handles GrdSummary.OnAsyncLoadStart

    End Sub

    ''' <summary>
    ''' The first Init_FindBar argument lists searchable columns as alias:caption pairs separated by
    ''' semicolons; each alias must exist in the query built by Nacist. The date filter is set to
    ''' work on the Datum column.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        Me.AxFindBar1.Init_FindBar("Vazba:Vazba na prvotní doklad;" & _
                                   "TypDokladu:Typ dokladu;" & _
                                   "DruhDokladu:Druh dokladu;" & _
                                   "Cislo_Dokladu:Číslo dokladu;" & _
                                   "Cislo_Interni:Interní číslo (přijaté doklady)", _
                                   "<ALL>", _
                                   "Datum:DUZP", _
                                       "Datum")

    End Sub

End Class
