' Lists Intrastat reports in a grid and lets the user create, edit, delete, refresh and export
' them. Nacist builds one SQL query and passes it to the grid's asynchronous loader. Every action
' that can change data reopens the list through Nacist afterwards. While a load runs, the toolbar
' and main bar are disabled, and when it ends SetTlacitka enables Edit and Delete according to the
' selection. The column keys used in IxleZaGrid1_InitializeLayout must match the aliases in that
' query.
Imports Core.NETCore.Intrastat

Public Class FLIntrastat

    ''' <summary>
    ''' The first load is started straight from the constructor, after InitializeComponent, because
    ''' Nacist needs the designer-created grid to exist.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Nacist()
    End Sub


    ''' <summary>
    ''' Reloads the whole list from scratch; the query has no filter, so every search handler that
    ''' calls it also reloads all reports.
    ''' </summary>
    Private Sub Nacist()
        Try
            Dim sql As String
            ' The aliases built here must match the column keys used in
            ' IxleZaGrid1_InitializeLayout, and Report.ID must stay first because that handler
            ' hides column 0. The items subquery is LEFT JOINed, so a report with no items still
            ' appears, with empty count, weight and value. IDTyp 1 shows as Dovoz; any other
            ' value, including NULL, shows as Vývoz. Newest report IDs come first.
            sql = "SELECT " & _
                         "Report.ID, " & _
                         "Report.Rok, " & _
                         "Report.Mesic, " & _
                         "CASE WHEN Report.IDTyp=1 THEN 'Dovoz' ELSE 'Vývoz' END as TypHlaseni, " & _
                         "SestavenoDatum, " & _
                         "Sestavil.Uzivatel as UzivatelSestavil, " & _
                         "OdeslanoDatum, " & _
                         "Odeslal.Uzivatel as UzivatelOdeslal, " & _
                         "ReportItems.Pocet as PocetPolozek, " & _
                         "ReportItems.ProductWeight as CelkovaVaha , " & _
                         "ReportItems.TotalValue as CelkovaCastka, " & _
                         Core.Translator.TSQLYesNo("Report.ContainsCorrectionsOutput", "ContainsCorrectionsOutput") & ",  " & _
                         Core.Translator.TSQLYesNo("Report.ContainsCorrectionsInput", "ContainsCorrectionsInput") & "  " & _
                  " FROM " & _
                         "INTRASTAT_Report Report with (nolock) " & _
                         "LEFT JOIN " & _
                         "v_UZIVATELE_Jmeno Sestavil ON Sestavil.ID=Report.SestavenoIDUzivatel " & _
                         "LEFT JOIN " & _
                         "v_UZIVATELE_Jmeno Odeslal ON Odeslal.ID=Report.OdeslanoIDUzivatel " & _
                         "LEFT JOIN " & _
                         "(SELECT Count(ID) as Pocet, Sum(ProductWeight) as ProductWeight, Sum(TotalValue) as TotalValue, IDReport FROM INTRASTAT_Report_Items with (nolock) GROUP BY IDReport) ReportItems ON ReportItems.IDReport=Report.ID " & _
               "ORDER BY " & _
                         "Report.ID Desc "

            ' The load is asynchronous, so Nacist can return before any rows arrive; the grid's
            ' OnAsyncLoadStart and OnAsyncLoadEnd handlers below lock and unlock the toolbars
            ' around it.
            IxleZaGrid1.LoadDataAsync(sql, True, Me)

        Catch ex As Exception
            ' An exception thrown while building or starting the load is handed to the shared
            ' error handler together with this method's identity, so it does not propagate to the
            ' caller.
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Routes toolbar clicks by tool key. Add and Edit reload only when their dialog returns OK,
    ''' and the dialog is disposed whether or not the user confirms.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key

            Case "Add"
                Dim frm As New FDIntrastatReportCreate
                If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Nacist()
                End If
                frm.Dispose()

            Case "Edit"
                ' This uses the single SelectedID, and SetTlacitka enables this tool only when
                ' that ID is above zero.
                Dim frm As New FDIntrastatReport(IxleZaGrid1.SelectedID)
                If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Nacist()
                End If
                frm.Dispose()

            Case "Delete"
                ' When the user answers Yes, each selected ID is deleted one by one. The list is
                ' reloaded once, after all of the deletes.
                If Ixleza.Controls.UI.MsgboxTranslated("Opravdu odstranit vybrané položky?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical + MsgBoxStyle.Question) = _
                MsgBoxResult.Yes Then
                    For Each idSelected In IxleZaGrid1.SelectedIDs
                        Core.NETCore.Intrastat.Reporting.Delete(idSelected)
                    Next
                    Nacist()
                End If

            Case "Aktualizovat"
                Nacist()

            Case "Export"
                ' Exports what the grid holds, so it reflects the most recently loaded data.
                Core.NETCore.Exporting.DataExporter.ExportGrid(IxleZaGrid1)

            Case "Tisk"
                'Tisk
        End Select
    End Sub

    Private Sub IxlezaCaption1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub IxlezaCaption1_OnSearch()
        Nacist()
    End Sub

    ''' <summary>
    ''' Runs when the grid builds its layout. It hides column 0, which the query keeps as Report.ID,
    ''' and sets the caption, format and alignment of every other column by its alias. Captions
    ''' containing vbNewLine are drawn as two-line headers.
    ''' </summary>
    Private Sub IxleZaGrid1_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles IxleZaGrid1.InitializeLayout
        With e.Layout
            With .Bands(0)
                .Columns(0).Hidden = True

                With .Columns("Rok")
                    .Header.Caption = "Rok"
                    .Format = ""
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                    .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                End With

                With .Columns("Mesic")
                    .Header.Caption = "Měsíc"
                    .Format = ""
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                    .CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                End With

                With .Columns("TypHlaseni")
                    .Header.Caption = "Typ" & vbNewLine & "hlášení"
                    .Format = ""
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
                End With

                With .Columns("SestavenoDatum")
                    .Header.Caption = "Datum" & vbNewLine & "sestavení"
                    .Format = ""
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
                End With

                With .Columns("UzivatelSestavil")
                    .Header.Caption = "Sestavil"
                    .Format = ""
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
                End With

                With .Columns("OdeslanoDatum")
                    .Header.Caption = "Datum" & vbNewLine & "odeslání"
                    .Format = ""
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
                End With

                With .Columns("UzivatelOdeslal")
                    .Header.Caption = "Odeslal"
                    .Format = ""
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
                End With

                With .Columns("PocetPolozek")
                    .Header.Caption = "Počet" & vbNewLine & "položek"
                    ' The item count is shown as a whole number; it is empty for a report with no
                    ' items.
                    .Format = "#0"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                End With

                With .Columns("CelkovaVaha")
                    .Header.Caption = "Váha" & vbNewLine & "celková"
                    ' The total weight is shown with three decimals, so a sum of 12.5 appears as
                    ' 12.500.
                    .Format = "#0.000"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                End With

                With .Columns("CelkovaCastka")
                    .Header.Caption = "Částka" & vbNewLine & "celkem"
                    .Format = "# ### ##0.00"
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
                End With

                With .Columns("ContainsCorrectionsOutput")
                    .Header.Caption = "Obsahuje" & vbNewLine & "vydané dobropisy"
                    .Format = ""
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                End With

                With .Columns("ContainsCorrectionsInput")
                    .Header.Caption = "Obsahuje" & vbNewLine & "přijaté dobropisy"
                    .Format = ""
                    .CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                End With
            End With

        End With
        ' The stored look is applied after the defaults above have been set.
        CtlVzhled1.LoadVzhled(IxleZaGrid1, "INTRASTAT_PREHLED_1")
    End Sub

    ''' <summary>
    ''' The selection may differ after a reload, so the Edit and Delete state is worked out again
    ''' here, once the bars are re-enabled.
    ''' </summary>
    Private Sub IxleZaGrid1_OnAsyncLoadEnd() Handles IxleZaGrid1.OnAsyncLoadEnd
        UltraToolbarsManager1.Enabled = True
        IFormMainBar1.Enabled = True
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Disabling both bars during the load stops a second reload, edit or delete from starting
    ''' before the current rows arrive.
    ''' </summary>
    Private Sub IxleZaGrid1_OnAsyncLoadStart() Handles IxleZaGrid1.OnAsyncLoadStart
        UltraToolbarsManager1.Enabled = False
        IFormMainBar1.Enabled = False
    End Sub

    ''' <summary>
    ''' Does the same as the Edit toolbar tool and reloads only when the dialog returns OK.
    ''' </summary>
    Private Sub IxleZaGrid1_OnEdit() Handles IxleZaGrid1.OnEdit
        Dim frm As New FDIntrastatReport(IxleZaGrid1.SelectedID)
        If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
            Nacist()
        End If
        frm.Dispose()
    End Sub

    Private Sub IxleZaGrid1_OnSelectionChange() Handles IxleZaGrid1.OnSelectionChange
        SetTlacitka()
    End Sub

    ''' <summary>
    ''' Both tools are enabled only when SelectedID is above zero, so a value of 0 or less disables
    ''' Edit and Delete together. Delete acts on SelectedIDs, but it is enabled or disabled by this
    ''' single ID.
    ''' </summary>
    Private Sub SetTlacitka()
        If IxleZaGrid1.SelectedID > 0 Then
            UltraToolbarsManager1.Tools.Item("Edit").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools.Item("Delete").SharedProps.Enabled = True
        Else
            UltraToolbarsManager1.Tools.Item("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools.Item("Delete").SharedProps.Enabled = False
        End If
    End Sub

    Private Sub IFormMainBar1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles IFormMainBar1.Click

    End Sub

    ''' <summary>
    ''' Searching from the main bar simply reloads the full list.
    ''' </summary>
    Private Sub IFormMainBar1_OnSearch() Handles IFormMainBar1.OnSearch
        Nacist()
    End Sub
End Class
