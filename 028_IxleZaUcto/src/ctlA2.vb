' Lists the documents assigned to section A2 of one report header (IDKh) in a grid, and lets the
' user fill, soft-delete, restore, renumber, export and open them. LoadItems selects matching
' document IDs for a date range and writes one item row per document through the shared Batch
' buffer. CommitAndClear flushes that buffer every BatchSize rows and once more at the end. Nacist
' builds the view with GetViewQuery and loads the grid asynchronously, and the grid's layout and
' row events then format the columns and mark soft-deleted rows. Toolbar actions update item rows
' directly and then call Nacist so the grid shows the change.
Imports Core
Imports Core.CISEnums
Imports Core.Enums
Imports Core.NETCore.UI
Imports System.Reflection

Public Class ctlA2

    Public Event Prerazeni(ByVal ID_Doklad As Integer, ByVal sekce As Sekce)

    ''' <summary>
    ''' Header ID written into every inserted item and used as the view filter, so it must be set
    ''' before LoadItems or Nacist is called.
    ''' </summary>
    Public Property IDKh As Integer

    ''' <summary>
    ''' Collects INSERT statements, one per line, until CommitAndClear sends them all as a single
    ''' command text.
    ''' </summary>
    Private Batch As New System.Text.StringBuilder
    ''' <summary>
    ''' Number of statements now in Batch; it drives the flush threshold and is reset together with
    ''' the buffer by ClearBatch.
    ''' </summary>
    Private BatchSizeCurrent As Integer
    ''' <summary>
    ''' Flush threshold: with 250 matching documents, LoadItems commits at 100 and 200 and sends the
    ''' remaining 50 after the loop.
    ''' </summary>
    Private BatchSize As Integer = 100

    ''' <summary>
    ''' Holds the last query built by GetViewQuery, which rebuilds it from scratch on every call.
    ''' </summary>
    Private qryA2 As String = ""

    Sub New()

        InitializeComponent()


        ' The second argument of each search column is a column alias produced by GetViewQuery, so
        ' the aliases there and here have to change together.
        Me.IxlezaCaptionNV.AddSearchColumn("DIČ", "DIC", True)
        Me.IxlezaCaptionNV.AddSearchColumn("Číslo dokladu", "Cislo_Dokladu", True)
        Me.IxlezaCaptionNV.AddSearchColumn("Interní číslo", "Cislo_Interni", True)

    End Sub

    ''' <summary>
    ''' Returns True only if every batch committed. A failed batch is reported and dropped while the
    ''' loop carries on, so a False result can still leave some items inserted.
    ''' </summary>
    Public Function LoadItems(ByVal DateFrom As Date, ByVal DateTo As Date) As Boolean

        ' Picks documents with ID_DruhDokladu 1, 6 or 8, type 1 and price type other than 2,
        ' received within the range. DateFrom 01.03 and DateTo 31.03 cover 01.03 00:00:00 through
        ' 31.03 23:59:59 inclusive, so any time part of the arguments is ignored. Because the
        ' where clause requires state group 2, documents whose contact or country has no group
        ' match are excluded despite the left joins.
        Dim qry As String = "" & _
        "select " + vbLf + _
        "d.ID " + vbLf + _
        "from doklady d  " + vbLf + _
        "left join SYSTEM_Kontakty k on k.ID = d.id_Kontakt " + vbLf + _
        "left join a_Ciselnik on a_Ciselnik.ID  = k.Stat" + vbLf + _
        "left join a_Ciselnik_Staty_Skupiny on a_Ciselnik_Staty_Skupiny.ID_Stat = k.Stat" + vbLf + _
        "left join a_Ciselnik_CIS_SkupinyStatu on a_Ciselnik_CIS_SkupinyStatu.ID = a_Ciselnik_Staty_Skupiny.ID_Skupina" + vbLf + _
        "where d.ID_DruhDokladu in (1,6,8) and d.ID_TypDokladu = 1 and d.ID_TypCeny <> 2 and a_Ciselnik_CIS_SkupinyStatu.ID = 2 and Datum_Prijeti>='" & Format(DateFrom, "dd.MM.yyyy") & " 00:00:00' AND Datum_Prijeti<='" & Format(DateTo, "dd.MM.yyyy") & " 23:59:59'" + vbLf + _
        " order by Datum_ZdanPlneni"

        Dim cmd2 As New SqlClient.SqlCommand
        cmd2.Connection = NETCore.Database.Connection

        Dim cmd As New SqlClient.SqlCommand(qry, NETCore.Database.Connection)

        Dim result As Boolean = True

        ' The reader stays open during the loop and is closed only after the final commit.
        Dim rd As SqlClient.SqlDataReader = cmd.ExecuteReader

        While rd.Read

            ' Each row becomes one INSERT stamped with section A2, the server time and the current
            ' user's ID. The query does not exclude documents already in the report, so running
            ' LoadItems again over the same range adds them again.
            Batch.AppendLine("INSERT INTO UCTO_Kontrolni_Hlaseni_Polozka ( ID_Kontrolni_Hlaseni, ID_Dokladu, ID_Sekce, Datum_Vytvoreni, ID_Uzivatele ) VALUES ('" & IDKh & " ', " & rd("ID") & " , " & Sekce.A2 & " , " & "GetDate(), " & CurrentConnection.mdCurrent.User.ID & ")")
            BatchSizeCurrent += 1

            ' Flushing at the threshold keeps each command text to at most BatchSize statements.
            If BatchSizeCurrent >= BatchSize Then
                If Not CommitAndClear() Then result = False
            End If

        End While

        ' Sends the final partial batch. When the count was an exact multiple of BatchSize, the
        ' buffer is already empty and CommitAndClear returns True without touching the database.
        If Not CommitAndClear() Then result = False

        rd.Close()

        Return result
    End Function

    ''' <summary>
    ''' The zero-rate tax column is not read from the items but computed as 21 percent of the
    ''' zero-rate base, e.g. a base of 200.00 gives Dan0 42.00. All amounts are rounded to two
    ''' decimals, and a missing rate yields 0.
    ''' </summary>
    Public Function GetViewQuery(ByVal isSmazano As Integer) As String
        ' Bases are the line totals net of VAT, e.g. items at 21% summing 100.00 with VAT 21.00
        ' give Zaklad21 100.00 and Dan21 21.00.
        qryA2 = "" & vbLf & _
        "select  " + vbLf + _
        "kh.ID, " + vbLf + _
        "kh.Poradi, " + vbLf + _
        "k.NazevFirmy, " + vbLf + _
        "d.ID as ID_Doklad, " + vbLf + _
        "d.Cislo_Dokladu, " + vbLf + _
        "d.Cislo_Interni, " + vbLf + _
        "d.Datum as DPPD, " + vbLf + _
        "REPLACE(k.DIC,' ','') as DIC, " + vbLf + _
        "isnull(a_Ciselnik.Val_3,'') as ZkratkaStat, " + vbLf + _
        "a_Ciselnik_CIS_SkupinyStatu.Nazev AS Lokace," + vbLf + _
        "isnull(kh.IsSmazano,0) as IsSmazano, " + vbLf + _
        "cast(round(isnull(DPH0.Zaklad,0),2) as numeric(14,2)) as Zaklad0, " + vbLf + _
        "cast(round(isnull(DPH0.dan,0),2) as numeric(14,2)) as Dan0, " + vbLf + _
        "cast(round(isnull(DPH10.Zaklad,0),2) as numeric(14,2)) as Zaklad10, " + vbLf + _
        "cast(round(isnull(DPH10.dan,0),2) as numeric(14,2)) as Dan10, " + vbLf + _
        "cast(round(isnull(DPH15.Zaklad,0),2) as numeric(14,2)) as Zaklad15," + vbLf + _
        "cast(round(isnull(DPH15.dan,0.0),2) as numeric(14,2)) as Dan15," + vbLf + _
        "cast(round(isnull(DPH21.Zaklad,0),2) as numeric(14,2)) as Zaklad21, " + vbLf + _
        "cast(round(isnull(DPH21.dan,0),2) as numeric(14,2)) as Dan21 " + vbLf + _
        "from UCTO_Kontrolni_Hlaseni_Polozka kh" + vbLf + _
        "join Doklady d on d.ID = kh.ID_Dokladu" + vbLf + _
        "left join SYSTEM_Kontakty k on k.ID = d.id_Kontakt " + vbLf + _
        "left join a_Ciselnik on a_Ciselnik.ID  = k.Stat" + vbLf + _
        "left join a_Ciselnik_Staty_Skupiny on a_Ciselnik_Staty_Skupiny.ID_Stat = k.Stat" + vbLf + _
        "left join a_Ciselnik_CIS_SkupinyStatu on a_Ciselnik_CIS_SkupinyStatu.ID = a_Ciselnik_Staty_Skupiny.ID_Skupina" + vbLf + _
        "left join (select id_Doklad, sum(Cena_Celkem_PoSleve) as zaklad, sum(Cena_Celkem_DPH) as dan  from DOKLADY_Polozky where DPHSazba = 21 group by id_doklad ) DPH21 on d.ID = DPH21.ID_Doklad " + vbLf + _
        "left join (select id_Doklad, sum(Cena_Celkem_PoSleve) as zaklad, sum(Cena_Celkem_DPH) as dan from DOKLADY_Polozky where DPHSazba = 15 group by id_doklad ) DPH15 on d.ID = DPH15.ID_Doklad " + vbLf + _
        "left join (select id_Doklad, sum(Cena_Celkem_PoSleve) as zaklad, sum(Cena_Celkem_DPH) as dan from DOKLADY_Polozky where DPHSazba = 10 group by id_doklad ) DPH10 on d.ID = DPH10.ID_Doklad  " + vbLf + _
        "left join (select id_Doklad, sum(Cena_Celkem_PoSleve) as Zaklad, ((sum(Cena_Celkem_PoSleve) / 100) * 21) as Dan from DOKLADY_Polozky where DPHSazba = 0 group by id_doklad ) DPH0 on d.ID = DPH0.ID_Doklad  " + vbLf + _
        "where kh.ID_Kontrolni_Hlaseni =" & IDKh & " and kh.ID_Sekce =" & Sekce.A2

        ' Only the value 1 hides soft-deleted items. Any other value returns them too, and Nacist
        ' relies on this so that InitializeRow can strike them through.
        If isSmazano = 1 Then
            qryA2 += " and isnull(kh.IsSmazano,0) = 0"
        End If

        ' Sorting by Poradi makes the grid show the numbering stored by UlozitPoradi.
        qryA2 += "order by kh.Poradi asc"

        Return qryA2
    End Function

    ''' <summary>
    ''' Reloads the grid, and errors are passed to ErrorHandler instead of reaching the toolbar or
    ''' search handlers.
    ''' </summary>
    Public Sub Nacist()
        Try
            ' Passing 0 keeps soft-deleted items in the result, so the user can still see and
            ' restore them.
            GrdA2.LoadDataAsync(IxlezaCaptionNV.SQL_GetTextQry(GetViewQuery(0)), True, Me.ParentForm)

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
        End Try
    End Sub

    Private Sub GrdA2_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GrdA2.InitializeLayout
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        ' Extended selection lets Delete and UnDelete act on several rows at once, while Edit uses
        ' only the first selected row.
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Extended

        e.Layout.Bands(0).ColHeaderLines = 2

        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

        ' The key columns stay in the data for the toolbar actions but are hidden from the user.
        e.Layout.Bands(0).Columns(0).Hidden = True

        e.Layout.Bands(0).Columns("ID").Hidden = True
        e.Layout.Bands(0).Columns("ID_Doklad").Hidden = True
        e.Layout.Bands(0).Columns("IsSmazano").Hidden = True

        ' Positions put each base next to its tax, in the rate order 0, 21, 15, 10, followed by
        ' the country code and location.
        e.Layout.Bands(0).Columns("Poradi").Header.VisiblePosition = 1
        e.Layout.Bands(0).Columns("DIC").Header.VisiblePosition = 2
        e.Layout.Bands(0).Columns("NazevFirmy").Header.VisiblePosition = 3

        e.Layout.Bands(0).Columns("Cislo_Dokladu").Header.VisiblePosition = 4
        e.Layout.Bands(0).Columns("Cislo_Interni").Header.VisiblePosition = 5
        e.Layout.Bands(0).Columns("DPPD").Header.VisiblePosition = 6
        e.Layout.Bands(0).Columns("Zaklad0").Header.VisiblePosition = 7
        e.Layout.Bands(0).Columns("Dan0").Header.VisiblePosition = 8
        e.Layout.Bands(0).Columns("Zaklad21").Header.VisiblePosition = 9
        e.Layout.Bands(0).Columns("Dan21").Header.VisiblePosition = 10
        e.Layout.Bands(0).Columns("Zaklad15").Header.VisiblePosition = 11
        e.Layout.Bands(0).Columns("Dan15").Header.VisiblePosition = 12
        e.Layout.Bands(0).Columns("Zaklad10").Header.VisiblePosition = 13
        e.Layout.Bands(0).Columns("Dan10").Header.VisiblePosition = 14
        e.Layout.Bands(0).Columns("ZkratkaStat").Header.VisiblePosition = 15
        e.Layout.Bands(0).Columns("Lokace").Header.VisiblePosition = 16

        e.Layout.Bands(0).Columns("Poradi").Header.Caption = "Číslo" & vbNewLine & "řádku"
        e.Layout.Bands(0).Columns("Cislo_Dokladu").Header.Caption = "Evidenční číslo" & vbNewLine & "daňového dokladu"
        e.Layout.Bands(0).Columns("Cislo_Interni").Header.Caption = "Interní číslo"
        e.Layout.Bands(0).Columns("DPPD").Header.Caption = "Datum povinosti" & vbNewLine & "přiznat daň"
        e.Layout.Bands(0).Columns("DIC").Header.Caption = "Identifikace " & vbNewLine & " dodavatele(VAT ID)"
        e.Layout.Bands(0).Columns("Zaklad21").Header.Caption = "Základ deně 1" & vbNewLine & "(pro základní sazbu)"
        e.Layout.Bands(0).Columns("Zaklad15").Header.Caption = "Základ deně 2" & vbNewLine & "(pro 1. sníženou sazbu)"
        e.Layout.Bands(0).Columns("Zaklad10").Header.Caption = "Základ deně 3" & vbNewLine & "(pro 2. sníženou sazbu)"
        e.Layout.Bands(0).Columns("Zaklad0").Header.Caption = "Základ daně" & vbNewLine & "(pro nulovou sazbu)"
        e.Layout.Bands(0).Columns("Dan21").Header.Caption = "Daň 1" & vbNewLine & "(pro základní sazbu)"
        e.Layout.Bands(0).Columns("Dan15").Header.Caption = "Daň 2" & vbNewLine & "(pro 1. sníženou sazbu)"
        e.Layout.Bands(0).Columns("Dan10").Header.Caption = "Daň 3" & vbNewLine & "(pro 2. sníženou sazbu)"
        e.Layout.Bands(0).Columns("Dan0").Header.Caption = "Daň 1" & vbNewLine & "(dopočtená)"
        e.Layout.Bands(0).Columns("ZkratkaStat").Header.Caption = "Kód státu"
        e.Layout.Bands(0).Columns("Lokace").Header.Caption = "Lokace"
        e.Layout.Bands(0).Columns("NazevFirmy").Header.Caption = "Dodavatel"

        ' Spaces in the numeric format are literal group separators, so 1234567.5 renders as 1 234
        ' 567 followed by the culture's decimal separator and 50.
        e.Layout.Bands(0).Columns("DPPD").Format = "dd.MM.yyyy"
        e.Layout.Bands(0).Columns("Zaklad21").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Zaklad15").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Zaklad10").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Zaklad0").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Dan21").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Dan15").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Dan10").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Dan0").Format = "# ### ##0.00"

        e.Layout.Bands(0).Columns("Zaklad21").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Zaklad15").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Zaklad10").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Zaklad0").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Dan21").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Dan15").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Dan10").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Dan0").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        e.Layout.Bands(0).Columns("DPPD").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Lokace").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("ZkratkaStat").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Poradi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Cislo_Dokladu").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Bands(0).Columns("Cislo_Dokladu").CellAppearance.FontData.Name = "Arial"
        e.Layout.Bands(0).Columns("Cislo_Interni").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Bands(0).Columns("Cislo_Interni").CellAppearance.FontData.Italic = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Bands(0).Columns("Cislo_Interni").CellAppearance.FontData.Name = "Arial"

        ' Background colours alternate between rate pairs, so each base and its tax read as one
        ' block.
        e.Layout.Bands(0).Columns("Zaklad21").CellAppearance.BackColor = Color.PeachPuff
        e.Layout.Bands(0).Columns("Dan21").CellAppearance.BackColor = Color.PeachPuff

        e.Layout.Bands(0).Columns("Zaklad15").CellAppearance.BackColor = Color.Gainsboro
        e.Layout.Bands(0).Columns("Dan15").CellAppearance.BackColor = Color.Gainsboro

        e.Layout.Bands(0).Columns("Zaklad10").CellAppearance.BackColor = Color.PeachPuff
        e.Layout.Bands(0).Columns("Dan10").CellAppearance.BackColor = Color.PeachPuff

        e.Layout.Bands(0).Columns("Poradi").CellAppearance.BackColor = Color.CadetBlue

        ' Footer sums cover all eight money columns, giving report totals per rate.
        GrdA2.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Dan0", Core.IxleZaGrid.SummaryField.SummaryFormat.Number)
        GrdA2.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Dan10", Core.IxleZaGrid.SummaryField.SummaryFormat.Number)
        GrdA2.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Dan15", Core.IxleZaGrid.SummaryField.SummaryFormat.Number)
        GrdA2.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Dan21", Core.IxleZaGrid.SummaryField.SummaryFormat.Number)
        GrdA2.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Zaklad0", Core.IxleZaGrid.SummaryField.SummaryFormat.Number)
        GrdA2.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Zaklad10", Core.IxleZaGrid.SummaryField.SummaryFormat.Number)
        GrdA2.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Zaklad15", Core.IxleZaGrid.SummaryField.SummaryFormat.Number)
        GrdA2.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Zaklad21", Core.IxleZaGrid.SummaryField.SummaryFormat.Number)
    End Sub

    ''' <summary>
    ''' Marks soft-deleted items with a struck-through, italic crimson style as each row is
    ''' initialized.
    ''' </summary>
    Private Sub Grd_InitializeRow(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles GrdA2.InitializeRow
        ' The named appearance is created on the first row and then reused from the layout's
        ' collection.
        If Not Me.GrdA2.DisplayLayout.Appearances.Exists("Odebrano") Then
            Dim appTemp As New Infragistics.Win.Appearance("Odebrano")
            appTemp.FontData.Strikeout = Infragistics.Win.DefaultableBoolean.True
            appTemp.FontData.Italic = Infragistics.Win.DefaultableBoolean.True
            appTemp.ForeColor = Color.Crimson
            Me.GrdA2.DisplayLayout.Appearances.Add(appTemp)
        End If

        ' Appending an empty string turns a DBNull into "", which Val reads as 0, so rows without
        ' the flag keep the normal look.
        If Val(e.Row.Cells("IsSmazano").Value & "") = 1 Then
            e.Row.Appearance = Me.GrdA2.DisplayLayout.Appearances.Item("Odebrano")
        End If

    End Sub

    ''' <summary>
    ''' A search from the caption reloads the grid with the current query.
    ''' </summary>
    Private Sub IxlezaCaptionNV_OnSearch() Handles IxlezaCaptionNV.OnSearch
        Nacist()
    End Sub

    Private Sub TMA2_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TMA2.ToolClick
        Select Case e.Tool.Key
            Case "Aktualizovat"
                Nacist()
            Case "Export"
                Core.NETCore.Exporting.DataExporter.ExportGrid(Me.GrdA2)

            Case "Edit"
                If GrdA2.Selected.Rows.Count > 0 Then
                    ' Opens the received document by ID_Doklad, not by the item's own ID.
                    Core.NETCore.Doklady.Prijate.Doklad.GetNew.Open(CInt(Val(GrdA2.Selected.Rows(0).Cells("ID_Doklad").Value)))
                End If
            Case "Delete"
                ' Soft-deletes each selected item by its item ID. The row stays in the table with
                ' IsSmazano set to 1.
                For i = 0 To GrdA2.Selected.Rows.Count - 1
                    Delete(GrdA2.Selected.Rows(i).Cells("ID").Value, 1)
                Next
                ' A single reload after the loop refreshes the grid once for the whole selection.
                Nacist()
            Case "UnDelete"
                For i = 0 To GrdA2.Selected.Rows.Count - 1
                    Delete(GrdA2.Selected.Rows(i).Cells("ID").Value, 0)
                Next
                Nacist()

            Case "UlozitPoradi"
                ' Numbers all rows 1 to n in the grid's current row order, so the third row gets
                ' Poradi 3. The reload then sorts by these new numbers.
                For i = 0 To Me.GrdA2.Rows.Count - 1
                    UlozPoradi(Me.GrdA2.Rows(i).Cells("ID").Value, i + 1)

                Next
                Nacist()
        End Select
    End Sub

    ''' <summary>
    ''' Sends the whole buffer as one command with a 10-second timeout. An empty buffer counts as
    ''' success.
    ''' </summary>
    Public Function CommitAndClear() As Boolean

        Dim cmd As New Core.IxlezaSQLCommand

        Try

            If Batch.Length > 0 Then
                cmd.CommandText = Batch.ToString
                cmd.CommandTimeout = 10
                cmd.ExecuteNonQuery(6)
            End If

            Return True

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
            Return False
        Finally
            ' Runs on success and on failure alike, so the buffer is emptied even when the batch
            ' failed, and its statements are lost rather than retried.
            NETCore.Database.Close(cmd)
            ClearBatch()
        End Try

    End Function

    ''' <summary>
    ''' Resets the buffer and the counter together. Clearing only one would make the next flush fire
    ''' too early or too late.
    ''' </summary>
    Sub ClearBatch()
        Batch.Clear()
        BatchSizeCurrent = 0

    End Sub


    ''' <summary>
    ''' Sets one item's soft-delete flag: 1 removes it from filtered views and strikes it through in
    ''' the grid, and 0 restores it. A failure is reported for that item alone and the caller's loop
    ''' continues.
    ''' </summary>
    Private Sub Delete(ByVal ID As Integer, ByVal deleteValue As Integer)

        Try

            Dim cmd As New SqlClient.SqlCommand(" update UCTO_Kontrolni_Hlaseni_Polozka   set  IsSmazano = " & deleteValue & "  where id = " & ID, NETCore.Database.Connection)
            cmd.ExecuteNonQuery()
            NETCore.Database.Close(cmd)

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Stores one item's line number. Each call is its own command, so a failure part way through
    ''' leaves earlier rows renumbered and later ones unchanged.
    ''' </summary>
    Private Sub UlozPoradi(ByVal ID As Integer, ByVal Poradi As Integer)

        Try

            Dim cmd As New SqlClient.SqlCommand(" update UCTO_Kontrolni_Hlaseni_Polozka   set  Poradi = " & Poradi & "  where id = " & ID, NETCore.Database.Connection)
            cmd.ExecuteNonQuery()
            NETCore.Database.Close(cmd)

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
        End Try
    End Sub


End Class
