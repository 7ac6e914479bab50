' Shows one supplier partner's stock records in a grid and lets the user maintain them. The
' partner ID is stored by the public Nacist. The private Nacist then builds a query that joins the
' stock rows to that partner's cross entries and to products, and starts an asynchronous grid
' load. The grid's load start and end events lock and then unlock the caption and toolbar, reset
' the cursor and refresh the toolbar buttons. Toolbar and grid actions change data through dialogs
' or StavySkladu, and most of them then call Nacist again.
Imports Ixleza.Controls.UI.Windows

Imports Core.NETCore.UI
Imports Core.Ctrls
Imports Infragistics.Win.UltraWinGrid
Imports Core.NETCore.Partneri.Dodavatel
Imports Core.NETCore.UserInterface
Imports Core.NETCore.Exporting
Imports Ixleza.Controls
Public Class IxlezaDodaveteleStavSkladu
    ''' <summary>
    ''' Becomes True in the Finally of the private Nacist, so it is set even when building the query
    ''' failed or the async load is still running.
    ''' </summary>
    Public Property Initialized() As Boolean
        Get
            Return iInitialized
        End Get
        Set(value As Boolean)
            iInitialized = value
        End Set
    End Property
    ''' <summary>
    ''' Stays -1 until the public Nacist runs; every query, dialog, import and delete in this class
    ''' uses this value.
    ''' </summary>
    Private iIDPartner As Integer = -1
    Private iInitialized As Boolean = False
    ''' <summary>
    ''' With NoLoad True only the ID is stored, and nothing is queried until a search, Refresh or
    ''' dialog result calls Nacist; for example Nacist(15, True) leaves the grid empty with partner
    ''' 15 remembered.
    ''' </summary>
    Public Sub Nacist(ByVal IDPartner As Integer, ByVal NoLoad As Boolean)
        iIDPartner = IDPartner
        If Not NoLoad Then
            Nacist()
        End If
    End Sub
    ''' <summary>
    ''' Builds the stock query for iIDPartner and hands it to the grid's async loader. The cursor
    ''' set here is restored by grd_OnAsyncLoadEnd, not by this method.
    ''' </summary>
    Private Sub Nacist()
        Try
            Dim Qry As String
            ' The same two flags also drive the gray coloring in grd_InitializeLayout. When both
            ' are False, cross rows match on Kod_Zbozi alone, and each matching cross row yields
            ' its own result row.
            Dim Znacka_Enabled As Boolean = Dodavatel.UseBrandResolution(iIDPartner)
            Dim Prefix_Enabled As Boolean = Dodavatel.UsePrefixResolution(iIDPartner)
            ' DoEvents before and after the cursor change lets the wait cursor paint before the
            ' synchronous work continues.
            System.Windows.Forms.Application.DoEvents()
            Me.Cursor = Cursors.WaitCursor
            MainForm.GetNew().SetCursor(Cursors.WaitCursor)
            System.Windows.Forms.Application.DoEvents()

            ' Both joins are LEFT, so every stock row of the partner appears; rows with no cross
            ' or product match show empty CisloSkupiny and ZnackaSkupina. The subquery limits
            ' cross rows to the same partner.
            Qry = "SELECT			SYSTEM_Kontakty_Dodavatele_StavSkladu.ID, " _
                & "						SYSTEM_Kontakty_Dodavatele_StavSkladu.Prefix,  " _
                & "						SYSTEM_Kontakty_Dodavatele_StavSkladu.Kod_Zbozi,  " _
                & "						SYSTEM_Kontakty_Dodavatele_StavSkladu.Znacka, " _
                & "						SYSTEM_Kontakty_Dodavatele_StavSkladu.MJ_Skladem , " _
                & "						SYSTEM_Kontakty_Dodavatele_StavSkladu.IDPobocka,  " _
                & "						SYSTEM_Kontakty_Dodavatele_StavSkladu.Pobocka,  " _
                & "						SYSTEM_Kontakty_Dodavatele_StavSkladu.DatumAktualizace, " _
                & "						SYSTEM_Kontakty_Dodavatele_StavSkladu.Datum_FTP, " _
                & "						Skupiny.Kod_Zbozi as CisloSkupiny , " _
                & "						Skupiny.TecDoc_BrandName as ZnackaSkupina" _
                & " FROM            SYSTEM_Kontakty_Dodavatele_StavSkladu  " _
                & "              LEFT JOIN  " _
                & "              (SELECT Cizi_Kod, Znacka,Prefix, ID_Produkt FROM SYSTEM_Kontakty_Cross with (nolock) WHERE ID_Kontakt=" & iIDPartner & ") Minicross " _
                & "               ON		Minicross.Cizi_Kod = SYSTEM_Kontakty_Dodavatele_StavSkladu.Kod_Zbozi " _
                & "							" & IIf(Znacka_Enabled, " AND Minicross.Znacka = SYSTEM_Kontakty_Dodavatele_StavSkladu.Znacka ", "") & " " _
                & "							" & IIf(Prefix_Enabled, " AND Minicross.Prefix = SYSTEM_Kontakty_Dodavatele_StavSkladu.Prefix ", "") & " " _
                & "               LEFT JOIN " _
                & "               SKLAD_Produkty Skupiny with (nolock) " _
                & "               ON Skupiny.ID=Minicross.ID_Produkt " _
                & "WHERE          ID_Partner=" & iIDPartner & " "

            ' The query is passed through the caption control, on which New registered Kod_Zbozi
            ' as a search column, and its returned text is used.
            Qry = IxlezaCaption1.SQL_GetTextQry(Qry)
            ' Returns before the data arrives; the UI state is handled by the OnAsyncLoadStart and
            ' OnAsyncLoadEnd handlers.
            grd.LoadDataAsync(Qry, True, Me.ParentForm, "Kod_Zbozi", "ID")

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            ' Runs even when an exception was handled above.
            iInitialized = True
        End Try
    End Sub
    ''' <summary>
    ''' Column keys used here must match the column names and aliases selected in Nacist.
    ''' </summary>
    Private Sub grd_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grd.InitializeLayout
        e.Layout.Bands(0).Override.HeaderClickAction = HeaderClickAction.Select
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        e.Layout.Bands(0).Columns("ID").Hidden = True
        e.Layout.Bands(0).Columns("Datum_FTP").Hidden = True
        e.Layout.Bands(0).Columns("Prefix").Header.Caption = "Prefix" & vbNewLine & "(u dodavatele)"
        e.Layout.Bands(0).Columns("Kod_Zbozi").Header.Caption = "Objednací číslo" & vbNewLine & "(u dodavatele)"
        e.Layout.Bands(0).Columns("Znacka").Header.Caption = "Výrobce/značka" & vbNewLine & "(u dodavatele)"
        e.Layout.Bands(0).Columns("CisloSkupiny").Header.Caption = "Číslo skup." & vbNewLine & "Kat. číslo"
        e.Layout.Bands(0).Columns("ZnackaSkupina").Header.Caption = "Výrobce"
        e.Layout.Bands(0).Columns("Prefix").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.[True]
        e.Layout.Bands(0).Columns("Kod_Zbozi").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.[True]
        e.Layout.Bands(0).Columns("Znacka").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.[True]
        e.Layout.Bands(0).Columns("MJ_Skladem").Header.Caption = "Skladem"
        e.Layout.Bands(0).Columns("DatumAktualizace").Header.Caption = "Aktualizováno"
        e.Layout.Bands(0).Columns("Datum_FTP").Header.Caption = "Datum z FTP"
        e.Layout.Bands(0).Columns("Pobocka").Header.Caption = "Pobočka"
        e.Layout.Bands(0).Columns("IDPobocka").Header.Caption = "Pobočka" & vbNewLine & "(ID)"
        ' A gray column marks a field that the join in Nacist does not use for matching, for this
        ' partner.
        If Not Dodavatel.UseBrandResolution(iIDPartner) Then
            e.Layout.Bands(0).Columns("Znacka").CellAppearance.ForeColor = Color.DarkGray
        End If
        If Not Dodavatel.UsePrefixResolution(iIDPartner) Then
            e.Layout.Bands(0).Columns("Prefix").CellAppearance.ForeColor = Color.DarkGray
        End If

        ' Day-first 24-hour format, e.g. 05.03.2024 14:07.
        e.Layout.Bands(0).Columns("DatumAktualizace").Format = "dd.MM.yyyy HH:mm"
        e.Layout.Bands(0).Columns("Datum_FTP").Format = "dd.MM.yyyy HH:mm"

        e.Layout.Bands(0).Columns("Prefix").Width = 40
        e.Layout.Bands(0).Columns("Kod_Zbozi").Width = 100
        e.Layout.Bands(0).Columns("Znacka").Width = 120
        e.Layout.Bands(0).Columns("CisloSkupiny").Width = 100
        e.Layout.Bands(0).Columns("ZnackaSkupina").Width = 120
        e.Layout.Bands(0).Columns("IDPobocka").Width = 40
        e.Layout.Bands(0).Columns("IDPobocka").Format = "#0"
        e.Layout.Bands(0).Columns("IDPobocka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

        ' Applied after all the defaults above, under its own layout key.
        IxlezaCaption1.GridLayout.LoadVzhled(grd, "STAV_SKLADU_DODAVATEL_7_1_94")

    End Sub

    ''' <summary>
    ''' Whatever branch runs, the Finally block restores the default cursor on both this control and
    ''' MainForm.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            Select Case e.Tool.Key
                Case "Add"
                    ' Add passes a freshly generated ID and True; Edit below passes the selected
                    ' row's ID and False.
                    Using AddForm As New frmAddStavSkladu(Core.NETCore.Database.NewID("SYSTEM_Kontakty_Dodavatele_StavSkladu"), iIDPartner, True)
                        If AddForm.ShowDialog = DialogResult.OK Then
                            Nacist()
                        End If
                    End Using
                Case "Edit"
                    Using EditForm As New frmAddStavSkladu(grd.SelectedID, iIDPartner, False)
                        If EditForm.ShowDialog = DialogResult.OK Then
                            Nacist()
                        End If
                    End Using
                Case "Import"
                    ' The import window is modeless, so the grid is not reloaded when it closes;
                    ' Refresh shows the imported rows.
                    Dim If_ As New Import_StavySkladu(iIDPartner)
                    If_.Show(Me)
                Case "Export"
                    DataExporter.ExportGrid(grd)
                Case "Refresh"
                    Nacist()

                Case "Delete"
                    ' Removes every stock record of the partner, not just the filtered or visible
                    ' ones.
                    If MsgboxTranslated("Opravdu odstranit všechny záznamy?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        StavySkladu.ClearItems(iIDPartner)
                        Nacist()
                    End If
                Case "DeleteSelected"
                    If MsgboxTranslated("Opravdu odstranit vybrané záznamy?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        System.Windows.Forms.Application.DoEvents()
                        Me.Cursor = Cursors.WaitCursor
                        MainForm.GetNew().SetCursor(Cursors.WaitCursor)
                        System.Windows.Forms.Application.DoEvents()
                        ' Deletes row by row using each selected row's ID cell, then reloads once
                        ' after the loop.
                        For i As Integer = 0 To grd.Selected.Rows.Count - 1
                            StavySkladu.DeleteItem(grd.Selected.Rows(i).Cells("ID").Value)
                        Next
                        Nacist()
                    End If
                Case "Recount"

                    System.Windows.Forms.Application.DoEvents()
                    Me.Cursor = Cursors.WaitCursor
                    MainForm.GetNew().SetCursor(Cursors.WaitCursor)
                    System.Windows.Forms.Application.DoEvents()

                    ' Recount does not reload the grid; a False result only shows a message.
                    If Not StavySkladu.UpdateItems_ProduktIDs(iIDPartner) Then
                        MsgboxTranslated("Minicross connection failed.", MsgBoxStyle.Exclamation)
                    End If

                    System.Windows.Forms.Application.DoEvents()
                    Me.Cursor = Cursors.Default
                    MainForm.GetNew().SetCursor(Cursors.Default)
                    System.Windows.Forms.Application.DoEvents()

            End Select
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        Finally
            System.Windows.Forms.Application.DoEvents()
            Me.Cursor = Cursors.Default
            MainForm.GetNew().SetCursor(Cursors.Default)
            System.Windows.Forms.Application.DoEvents()

        End Try
    End Sub

    ''' <summary>
    ''' The search column must be registered before any search can call Nacist.
    ''' </summary>
    Sub New()
        InitializeComponent()
        IxlezaCaption1.AddSearchColumn("Objednací číslo", "Kod_Zbozi", True)
    End Sub

    Private Sub AxFindBar1_Find(ByVal RaiseEventby As Core.AXFindBar.FindEventRaiseBy)
        Nacist()
    End Sub

    Private Sub IxlezaCaption1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles IxlezaCaption1.Load

    End Sub
    ''' <summary>
    ''' Each search reruns the full query so the caption's current search text is applied.
    ''' </summary>
    Private Sub IxlezaCaption1_OnSearch() Handles IxlezaCaption1.OnSearch
        Nacist()
    End Sub
    ''' <summary>
    ''' Edit and DeleteSelected need at least one selected row. The method is called on selection
    ''' change and after each load, because reloading replaces the selection.
    ''' </summary>
    Private Sub SetButtonLayout()
        If grd.Selected.Rows.Count > 0 Then
            UltraToolbarsManager1.Tools("DeleteSelected").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
        Else
            UltraToolbarsManager1.Tools("DeleteSelected").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False

        End If
    End Sub

    ''' <summary>
    ''' Guard for the grid's edit event so the dialog never opens without a selected row.
    ''' </summary>
    Private Sub grd_OnEdit() Handles grd.OnEdit
        If grd.Selected.Rows.Count = 0 Then Exit Sub
        Using EditForm As New frmAddStavSkladu(grd.SelectedID, iIDPartner, False)
            If EditForm.ShowDialog = DialogResult.OK Then
                Nacist()
            End If
        End Using
    End Sub
    Private Sub grd_OnSelectionChange() Handles grd.OnSelectionChange
        SetButtonLayout()
    End Sub
    ''' <summary>
    ''' Uses the pager's PageCount, not the Pages argument, to decide between warning and closing
    ''' the panel.
    ''' </summary>
    Private Sub IxleZaGrid1_OnPageCountChanged(Pages As Integer) Handles grd.OnPageCountChanged
        If grd.Pager.PageCount > 1 Then
            IxlezaInfoPanel1.InitInfoPanel("Zobrazení obsahuje více stran.", "Filtrování a řazení pracuje pouze s aktuální stranou", Core.IxlezaInfoPanel.LabelTypes.Warning, False)
        Else
            IxlezaInfoPanel1.CloseInfoPanel()
        End If
    End Sub

    ''' <summary>
    ''' Reverses OnAsyncLoadStart and the wait cursor set in Nacist.
    ''' </summary>
    Private Sub grd_OnAsyncLoadEnd() Handles grd.OnAsyncLoadEnd
        IxlezaCaption1.Enabled = True
        UltraToolbarsManager1.Enabled = True
        Me.Cursor = Cursors.Default
        MainForm.GetNew().SetCursor(Cursors.Default)
        SetButtonLayout()
    End Sub
    ''' <summary>
    ''' Locks the caption and toolbar so no new search or action starts while a load runs.
    ''' </summary>
    Private Sub grd_OnAsyncLoadStart() Handles grd.OnAsyncLoadStart
        IxlezaCaption1.Enabled = False
        UltraToolbarsManager1.Enabled = False
    End Sub
End Class
