' A user control that lists asset records in an Infragistics grid, with a search caption, a status
' filter and a toolbar for adding, editing, deleting, exporting and refreshing. Nacist builds the
' SQL in layers: the base select, then the caption's search, then the status filter, then the
' ordering. It hands the result to the grid's asynchronous loader. The load start and end events
' disable and re-enable the toolbar and caption, and InitializeLayout formats the columns by the
' names the query returns. Add and Edit open FrmMajetek as a dialog and reload only when it
' returns OK, Delete reloads after removing rows, and the field iStav carries the chosen filter
' across every reload.
Imports Core.NETCore
Imports Core.IxleZa.Synaptic
Imports Ixleza.Controls
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Core.Enums
Imports Core.NETCore.Database
Imports Core.NETCore.Users
Imports Core.IxleZa.TranslationHelpers

Public Class Synaptic_Majetek

    ''' <summary>
    ''' Remembered status filter, defaulting to Vsechno. Every parameterless Nacist call (search,
    ''' Refresh, after Add, Edit or Delete) reuses it, so the filter stays until
    ''' Nacist(ZobrazeniStavu) sets a new one.
    ''' </summary>
    Private iStav As ZobrazeniStavu = ZobrazeniStavu.Vsechno

    Public Sub New()

        ' Toto volání je vyžadováno návrhářem.
        InitializeComponent()

        ' Each call pairs a displayed label with a column name from the query built in Nacist, for
        ' example Nazev, which Nacist builds from Nazvoslovi and Popis.
        IxlezaCaption1.AddSearchColumn("Inventární číslo", "Inv_Cislo")
        IxlezaCaption1.AddSearchColumn("Popis", "Nazev")
        IxlezaCaption1.AddSearchColumn("Poznámka", "Poznamka")
        IxlezaCaption1.AddSearchColumn("Číslo dokladu", "Doklad_Cislo")
        IxlezaCaption1.AddSearchColumn("Jiné číslo", "JineCislo")

    End Sub

    ''' <summary>
    ''' Vsechno adds no filter in Nacist, Aktivni keeps rows whose Is_Vyrazeno is 0 or NULL, and
    ''' Vyrazeny keeps rows where it equals 1.
    ''' </summary>
    Public Enum ZobrazeniStavu
        Vsechno = 1
        Aktivni = 2
        Vyrazeny = 3
    End Enum

    ''' <summary>
    ''' Stores the filter before loading so that later parameterless reloads keep it.
    ''' </summary>
    Public Sub Nacist(ByVal Zobrazeni As ZobrazeniStavu)
        iStav = Zobrazeni
        Nacist()
    End Sub

    ''' <summary>
    ''' Each layer wraps the previous query as a derived table. ORDER BY goes on the outermost
    ''' select because SQL Server rejects ORDER BY inside a derived table without TOP.
    ''' </summary>
    Public Sub Nacist()

        Try

            ' The FILES subquery counts undeleted attachments of document type 12 per record, and
            ' the LEFT JOIN keeps records that have none, whose count then turns from NULL to 0.
            ' Prilohy is an empty placeholder column for the attachment icon cell. In Nazev, NULL
            ' Nazvoslovi and Popis "Stůl" give " Stůl", which the trims reduce to "Stůl". Stav
            ' treats a NULL Is_Vyrazeno like 0.
            Dim sQry As String = "SELECT " & _
                                 "     ID, " & _
                                 "     ID_Polozka, " & _
                                 "     ID_Kategorie, " & _
                                 "     ID_Umisteni, " & _
                                 "     ID_Stredisko, " & _
                                 "     ID_Druh, " & _
                                 "     " & _
                                 "     isnull(FILES.PocetPriloh,0) as PocetPriloh , " & _
                                 "     Is_Vyrazeno, " & _
                                 "     '' as Prilohy, " & _
                                 "     Inv_Cislo, " & _
                                 "     JineCislo, " & _
                                 "     Kategorie,  " & _
                                 "     Umisteni,  " & _
                                 "     Druh_Nazev, " & _
                                 "     Typ_Nazev, " & _
                                 "     RTRIM(LTRIM(isnull(Nazvoslovi,'') + ' ' + isnull(Popis,'') )) as Nazev, " & _
                                 "     Povaha, " & _
                                 "     Stredisko, " & _
                                 "     Prislusenstvi, " & _
                                 "     Datum_Porizeni, " & _
                                 "     Poznamka , " & _
                                 "     Cena, " & _
                                 "     Cena_Vstupni, " & _
                                 "     Cena_Zustatku, " & _
                                 "     Doklad_Cislo, " & _
                                 "     Doklad_Druh, " & _
                                 "     CASE when isnull(Is_Vyrazeno,0)=0 THEN 'Používá se' ELSE  'Vyřazeno' END as Stav " & _
                                 "   " & _
                                 "   FROM " & _
                                 "       std_Majetek  with (nolock)  " & _
                                 "            LEFT OUTER JOIN " & _
                                 "           (SELECT Count(ID) as PocetPriloh, AttachDocID, AttachDocType FROM (SELECT * FROM FILES with (nolock) WHERE AttachDocType=" & _
                                         12 & " and isnull(deleted,0)=0 ) FILES " & _
                                         " GROUP BY AttachDocID, AttachDocType ) FILES " & _
                                         " ON std_Majetek.ID=FILES.AttachDocID "

            ' The caption applies its search to this text and returns the query that the status
            ' and ordering layers then wrap.
            sQry = Me.IxlezaCaption1.SQL_GetTextQry(sQry)

            'PRO ZOBRAZENI JEN AKTIVNICH
            Select Case iStav
                ' No filter is added, so every row is shown.
                Case ZobrazeniStavu.Vsechno
                    'NE
                Case ZobrazeniStavu.Aktivni
                    ' Uses the same isnull test as the Stav expression, so a NULL counts as
                    ' active.
                    Dim sWHERE As String = " WHERE isnull(Is_Vyrazeno,0)=0 "
                    sQry = "SELECT * from (" & sQry & ") DTBLSTAV " & sWHERE
                Case ZobrazeniStavu.Vyrazeny
                    ' Only the value 1 matches here. A row whose Is_Vyrazeno is any other nonzero
                    ' value is labelled Vyřazeno in Stav but appears only under Vsechno.
                    Dim sWHERE As String = " WHERE isnull(Is_Vyrazeno,0)=1 "
                    sQry = "SELECT * from (" & sQry & ") DTBLSTAV " & sWHERE
            End Select


            ' DTBLORDER wraps whatever the earlier layers produced, so sorting by Inv_Cislo
            ' applies to every filter.
            sQry = "SELECT * from (" & sQry & ") DTBLORDER ORDER BY Inv_Cislo "

            ' Loads in the background. OnAsyncLoadStart and OnAsyncLoadEnd below lock and then
            ' unlock the controls around it.
            Grd.LoadDataAsync(sQry, True, ParentForm)

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try

    End Sub

    ''' <summary>
    ''' Columns are addressed by the names and positions returned by Nacist. If a name is missing,
    ''' the lookup raises, the Catch shows the message, and the rest of the layout is skipped.
    ''' </summary>
    Private Sub Grd_InitializeLayout(sender As Object, e As UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try

            ' Clicking a cell selects the whole row, which is what Set_Tlacitka and Edit count.
            e.Layout.Override.CellClickAction = CellClickAction.RowSelect
            e.Layout.ViewStyleBand = UltraWinGrid.ViewStyleBand.OutlookGroupBy

            e.Layout.Bands(0).Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True

            e.Layout.Bands(0).ColHeaderLines = 2
            e.Layout.AutoFitStyle = AutoFitStyle.None


            ' Indexes 0 to 6 are ID, ID_Polozka, ID_Kategorie, ID_Umisteni, ID_Stredisko, ID_Druh
            ' and PocetPriloh in the SELECT order. Reordering that list would hide different
            ' columns.
            Grd.DisplayLayout.Bands(0).Columns(0).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(1).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(2).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(3).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(4).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(5).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(6).Hidden = True

            ' Poznamka is hidden as a column because it is shown instead as the preview line set
            ' up further down.
            Grd.DisplayLayout.Bands(0).Columns("Poznamka").Hidden = True
            Grd.DisplayLayout.Bands(0).Columns("Is_Vyrazeno").Hidden = True

            Grd.DisplayLayout.Bands(0).Columns("Prilohy").Header.Caption = ""
            ' Each caption is two localized parts joined by vbCrLf, which the two header lines set
            ' above make room for. Captions with "" as the second part show a single line.
            Grd.DisplayLayout.Bands(0).Columns("Inv_Cislo").Header.Caption = Translator.LocalizedString(217) & vbCrLf & Translator.LocalizedString(218)
            Grd.DisplayLayout.Bands(0).Columns("JineCislo").Header.Caption = Translator.LocalizedString(219) & vbCrLf & Translator.LocalizedString(220)
            Grd.DisplayLayout.Bands(0).Columns("Umisteni").Header.Caption = Translator.LocalizedString(221) & vbCrLf & Translator.LocalizedString(222)
            Grd.DisplayLayout.Bands(0).Columns("Kategorie").Header.Caption = Translator.LocalizedString(223) & vbCrLf & Translator.LocalizedString(224)
            Grd.DisplayLayout.Bands(0).Columns("Druh_Nazev").Header.Caption = Translator.LocalizedString(225) & vbCrLf & Translator.LocalizedString(226)
            Grd.DisplayLayout.Bands(0).Columns("Typ_Nazev").Header.Caption = Translator.LocalizedString(227) & vbCrLf & Translator.LocalizedString(228)
            Grd.DisplayLayout.Bands(0).Columns("Stredisko").Header.Caption = Translator.LocalizedString(229) & vbCrLf & ""
            Grd.DisplayLayout.Bands(0).Columns("Nazev").Header.Caption = Translator.LocalizedString(230) & vbCrLf & ""
            Grd.DisplayLayout.Bands(0).Columns("Povaha").Header.Caption = Translator.LocalizedString(231) & vbCrLf & Translator.LocalizedString(232)
            Grd.DisplayLayout.Bands(0).Columns("Prislusenstvi").Hidden = True
            Grd.DisplayLayout.Bands(0).Columns("Datum_Porizeni").Header.Caption = Translator.LocalizedString(233) & vbCrLf & Translator.LocalizedString(234)
            Grd.DisplayLayout.Bands(0).Columns("Poznamka").Header.Caption = Translator.LocalizedString(235) & vbCrLf & ""
            Grd.DisplayLayout.Bands(0).Columns("Cena").Header.Caption = Translator.LocalizedString(236) & vbCrLf & Translator.LocalizedString(237)
            Grd.DisplayLayout.Bands(0).Columns("Cena_Zustatku").Header.Caption = Translator.LocalizedString(238) & vbCrLf & Translator.LocalizedString(239)
            Grd.DisplayLayout.Bands(0).Columns("Cena_Vstupni").Header.Caption = Translator.LocalizedString(240) & vbCrLf & Translator.LocalizedString(241)
            Grd.DisplayLayout.Bands(0).Columns("Doklad_Cislo").Header.Caption = Translator.LocalizedString(242) & vbCrLf & ""
            Grd.DisplayLayout.Bands(0).Columns("Doklad_Druh").Header.Caption = Translator.LocalizedString(243) & vbCrLf & Translator.LocalizedString(244)


            Grd.DisplayLayout.Bands(0).Columns("Inv_Cislo").Format = ""
            Grd.DisplayLayout.Bands(0).Columns("JineCislo").Format = ""
            Grd.DisplayLayout.Bands(0).Columns("Umisteni").Format = ""
            Grd.DisplayLayout.Bands(0).Columns("Druh_Nazev").Format = ""
            Grd.DisplayLayout.Bands(0).Columns("Typ_Nazev").Format = ""
            Grd.DisplayLayout.Bands(0).Columns("Stredisko").Format = ""
            Grd.DisplayLayout.Bands(0).Columns("Nazev").Format = ""

            Grd.DisplayLayout.Bands(0).Columns("Prislusenstvi").Format = ""
            ' The date is displayed as day.month.year regardless of the machine culture.
            Grd.DisplayLayout.Bands(0).Columns("Datum_Porizeni").Format = "dd.MM.yyyy"
            Grd.DisplayLayout.Bands(0).Columns("Poznamka").Format = ""
            ' The three price columns share the same pattern that the Cena summary's DisplayFormat
            ' uses, so the footer total looks like the cells.
            Grd.DisplayLayout.Bands(0).Columns("Cena").Format = "# ### ##0.00"
            Grd.DisplayLayout.Bands(0).Columns("Cena_Vstupni").Format = "# ### ##0.00"
            Grd.DisplayLayout.Bands(0).Columns("Cena_Zustatku").Format = "# ### ##0.00"
            Grd.DisplayLayout.Bands(0).Columns("Doklad_Cislo").Format = ""
            Grd.DisplayLayout.Bands(0).Columns("Doklad_Druh").Format = ""


            Grd.DisplayLayout.Bands(0).Columns("Inv_Cislo").CellAppearance.TextHAlign = HAlign.Left

            Grd.DisplayLayout.Bands(0).Columns("JineCislo").CellAppearance.TextHAlign = HAlign.Left
            Grd.DisplayLayout.Bands(0).Columns("Umisteni").CellAppearance.TextHAlign = HAlign.Left
            Grd.DisplayLayout.Bands(0).Columns("Druh_Nazev").CellAppearance.TextHAlign = HAlign.Left
            Grd.DisplayLayout.Bands(0).Columns("Typ_Nazev").CellAppearance.TextHAlign = HAlign.Center
            Grd.DisplayLayout.Bands(0).Columns("Stredisko").CellAppearance.TextHAlign = HAlign.Left
            Grd.DisplayLayout.Bands(0).Columns("Nazev").CellAppearance.TextHAlign = HAlign.Left

            Grd.DisplayLayout.Bands(0).Columns("Prislusenstvi").CellAppearance.TextHAlign = HAlign.Left
            Grd.DisplayLayout.Bands(0).Columns("Datum_Porizeni").CellAppearance.TextHAlign = HAlign.Center
            Grd.DisplayLayout.Bands(0).Columns("Poznamka").CellAppearance.TextHAlign = HAlign.Left
            Grd.DisplayLayout.Bands(0).Columns("Cena").CellAppearance.TextHAlign = HAlign.Right
            Grd.DisplayLayout.Bands(0).Columns("Cena_Zustatku").CellAppearance.TextHAlign = HAlign.Right
            Grd.DisplayLayout.Bands(0).Columns("Cena_Vstupni").CellAppearance.TextHAlign = HAlign.Right
            Grd.DisplayLayout.Bands(0).Columns("Doklad_Cislo").CellAppearance.TextHAlign = HAlign.Left
            Grd.DisplayLayout.Bands(0).Columns("Doklad_Druh").CellAppearance.TextHAlign = HAlign.Left

            ' Positions follow the business order: the numbers first, then description, type,
            ' date, prices, location and documents.
            Grd.DisplayLayout.Bands(0).Columns("Inv_Cislo").Header.VisiblePosition = 1
            Grd.DisplayLayout.Bands(0).Columns("JineCislo").Header.VisiblePosition = 2
            Grd.DisplayLayout.Bands(0).Columns("Kategorie").Header.VisiblePosition = 3
            Grd.DisplayLayout.Bands(0).Columns("Nazev").Header.VisiblePosition = 4
            Grd.DisplayLayout.Bands(0).Columns("Druh_Nazev").Header.VisiblePosition = 5
            Grd.DisplayLayout.Bands(0).Columns("Typ_Nazev").Header.VisiblePosition = 6
            Grd.DisplayLayout.Bands(0).Columns("Datum_Porizeni").Header.VisiblePosition = 7
            Grd.DisplayLayout.Bands(0).Columns("Cena").Header.VisiblePosition = 8
            Grd.DisplayLayout.Bands(0).Columns("Cena_Vstupni").Header.VisiblePosition = 9
            Grd.DisplayLayout.Bands(0).Columns("Cena_Zustatku").Header.VisiblePosition = 10
            Grd.DisplayLayout.Bands(0).Columns("Umisteni").Header.VisiblePosition = 11
            Grd.DisplayLayout.Bands(0).Columns("Stredisko").Header.VisiblePosition = 12
            Grd.DisplayLayout.Bands(0).Columns("Prislusenstvi").Header.VisiblePosition = 13
            Grd.DisplayLayout.Bands(0).Columns("Poznamka").Header.VisiblePosition = 14
            Grd.DisplayLayout.Bands(0).Columns("Doklad_Cislo").Header.VisiblePosition = 15
            Grd.DisplayLayout.Bands(0).Columns("Doklad_Druh").Header.VisiblePosition = 16

            Grd.DisplayLayout.Bands(0).Columns("Inv_Cislo").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            Grd.DisplayLayout.Bands(0).Columns("JineCislo").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

            ' Prilohy is also given position 1 after Inv_Cislo took it, and its width of 30 fits
            ' only an icon. InitializeRow also locks that width.
            Grd.DisplayLayout.Bands(0).Columns("Prilohy").Header.VisiblePosition = 1
            Grd.DisplayLayout.Bands(0).Columns("Prilohy").Width = 30

            ' Each row gets a one-line preview showing its Poznamka text under the row, in steel
            ' blue on white.
            e.Layout.Bands(0).AutoPreviewField = "Poznamka"
            e.Layout.Bands(0).AutoPreviewEnabled = True
            e.Layout.Bands(0).AutoPreviewMaxLines = 1

            e.Layout.Bands(0).Override.RowPreviewAppearance.ForeColor = Color.SteelBlue
            e.Layout.Bands(0).Override.RowPreviewAppearance.BackColor = Color.White

            ' Clearing first makes Summaries(0) on the next lines this Cena sum, even if the
            ' layout runs more than once.
            Grd.DisplayLayout.Bands(0).Summaries.Clear()

            Grd.DisplayLayout.Bands(0).Summaries.Add("Celkem", SummaryType.Sum, Grd.DisplayLayout.Bands(0).Columns("Cena"), SummaryPosition.UseSummaryPositionColumn)
            Grd.DisplayLayout.Bands(0).Summaries(0).Appearance.TextHAlign = HAlign.Right
            Grd.DisplayLayout.Bands(0).Summaries(0).DisplayFormat = "{0:# ### ##0.00}"
            Grd.DisplayLayout.Bands(0).SummaryFooterCaption = ""

            Grd.DisplayLayout.Bands(0).Override.BorderStyleSummaryFooter = UIElementBorderStyle.None
            Grd.DisplayLayout.Bands(0).Override.BorderStyleSummaryValue = UIElementBorderStyle.Solid
            Grd.DisplayLayout.Bands(0).Override.BorderStyleSummaryFooterCaption = UIElementBorderStyle.None

            e.Layout.Override.RowAlternateAppearance.BackColor = System.Drawing.Color.WhiteSmoke

            ' The saved layout under this key is loaded last, so whatever it contains is applied
            ' on top of the defaults set above.
            IxlezaCaption1.GridLayout.LoadVzhled(Grd, "MAJETEK_7_1_300")

            Exit Sub
        Catch
            ' Err.Description holds the exception message from the failed layout step.
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
            Exit Sub
        End Try


    End Sub

    ''' <summary>
    ''' Rows with at least one attachment get a centered image alignment in the Prilohy cell.
    ''' PocetPriloh is never NULL here because the query wraps it in isnull. Any exception in this
    ''' handler is ignored, so a bad row does not stop the load.
    ''' </summary>
    Private Sub Grd_InitializeRow(sender As Object, e As UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow

        Try
            If e.Row.Cells("PocetPriloh").Value <> 0 Then
                e.Row.Cells("Prilohy").Appearance.ImageHAlign = HAlign.Center
            End If

            e.Row.Cells("Prilohy").Appearance.BackColor = Color.White
            e.Row.Cells("Prilohy").Appearance.BorderColor = Color.White
            ' Width locking is set on the shared column, so setting it from every row has the same
            ' effect as setting it once.
            e.Row.Cells("Prilohy").Column.LockedWidth = True

        Catch ex As Exception

        End Try

    End Sub

#Region "Grid toolbar"

    ''' <summary>
    ''' Edit needs exactly one selected row, while Delete accepts one or more. For example, three
    ''' selected rows leave Edit disabled and Delete enabled, and no selection disables both.
    ''' </summary>
    Private Sub Set_Tlacitka()

        If Grd.Selected.Rows.Count = 1 Then
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
        ElseIf Grd.Selected.Rows.Count > 1 Then
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
        Else
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
        End If


    End Sub

    ''' <summary>
    ''' Routes toolbar clicks by tool key. Any exception from the actions, including a failed
    ''' delete, ends up in this handler's error reporting.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick

        Try

            Select Case e.Tool.Key
                Case "Edit"
                    Edit()
                Case "Export"

                    ' Export goes ahead only when the access check for right 185 passes, and it
                    ' exports the grid as currently shown.
                    If Not Users.AccessRightManager.OveritOpravneni(185) Then
                        Exit Sub
                    End If

                    Exporting.DataExporter.ExportGrid(Grd)

                Case "Add"
                    Add()

                Case "Delete"
                    Delete()

                Case "Refresh"
                    ' Refresh reloads with the filter stored in iStav.
                    Nacist()

                Case Else

            End Select

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try

    End Sub

    Private Sub Add()

        ' The new record's ID comes from NewID for the key MAJETEK before the form opens. The True
        ' flag is passed to the form together with it.
        Dim Frm As New FrmMajetek(NewID("MAJETEK"), True)

        Frm.ShowDialog()
        If Frm.DialogResult = Windows.Forms.DialogResult.OK Then
            Nacist()
        End If

    End Sub

    Private Sub Edit()

        ' Runs only for a single selection, which matches the state of the Edit button. The ID
        ' cell is converted with CInt before being passed to the form.
        If Grd.Selected.Rows.Count = 1 Then

            Dim Frm As New FrmMajetek(CInt(Grd.Selected.Rows(0).Cells("ID").Value), False)
            Frm.ShowDialog()

            If Frm.DialogResult = Windows.Forms.DialogResult.OK Then
                Nacist()
            End If

        End If

    End Sub

    ''' <summary>
    ''' After confirmation, each selected record is removed from MAJETEK together with its
    ''' MAJETEK_Pohyby rows. Each statement runs as its own command, so if one fails, the records
    ''' already deleted stay deleted and the reload at the end is skipped.
    ''' </summary>
    Private Sub Delete()

        If Ixleza.Controls.UI.MsgboxTranslated("Opravdu odstranit vybraný majetek?", MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then
            Exit Sub
        End If

        Dim sqlCmd As SqlClient.SqlCommand

        ' The grid is not reloaded until the loop ends, so the selection indexes stay stable while
        ' rows are deleted.
        For i As Integer = 0 To Grd.Selected.Rows.Count - 1

            sqlCmd = New SqlClient.SqlCommand("DELETE MAJETEK where ID=@ID", Connection)
            sqlCmd.Parameters.AddWithValue("@ID", Grd.Selected.Rows(i).Cells("ID").Value)
            sqlCmd.ExecuteNonQuery()
            Close(sqlCmd)

            sqlCmd = New SqlClient.SqlCommand("DELETE MAJETEK_Pohyby where ID_Majetek=@ID", Connection)
            sqlCmd.Parameters.AddWithValue("@ID", Grd.Selected.Rows(i).Cells("ID").Value)
            sqlCmd.ExecuteNonQuery()
            Close(sqlCmd)

        Next

        Nacist()

    End Sub

#End Region

    ''' <summary>
    ''' Walks every MAJETEK record in order of acquisition date. Each record gets a new Inv_Cislo
    ''' from the document series for its date and an ID_Doklad from its item, so numbers are issued
    ''' in date order. The confirmation message appears only if every update succeeds, because an
    ''' exception leaves through the Finally.
    ''' </summary>
    Private Sub Precislovat()


        Dim SQLCMD As New SqlClient.SqlCommand("SELECT * from MAJETEK order by Datum_Porizeni ", Connection)
        Dim sdr As SqlClient.SqlDataReader = SQLCMD.ExecuteReader
        Try

        Dim SqlCmdU As SqlClient.SqlCommand
        Dim datePorizeni As Date

        While sdr.Read

            ' Appending "" turns a DBNull date into an empty string before it is parsed.
            datePorizeni = Core.DateTime.mdDateTime.DateTimeFromString(sdr("Datum_Porizeni") & "")
            SqlCmdU = New SqlClient.SqlCommand("UPDATE MAJETEK SET Inv_Cislo=@Inv_Cislo, " & _
                                               "ID_Doklad=@ID_Doklad" & _
                                               " WHERE ID=@ID", Connection)
            SqlCmdU.Parameters.AddWithValue("@Inv_Cislo", Core.NETCore.DocumentSeries.Series.GetFinalSeriesForDate(Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo, Core.NETCore.DocumentSeries.Enums.DocumentType.MAJETEK, datePorizeni))
            ' Val of a NULL or empty ID_Polozka gives 0, for which GetIDDoklad returns -1 without
            ' querying.
            SqlCmdU.Parameters.AddWithValue("@ID_Doklad", GetIDDoklad(Val(sdr("ID_Polozka") & "")))
            SqlCmdU.Parameters.AddWithValue("@ID", sdr("ID"))
            SqlCmdU.ExecuteNonQuery()
            Close(SqlCmdU)

        End While

        Finally
            ' The reader and command are closed even when an update throws.
            Close(sdr, SQLCMD)
        End Try

        Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(179), MsgBoxStyle.Information, Nothing, "")

    End Sub

    ''' <summary>
    ''' Returns the document ID of an item line, or -1 when the item ID is below 1 or no line
    ''' matches. For example, IDPolozka 0 returns -1 immediately, and an unknown ID such as 999
    ''' reads no row and also returns -1.
    ''' </summary>
    Private Function GetIDDoklad(ByVal IDPolozka As Integer) As Integer
        If IDPolozka < 1 Then Return -1
        Dim SQLCMD As New SqlClient.SqlCommand("SELECT ID_Doklad from DOKLADY_Polozky where ID=" & IDPolozka, Connection)
        Dim sdr As SqlClient.SqlDataReader = SQLCMD.ExecuteReader
        Dim RetVal As Integer
        ' Only the first row is read, and a NULL ID_Doklad becomes 0 through Val.
        If sdr.Read Then
            RetVal = Val(sdr("ID_Doklad") & "")
        Else
            RetVal = -1
        End If

        Close(sdr, SQLCMD)
        Return RetVal
    End Function

    Private Sub Button1_Click(sender As Object, e As EventArgs)
        ' Runs the renumbering in Precislovat.
        Precislovat()
    End Sub

    ''' <summary>
    ''' Unlocks the toolbar and search once the data has arrived and recomputes the button states
    ''' for the new selection.
    ''' </summary>
    Private Sub Grd_OnAsyncLoadEnd() Handles Grd.OnAsyncLoadEnd
        UltraToolbarsManager1.Enabled = True
        IxlezaCaption1.Enabled = True
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' While disabled, neither the toolbar nor the search can start another Nacist before the
    ''' current load ends.
    ''' </summary>
    Private Sub Grd_OnAsyncLoadStart() Handles Grd.OnAsyncLoadStart
        UltraToolbarsManager1.Enabled = False
        IxlezaCaption1.Enabled = False
    End Sub

    ''' <summary>
    ''' Opening a row from the grid follows the same single-selection rule as the Edit button.
    ''' </summary>
    Private Sub Grd_OnEdit() Handles Grd.OnEdit
        Edit()
    End Sub

    Private Sub Grd_OnSelectionChange() Handles Grd.OnSelectionChange
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' A search reloads the list, keeping the status filter in iStav.
    ''' </summary>
    Private Sub IxlezaCaption1_OnSearch() Handles IxlezaCaption1.OnSearch
        Nacist()
    End Sub

End Class
