' A selection dialog that lists the items of one code list (a_Ciselnik rows with a given
' CiselnikID) in a grid and returns the chosen row as a structure_CntrResponse. The constructor
' stores the list ID, the ID to preselect and the starting search text, then calls Nacist. Nacist
' reads the list's settings from a_Ciselnik_Seznam_Ciselniku, binds the items, labels the columns
' and reselects a row. Set_Tlacitka runs after every load, key release and mouse release; it
' enables toolbar buttons and copies the selected row into iResponse. On closing, iResponse is
' copied into NewCnResp and Tag, so callers read the result there after either OK or Cancel.
Imports Ixleza.Controls
Public Class Get_Ciselnik
    ''' <summary>
    ''' Filled from iResponse only in the Closing handler, so it holds the selection only once the
    ''' form has closed.
    ''' </summary>
    Public NewCnResp As CoreOld.structure_CntrResponse
    ''' <summary>
    ''' Code list ID, concatenated into every header and item query.
    ''' </summary>
    Private iIDCiselnik As Integer = -1
    ''' <summary>
    ''' Item ID to reselect after each load; -1 leaves the first row selected.
    ''' </summary>
    Private iSelectedID As Integer = -1
    ''' <summary>
    ''' Rewritten by Set_Tlacitka from the single selected row, or reset to cn_ID -1 with empty
    ''' values when zero or several rows are selected; Nacist sets cn_Nazev.
    ''' </summary>
    Private iResponse As CoreOld.structure_CntrResponse
    Public Event GrdDoubleClick(ByVal SelectedItem As CoreOld.structure_CntrResponse)
    ''' <summary>
    ''' Set by Nacist from the Hledani column and read by the Load handler. The constructor has
    ''' already run Nacist, so the value is known when Load fires.
    ''' </summary>
    Private SerachBox As Boolean = False

    Public Sub New(ByVal IDCiselnik As Integer, ByVal SelectedID As Integer, ByVal Search As String)
        InitializeComponent()
        Me.iIDCiselnik = IDCiselnik
        Me.iSelectedID = SelectedID
        ' Must be set before Nacist, which reads it to decide whether to filter.
        Me.IFormMainBar1.SearchText = Search
        Me.Nacist()
    End Sub

    Private Sub BtnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Private Sub BtnStorno_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnStorno.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        ' The Closing handler overwrites Tag with iResponse afterwards, so cancelling also returns
        ' the current selection.
        Me.Tag = Me.NewCnResp
        Me.Close()
    End Sub
    Private Sub Get_Ciselnik_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Both the OK path and the cancel path leave the same value in Tag; the Select Case only
        ' repeats the assignment for non-OK results.
        Me.NewCnResp = iResponse
        Me.Tag = Me.NewCnResp
        Select Case Me.DialogResult
            Case Windows.Forms.DialogResult.OK
            Case Else
                Me.Tag = Me.NewCnResp
        End Select
    End Sub

    Private Sub IxlezaCaption1_OnSearch()
        Nacist()
    End Sub

    Private Sub Nacist()
        Dim Komm As New SqlClient.SqlCommand
        Dim DR As SqlClient.SqlDataReader = Nothing
        Dim DestRadek As Integer = 0
        Dim Dalsi_Sort As String = ""
        Try
            ' First read of the list header, for the search flag, the manual-order flag and the
            ' list name.
            Komm.CommandText = "SELECT * from a_Ciselnik_Seznam_Ciselniku where ID=" & iIDCiselnik
            Komm.Connection = NETCore.Database.Connection
            DR = Komm.ExecuteReader
            If DR.Read Then
                ' A NULL column becomes "" and Val gives 0, so a missing flag counts as off.
                If Val(DR("Hledani") & "") = 1 Then
                    Me.SerachBox = True
                Else
                    Me.SerachBox = False
                End If

                ' Manual order shows Up/Down, orders by SortIndex, clears column sorts and makes
                ' header clicks select only. Grid position then matches SortIndex, which MoveUp
                ' and MoveDown rely on.
                If Val(DR("Indiv_Razeni") & "") = 1 Then
                    UltraToolbarsManager1.Tools("Up").SharedProps.Visible = True
                    UltraToolbarsManager1.Tools("Down").SharedProps.Visible = True
                    Dalsi_Sort = " ORDER BY SortIndex "
                    Me.GrdCiselnik.DisplayLayout.Bands(0).ResetSortedColumns()
                    Me.GrdCiselnik.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.Select
                Else
                    UltraToolbarsManager1.Tools("Up").SharedProps.Visible = False
                    UltraToolbarsManager1.Tools("Down").SharedProps.Visible = False
                    Dalsi_Sort = " "
                    Me.GrdCiselnik.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
                End If

                iResponse.cn_Nazev = Trim(DR("Nazev") & "")
                Me.IFormMainBar1.Description = Trim(DR("Nazev") & "")
            End If
            ' The reader is closed before the adapter uses the same shared connection.
            NETCore.Database.Close(DR, Komm)
            ' Naplneni sloupcu datagridu
            Dim sel As String
            ' Column order is relied on elsewhere: ID is column 0 and Val_1..Val_8 are columns
            ' 1..8, indexed by position below and in InitializeLayout. Ikona is an empty
            ' placeholder for the lock image.
            sel = "Select ID,Val_1,Val_2,Val_3,Val_4,Val_5,Val_6,Val_7,Val_8 ,'' as Ikona,Locked, SortIndex from  a_Ciselnik where CiselnikID=" & iIDCiselnik
            If Me.IFormMainBar1.SearchText.Trim.Length > 0 Then
                ' Wraps the query as a derived table and keeps rows where any value column starts
                ' with the trimmed search text; for example, "Pra" matches "Praha" in Val_3.
                sel = "SELECT * FROM (" & sel & ") DTBL WHERE Val_1 like @Hledat + '%' OR Val_2 like @Hledat + '%' OR Val_3 like @Hledat + '%' OR Val_4 like @Hledat + '%' OR Val_5 like @Hledat + '%' OR Val_6 like @Hledat + '%' OR Val_7 like @Hledat + '%' OR Val_8 like @Hledat + '%' "
            End If
            ' Appended after the wrapper so the ORDER BY applies to the outer query.
            sel &= Dalsi_Sort
            Dim Adapter As SqlClient.SqlDataAdapter
            Dim ds As New DataSet()
            Adapter = New SqlClient.SqlDataAdapter(sel, NETCore.Database.Connection)
            If Me.IFormMainBar1.SearchText.Trim.Length > 0 Then
                Adapter.SelectCommand.Parameters.AddWithValue("@Hledat", Me.IFormMainBar1.SearchText.Trim)
            End If
            Adapter.Fill(ds, "Ciselnik")
            ' Binding raises InitializeLayout and InitializeRow for the new data.
            Me.GrdCiselnik.SetDataBinding(ds, "Ciselnik")
            NETCore.Database.Close(Adapter)
            ' The header row is read again, now that the grid has columns, to get Active_Count and
            ' the Pole_n captions.
            Komm.CommandText = "SELECT * from a_Ciselnik_Seznam_Ciselniku where ID=" & iIDCiselnik
            Komm.Connection = NETCore.Database.Connection
            DR = Komm.ExecuteReader
            If DR.Read Then
                DestRadek = 1
                ' Columns 1..Active_Count get captions Pole_1..Pole_n and an equal share of the
                ' grid width; the rest are hidden. For example, Active_Count 3 on a 600-pixel grid
                ' gives 200 each and hides columns 4–8. A zero or missing count hides all eight,
                ' and the division never runs.
                Do Until DestRadek > 8
                    If DestRadek <= Val(DR("Active_Count") & "") Then
                        GrdCiselnik.DisplayLayout.Bands(0).Columns(DestRadek).Header.Caption = Trim(DR("Pole_" & DestRadek) & "")
                        GrdCiselnik.DisplayLayout.Bands(0).Columns(DestRadek).Hidden = False
                        GrdCiselnik.DisplayLayout.Bands(0).Columns(DestRadek).Width = GrdCiselnik.Width / Val(DR("Active_Count") & "")
                    Else
                        GrdCiselnik.DisplayLayout.Bands(0).Columns(DestRadek).Hidden = True
                    End If
                    DestRadek = DestRadek + 1
                Loop
            End If
            ' The first row is the default; a match on iSelectedID below is also selected and made
            ' active.
            If GrdCiselnik.Rows.Count > 0 Then
                GrdCiselnik.Rows(0).Selected = True
                GrdCiselnik.Rows(0).Activate()
            End If
            If iSelectedID <> -1 Then
                For DestRadek = 0 To GrdCiselnik.Rows.Count - 1
                    ' Compared numerically through Val; the loop stops at the first matching ID.
                    If Val(GrdCiselnik.Rows(DestRadek).Cells("ID").Value) = iSelectedID Then
                        GrdCiselnik.Rows(DestRadek).Selected = True
                        GrdCiselnik.Rows(DestRadek).Activate()
                        Exit For
                    End If
                Next
            End If
            ' Refreshes the buttons and iResponse for the new selection.
            Set_Tlacitka()
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            ' Reached on success and on error, so the second reader is always closed.
            NETCore.Database.Close(DR, Komm)
        End Try

    End Sub

    Private Sub GrdCiselnik_InitializeLayout(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles GrdCiselnik.InitializeLayout
        ' Clicking any cell selects the whole row, which Set_Tlacitka and the toolbar read.
        e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        ' Column 0 is ID.
        e.Layout.Bands(0).Columns(0).Hidden = True
        e.Layout.Bands(0).Columns("Ikona").Width = 30
        e.Layout.Bands(0).Columns("Ikona").Header.Caption = ""
        e.Layout.Bands(0).Columns("Ikona").CellAppearance.ImageHAlign = Infragistics.Win.HAlign.Center
        e.Layout.Bands(0).Columns("Ikona").CellAppearance.ImageVAlign = Infragistics.Win.VAlign.Middle
        e.Layout.Bands(0).Columns("Locked").Hidden = True
        e.Layout.Bands(0).Columns("SortIndex").Hidden = True
        e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
        e.Layout.PerformAutoResizeColumns(False, Infragistics.Win.UltraWinGrid.PerformAutoSizeType.None)
    End Sub


    Private Sub GrdCiselnik_InitializeRow(sender As Object, e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles GrdCiselnik.InitializeRow
        ' Locked = 1 marks rows that show a lock icon; the same flag blocks Delete in ToolClick.
        If Val(e.Row.Cells("Locked").Value & "") = 1 Then
            e.Row.Cells("Ikona").Appearance.Image = My.Resources.Zamek_16
        End If
    End Sub


    Private Sub GrdCiselnik_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrdCiselnik.DoubleClick
        Dim ultraGrid1 As Infragistics.Win.UltraWinGrid.UltraGrid = DirectCast(sender, Infragistics.Win.UltraWinGrid.UltraGrid)
        ' The element last under the mouse; a double click on a header or empty area has no row
        ' ancestor and returns without raising the event.
        Dim element As Infragistics.Win.UIElement = ultraGrid1.DisplayLayout.UIElement.LastElementEntered
        Dim element2 As Infragistics.Win.UltraWinGrid.RowUIElement
        If TypeOf element Is Infragistics.Win.UltraWinGrid.RowUIElement Then
            element2 = CType(element, Infragistics.Win.UltraWinGrid.RowUIElement)
        Else
            element2 = CType(element.GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowUIElement)), Infragistics.Win.UltraWinGrid.RowUIElement)
            If element2 Is Nothing Then
                Return
            End If
        End If

        ' Sends the selection as of the last Set_Tlacitka call.
        RaiseEvent GrdDoubleClick(iResponse)
    End Sub
    Private Sub Set_Tlacitka()
        ' With nothing selected, Edit, Delete, Up and Down are all disabled.
        If GrdCiselnik.Selected.Rows.Count = 0 Then
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Up").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Down").SharedProps.Enabled = False
        Else
            UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
            ' Uses the first selected row's position. The first row cannot move up, and the last
            ' cannot move down; for example, with 5 rows and index 4 selected, Up is on and Down
            ' is off.
            If GrdCiselnik.Selected.Rows(0).Index = 0 Then
                UltraToolbarsManager1.Tools("Up").SharedProps.Enabled = False
                UltraToolbarsManager1.Tools("Down").SharedProps.Enabled = GrdCiselnik.Rows.Count > 1
            ElseIf GrdCiselnik.Selected.Rows(0).Index = GrdCiselnik.Rows.Count - 1 Then
                UltraToolbarsManager1.Tools("Up").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("Down").SharedProps.Enabled = False
            Else
                UltraToolbarsManager1.Tools("Up").SharedProps.Enabled = True
                UltraToolbarsManager1.Tools("Down").SharedProps.Enabled = True
            End If
        End If
        ' Only exactly one selected row fills iResponse.
        If GrdCiselnik.Selected.Rows.Count = 1 Then
            iResponse.cn_ID = Val(GrdCiselnik.Selected.Rows(0).Cells("ID").Value & "")
            iResponse.cn_Value_1 = Trim(GrdCiselnik.Selected.Rows(0).Cells("Val_1").Value & "")
            iResponse.cn_Value_2 = Trim(GrdCiselnik.Selected.Rows(0).Cells("Val_2").Value & "")
            iResponse.cn_Value_3 = Trim(GrdCiselnik.Selected.Rows(0).Cells("Val_3").Value & "")
            iResponse.cn_Value_4 = Trim(GrdCiselnik.Selected.Rows(0).Cells("Val_4").Value & "")
            iResponse.cn_Value_5 = Trim(GrdCiselnik.Selected.Rows(0).Cells("Val_5").Value & "")
            iResponse.cn_Value_6 = Trim(GrdCiselnik.Selected.Rows(0).Cells("Val_6").Value & "")
            iResponse.cn_Value_7 = Trim(GrdCiselnik.Selected.Rows(0).Cells("Val_7").Value & "")
            iResponse.cn_Value_8 = Trim(GrdCiselnik.Selected.Rows(0).Cells("Val_8").Value & "")
        Else
            iResponse.cn_ID = -1
            iResponse.cn_Value_1 = ""
            iResponse.cn_Value_2 = ""
            iResponse.cn_Value_3 = ""
            iResponse.cn_Value_4 = ""
            iResponse.cn_Value_5 = ""
            iResponse.cn_Value_6 = ""
            iResponse.cn_Value_7 = ""
            iResponse.cn_Value_8 = ""
        End If
    End Sub
    ''' <summary>
    ''' Renumbers every row 0..n-1 by grid position and swaps the selected row with the one above.
    ''' For rows A,B,C with B selected, the result is B=0, A=1, C=2. If the first row is selected,
    ''' Rows(-1) throws; the empty Catch then ends the move without saving.
    ''' </summary>
    Private Sub MoveUp()
        Dim pi As Integer
        Try
            For pi = 0 To GrdCiselnik.Rows.Count - 1
                GrdCiselnik.Rows(pi).Cells("SortIndex").Value = pi
                If GrdCiselnik.Rows(pi).Selected Then
                    GrdCiselnik.Rows(pi).Cells("SortIndex").Value = pi - 1
                    GrdCiselnik.Rows(pi - 1).Cells("SortIndex").Value = pi
                End If
            Next pi
            SaveSortIndex()
        Catch
        End Try
    End Sub


    ''' <summary>
    ''' Renumbers rows and swaps the selected row with the one below. It then skips that row, so its
    ''' new value is not renumbered back. For rows A,B,C with A selected, the result is B=0, A=1,
    ''' C=2. With the last row selected, Rows(n) throws and nothing is saved.
    ''' </summary>
    Private Sub MoveDown()
        Dim pi As Integer
        Try
            For pi = 0 To GrdCiselnik.Rows.Count - 1
                GrdCiselnik.Rows(pi).Cells("SortIndex").Value = pi
                If GrdCiselnik.Rows(pi).Selected Then
                    GrdCiselnik.Rows(pi).Cells("SortIndex").Value = pi + 1
                    GrdCiselnik.Rows(pi + 1).Cells("SortIndex").Value = pi
                    pi = pi + 1
                End If
            Next pi
            SaveSortIndex()
        Catch
        End Try

    End Sub
    ''' <summary>
    ''' Writes each row's SortIndex to its database row, one UPDATE per row keyed by ID. It then
    ''' reloads so the grid takes its order from ORDER BY SortIndex.
    ''' </summary>
    Private Sub SaveSortIndex()
        Dim Komm As New SqlClient.SqlCommand
        Dim pi As Integer
        Komm.Connection = NETCore.Database.Connection
        Try

            For pi = 0 To GrdCiselnik.Rows.Count - 1
                Komm.CommandText = "UPDATE a_Ciselnik SET SortIndex=" & Val(GrdCiselnik.Rows(pi).Cells("SortIndex").Text) & " where ID=@ID"
                Komm.Parameters.Clear()
                ' Cells(0) is the hidden ID column.
                Komm.Parameters.AddWithValue("@ID", GrdCiselnik.Rows(pi).Cells(0).Text)
                Komm.ExecuteNonQuery()
            Next pi
        Catch ex As Exception
            NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            NETCore.Database.Close(Komm)
        End Try
        ' Runs even after a failed update, so the grid shows what the database holds.
        Nacist()

    End Sub

    ''' <summary>
    ''' Keeps the buttons and iResponse in step with keyboard selection.
    ''' </summary>
    Private Sub GrdCiselnik_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles GrdCiselnik.KeyUp
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Keeps the buttons and iResponse in step with mouse selection.
    ''' </summary>
    Private Sub GrdCiselnik_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles GrdCiselnik.MouseUp
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Add and Edit reload unless the helper returns -1; Delete reloads when it returns True;
    ''' settings reload on OK. Any exception, such as Edit or Delete with nothing selected, shows
    ''' the same translated message.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(sender As Object, e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            Dim coreCiselnik As New Ciselnik
            Dim WindowAdd_Ciselnik As Add_Ciselnik
            Select Case e.Tool.Key
                Case "Add"
                    If (coreCiselnik.cn_Add_Polozka(iIDCiselnik)) <> -1 Then
                        Nacist()
                    End If
                Case "Edit"
                    If (coreCiselnik.cn_Edit_Polozka(iIDCiselnik, CInt(GrdCiselnik.Selected.Rows.Item(0).Cells("ID").Value))) <> -1 Then
                        Nacist()
                    End If
                Case "Delete"
                    ' Locked items are refused with a message and never passed to
                    ' cn_Delete_Polozka.
                    If Val(GrdCiselnik.Selected.Rows.Item(0).Cells("Locked").Value & "") = 1 Then
                        UI.MsgboxTranslated("Tato položka je systémová a nelze ji odstranit.", MsgBoxStyle.Information, Nothing, "")
                    Else
                        If coreCiselnik.cn_Delete_Polozka(CInt(GrdCiselnik.Selected.Rows.Item(0).Cells("ID").Value)) Then
                            Nacist()
                        End If
                    End If
                Case "Up"
                    MoveUp()
                Case "Down"
                    MoveDown()
                Case "Export"
                    NETCore.Exporting.DataExporter.ExportGrid(GrdCiselnik)
                Case "Seting"
                    ' Opens the settings dialog for this list. Reloading on OK makes Nacist read
                    ' the header flags and captions again.
                    WindowAdd_Ciselnik = New Add_Ciselnik(iIDCiselnik)
                    If WindowAdd_Ciselnik.ShowDialog = Windows.Forms.DialogResult.OK Then
                        Nacist()
                    End If
            End Select
        Catch
            UI.MsgboxTranslated("Není vybrána položka", MsgBoxStyle.Information, Nothing, "")
        End Try
    End Sub

    ''' <summary>
    ''' Same Add path as the toolbar button.
    ''' </summary>
    Private Sub GrdCiselnik_OnAddClick() Handles GrdCiselnik.OnAddClick
        Dim coreCiselnik As New Ciselnik
        If (coreCiselnik.cn_Add_Polozka(iIDCiselnik)) <> -1 Then
            Nacist()
        End If
    End Sub
    ''' <summary>
    ''' Closes with OK when a row is selected, and the Closing handler hands iResponse back as the
    ''' result.
    ''' </summary>
    Private Sub GrdCiselnik_OnEdit() Handles GrdCiselnik.OnEdit
        If GrdCiselnik.Selected.Rows.Count > 0 Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub IFormMainBar1_OnSearch() Handles IFormMainBar1.OnSearch
        ' Searches reload only while the search field is visible.
        If Me.IFormMainBar1.ViewSearchField = True Then
            Me.Nacist()
        End If
    End Sub

    Private Sub Get_Ciselnik_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        ' When search is off, only the toolbox is hidden; the show button and search field keep
        ' their designer settings.
        If Me.SerachBox = True Then
            Me.IFormMainBar1.ViewToolBox = True
            Me.IFormMainBar1.ViewShowButton = True
            Me.IFormMainBar1.ViewSearchField = True
        Else
            Me.IFormMainBar1.ViewToolBox = False
        End If
    End Sub
End Class
