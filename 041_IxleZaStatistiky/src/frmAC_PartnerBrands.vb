' Builds a per-brand turnover statistic for one chosen partner. The form fills a year list from
' the date range in DOKLADY_Prijemky and a fixed twelve-month list. When the start button is
' pressed with a year, a month and a partner chosen, Create builds one SQL statement with a column
' for each checked year-month pair. The result is bound to Grd, whose InitializeLayout handler
' walks the same checked items again to group and caption those columns, so the checked lists must
' not change between building the query and binding. Row hiding follows the HideEmpty toolbar
' button, and SetButtons keeps the Karta and Export tools in step with the grid.
Imports Ixleza.Controls
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports Core.NETCore
Public Class frmAC_PartnerBrands
    ''' <summary>
    ''' Konstruktor formuláře
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        InitializeComponent()
        ' The lists must be filled before any statistic can be built, and SetButtons then disables
        ' Karta and Export while the grid is still empty.
        Nacist()
        SetButtons()
    End Sub

    ''' <summary>
    ''' Upper bound of the year list in Nacist, taken from the latest Datum in DOKLADY_Prijemky.
    ''' </summary>
    Private Function MaxSystemYear() As Integer
        Dim cmd As New SqlClient.SqlCommand
        Try
            cmd.CommandText = "select Year(Max(Datum)) FROM DOKLADY_Prijemky with (nolock) "
            cmd.Connection = Database.Connection
            ' An empty table gives DBNull; appending "" turns it into an empty string, and Val of
            ' that yields 0, so the function returns 0 rather than throwing.
            Return (CInt(Val(cmd.ExecuteScalar() & "")))
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            ' On a query failure the current year is used, so the year list still gets a usable
            ' bound.
            Return (Now.Year)
        Finally
            Database.Close(cmd)
        End Try
    End Function

    ''' <summary>
    ''' Lower bound of the year list, the mirror of MaxSystemYear using the earliest Datum.
    ''' </summary>
    Private Function MinSystemYear() As Integer
        Dim cmd As New SqlClient.SqlCommand
        Try
            cmd.CommandText = "select Year(Min(Datum)) FROM DOKLADY_Prijemky with (nolock) "
            cmd.Connection = Database.Connection
            Return (CInt(Val(cmd.ExecuteScalar() & "")))
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            Return (Now.Year)
        Finally
            Database.Close(cmd)
        End Try
    End Function

    ''' <summary>
    ''' Rebuilds both check lists; their item Tags (year or month number) are what Create and
    ''' Grd_InitializeLayout read back.
    ''' </summary>
    Private Sub Nacist()
        Dim li As Infragistics.Win.UltraWinListView.UltraListViewItem
        lstRok.Groups.Clear()
        lstRok.Items.Clear()
        lstRok.ViewSettingsDetails.ImageSize = Size.Empty

        lstMesic.Items.Clear()
        lstMesic.ViewSettingsDetails.ImageSize = Size.Empty

        Dim i As Integer
        ' One item per year from the earliest to the latest year; with dates only in 2021 to 2023
        ' this adds three items, and with both bounds 0 a single item 0 is added.
        For i = MinSystemYear() To MaxSystemYear()
            li = New Infragistics.Win.UltraWinListView.UltraListViewItem("Y_" & CStr(i))
            li.Value = i
            li.Tag = i
            lstRok.Items.Add(li)
        Next

        Dim m As Integer
        For m = 1 To 12
            li = New Infragistics.Win.UltraWinListView.UltraListViewItem("M_" & CStr(m))
            ' Only the month name of this date is shown, so the year part (i, which after the loop
            ' is one past the last year) does not affect the text; month 3 becomes "03 - "
            ' followed by its name.
            li.Value = Format(m, "0#") & " - " & Format(DateSerial(i, m, 1), "MMMM")
            li.Tag = m
            lstMesic.Items.Add(li)
        Next
    End Sub

    ''' <summary>
    ''' Generates and runs the turnover query for the checked periods and the chosen partner, then
    ''' binds the result to Grd; any error is reported through HandleErr and the cursor and task
    ''' window are still reset afterwards.
    ''' </summary>
    Private Sub Create()

        System.Windows.Forms.Application.DoEvents()

        Me.Cursor = Cursors.WaitCursor
        UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        System.Windows.Forms.Application.DoEvents()
        UserInterface.UI.TaskShow(Nothing, "Srovnání vývoje obratu zákazníků", "Probíhá vytváření statistiky...", "Probíhá vytváření statistiky 'Srovnání vývoje obratu zákazníků'")
        Try
            Dim adat As SqlClient.SqlDataAdapter
            Dim dt As DataSet

            Dim iMo, iRo As Integer
            Dim iMonth, iYear As Integer
            Dim stMonthYear As String

            Try
                Dim h As String = ""
                h += vbNewLine & "SELECT       "
                h += vbNewLine & "             "

                'velká select sekce, která dělá prodejní matici    
                h += vbNewLine & "            BrandsList.Znacka as Znacka_Vyrobce, "
                ' The partner ID is emitted as a constant column so that every row carries it for
                ' the Karta tool.
                h += vbNewLine & "            " & CStr(AX_Zakaznik1.IDKontakt) & " as ID, "
                For iRo = 0 To lstRok.CheckedItems.Count - 1
                    ' Here iMo holds the checked year and iYear the checked month, despite the
                    ' names.
                    iMo = CInt(lstRok.CheckedItems(iRo).Tag)
                    For iMonth = 0 To lstMesic.CheckedItems.Count - 1
                        iYear = CInt(lstMesic.CheckedItems(iMonth).Tag)

                        ' The suffix is year then month, so 2023 and month 5 give "2023_5" and the
                        ' column Obrat_2023_5; Grd_InitializeLayout relies on this exact naming.
                        stMonthYear = iMo & "_" & iYear

                        h &= vbNewLine & "            OBRAT_Vydej_" & stMonthYear & ".Obrat as Obrat_" & stMonthYear & ",  "
                    Next
                Next
                'konec sekce doplňujících sloupců  
                h &= vbNewLine & "             '' as Neco "


                'začátek from sEKCE
                h += vbNewLine & "FROM        (SELECT DISTINCT TecDoc_BrandName as Znacka from SKLAD_Produkty with (nolock) WHERE ID_Level=1 AND len(ltrim(rtrim(TecDoc_BrandName)))> 0) BrandsList "

                'jednotlivé joiny, které vykazují podklady pro SELECT nahoře
                h += vbNewLine & "            "
                ' Each year-month pair adds its own LEFT JOIN, so a brand with no turnover in that
                ' period still appears with NULL in that column.
                For iRo = 0 To lstRok.CheckedItems.Count - 1
                    iMo = CInt(lstRok.CheckedItems(iRo).Tag)
                    For iMonth = 0 To lstMesic.CheckedItems.Count - 1
                        iYear = CInt(lstMesic.CheckedItems(iMonth).Tag)

                        stMonthYear = iMo & "_" & iYear

                        h &= vbNewLine & "    LEFT JOIN "
                        h &= vbNewLine & "    (               "
                        h &= vbNewLine & "    SELECT      DOKLADY_Prijemky.ID_Dodavatel, "
                        h &= vbNewLine & "                SUM(DOKLADY_Polozky.Cena_Celkem_PoSleve) AS Obrat, "
                        h &= vbNewLine & "                DOKLADY_Polozky.Znacka AS Znacka "
                        ' Month(Datum) is compared with iYear (the month) and Year(Datum) with iMo
                        ' (the year), restricting headers to type 2 and to the chosen partner as
                        ' ID_Dodavatel.
                        h &= vbNewLine & "    FROM        (SELECT ID, ID_DruhVydeje, ID_Dodavatel FROM DOKLADY_Prijemky with(nolock) WHERE Month(Datum)=" & iYear & " AND Year(Datum)=" & iMo & " AND DOKLADY_Prijemky.ID_Typ = " & CStr(2) & " AND ID_Dodavatel=" & CStr(AX_Zakaznik1.IDKontakt) & ") DOKLADY_Prijemky "
                        h &= vbNewLine & "                JOIN "
                        ' Only kinds of issue marked with Statistiky = 1 count toward the
                        ' turnover.
                        h &= vbNewLine & "                (SELECT ID FROM DOKLADY_CIS_Druh_Vydeje WHERE Statistiky = 1) DOKLADY_CIS_Druh_Vydeje ON DOKLADY_Prijemky.ID_DruhVydeje = DOKLADY_CIS_Druh_Vydeje.ID "
                        h &= vbNewLine & vbTab & vbTab & vbTab & "    JOIN "
                        ' Items of type 1 are linked to their product, and the brand comes from
                        ' the product's parent row; a NULL price counts as 0.
                        h &= vbNewLine & "                (SELECT isnull(DOKLADY_Polozky.Cena_Celkem_PoSleve,0.0) as Cena_Celkem_PoSleve , Skupiny.TecDoc_BrandName as Znacka ,DOKLADY_Polozky.ID_Doklad, DOKLADY_Polozky.ID_Prijemka FROM DOKLADY_Polozky with(nolock)  JOIN SKLAD_Produkty Produkty with (nolock)  ON Produkty.ID=DOKLADY_Polozky.ID_Produkt JOIN SKLAD_Produkty Skupiny with (nolock)  ON Produkty.ID_Parent=Skupiny.ID WHERE DOKLADY_Polozky.ID_Typ=" & CStr(1) & " ) DOKLADY_Polozky ON DOKLADY_Prijemky.ID = DOKLADY_Polozky.ID_Prijemka "


                        ' Summing per partner and brand gives at most one Obrat value per brand in
                        ' each period, matching the outer join on Znacka.
                        h &= vbNewLine & "    GROUP BY    DOKLADY_Prijemky.ID_Dodavatel,  DOKLADY_Polozky.Znacka "
                        h &= vbNewLine & "    ) OBRAT_Vydej_" & stMonthYear & "  "
                        h &= vbNewLine & "    ON BrandsList.Znacka = OBRAT_Vydej_" & stMonthYear & ".Znacka "
                    Next
                Next
                dt = New DataSet
                adat = New SqlClient.SqlDataAdapter(h, Core.NETCore.Database.Connection)
                ' The command timeout is given in seconds, which allows very long runs for many
                ' checked periods.
                adat.SelectCommand.CommandTimeout = 600000
                adat.Fill(dt, "Tbl")

                ' Clearing the old binding first lets SetDataBinding rebuild the layout, which
                ' raises Grd_InitializeLayout for the new column set.
                Grd.DataSource = Nothing
                Grd.DataBindings.Clear()
                Grd.SetDataBinding(dt, "Tbl")
                Database.Close(adat)
                ' Runs after binding so the HideEmpty state also applies to the new rows.
                Call SetRowVisibility()
            Catch ex As Exception
                Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            End Try
        Finally
        End Try
        Core.NETCore.UserInterface.UI.TaskHide()
        System.Windows.Forms.Application.DoEvents()
        Me.Cursor = Cursors.Default
        UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
        System.Windows.Forms.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Chooses between hiding rows with no turnover and showing all rows, depending on the
    ''' HideEmpty state button.
    ''' </summary>
    Private Sub SetRowVisibility()
        If CType(UltraToolbarsManager1.Tools("HideEmpty"), StateButtonTool).Checked Then
            SetHidden()
        Else
            SetVisible()
        End If
    End Sub


    ''' <summary>
    ''' A row stays visible only if the sum of its Obrat_ cells is above zero; NULL cells are
    ''' skipped, so a row with NULL and 150 sums to 150 and shows, while an all-NULL row sums to 0
    ''' and is hidden.
    ''' </summary>
    Private Sub SetHidden()
        Grd.BeginUpdate()
        For Each r As Infragistics.Win.UltraWinGrid.UltraGridRow In Grd.Rows
            Dim val As Double = 0
            For Each c As Infragistics.Win.UltraWinGrid.UltraGridCell In r.Cells
                ' Only turnover columns count; the brand and ID columns lack the "Obrat_" key
                ' part.
                If (c.Column.Key.Contains("Obrat_") AndAlso Not c.Value Is DBNull.Value) Then
                    val += c.Value
                End If
            Next
            If val > 0 Then
                r.Hidden = False
            Else
                r.Hidden = True
            End If
        Next
        Grd.EndUpdate()
    End Sub

    ''' <summary>
    ''' BeginUpdate and EndUpdate hold back repainting until every row is shown again.
    ''' </summary>
    Private Sub SetVisible()
        Grd.BeginUpdate()
        For Each r As Infragistics.Win.UltraWinGrid.UltraGridRow In Grd.Rows
            r.Hidden = False
        Next
        Grd.EndUpdate()
    End Sub
    ''' <summary>
    ''' Create is called only when at least one year and one month are checked and a partner is set.
    ''' </summary>
    Private Sub UltraButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStart.Click
        If lstRok.CheckedItems.Count = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(360), MsgBoxStyle.Information, Nothing)
            Exit Sub
        End If
        If lstMesic.CheckedItems.Count = 0 Then
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(361), MsgBoxStyle.Information, Nothing)
            Exit Sub
        End If
        ' An IDKontakt of -1 means no partner has been chosen.
        If AX_Zakaznik1.IDKontakt = -1 Then
            Ixleza.Controls.UI.MsgboxTranslated("Vyberte partnera", MsgBoxStyle.Information, Nothing)
            Exit Sub
        End If
        Create()

    End Sub

    Private Sub Grd_AfterSelectChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles Grd.AfterSelectChange
        SetButtons()
    End Sub

    ''' <summary>
    ''' Fires when Create binds new data; it rebuilds the header groups and formats each Obrat_
    ''' column found from the checked list items.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        'smazani skupin
        e.Layout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Override.HeaderClickAction = HeaderClickAction.SortMulti
        e.Layout.Override.CellClickAction = CellClickAction.RowSelect

        ' Groups left from an earlier run would otherwise remain next to the new ones.
        e.Layout.Bands(0).Groups.Clear()

        e.Layout.ViewStyleBand = ViewStyleBand.Horizontal

        ' pridani skupin
        e.Layout.Bands(0).Groups.Add("Default", "Zákazník")


        'priprava povinnych skupin
        e.Layout.Bands(0).Columns("Znacka_Vyrobce").Header.Caption = "Značka/výrobce"
        e.Layout.Bands(0).Columns("Znacka_Vyrobce").Group = e.Layout.Bands(0).Groups("Default")

        Dim iMo, iRo As Integer
        Dim iMonth, iYear As Integer
        Dim stMonthYear As String

        For iRo = 0 To lstRok.CheckedItems.Count - 1
            iMo = CInt(lstRok.CheckedItems(iRo).Tag)
            For iMonth = 0 To lstMesic.CheckedItems.Count - 1
                iYear = CInt(lstMesic.CheckedItems(iMonth).Tag)
                ' Group keys use year then month like the column names, while the caption shows
                ' month then year, so month 5 of 2023 gets key G_2023_5 and caption "05.2023".
                e.Layout.Bands(0).Groups.Add("G_" & iMo & "_" & iYear, Format(iYear, "#00") & "." & iMo)
            Next
        Next

        For iRo = 0 To lstRok.CheckedItems.Count - 1
            iMo = CInt(lstRok.CheckedItems(iRo).Tag)
            For iMonth = 0 To lstMesic.CheckedItems.Count - 1
                iYear = CInt(lstMesic.CheckedItems(iMonth).Tag)

                stMonthYear = iMo & "_" & iYear

                With e.Layout.Bands(0)
                    ' Each Obrat_ column must exist in the bound table, which holds as long as the
                    ' checked items match those used in Create.
                    .Columns("Obrat_" & stMonthYear).Header.Caption = Format(iYear, "#0") & "." & iMo
                    .Columns("Obrat_" & stMonthYear).CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                    .Columns("Obrat_" & stMonthYear).Group = .Groups("G_" & iMo & "_" & iYear)
                    .Columns("Obrat_" & stMonthYear).CellAppearance.BackColor = Color.Gainsboro

                    ' This caption replaces the one set above, so every turnover column reads
                    ' "Celkový obrat" and the period appears only in its group header.
                    .Columns("Obrat_" & stMonthYear).Header.Caption = "Celkový" & vbNewLine & "obrat"
                    .Columns("Obrat_" & stMonthYear).CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                    .Columns("Obrat_" & stMonthYear).Format = "# ### ##0.00"
                End With
            Next
        Next

    End Sub

    Private Sub Grd_InitializeRow(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow

    End Sub

    ''' <summary>
    ''' Dispatches toolbar clicks by tool key.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "Karta"
                ' Uses the ID of the first selected row; since Create puts the same partner ID in
                ' every row, this opens the chosen partner.
                Core.NETCore.Partneri.Partner.GetNew.Open(CInt(Grd.Selected.Rows(0).Cells("ID").Value))
            Case "Export"
                Core.NETCore.Exporting.DataExporter.ExportGrid(Grd)
            Case "HideEmpty"
                SetRowVisibility()
        End Select

    End Sub

    ''' <summary>
    ''' Enables Karta only when a grid row is selected and Export only when the grid has rows; it is
    ''' called from the constructor and from several grid events.
    ''' </summary>
    Private Sub SetButtons()

        'nesmi vzniknout chyba, protoze se tu resi toolclick
        Try
            If Grd.Selected.Rows.Count = 0 Then
                UltraToolbarsManager1.Tools("Karta").SharedProps.Enabled = False
            Else
                UltraToolbarsManager1.Tools("Karta").SharedProps.Enabled = True
            End If

            If Grd.Rows.Count = 0 Then
                UltraToolbarsManager1.Tools("Export").SharedProps.Enabled = False
            Else
                UltraToolbarsManager1.Tools("Export").SharedProps.Enabled = True
            End If
        Catch
            ' pokud se sem dostaneme, tak jsme jsme v toolclick a nejde provest tuhle commandu
        End Try
    End Sub

    ''' <summary>
    ''' Keyboard, mouse and drag events all refresh the tools, since each can change the selection.
    ''' </summary>
    Private Sub Grd_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyUp
        SetButtons()
    End Sub

    Private Sub Grd_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseDown
        SetButtons()
    End Sub

    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        SetButtons()
    End Sub
    Private Sub Grd_SelectionDrag(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Grd.SelectionDrag
        SetButtons()
    End Sub

    Private Sub pnPeriod_Paint(sender As Object, e As System.Windows.Forms.PaintEventArgs) Handles pnPeriod.Paint

    End Sub
End Class
