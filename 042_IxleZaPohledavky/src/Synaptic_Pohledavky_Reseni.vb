' Shows, in an Infragistics grid, the solution records tied to one receivable and lets the user
' add, edit, delete or reload them. The host calls Nacist(ID) to fix the receivable; every later
' reload, whether after a toolbar click or after a dialog or delete succeeds, reuses that stored
' ID. Grid events (InitializeLayout, InitializeRow) format whatever Nacist binds. Set_Tlacitka
' keeps the Edit and Delete tools in step with the grid selection. Each successful change first
' calls BalikPohledavek.UpdateState for the receivable and then reloads the grid.
Imports Ixleza.Controls
Imports Ixleza
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports System.Data.SqlClient
Imports Core.NETCore.UI
Imports Core.NETCore.UserInterface


Public Class Synaptic_Pohledavky_Reseni
    Inherits UserControl

    Public Event event_Change(ByVal PocetUkonu As Integer)
    ''' <summary>
    ''' Public lock flag set from outside. When True, Add, Edit and Delete show an information
    ''' message and stop before any dialog or SQL runs.
    ''' </summary>
    Public iLocked As Boolean = False
    Private Loaded As Boolean = False
    ''' <summary>
    ''' Stays -1 until Nacist(ID) is called, so a reload before that filters on ID_Pohledavka=-1.
    ''' </summary>
    Private iIDPohledavka As Integer = -1

    '#########################################################################################################################
    '#### - INIT
    '#########################################################################################################################

    Public Sub Nacist(ByVal IDPohledavka As Integer)
        ' The ID must be stored before the reload, because the private Nacist reads it when it
        ' builds the WHERE clause.
        iIDPohledavka = IDPohledavka
        Call Nacist()
        Loaded = True
    End Sub

    Private Sub Nacist()
        ' The wait cursor is set on both this control and the main form, and DoEvents lets the UI
        ' repaint before the query blocks the thread.
        Application.DoEvents() : Me.Cursor = Cursors.WaitCursor : MainForm.GetNew().SetCursor(Cursors.WaitCursor) : Application.DoEvents()
        Try
            'DATA
            Dim SQL As String = "" _
            & "SELECT      DOKLADY_Pohledavky_Reseni.ID, " _
            & "           DOKLADY_Pohledavky_Reseni.ID_Pohledavka,  " _
            & "           DOKLADY_Pohledavky_Reseni.ID_Reseni,  " _
            & "           DOKLADY_Pohledavky_Reseni.ID_Dohoda,  " _
            & "           DOKLADY_Pohledavky_Reseni.ID_Uzivatel,  " _
            & "           DOKLADY_Pohledavky_Reseni.Je_Splneno,  " _
            & "           DOKLADY_Pohledavky_Reseni.Datum, " _
            & "           DOKLADY_Pohledavky_CIS_Reseni.Nazev AS Reseni, " _
            & "          DOKLADY_Pohledavky_CIS_Dohody.Nazev AS Dohoda,  " _
            & "           DOKLADY_Pohledavky_Reseni.Dohoda_Termin, " _
            & "           std_Uzivatele.Uzivatel, " _
            & "           DOKLADY_Pohledavky_Reseni.Datum_Zavedeni, " _
            & "           DOKLADY_Pohledavky_Reseni.Poznamka " _
            & " FROM       DOKLADY_Pohledavky_Reseni LEFT OUTER JOIN " _
            & "           std_Uzivatele ON " _
            & "           DOKLADY_Pohledavky_Reseni.ID_Uzivatel = std_Uzivatele.ID LEFT OUTER JOIN " _
            & "           DOKLADY_Pohledavky_CIS_Dohody ON  " _
            & "           DOKLADY_Pohledavky_Reseni.ID_Dohoda = DOKLADY_Pohledavky_CIS_Dohody.ID LEFT OUTER JOIN " _
            & "          DOKLADY_Pohledavky_CIS_Reseni ON  " _
            & "           DOKLADY_Pohledavky_Reseni.ID_Reseni = DOKLADY_Pohledavky_CIS_Reseni.ID " _
            & "WHERE      DOKLADY_Pohledavky_Reseni.ID_Pohledavka=" & iIDPohledavka _
            & " ORDER BY   DOKLADY_Pohledavky_Reseni.ID "

            ' All joins are LEFT OUTER, so a record with no user, agreement or solution still
            ' appears, with NULL in the joined name column. Rows come ordered by ID.
            Dim da As New SqlDataAdapter(SQL, Core.NETCore.Database.Connection)
            Dim ds As New DataSet : da.Fill(ds, "Tbl")
            ' These date columns are made read-only in the DataTable, so cell editing in the grid
            ' (EditAndSelectText) cannot change them.
            ds.Tables(0).Columns.Item("Datum").ReadOnly = True
            ds.Tables(0).Columns.Item("Dohoda_Termin").ReadOnly = True
            ds.Tables(0).Columns.Item("Datum_Zavedeni").ReadOnly = True
            Grd.SetDataBinding(ds, "Tbl")
            Core.NETCore.Database.Close(da)


            '------------------------
            'BUTTONS
            Call Set_Tlacitka()
            'UI
            Grd.Rows.Refresh(CType(1, RefreshRow))
            ' Column widths are fitted only to the rows currently visible.
            Grd.DisplayLayout.PerformAutoResizeColumns(False, PerformAutoSizeType.VisibleRows)
        Catch ex As Exception : ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod()) : End Try
        ' This runs after the Try whether or not loading failed, because the Catch handles the
        ' error rather than rethrowing it, so the cursors are always restored.
        Application.DoEvents() : Me.Cursor = Cursors.Default : MainForm.GetNew().SetCursor(Cursors.Default) : Application.DoEvents()
    End Sub

    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try
            '###################################################################################################
            e.Layout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
            e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
            e.Layout.Bands(0).ColHeaderLines = 2
            '###################################################################################################
            Grd.DisplayLayout.Bands(0).Columns(0).Hidden = True
            ' Columns 0 to 5 are hidden by position, so this relies on the SELECT order ID,
            ' ID_Pohledavka, ID_Reseni, ID_Dohoda, ID_Uzivatel, Je_Splneno. Reordering the query
            ' would hide the wrong columns.
            Grd.DisplayLayout.Bands(0).Columns(1).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(2).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(3).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(4).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(5).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns("Poznamka").Hidden = True
            '###################################################################################################
            Grd.DisplayLayout.Bands(0).Columns("Datum").Header.Caption = Translator.LocalizedString(197) & vbCrLf & Translator.LocalizedString(198)
            ' Each caption has two parts joined by vbCrLf, and this fits because ColHeaderLines
            ' was set to 2 above.
            Grd.DisplayLayout.Bands(0).Columns("Reseni").Header.Caption = Translator.LocalizedString(199) & vbCrLf & Translator.LocalizedString(200)
            Grd.DisplayLayout.Bands(0).Columns("Dohoda").Header.Caption = Translator.LocalizedString(201) & vbCrLf & Translator.LocalizedString(202)
            Grd.DisplayLayout.Bands(0).Columns("Dohoda_Termin").Header.Caption = Translator.LocalizedString(203) & vbCrLf & Translator.LocalizedString(204)
            Grd.DisplayLayout.Bands(0).Columns("Uzivatel").Header.Caption = Translator.LocalizedString(205)
            Grd.DisplayLayout.Bands(0).Columns("Datum_Zavedeni").Header.Caption = Translator.LocalizedString(206)
            '###################################################################################################
            Grd.DisplayLayout.Bands(0).Columns("Datum").Format = "dd.MM.yyyy"
            Grd.DisplayLayout.Bands(0).Columns("Reseni").Format = ""
            Grd.DisplayLayout.Bands(0).Columns("Dohoda").Format = ""
            Grd.DisplayLayout.Bands(0).Columns("Dohoda_Termin").Format = "dd.MM.yyyy"
            Grd.DisplayLayout.Bands(0).Columns("Uzivatel").Format = ""
            Grd.DisplayLayout.Bands(0).Columns("Datum_Zavedeni").Format = "dd.MM.yyyy"

            Grd.DisplayLayout.Bands(0).Columns("Datum").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            Grd.DisplayLayout.Bands(0).Columns("Reseni").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            Grd.DisplayLayout.Bands(0).Columns("Dohoda").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            Grd.DisplayLayout.Bands(0).Columns("Dohoda_Termin").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            Grd.DisplayLayout.Bands(0).Columns("Uzivatel").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            Grd.DisplayLayout.Bands(0).Columns("Datum_Zavedeni").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            '###################################################################################################
            Grd.DisplayLayout.Bands(0).Columns("Datum").Width = 80
            ' Reseni and Dohoda split the width left after 270 pixels. For example, with Grd.Width
            ' = 670 each gets (670-270)/2 = 200, and with 671 CInt rounds 200.5 to the even value
            ' 200.
            Grd.DisplayLayout.Bands(0).Columns("Reseni").Width = CInt((Grd.Width - 270) / 2)
            Grd.DisplayLayout.Bands(0).Columns("Dohoda").Width = CInt((Grd.Width - 270) / 2)
            Grd.DisplayLayout.Bands(0).Columns("Dohoda_Termin").Width = 80
            Grd.DisplayLayout.Bands(0).Columns("Uzivatel").Width = 110
            Grd.DisplayLayout.Bands(0).Columns("Datum_Zavedeni").Width = 80
            '###################################################################################################
            e.Layout.Bands(0).AutoPreviewField = "Poznamka"
            ' Poznamka is hidden as a column but shown as up to five lines of preview text under
            ' each row.
            e.Layout.Bands(0).AutoPreviewEnabled = True
            e.Layout.Bands(0).AutoPreviewMaxLines = 5
            e.Layout.Bands(0).Override.RowPreviewAppearance.ForeColor = Drawing.Color.Crimson
            e.Layout.Bands(0).Override.RowPreviewAppearance.BackColor = Drawing.Color.White
            '###################################################################################################
            Grd.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            e.Layout.Bands(0).ColHeadersVisible = True
            '###################################################################################################
        Catch
            ' Layout errors are shown to the user as a message box built from Err.Description,
            ' rather than going to ErrorHandler.
            Call Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub

    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try
            ' A negative user ID marks a system entry, whose name cell is overwritten with
            ' "<system>" and given the system icon. Real users get the user icon.
            If Val(e.Row.Cells.Item("ID_Uzivatel").Value) < 0 Then
                e.Row.Cells.Item("Uzivatel").Value = "<system>"
                e.Row.Cells.Item("Uzivatel").Appearance.Image = ImgSystem.Image
            Else
                e.Row.Cells.Item("Uzivatel").Appearance.Image = ImgUser.Image
            End If
            ' Only Je_Splneno equal to 1 gets the done icon. The Else clears the image so a row
            ' that is initialized again does not keep a stale icon.
            If Val(e.Row.Cells.Item("Je_Splneno").Value) = 1 Then
                e.Row.Cells.Item("Datum").Appearance.Image = ImgSplneno.Image
            Else
                ' Any error while formatting a row is swallowed by the empty Catch, so that row is
                ' just left unformatted.
                e.Row.Cells.Item("Datum").Appearance.Image = Nothing
            End If

        Catch
        End Try
    End Sub

    Public Sub Set_Tlacitka()
        ' Edit and Delete act on the selection, so they are enabled only while at least one row is
        ' selected.
        If Grd.Selected.Rows.Count > 0 Then
            UltraToolbarsManager1.Tools.Item("Delete").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools.Item("Edit").SharedProps.Enabled = True
        Else
            UltraToolbarsManager1.Tools.Item("Delete").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools.Item("Edit").SharedProps.Enabled = False
        End If
    End Sub

    Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown
        ' The selection can change from the keyboard or the mouse, so both events refresh the
        ' toolbar state.
        Call Set_Tlacitka()
    End Sub

    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Call Set_Tlacitka()
    End Sub

#Region "GRD"

    Private Sub Grd_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        Dim g As UltraGrid = CType(sender, UltraGrid)
        ' Edit opens only when the double-click landed on a row or inside one. Clicks on headers
        ' or empty space find no RowUIElement ancestor and return.
        Dim element As UIElement = g.DisplayLayout.UIElement.LastElementEntered
        Dim rowElement As RowUIElement
        If TypeOf element Is RowUIElement Then
            rowElement = CType(element, RowUIElement)
        Else
            rowElement = CType(element.GetAncestor(GetType(RowUIElement)), RowUIElement)
            If rowElement Is Nothing Then
                Return
            End If
        End If
        Try
            Call Edit()
        Catch
        End Try
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            Select Case e.Tool.Key
                Case "Add" : Call Add()
                Case "Edit" : Call Edit()
                Case "Delete" : Call Delete()
                ' This reload uses the stored receivable ID and does not change it.
                Case "Aktualizovat" : Call Nacist()
            End Select
        Catch ex As Exception : ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod()) : End Try
    End Sub


#End Region

    '#########################################################################################################################
    '#### - CRUD
    '#########################################################################################################################


    Public Sub Add()
        Try
            ' The locked check runs before NewID, so a locked control does not request a new ID.
            If iLocked Then Ixleza.Controls.UI.MsgboxTranslated("Uzamčeno pro úpravy.", MsgBoxStyle.Information, Nothing, "") : Exit Sub
            ' A fresh ID is reserved for the new record, and the third argument is True here but
            ' False in Edit. On Cancel nothing is updated or reloaded.
            Dim F As New AddReseni(Core.NETCore.Database.NewID("DOKLADY_Pohledavky_Reseni"), iIDPohledavka, True, False)

            If F.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' Only OK leads to the state update for the receivable and then the reload.
                Core.NETCore.PohledavkyBaliky.BalikPohledavek.UpdateState(iIDPohledavka)

                Call Nacist()
            End If
        Catch ex As Exception : ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod()) : End Try
    End Sub

    Public Sub Edit()
        Try
            If iLocked Then Ixleza.Controls.UI.MsgboxTranslated("Uzamčeno pro úpravy.", MsgBoxStyle.Information, Nothing, "") : Exit Sub
            ' Only the first selected row is opened. With no selection, Rows(0) throws and the
            ' Catch reports the error through the error handler.
            Dim F As New AddReseni(CInt(Grd.Selected.Rows(0).Cells("ID").Value), iIDPohledavka, False, False)

            ' Same follow-up as Add: only OK updates the receivable state and reloads the grid.
            If F.ShowDialog = Windows.Forms.DialogResult.OK Then
                Core.NETCore.PohledavkyBaliky.BalikPohledavek.UpdateState(iIDPohledavka)
                Call Nacist()
            End If
        Catch ex As Exception : ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod()) : End Try
    End Sub

    Public Sub Delete()
        ' Delete has no Try, so an exception goes to the caller. From the toolbar, ToolClick's
        ' handler catches it.
        If iLocked Then Ixleza.Controls.UI.MsgboxTranslated("Uzamčeno pro úpravy.", MsgBoxStyle.Information, Nothing, "") : Exit Sub
        If Ixleza.Controls.UI.MsgboxTranslated("Opravdu odstranit vybrané řešení balíku pohledávek?", MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub
        ' Each selected row is deleted by its own command. If one fails, the loop stops and rows
        ' already deleted stay deleted. With no selection the loop does nothing, but the state
        ' update and reload below still run.
        For i As Integer = 0 To Grd.Selected.Rows.Count - 1
            Dim C As New SqlCommand("DELETE DOKLADY_Pohledavky_Reseni where ID= " & Val(Grd.Selected.Rows(i).Cells("ID").Value), Core.NETCore.Database.Connection)
            C.ExecuteNonQuery() : Core.NETCore.Database.Close(C)
        Next i
        ' The receivable state is updated only after all the deletes, and the reload then drops
        ' the removed rows from the grid.
        Core.NETCore.PohledavkyBaliky.BalikPohledavek.UpdateState(iIDPohledavka)
        Call Nacist()
    End Sub

End Class
