' Lists the VAT documents attached to one advance payment in an Infragistics grid and lets the
' user add, edit, delete, refresh and export them. The public Nacist must run first, because it
' stores the advance ID that every later query and dialog uses. Each action that changes data,
' whether from the toolbar, a double-click or a delete, ends by calling the private Nacist so the
' grid is read again from the database. Set_Tlacitka keeps the Edit and Delete buttons matched to
' the current selection after each reload, mouse-up and key-up.
Imports Core
Imports System.Data.SqlClient

Public Class Zaloha_DPHDoklady


    ''' <summary>
    ''' Stays -1 until the public Nacist sets it, and the private loader treats any value below 1 as
    ''' nothing to show.
    ''' </summary>
    Private iIDZaloha As Integer = -1
    Private iIDDodavatel As Integer = -1

    ''' <summary>
    ''' Entry point for callers: it stores both IDs, then loads the grid.
    ''' </summary>
    Public Sub Nacist(ByVal IDZaloha As Integer, ByVal Dodavatel As Integer)
        iIDZaloha = IDZaloha
        iIDDodavatel = Dodavatel
        Nacist()
    End Sub
    Private Sub Nacist()
        ' The DoEvents calls around the cursor change let the wait cursor paint before the
        ' blocking query starts.
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        Core.NETCore.UserInterface.MainForm.GetNew().SetCursor(Cursors.WaitCursor)

        Application.DoEvents()

        Try

            ' Shows localized message 835 and resets both cursors here, because Exit Sub skips the
            ' cursor reset at the end of the method.
            If iIDZaloha < 1 Then
                Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(835), MsgBoxStyle.OkOnly, Nothing, "")
                Me.Cursor = Cursors.Default
                Core.NETCore.UserInterface.MainForm.GetNew().SetCursor(Cursors.Default)
                Exit Sub
            End If

            ' Each amount sums the O, S and Z parts, with NULL counted as 0. For example,
            ' O_Castka_Zaklad 100, S_Castka_Zaklad NULL and Z_Castka_Zaklad 20 give Zaklad 120.
            Dim SQLText As String = "" & _
                                    "SELECT     ID, " & _
                                    "           ID_Zaloha, " & _
                                    "           Cislo , " & _
                                    "           Datum, " & _
                                    "           isnull(O_Castka_Zaklad,0.0) + isnull(S_Castka_Zaklad,0.0) + isnull(Z_Castka_Zaklad,0.0) as Zaklad , " & _
                                    "           isnull(O_Castka_DPH,0.0) + isnull(S_Castka_DPH,0.0) + isnull(Z_Castka_DPH,0.0) as DPH , " & _
                                    "           isnull(O_Castka_Celkem,0.0) + isnull(S_Castka_Celkem,0.0) + isnull(Z_Castka_Celkem,0.0) as Celkem " & _
                                    " FROM       DOKLADY_Zalohy_DPHDoklady " & _
                                    "            "
            ' Wraps the inner select as a derived table and filters it by the advance. The ID is
            ' an Integer, so only digits are concatenated into the SQL.
            SQLText = "SELECT * FROM (" & SQLText & ") DTBL WHERE ID_Zaloha=" & iIDZaloha
            Grd.LoadData(SQLText, True)

            Set_Tlacitka()

        Catch ex As Exception
            ' Errors go to the shared handler, and execution then falls through so the cursor is
            ' still reset below.
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try

        Application.DoEvents()
        Me.Cursor = Cursors.Default
        Core.NETCore.UserInterface.MainForm.GetNew().SetCursor(Cursors.Default)
        Application.DoEvents()

    End Sub

    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout


        ' In query order, columns 0 and 1 are ID and ID_Zaloha. They are hidden rather than
        ' removed, because Edit still reads Cells("ID").
        e.Layout.Bands(0).Columns(0).Hidden = True
        e.Layout.Bands(0).Columns(1).Hidden = True


        e.Layout.Bands(0).Columns("Cislo").Header.Caption = Translator.LocalizedString(217)
        e.Layout.Bands(0).Columns("Datum").Header.Caption = Translator.LocalizedString(218)
        e.Layout.Bands(0).Columns("Zaklad").Header.Caption = Translator.LocalizedString(219)
        e.Layout.Bands(0).Columns("DPH").Header.Caption = Translator.LocalizedString(220)
        e.Layout.Bands(0).Columns("Celkem").Header.Caption = Translator.LocalizedString(221)

        e.Layout.Bands(0).Columns("Cislo").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Datum").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Zaklad").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("DPH").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Celkem").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        e.Layout.Bands(0).Columns("Cislo").Format = ""
        e.Layout.Bands(0).Columns("Datum").Format = "dd.MM.yyyy"
        e.Layout.Bands(0).Columns("Zaklad").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("DPH").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Celkem").Format = "# ### ##0.00"

        e.Layout.Bands(0).Columns("Cislo").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Bands(0).Columns("Cislo").CellAppearance.FontData.Name = "Arial"


        ' Adds sum rows under the three amount columns.
        Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Zaklad", IxleZaGrid.SummaryField.SummaryFormat.ZARADIT)
        Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "DPH", IxleZaGrid.SummaryField.SummaryFormat.ZARADIT)
        Grd.SummariesAdd(Infragistics.Win.UltraWinGrid.SummaryType.Sum, "Celkem", IxleZaGrid.SummaryField.SummaryFormat.ZARADIT)


        ' Loads the stored appearance for this grid under a fixed key, after the defaults above
        ' are set.
        CtlVzhled1.GridLayout.LoadVzhled(Grd, "ZALOHA766_-sef-sd45-2-45")

    End Sub

    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try

        Catch : End Try
    End Sub

    Private Sub grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Set_Tlacitka()
    End Sub

    Private Sub grd_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyUp
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' With no row selected, both buttons are off. With exactly one row, both are on. With several
    ''' rows, only Delete is on, since Edit opens one row but Delete loops over every selected ID.
    ''' </summary>
    Private Sub Set_Tlacitka()

        Select Case Grd.Selected.Rows.Count

            Case Is = 0
                UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
            Case Is = 1
                UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True

            Case Else
                UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
        End Select

    End Sub

    Private Sub Export()
        NETCore.Exporting.DataExporter.ExportGrid(Grd)
    End Sub

    Private Sub Add()
        ' Reserves a new ID for the table before the dialog opens, and True marks the dialog as a
        ' new record. The grid reloads only when the dialog returns OK.
        Dim f As New IxleZa.Vydej.Add_ZalohaDPHDoklad(Core.NETCore.Database.NewID("DOKLADY_Zalohy_DPHDoklady"), iIDZaloha, True)
        If f.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Nacist()
        End If
    End Sub

    Private Sub Edit()
        ' Opens the first selected row with False for an existing record. Set_Tlacitka enables
        ' Edit only when exactly one row is selected.
        Dim f As New IxleZa.Vydej.Add_ZalohaDPHDoklad(CInt(Grd.Selected.Rows(0).Cells("ID").Value), iIDZaloha, False)
        If f.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Nacist()
        End If
    End Sub

    Private Sub Delete()
        ' Any answer other than Yes to localized message 836 cancels the delete.
        If Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(836), MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub

        Dim cmd As New SqlCommand
        cmd.Connection = NETCore.Database.Connection

        Try
            ' One command object is reused for a DELETE per selected ID. If one DELETE throws, the
            ' loop stops, and rows deleted before it stay deleted.
            For Each iID As Integer In Grd.SelectedIDs
                cmd.CommandText = "DELETE DOKLADY_Zalohy_DPHDoklady where ID=" & iID
                cmd.ExecuteNonQuery()
            Next
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            ' Runs whether or not a delete failed, so the reloaded grid shows what actually
            ' remains in the table.
            Core.NETCore.Database.Close(cmd)
            Nacist()
        End Try
    End Sub

    Private Sub AxFindBar1_Find(ByVal e As Core.AXFindBar.FindEventRaiseBy)
        Nacist()
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick

        ' Tool keys with no matching case do nothing, and Aktualizovat just reloads.
        Select Case e.Tool.Key
            Case Is = "Add"
                Add()
            Case Is = "Edit"
                Edit()
            Case Is = "Delete"
                Delete()
            Case Is = "Aktualizovat"
                Nacist()
            Case Is = "Export"
                Export()
        End Select


    End Sub

    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        Dim grid As Infragistics.Win.UltraWinGrid.UltraGrid = DirectCast(sender, Infragistics.Win.UltraWinGrid.UltraGrid)
        ' Takes the element last under the mouse and walks up to its row element. A double-click
        ' on a header or an empty area finds no row and does nothing.
        Dim uiElement As Infragistics.Win.UIElement = grid.DisplayLayout.UIElement.LastElementEntered

        Dim rowElement As Infragistics.Win.UltraWinGrid.RowUIElement = TryCast(uiElement, Infragistics.Win.UltraWinGrid.RowUIElement)
        If rowElement Is Nothing Then
            rowElement = CType(uiElement.GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowUIElement)), Infragistics.Win.UltraWinGrid.RowUIElement)
            If rowElement Is Nothing Then
                Exit Sub
            End If
        End If
        ' Leaves only the clicked row selected, so the Rows(0) that Edit reads is that row.
        grid.Selected.Rows.Clear()
        rowElement.Row.Selected = True
        Set_Tlacitka()
        Edit()
    End Sub

End Class
