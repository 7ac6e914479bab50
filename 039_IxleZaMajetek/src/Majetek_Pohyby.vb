' Loads the MAJETEK_Pohyby rows of one MAJETEK record into the grid Grd and lets the user add,
' edit, delete, export or reload them from the toolbar. Nacist(IDMajetek) stores the ID that every
' later query, dialog and update uses. Add and Edit open FrmPohyb modally, and Delete removes the
' selected rows with SQL commands; after each change ItemsChange is raised and the grid is
' reloaded. Set_Tlacitka runs after loading and after every selection, key or mouse change, so the
' Edit and Delete tools match the current selection.
Imports Core.NETCore
Imports Core.NETCore.UserInterface
Imports IxleZa.Ciselniky
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win
Imports Core.NETCore.Database
Imports Core.NETCore.Control
Public Class Majetek_Pohyby
    ''' <summary>
    ''' Holds the MAJETEK ID used by the load query, the dialogs and UpdateVstupniCena. It stays -1
    ''' until the public Nacist overload is called, so an earlier Refresh or Add works with -1.
    ''' </summary>
    Private iIDMajetek As Integer = -1

    ''' <summary>
    ''' Raised after a successful add, edit or delete and after a failed delete, always just before
    ''' the reload. A plain load never raises it.
    ''' </summary>
    Public Event ItemsChange()

    Public Sub Nacist(ByVal IDMajetek As Integer)
        iIDMajetek = IDMajetek
        Nacist()
    End Sub
    ''' <summary>
    ''' Rebuilds the query for the current iIDMajetek and reloads the grid, then refreshes the tool
    ''' states. Any load error is passed to the error handler instead of propagating.
    ''' </summary>
    Private Sub Nacist()
        Try

            Dim strSQL As String

            ' When ID_Druh is 7, the document columns come from the row's MAJETEK_Likvidace record
            ' instead of DOKLADY, and the document type reads 'Likvidace'. The LEFT joins keep
            ' movements that have no document, type or user, showing NULL in those columns.
            strSQL = "SELECT " & _
                    "         MAJETEK_Pohyby.ID, " & _
                    "         MAJETEK_Pohyby.ID_Majetek,  " & _
                    "        MAJETEK_Pohyby.ID_Druh, " & _
                    "        MAJETEK_Pohyby.ID_Doklad, " & _
                    "        MAJETEK_Pohyby_CIS_Druhy.Nazev,  " & _
                    "        MAJETEK_Pohyby.Datum, " & _
                    "        MAJETEK_Pohyby.Castka, " & _
                    "        CASE WHEN isnull (MAJETEK_Pohyby.ID_Druh,0) = 7 then 'Likvidace' else  DOKLADY_CIS_Druhy.Nazev END as DruhDokladu, " & _
                    "       CASE WHEN isnull (MAJETEK_Pohyby.ID_Druh,0) = 7 then MAJETEK_Likvidace.Cislo ELSE DOKLADY.Cislo_Dokladu END as CisloDokladu, " & _
                    "        MAJETEK_Pohyby.Poznamka, " & _
                    "        std_Uzivatele.Uzivatel " & _
                    " FROM          " & _
                    "        MAJETEK_Pohyby with (nolock)" & _
                    "        LEFT OUTER JOIN  " & _
                    "       MAJETEK_Pohyby_CIS_Druhy with (nolock) " & _
                    " ON MAJETEK_Pohyby.ID_Druh = MAJETEK_Pohyby_CIS_Druhy.ID " & _
                    "        LEFT OUTER JOIN  " & _
                    "       DOKLADY with (nolock) ON MAJETEK_Pohyby.ID_Doklad = DOKLADY.ID " & _
                    "        LEFT OUTER JOIN  " & _
                    "       DOKLADY_CIS_Druhy with (nolock) " & _
                    " ON DOKLADY.ID_DruhDokladu = DOKLADY_CIS_Druhy.ID " & _
                    "        LEFT OUTER JOIN  " & _
                    "       std_Uzivatele with (nolock) " & _
                    " ON STD_Uzivatele.ID = MAJETEK_Pohyby.ID_Uzivatel " & _
                    "        LEFT OUTER JOIN  " & _
                    "       Majetek_Likvidace with (nolock) " & _
                    " ON Majetek_Likvidace.ID = MAJETEK_Pohyby.ID_LikvidacniProtokol" & _
                    " WHERE  " & _
                    "        MAJETEK_Pohyby.ID_Majetek=" & iIDMajetek

            ' Rows are ordered by the SortIndex of their joined type. Rows with no matching type
            ' have a NULL SortIndex, which SQL Server sorts first in ascending order.
            strSQL = strSQL & "  ORDER BY MAJETEK_Pohyby_CIS_Druhy.SortIndex ASC "
            Grd.LoadData(strSQL, True)

            Set_Tlacitka()
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
        ' Runs after the Try block, so the wait cursor is reset on this control and on the main
        ' form whether or not the load succeeded.
        Application.DoEvents()
        Me.Cursor = Cursors.Default
        MainForm.GetNew().SetCursor(Cursors.Default)
        Application.DoEvents()
    End Sub
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try


            e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect

            e.Layout.Override.AllowRowFiltering = DefaultableBoolean.True

            e.Layout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
            e.Layout.Bands(0).ColHeadersVisible = True
            e.Layout.Bands(0).ColHeaderLines = 1

            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn


            ' These columns are hidden by position, so they depend on the SELECT order: ID,
            ' ID_Majetek, ID_Druh, ID_Doklad. Reordering the query would hide the wrong columns.
            e.Layout.Bands(0).Columns(0).Hidden = True
            e.Layout.Bands(0).Columns(1).Hidden = True
            e.Layout.Bands(0).Columns(2).Hidden = True
            e.Layout.Bands(0).Columns(3).Hidden = True

            e.Layout.Bands(0).Columns("Poznamka").Hidden = True

            e.Layout.Bands(0).Columns("Nazev").Header.Caption = Translator.LocalizedString(169)
            e.Layout.Bands(0).Columns("Datum").Header.Caption = Translator.LocalizedString(170)
            e.Layout.Bands(0).Columns("Castka").Header.Caption = Translator.LocalizedString(171)
            e.Layout.Bands(0).Columns("CisloDokladu").Header.Caption = Translator.LocalizedString(172)
            e.Layout.Bands(0).Columns("Uzivatel").Header.Caption = Translator.LocalizedString(173)
            e.Layout.Bands(0).Columns("DruhDokladu").Header.Caption = Translator.LocalizedString(174)

            e.Layout.Bands(0).Columns("Nazev").CellAppearance.TextHAlign = HAlign.Left
            e.Layout.Bands(0).Columns("Datum").CellAppearance.TextHAlign = HAlign.Center
            e.Layout.Bands(0).Columns("Castka").CellAppearance.TextHAlign = HAlign.Right
            e.Layout.Bands(0).Columns("Uzivatel").CellAppearance.TextHAlign = HAlign.Center
            e.Layout.Bands(0).Columns("CisloDokladu").CellAppearance.TextHAlign = HAlign.Center
            e.Layout.Bands(0).Columns("DruhDokladu").CellAppearance.TextHAlign = HAlign.Center


            e.Layout.Bands(0).Columns("Nazev").Format = ""
            e.Layout.Bands(0).Columns("Datum").Format = "dd.MM.yyyy"
            ' Spaces in this format are literal group separators, so 1234567.5 is shown as 1 234
            ' 567.50.
            e.Layout.Bands(0).Columns("Castka").Format = "# ### ##0.00"

            e.Layout.Bands(0).Columns("Nazev").Width = 250


            ' Poznamka is hidden as a column but appears as crimson preview text under each row,
            ' limited to four lines.
            e.Layout.Bands(0).AutoPreviewField = "Poznamka"
            e.Layout.Bands(0).AutoPreviewEnabled = True
            e.Layout.Bands(0).AutoPreviewMaxLines = 4

            e.Layout.Bands(0).Override.RowPreviewAppearance.ForeColor = Color.Crimson
            e.Layout.Bands(0).Override.RowPreviewAppearance.BackColor = Color.White
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Enables the tools from the selected row count. With 0 rows both tools are off, with 1 both
    ''' are on, and with 3 only Delete is on. Edit only ever opens the first selected row.
    ''' </summary>
    Private Sub Set_Tlacitka()
        Dim iCount As Integer = Me.Grd.Selected.Rows.Count
        Select Case iCount
            Case 0
                Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
            Case 1
                Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
                Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
            Case Else
                Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
                Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
        End Select
    End Sub
    ''' <summary>
    ''' The new row's ID is taken before the dialog opens and passed with True, where Edit passes
    ''' False. On Cancel nothing is raised or reloaded.
    ''' </summary>
    Public Sub Add()
        Dim fr As New FrmPohyb(NewID("MAJETEK_Pohyby"), iIDMajetek, True)

        If fr.ShowDialog = Windows.Forms.DialogResult.OK Then
            RaiseEvent ItemsChange()
            Nacist()
        End If
    End Sub
    ''' <summary>
    ''' Requires at least one selected row. The toolbar enables it only when exactly one is
    ''' selected, and the double-click handler checks the same thing.
    ''' </summary>
    Private Sub Edit()
        Dim fr As New FrmPohyb((CType(Grd.Selected.Rows(0).Cells("ID").Value, Integer)), iIDMajetek, False)

        If fr.ShowDialog = Windows.Forms.DialogResult.OK Then
            RaiseEvent ItemsChange()
            Nacist()
        End If
    End Sub
    Private Sub Delete()
        Dim iI As Integer
        Dim sSQL As String
        Dim cmd As SqlClient.SqlCommand


        If Ixleza.Controls.UI.MsgboxTranslated("Opravdu si přejete odstranit vybrané záznamy?", MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub

        ' Each row is deleted by its own command with no transaction. If one fails, rows deleted
        ' before it stay deleted. The exception reaches ToolClick, which reports it, raises
        ' ItemsChange and reloads the list.
        For iI = 0 To Me.Grd.Selected.Rows.Count - 1
            ' Appending "" turns a DBNull cell into "", which Val reads as 0, so rows without
            ' ID_Druh never match. Each selected row with ID_Druh 8 resets the record's Cena
            ' before that row is deleted.
            If Val(Me.Grd.Selected.Rows(iI).Cells("ID_Druh").Value & "") = 8 Then
                UpdateVstupniCena()
            End If

            sSQL = "DELETE MAJETEK_Pohyby WHERE ID=@ID"
            cmd = New SqlClient.SqlCommand(sSQL, Database.Connection)
            ' The ID is passed as a parameter, read from each selected grid row in turn.
            cmd.Parameters.AddWithValue("@ID", Me.Grd.Selected.Rows(iI).Cells("ID").Value)
            cmd.ExecuteNonQuery()
            Database.Close(cmd)
        Next
        RaiseEvent ItemsChange()
        Nacist()

    End Sub

    ''' <summary>
    ''' Sets Cena to 0 on the MAJETEK row for the current iIDMajetek. Running it again for several
    ''' type-8 rows gives the same result.
    ''' </summary>
    Public Sub UpdateVstupniCena()
        Dim sSQL As String
        Dim cmd As SqlClient.SqlCommand

        sSQL = "UPDATE MAJETEK SET Cena=0 WHERE ID=" & iIDMajetek

        cmd = New SqlClient.SqlCommand(sSQL, Database.Connection)
        cmd.ExecuteNonQuery()
        Database.Close(cmd)

    End Sub
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            Select Case e.Tool.Key
                Case "Add"
                    Add()
                Case "Edit"
                    Edit()
                Case "Delete"
                    Delete()
                Case "Export"
                    Exporting.DataExporter.ExportGrid(Grd)
                Case "Refresh"
                    Nacist()
            End Select
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            ' Errors from other tools are only reported. After a failed Delete the grid is
            ' reloaded so it shows what actually remains in the database.
            If e.Tool.Key = "Delete" Then
                RaiseEvent ItemsChange()
                Nacist()
            End If
        End Try

    End Sub
    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick

        Dim ctr As Infragistics.Win.UltraWinGrid.UltraGrid
        Dim hitElement As Infragistics.Win.UIElement
        Dim rowElement As Infragistics.Win.UltraWinGrid.RowUIElement

        ctr = CType(sender, Infragistics.Win.UltraWinGrid.UltraGrid)
        ' LastElementEntered is the UI element last under the mouse. It is walked up to its row
        ' element, so double-clicks on headers or empty grid space exit without editing.
        hitElement = CType(ctr.DisplayLayout.UIElement, Infragistics.Win.ControlUIElementBase).LastElementEntered

        If TypeOf hitElement Is Infragistics.Win.UltraWinGrid.RowUIElement Then
            rowElement = CType(hitElement, Infragistics.Win.UltraWinGrid.RowUIElement)
        Else
            rowElement = CType(hitElement.GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowUIElement)),  _
                Infragistics.Win.UltraWinGrid.RowUIElement)

            If rowElement Is Nothing Then
                Exit Sub
            End If
        End If

        ' Editing runs only when exactly one row is selected, matching the enabled state of the
        ' Edit tool.
        If Me.Grd.Selected.Rows.Count = 1 Then
            Edit()
        End If

    End Sub

    Private Sub Grd_AfterSelectChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles Grd.AfterSelectChange
        Set_Tlacitka()
    End Sub
    Private Sub Grd_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyUp
        Set_Tlacitka()
    End Sub

    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Set_Tlacitka()
    End Sub
    ''' <summary>
    ''' These handlers repeat the toolbar actions through the same methods, so they behave exactly
    ''' like the matching tool keys.
    ''' </summary>
    Private Sub mn_Export_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Exporting.DataExporter.ExportGrid(Grd)
    End Sub

    Private Sub mn_Refresh_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Nacist()
    End Sub

    Private Sub mn_Upravit_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Edit()
    End Sub

    Private Sub mn_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Add()
    End Sub

    Private Sub mn_Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Delete()
    End Sub

    Private Sub Grd_InitializeRow(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try
            ' Rows with ID_Druh 8 are shown bold, and rows with ID_Druh 7 are shown bold and
            ' italic. Both checks are independent, and DBNull reads as 0, so such rows keep the
            ' default font.
            If Val(e.Row.Cells("ID_Druh").Value & "") = 8 Then
                e.Row.Appearance.FontData.Name = "Arial"
                e.Row.Appearance.FontData.Bold = DefaultableBoolean.True
            End If
            If Val(e.Row.Cells("ID_Druh").Value & "") = 7 Then
                e.Row.Appearance.FontData.Name = "Arial"
                e.Row.Appearance.FontData.Bold = DefaultableBoolean.True
                e.Row.Appearance.FontData.Italic = DefaultableBoolean.True
            End If

            ' A negative Castka turns the whole row red. Any error here is swallowed, so styling
            ' problems never interrupt loading.
            If Val(e.Row.Cells("Castka").Value & "") < 0 Then
                e.Row.Appearance.ForeColor = Color.Red
            End If
        Catch ex As Exception

        End Try
    End Sub
End Class
