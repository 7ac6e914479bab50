' Charts the average purchase price per month over a recent window of months, either for a product
' within a warehouse or for a single stock card. Each parameterised Nacist overload stores its
' IDs, resets the other mode's IDs to -1 and calls the parameterless Nacist. That method builds a
' month table from the IButtonOption1 selection, picks the query by which ID is set, fills a
' DataTable and binds it to UC1. The ID fields and the Loaded flag are shared state, and the two
' event handlers reload only after an overload has completed a load.
Imports Ixleza.Controls
Imports System.Data.SqlClient
Imports Infragistics.UltraChart.Shared.Styles
Imports Core.NETCore
Imports Core.NETCore.UI
Imports Core.NETCore.WorldRegions
Imports System.Reflection

Public Class ctlStockItemPriceHistoryChart

    ''' <summary>
    ''' A value of -1 means unset. Product mode uses iIDProdukt and iIDSklad, and card mode uses
    ''' iIDSkladKarta; each overload resets the other mode's fields.
    ''' </summary>
    Private iIDProdukt As Integer = -1
    Private iIDSklad As Integer = -1
    Private iIDSkladKarta As Integer = -1
    Private Loaded As Boolean = False

    ''' <summary>
    ''' Načte graf pro daný produkt
    ''' </summary>
    Public Sub Nacist(ByVal IDProdukt As Integer, ByVal IDSklad As Integer)

        'Uložím do proměnné
        iIDProdukt = IDProdukt
        iIDSklad = IDSklad

        ' Clearing the card ID leaves the product branch as the only one the parameterless Nacist
        ' can take.
        iIDSkladKarta = -1

        'Načti
        If (iIDProdukt = -1) Then
            Loaded = False
            ' No query runs, so only the no-data placeholder is shown.
            IChartProgress1.ShowNoData()
            Exit Sub
        End If
        Nacist()
        ' Loaded is set only after a real load. An ID of -1 clears the flag and returns early.
        Loaded = True
    End Sub

    ''' <summary>
    ''' Načte graf pro danou skladovou kartu
    ''' </summary>
    Public Sub Nacist(ByVal IDSkladKarta As Integer)

        'Uložím do proměnné
        iIDProdukt = -1
        ' The product branch is tested first in the parameterless Nacist, so a leftover product ID
        ' would override the card without this reset.
        iIDSklad = -1

        Me.iIDSkladKarta = IDSkladKarta

        'Načti
        If (IDSkladKarta = -1) Then
            Loaded = False
            IChartProgress1.ShowNoData()
            Exit Sub
        End If
        Nacist()
        Loaded = True
    End Sub

    ''' <summary>
    ''' Načti data
    ''' </summary>
    Public Sub Nacist()

        Try
            Dim PeriodsTBL As String = ""
            ' The default of 24 also covers CheckedIndex 0 and any index outside 1 to 3.
            Dim Periods As Integer = 24

            Select Case Me.IButtonOption1.CheckedIndex
                Case 1
                    Periods = 12
                Case 2
                    Periods = 24
                Case 3
                    Periods = 36
            End Select


            ' Months are counted back from the current month, so the current month is never
            ' included. If the current month is 3 of year Y with 12 periods, i=1 gives Y.02 and
            ' i=12 gives (Y-1).03.
            For i As Integer = 1 To Periods
                Dim dtPeriod As DateTime
                dtPeriod = Now.AddMonths(i * -1)
                If PeriodsTBL.Length = 0 Then
                    ' Zero-padding the month makes the text "YYYY.MM" sort chronologically in
                    ' ORDER BY PeriodName. Each month becomes a literal one-row SELECT, and UNION
                    ' joins them into one table.
                    PeriodsTBL += "SELECT  '" & dtPeriod.Year & "." & Format(dtPeriod.Month, "#00") & "' as PeriodName, " & dtPeriod.Year & " as Rok, " & dtPeriod.Month & " as Mesic "
                Else
                    PeriodsTBL += "UNION SELECT  '" & dtPeriod.Year & "." & Format(dtPeriod.Month, "#00") & "' as PeriodName, " & dtPeriod.Year & " as Rok, " & dtPeriod.Month & " as Mesic "
                End If
            Next

            ' The wrapped text is a derived table aliased Period that both queries join on Rok and
            ' Mesic.
            PeriodsTBL = "(" + PeriodsTBL + ") as Period "


            Dim SQL As String = ""

            If iIDProdukt <> -1 Then
                ' Averages Cena_MJ_Nakupni per calendar month of receipts with ID_Typ = 1, over
                ' every product whose ID_Parent matches and cards in the chosen warehouse. Only
                ' months in Period are returned, and the Cena filter drops months without
                ' purchases, so gaps are skipped rather than plotted as zero.
                SQL = "SELECT" & _
                "		Period.PeriodName as Obdobi, " & _
                "			DTBL.Cena" & _
                " FROM		" & PeriodsTBL & " " & _
                "			LEFT JOIN" & _
                "	( " & _
                "                 SELECT     Avg(Cena_MJ_Nakupni) as Cena , " & _
                "	        Month(DOKLADY_Prijemky.Datum ) as Mesic, " & _
                "	        Year(DOKLADY_Prijemky.Datum ) as Rok  " & _
                "                                                                  FROM		DOKLADY_Polozky with (nolock) " & _
                "           INNER JOIN " & _
                "	        DOKLADY_Prijemky with (nolock) ON DOKLADY_Polozky.ID_Prijemka=DOKLADY_Prijemky.ID  " & _
                "           INNER JOIN " & _
                "	        SKLAD_Karty with (nolock) ON DOKLADY_Polozky.ID_SkladKarta=SKLAD_Karty.ID" & _
                "           INNER JOIN " & _
                "	        SKLAD_Produkty with (nolock) ON SKLAD_Produkty.ID=SKLAD_Karty.ID_Produkt" & _
                "           INNER JOIN " & _
                "	        SYSTEM_Kontakty with (nolock) ON SKLAD_Produkty.ID_Dodavatel=SYSTEM_Kontakty.ID" & _
                "           INNER JOIN " & _
                "	        v_KONTAKTY_Nazev with (nolock) ON SKLAD_Produkty.ID_Dodavatel=v_KONTAKTY_Nazev.ID" & _
                "           WHERE      SKLAD_Produkty.ID_Parent = " & iIDProdukt & " And DOKLADY_Prijemky.ID_Typ = 1 And SKLAD_Karty.ID_Sklad = " & iIDSklad & "  " & _
                "GROUP BY	Month(DOKLADY_Prijemky.Datum),Year(DOKLADY_Prijemky.Datum) " & _
                "			) DTBL ON Period.Rok=DTBL.Rok and Period.Mesic=DTBL.Mesic" & _
                " WHERE		DTBL.Cena is not null" & _
                " ORDER BY	Period.PeriodName  "
            ElseIf iIDSkladKarta <> -1 Then
                ' Same shape as the product query, but it is filtered to one stock card with no
                ' warehouse condition.
                SQL = "SELECT" & _
                    "		Period.PeriodName as Obdobi, " & _
                    "			DTBL.Cena" & _
                    " FROM		" & PeriodsTBL & " " & _
                    "			LEFT JOIN" & _
                    "				(" & _
                    "                  SELECT     avg(Cena_MJ_Nakupni) as Cena , " & _
                    "	        Month(DOKLADY_Prijemky.Datum ) as Mesic, " & _
                    "	        Year(DOKLADY_Prijemky.Datum ) as Rok" & _
                    " FROM		DOKLADY_Polozky " & _
                    "           INNER JOIN " & _
                    "	        DOKLADY_Prijemky ON DOKLADY_Polozky.ID_Prijemka=DOKLADY_Prijemky.ID  " & _
                    "           INNER JOIN " & _
                    "	        SKLAD_Karty ON DOKLADY_Polozky.ID_SkladKarta=SKLAD_Karty.ID" & _
                    "           INNER JOIN " & _
                    "	        SKLAD_Produkty ON SKLAD_Produkty.ID=SKLAD_Karty.ID_Produkt" & _
                    "           INNER JOIN " & _
                    "	        SYSTEM_Kontakty ON SKLAD_Produkty.ID_Dodavatel=SYSTEM_Kontakty.ID" & _
                    "           INNER JOIN " & _
                    "	        v_KONTAKTY_Nazev ON SKLAD_Produkty.ID_Dodavatel=v_KONTAKTY_Nazev.ID" & _
                    "           WHERE      SKLAD_Karty.ID=" & iIDSkladKarta & " And DOKLADY_Prijemky.ID_Typ = 1" & _
                    " GROUP BY	Month(DOKLADY_Prijemky.Datum),Year(DOKLADY_Prijemky.Datum) " & _
                    "			) DTBL ON Period.Rok=DTBL.Rok and Period.Mesic=DTBL.Mesic" & _
                    " WHERE		DTBL.Cena is not null" & _
                    " ORDER BY	Period.PeriodName  "
            End If

            ' Previous data is cleared before rebinding so an empty result does not leave the old
            ' line on screen.
            UC1.ResetData()
            UC1.DataSource = Nothing

            'Načti data
            Dim Dt As New DataTable
            Dim Da As New SqlClient.SqlDataAdapter(SQL, Database.Connection)
            Da.Fill(Dt)

            ' An empty result shows the placeholder, but the chart is still configured and bound
            ' below.
            If Dt.Rows.Count = 0 Then
                IChartProgress1.ShowNoData()
            Else
                IChartProgress1.Hide()
            End If

            ' A two-colour custom palette only takes effect together with the CustomSkin model
            ' style.
            Dim c() As System.Drawing.Color = {Color.CornflowerBlue, Color.Crimson}
            UC1.ColorModel.CustomPalette = c
            UC1.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomSkin
            UC1.Legend.DataAssociation = ChartTypeData.ColumnData
            UC1.Legend.Location = LegendLocation.Top
            UC1.Legend.BorderStyle = LineDrawStyle.Dash
            UC1.Legend.BorderThickness = 0
            UC1.Tooltips.Format = TooltipStyle.LabelPlusDataValue
            UC1.Legend.SpanPercentage = 20
            UC1.Legend.Visible = False
            UC1.TitleTop.Visible = True
            ' The title carries the abbreviation of the current currency.
            UC1.TitleTop.Text = "Cena (" + Currency.Currency.Zkratka + ")"
            UC1.LineChart.Thickness = 3

            UC1.Axis.Y.RangeType = AxisRangeType.Automatic

            UC1.DataSource = Dt
            UC1.BorderStyle = BorderStyle.None
            UC1.Data.SwapRowsAndColumns = True
            UC1.DataBind()
            UC1.BorderStyle = BorderStyle.None

            UC1.Border.Thickness = 0

        Catch ex As Exception
            ' Any failure in the query or binding is passed to ErrorHandler. A failure after the
            ' reset leaves UC1 without a data source.
            ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
        End Try

    End Sub

    ''' <summary>
    ''' Reloads with the stored IDs, but only once an overload has completed a load.
    ''' </summary>
    Private Sub chkOstatniDodavatele_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkOstatniDodavatele.CheckedChanged
        'Načti
        If Loaded = False Then Exit Sub
        Nacist()
    End Sub

    ''' <summary>
    ''' Changing the period option re-runs the query with the new window length.
    ''' </summary>
    Private Sub IButtonOption1_CheckChanged(ByVal Index As Integer) Handles IButtonOption1.CheckChanged
        If Loaded = False Then Exit Sub
        Nacist()
    End Sub
End Class
