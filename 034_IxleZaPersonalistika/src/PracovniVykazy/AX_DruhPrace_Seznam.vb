' Shows the work types from PRACOVNIVYKAZY_DruhPrace that have Nabizet=1 in an Infragistics grid,
' ordered by Poradi, and lets the user add, edit, delete and reorder them from a toolbar. Nacist
' reloads the grid from the database and then calls Set_Tlacitka, which enables toolbar tools
' based on the selection; every selection change calls it too. Toolbar clicks go through one
' handler to the fnc methods. Each of those writes to the database, reloads through Nacist, and
' then reselects the affected row, either by ID or by grid index.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win
Imports System.Data.SqlClient
Imports Ixleza.Controls.UI
Imports Core
Imports IxleZa.Personalistika.Zamestnanci

Namespace PracovniVykazy
Public Class AX_DruhPrace_Seznam

#Region "Events"

#End Region

#Region "Initialization"

    ''' <summary>
    ''' Public entry point that only loads the grid, so the host calls it once the control exists.
    ''' </summary>
    Public Sub Init()
        Nacist()
    End Sub

    ''' <summary>
    ''' Runs when data is bound, so it applies again after each rebind in Nacist; errors are shown
    ''' in a translated message box instead of being raised.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try
            With e.Layout
                .Override.CellClickAction = CellClickAction.RowSelect
                .Override.DefaultRowHeight = 4
                .Override.RowSizing = RowSizing.Free

                'sloupce
                Grd.Height = 0
                .Override.CellSpacing = 0
                .Override.CellPadding = 0

                'oddělovací čáry
                .Bands(0).Override.CellAppearance.BorderColor = Color.LightGray
                .Bands(0).Override.RowAppearance.BorderColor = Color.LightGray

                .Bands(0).ColHeadersVisible = True
                ' Column 0 is ID because of the SELECT column order; it is hidden but still read
                ' through Cells("ID") by the methods below.
                .Bands(0).Columns(0).Hidden = True

                .Bands(0).Columns("Nazev").Header.Caption = Translator.LocalizedString(79)
                .Bands(0).Columns("Nazev").Width = 250

                ' Poradi is hidden from the user, yet fncNahoru and fncDolu read its values from
                ' the grid cells.
                .Bands(0).Columns("Poradi").Hidden = True
                .Bands(0).Override.RowPreviewAppearance.ForeColor = Color.Crimson
                .Bands(0).Override.RowPreviewAppearance.BackColor = Color.White

                .Bands(0).ColHeaderLines = 1

                Grd.DisplayLayout.Override.AllowRowFiltering = DefaultableBoolean.True
                Grd.DisplayLayout.Override.HeaderClickAction = HeaderClickAction.SortMulti
            End With
        Catch
            MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly)
        End Try
    End Sub

    ''' <summary>
    ''' Builds a fresh DataSet on every call, and binding it replaces the grid rows, which is why
    ''' callers reselect a row afterwards; Set_Tlacitka runs last so the buttons match the reloaded
    ''' grid.
    ''' </summary>
    Public Sub Nacist()
        ' Data grid
        Dim dataAdapterCalendar As SqlDataAdapter
        Dim dataSetCalendar As DataSet
        dataAdapterCalendar = New SqlDataAdapter( _
            "SELECT ID, Nazev, Poradi " & _
            "FROM PRACOVNIVYKAZY_DruhPrace " & _
            "WHERE Nabizet=1 " & _
            "ORDER BY Poradi", NETCore.Database.Connection)
        dataSetCalendar = New DataSet()
        dataAdapterCalendar.Fill(dataSetCalendar, "tbl")

        ' BeginUpdate and EndUpdate suspend grid painting while the new data source is bound.
        Grd.BeginUpdate()
        Grd.SetDataBinding(dataSetCalendar, "tbl")
        Grd.EndUpdate()

        NETCore.Database.Close(dataAdapterCalendar)

        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' No selection disables edit, delete and both moves; several rows leave only delete enabled; a
    ''' single row enables edit and delete, and each move only where a neighbour exists. Example:
    ''' with three rows and index 2 selected, Nahoru is enabled and Dolu is not, since 2 is not less
    ''' than 2.
    ''' </summary>
    Private Sub Set_Tlacitka()
        Select Case Grd.Selected.Rows.Count()
            Case 0
                UltraToolbarsManager1.Tools("fncEdit").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("fncDelete").SharedProps.Enabled = False

                UltraToolbarsManager1.Tools("Nahoru").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("Dolu").SharedProps.Enabled = False

            Case 1
                UltraToolbarsManager1.Tools("fncEdit").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("fncDelete").SharedProps.Enabled = True

                ' Index 0 is the top row, so there is nothing above it to swap with; this keeps
                ' fncNahoru from reaching row -1.
                If Grd.Selected.Rows(0).Index > 0 Then
                    UltraToolbarsManager1.Tools("Nahoru").SharedProps.Enabled = True
                Else
                    UltraToolbarsManager1.Tools("Nahoru").SharedProps.Enabled = False
                End If

                If Grd.Selected.Rows(0).Index < (Grd.Rows.Count() - 1) Then
                    UltraToolbarsManager1.Tools("Dolu").SharedProps.Enabled = True
                Else
                    UltraToolbarsManager1.Tools("Dolu").SharedProps.Enabled = False
                End If

            Case Else
                UltraToolbarsManager1.Tools("fncEdit").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("fncDelete").SharedProps.Enabled = True

                UltraToolbarsManager1.Tools("Nahoru").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("Dolu").SharedProps.Enabled = False
        End Select
    End Sub

    ''' <summary>
    ''' Uses the same single-row rule as fncEdit, so a double-click with several rows selected does
    ''' nothing.
    ''' </summary>
    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        If (Grd.Selected.Rows.Count = 1) Then
            Me.fncEdit()
        End If
    End Sub

#End Region

#Region "Functions"

    ''' <summary>
    ''' Reserves an ID before opening the dialog and passes mode 0 with that ID to the edit form.
    ''' After a cancel, the ID is deleted from the table, so no row with the reserved ID is left
    ''' behind.
    ''' </summary>
    Public Sub fncAdd()
        Dim new_id As Integer
        Dim dataAdapterCommon As SqlDataAdapter
        Dim frmEditCommon As frm_DruhPrace_Edit
        Dim i As Long

        new_id = NETCore.Database.NewID("PRACOVNIVYKAZY_DruhPrace")

        frmEditCommon = New frm_DruhPrace_Edit(0, new_id)
        If frmEditCommon.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Me.Nacist()

            ' Cell text is compared with the integer under VB conversion; if the saved record is
            ' not offered (Nabizet not 1), no row matches and nothing is selected.
            For i = 0 To Grd.Rows.Count - 1
                If Grd.Rows(i).Cells("ID").Text = new_id Then
                    Grd.Rows(i).Activated = True
                    Grd.Rows(i).Selected = True

                    Exit For
                End If
            Next i
        Else
            ' The DELETE is run as the adapter's SelectCommand through ExecuteNonQuery, the same
            ' pattern every write in this class uses.
            dataAdapterCommon = New SqlDataAdapter("DELETE FROM PRACOVNIVYKAZY_DruhPrace WHERE ID = @ID", NETCore.Database.Connection)
            dataAdapterCommon.SelectCommand.Parameters.AddWithValue("@ID", new_id)
            dataAdapterCommon.SelectCommand.ExecuteNonQuery()
            NETCore.Database.Close(dataAdapterCommon)
        End If
        frmEditCommon.Dispose()
        frmEditCommon = Nothing
    End Sub

    ''' <summary>
    ''' Opens the form in mode 1 with the ID taken from the selected row's text. After OK and a
    ''' reload, it looks the row up by that ID again, because the reload drops the old rows.
    ''' </summary>
    Public Sub fncEdit()
        If (Grd.Selected.Rows.Count() = 1) Then
            Dim ID_position As Long
            Dim frmEditCommon As frm_DruhPrace_Edit
            Dim i As Long

            ID_position = Grd.Selected.Rows(0).Cells("ID").Text

            frmEditCommon = New frm_DruhPrace_Edit(1, ID_position)
            If frmEditCommon.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Me.Nacist()

                For i = 0 To Grd.Rows.Count - 1
                    If Grd.Rows(i).Cells("ID").Text = ID_position Then
                        Grd.Rows(i).Activated = True
                        Grd.Rows(i).Selected = True

                        Exit For
                    End If
                Next i
            End If

            frmEditCommon.Dispose()
            frmEditCommon = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Issues one DELETE per selected row. The grid is reloaded only after the loop, so
    ''' Grd.Selected keeps the same rows while their IDs are read.
    ''' </summary>
    Public Sub fncDelete()
        If (Grd.Selected.Rows.Count() > 0) Then
            Dim i As Integer
            Dim dataAdapterCommon As SqlDataAdapter

            For i = 0 To Grd.Selected.Rows.Count - 1
                dataAdapterCommon = New SqlDataAdapter("DELETE FROM PRACOVNIVYKAZY_DruhPrace WHERE ID = @ID", NETCore.Database.Connection)
                dataAdapterCommon.SelectCommand.Parameters.AddWithValue("@ID", Grd.Selected.Rows(i).Cells("ID").Text)
                dataAdapterCommon.SelectCommand.ExecuteNonQuery()
                NETCore.Database.Close(dataAdapterCommon)
            Next i

            Me.Nacist()
        End If
    End Sub

    ''' <summary>
    ''' Swaps Poradi with the row above. Example: index 3 has Poradi 40 and index 2 has 30; index
    ''' 2's record gets 40 and index 3's gets 30. Equal Poradi values would swap to the same numbers
    ''' and leave the order unchanged.
    ''' </summary>
    Public Sub fncNahoru()
        If (Grd.Selected.Rows.Count = 1) Then
            Dim actual_active As Integer
            Dim dataAdapterCommon As SqlDataAdapter

            actual_active = Grd.Selected.Rows(0).Index

            ' Both values are read before any update, because Nacist later replaces these grid
            ' rows.
            Dim poradi1 As Integer = CInt(Grd.Rows(actual_active).Cells("Poradi").Value)
            Dim poradi2 As Integer = CInt(Grd.Rows(actual_active - 1).Cells("Poradi").Value)
            dataAdapterCommon = New SqlDataAdapter("UPDATE PRACOVNIVYKAZY_DruhPrace SET Poradi = @Poradi WHERE ID = @ID", NETCore.Database.Connection)
            dataAdapterCommon.SelectCommand.Parameters.AddWithValue("@Poradi", poradi1)
            dataAdapterCommon.SelectCommand.Parameters.AddWithValue("@ID", Grd.Rows(actual_active - 1).Cells("ID").Value)
            dataAdapterCommon.SelectCommand.ExecuteNonQuery()
            NETCore.Database.Close(dataAdapterCommon)
            dataAdapterCommon = New SqlDataAdapter("UPDATE PRACOVNIVYKAZY_DruhPrace SET Poradi = @Poradi WHERE ID = @ID", NETCore.Database.Connection)
            dataAdapterCommon.SelectCommand.Parameters.AddWithValue("@Poradi", poradi2)
            dataAdapterCommon.SelectCommand.Parameters.AddWithValue("@ID", Grd.Rows(actual_active).Cells("ID").Value)
            dataAdapterCommon.SelectCommand.ExecuteNonQuery()
            NETCore.Database.Close(dataAdapterCommon)

            ' Since the query orders by Poradi, the moved record now sits at actual_active - 1,
            ' which is selected again.
            Me.Nacist()

            Grd.Rows(actual_active - 1).Selected = True
            Grd.Rows(actual_active - 1).Activated = True
        End If
    End Sub

    ''' <summary>
    ''' Mirror of fncNahoru using the row below. Set_Tlacitka keeps Dolu disabled on the last row,
    ''' so actual_active + 1 stays inside the grid.
    ''' </summary>
    Public Sub fncDolu()
        If (Grd.Selected.Rows.Count = 1) Then
            Dim actual_active As Integer
            Dim dataAdapterCommon As SqlDataAdapter

            actual_active = Grd.Selected.Rows(0).Index

            Dim poradi1 As Integer = CInt(Grd.Rows(actual_active).Cells("Poradi").Value)
            Dim poradi2 As Integer = CInt(Grd.Rows(actual_active + 1).Cells("Poradi").Value)

            dataAdapterCommon = New SqlDataAdapter("UPDATE PRACOVNIVYKAZY_DruhPrace SET Poradi = @Poradi WHERE ID = @ID", NETCore.Database.Connection)
            dataAdapterCommon.SelectCommand.Parameters.AddWithValue("@Poradi", poradi1)
            dataAdapterCommon.SelectCommand.Parameters.AddWithValue("@ID", Grd.Rows(actual_active + 1).Cells("ID").Value)
            dataAdapterCommon.SelectCommand.ExecuteNonQuery()
            NETCore.Database.Close(dataAdapterCommon)

            dataAdapterCommon = New SqlDataAdapter("UPDATE PRACOVNIVYKAZY_DruhPrace SET Poradi = @Poradi WHERE ID = @ID", NETCore.Database.Connection)
            dataAdapterCommon.SelectCommand.Parameters.AddWithValue("@Poradi", poradi2)
            dataAdapterCommon.SelectCommand.Parameters.AddWithValue("@ID", Grd.Rows(actual_active).Cells("ID").Value)
            dataAdapterCommon.SelectCommand.ExecuteNonQuery()
            NETCore.Database.Close(dataAdapterCommon)

            Me.Nacist()

            Grd.Rows(actual_active + 1).Selected = True
            Grd.Rows(actual_active + 1).Activated = True
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Tool keys here match those toggled in Set_Tlacitka; fncAdd is never disabled there, so
    ''' adding is always available.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Select Case e.Tool.Key
            Case "fncAdd"
                fncAdd()
            Case "fncEdit"
                fncEdit()
            Case "fncDelete"
                fncDelete()
            Case "Nahoru"
                fncNahoru()
            Case "Dolu"
                fncDolu()
        End Select
    End Sub

    ''' <summary>
    ''' Re-evaluates the toolbar after every selection change, including the ones the fnc methods
    ''' make when reselecting a row.
    ''' </summary>
    Private Sub Grd_AfterSelectChange(ByVal sender As Object, ByVal e As AfterSelectChangeEventArgs) Handles Grd.AfterSelectChange
        Set_Tlacitka()
    End Sub

End Class
End Namespace
