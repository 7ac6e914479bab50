''' <summary>
''' Lists the rows of the DOKLADY_Pohledavky_CIS_Dohody table (ID and Nazev) in a grid and lets the
''' user add, edit, delete or export them from a toolbar. Nacist loads the whole table into a new
''' DataSet and rebinds the grid. Set_Tlacitka then enables Upravit and Odstranit only while a row
''' is selected. Add and Edit both open the AddDohodaPolozka dialog with the record ID in its Tag,
''' and reload the list only when the dialog returns OK. Delete removes every selected row by ID and
''' then reloads. Key presses and mouse releases on the grid keep the button state in step with the
''' selection.
''' </summary>
Public Class Synaptic_Pohledavky_Dohody_Seznam

  Public Sub Nacist()
    ' The DoEvents calls around each cursor change let the wait cursor appear before the query
    ' blocks the UI thread, and let the default cursor appear again afterwards.
    Application.DoEvents()
    Me.Cursor = Cursors.WaitCursor
    Core.NETCore.UserInterface.MainForm.getNew.setCursor(Cursors.WaitCursor)
    Application.DoEvents()

    Try
      Dim ssql As String = "SELECT    ID,Nazev  " & _
                           "FROM      DOKLADY_Pohledavky_CIS_Dohody  "

      Dim ds As DataSet = New DataSet
      Dim da As SqlClient.SqlDataAdapter

      da = New System.Data.SqlClient.SqlDataAdapter(ssql, Core.NETCore.Database.Connection)
      da.Fill(ds, "tbl")
      Me.Grd.SetDataBinding(ds, "tbl")
      Core.NETCore.Database.Close(da)

      ' Called after rebinding so that the toolbar matches the selection in the newly bound rows.
      Set_Tlacitka()
      Me.Grd.Rows.Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.FireInitializeRow)
    Catch ex As Exception
      Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
    End Try

    ' Reached whether or not loading threw, so the wait cursor is always reset.
    Application.DoEvents()
    Me.Cursor = Cursors.Default
    Core.NETCore.UserInterface.MainForm.getNew.setCursor(Cursors.Default)
    Application.DoEvents()
  End Sub

  Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
    e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
    e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
    e.Layout.Bands(0).ColHeaderLines = 1
    e.Layout.Bands(0).ColHeadersVisible = True

    ' Column 0 is ID, the first column of the query. It stays in the data for Edit and Delete but
    ' is not shown.
    Me.Grd.DisplayLayout.Bands(0).Columns(0).Hidden = True

    Me.Grd.DisplayLayout.Bands(0).Override.CellAppearance.BorderColor = Color.WhiteSmoke
    Me.Grd.DisplayLayout.Bands(0).Override.RowAppearance.BorderColor = Color.WhiteSmoke

    Me.Grd.DisplayLayout.Bands(0).Columns("Nazev").Header.Caption = Translator.LocalizedString(144)
  End Sub

  Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
    Try

    Catch
    End Try
  End Sub

  Private Sub Set_Tlacitka()
    If Me.Grd.Selected.Rows.Count > 0 Then
      Me.UltraToolbarsManager1.Tools("Upravit").SharedProps.Enabled = True
      Me.UltraToolbarsManager1.Tools("Odstranit").SharedProps.Enabled = True
    Else
      Me.UltraToolbarsManager1.Tools("Upravit").SharedProps.Enabled = False
      Me.UltraToolbarsManager1.Tools("Odstranit").SharedProps.Enabled = False
    End If
  End Sub

  Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown
    Set_Tlacitka()
  End Sub

  Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
    Set_Tlacitka()
  End Sub

  Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
    Dim grid As Infragistics.Win.UltraWinGrid.UltraGrid = CType(sender, Infragistics.Win.UltraWinGrid.UltraGrid)
    ' The element the mouse last entered shows where the double-click landed. If it lies inside a
    ' row, its RowUIElement ancestor is found. Clicks on headers or empty space end here without
    ' opening the editor.
    Dim elem As Infragistics.Win.UIElement = grid.DisplayLayout.UIElement.LastElementEntered

    Dim row As Infragistics.Win.UltraWinGrid.RowUIElement
    If TypeOf elem Is Infragistics.Win.UltraWinGrid.RowUIElement Then
      row = CType(elem, Infragistics.Win.UltraWinGrid.RowUIElement)
    Else
      row = CType(elem.GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowUIElement)), Infragistics.Win.UltraWinGrid.RowUIElement)
      If row Is Nothing Then Exit Sub
    End If

    Edit()
  End Sub

  Private Sub Add()
    Dim f As New AddDohodaPolozka
    f.AddNewMode = True
    ' A new record gets its ID before the dialog opens, and the dialog receives it through Tag
    ' just like an existing record's ID.
    f.Tag = Core.NETCore.Database.NewID("DOKLADY_Pohledavky_CIS_Dohody")
    f.Nacist()
    If f.ShowDialog() = Windows.Forms.DialogResult.OK Then
      Nacist()
    End If
  End Sub

  Private Sub Edit()
    Dim f As New AddDohodaPolozka
    ' Only the first selected row is edited. SelectTypeRow Single keeps the selection to one row.
    f.Tag = Val(Me.Grd.Selected.Rows(0).Cells("ID").Value)
    f.Nacist()
    If f.ShowDialog() = Windows.Forms.DialogResult.OK Then
      Nacist()
    End If
  End Sub

  Private Sub Delete()
    If Ixleza.Controls.UI.MsgboxTranslated("Opravdu si přejete odstranit vybrané položky?", MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub

    ' Each selected row is deleted by its own ID with its own call. The grid is reloaded only
    ' once, after the loop, so the selection is not rebound while the loop walks through it.
    For i As Integer = 0 To Grd.Selected.Rows.Count - 1
      Core.NETCore.Database.DeleteRecord("DOKLADY_Pohledavky_CIS_Dohody", CInt(Val(Me.Grd.Selected.Rows(i).Cells("ID").Value)), False, "")
    Next
    Nacist()
  End Sub

  Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
    Try
      ' Tool keys that no case matches do nothing. Errors from any action go to the shared error
      ' handler.
      Select Case e.Tool.Key
        Case "Nový"
          Add()

        Case "Upravit"
          Edit()

        Case "Odstranit"
          Delete()

        Case "Export"
          Core.NETCore.Exporting.DataExporter.ExportGrid(Me.Grd)

      End Select
    Catch ex As Exception
      Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod())
    End Try
  End Sub
End Class
