' Builds a customer turnover table split by brand for chosen years and months. The constructor
' fills the year list from the date range of DOKLADY_Prijemky and the month list with 1 to 12.
' Checking years or months runs LoadBrands, which sums turnover per brand for that period on a
' BackgroundWorker and fills lstBrands with brand names and a generated tag for each. The start
' button checks the selection and calls Create, which builds one SQL statement with a column per
' year, month and brand plus a total per year and month, then binds it to Grd. InitializeLayout
' groups and captions those columns using keys built the same way.
Imports System.ComponentModel
Imports System.Reflection
Imports System.Windows.Forms.Application
Imports System.Windows.Forms.Cursor
Imports Core.NETCore.Database
Imports Core.NETCore.Exporting
Imports Core.NETCore.Partneri
Imports Core.NETCore.UI
Imports Core.NETCore.UserInterface
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Ixleza.Controls.UI

Public Class frmAC_BrandsToPartners

    ''' <summary>
    ''' Fills the year and month lists before SetButtons runs, so both tools start disabled while
    ''' the grid has no rows.
    ''' </summary>
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Nacist()
        SetButtons()
    End Sub

    ''' <summary>
    ''' Returns the year of the latest DOKLADY_Prijemky date. When the table has no rows the scalar
    ''' is DBNull, which becomes "" after concatenation, and Val("") gives 0. On an exception the
    ''' current year is returned instead.
    ''' </summary>
    Private Function MaxSystemYear() As Integer
        Dim cm As New SqlClient.SqlCommand
        Try
            cm.CommandText = "select Year(Max(Datum)) FROM DOKLADY_Prijemky with (nolock) "
            cm.Connection = Connection
            Return Val(cm.ExecuteScalar() & "")
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod())
            Return Now.Year
        Finally
            Core.NETCore.Database.Close(cm)
        End Try
    End Function

    ''' <summary>
    ''' Mirror of MaxSystemYear for the earliest date, with the same 0 result on an empty table and
    ''' the current year on error.
    ''' </summary>
    Private Function MinSystemYear() As Integer
        Dim cm As New SqlClient.SqlCommand
        Try
            cm.CommandText = "select Year(Min(Datum)) FROM DOKLADY_Prijemky with (nolock) "
            cm.Connection = Connection
            Return Val(cm.ExecuteScalar() & "")
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod())
            Return Now.Year
        Finally
            Core.NETCore.Database.Close(cm)
        End Try
    End Function

    ''' <summary>
    ''' Rebuilds both period lists. Year items are keyed "Y_&lt;year&gt;" and month items
    ''' "M_&lt;n&gt;", and Tag holds the plain number that every query and column key reads back.
    ''' </summary>
    Private Sub Nacist()
        lstRok.Groups.Clear()
        lstRok.Items.Clear()
        lstRok.ViewSettingsDetails.ImageSize = System.Drawing.Size.Empty
        Dim lv As Infragistics.Win.UltraWinListView.UltraListViewItem

        lstMesic.Items.Clear()
        lstMesic.ViewSettingsDetails.ImageSize = System.Drawing.Size.Empty
        Dim lvi As Infragistics.Win.UltraWinListView.UltraListViewItem
        Dim r As Integer = MinSystemYear()
        Dim Rok As Integer

        ' One item per year from the earliest to the latest receipt year, inclusive. For example,
        ' with 2021 and 2023 the list gets 2021, 2022 and 2023.
        For Rok = r To MaxSystemYear()
            lv = New Infragistics.Win.UltraWinListView.UltraListViewItem("Y_" & Rok)
            lv.Value = Rok
            lv.Tag = Rok
            lstRok.Items.Add(lv)
        Next
        For i As Integer = 1 To 12
            lvi = New Infragistics.Win.UltraWinListView.UltraListViewItem("M_" & i)
            ' After the year loop, Rok is one past the last year. Only the month name is taken
            ' from that date, so the year does not change the text. Month 3 becomes "03 - "
            ' followed by the month name in the current culture.
            lvi.Value = Format(i, "0#") & " - " & Format(DateSerial(Rok, i, 1), "MMMM")
            lvi.Tag = i
            lstMesic.Items.Add(lvi)
        Next
    End Sub

    ''' <summary>
    ''' Builds and runs the statistic for every checked year, month and brand. The cursor and
    ''' task-window calls around the Try run whether or not the query fails, so the UI is always
    ''' restored.
    ''' </summary>
    Private Sub Create()
        DoEvents()

        ' Disable main window tasks
        Cursor = System.Windows.Forms.Cursors.WaitCursor
        MainForm.GetNew.SetCursor(System.Windows.Forms.Cursors.WaitCursor)
        DoEvents()

        ' Show task
        NETCore.UserInterface.UI.TaskShow(Nothing, "Srovnání vývoje obratu zákazníků", "Probíhá vytváření statistiky...", "Probíhá vytváření statistiky 'Srovnání vývoje obratu zákazníků'")

        ' Construct query
        Try

            ' The column aliases built here must match the keys Grd_InitializeLayout looks up:
            ' Obrat_<year>_<month> for a period total and Obrat_<year>_<month>_<brand tag> for a
            ' brand share.
            Dim Qry As String = ""

            Qry &= "SELECT      SYSTEM_Kontakty.ID, "
            Qry &= "            v_KONTAKTY_Nazev.Nazev as NazevFirmy, "
            ' For each year and month, the brand columns come first, followed by the total column.
            ' For example, year 2023, month 3 and brands A and B give Obrat_2023_3_<tagA>,
            ' Obrat_2023_3_<tagB> and Obrat_2023_3. Each column line ends in a comma because the
            ' fixed Vlastnik and LastCRM columns always follow.
            For Rok = 0 To lstRok.CheckedItems.Count - 1
                Dim RokYear As Integer = lstRok.CheckedItems(Rok).Tag
                For Mesic = 0 To lstMesic.CheckedItems.Count - 1
                    Dim MesicVal As Integer = lstMesic.CheckedItems(Mesic).Tag
                    Dim Suffix As String = RokYear & "_" & MesicVal
                    For Brand = 0 To lstBrands.CheckedItems.Count - 1
                        Dim BrandSufix As String = Suffix & "_" & lstBrands.CheckedItems(Brand).Tag
                        Qry &= "            OBRAT_Vydej_" & BrandSufix & ".Obrat as Obrat_" & BrandSufix & ", "
                    Next
                    Qry &= "            OBRAT_Vydej_" & Suffix & ".Obrat as Obrat_" & Suffix & ", "
                Next
            Next
            Qry &= "            v_UZIVATELE_Jmeno.Uzivatel as Vlastnik, "
            Qry &= "            CRM.Datum as LastCRM "

            ' The driving set is every contact whose Je_Provozovna is null or 0. All turnover
            ' subqueries are LEFT JOINed to it, so customers without turnover in a period still
            ' appear, with NULL in those columns.
            Qry &= "FROM        (SELECT ID, ID_Vlastnik FROM SYSTEM_Kontakty with (nolock) WHERE isnull(Je_Provozovna,0)=0) SYSTEM_Kontakty "
            Qry &= "            "
            Qry &= "            "


            ' One derived table per checked year and month sums Cena_Celkem_PoSleve per
            ' ID_Dodavatel. It takes receipts of ID_Typ 2 whose issue kind has Statistiky = 1, and
            ' items of ID_Typ 1. No brand filter applies here, so the total covers all brands, not
            ' only the checked ones.
            For Rok = 0 To lstRok.CheckedItems.Count - 1
                Dim RokYear As Integer = lstRok.CheckedItems(Rok).Tag
                For Mesic = 0 To lstMesic.CheckedItems.Count - 1
                    Dim MesicVal As Integer = lstMesic.CheckedItems(Mesic).Tag
                    Dim Suffix As String = RokYear & "_" & MesicVal
                    Qry &= "    LEFT JOIN "
                    Qry &= "    (               "
                    Qry &= "    SELECT      DOKLADY_Prijemky.ID_Dodavatel, "
                    Qry &= "                SUM(DOKLADY_Polozky.Cena_Celkem_PoSleve) AS Obrat "
                    Qry &= "    FROM        (SELECT ID, ID_DruhVydeje, ID_Dodavatel FROM DOKLADY_Prijemky with(nolock) WHERE Month(Datum)=" & MesicVal & " AND Year(Datum)=" & RokYear & " AND DOKLADY_Prijemky.ID_Typ = " & 2 & " ) DOKLADY_Prijemky "
                    Qry &= "                JOIN "
                    Qry &= "                (SELECT ID FROM DOKLADY_CIS_Druh_Vydeje WHERE Statistiky = 1) DOKLADY_CIS_Druh_Vydeje ON DOKLADY_Prijemky.ID_DruhVydeje = DOKLADY_CIS_Druh_Vydeje.ID "
                    Qry &= vbTab & vbTab & vbTab & "    JOIN "
                    Qry &= "                (SELECT isnull(DOKLADY_Polozky.Cena_Celkem_PoSleve,0.0) as Cena_Celkem_PoSleve , ID_Doklad, ID_Prijemka FROM DOKLADY_Polozky with(nolock) WHERE ID_Typ=" & 1 & " ) DOKLADY_Polozky ON DOKLADY_Prijemky.ID = DOKLADY_Polozky.ID_Prijemka "
                    Qry &= "    GROUP BY    DOKLADY_Prijemky.ID_Dodavatel "
                    Qry &= "    ) OBRAT_Vydej_" & Suffix & "  "
                    Qry &= "    ON SYSTEM_Kontakty.ID=OBRAT_Vydej_" & Suffix & ".ID_Dodavatel "
                Next
            Next


            ' Same aggregation as the totals, repeated for each checked brand. The derived table
            ' alias carries the brand tag, so every join name is unique within the statement.
            For Rok = 0 To lstRok.CheckedItems.Count - 1
                Dim RokYear As Integer = lstRok.CheckedItems(Rok).Tag
                For Mesic = 0 To lstMesic.CheckedItems.Count - 1
                    Dim MesicVal As Integer = lstMesic.CheckedItems(Mesic).Tag
                    For Brand = 0 To lstBrands.CheckedItems.Count - 1
                        Dim BrandSufix As String = RokYear & "_" & MesicVal & "_" & lstBrands.CheckedItems(Brand).Tag
                        Qry &= "    LEFT JOIN "
                        Qry &= "    (               "
                        Qry &= "    SELECT      DOKLADY_Prijemky.ID_Dodavatel, "
                        Qry &= "                SUM(DOKLADY_Polozky.Cena_Celkem_PoSleve) AS Obrat "
                        Qry &= "    FROM        (SELECT ID, ID_DruhVydeje, ID_Dodavatel FROM DOKLADY_Prijemky with(nolock) WHERE Month(Datum)=" & MesicVal & " AND Year(Datum)=" & RokYear & " AND DOKLADY_Prijemky.ID_Typ = " & 2 & " ) DOKLADY_Prijemky "
                        Qry &= "                JOIN "
                        Qry &= "                (SELECT ID FROM DOKLADY_CIS_Druh_Vydeje WHERE Statistiky = 1) DOKLADY_CIS_Druh_Vydeje ON DOKLADY_Prijemky.ID_DruhVydeje = DOKLADY_CIS_Druh_Vydeje.ID "
                        Qry &= vbTab & vbTab & vbTab & "    JOIN "
                        ' Items are limited to products whose parent record in SKLAD_Produkty has
                        ' TecDoc_BrandName equal to @Brand<index>. The index is the brand's
                        ' position among the checked items, and the parameter loop below uses the
                        ' same position.
                        Qry &= "                (SELECT isnull(DOKLADY_Polozky.Cena_Celkem_PoSleve,0.0) as Cena_Celkem_PoSleve , DOKLADY_Polozky.ID_Doklad, DOKLADY_Polozky.ID_Prijemka FROM DOKLADY_Polozky with(nolock) " & _
                                                " JOIN SKLAD_Produkty Produkty with (nolock) " & _
                                                " ON Produkty.ID=DOKLADY_Polozky.ID_Produkt" & _
                                                " JOIN SKLAD_Produkty Skupiny with (nolock) " & _
                                                " ON Produkty.ID_Parent=Skupiny.ID " & _
                                                "WHERE DOKLADY_Polozky.ID_Typ=" & 1 & " AND Skupiny.TecDoc_BrandName=@Brand" & Brand & " ) DOKLADY_Polozky ON DOKLADY_Prijemky.ID = DOKLADY_Polozky.ID_Prijemka "
                        Qry &= "    GROUP BY    DOKLADY_Prijemky.ID_Dodavatel "
                        Qry &= "    ) OBRAT_Vydej_" & BrandSufix & "  "
                        Qry &= "    ON SYSTEM_Kontakty.ID=OBRAT_Vydej_" & BrandSufix & ".ID_Dodavatel "
                    Next
                Next
            Next

            ' Adds the company name, the owning user's name and the latest CRM session date per
            ' contact, all as LEFT JOINs so missing data leaves NULL.
            Qry &= "            LEFT JOIN "
            Qry &= "            v_KONTAKTY_Nazev ON SYSTEM_Kontakty.ID=v_KONTAKTY_Nazev.ID "
            Qry &= "            LEFT JOIN "
            Qry &= "            v_UZIVATELE_Jmeno ON SYSTEM_Kontakty.ID_Vlastnik=v_UZIVATELE_Jmeno.ID "
            Qry &= "            LEFT JOIN "
            Qry &= "            (SELECT Max(Datum) as Datum, IDKontakt FROM System_Kontakty_CRM_Session GROUP BY IDKontakt) CRM ON SYSTEM_Kontakty.ID=CRM.IDKontakt "

            Dim DataSet1 As New DataSet()

            Dim Adp As New SqlClient.SqlDataAdapter(Qry, Connection)
            ' CommandTimeout is in seconds. The statement grows with years × months × (brands + 1)
            ' subqueries.
            Adp.SelectCommand.CommandTimeout = 600000
            ' Binds each checked brand's name to the parameter at the same index used in the SQL
            ' text. Concatenating with "" turns a Nothing value into an empty string.
            For Brand = 0 To lstBrands.CheckedItems.Count - 1
                Adp.SelectCommand.Parameters.AddWithValue("@Brand" & Brand, lstBrands.CheckedItems(Brand).Value & "")
            Next

            Adp.Fill(DataSet1, "Tbl")

            ' Clearing the old binding first means the new table, whose columns depend on the
            ' current selection, is laid out from scratch through Grd_InitializeLayout.
            Grd.DataSource = Nothing
            Grd.DataBindings.Clear()
            Grd.SetDataBinding(DataSet1, "Tbl")
            DataSet1.Tables(0).Columns("LastCRM").ReadOnly = True

            Core.NETCore.Database.Close(Adp)

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod())
        End Try

        ' Hide task
        NETCore.UserInterface.UI.TaskHide()
        ' Reached after success and after a handled error alike.
        DoEvents()

        ' Enable main window tasks
        Cursor = System.Windows.Forms.Cursors.Default
        MainForm.GetNew.SetCursor(System.Windows.Forms.Cursors.Default)
        DoEvents()

    End Sub

    ''' <summary>
    ''' Create needs at least one year, one month and one brand. Without each of them the query
    ''' would lack that part and the grid layout would find no matching columns.
    ''' </summary>
    Private Sub UltraButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.Click
        If lstRok.CheckedItems.Count = 0 Then
            MsgboxTranslated(LocalizedString(360), MsgBoxStyle.Information)
            Exit Sub
        End If
        If lstMesic.CheckedItems.Count = 0 Then
            MsgboxTranslated(LocalizedString(361), MsgBoxStyle.Information)
            Exit Sub
        End If
        If lstBrands.CheckedItems.Count = 0 Then
            MsgboxTranslated("Vyberte výrobce", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' The selection is capped at 25 checked brands.
        If lstBrands.CheckedItems.Count > 25 Then
            MsgboxTranslated("Lze vybrat maximálně 25 výrobců/značek", MsgBoxStyle.OkOnly)
            Exit Sub
        End If
        Create()
    End Sub

    Private Sub Grd_AfterSelectChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles Grd.AfterSelectChange
        SetButtons()
    End Sub

    ''' <summary>
    ''' The column keys are rebuilt from the list selection as it is at the moment the layout runs.
    ''' Brand tags are regenerated on every LoadBrands, so the lookups match only while the
    ''' selection equals the one Create used.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        e.Layout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect

        ' Part of columns is constant
        e.Layout.Bands(0).Groups.Clear()
        e.Layout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        ' The "Default" group holds the customer columns that exist whatever the selection.
        e.Layout.Bands(0).Groups.Add("Default", "Zákazník")
        e.Layout.Bands(0).Columns("NazevFirmy").Header.Caption = "Název firmy"
        e.Layout.Bands(0).Columns("NazevFirmy").Group = e.Layout.Bands(0).Groups("Default")
        e.Layout.Bands(0).Columns("Vlastnik").Header.Caption = "Vlastník (obchodník)"
        e.Layout.Bands(0).Columns("Vlastnik").Group = e.Layout.Bands(0).Groups("Default")
        e.Layout.Bands(0).Columns("LastCRM").Header.Caption = "Poslední CRM zápis"
        e.Layout.Bands(0).Columns("LastCRM").Group = e.Layout.Bands(0).Groups("Default")
        e.Layout.Bands(0).Columns("LastCRM").Format = "dd.MM.yyyy"

        ' Generate groups
        For Rok = 0 To lstRok.CheckedItems.Count - 1
            Dim RokYear As Integer = lstRok.CheckedItems(Rok).Tag
            For Mesic = 0 To lstMesic.CheckedItems.Count - 1
                Dim MesicVal As Integer = lstMesic.CheckedItems(Mesic).Tag
                ' One header group per year and month, keyed "G_<year>_<month>" and captioned like
                ' "03.2023".
                e.Layout.Bands(0).Groups.Add("G_" & RokYear & "_" & MesicVal, Format(MesicVal, "#00") & "." & RokYear)
            Next
        Next

        ' Columns
        For Rok = 0 To lstRok.CheckedItems.Count - 1
            ' Each year-and-month group receives its brand columns, captioned with the brand name,
            ' followed by the bold grey total column. The key format must match Create exactly, or
            ' the Columns lookup fails.
            Dim RokYear As Integer = lstRok.CheckedItems(Rok).Tag
            For Mesic = 0 To lstMesic.CheckedItems.Count - 1
                Dim MesicVal As Integer = lstMesic.CheckedItems(Mesic).Tag
                Dim Suffix As String = RokYear & "_" & MesicVal
                With e.Layout.Bands(0)
                    For Brand = 0 To lstBrands.CheckedItems.Count - 1
                        Dim BrandSufix As String = Suffix & "_" & lstBrands.CheckedItems(Brand).Tag
                        .Columns("Obrat_" & BrandSufix).Header.Caption = "(Obrat)" & vbNewLine & lstBrands.CheckedItems(Brand).Value
                        .Columns("Obrat_" & BrandSufix).Format = "# ### ##0.00"
                        .Columns("Obrat_" & BrandSufix).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                        .Columns("Obrat_" & BrandSufix).Group = .Groups("G_" & RokYear & "_" & MesicVal)
                    Next
                    .Columns("Obrat_" & Suffix).Header.Caption = Format(MesicVal, "#0") & "." & RokYear
                    .Columns("Obrat_" & Suffix).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Columns("Obrat_" & Suffix).Group = .Groups("G_" & RokYear & "_" & MesicVal)
                    .Columns("Obrat_" & Suffix).CellAppearance.BackColor = System.Drawing.Color.Gainsboro
                    .Columns("Obrat_" & Suffix).Header.Caption = "Celkový" & vbNewLine & "obrat"
                    .Columns("Obrat_" & Suffix).CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                    .Columns("Obrat_" & Suffix).Format = "# ### ##0.00"
                End With
            Next
        Next

    End Sub

    ''' <summary>
    ''' No per-row processing is done.
    ''' </summary>
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "Karta"

                ' "Karta" opens the partner card for the ID of the first selected row. SetButtons
                ' enables it only while at least one row is selected.
                Partner.GetNew.Open(Grd.Selected.Rows(0).Cells("ID").Value)
            Case "Export"
                DataExporter.ExportGrid(Grd)
        End Select
    End Sub

    ''' <summary>
    ''' Enables "Karta" only when rows are selected and "Export" only when the grid has rows. Any
    ''' exception raised here is discarded, so the calls from grid events never interrupt the user.
    ''' </summary>
    Private Sub SetButtons()
        Try
            If Grd.Selected.Rows.Count = 0 Then
                UltraToolbarsManager1.Tools("Karta").SharedProps.Enabled = False
            Else
                UltraToolbarsManager1.Tools("Karta").SharedProps.Enabled = True
            End If

            ' Grd.Rows.Count is 0 before the first Create, so export starts disabled.
            If Grd.Rows.Count = 0 Then
                UltraToolbarsManager1.Tools("Export").SharedProps.Enabled = False
            Else
                UltraToolbarsManager1.Tools("Export").SharedProps.Enabled = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Grd_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyUp
        SetButtons()
    End Sub

    Private Sub Grd_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseDown
        SetButtons()
    End Sub

    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        SetButtons()
    End Sub

    Private Sub Grd_SelectionDrag(ByVal sender As Object, ByVal e As CancelEventArgs) Handles Grd.SelectionDrag
        SetButtons()
    End Sub

    Private Sub lstMesic_ItemCheckStateChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinListView.ItemCheckStateChangedEventArgs) Handles lstMesic.ItemCheckStateChanged
        ' Any change to the month selection reloads the brand list for the new period.
        LoadBrands()
    End Sub

    Private Sub lstRok_ItemCheckStateChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinListView.ItemCheckStateChangedEventArgs) Handles lstRok.ItemCheckStateChanged
        ' Any change to the year selection reloads the brand list as well.
        LoadBrands()
    End Sub

    ''' <summary>
    ''' Runs the brand query off the UI thread. The completion handler runs back on the UI thread,
    ''' where lstBrands is filled.
    ''' </summary>
    Private WithEvents bg As New ComponentModel.BackgroundWorker
    ''' <summary>
    ''' Returns early unless at least one month and one year are checked. Otherwise it shows the
    ''' progress panel, disables both panels, clears the brand list and starts the query.
    ''' BeginUpdate here is matched by EndUpdate in bg_RunWorkerCompleted.
    ''' </summary>
    Private Sub LoadBrands()
        If lstMesic.CheckedItems.Count = 0 Or lstRok.CheckedItems.Count = 0 Then Exit Sub
        pcProgress.Dock = DockStyle.Fill
        pcProgress.Visible = True
        pnBrands.Enabled = False
        pnPeriod.Enabled = False

        lstBrands.Items.Clear()
        lstBrands.ViewSettingsDetails.ImageSize = System.Drawing.Size.Empty
        lstBrands.BeginUpdate()

        ' Builds an OR of month/year pairs over the cross product of the checked items. For
        ' example, months 1 and 2 of 2023 give " WHERE (  (Month(Datum)=1 AND Year(Datum)=2023)
        ' OR (Month(Datum)=2 AND Year(Datum)=2023) ". The query text later closes the parenthesis.
        Dim Period As String = " WHERE ( "
        For rok = 0 To lstRok.CheckedItems.Count - 1
            Dim RokYear As Integer = lstRok.CheckedItems(rok).Tag
            For mesic = 0 To lstMesic.CheckedItems.Count - 1
                Dim MesicVal As Integer = lstMesic.CheckedItems(mesic).Tag
                If rok = 0 And mesic = 0 Then
                    Period &= " (Month(Datum)=" & MesicVal & " AND Year(Datum)=" & RokYear & ") "
                Else
                    Period &= " OR (Month(Datum)=" & MesicVal & " AND Year(Datum)=" & RokYear & ") "
                End If
            Next
        Next

        Dim Qry As String = ""
        Qry &= "    SELECT  "
        Qry &= "    Sum(Obrat) as Obrat,  "
        Qry &= "    Vyrobce "
        Qry &= "    FROM "
        Qry &= "    "
        Qry &= "    "
        Qry &= "    "
        Qry &= "   (SELECT   DOKLADY_Polozky.Vyrobce, "
        Qry &= "                    SUM(DOKLADY_Polozky.Cena_Celkem_PoSleve) AS Obrat "
        ' The first ")" closes the OR group opened in Period. The second closes the derived
        ' receipts table, after the ID_Typ = 2 filter.
        Qry &= "    FROM  (SELECT ID, ID_DruhVydeje, ID_Dodavatel FROM DOKLADY_Prijemky with (nolock)  " & Period & " ) AND DOKLADY_Prijemky.ID_Typ = " & 2 & " ) DOKLADY_Prijemky "
        Qry &= "                JOIN "
        Qry &= "                (SELECT ID FROM DOKLADY_CIS_Druh_Vydeje WHERE Statistiky = 1) DOKLADY_CIS_Druh_Vydeje ON DOKLADY_Prijemky.ID_DruhVydeje = DOKLADY_CIS_Druh_Vydeje.ID "
        Qry &= vbTab & vbTab & vbTab & "    JOIN "
        Qry &= "                (SELECT isnull(DOKLADY_Polozky.Cena_Celkem_PoSleve,0.0) as Cena_Celkem_PoSleve ,  DOKLADY_Polozky.ID_Prijemka, Skupiny.TecDoc_BrandName as Vyrobce FROM DOKLADY_Polozky with(nolock) " & _
                            " JOIN SKLAD_Produkty Produkty with (nolock) " & _
                            " ON Produkty.ID=DOKLADY_Polozky.ID_Produkt" & _
                            " JOIN SKLAD_Produkty Skupiny with (nolock) " & _
                            " ON Produkty.ID_Parent=Skupiny.ID " & _
                            "WHERE DOKLADY_Polozky.ID_Typ=" & 1 & ") DOKLADY_Polozky ON DOKLADY_Prijemky.ID = DOKLADY_Polozky.ID_Prijemka "
        ' The inner query sums per brand name, taken from the parent product's TecDoc_BrandName.
        ' The outer query groups by that name again, giving one row per brand with its total
        ' turnover for the whole period.
        Qry &= "    GROUP BY DOKLADY_Polozky.Vyrobce )  OBRAT_Vydej  "
        Qry &= "    "
        Qry &= "GROUP BY Vyrobce    "
        ' Passes the SQL text as the worker argument, and bg_DoWork reads it from e.Argument.
        bg.RunWorkerAsync(Qry)
    End Sub

    ''' <summary>
    ''' These fields are shared between the worker and the completion handler. The reader opened in
    ''' DoWork stays open until bg_RunWorkerCompleted closes it together with the command.
    ''' </summary>
    Private cm As New SqlClient.SqlCommand
    Private rd As SqlClient.SqlDataReader
    Private Sub bg_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bg.DoWork
        Try
            cm.CommandText = e.Argument
            cm.Connection = Connection
            rd = cm.ExecuteReader()
            ' The open reader is handed over as the result. If the query throws, Result stays
            ' Nothing, and the completion handler's Read fails into its Catch, while its Finally
            ' still re-enables the panels.
            e.Result = rd
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod())
        Finally

        End Try
    End Sub
    ''' <summary>
    ''' Reads the brand rows on the UI thread and adds one list item per non-null brand name.
    ''' Afterwards it always closes the reader and command, ends the list update and restores the
    ''' panels.
    ''' </summary>
    Private Sub bg_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bg.RunWorkerCompleted
        Dim rd As SqlClient.SqlDataReader = e.Result
        Try
            Dim lvi As Infragistics.Win.UltraWinListView.UltraListViewItem
            While rd.Read()
                ' Rows with a NULL brand name are skipped, so items without a brand on the parent
                ' product never become selectable.
                If IsDBNull(rd("Vyrobce")) Then Continue While
                lvi = New Infragistics.Win.UltraWinListView.UltraListViewItem(CStr(rd("Vyrobce")))
                lvi.Value = rd("Vyrobce")
                ' The tag comes from a fresh GUID without dashes, so it is unique per load and
                ' fits inside the column aliases and join names that Create and
                ' Grd_InitializeLayout build from it.
                lvi.Tag = Replace(Core.NETCore.Database.CorrectSQLString(System.Guid.NewGuid.ToString(), 40, True), "-", "")
                lstBrands.Items.Add(lvi)
                ' Relies on lstBrands having a sub-item column keyed "Obrat" that shows the
                ' brand's total turnover.
                lvi.SubItems("Obrat").Value = Core.NETCore.Database.cSysnum(rd("Obrat") & "")
            End While
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod())
        Finally
            ' Runs on success and failure alike, so the progress panel is hidden and both panels
            ' are usable again.
            Core.NETCore.Database.Close(rd, cm)
            lstBrands.EndUpdate()
            pcProgress.Visible = False
            pnBrands.Enabled = True
            pnPeriod.Enabled = True
        End Try

    End Sub
End Class
