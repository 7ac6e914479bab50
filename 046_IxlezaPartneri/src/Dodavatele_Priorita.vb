' Shows supplier contacts in a grid ordered by a stored priority and lets the user reorder them
' from a toolbar. Nacist queries the database, binds the rows, reselects one by ID and refreshes
' which buttons are enabled, while the grid event handlers style the columns and number the rows.
' Each move method rewrites priority values in the grid cells, then SaveSortIndex writes every row
' back and calls Nacist, so the new order comes from the reload's ORDER BY. The move methods rely
' on Set_Tlacitka having disabled buttons that would step past the first or last row.
Imports Core
Imports Core.NETCore
Imports System.Windows.Forms
Imports System.Data

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.Misc
Imports Infragistics.Shared
Imports Infragistics.Win.UltraWinToolbars

Public Class Dodavatele_Priorita
    ''' <summary>
    ''' cSelectedID is the ID of the row to select after loading. -1 skips selection, and the
    ''' default of 1 selects the contact whose ID is 1 if it is listed.
    ''' </summary>
    Public Sub Nacist(Optional ByVal cSelectedID As Integer = 1)
        ' DoEvents runs before and after the cursor change so the wait cursor is painted before
        ' the query blocks the UI thread.
        System.Windows.Forms.Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        System.Windows.Forms.Application.DoEvents()
        Try
            ' Only suppliers are listed, without rows flagged Je_Provozovna, and isnull treats
            ' missing flags as 0. Poradi is an empty placeholder that InitializeRow fills. The
            ' LEFT JOIN keeps suppliers with no products, leaving PocetProduktu null. Rows come
            ' highest priority first, and equal priorities have no fixed order.
            Dim cSQL As String = "" & _
            "SELECT      SYSTEM_Kontakty.ID, " & _
            "           SYSTEM_Kontakty.JeDodavatel_Priorita, " & _
            "           '' as Poradi , " & _
            "            v_KONTAKTY_Nazev.Nazev, " & _
            "           v_KONTAKTY_Nazev.ADR_Mesto , " & _
            "           v_KONTAKTY_Nazev.ADR_Stat , " & _
            "           SYSTEM_Kontakty.JeDodavatel_Zkratka as Zkratka , " & _
            "           CASE WHEN isnull(SYSTEM_Kontakty.JeDodavatel_IndivObjednavky,0)=0 THEN 'NE' ELSE 'ANO' END as IndObjednavky  , " & _
            "           Podprodukty.Pocet as PocetProduktu" & _
            " FROM       SYSTEM_Kontakty " & _
            "           INNER JOIN " & _
            "            v_KONTAKTY_Nazev ON SYSTEM_Kontakty.ID=v_KONTAKTY_Nazev.ID " & _
            "           LEFT OUTER JOIN (SELECT Count(ID) as Pocet, ID_Dodavatel FROM SKLAD_Produkty GROUP BY ID_Dodavatel)Podprodukty " & _
            "            ON SYSTEM_Kontakty.ID=Podprodukty.ID_Dodavatel " & _
            "           WHERE      JeDodavatel=1 AND isnull(SYSTEM_Kontakty.Je_Provozovna,0)=0 " & _
            "           ORDER BY   JeDodavatel_Priorita  Desc "


            Dim OleDbDataAdapter1 As New SqlClient.SqlDataAdapter(cSQL, Database.Connection)
            Dim DataSet1 As New System.Data.DataSet
            Dim DataView1 As New System.Data.DataView
            OleDbDataAdapter1.Fill(DataSet1, "Tbl")

            DataView1.Table = DataSet1.Tables(0)
            ' The grid is bound to the table itself, so its rows follow the query's order.
            Grd.DataSource = DataView1.Table
            Database.Close(OleDbDataAdapter1)

            Grd.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

            Grd.DisplayLayout.Bands(0).Columns(0).Hidden = True

            If cSelectedID <> -1 Then
                For I As Integer = 0 To Grd.Rows.Count - 1
                    ' Appending "" turns a null cell into an empty string, so Val yields 0 instead
                    ' of failing.
                    If Val(Grd.Rows(I).Cells("ID").Value & "") = cSelectedID Then
                        Grd.Rows(I).Selected = True
                        Grd.Rows(I).Activate()
                        ' ActivateOnly lets the row become active while its cells stay read-only.
                        Grd.Rows(I).Activation = Activation.ActivateOnly
                        Grd.Rows(I).RefreshSortPosition()
                        Exit For
                    End If
                Next
            End If
            ' Runs after the selection step so the buttons match the row now selected.
            Set_Tlacitka()


        Catch ex As Exception
            UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
        ' The cursor is restored outside the Try, so it resets even after a handled error.
        System.Windows.Forms.Application.DoEvents()
        Me.Cursor = Cursors.Default
        UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
        System.Windows.Forms.Application.DoEvents()
    End Sub

    Private Sub GrdCiselnik_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        e.Layout.Override.RowSizing = RowSizing.Free
        e.Layout.AutoFitStyle = AutoFitStyle.ResizeAllColumns
        e.Layout.Override.SelectTypeRow = SelectType.SingleAutoDrag
        e.Layout.Override.CellClickAction = CellClickAction.RowSelect
        e.Layout.Override.HeaderClickAction = HeaderClickAction.Select
        e.Layout.Bands(0).Override.HeaderClickAction = HeaderClickAction.Select

        e.Layout.Bands(0).ColHeaderLines = 2

        e.Layout.Bands(0).Columns(0).Hidden = True
        ' Column 1 is JeDodavatel_Priorita. It is hidden, but the move methods still read and
        ' write its cells.
        e.Layout.Bands(0).Columns(1).Hidden = True
        e.Layout.Bands(0).Columns.Item("Poradi").Header.Caption = Translator.LocalizedString(380)
        e.Layout.Bands(0).Columns.Item("Nazev").Header.Caption = Translator.LocalizedString(381)
        e.Layout.Bands(0).Columns.Item("ADR_Mesto").Header.Caption = Translator.LocalizedString(382)
        e.Layout.Bands(0).Columns.Item("ADR_Stat").Header.Caption = Translator.LocalizedString(383)
        e.Layout.Bands(0).Columns.Item("Zkratka").Header.Caption = Translator.LocalizedString(384)
        e.Layout.Bands(0).Columns.Item("PocetProduktu").Header.Caption = Translator.LocalizedString(385)
        e.Layout.Bands(0).Columns.Item("IndObjednavky").Header.Caption = Translator.LocalizedString(386)

        e.Layout.Bands(0).Columns.Item("Poradi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns.Item("Nazev").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns.Item("ADR_Mesto").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns.Item("ADR_Stat").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns.Item("Zkratka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns.Item("PocetProduktu").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
        e.Layout.Bands(0).Columns.Item("IndObjednavky").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

        e.Layout.Bands(0).Columns.Item("Poradi").Width = 70
        e.Layout.Bands(0).Columns.Item("Nazev").Width = 250
        e.Layout.Bands(0).Columns.Item("ADR_Mesto").Width = 250
        e.Layout.Bands(0).Columns.Item("ADR_Stat").Width = 250
        e.Layout.Bands(0).Columns.Item("Zkratka").Width = 80
        e.Layout.Bands(0).Columns.Item("PocetProduktu").Width = 80
        e.Layout.Bands(0).Columns.Item("IndObjednavky").Width = 80

        e.Layout.Bands(0).Columns.Item("Poradi").Header.VisiblePosition = 1
        e.Layout.Bands(0).Columns.Item("Nazev").Header.VisiblePosition = 2
        e.Layout.Bands(0).Columns.Item("Zkratka").Header.VisiblePosition = 3
        e.Layout.Bands(0).Columns.Item("ADR_Mesto").Header.VisiblePosition = 4
        e.Layout.Bands(0).Columns.Item("ADR_Stat").Header.VisiblePosition = 5
        e.Layout.Bands(0).Columns.Item("IndObjednavky").Header.VisiblePosition = 6
        e.Layout.Bands(0).Columns.Item("PocetProduktu").Header.VisiblePosition = 7

    End Sub

    ''' <summary>
    ''' Poradi shows the row's position plus a dot, e.g. the third row gets "3.". After a reload
    ''' this matches priority order. Any error is ignored.
    ''' </summary>
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try
            e.Row.Cells("Poradi").Value = CStr(e.Row.Index + 1) & "."
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Only the first selected row is considered. With no selection all edit and move buttons are
    ''' off. The first row cannot move up, and the last row cannot move down.
    ''' </summary>
    Private Sub Set_Tlacitka()
        If Grd.Selected.Rows.Count = 0 Then
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Up").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Down").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("ToStart").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("ToEnd").SharedProps.Enabled = False
        Else
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True

            ' Index 0 is tested first, so a grid with a single row lands here and all four move
            ' buttons end up disabled.
            If Grd.Selected.Rows(0).Index = 0 Then
                UltraToolbarsManager1.Tools("Up").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("Down").SharedProps.Enabled = (Grd.Rows.Count > 1)
                UltraToolbarsManager1.Tools("ToStart").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("ToEnd").SharedProps.Enabled = (Grd.Rows.Count > 1)
            ElseIf Grd.Selected.Rows(0).Index = Grd.Rows.Count - 1 Then
                UltraToolbarsManager1.Tools("Up").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("Down").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("ToStart").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("ToEnd").SharedProps.Enabled = False
            Else
                UltraToolbarsManager1.Tools("Up").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("Down").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("ToStart").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("ToEnd").SharedProps.Enabled = True

            End If

        End If
    End Sub

    '-------------------------------
    Private Sub MoveTop()
        ' One above the priority of the top row, so this row sorts first. Other rows keep
        ' their stored priorities.
        Grd.Selected.Rows(0).Cells("JeDodavatel_Priorita").Value = CInt(Val(Grd.Rows(0).Cells("JeDodavatel_Priorita").Value & "")) + 1
        SaveSortIndex()
    End Sub

    Private Sub MoveEnd()
        ' One below the priority of the bottom row, so this row sorts last.
        Grd.Selected.Rows(0).Cells("JeDodavatel_Priorita").Value = CInt(Val(Grd.Rows(Grd.Rows.Count - 1).Cells("JeDodavatel_Priorita").Value & "")) - 1
        SaveSortIndex()
    End Sub

    Private Sub MoveUp()
        Try
            ' Renumbers every row by display position, from Count at the top down to 1 at the
            ' bottom, then swaps the selected row with the one above. Example with 4 rows and the
            ' selection at index 2: the values become 4, 2, 3, 1, so after the reload the selected
            ' row sorts second.
            For I As Integer = 0 To Grd.Rows.Count - 1
                Grd.Rows(I).Cells("JeDodavatel_Priorita").Value = Grd.Rows.Count - I
                If Grd.Rows(I).Selected Then
                    Grd.Rows(I).Cells("JeDodavatel_Priorita").Value = Grd.Rows.Count - I + 1
                    ' Overwrites the value already given to the previous row. This needs I > 0,
                    ' which holds because Set_Tlacitka disables Up for the first row.
                    Grd.Rows(I - 1).Cells("JeDodavatel_Priorita").Value = Grd.Rows.Count - I
                End If
            Next
            SaveSortIndex()
        Catch ex As Exception
            ' Reloads without reselecting so the grid drops the unsaved cell values and shows the
            ' stored order. The exception is then passed to ToolClick, which reports it.
            Nacist(-1)
            Throw

        End Try
    End Sub

    Private Sub MoveDown()
        Try
            For I As Integer = 0 To Grd.Rows.Count - 1
                ' Same renumbering as MoveUp, but swaps with the row below. Example with 4 rows
                ' and the selection at index 1: the values become 4, 2, 3, 1, so the selected row
                ' sorts third.
                Grd.Rows(I).Cells("JeDodavatel_Priorita").Value = Grd.Rows.Count - I
                If Grd.Rows(I).Selected Then
                    Grd.Rows(I).Cells("JeDodavatel_Priorita").Value = Grd.Rows.Count - I - 1
                    Grd.Rows(I + 1).Cells("JeDodavatel_Priorita").Value = Grd.Rows.Count - I

                    ' Skips the next row so the following pass does not overwrite its swapped
                    ' value. This needs the selection not to be last, which Set_Tlacitka enforces
                    ' by disabling Down there.
                    I = I + 1
                End If
            Next
            SaveSortIndex()
        Catch ex As Exception
            Nacist(-1)
            Throw

        End Try
    End Sub

    Private Sub SaveSortIndex()
        Dim cSQL As SqlClient.SqlCommand
        Dim I As Integer
        Dim cSelectedID As Integer

        Try
            ' The ID is read before saving because Nacist rebinds the grid and loses the
            ' selection. With no selection it becomes -1, and the reload then selects nothing.
            cSelectedID = CInt(Val(Grd.Selected.Rows(0).Cells("ID").Value & ""))
        Catch ex As Exception
            cSelectedID = -1
        End Try

        ' Each row is written with its own UPDATE and there is no enclosing transaction. An
        ' exception midway leaves the earlier rows saved and skips the reload. There is no Try
        ' here, so errors reach the caller: MoveUp and MoveDown reload and pass them on, and all
        ' move methods report them through the ToolClick message.
        For I = 0 To Grd.Rows.Count - 1
            cSQL = New SqlClient.SqlCommand("UPDATE SYSTEM_Kontakty SET JeDodavatel_Priorita=@Priorita where ID=@ID", Database.Connection)
            ' Val turns the cell into a number, and a null or text value gives 0. Values go in as
            ' parameters rather than into the SQL text.
            cSQL.Parameters.AddWithValue("@Priorita", Val(Grd.Rows(I).Cells("JeDodavatel_Priorita").Value))
            cSQL.Parameters.AddWithValue("@ID", Grd.Rows(I).Cells("ID").Value)
            cSQL.ExecuteNonQuery()
            Database.Close(cSQL)
        Next
        ' Reloads so the grid re-sorts by the new priorities and the same contact stays selected.
        Nacist(cSelectedID)
    End Sub

    ''' <summary>
    ''' Keyboard navigation can change the selection, so the button states are recomputed.
    ''' </summary>
    Private Sub GrdCiselnik_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyUp
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Mouse clicks can change the selection, so the button states are recomputed.
    ''' </summary>
    Private Sub GrdCiselnik_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Dispatches on the tool key. Add, Delete and unknown keys do nothing.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try

            With e
                Select Case .Tool.Key

                    Case "Add"
                        Return
                    Case "Delete"
                        Return
                    Case "Up"
                        MoveUp()
                    Case "Down"
                        MoveDown()
                    Case "ToStart"
                        MoveTop()
                    Case "ToEnd"
                        MoveEnd()
                    Case "Export"
                        Exporting.DataExporter.ExportGrid(Grd)
                    Case "Edit"
                        ' Opens the first selected contact by ID. The second argument is built
                        ' from this handler's module name and method name.
                        Core.NETCore.Partneri.Partner.GetNew.Open(Val(Grd.Selected.Rows(0).Cells("ID").Value & ""), System.Reflection.MethodBase.GetCurrentMethod().Module.Name.ToString & "_" & System.Reflection.MethodBase.GetCurrentMethod().Name.ToString)
                    Case "Aktualizovat"
                        ' Reloads and selects the contact with ID 1, not the row that was selected
                        ' before.
                        Nacist(1)
                    Case Else
                        Return
                End Select
            End With
        Catch ex As Exception
            ' Every failure, including errors that the move methods pass on, ends in the same
            ' localized information message, and the exception details are not shown.
            Ixleza.Controls.UI.MsgboxTranslated(Translator.LocalizedString(387), MsgBoxStyle.Information, Nothing, "")
        End Try

    End Sub
End Class
