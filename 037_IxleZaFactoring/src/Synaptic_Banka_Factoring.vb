' Lists documents of type ID 5 in a filterable grid, showing each one's invoiced amount, the sum
' of its payments and the balance left, with add, edit, delete and export actions taken from the
' toolbar. Nacist runs the one-time form setup on its first call, then Nacist_Doklady builds a
' parameterised SQL query from the find bar's filters, fills a DataSet and binds it to Grd.
' Binding drives Grd_InitializeLayout, which sets up the columns and footer summaries, and
' Grd_InitializeRow, which derives the per-row status text and marks. The find bar, the refresh
' tool and a successful delete all come back through Nacist. Grid key and mouse events call
' Set_Tlacitka so that Edit and Delete follow the selection.
Imports Infragistics.Win.UltraWinGrid
Imports IxleZa.Factoring.Translator
Imports Core.NETCore.UI
Imports Core.NETCore
Imports Core.NETCore.UserInterface.MainForm
Imports Ixleza.Controls.UI
Imports Infragistics.Win.UltraWinToolbars

Public Class Synaptic_Banka_Factoring
    ''' <summary>
    ''' Set by the first call to Nacist, so later calls only reload the data.
    ''' </summary>
    Public Loaded As Boolean = False
    Public p_ID_Zakaznik As Integer = -1
    Public Sub Nacist()
        ' On the first call the load setup runs directly, which sets the default filter dates
        ' before the first query, and Loaded is set so it is not repeated.
        If Not Loaded Then Doklady_Vydane_Seznam_Load(New Object, New EventArgs()) : Loaded = True

        Nacist_Doklady()
    End Sub

    ''' <summary>
    ''' Rebuilds the grid's data source from the database each time it is called, applying whichever
    ''' find-bar filters are active.
    ''' </summary>
    Public Sub Nacist_Doklady()
        Application.DoEvents()
        ' The wait cursor is set on both this form and GetNew, and DoEvents lets it paint before
        ' the query blocks the UI thread.
        Me.Cursor = Cursors.WaitCursor : GetNew.SetCursor(Cursors.WaitCursor) : Application.DoEvents()
        Try
            ' The inner query groups by document so that payments from the LEFT JOIN on
            ' DOKLADY_Uhrady are summed per document, and ISNULL gives 0 paid when there are none.
            ' For example, Castka_Cizi 1000 with payments of 300 and 200 gives Castka_Uhrazena 500
            ' and Zbyva_Uhradit 500. The empty zamek and '---' Uhrazeno columns are placeholders
            ' that Grd_InitializeRow fills.
            Dim Text As String = "SELECT * from (SELECT        dbo.DOKLADY.ID,            dbo.DOKLADY.ID_Kontakt, " & _
                   "            dbo.DOKLADY.ID_Sklad, " & _
                   "            dbo.DOKLADY.ID_Stredisko, " & _
                   "            dbo.DOKLADY.ID_TypDokladu,            dbo.DOKLADY.ID_DruhDokladu, " & _
                   "            dbo.DOKLADY.Je_Uhrazeno ,            dbo.DOKLADY.Je_Storno, " & _
                   "            dbo.DOKLADY.Podepsano, " & _
                   "            '' as zamek ," & _
                   "            dbo.DOKLADY.Cislo_Dokladu, " & _
                   "            dbo.std_Kontakty.Nazev_Firmy, " & _
                   "            dbo.DOKLADY.Datum, " & _
                   "            dbo.DOKLADY.Datum_Splatnost, " & _
                   "            ISNULL(dbo.DOKLADY.Castka_Cizi,0) AS Castka_Fakturovano, " & _
                   "            SUM(ISNULL(dbo.DOKLADY_Uhrady.Castka, 0)) AS Castka_Uhrazena, " & _
                   "            ISNULL(dbo.DOKLADY.Castka_Cizi,0) - SUM(ISNULL(dbo.DOKLADY_Uhrady.Castka, 0)) as Zbyva_Uhradit, " & _
                   "           a_Ciselnik.Val_2 as Mena , " & _
                   "            dbo.DOKLADY_CIS_Typy.Nazev AS TypDokladu, " & _
                   "            dbo.DOKLADY_CIS_Druhy.Nazev AS DruhDokladu_Zkratka, " & _
                   "            dbo.DOKLADY_CIS_Druhy.Zkratka AS DruhDokladu, " & _
                   "           dbo.DOKLADY.ID_FormaUhrady, " & _
                   "           '---' as Uhrazeno, " & _
                   "            dbo.DOKLADY.Poznamka " & _
                   "FROM      dbo.DOKLADY LEFT OUTER JOIN " & _
                   "           dbo.DOKLADY_CIS_Druhy ON dbo.DOKLADY.ID_DruhDokladu = dbo.DOKLADY_CIS_Druhy.ID " & _
                   "LEFT OUTER JOIN " & _
                   "           dbo.DOKLADY_CIS_Typy ON dbo.DOKLADY.ID_TypDokladu = dbo.DOKLADY_CIS_Typy.ID " & _
                   "LEFT OUTER JOIN " & _
                   "           dbo.DOKLADY_Uhrady ON dbo.DOKLADY.ID = dbo.DOKLADY_Uhrady.ID_Doklad " & _
                   "LEFT OUTER JOIN " & _
                   "           dbo.std_Kontakty ON dbo.DOKLADY.ID_Kontakt = dbo.std_Kontakty.ID " & _
                   "LEFT OUTER JOIN dbo.a_Ciselnik " & _
                   "           ON dbo.DOKLADY.ID_Mena = dbo.a_Ciselnik.ID " & _
                   "GROUP BY   dbo.DOKLADY.ID, dbo.DOKLADY.Je_Storno, dbo.DOKLADY.Podepsano," & _
                   "dbo.DOKLADY.ID_Kontakt, dbo.DOKLADY.ID_Sklad, dbo.DOKLADY.ID_Stredisko, dbo.DOKLADY.Cislo_Dokladu, " & _
                   "            dbo.DOKLADY.Datum ,dbo.DOKLADY.Datum_Vytvoreni " & _
                   ", dbo.DOKLADY.Datum_ZdanPlneni, dbo.DOKLADY.Datum_Splatnost, dbo.DOKLADY.Castka_Cizi, " & _
                   "dbo.std_Kontakty.Nazev_Firmy,            dbo.DOKLADY.ID_TypDokladu , dbo.DOKLADY.ID_DruhDokladu, " & _
                   "dbo.DOKLADY_CIS_Typy.Nazev, dbo.DOKLADY_CIS_Druhy.Nazev,            dbo.DOKLADY_CIS_Druhy.Zkratka " & _
                   " ,a_Ciselnik.Val_2, dbo.DOKLADY.ID_FormaUhrady," & _
                   "dbo.DOKLADY.Je_Uhrazeno,dbo.DOKLADY.Poznamka " & _
                   "HAVING     dbo.DOKLADY.ID_TypDokladu=5 ) DTBL_ORDER "
            Dim Textdt As String = ""
            Dim TextCastka As String = ""
            Dim TextCislo As String = ""


            ' Each active filter wraps the current query in another SELECT with its own WHERE, so
            ' several filters combine as an AND by nesting. With both the date and the text filter
            ' on, the text WHERE sits outside the date WHERE. The alias DTBLTEXT can then appear
            ' twice, but at different nesting levels.
            If AxFindBar1.FilterDate Then Textdt = " WHERE  Datum >= @DatumOd AND         Datum <= @DatumDo " : Text = "SELECT * from (" & Text & ") DTBLTEXT " & Textdt
            ' Trim only decides whether the text filter is used; the untrimmed text is what goes
            ' into @Hledat.
            If Trim(AxFindBar1.FindedText) <> "" Then TextCislo = " WHERE Cislo_Dokladu like @Hledat OR Nazev_Firmy like @Hledat " : Text = "SELECT * from (" & Text & ") DTBLTEXT " & TextCislo
            If AxFindBar1.FilterValue Then TextCastka = " WHERE Castka_Fakturovano>=@CastkaOd  AND Castka_Fakturovano <=@CastkaDo " : Text = "SELECT * from (" & Text & ") DTBLCASTKA " & TextCastka

            ' ORDER BY is added last so that it sits on the outermost SELECT, after all filter
            ' wrappers, with newest IDs first.
            Text = Text & "  ORDER BY ID Desc"
            Dim DataAdapter As New SqlClient.SqlDataAdapter(Text, Core.NETCore.Database.Connection)
            ' Parameters are added under the same conditions that put their placeholders into the
            ' SQL, so the two must stay in step when a filter is changed.
            If AxFindBar1.FilterDate Then
                DataAdapter.SelectCommand.Parameters.AddWithValue("@DatumOd", AxFindBar1.FilterDateFrom.Date)
                ' The end date is pushed to 23:59:59 on the chosen day, so documents dated at any
                ' time on the last day still pass the <= test.
                DataAdapter.SelectCommand.Parameters.AddWithValue("@DatumDo", AxFindBar1.FilterDateTo.Date.Add(New TimeSpan(23, 59, 59)))
            End If
            If Trim(AxFindBar1.FindedText) <> "" Then
                ' The % wildcards on both sides make LIKE a contains-match on either the document
                ' number or the company name.
                DataAdapter.SelectCommand.Parameters.AddWithValue("@Hledat", "%" & AxFindBar1.FindedText & "%")
            End If
            If AxFindBar1.FilterValue Then
                DataAdapter.SelectCommand.Parameters.AddWithValue("@CastkaOd", AxFindBar1.FilterValueFrom)
                DataAdapter.SelectCommand.Parameters.AddWithValue("@CastkaDo", AxFindBar1.FilterValueTo)
            End If
            Dim DataSet As New DataSet
            DataAdapter.Fill(DataSet, "Tbl")
            ' The date columns are marked read-only on the DataTable so they cannot be edited in
            ' the grid.
            DataSet.Tables(0).Columns("Datum").ReadOnly = True
            DataSet.Tables(0).Columns("Datum_Splatnost").ReadOnly = True
            ' SetDataBinding causes the grid to raise InitializeLayout and InitializeRow for the
            ' new data.
            Me.Grd.SetDataBinding(DataSet, "Tbl")
            Core.NETCore.Database.Close(DataAdapter)

            ' The Edit and Delete buttons are recalculated against the newly bound grid.
            Set_Tlacitka()

            Me.Grd.Rows.Refresh(RefreshRow.ReloadData)
            GetNew.RaiseProgress()
        Catch ex As Exception
            ' Errors are passed to ErrorHandler together with this method's identity.
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())

        End Try
        ' This runs after the Try block whether or not the query failed, so the default cursor
        ' comes back in both cases.
        Application.DoEvents() : Me.Cursor = Cursors.Default : GetNew.SetCursor(Cursors.Default) : Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Runs on binding. It hides the key columns, sets captions, formats and alignment, and builds
    ''' the footer summaries. Any error is shown in a message box and the rest of the setup is
    ''' skipped.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try
            e.Layout.Override.CellClickAction = CellClickAction.RowSelect
            e.Layout.Override.DefaultRowHeight = 4
            e.Layout.Override.RowSizing = RowSizing.Default
            e.Layout.Grid.Height = 0
            e.Layout.Override.CellSpacing = 0
            e.Layout.Override.CellPadding = 0
            e.Layout.Bands(0).Override.CellAppearance.BorderColor = System.Drawing.Color.LightGray
            e.Layout.Bands(0).Override.RowAppearance.BorderColor = System.Drawing.Color.LightGray
            e.Layout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[True]

            ' Columns 0 to 6 are hidden by position. In the SELECT order these are ID, ID_Kontakt,
            ' ID_Sklad, ID_Stredisko, ID_TypDokladu, ID_DruhDokladu and Je_Uhrazeno, so reordering
            ' the query changes which columns are hidden.
            Me.Grd.DisplayLayout.Bands(0).Columns(0).Hidden = True
            Me.Grd.DisplayLayout.Bands(0).Columns(1).Hidden = True
            Me.Grd.DisplayLayout.Bands(0).Columns(2).Hidden = True
            Me.Grd.DisplayLayout.Bands(0).Columns(3).Hidden = True
            Me.Grd.DisplayLayout.Bands(0).Columns(4).Hidden = True
            Me.Grd.DisplayLayout.Bands(0).Columns(5).Hidden = True
            Me.Grd.DisplayLayout.Bands(0).Columns(6).Hidden = True
            Me.Grd.DisplayLayout.Bands(0).Columns("Je_Uhrazeno").Hidden = True
            Me.Grd.DisplayLayout.Bands(0).Columns("Je_Storno").Hidden = True
            Me.Grd.DisplayLayout.Bands(0).Columns("Poznamka").Hidden = True
            Me.Grd.DisplayLayout.Bands(0).Columns("Cislo_Dokladu").Hidden = False
            Me.Grd.DisplayLayout.Bands(0).Columns("Nazev_Firmy").Hidden = False
            Me.Grd.DisplayLayout.Bands(0).Columns("Datum").Hidden = False
            Me.Grd.DisplayLayout.Bands(0).Columns("Datum_Splatnost").Hidden = False
            Me.Grd.DisplayLayout.Bands(0).Columns("Castka_Uhrazena").Hidden = False
            Me.Grd.DisplayLayout.Bands(0).Columns("Castka_Fakturovano").Hidden = False
            Me.Grd.DisplayLayout.Bands(0).Columns("Zbyva_Uhradit").Hidden = False
            Me.Grd.DisplayLayout.Bands(0).Columns("TypDokladu").Hidden = True
            Me.Grd.DisplayLayout.Bands(0).Columns("DruhDokladu").Hidden = True
            Me.Grd.DisplayLayout.Bands(0).Columns("DruhDokladu_Zkratka").Hidden = False
            Me.Grd.DisplayLayout.Bands(0).Columns("ID_FormaUhrady").Hidden = True
            Me.Grd.DisplayLayout.Bands(0).Columns("Uhrazeno").Hidden = False
            Me.Grd.DisplayLayout.Bands(0).Columns("DruhDokladu_Zkratka").Header.VisiblePosition = 1
            Me.Grd.DisplayLayout.Bands(0).Columns("DruhDokladu_Zkratka").Width = 70
            ' Captions come from LocalizedString indexes 2 to 13, one per column, in the order
            ' listed.
            Me.Grd.DisplayLayout.Bands(0).Columns("Cislo_Dokladu").Header.Caption = LocalizedString(2)
            Me.Grd.DisplayLayout.Bands(0).Columns("Nazev_Firmy").Header.Caption = LocalizedString(3)
            Me.Grd.DisplayLayout.Bands(0).Columns("Datum").Header.Caption = LocalizedString(4)
            Me.Grd.DisplayLayout.Bands(0).Columns("Datum_Splatnost").Header.Caption = LocalizedString(5)
            Me.Grd.DisplayLayout.Bands(0).Columns("Castka_Uhrazena").Header.Caption = LocalizedString(6)
            Me.Grd.DisplayLayout.Bands(0).Columns("Castka_Fakturovano").Header.Caption = LocalizedString(7)
            Me.Grd.DisplayLayout.Bands(0).Columns("Zbyva_Uhradit").Header.Caption = LocalizedString(8)
            Me.Grd.DisplayLayout.Bands(0).Columns("TypDokladu").Header.Caption = LocalizedString(9)
            Me.Grd.DisplayLayout.Bands(0).Columns("DruhDokladu").Header.Caption = LocalizedString(10)
            Me.Grd.DisplayLayout.Bands(0).Columns("DruhDokladu_Zkratka").Header.Caption = LocalizedString(11)
            Me.Grd.DisplayLayout.Bands(0).Columns("ID_FormaUhrady").Header.Caption = LocalizedString(12)
            Me.Grd.DisplayLayout.Bands(0).Columns("Uhrazeno").Header.Caption = LocalizedString(13)
            Me.Grd.DisplayLayout.Bands(0).Columns("Datum").Format = "dd.MM.yyyy"
            Me.Grd.DisplayLayout.Bands(0).Columns("Datum_Splatnost").Format = "dd.MM.yyyy"
            ' For example, 1234567.5 displays as 1 234 567.50, using the current culture's decimal
            ' separator.
            Me.Grd.DisplayLayout.Bands(0).Columns("Castka_Uhrazena").Format = "# ### ##0.00"
            Me.Grd.DisplayLayout.Bands(0).Columns("Castka_Fakturovano").Format = "# ### ##0.00"
            Me.Grd.DisplayLayout.Bands(0).Columns("Zbyva_Uhradit").Format = "# ### ##0.00"
            Me.Grd.DisplayLayout.Bands(0).Columns("Datum").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            Me.Grd.DisplayLayout.Bands(0).Columns("Datum_Splatnost").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            Me.Grd.DisplayLayout.Bands(0).Columns("Castka_Uhrazena").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Me.Grd.DisplayLayout.Bands(0).Columns("Castka_Fakturovano").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Me.Grd.DisplayLayout.Bands(0).Columns("Zbyva_Uhradit").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            Me.Grd.DisplayLayout.Bands(0).Columns("Uhrazeno").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            ' Zamek is given VisiblePosition 1 after DruhDokladu_Zkratka was given the same
            ' position, so this later assignment is the last applied.
            Me.Grd.DisplayLayout.Bands(0).Columns("Zamek").Header.VisiblePosition = 1
            Me.Grd.DisplayLayout.Bands(0).Columns("Zamek").Width = 35

            ' The summaries are cleared before being re-added, so repeated layout initialisation
            ' does not pile up duplicates. Indexes 0 to 3 below follow the order of the Add calls:
            ' invoiced, paid, remaining, count.
            Me.Grd.DisplayLayout.Bands(0).Summaries.Clear()
            Me.Grd.DisplayLayout.Bands(0).Summaries.Add("Fakturovaná částka", SummaryType.Sum, Me.Grd.DisplayLayout.Bands(0).Columns("Castka_Fakturovano"), SummaryPosition.UseSummaryPositionColumn)
            Me.Grd.DisplayLayout.Bands(0).Summaries.Add("Uhrazená částka", SummaryType.Sum, Me.Grd.DisplayLayout.Bands(0).Columns("Castka_Uhrazena"), SummaryPosition.UseSummaryPositionColumn)
            Me.Grd.DisplayLayout.Bands(0).Summaries.Add("Zbývá uhradit", SummaryType.Sum, Me.Grd.DisplayLayout.Bands(0).Columns("Zbyva_Uhradit"), SummaryPosition.UseSummaryPositionColumn)
            Me.Grd.DisplayLayout.Bands(0).Summaries.Add("Počet dokladů", SummaryType.Count, Me.Grd.DisplayLayout.Bands(0).Columns("Cislo_Dokladu"), SummaryPosition.UseSummaryPositionColumn)
            Me.Grd.DisplayLayout.Bands(0).Summaries(0).Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            Me.Grd.DisplayLayout.Bands(0).Summaries(1).Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            Me.Grd.DisplayLayout.Bands(0).Summaries(2).Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            Me.Grd.DisplayLayout.Bands(0).Summaries(3).Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            Me.Grd.DisplayLayout.Bands(0).Summaries(3).SummaryType = SummaryType.Count
            Me.Grd.DisplayLayout.Bands(0).Summaries(0).DisplayFormat = "{0:# ### ##0.00}"
            Me.Grd.DisplayLayout.Bands(0).Summaries(1).DisplayFormat = "{0:# ### ##0.00}"
            Me.Grd.DisplayLayout.Bands(0).Summaries(2).DisplayFormat = "{0:# ### ##0.00}"
            Me.Grd.DisplayLayout.Bands(0).Summaries(3).DisplayFormat = "{0:######}"
            Me.Grd.DisplayLayout.Bands(0).SummaryFooterCaption = "Statistika dokladů : "
            Me.Grd.DisplayLayout.Bands(0).Override.BorderStyleSummaryFooter = Infragistics.Win.UIElementBorderStyle.Rounded1
            Me.Grd.DisplayLayout.Bands(0).Override.BorderStyleSummaryValue = Infragistics.Win.UIElementBorderStyle.Rounded2
            Me.Grd.DisplayLayout.Bands(0).Override.BorderStyleSummaryFooterCaption = Infragistics.Win.UIElementBorderStyle.Rounded1
            ' Poznamka is hidden as a column but shown as a one-line blue preview under each row.
            e.Layout.Bands(0).AutoPreviewField = "Poznamka"
            e.Layout.Bands(0).AutoPreviewEnabled = True
            e.Layout.Bands(0).AutoPreviewMaxLines = 1
            e.Layout.Bands(0).Override.RowPreviewAppearance.ForeColor = Color.SteelBlue
            e.Layout.Bands(0).Override.RowPreviewAppearance.BackColor = Color.White
            ' Passes the grid and a fixed string argument to the find bar's LoadVzhled.
            AxFindBar1.LoadVzhled(Grd, "ASDAJKSDJKS34654-s564794798aweruiwerasdf-sef-sdfwe-45gf-45-2-10")
        Catch ex As Exception
            MsgboxTranslated(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Derives the display-only values of each row. Val on value &amp; "" turns DBNull into 0, so
    ''' missing flags count as not set.
    ''' </summary>
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try


            ' Uhrazeno is ANO when the Je_Uhrazeno flag is 1. Otherwise it is Částečně if any
            ' payment exists, and NE if none does. For example, a flag of 0 with Castka_Uhrazena
            ' 300 gives Částečně.
            If Val(e.Row.Cells("Je_Uhrazeno").Value & "") = 1 Then
                e.Row.Cells("Uhrazeno").Value = "ANO"

            Else
                If Val(e.Row.Cells("Castka_Uhrazena").Value & "") > 0 Then
                    e.Row.Cells("Uhrazeno").Value = "Částečně"
                Else
                    e.Row.Cells("Uhrazeno").Value = "NE"

                End If
            End If

            If Val(e.Row.Cells("Je_Storno").Value & "") = 1 Then
                ' The EndsWith check keeps the suffix from being appended a second time if
                ' InitializeRow runs again for the same row.
                If Not (e.Row.Cells("DruhDokladu_Zkratka").Value & "").EndsWith(" - STORNO") Then e.Row.Cells("DruhDokladu_Zkratka").Value = e.Row.Cells("DruhDokladu_Zkratka").Value & " - STORNO"
                e.Row.Appearance.ForeColor = Color.Red
            End If


            ' Errors in the lock column are swallowed here, and any other error in the row is
            ' swallowed by the outer Catch, so a bad row is left partly formatted rather than
            ' reported.
            Try
                If Val(e.Row.Cells("Podepsano").Value & "") = 1 Then
                    e.Row.Cells("Zamek").Appearance.Image = ImgZamek.Image
                    e.Row.Cells("Zamek").Appearance.ImageHAlign = Infragistics.Win.HAlign.Center

                End If

                ' The cell text is cleared so that only the lock image shows.
                e.Row.Cells("Zamek").Value = ""
            Catch ex1 As Exception

            End Try
        Catch ex As Exception

        End Try
    End Sub
   
    ''' <summary>
    ''' Starts both filter dates at the current moment, so an active date filter initially covers
    ''' only today.
    ''' </summary>
    Private Sub Doklady_Vydane_Seznam_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AxFindBar1.FilterDateFrom = Now()
        AxFindBar1.FilterDateTo = Now()

        Set_Tlacitka()

    End Sub

    ''' <summary>
    ''' Edit and Delete are enabled only while at least one grid row is selected. Any error while
    ''' reaching the toolbar tools is ignored.
    ''' </summary>
    Private Sub Set_Tlacitka()
        Try
            If Grd.Selected.Rows.Count > 0 Then
                Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
                Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True

            Else
                Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
            End If
        Catch ex As Exception


        End Try
    End Sub
    ''' <summary>
    ''' Keyboard and mouse can change the selection, so the buttons are recalculated after either.
    ''' </summary>
    Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown
        Set_Tlacitka()
    End Sub
    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Set_Tlacitka()
    End Sub


    ''' <summary>
    ''' Edit and Delete act on the first selected row only, whose ID is turned into an Integer
    ''' through Val. Add opens GetNew without reloading this list. Any error is shown as a message
    ''' box with Err.Description.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick


        Try

            Select Case e.Tool.Key
                Case "Add"
                    Core.NETCore.Doklady.Ostatni.Factoring.GetNew.Add()

                Case "Edit"
                    Core.NETCore.Doklady.Ostatni.Factoring.GetNew.Open(CType(Val(Grd.Selected.Rows(0).Cells("ID").Value & ""), Integer))
                Case "Delete"
                    ' If the user answers anything but Yes, the handler returns without deleting.
                    If MsgboxTranslated("Opravdu odstranit vybranou položku factoringu?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
                    ' The list reloads only when Factoring.Delete returns True.
                    If Core.NETCore.Doklady.Ostatni.Factoring.Delete(CType(Val(Grd.Selected.Rows(0).Cells("ID").Value & ""), Integer)) Then Nacist()
                Case "Export"
                    Core.NETCore.Exporting.DataExporter.ExportGrid(Grd)
                Case "Aktualizovat"
                    Nacist()

            End Select
        Catch ex As Exception
            MsgboxTranslated(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Double-clicking a header or an empty area finds no row element and does nothing. A
    ''' double-click on a row opens the first selected row, the same as Edit.
    ''' </summary>
    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        Dim l_dtgDoubleclick As Infragistics.Win.UltraWinGrid.UltraGrid = CType(sender, UltraGrid)
        Dim uie As Infragistics.Win.UIElement = l_dtgDoubleclick.DisplayLayout.UIElement.LastElementEntered
        Dim Rowelement As Infragistics.Win.UltraWinGrid.RowUIElement
        If TypeOf uie Is Infragistics.Win.UltraWinGrid.RowUIElement Then
            Rowelement = CType(uie, Infragistics.Win.UltraWinGrid.RowUIElement)
        Else
            ' A click on a cell or other child element walks up to its enclosing row element.
            Rowelement = CType(uie.GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowUIElement)), Infragistics.Win.UltraWinGrid.RowUIElement)
            If Rowelement Is Nothing Then Exit Sub
        End If
        If Grd.Selected.Rows.Count > 0 Then
            Core.NETCore.Doklady.Ostatni.Factoring.GetNew.Open(CType(Val(Grd.Selected.Rows(0).Cells("ID").Value & ""), Integer))
        End If

    End Sub

    ''' <summary>
    ''' Reloads the list with the find bar's current filter values whenever it raises Find.
    ''' </summary>
    Private Sub AxFindBar1_Find(ByVal e As Core.AXFindBar.FindEventRaiseBy) Handles AxFindBar1.Find
        Nacist()
    End Sub

End Class
