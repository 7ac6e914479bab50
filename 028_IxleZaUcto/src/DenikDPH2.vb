' Shows a VAT ledger in a grid, one row per VAT line, rate and document, with date, year and month
' filters taken from the find bar. Nacist builds the SQL text and starts an asynchronous grid
' load. The grid's layout handler then hides, orders, captions and formats the columns and adds
' total rows. Reloads are triggered by the toolbar, the find bar and the date-kind combo. The load
' start and end events lock the find bar and toolbar while a load runs.
Imports Core.NETCore.UI
Imports Core.NETCore
Public Class DenikDPH2


    ''' <summary>
    ''' Builds the query in layers: a grouped base query, then one wrapping SELECT per active
    ''' filter, then the find bar's own processing, then ORDER BY. ComboDatum index 0 filters and
    ''' sorts on the tax-point date (DUZP) and index 1 on the document date (Datum). Any exception
    ''' is passed to the shared error handler.
    ''' </summary>
    Sub Nacist()
        Try
            Dim str As String
            Dim DatumPohybu As String
            Dim DatumPohybu_3 As String
            Dim DatumPohybu_4 As String

            ' Sums VAT base and tax per rate, document and VAT line (ID_Radek). Dan and Dan2 are
            ' both sums of UCTO_DPH.Dan. The Polozky subquery takes the highest ID_Doklad_2 per
            ' document to find one original document number. The select-list order matters because
            ' the grid hides columns 1 and 2 by index, which are ID_TypDokladu and ID_DruhDokladu
            ' here.
            str = "SELECT  SYSTEM_Kontakty.DIC_2, DOKLADY.ID_TypDokladu,DOKLADY.ID_DruhDokladu, UCTO_DPH.Sazba,DOKLADY.datum, DOKLADY.Datum_ZdanPlneni as DUZP, sum(UCTO_DPH.Zaklad) as Zaklad,sum (UCTO_DPH.Dan) as Dan, sum (UCTO_DPH.Dan) as Dan2, DOKLADY.Cislo_Dokladu,  DOKLADY.Cislo_Interni, DOKLADY_CIS_Typy.Nazev as TypDokladu,  DOKLADY_CIS_Druhy.Nazev as DruhDokladu,DokladyPuvodni.Cislo_Dokladu as PuvodniDoklad, a_Ciselnik_CIS_SkupinyStatu.Nazev as Lokace, UCTO_DPH.ID_Radek as Radek " & _
                  "FROM UCTO_DPH with (nolock) " & _
                  "Left Join DOKLADY  with (nolock) ON DOKLADY.ID=UCTO_DPH.ID_Doklad " & _
                  "Left Join DOKLADY_CIS_Typy ON DOKLADY.ID_TypDokladu=DOKLADY_CIS_Typy.ID " & _
                  "Left Join DOKLADY_CIS_Druhy ON DOKLADY.ID_DruhDokladu=DOKLADY_CIS_Druhy.ID " & _
                  "Left Join (SELECT Max(ID_Doklad_2) as IDDoklad2, ID_Doklad FROM DOKLADY_Polozky with (nolock) GROUP BY ID_Doklad) Polozky ON Polozky.ID_Doklad=DOKLADY.ID " & _
                  "Left Join DOKLADY DokladyPuvodni with (nolock) ON DokladyPuvodni.ID=Polozky.IDDoklad2 " & _
                  "Left Join SYSTEM_Kontakty with (nolock) ON DOKLADY.ID_Kontakt = SYSTEM_Kontakty.ID " & _
                  "LEFT JOIN a_Ciselnik_Staty_Skupiny with (nolock) ON SYSTEM_Kontakty.Stat=a_Ciselnik_Staty_Skupiny.ID_Stat Left Join a_Ciselnik_CIS_SkupinyStatu with (nolock) ON a_Ciselnik_CIS_SkupinyStatu.ID=a_Ciselnik_Staty_Skupiny.ID_Skupina " & _
                  "GROUP BY UCTO_DPH.Sazba, DOKLADY.Cislo_Dokladu, DOKLADY.Cislo_Interni, DOKLADY_CIS_Typy.Nazev,DOKLADY_CIS_Druhy.Nazev, DokladyPuvodni.Cislo_Dokladu,SYSTEM_Kontakty.DIC_2,DOKLADY.Datum, DOKLADY.Datum_ZdanPlneni,  DOKLADY.ID_TypDokladu, DOKLADY.ID_DruhDokladu, a_Ciselnik_CIS_SkupinyStatu.Nazev, UCTO_DPH.ID_Radek "


            DatumPohybu = ""

            ' The filter must wrap the base query as derived table DTBL1 because WHERE cannot use
            ' the DUZP alias on the level where it is defined. If the combo index is neither 0 nor
            ' 1, DatumPohybu stays empty and the wrap adds no condition.
            If AxFindBar1.FilterDate Then
                Select Case ComboDatum.SelectedIndex
                    Case 0
                        DatumPohybu = "WHERE     DUZP >=' " & Format(AxFindBar1.FilterDateFrom, "dd.MM.yyyy") + " 00:00:00' AND            DUZP <=' " & Format(AxFindBar1.FilterDateTo, "dd.MM.yyyy") & " 23:59:59' "
                    Case 1
                        DatumPohybu = "WHERE     Datum >=' " & Format(AxFindBar1.FilterDateFrom, "dd.MM.yyyy") + " 00:00:00' AND            Datum <=' " & Format(AxFindBar1.FilterDateTo, "dd.MM.yyyy") & " 23:59:59' "
                End Select

                str = "SELECT * " & _
                        "from (" & str & ") DTBL1 " & _
                DatumPohybu

            End If


            DatumPohybu_3 = ""

            ' Each active filter nests the previous query one level deeper, so the date range,
            ' year and month conditions combine with AND. The year from the find bar is appended
            ' as is, with no quoting.
            If AxFindBar1.UCTRokChecked = True Then

                Select Case ComboDatum.SelectedIndex
                    Case 0
                        DatumPohybu_3 = "WHERE     Year(DUZP) =" & AxFindBar1.UCTRok
                    Case 1
                        DatumPohybu_3 = "WHERE     Year(Datum) =" & AxFindBar1.UCTRok
                End Select

                str = "SELECT * " & _
                        "from (" & str & ") DTBL1 " & _
                DatumPohybu_3

            End If

            DatumPohybu_4 = ""

            ' The month filter works on its own, so with the year unchecked, month 3 gives "WHERE
            ' Month(DUZP)=3" and matches March of every year.
            If AxFindBar1.UCTMesicChecked = True Then

                Select Case ComboDatum.SelectedIndex
                    Case 0
                        DatumPohybu_4 = "WHERE     Month(DUZP)=" & AxFindBar1.UCTMesic
                    Case 1
                        DatumPohybu_4 = "WHERE     Month(Datum)=" & AxFindBar1.UCTMesic
                End Select


                str = "SELECT * " & _
                        "from (" & str & ") DTBL1 " & _
                DatumPohybu_4


            End If
            ' The find bar processes the query text after the date filters are applied and before
            ' the sort order is added.
            str = AxFindBar1.SQL_GetTextQry(str)

            ' ORDER BY is appended last so it applies to the outermost SELECT. With no filters, it
            ' sorts the base query directly by its DUZP alias.
            Select Case ComboDatum.SelectedIndex
                Case 0
                    str = str + "  ORDER BY DUZP Desc"
                Case 1
                    str = str + "  ORDER BY Datum Desc"
            End Select


            ' The load runs asynchronously, so the grid's load start and end events fire around
            ' it.
            Grd.LoadDataAsync(str, True, Me.ParentForm)


        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Applies on every layout initialisation. Columns are addressed by name, except for the two
    ''' hidden ones, which are addressed by index.
    ''' </summary>
    Private Sub Grd_Ukoly_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        e.Layout.Override.GroupByColumnsHidden = Infragistics.Win.DefaultableBoolean.False
        e.Layout.Bands(0).ColHeaderLines = 2
        e.Layout.Bands(0).ColHeadersVisible = True
        e.Layout.Override.HeaderAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True

        Grd.DisplayLayout.Bands(0).Columns(1).Hidden = True
        Grd.DisplayLayout.Bands(0).Columns(2).Hidden = True

        Grd.DisplayLayout.Bands(0).Columns("DIC_2").Header.VisiblePosition = 3
        Grd.DisplayLayout.Bands(0).Columns("Cislo_Dokladu").Header.VisiblePosition = 4
        Grd.DisplayLayout.Bands(0).Columns("Cislo_Interni").Header.VisiblePosition = 5
        Grd.DisplayLayout.Bands(0).Columns("Zaklad").Header.VisiblePosition = 6
        Grd.DisplayLayout.Bands(0).Columns("Dan").Header.VisiblePosition = 7
        Grd.DisplayLayout.Bands(0).Columns("Dan2").Header.VisiblePosition = 8
        Grd.DisplayLayout.Bands(0).Columns("Sazba").Header.VisiblePosition = 9
        Grd.DisplayLayout.Bands(0).Columns("Lokace").Header.VisiblePosition = 10
        Grd.DisplayLayout.Bands(0).Columns("Radek").Header.VisiblePosition = 11

        Grd.DisplayLayout.Bands(0).Columns("DIC_2").Header.Caption = "DIČ"
        Grd.DisplayLayout.Bands(0).Columns("Zaklad").Header.Caption = "Základ"
        Grd.DisplayLayout.Bands(0).Columns("Dan").Header.Caption = "Daň"
        Grd.DisplayLayout.Bands(0).Columns("Dan2").Header.Caption = "Odpocitatelna daň"
        Grd.DisplayLayout.Bands(0).Columns("Sazba").Header.Caption = "Sazba"
        Grd.DisplayLayout.Bands(0).Columns("Cislo_Dokladu").Header.Caption = "Číslo" & vbCrLf & "dokladu"
        Grd.DisplayLayout.Bands(0).Columns("Cislo_Interni").Header.Caption = "Číslo" & vbCrLf & "interní"
        Grd.DisplayLayout.Bands(0).Columns("PuvodniDoklad").Header.Caption = "Číslo" & vbCrLf & "původního dokladu "
        Grd.DisplayLayout.Bands(0).Columns("Lokace").Header.Caption = "Lokace"
        Grd.DisplayLayout.Bands(0).Columns("Radek").Header.Caption = "Řádek"

        Grd.DisplayLayout.Bands(0).Columns("Zaklad").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        Grd.DisplayLayout.Bands(0).Columns("Dan").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        Grd.DisplayLayout.Bands(0).Columns("Dan2").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        ' The en-US culture gives the amount columns a dot as decimal separator. The spaces in the
        ' pattern are literal characters between the digit groups.
        Dim culture As System.Globalization.CultureInfo = System.Globalization.CultureInfo.CreateSpecificCulture("en-US")
        Grd.DisplayLayout.Bands(0).Columns("Datum").Format = "dd.MM.yyyy"
        Grd.DisplayLayout.Bands(0).Columns("DUZP").Format = "dd.MM.yyyy"
        Grd.DisplayLayout.Bands(0).Columns("Zaklad").FormatInfo = culture
        Grd.DisplayLayout.Bands(0).Columns("Zaklad").Format = "# ### ##0.00"
        Grd.DisplayLayout.Bands(0).Columns("Dan").FormatInfo = culture
        Grd.DisplayLayout.Bands(0).Columns("Dan").Format = "# ### ##0.00"
        Grd.DisplayLayout.Bands(0).Columns("Dan2").FormatInfo = culture
        Grd.DisplayLayout.Bands(0).Columns("Dan2").Format = "# ### ##0.00"

        ' Clearing first keeps the three total rows from piling up on repeated layout
        ' initialisation. Because they are added in this order, indexes 0, 1 and 2 below refer to
        ' the Zaklad, Dan and Dan2 totals.
        Grd.DisplayLayout.Bands(0).Summaries.Clear()
        Grd.DisplayLayout.Bands(0).Summaries.Add("1", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Grd.DisplayLayout.Bands(0).Columns("Zaklad"), Infragistics.Win.UltraWinGrid.SummaryPosition.Right)
        Grd.DisplayLayout.Bands(0).Summaries.Add("2", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Grd.DisplayLayout.Bands(0).Columns("Dan"), Infragistics.Win.UltraWinGrid.SummaryPosition.Right)
        Grd.DisplayLayout.Bands(0).Summaries.Add("3", Infragistics.Win.UltraWinGrid.SummaryType.Sum, Grd.DisplayLayout.Bands(0).Columns("Dan2"), Infragistics.Win.UltraWinGrid.SummaryPosition.Right)

        Grd.DisplayLayout.Bands(0).Summaries(0).Appearance.TextHAlign = Infragistics.Win.HAlign.Right
        Grd.DisplayLayout.Bands(0).Summaries(1).Appearance.TextHAlign = Infragistics.Win.HAlign.Right
        Grd.DisplayLayout.Bands(0).Summaries(2).Appearance.TextHAlign = Infragistics.Win.HAlign.Right
        Grd.DisplayLayout.Bands(0).Summaries(0).DisplayFormat = "{0:# ### ##0.00}"
        Grd.DisplayLayout.Bands(0).Summaries(1).DisplayFormat = "{0:# ### ##0.00}"
        Grd.DisplayLayout.Bands(0).Summaries(2).DisplayFormat = "{0:# ### ##0.00}"
        Grd.DisplayLayout.Bands(0).Override.BorderStyleSummaryFooter = Infragistics.Win.UIElementBorderStyle.None
        Grd.DisplayLayout.Bands(0).Override.BorderStyleSummaryValue = Infragistics.Win.UIElementBorderStyle.Dotted
        Grd.DisplayLayout.Bands(0).Override.BorderStyleSummaryFooterCaption = Infragistics.Win.UIElementBorderStyle.None

        ' Called after all the defaults above, with the grid and a fixed key for this view.
        AxFindBar1.LoadVzhled(Grd, "PREHLED_PLNENI_DPH_56498495_SDRTZEWR_245")

    End Sub

    ''' <summary>
    ''' "Aktualizovat" rebuilds and reloads the query. "Export" passes the current grid to the
    ''' shared exporter.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick

        Select Case e.Tool.Key
            Case "Aktualizovat"
                Nacist()
            Case "Export"
                Core.NETCore.Exporting.DataExporter.ExportGrid(Grd)
        End Select

    End Sub
    Private Sub AxFindBar1_Find(ByVal e As Core.AXFindBar.FindEventRaiseBy) Handles AxFindBar1.Find
        Nacist()
    End Sub

    ''' <summary>
    ''' The find bar's year and month are preset to the current ones. Setting ComboDatum to index 0
    ''' raises SelectedIndexChanged if the index was not already 0, which runs the first Nacist
    ''' during construction.
    ''' </summary>
    Public Sub New()

        ' Toto volání je vyžadováno návrhářem.
        InitializeComponent()

        ' Přidejte všechny inicializace po volání InitializeComponent().
        AxFindBar1.UCTRok = Now.Year
        AxFindBar1.UCTMesic = Now.Month


        ComboDatum.SelectedIndex = 0
    End Sub


    ''' <summary>
    ''' Re-enables the controls that were locked when the load started.
    ''' </summary>
    Private Sub Grd_OnAsyncLoadEnd() Handles Grd.OnAsyncLoadEnd
        AxFindBar1.Enabled = True
        UltraToolbarsManager1.Enabled = True
    End Sub

    ''' <summary>
    ''' Disables the find bar and toolbar so that no second load can be started from them while this
    ''' one runs.
    ''' </summary>
    Private Sub Grd_OnAsyncLoadStart() Handles Grd.OnAsyncLoadStart
        AxFindBar1.Enabled = False
        UltraToolbarsManager1.Enabled = False
    End Sub


    ''' <summary>
    ''' Switching between the tax-point date and the document date reloads at once, because the
    ''' filters and the sort order depend on the selected index.
    ''' </summary>
    Private Sub ComboDatum_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboDatum.SelectedIndexChanged
        Nacist()
    End Sub
End Class
