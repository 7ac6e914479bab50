' Shows the records of UCTO_Vykaz_Vysledovka in a grid and keeps the Edit and Delete toolbar
' buttons in step with the row selection. Nacist loads the grid and then recomputes the buttons.
' The grid's selection, key and mouse events also call Set_Tlacitka, and a selection change raises
' OnSelectionChange with the first selected ID. Toolbar clicks and menu handlers route to the same
' actions. Delete removes each selected record with its item rows and then reloads.
Imports Core.IxleZa.Constants

Public Class Vykaz_Vysledovka_Seznam

  ''' <summary>
  ''' Carries the ID of the first selected row, or -1 when no row is selected or its ID cannot be
  ''' read.
  ''' </summary>
  Event OnSelectionChange(ByVal IDVykaz As Integer)


  Public Sub Nacist()
    Try

      Dim SQL As String

      ' ID_Typ picks the period label: 1 gives the year only, 2 gives the month and year, and 3
      ' gives a from–to range written as day.month.year without zero padding. Any other type gives
      ' an empty label. The LEFT OUTER JOIN keeps records whose user is missing, but then Sestavil
      ' is NULL, because SQL Server returns NULL when text is joined with NULL.
      SQL = "SELECT      UCTO_Vykaz_Vysledovka.ID, " & _
       "           'Účetní období : ' as Text , " & _
       "           CASE WHEN ID_Typ=1 THEN 'rok ' + convert(nvarchar(10),UCTO_Vykaz_Vysledovka.Obdobi_Rok) " & _
       " WHEN ID_Typ=2 THEN 'měsíc ' + convert(nvarchar(10),UCTO_Vykaz_Vysledovka.Obdobi_Mesic) + ' rok ' + convert(nvarchar(10),UCTO_Vykaz_Vysledovka.Obdobi_Rok) " & _
       " WHEN ID_Typ=3 THEN 'datum od ' + convert(nvarchar(10),day(UCTO_Vykaz_Vysledovka.Datum_Od)) +'.' + convert(nvarchar(10),month(UCTO_Vykaz_Vysledovka.Datum_Od)) + '.' + convert(nvarchar(10),year(UCTO_Vykaz_Vysledovka.Datum_Od)) + ' do ' + convert(nvarchar(10),day(UCTO_Vykaz_Vysledovka.Datum_do)) + '.' + convert(nvarchar(10),month(UCTO_Vykaz_Vysledovka.Datum_do)) + '.' + convert(nvarchar(10),year(UCTO_Vykaz_Vysledovka.Datum_do))" & _
       " ELSE '' END as Obdobi, " & _
       "            'Sestavil : ' + Uzivatel as Sestavil, " & _
       "             UCTO_Vykaz_Vysledovka.Datum_Sestaveni as Datum  " & _
       "FROM       UCTO_Vykaz_Vysledovka " & _
       "            LEFT OUTER JOIN " & _
       "           std_Uzivatele ON UCTO_Vykaz_Vysledovka.ID_Uzivatel=std_Uzivatele.ID " & _
       "       "
      Grd.LoadData(SQL, True)

      ' A reload can change the selection, so the button state is computed again after it.
      Set_Tlacitka()

    Catch ex As Exception
      Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
    End Try
  End Sub

  Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
    Try
      e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
      e.Layout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True

      e.Layout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti

      e.Layout.Override.DefaultRowHeight = 4
      e.Layout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Free
      e.Layout.Grid.Height = 0
      e.Layout.Override.CellSpacing = 0
      e.Layout.Override.CellPadding = 0
      e.Layout.Bands(0).Override.CellAppearance.BorderColor = Color.White
      ' Column headers are hidden, so each row reads as a block of labelled text such as 'Účetní
      ' období : ' and 'Sestavil : '.
      e.Layout.Bands(0).ColHeadersVisible = False
      e.Layout.Bands(0).ColHeaderLines = 1
      e.Layout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
      e.Layout.Override.RowSpacingBefore = 4
      e.Layout.Override.RowSpacingAfter = 4

      e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

      ' The ID column is hidden from view, but Delete and the selection event still read it by the
      ' name "ID".
      e.Layout.Bands(0).Columns(0).Hidden = True

    Catch ex As Exception
      ' Layout errors are shown in a message box instead of going to the common error handler.
      Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
    End Try
  End Sub


  Private Sub Set_Tlacitka()
    ' With no rows selected both buttons are off. With exactly one row both are on. With several
    ' rows only Delete is on, because Edit works on a single record.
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

  Sub Add()


  End Sub

  Private Sub Edit()


  End Sub


  Private Sub Delete()

    ' Any answer other than Yes cancels the deletion.
    If Ixleza.Controls.UI.MsgboxTranslated("Opravdu si přejete odstranit vybrané výkazy?", MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then
      Exit Sub
    End If

    Dim Pos As Integer
    Dim rs As New ADODB.Recordset

    ' For each selected row, the record is deleted first and then its item rows by ID_Vysledovka.
    ' The same Recordset is reused to run each command. CLng turns the cell value into a number
    ' before it goes into the SQL text.
    For Pos = 0 To Grd.Selected.Rows.Count - 1
      rs.Open("DELETE UCTO_VYKAZ_Vysledovka WHERE ID=" & CLng(Grd.Selected.Rows(Pos).Cells("ID").Value), Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1)
      rs.Open("DELETE UCTO_VYKAZ_Vysledovka_Polozky WHERE ID_Vysledovka=" & CLng(Grd.Selected.Rows(Pos).Cells("ID").Value), Core.CurrentConnection.mdCurrent.ADO, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic, -1)
    Next
    ' The reload drops the deleted rows from the grid and resets the buttons.
    Nacist()

  End Sub

  ''' <summary>
  ''' Any exception from these handlers, including Delete, is passed to the error handler, which
  ''' shows a message.
  ''' </summary>
  Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
    Try
      Dim Pomoc As String

      Pomoc = e.Tool.Key
      Select Case Pomoc
        Case "Add"
          Add()
        Case "Edit"
          Edit()
        Case "Delete"
          Delete()
        Case "Export"
          Core.NETCore.Exporting.DataExporter.ExportGrid(Grd)

        Case "Aktualizovat"
          Nacist()
        Case "Definice"
      End Select
    Catch ex As Exception
      Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
    End Try
  End Sub
  Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick


    Dim Row As Infragistics.Win.UltraWinGrid.RowUIElement
    Dim uie As Infragistics.Win.UIElement

    Dim grid As Infragistics.Win.UltraWinGrid.UltraGrid = sender


    ' LastElementEntered is the element under the mouse. Climbing to its RowUIElement means a
    ' double-click on anything that is not a row does nothing.
    uie = grid.DisplayLayout.UIElement.LastElementEntered

    '   Get the row UI element for the last element entered.
    '
    If TypeOf uie Is Infragistics.Win.UltraWinGrid.RowUIElement Then
      Row = uie
    Else

      Row = uie.GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowUIElement))

      If Row Is Nothing Then
        Exit Sub
      End If
    End If

    ' Edit runs only when exactly one row is selected, which matches the state of the Edit button.
    If Grd.Selected.Rows.Count = 1 Then
      Edit()
    End If

  End Sub

  Private Sub Grd_AfterSelectChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles Grd.AfterSelectChange
    Set_Tlacitka()
    Try
      ' When nothing is selected, Rows(0) throws. The Catch then reports -1, and it does the same
      ' when the ID value cannot be converted.
      RaiseEvent OnSelectionChange(Grd.Selected.Rows(0).Cells("ID").Value)
    Catch
      RaiseEvent OnSelectionChange(-1)
    End Try

  End Sub


  ''' <summary>
  ''' The buttons are recomputed after keyboard navigation, not only after selection events.
  ''' </summary>
  Private Sub Grd_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyUp
    Set_Tlacitka()
  End Sub

  Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
    Set_Tlacitka()
  End Sub


  ''' <summary>
  ''' These menu handlers call the same actions as the toolbar keys.
  ''' </summary>
  Private Sub mn_Export_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
      Core.NETCore.Exporting.DataExporter.ExportGrid(Grd)
  End Sub

  Private Sub mn_Refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    Nacist()
  End Sub

  Private Sub mn_Upravit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    Edit()
  End Sub

  Private Sub mn_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    Add()
  End Sub

  Private Sub mn_Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    Delete()
  End Sub
End Class
