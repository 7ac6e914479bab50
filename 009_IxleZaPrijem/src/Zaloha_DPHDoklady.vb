' Shows the DOKLADY_Zalohy_DPHDoklady rows for one ID_Zaloha in the grid, with add, edit, delete,
' refresh and export driven from the toolbar. A caller must first use the public Nacist overload;
' until then iIDZaloha stays -1 and loading stops with a message. Every add, edit or delete that
' completes reloads the whole grid through the private Nacist. Set_Tlacitka enables Edit and
' Delete from the count of selected rows, and runs after each load and on mouse-up and key-up.
Imports Core
Imports Core.NETCore
Imports Core.NETCore.Exporting
Imports Core.Enums
Imports IxleZa.Controls.Partneri
Imports System.Data
Imports System.Data.SqlClient
Imports IxleZa.Prijem.NETCore
Imports IxleZa.Prijem.ds_ProduktyTableAdapters
Imports IxleZa.Prijem.DSTableAdapters
Imports Core.XLIFF.Methods
Imports Infragistics.Win.UltraWinGrid

Public Class Zaloha_DPHDoklady


#Region " Form "
    ''' <summary>
    ''' Starts at -1 so that loading is refused until a real ID is set.
    ''' </summary>
    Dim iIDZaloha As Integer = -1
    Dim iIDDodavatel As Integer = -1
    ''' <summary>
    ''' Stores both IDs in the form fields and then reloads, so any later refresh reuses the same
    ''' ID_Zaloha.
    ''' </summary>
    Public Sub Nacist(ByVal IDZaloha As Integer, ByVal Dodavatel As Integer)
        iIDZaloha = IDZaloha
        iIDDodavatel = Dodavatel
        Nacist()
    End Sub
    Private Sub Nacist()
        Try
            ' Any value below 1, including the initial -1, shows a localized message and leaves
            ' the grid untouched.
            If iIDZaloha < 1 Then
                Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(926), MsgBoxStyle.OkOnly, Nothing, "") : Exit Sub
            End If
            ' Each amount adds the O, S and Z parts, with isnull turning NULL into 0.0. For
            ' example, O_Castka_Zaklad 100, S_Castka_Zaklad NULL and Z_Castka_Zaklad 20 give
            ' Zaklad 120.
            Dim sSql As String = "SELECT     ID,            ID_Zaloha,            Cislo ,            Datum,            isnull(O_Castka_Zaklad,0.0) + isnull(S_Castka_Zaklad,0.0) + isnull(Z_Castka_Zaklad,0.0) as Zaklad ,            isnull(O_Castka_DPH,0.0) + isnull(S_Castka_DPH,0.0) + isnull(Z_Castka_DPH,0.0) as DPH ,            isnull(O_Castka_Celkem,0.0) + isnull(S_Castka_Celkem,0.0) + isnull(Z_Castka_Celkem,0.0) as Celkem  FROM       DOKLADY_Zalohy_DPHDoklady             "
            ' Filters on the outer derived table, and the ID is passed as a parameter rather than
            ' written into the SQL text.
            sSql = "SELECT * FROM (" & sSql & ") DTBL WHERE ID_Zaloha=@ID_Zaloha"
            Dim DS As New DataSet
            Dim da1 As New SqlDataAdapter(sSql, Database.Connection)
            da1.SelectCommand.Parameters.AddWithValue("@ID_Zaloha", iIDZaloha)
            da1.Fill(DS, "Tbl")
            ' Stops the date cell from being edited in the grid.
            DS.Tables(0).Columns("Datum").ReadOnly = True
            ' Replaces the previous data, so any earlier selection is lost.
            Grd.SetDataBinding(DS, "Tbl")
            Database.Close(da1)
            ' Selection was reset by the new binding, so the toolbar state is recomputed here.
            Grd.Rows.Refresh(RefreshRow.FireInitializeRow)
            Set_Tlacitka()
        Catch ex As Exception
            ' If Fill throws before the binding, the grid keeps its previous data.
            UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns
        ' Columns 0 and 1 are ID and ID_Zaloha only because of their order in the SELECT list, so
        ' reordering that list changes what is hidden.
        e.Layout.Bands(0).Columns(0).Hidden = True
        e.Layout.Bands(0).Columns(1).Hidden = True
        e.Layout.Bands(0).Columns("Cislo").Header.Caption = Translator.LocalizedString(146)
        e.Layout.Bands(0).Columns("Datum").Header.Caption = Translator.LocalizedString(147)
        e.Layout.Bands(0).Columns("Zaklad").Header.Caption = Translator.LocalizedString(2233)
        e.Layout.Bands(0).Columns("DPH").Header.Caption = Translator.LocalizedString(2234)
        e.Layout.Bands(0).Columns("Celkem").Header.Caption = Translator.LocalizedString(2235)

        e.Layout.Bands(0).Columns("Cislo").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Datum").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Zaklad").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("DPH").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns("Celkem").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

        e.Layout.Bands(0).Columns("Cislo").Format = ""
        e.Layout.Bands(0).Columns("Datum").Format = "dd.MM.yyyy"
        ' The # placeholders with literal spaces group digits. For example, 1234567.5 shows as 1
        ' 234 567.50, using the culture's decimal separator.
        e.Layout.Bands(0).Columns("Zaklad").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("DPH").Format = "# ### ##0.00"
        e.Layout.Bands(0).Columns("Celkem").Format = "# ### ##0.00"

        e.Layout.Bands(0).Columns("Cislo").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Bands(0).Columns("Cislo").CellAppearance.FontData.Name = "Arial"

        ' Adds footer sums for the three amount columns.
        Me.Grd.SummariesAdd(SummaryType.Sum, "Zaklad", Core.IxleZaGrid.SummaryField.SummaryFormat.Currency)
        Me.Grd.SummariesAdd(SummaryType.Sum, "DPH", Core.IxleZaGrid.SummaryField.SummaryFormat.Currency)
        Me.Grd.SummariesAdd(SummaryType.Sum, "Celkem", Core.IxleZaGrid.SummaryField.SummaryFormat.Currency)
        Me.IxlezaCaptionSublist1.GridLayout.LoadVzhled(Me.Grd, "ZALOHA766_" & "-sef-sdfwe-45gf-45-2-45")
    End Sub
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try
        Catch
        End Try
    End Sub
    Private Sub grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Set_Tlacitka()
    End Sub
    Private Sub grd_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyUp
        Set_Tlacitka()
    End Sub
    ''' <summary>
    ''' Edit reads only Rows(0), so it is enabled for exactly one selected row, while Delete handles
    ''' any number of rows. For example, with three rows selected Edit is off and Delete is on.
    ''' </summary>
    Private Sub Set_Tlacitka()
        Select Case Grd.Selected.Rows.Count
            Case 0
                UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
            Case 1
                UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
            Case Else
                UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
        End Select
    End Sub
    Private Sub Export()
        DataExporter.ExportGrid(Me.Grd)
    End Sub
    Private Sub Add()
        ' Reserves a new ID for the table before the dialog opens and passes True for the
        ' new-record case. The grid reloads only when the dialog returns OK.
        Dim Dlg As New Add_ZalohaDPHDoklad(Database.NewID("DOKLADY_Zalohy_DPHDoklady"), iIDZaloha, True)
        If Dlg.ShowDialog = DialogResult.OK Then
            Nacist()

        End If
    End Sub
    Private Sub Edit()
        ' Relies on exactly one selected row, which Set_Tlacitka and the double-click handler both
        ' ensure.
        Dim Dlg As New Add_ZalohaDPHDoklad(CInt(Grd.Selected.Rows(0).Cells("ID").Value), iIDZaloha, False)
        If Dlg.ShowDialog = DialogResult.OK Then
            Nacist()
        End If
    End Sub
    Private Sub Delete()
        ' Any answer other than Yes cancels the whole deletion.
        If Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(925), MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub

        ' Deletes one row per statement. A failure on one ID is handled inside DeleteRecord and
        ' the loop continues, then a single reload runs at the end.
        For i As Integer = 0 To Me.Grd.Selected.Rows.Count - 1
            DeleteRecord(CInt(Me.Grd.Selected.Rows(i).Cells("ID").Value))
        Next
        Nacist()
    End Sub
    ''' <summary>
    ''' Reports errors without rethrowing them, and closes the command in Finally on every path.
    ''' </summary>
    Private Sub DeleteRecord(ByVal ID As Integer)
        Dim cmd As New SqlCommand
        cmd.Connection = Database.Connection
        Try
            cmd.CommandText = "DELETE DOKLADY_Zalohy_DPHDoklady where ID=@ID"
            cmd.Parameters.AddWithValue("@ID", ID)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            UI.ErrorHandler.HandleErr(ex, Reflection.MethodBase.GetCurrentMethod)
        Finally
            Database.Close(cmd)
        End Try
    End Sub
    Private Sub AxFindBar1_Find(ByVal e As Core.AXFindBar.FindEventRaiseBy)
        Nacist()
    End Sub
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        ' Tool keys are matched as strings, so an unmatched key does nothing.
        Select Case e.Tool.Key
            Case "Add"
                Add()
            Case "Edit"
                Edit()
            Case "Delete"
                Delete()
            Case "Aktualizovat"
                Nacist()
            Case "Export"
                Export()
        End Select
    End Sub

 
    Private Sub Grd_DoubleClick(sender As Object, e As System.EventArgs) Handles Grd.DoubleClick
        Dim grid As UltraGrid = CType(sender, UltraGrid)
        ' Takes the UI element last under the mouse, then walks up to its enclosing row element.
        Dim element As Infragistics.Win.UIElement = grid.DisplayLayout.UIElement.LastElementEntered
        Dim rowElement As RowUIElement
        If TypeOf element Is RowUIElement Then
            rowElement = CType(element, RowUIElement)
        Else
            rowElement = CType(element.GetAncestor(GetType(RowUIElement)), RowUIElement)
            If rowElement Is Nothing Then Exit Sub 'element is not a row , maybe a group
        End If
        ' Leaves only the clicked row selected, so Edit's Rows(0) is that row. The toolbar is
        ' refreshed before editing starts.
        grid.Selected.Rows.Clear()
        rowElement.Row.Selected = True
        Set_Tlacitka()
        Edit()
    End Sub

#End Region

    
End Class
