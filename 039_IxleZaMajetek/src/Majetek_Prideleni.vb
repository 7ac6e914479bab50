' Shows the assignment records of one asset in a grid and lets the user add, edit, delete, refresh
' and export them. Nacist(IDMajetek) stores the asset ID, and the private Nacist reads that
' asset's MAJETEK_Prideleni rows into a DataSet, binds them to Grd and raises OnLoadItems with the
' row count. Grid events keep the toolbar and context menu buttons in step with the selection
' through Set_Tlacitka. Add, Edit and Delete each call Nacist again after a change, so the grid
' always reflects the table.
Imports Core.ComponentModel
Imports Core.NETCore.UserInterface
Imports Ixleza.Controls
Imports System.Data.SqlClient
Imports Core.NETCore
Imports Core.NETCore.UI
Imports Core.NETCore.Exporting

Public Class Majetek_Prideleni
    Inherits System.Windows.Forms.UserControl
	
    ''' <summary>
    ''' Raised after each successful load with the number of grid rows, so a host can show a count.
    ''' </summary>
    Public Event OnLoadItems(ByVal Items As Integer)

    ''' <summary>
    ''' Asset ID shared by every load, add and edit; it stays -1 until the public Nacist is called,
    ''' and queries before that filter on ID_Majetek=-1.
    ''' </summary>
    Dim iIDMajetek As Integer = -1

    ''' <summary>
    ''' Entry point for hosts: the ID must be stored before the parameterless overload runs, because
    ''' the query is built from the field.
    ''' </summary>
    Public Overloads Sub Nacist(IDMajetek As Integer)
        iIDMajetek = IDMajetek
        Nacist()
    End Sub

Private Overloads Sub Nacist()
    Dim Cmd As SqlDataAdapter
    Dim Ds As DataSet

    ' DoEvents around the cursor change lets the wait cursor repaint before the blocking query
    ' starts.
    Application.DoEvents()
    Me.Cursor = Cursors.WaitCursor

    MainForm.GetNew.SetCursor(Cursors.WaitCursor)
    Application.DoEvents()
    Try

        ' Vraceno is turned into the text 'ANO' or 'NE' in SQL, so the grid column holds strings
        ' rather than a bit; ORDER BY ID Desc puts the highest ID first.
        Dim Dotaz As String = "SELECT " & _
         "     ID, " & _
         "           ID_Majetek, " & _
         "            ID_Osoba, " & _
         "            Osoba, " & _
         "            DatumOd, " & _
         "            DatumDo, " & _
         "            CASE when Vraceno=1 THEN 'ANO' ELSE 'NE' END as Vraceno, " & _
         "            DatumVraceno, " & _
         "            Poznamka " & _
         "FROM " & _
         "      MAJETEK_Prideleni " & _
         " WHERE " & _
         "     ID_Majetek=" & iIDMajetek

        Dotaz += "  ORDER BY ID Desc "


        Cmd = New SqlDataAdapter(Dotaz, Database.Connection)

        Ds = New DataSet

        Cmd.Fill(Ds, "Tbl")
        ' The date columns are made read-only in the DataSet before binding, so the grid cannot
        ' edit them in place.
        Ds.Tables(0).Columns("DatumOd").ReadOnly = True
        Ds.Tables(0).Columns("DatumDo").ReadOnly = True
        Ds.Tables(0).Columns("DatumVraceno").ReadOnly = True
        Grd.SetDataBinding(Ds, "Tbl")
        Database.Close(Cmd)

        Set_Tlacitka()

        ' Only reached when the fill and bind succeed, so a failed load raises no event.
        RaiseEvent OnLoadItems(Grd.Rows.Count)
    Catch ex As Exception
        ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
    End Try

    ' Cursor restore sits after the Try block so it runs on both success and error.
    Application.DoEvents()
    Me.Cursor = Cursors.Default
    MainForm.GetNew.SetCursor(Cursors.Default)
    Application.DoEvents()
End Sub

''' <summary>
''' Runs when the grid gets a layout. Clicking a cell selects the whole row, filtering is on, and
''' header clicks sort on several columns.
''' </summary>
Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
    Try

    e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
    e.Layout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
    e.Layout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti

    e.Layout.Bands(0).ColHeadersVisible = True
    e.Layout.Bands(0).ColHeaderLines = 1

    ' Indexes 0 to 2 are ID, ID_Majetek and ID_Osoba by their order in the SELECT; changing that
    ' order changes which columns hide.
    e.Layout.Bands(0).Columns(0).Hidden = True
    e.Layout.Bands(0).Columns(1).Hidden = True
    e.Layout.Bands(0).Columns(2).Hidden = True
    e.Layout.Bands(0).Columns("Poznamka").Hidden = True
    e.Layout.Bands(0).Columns("Osoba").Header.Caption = Translator.LocalizedString(188)
    e.Layout.Bands(0).Columns("DatumOd").Header.Caption = Translator.LocalizedString(189)
    e.Layout.Bands(0).Columns("DatumDo").Header.Caption = Translator.LocalizedString(190)
    e.Layout.Bands(0).Columns("Vraceno").Header.Caption = Translator.LocalizedString(191)
    e.Layout.Bands(0).Columns("DatumVraceno").Header.Caption = Translator.LocalizedString(192)

    e.Layout.Bands(0).Columns("Osoba").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
    e.Layout.Bands(0).Columns("DatumOd").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
    e.Layout.Bands(0).Columns("DatumDo").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
    e.Layout.Bands(0).Columns("Vraceno").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
    e.Layout.Bands(0).Columns("DatumVraceno").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

    e.Layout.Bands(0).Columns("Osoba").Format = ""
    ' Dates display as two-digit day, two-digit month and four-digit year, separated by dots.
    e.Layout.Bands(0).Columns("DatumOd").Format = "dd.MM.yyyy"
    e.Layout.Bands(0).Columns("DatumDo").Format = "dd.MM.yyyy"
    e.Layout.Bands(0).Columns("Vraceno").Format = ""
    e.Layout.Bands(0).Columns("DatumVraceno").Format = "dd.MM.yyyy"
    e.Layout.Bands(0).Columns("Osoba").Width = 200

    ' sloupec s podrobným popisem
    e.Layout.Bands(0).AutoPreviewField = "Poznamka"
    ' povoli se to
    e.Layout.Bands(0).AutoPreviewEnabled = True
    ' Jako podrobný popis se ale zobrazi jen 4 radky textu
    e.Layout.Bands(0).AutoPreviewMaxLines = 4
    ' Nastavi se mu barva popředí i pozadí
    e.Layout.Bands(0).Override.RowPreviewAppearance.ForeColor = Color.Crimson
    e.Layout.Bands(0).Override.RowPreviewAppearance.BackColor = Color.White

    Catch ex As Exception
        ' Layout errors show Err.Description in a message box instead of going through
        ' ErrorHandler.
        Ixleza.Controls.UI.MsgboxTranslated(Err.Description)
    End Try
End Sub

''' <summary>
''' Called after loading and after each selection, key or mouse change. It enables Edit only for
''' exactly one selected row, because Edit reads just Rows(0), and enables Delete for one or more
''' rows.
''' </summary>
Private Sub Set_Tlacitka()
    Select Case Grd.Selected.Rows.Count
        Case 0
            UltraToolbarsManager1.Tools.Item("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools.Item("Delete").SharedProps.Enabled = False
            mn_Edit.Enabled = False
            mn_Delete.Enabled = False
        Case 1
            UltraToolbarsManager1.Tools.Item("Edit").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools.Item("Delete").SharedProps.Enabled = True
            mn_Edit.Enabled = True
            mn_Delete.Enabled = True
        Case Else
            UltraToolbarsManager1.Tools.Item("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools.Item("Delete").SharedProps.Enabled = True
            mn_Edit.Enabled = False
            mn_Delete.Enabled = True
    End Select
End Sub

Public Sub Add()
    ' A new ID is taken from Database.NewID before the dialog opens, and True is passed as the
    ' third argument; Edit passes False. The grid reloads only when the dialog returns OK.
    Dim Frm As New FrmPrideleni(Database.NewID("MAJETEK_Prideleni"),iIDMajetek,True)
    If Frm.ShowDialog = DialogResult.OK Then Nacist()
End Sub

Private Sub Edit()
    Dim Frm As New FrmPrideleni(CInt(Grd.Selected.Rows(0).Cells("ID").Value), iIDMajetek,False)
    If Frm.ShowDialog = DialogResult.OK Then Nacist()
End Sub

Private Sub Delete()
    ' Nothing is deleted unless the user answers Yes.
    If Ixleza.Controls.UI.MsgboxTranslated("Opravdu si přejete odstranit vybraný záznamy?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub

    Dim Cmd As SqlCommand
    ' Each selected row is removed by its own DELETE command, so if one fails, rows deleted before
    ' it stay deleted and the reload is skipped.
    For i As Integer = 0 To Grd.Selected.Rows.Count - 1
        Cmd = New SqlCommand("DELETE MAJETEK_Prideleni WHERE ID=" & Grd.Selected.Rows(i).Cells("ID").Value, Database.Connection)
        Cmd.ExecuteNonQuery()
        Database.Close(Cmd)
    Next

    Nacist()
End Sub

Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
    Try
        ' Keys other than the four listed are ignored; any exception from the actions goes to
        ' ErrorHandler.
        Select Case e.Tool.Key
            Case "Add"
                Add()
            Case "Edit"
                Edit()
            Case "Delete"
                Delete()
            Case "Export"
				DataExporter.ExportGrid(Grd)
        End Select

    Catch ex As Exception
        ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
    End Try
End Sub

Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
    Dim Grid As Infragistics.Win.UltraWinGrid.UltraGrid = sender
    ' Checks whether the double-click landed on a row element or inside one, so double-clicks on
    ' headers or empty grid space open nothing.
    Dim LastElement As Infragistics.Win.UIElement = Grid.DisplayLayout.UIElement.LastElementEntered
    Dim uie As Infragistics.Win.UltraWinGrid.RowUIElement

    ' poklud to neni na radku, tak odchod
    If TypeOf LastElement Is Infragistics.Win.UltraWinGrid.RowUIElement Then
        uie = DirectCast(LastElement, Infragistics.Win.UltraWinGrid.RowUIElement)
    Else
        uie = DirectCast(LastElement.GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowUIElement)), Infragistics.Win.UltraWinGrid.RowUIElement)
        If uie Is Nothing Then Exit Sub
    End If

    ' Editing still needs exactly one selected row, matching the rule in Set_Tlacitka.
    If Grd.Selected.Rows.Count = 1 Then Edit()
End Sub


Private Sub Grd_AfterSelectChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles Grd.AfterSelectChange
    Set_Tlacitka()
End Sub


Private Sub Grd_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyUp
    Set_Tlacitka()
End Sub

Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
    Set_Tlacitka()
End Sub

''' <summary>
''' Exports the same grid as the toolbar Export tool.
''' </summary>
Private Sub mn_Export_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mn_Export.Click
    DataExporter.ExportGrid(Grd)
End Sub

Private Sub mn_Refresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mn_Refresh.Click
    Nacist()
End Sub

Private Sub mn_Upravit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mn_Edit.Click
    Edit()
End Sub

Private Sub mn_Add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mn_Add.Click
    Add()
End Sub

Private Sub mn_Delete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mn_Delete.Click
    Delete()
End Sub

End Class
