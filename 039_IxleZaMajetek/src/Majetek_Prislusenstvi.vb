' Shows the accessory rows that belong to one asset in a grid and lets the user add, edit, delete
' and export them. The public Nacist stores the asset ID in iIDMajetek, and the private Nacist and
' Add both read it, so the public Nacist has to be called first. Add and Edit open
' FrmPrislusenstvi as a dialog and reload only if it returns OK. Delete removes each selected row
' and then reloads. Every reload binds a fresh DataSet, resets the toolbar buttons through
' Set_Tlacitka and raises OnLoadItems with the new row count.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTabControl
Imports Ixleza.Controls
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports Core
Imports Core.NETCore

Public Class Majetek_Prislusenstvi
    ''' <summary>
    ''' Stays -1 until the public Nacist sets it, so an Add before that passes -1 to the dialog as
    ''' the asset ID.
    ''' </summary>
    Private iIDMajetek As Integer = -1

    ''' <summary>
    ''' Raised after each successful reload with the grid's row count. It is not raised when loading
    ''' throws.
    ''' </summary>
    Public Event OnLoadItems(ByVal Items As Integer)

    Public Sub Nacist(ByVal IDMajetek As Integer)
        Me.iIDMajetek = IDMajetek
        Nacist()
    End Sub

    Private Sub Nacist()
        ' The DoEvents calls let the wait cursor show before the blocking query runs. The cursor
        ' reset comes after the Try block, so it also runs when loading fails.
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()

        Try

            Dim SQL As String
            SQL = "SELECT      ID,            Nazev,             Mnozstvi,             MJ,             Poznamka " & _
                  "FROM       MAJETEK_Prislusenstvi  " & _
                  "WHERE      ID_Majetek=@IDMajetek"
            ' Newest IDs come first, assuming IDs grow as rows are added.
            SQL = SQL & "  ORDER BY ID Desc "
            Dim sqlda As New SqlClient.SqlDataAdapter(SQL, NETCore.Database.Connection)
            sqlda.SelectCommand.Parameters.AddWithValue("@IDMajetek", iIDMajetek)
            Dim DS As New DataSet
            sqlda.Fill(DS, "Tbl")
            ' A new DataSet is bound on every reload, so the grid layout is rebuilt and
            ' InitializeLayout runs again.
            Grd.SetDataBinding(DS, "Tbl")
            NETCore.Database.Close(sqlda)
            ' The rebuilt grid may have a different selection, so the button states are recomputed
            ' here.
            Set_Tlacitka()

            RaiseEvent OnLoadItems(Grd.Rows.Count)

        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
        Application.DoEvents()
        Me.Cursor = Cursors.Default
        UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()
    End Sub

    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout

        Try
            With e.Layout
                .Override.CellClickAction = CellClickAction.RowSelect
                .Override.AllowRowFiltering = DefaultableBoolean.True
                .Override.HeaderClickAction = HeaderClickAction.SortMulti

                .Bands(0).ColHeadersVisible = True
                .Bands(0).ColHeaderLines = 1
                ' Column 0 is ID. It stays hidden but is still read by Edit and Delete.
                .Bands(0).Columns(0).Hidden = True
                .Bands(0).Columns("Poznamka").Hidden = True

                .Bands(0).Columns("Nazev").Header.Caption = Translator.LocalizedString(193)
                .Bands(0).Columns("Mnozstvi").Header.Caption = Translator.LocalizedString(194)
                .Bands(0).Columns("Poznamka").Header.Caption = Translator.LocalizedString(195)
                .Bands(0).Columns("MJ").Header.Caption = Translator.LocalizedString(196)

                .Bands(0).Columns("Nazev").CellAppearance.TextHAlign = HAlign.Left
                .Bands(0).Columns("Mnozstvi").CellAppearance.TextHAlign = HAlign.Right
                .Bands(0).Columns("MJ").CellAppearance.TextHAlign = HAlign.Left

                ' Quantities always show one decimal place, e.g. 12 shows as "12.0".
                .Bands(0).Columns("Mnozstvi").Format = "#0.0"
                ' Gives the name column three quarters of the grid width, e.g. a 400 pixel grid
                ' gives 300.
                .Bands(0).Columns("Nazev").Width = CInt(Grd.Width / 4 * 3)

                ' The hidden Poznamka text is still shown, as a preview of up to four lines under
                ' each row.
                .Bands(0).AutoPreviewField = "Poznamka"
                .Bands(0).AutoPreviewEnabled = True
                .Bands(0).AutoPreviewMaxLines = 4
                .Bands(0).Override.RowPreviewAppearance.ForeColor = Color.Crimson
                .Bands(0).Override.RowPreviewAppearance.BackColor = Color.White

            End With
        Catch ex As Exception
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")

        End Try
    End Sub

    Private Sub Set_Tlacitka()
        ' With no row selected, neither button is enabled. With one row, both are. With two or
        ' more, only Delete is, since Edit works on a single row.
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

    Public Sub Add()
        ' A new ID is taken before the dialog opens and passed with True. Edit passes the row's
        ' existing ID with False.
        Dim frm As New FrmPrislusenstvi(NETCore.Database.NewID("MAJETEK_Prislusenstvi"), iIDMajetek, True)
        If frm.ShowDialog = DialogResult.OK Then
            Nacist()
        End If
    End Sub

    Private Sub Edit()
        ' Reads the first selected row. The toolbar and double-click paths reach this only when
        ' exactly one row is selected.
        Dim frm As New FrmPrislusenstvi(CInt(Grd.Selected.Rows(0).Cells("ID").Value), iIDMajetek, False)
        If frm.ShowDialog = DialogResult.OK Then
            Nacist()
        End If
    End Sub

    Private Sub Delete()
        If Ixleza.Controls.UI.MsgboxTranslated("Opravdu si přejete odstranit vybrané záznamy?", MsgBoxStyle.YesNo, Nothing, "") <> MsgBoxResult.Yes Then Exit Sub
        ' Each selected row runs its own DELETE command. The grid is reloaded only after the loop
        ' ends.
        For i As Integer = 0 To Grd.Selected.Rows.Count - 1
            Dim sqlcmd As New SqlClient.SqlCommand("DELETE MAJETEK_Prislusenstvi WHERE ID=@ID", NETCore.Database.Connection)
            sqlcmd.Parameters.AddWithValue("@ID", Grd.Selected.Rows(i).Cells("ID").Value)
            sqlcmd.ExecuteNonQuery()
            NETCore.Database.Close(sqlcmd)
        Next
        Nacist()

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

            End Select
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
            ' Reloading after an error makes the grid show what the database now holds, e.g. after
            ' a delete loop that stopped partway.
            Nacist()
        End Try
    End Sub

    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        ' This local variable hides the Grd field, so the selection check below uses Me.Grd.
        Dim Grd As UltraGrid = DirectCast(sender, UltraGrid)

        Dim uiElement As Infragistics.Win.UIElement = Grd.DisplayLayout.UIElement.LastElementEntered

        Dim rowUIElement As RowUIElement
        If TypeOf uiElement Is RowUIElement Then
            rowUIElement = DirectCast(uiElement, RowUIElement)
        Else
            ' A double-click on a cell inside a row finds the row through its ancestors. A click
            ' on anything outside a row, such as a header, leaves without editing.
            rowUIElement = DirectCast(uiElement.GetAncestor(GetType(RowUIElement)), RowUIElement)
            If rowUIElement Is Nothing Then
                Exit Sub
            End If
        End If
        If Me.Grd.Selected.Rows.Count = 1 Then Edit()

    End Sub

    Private Sub Grd_AfterSelectChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.AfterSelectChangeEventArgs) Handles Grd.AfterSelectChange
        ' The selection event, key up and mouse up all recompute the buttons, so their states
        ' follow every way the selection can change.
        Set_Tlacitka()
    End Sub

    Private Sub Grd_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyUp
        Set_Tlacitka()
    End Sub

    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' These handlers do the same actions as the toolbar keys. Refresh reloads using the stored
    ''' asset ID.
    ''' </summary>
    Private Sub mn_Export_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Exporting.DataExporter.ExportGrid(Grd)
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
