' Lists the current user's favorite menu entries in a grid and lets them be edited, deleted and
' reordered. LoadForm reads that user's rows that have a non-empty key, sorted by SortIndex, binds
' them to the grid and then refreshes the toolbar through SetTlacitka. ItemUp and ItemDown move
' the selected row inside the grid, then SortIndexChange writes each row's grid position back as
' its SortIndex, so the stored order follows the grid. Edit and Delete both end by reloading the
' whole grid from the database.
Imports Core.NETCore
Imports Core.NETCore.UI
Imports Core.NETCore.Events
Imports Core.NETCore.Events.UI

Public Class frmFavoritesManager

    Public Sub New()

        InitializeComponent()
        Me.LoadForm()

    End Sub

    Private Sub LoadForm()

        ' Obraz is an empty placeholder column that grd_InitializeRow fills with an icon, and
        ' SystemName joins group and name as "Skupina : Nazev"; rows whose Klic is null or empty
        ' are left out.
        Dim iSQL As String = "SELECT  ID,'' as Obraz,Skupina + ' : ' + Nazev as SystemName ,VlastniNazev " _
            & " FROM  GLOBAL_Nabidka_Favorites" _
            & " WHERE      GLOBAL_Nabidka_Favorites.ID_Uzivatel=@ID_Uzivatel" _
            & " AND Klic is not null and klic != '' ORDER BY SortIndex "
        Try
            Dim iCmd As New SqlClient.SqlCommand(iSQL, Database.Connection)
            iCmd.Parameters.AddWithValue("@ID_Uzivatel", Core.CurrentConnection.mdCurrent.User.ID)
            Dim iTable As New DataTable
            iTable.Load(iCmd.ExecuteReader)
            grd.DataSource = iTable
            Database.Close(iCmd)
            ' Forces InitializeRow for every row so each freshly bound row gets its icon.
            grd.Rows.Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.FireInitializeRow)
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
        ' Runs even after a failed load, so the buttons match whatever selection the grid now has.
        SetTlacitka()

    End Sub

    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click

        UIPrivate.AddEvent(Enums.EventsPrivate.DialogCancel)
        ' The caller gets OK even on cancel; only the recorded private event marks it as a cancel.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick

        Select Case e.Tool.Key
            Case "Edit"
                Edit()
            Case "Delete"
                Delete()
            Case "ItemUp"
                ' SetTlacitka disables ItemUp on the first row, so through the enabled button the
                ' target index is at least zero.
                grd.Rows.Move(grd.Selected.Rows(0), grd.Selected.Rows(0).Index - 1)
                SortIndexChange()
                SetTlacitka()
            Case "ItemDown"
                ' ItemDown is disabled on the last row, so the target index stays inside the grid.
                grd.Rows.Move(grd.Selected.Rows(0), grd.Selected.Rows(0).Index + 1)
                SortIndexChange()
                SetTlacitka()

        End Select

    End Sub
    Private Sub Edit()
        If grd.Selected.Rows.Count = 0 Then
            Exit Sub
        End If
        ' The grid is reloaded only when the edit dialog returns OK.
        Dim iForm As New frmFavoritesItemEdit(CInt(grd.Selected.Rows(0).Cells("ID").Value))
        If iForm.ShowDialog = Windows.Forms.DialogResult.OK Then
            LoadForm()
        End If
        iForm.Dispose()

    End Sub
    Private Sub Delete()

        ' After a Yes answer the record of the first selected row is deleted and the grid
        ' reloaded.
        If Ixleza.Controls.UI.MsgboxTranslated("Odstranit vybraný záznam?", MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
            Dim iCmd As New SqlClient.SqlCommand("DELETE GLOBAL_Nabidka_Favorites WHERE ID=@ID", Database.Connection)
            iCmd.Parameters.AddWithValue("@ID", grd.Selected.Rows(0).Cells("ID").Value)
            iCmd.ExecuteNonQuery()
            Database.Close(iCmd)
            LoadForm()
        End If

    End Sub

    ''' <summary>
    ''' Edit, Delete and the move tools are enabled only when exactly one row is selected; for three
    ''' rows, index 0 gives ItemUp off and ItemDown on, index 2 the reverse.
    ''' </summary>
    Private Sub SetTlacitka()
        If grd.Selected.Rows.Count = 1 Then
            UltraToolbarsManager1.Tools.Item("Delete").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools.Item("Edit").SharedProps.Enabled = True
            ' This early enable is then overridden by the last-row check below.
            UltraToolbarsManager1.Tools.Item("ItemDown").SharedProps.Enabled = True
            If grd.Selected.Rows(0).Index > 0 Then
                UltraToolbarsManager1.Tools.Item("ItemUp").SharedProps.Enabled = True
            Else
                UltraToolbarsManager1.Tools.Item("ItemUp").SharedProps.Enabled = False
            End If
            If grd.Selected.Rows(0).Index < grd.Rows.Count - 1 Then
                UltraToolbarsManager1.Tools.Item("ItemDown").SharedProps.Enabled = True
            Else
                UltraToolbarsManager1.Tools.Item("ItemDown").SharedProps.Enabled = False
            End If
        Else
            UltraToolbarsManager1.Tools.Item("Delete").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools.Item("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools.Item("ItemUp").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools.Item("ItemDown").SharedProps.Enabled = False
        End If
    End Sub

    Private Sub SortIndexChange()
        ' Issues one UPDATE per row, writing the grid index as SortIndex; after moving the row at
        ' index 2 up, it stores 1 and its former neighbour stores 2, and every other row is
        ' rewritten unchanged.
        For I As Integer = 0 To grd.Rows.Count - 1
            Dim iCmd As New SqlClient.SqlCommand("UPDATE GLOBAL_Nabidka_Favorites SET SortIndex=@SortIndex WHERE ID=@ID", Database.Connection)
            iCmd.Parameters.AddWithValue("@SortIndex", Val(grd.Rows(I).Index & ""))
            iCmd.Parameters.AddWithValue("@ID", Val(grd.Rows(I).Cells("ID").Value & ""))
            iCmd.ExecuteNonQuery()
            Database.Close(iCmd)
        Next
    End Sub

    Private Sub grd_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles grd.InitializeLayout
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        ' Single selection matches the code that always acts on Selected.Rows(0).
        e.Layout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.Single
        e.Layout.Bands(0).Columns("ID").Hidden = True
        e.Layout.Bands(0).Columns("Obraz").Header.Caption = ""
        e.Layout.Bands(0).Columns("SystemName").Header.Caption = "Modul"
        e.Layout.Bands(0).Columns("VlastniNazev").Header.Caption = "Vlastní nazev"
        e.Layout.Bands(0).Columns("Obraz").Width = 30
        e.Layout.Bands(0).Columns("SystemName").Width = 240
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
    End Sub

    Private Sub grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles grd.InitializeRow
        e.Row.Cells("Obraz").Appearance.Image = My.Resources.Resources.Favorites
        e.Row.Cells("Obraz").Appearance.ImageHAlign = Infragistics.Win.HAlign.Center
        e.Row.Cells("Obraz").Appearance.ImageVAlign = Infragistics.Win.VAlign.Middle
    End Sub

    ''' <summary>
    ''' Opens the same edit dialog as the toolbar's Edit tool.
    ''' </summary>
    Private Sub grd_OnEdit() Handles grd.OnEdit
        Edit()
    End Sub
    Private Sub grd_OnSelectionChange() Handles grd.OnSelectionChange
        SetTlacitka()
    End Sub
End Class
