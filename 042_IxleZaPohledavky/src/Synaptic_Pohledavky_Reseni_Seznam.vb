' Loads the resolution codes from DOKLADY_Pohledavky_CIS_Reseni into a grid, shows each code's
' stored color as a swatch, and lets the user add, edit, delete and export them from a toolbar.
' Nacist binds fresh data and is called again after every successful dialog or delete, so the grid
' always reflects the database after a change. Set_Tlacitka keeps Upravit and Odstranit enabled
' only while a row is selected, and runs after loading, key presses and mouse clicks.
Imports Core.NETCore.Database
Imports Core.NETCore.ExceptionManagment
Imports Core.NETCore.Exporting
Imports Core.NETCore.UI
Imports Core.NETCore.UserInterface
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports System.Data.SqlClient
Imports Ixleza.Controls.UI

Public Class Synaptic_Pohledavky_Reseni_Seznam

    Public Sub Nacist()
        Application.DoEvents()
        ' The wait cursor is set on this form and the main form, and both are reset after the Try
        ' block, so they are restored even when loading fails.
        Me.Cursor = Cursors.WaitCursor
        MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()
        Try

            ' The empty clr column exists only to hold the color swatch that Grd_InitializeRow
            ' paints.
            Dim sSQL As String = "SELECT    ID,Barva ,Nazev, '' as clr " & _
                                 " FROM      DOKLADY_Pohledavky_CIS_Reseni " & _
                                 " "


            ' vytvoreni DATASETU
            Dim ds As New DataSet
            Dim da As New SqlDataAdapter(sSQL, Core.NETCore.Database.Connection)
            da.Fill(ds, "tbl")

            Grd.SetDataBinding(ds, "tbl")
            Close(da)


            ' A rebind can change the selection, so the buttons are re-evaluated here.
            Set_Tlacitka()

            Grd.Rows.Refresh(RefreshRow.ReloadData)

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
        Application.DoEvents()
        Me.Cursor = Cursors.Default
        MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()
    End Sub

    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout

        'first you have to set the click action... this example used row select style
        e.Layout.Override.CellClickAction = CellClickAction.RowSelect
        'other options are edit, rowselect, colselect or cellselect. oh, and none of course.

        'this is the row select style
        e.Layout.Override.SelectTypeRow = SelectType.Single
        e.Layout.Bands(0).ColHeaderLines = 2
        e.Layout.Bands(0).ColHeadersVisible = True


        ' By the SELECT order, these are ID and Barva. They stay in the data for editing and
        ' coloring but are not shown.
        Grd.DisplayLayout.Bands(0).Columns(0).Hidden = True
        Grd.DisplayLayout.Bands(0).Columns(1).Hidden = True

        Grd.DisplayLayout.Bands(0).Override.CellAppearance.BorderColor = Color.WhiteSmoke
        Grd.DisplayLayout.Bands(0).Override.RowAppearance.BorderColor = Color.WhiteSmoke

        Grd.DisplayLayout.Bands(0).Columns("Nazev").Header.Caption = Translator.LocalizedString(157)


        Grd.DisplayLayout.Bands(0).Columns("clr").Header.Caption = Translator.LocalizedString(158)

        Grd.DisplayLayout.Bands(0).Columns("clr").Width = 40
    End Sub


    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try

            ' Barva holds an ARGB integer. For example, Val("-65536") gives -65536, which is
            ' &HFFFF0000, opaque red. An empty value gives 0, which is fully transparent. A value
            ' that cannot convert lands in the empty Catch and the cell keeps its default color.
            e.Row.Cells("clr").Appearance.BackColor = Color.FromArgb(Val(e.Row.Cells("Barva").Value & ""))
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Set_Tlacitka()
        ' Edit and Delete read Grd.Selected.Rows, so their buttons are enabled only when at least
        ' one row is selected.
        If Grd.Selected.Rows.Count > 0 Then
            UltraToolbarsManager1.Tools("Upravit").SharedProps.Enabled = True

            UltraToolbarsManager1.Tools("Odstranit").SharedProps.Enabled = True
        Else
            UltraToolbarsManager1.Tools("Upravit").SharedProps.Enabled = False

            UltraToolbarsManager1.Tools("Odstranit").SharedProps.Enabled = False
        End If
    End Sub

    Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown
        Set_Tlacitka()
    End Sub

    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Set_Tlacitka()
    End Sub

    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        Dim g As UltraGrid = sender
        Dim uiElement As Infragistics.Win.UIElement = g.DisplayLayout.UIElement.LastElementEntered
        Dim row As RowUIElement

        ' The row element is used only to check that the double-click hit a row, or something
        ' inside one. Clicks on headers or empty space exit without editing.
        If TypeOf uiElement Is RowUIElement Then
            row = CType(uiElement, RowUIElement)
        Else
            row = CType(uiElement.GetAncestor(GetType(RowUIElement)), RowUIElement)
            If row Is Nothing Then
                Exit Sub
            End If
        End If
        ' Edit opens the selected row, not the element found above. This relies on RowSelect click
        ' action having selected the clicked row.
        Edit()
    End Sub


    Private Sub Add()
        Dim f As New AddReseniPolozka
        f.AddNewMode = True
        ' A new ID is reserved before the dialog opens and passed through Tag, together with
        ' AddNewMode.
        f.Tag = NewID("DOKLADY_Pohledavky_CIS_Reseni")
        f.Nacist()
        ' The list reloads only when the dialog returns OK.
        If f.ShowDialog = Windows.Forms.DialogResult.OK Then
            Nacist()
        End If
    End Sub
    Private Sub Edit()
        Dim f As New AddReseniPolozka
        f.Tag = Val(Grd.Selected.Rows(0).Cells("ID").Value)
        f.Nacist()
        If f.ShowDialog = Windows.Forms.DialogResult.OK Then
            Nacist()
        End If
    End Sub
    Private Sub Delete()
        If MsgboxTranslated("Opravdu si přejete odstranit vybrané položky?", MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Return
        ' Deletions go straight to the database while the grid is still bound to the old data, so
        ' the selected rows stay stable through the loop. The single Nacist afterwards refreshes
        ' everything.
        For i As Integer = 0 To Grd.Selected.Rows.Count - 1
            DeleteRecord("DOKLADY_Pohledavky_CIS_Reseni", Val(Grd.Selected.Rows(i).Cells("ID").Value), False, "")

        Next
        Nacist()

    End Sub


    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            ' Tool keys that are not listed are ignored. Any exception from the chosen action is
            ' passed to ErrorHandler with this method's info.
            Select Case e.Tool.Key

                Case "Nový"
                    Add()

                Case "Upravit"
                    Edit()

                Case "Odstranit"
                    Delete()

                Case "Export"
                    DataExporter.ExportGrid(Grd)


            End Select
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
End Class
