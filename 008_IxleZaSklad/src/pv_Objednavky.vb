' Shows a grid of customer orders of type Obj_odberatele that still have items with
' Mnozstvi_Expedovat above zero, limited to the session's warehouse unless chkVsechnySklady is
' checked, and narrowed by the search text. Nacist does all loading and is called from the refresh
' button, the toolbar tool, search and checkbox changes, and the global Objednavka_Aktualizace
' event. InLoading blocks nested reloads and selection notifications while a load runs. SelectedID
' carries the selected order across reloads, and the host learns of changes through SelectChange
' and ItemsCountChange. Double-click and the Open button open the selected order through Edit.
Imports Core.NETCore.UI.DrawFilters
Imports Core.NETCore.Exporting
Imports Core.NETCore.UserInterface

Public Class pv_Objednavky
    ''' <summary>
    ''' Receives global application events and is detached and disposed in ThisDisposed.
    ''' </summary>
    Private WithEvents SystemEvents As New Core.NETCore.Events.FormPrivateEventsHandler(True)
    Public Event ItemsCountChange(Items As Integer)
    ''' <summary>
    ''' True only while Nacist runs.
    ''' </summary>
    Private InLoading As Boolean = False
    ''' <summary>
    ''' ID of the selected order, with -1 meaning no selection.
    ''' </summary>
    Private SelectedID As Integer = -1
    ''' <summary>
    ''' Unhooks and disposes the event source so global events no longer reach this disposed
    ''' control.
    ''' </summary>
    Private Sub ThisDisposed(sender As Object, e As EventArgs) Handles Me.Disposed
        RemoveHandler SystemEvents.GlobalEventHandled, AddressOf eh_eEventHandled
        SystemEvents.Dispose()
    End Sub
    Private Sub eh_eEventHandled(IDEvent As Core.NETCore.Events.Enums.Events, ReceiveType As Core.NETCore.Events.Enums.EventReceiveType) Handles SystemEvents.GlobalEventHandled
        If Me.IsDisposed Then Exit Sub
        Select Case IDEvent
            Case Core.NETCore.Events.Enums.Events.Objednavka_Aktualizace
                ' The DoEvents calls inside Nacist can deliver this event in the middle of a load,
                ' so a load already in progress is not restarted.
                If Not InLoading Then Nacist()
            Case Else
        End Select
    End Sub

    ''' <summary>
    ''' Loads the grid on the UI thread. Any error is passed to the shared error handler, and the
    ''' cursors and InLoading are reset afterwards.
    ''' </summary>
    Public Sub Nacist()
        InLoading = True
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()
        Grd.DrawFilter = New Core.NETCore.UI.DrawFilters.NoFocusRect()
        Try
            ' Saves the current selection before the DataSource is replaced, because replacing it
            ' clears the grid rows.
            If Grd.Selected.Rows.Count > 0 Then SelectedID = Grd.SelectedID
            ' Labels each order by comparing its date with GetDate: the same calendar day, exactly
            ' one day earlier, or anything else. The subquery counts only items with a positive
            ' quantity to dispatch, so an order without such items gets a NULL count and is
            ' dropped by Polozky.CID > 0. Unless all warehouses are chosen, the session warehouse
            ' ID is placed directly into the text.
            Dim Sql_Str As String = "SELECT      " &
                            "OBJEDNAVKY.ID ," &
                            "           CASE WHEN year(OBJEDNAVKY.Datum)=Year(GetDate()) AND month(OBJEDNAVKY.Datum)=month(GetDate()) AND Day(OBJEDNAVKY.Datum)=Day(GetDate()) THEN 'Dnes' WHEN DATEDIFF(day, OBJEDNAVKY.Datum, GetDate())=1 THEN ' Včera' ELSE '  Starší' END as GroupByDate, " &
                            vbTab & vbTab & "                   right(OBJEDNAVKY.Cislo_Objednavky,4) as CisloKratke, " &
                            "                   OBJEDNAVKY.Cislo_Objednavky as Cislo , " &
                            "                    OBJEDNAVKY.Datum, " &
                            "                    DOPRAVA_CIS_SkupinyDoprav.NazevDopravy as Doprava, " &
                            "                     std_Kontakty.Nazev_Firmy as Odberatel," &
                            "                   Polozky.CID as Polozky," &
                            "                   OBJEDNAVKY.Poznamka" &
                           " FROM               OBJEDNAVKY with (nolock) " &
                           "                   LEFT OUTER JOIN " &
                           "                   std_Kontakty " &
                           "                   ON OBJEDNAVKY.ID_Kontakt = std_Kontakty.ID " &
                           "                   LEFT JOIN" &
                           "                    (SELECT Count(ID) as CID , ID_Objednavka FROM (SELECT * FROM OBJEDNAVKY_Polozky with (nolock) WHERE Mnozstvi_Expedovat>0) OBJEDNAVKY_Polozky GROUP BY ID_Objednavka) Polozky" &
                           "                    ON Polozky.ID_Objednavka=OBJEDNAVKY.ID " &
                           "                   LEFT JOIN" &
                           "                    DOPRAVA_CIS_SkupinyDoprav ON OBJEDNAVKY.ID_Doprava = DOPRAVA_CIS_SkupinyDoprav.ID " &
                          "                   WHERE              " &
                          "" & IIf(Not chkVsechnySklady.Checked, " OBJEDNAVKY.ID_Sklad=" & Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad & " AND ", "") &
                            " Polozky.CID > 0 AND OBJEDNAVKY.ID_Typ=" & Core.NETCore.Objednavky.Enums.TypObjednavky.Obj_odberatele
            Dim SqlStr As String
            ' Wrapping the query lets the search use the aliased Cislo and Odberatel columns. An
            ' empty @Find becomes '%%', which matches every non-null value, so "12" keeps only
            ' orders whose number or customer name contains 12.
            SqlStr = "SELECT * from (" & Sql_Str & ") DTBL WHERE cislo like '%' + @Find + '%' OR Odberatel like '%' + @Find + '%' "
            ' Adds a second wrapper so that the newest IDs come first.
            SqlStr = "SELECT * from (" & SqlStr & ") DTBLORDER ORDER BY ID Desc "
            Dim Cmd As New SqlClient.SqlCommand(SqlStr, Core.NETCore.Database.Connection)
            Cmd.Parameters.AddWithValue("@Find", If(txtFind.Text, ""))
            Dim DT As New DataTable
            ' The reader is read fully into the table before Close releases the command.
            DT.Load(Cmd.ExecuteReader)
            Grd.DataSource = DT
            Core.NETCore.Database.Close(Cmd)

            DT.Columns("Datum").ReadOnly = True
            ' Selects the row with the saved ID again. Because InLoading suppresses
            ' AfterSelectChange, no SelectChange fires when the row is found.
            For Each r In Grd.Rows
                If r.Cells("ID").Value = SelectedID Then
                    r.Selected = True
                    r.Activate()
                    GoTo SELTRUE
                End If
            Next
            ' The saved order is no longer listed, so the selection is cleared and the host is
            ' told explicitly.
            SelectedID = -1
            RaiseEvent SelectChange(-1)
SELTRUE:
            ' Only reached on success, so a failed load leaves the host's last count unchanged.
            RaiseEvent ItemsCountChange(Grd.Rows.Count)
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
        ' Runs after a failed load as well, so the cursors and InLoading are always
        ' reset.
        Application.DoEvents()
        Me.Cursor = Cursors.Default
        MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()
        InLoading = False
    End Sub
    ''' <summary>
    ''' Errors, such as a missing column name, are swallowed so that a layout problem never blocks
    ''' the grid.
    ''' </summary>
    Private Sub Grd_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try
            e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            e.Layout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
            e.Layout.Bands(0).ColHeadersVisible = True
            e.Layout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True

            e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single

            ' Column 0 is ID, the first column in the SELECT.
            Grd.DisplayLayout.Bands(0).Columns(0).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns("GroupByDate").Hidden = True
            e.Layout.Bands(0).Columns("CisloKratke").Header.Caption = "Kód"
            e.Layout.Bands(0).Columns("Cislo").Header.Caption = "Číslo"
            e.Layout.Bands(0).Columns("Datum").Header.Caption = "Datum"
            e.Layout.Bands(0).Columns("Doprava").Header.Caption = "Doprava/trasa"
            e.Layout.Bands(0).Columns("Odberatel").Header.Caption = "Odběratel"
            e.Layout.Bands(0).Columns("Polozky").Header.Caption = "Položky"
            e.Layout.Bands(0).Columns("GroupByDate").Header.Caption = "Období"

            e.Layout.Bands(0).Columns("Cislo").Format = ""
            e.Layout.Bands(0).Columns("Datum").Format = "dd.MM.yyyy"
            e.Layout.Bands(0).Columns("Doprava").Format = ""
            e.Layout.Bands(0).Columns("Odberatel").Format = ""
            e.Layout.Bands(0).Columns("Polozky").Format = "#0"
        Catch
        End Try
    End Sub
    Private Sub Grd_InitializeRow(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs)
    End Sub
    ''' <summary>
    ''' Runs only on key and mouse input, so the Open button is not updated after a reload.
    ''' </summary>
    Private Sub Set_Tlacitka()
        If Grd.Selected.Rows.Count > 0 Then
            btnOpen.Enabled = True
        Else
            btnOpen.Enabled = False
        End If
    End Sub
    Public Event SelectChange(IDObjednavka As Integer)
    ''' <summary>
    ''' Outside loading, keeps SelectedID in step with the grid and passes it to the host.
    ''' </summary>
    Private Sub Grd_AfterSelectChange(sender As Object, e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles Grd.AfterSelectChange
        If Not InLoading Then
            If Grd.Selected.Rows.Count > 0 Then
                SelectedID = Grd.SelectedID
            Else
                SelectedID = -1
            End If
            RaiseEvent SelectChange(SelectedID)
        End If
    End Sub
    Private Sub Grd_KeyDown(sender As Object, e As KeyEventArgs) Handles Grd.KeyDown
        Set_Tlacitka()
    End Sub

    Private Sub Grd_MouseUp(sender As Object, e As MouseEventArgs) Handles Grd.MouseUp
        Set_Tlacitka()
    End Sub
    ''' <summary>
    ''' Double-clicks on headers or empty space are ignored. Edit then opens the selected row, not
    ''' the element under the pointer.
    ''' </summary>
    Private Sub Grd_DoubleClick(sender As Object, e As EventArgs) Handles Grd.DoubleClick
        Dim Grid As Infragistics.Win.UltraWinGrid.UltraGrid
        Grid = DirectCast(sender, Infragistics.Win.UltraWinGrid.UltraGrid)
        Dim el As Infragistics.Win.UIElement = Grid.DisplayLayout.UIElement.LastElementEntered
        Dim row As Infragistics.Win.UltraWinGrid.RowUIElement

        ' Determine whether the mouse is over a row in the data area and exit if not
        If TypeOf el Is Infragistics.Win.UltraWinGrid.RowUIElement Then
            row = DirectCast(el, Infragistics.Win.UltraWinGrid.RowUIElement)
        Else
            row = DirectCast(el.GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowUIElement)), Infragistics.Win.UltraWinGrid.RowUIElement)
            If row Is Nothing Then
                Exit Sub
            End If
        End If
        Edit()
    End Sub
    Public Sub Edit()
        ' With no selected row there is nothing to open.
        If Grd.Selected.Rows.Count = 0 Then Exit Sub
        Core.NETCore.Objednavky.Odberatele.Objednavka.GetInterface.Open(Grd.SelectedID)
    End Sub
    Private Sub AxFindBar1_Find(e As Core.AXFindBar.FindEventRaiseBy)
        Nacist()
    End Sub
    Private Sub chkVsechnySklady_CheckedChanged(sender As Object, e As EventArgs) Handles chkVsechnySklady.CheckedChanged
        Nacist()
    End Sub
    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        Nacist()
    End Sub

    Private Sub btnOpen_Click(sender As Object, e As EventArgs) Handles btnOpen.Click
        Edit()
    End Sub
    Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnExport.Click
        ' Export goes ahead only when OveritOpravneni grants the given right.
        If Not Core.NETCore.Users.AccessRightManager.OveritOpravneni(158) Then Exit Sub
        DataExporter.ExportGrid(Grd)
    End Sub

    Private Sub txtFind_EditorButtonClick(sender As Object, e As Infragistics.Win.UltraWinEditors.EditorButtonEventArgs) Handles txtFind.EditorButtonClick
        If e.Button.Key = "Clear" Then
            ' Clearing the text raises ValueChanged, which reloads the list.
            txtFind.Text = ""
        End If
    End Sub

    Private Sub txtFind_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtFind.KeyPress
        ' Character 27 is Escape, which clears the search.
        If Asc(e.KeyChar) = 27 Then
            txtFind.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Every edit, each keystroke included, runs a full reload.
    ''' </summary>
    Private Sub txtFind_ValueChanged(sender As Object, e As EventArgs) Handles txtFind.ValueChanged
        If txtFind.Text.Length > 0 Then
            txtFind.ButtonsRight("Clear").Visible = True
        Else
            txtFind.ButtonsRight("Clear").Visible = False
        End If
        Nacist()
    End Sub

    ''' <summary>
    ''' Only the Aktualizovat tool has an action.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "Aktualizovat"
                Nacist()
            Case Else
        End Select
    End Sub
End Class
