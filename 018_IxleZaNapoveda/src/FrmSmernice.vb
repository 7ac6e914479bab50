' Shows the SMERNICE records as a four-level tree in an UltraGrid and lets the user add, edit,
' delete and print them. nacist loads each ID_Vrstva layer from 1 to 4 into its own table, links
' the tables by ID to ID_Parent and binds the DataSet. Binding raises InitializeLayout, which
' styles the four bands, and InitializeRow, which fills the computed validity column. The toolbar,
' the context menu and double-click each open frmAddRoot for layer 1 or FrmAddSmernice for layers
' 2 to 4 as a modal dialog, and call nacist again only when the dialog returns OK. Set_Tlacitka
' keeps the Edit and Delete buttons in step with the grid selection.
Imports Core.Login
Imports Infragistics.Win.UltraWinGrid
Imports Ixleza.Controls
Public Class FrmSmernice
    Inherits IForm

    ''' <summary>
    ''' Context menu that Set_SubMenu attaches to the grid; its four items repeat the toolbar's
    ''' AddRoot, Add, Edit and Delete actions and reach the mnItem_*_Click handlers through
    ''' WithEvents.
    ''' </summary>
    Private WithEvents mn As New ContextMenu
    Private WithEvents mnItem_Add As New MenuItem("Přidat")
    Private WithEvents mnItem_Delete As New MenuItem("Odebrat")
    Private WithEvents mnItem_Edit As New MenuItem("Editovat")
    Private WithEvents mnItem_AddRoot As New MenuItem("Přidat třídu")

    ''' <summary>
    ''' Rebuilds the whole tree from the database on each call; OnLoad uses it, and so does every
    ''' add, edit or delete that succeeds. Any exception is shown in a message box, and the grid
    ''' keeps the source it was bound to before.
    ''' </summary>
    Public Sub nacist()
        Try
            Dim ds As New DataSet
            Dim da As SqlClient.SqlDataAdapter
            Dim da2 As SqlClient.SqlDataAdapter
            Dim da3 As SqlClient.SqlDataAdapter
            Dim da4 As SqlClient.SqlDataAdapter
            Dim tbl1 As New DataTable("tbl1")
            Dim tbl2 As New DataTable("tbl2")
            Dim tbl3 As New DataTable("tbl3")
            Dim tbl4 As New DataTable("tbl4")

            ' Each query fetches a single layer, ordered by Kod so that siblings appear in code
            ' order under their parent. Rows whose ID_Vrstva is outside 1 to 4 are not loaded.
            Dim Sql As String = "SELECT ID, ID_Parent, ID_Vrstva, Kod, Nazev, Text, Datum, Je_Zruseno FROM SMERNICE WHERE ID_Vrstva = 1 ORDER BY Kod"
            Dim Sql2 As String = "SELECT ID, ID_Parent, ID_Vrstva, Kod, Nazev, Text, Datum, Je_Zruseno FROM SMERNICE WHERE ID_Vrstva = 2 ORDER BY Kod"
            Dim Sql3 As String = "SELECT ID, ID_Parent, ID_Vrstva, Kod, Nazev, Text, Datum, Je_Zruseno FROM SMERNICE WHERE ID_Vrstva = 3 ORDER BY Kod"
            Dim Sql4 As String = "SELECT ID, ID_Parent, ID_Vrstva, Kod, Nazev, Text, Datum, Je_Zruseno FROM SMERNICE WHERE ID_Vrstva = 4 ORDER BY Kod"

            '' pripojeni k DB 
            da = New SqlClient.SqlDataAdapter(Sql, Core.NETCore.Database.Connection)
            ' All four adapters share Core.NETCore.Database.Connection. Fill opens a closed
            ' connection for the call and closes it again, and leaves an already open one open.
            da2 = New SqlClient.SqlDataAdapter(Sql2, Core.NETCore.Database.Connection)
            da3 = New SqlClient.SqlDataAdapter(Sql3, Core.NETCore.Database.Connection)
            da4 = New SqlClient.SqlDataAdapter(Sql4, Core.NETCore.Database.Connection)
            ''
            da.Fill(tbl1)
            da2.Fill(tbl2)
            da3.Fill(tbl3)
            da4.Fill(tbl4)
            ' The tables keep their names tbl1 to tbl4, which the relation lookups below depend
            ' on.
            ds.Tables.Add(tbl1)
            ds.Tables.Add(tbl2)
            ds.Tables.Add(tbl3)
            ds.Tables.Add(tbl4)

            ' Each relation also creates a foreign-key constraint by default. If a layer-2 row has
            ' an ID_Parent that matches no layer-1 ID, Add throws and the Catch reports it. These
            ' three relations are what give the grid its Bands(1) to Bands(3).
            ds.Relations.Add("Smernice_1", ds.Tables.Item("tbl1").Columns.Item("ID"), ds.Tables.Item("tbl2").Columns.Item("ID_Parent"))
            ds.Relations.Add("Smernice_2", ds.Tables.Item("tbl2").Columns.Item("ID"), ds.Tables.Item("tbl3").Columns.Item("ID_Parent"))
            ds.Relations.Add("Smernice_3", ds.Tables.Item("tbl3").Columns.Item("ID"), ds.Tables.Item("tbl4").Columns.Item("ID_Parent"))

            ' Unbinding first forces a fresh bind, which raises InitializeLayout and InitializeRow
            ' for the new DataSet.
            DirectiveGrid.DataSource = Nothing
            DirectiveGrid.Refresh()

            DirectiveGrid.DataSource = ds
            DirectiveGrid.Refresh()

            Core.NETCore.Database.Close(da)
            Core.NETCore.Database.Close(da2)
            Core.NETCore.Database.Close(da3)
            Core.NETCore.Database.Close(da4)

            ' Runs after rebinding because the new rows replace the old selection. It enables Edit
            ' and Delete only while a row is selected.
            Set_Tlacitka()

            da = Nothing
            da2 = Nothing
            da3 = Nothing
            da4 = Nothing
            tbl1 = Nothing
            tbl2 = Nothing
            tbl3 = Nothing
            tbl4 = Nothing
            ds = Nothing
            Application.DoEvents()
        Catch ex As Exception
            UI.MsgboxTranslated("Pri nacitani formulare nastala tato chyba: " & ex.ToString, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub

    ''' <summary>
    ''' Builds the context menu once. OnLoad calls it before the first nacist.
    ''' </summary>
    Private Sub Set_SubMenu()
        mn.MenuItems.Add(mnItem_AddRoot)
        mn.MenuItems.Add(mnItem_Add)
        mn.MenuItems.Add(mnItem_Edit)
        mn.MenuItems.Add(mnItem_Delete)
        DirectiveGrid.ContextMenu = mn
    End Sub
    ''' <summary>
    ''' Runs when the grid is bound to a new source. Band n shows table tbl(n+1), that is ID_Vrstva
    ''' n+1. The code outside the first Try assumes all four bands exist.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As  _
        Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) _
        Handles DirectiveGrid.InitializeLayout

        '' Pridani vypocitaneho sloupce do Ultragridu
        Try
            ' KEY_ZRUSENO is an unbound column added to band 0 only; InitializeRow fills it for
            ' each row. The Try keeps a failure here to a message box, and the rest of the layout
            ' still runs.
            e.Layout.Bands(0).Columns.Add(
           "KEY_ZRUSENO", "Platnost")
            e.Layout.Bands(0).Columns("KEY_ZRUSENO").DataType = GetType(String)
            e.Layout.Bands(0).Columns("KEY_ZRUSENO").Hidden = False
            e.Layout.Bands(0).Columns("KEY_ZRUSENO").ProportionalResize = True
            e.Layout.Bands(0).Columns("KEY_ZRUSENO").Style = ColumnStyle.Default
        Catch ex As Exception
            UI.MsgboxTranslated(ex.ToString, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
        ''

        With e.Layout.Override
            ' A cell click selects the whole row, which the handlers rely on when they read
            ' Selected.Rows(0). A header click can sort by several columns.
            .CellClickAction = CellClickAction.RowSelect
            .HeaderClickAction = HeaderClickAction.SortMulti
            .ExpansionIndicator = Infragistics.Win.UltraWinGrid.ShowExpansionIndicator.CheckOnExpand
            .RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.AutoFixed
            .CellMultiLine = Infragistics.Win.DefaultableBoolean.True
            .RowPreviewAppearance.TextTrimming = Infragistics.Win.TextTrimming.EllipsisPath
            .RowSelectors = Infragistics.Win.DefaultableBoolean.False
        End With
        e.Layout.InterBandSpacing = 0
        e.Layout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.None
        e.Layout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.None
        e.Layout.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.None
        e.Layout.Override.RowAppearance.BackColor = Color.White
        e.Layout.Override.ActiveRowAppearance.BackColor = Color.Azure
        e.Layout.Override.ActiveRowAppearance.ForeColor = Color.Black
        e.Layout.Bands(0).ColHeadersVisible = True
        '' vrchni vrstva
        e.Layout.Bands(0).Columns("ID").Hidden = True
        ' The technical columns and the raw Text are hidden. Text is shown instead as the
        ' auto-preview under each row, up to 20 lines.
        e.Layout.Bands(0).Columns("ID_Parent").Hidden = True
        e.Layout.Bands(0).Columns("ID_Vrstva").Hidden = True
        e.Layout.Bands(0).Columns("Text").Hidden = True
        e.Layout.Bands(0).Columns("Je_Zruseno").Hidden = True
        e.Layout.Bands(0).AutoPreviewEnabled = True
        e.Layout.Bands(0).AutoPreviewField = "Text"
        e.Layout.Bands(0).AutoPreviewMaxLines = 20
        ' Captions are set only for band 0, because the nested bands hide their headers.
        e.Layout.Bands(0).Columns("Kod").Header.Caption = "Kód směrnice"
        e.Layout.Bands(0).Columns("Nazev").Header.Caption = "Název směrnice"
        e.Layout.Bands(0).Columns("Datum").Header.Caption = "Datum zavedení"

        ' Kod and Nazev are drawn large, bold and underlined only in the top layer, which sets the
        ' class rows apart from the nested directives.
        e.Layout.Bands(0).Columns("Nazev").CellAppearance.FontData.SizeInPoints = 14
        e.Layout.Bands(0).Columns("Nazev").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Bands(0).Columns("Nazev").CellAppearance.FontData.Underline = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Bands(0).Columns("Nazev").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Nazev").CellAppearance.TextVAlign = Infragistics.Win.VAlign.Middle

        e.Layout.Bands(0).Columns("Kod").CellAppearance.FontData.SizeInPoints = 14
        e.Layout.Bands(0).Columns("Kod").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Bands(0).Columns("Kod").CellAppearance.FontData.Underline = Infragistics.Win.DefaultableBoolean.True
        e.Layout.Bands(0).Columns("Kod").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
        e.Layout.Bands(0).Columns("Kod").CellAppearance.TextVAlign = Infragistics.Win.VAlign.Middle
        '-----------------------
        ''1. vnorena vrstva
        e.Layout.Bands(1).ColHeadersVisible = False
        ' Nested bands also hide Datum, so each nested row shows Kod, Nazev and the preview text.
        e.Layout.Bands(1).Columns("ID").Hidden = True
        e.Layout.Bands(1).Columns("ID_Parent").Hidden = True
        e.Layout.Bands(1).Columns("ID_Vrstva").Hidden = True
        e.Layout.Bands(1).Columns("Text").Hidden = True
        e.Layout.Bands(1).Columns("Datum").Hidden = True
        e.Layout.Bands(1).Columns("Je_Zruseno").Hidden = True
        e.Layout.Bands(1).AutoPreviewEnabled = True
        e.Layout.Bands(1).AutoPreviewField = "Text"
        e.Layout.Bands(1).AutoPreviewMaxLines = 20
        ''2. vnorena vrstva
        e.Layout.Bands(2).ColHeadersVisible = False
        ' Layer 3 follows the same rules as band 1, and so does layer 4 below.
        e.Layout.Bands(2).Columns("ID").Hidden = True
        e.Layout.Bands(2).Columns("ID_Parent").Hidden = True
        e.Layout.Bands(2).Columns("ID_Vrstva").Hidden = True
        e.Layout.Bands(2).Columns("Text").Hidden = True
        e.Layout.Bands(2).Columns("Datum").Hidden = True
        e.Layout.Bands(2).Columns("Je_Zruseno").Hidden = True
        e.Layout.Bands(2).AutoPreviewEnabled = True
        e.Layout.Bands(2).AutoPreviewField = "Text"
        e.Layout.Bands(2).AutoPreviewMaxLines = 20

        ''3. vnorena vrstva
        e.Layout.Bands(3).ColHeadersVisible = False
        e.Layout.Bands(3).Columns("ID").Hidden = True
        e.Layout.Bands(3).Columns("ID_Parent").Hidden = True
        e.Layout.Bands(3).Columns("ID_Vrstva").Hidden = True
        e.Layout.Bands(3).Columns("Text").Hidden = True
        e.Layout.Bands(3).Columns("Datum").Hidden = True
        e.Layout.Bands(3).Columns("Je_Zruseno").Hidden = True
        e.Layout.Bands(3).AutoPreviewEnabled = True
        e.Layout.Bands(3).AutoPreviewField = "Text"
        e.Layout.Bands(3).AutoPreviewMaxLines = 20

        ' Widths are percentages of the grid width at bind time. For example, a width of 1000
        ' gives Kod 70, Nazev 630 and Datum 150, or 85 percent in total. They are recalculated
        ' only when InitializeLayout runs again.
        e.Layout.Bands(0).Columns("Kod").Width = CInt((DirectiveGrid.Width / 100) * 7)
        e.Layout.Bands(0).Columns("Nazev").Width = CInt((DirectiveGrid.Width / 100) * 63)
        e.Layout.Bands(0).Columns("Datum").Width = CInt((DirectiveGrid.Width / 100) * 15)

        ' The same percentages are applied to each nested band. Datum is hidden there, so only the
        ' Kod and Nazev widths show.
        e.Layout.Bands(1).Columns("Kod").Width = CInt((DirectiveGrid.Width / 100) * 7)
        e.Layout.Bands(1).Columns("Nazev").Width = CInt((DirectiveGrid.Width / 100) * 63)
        e.Layout.Bands(1).Columns("Datum").Width = CInt((DirectiveGrid.Width / 100) * 15)

        e.Layout.Bands(2).Columns("Kod").Width = CInt((DirectiveGrid.Width / 100) * 7)
        e.Layout.Bands(2).Columns("Nazev").Width = CInt((DirectiveGrid.Width / 100) * 63)
        e.Layout.Bands(2).Columns("Datum").Width = CInt((DirectiveGrid.Width / 100) * 15)

        e.Layout.Bands(3).Columns("Kod").Width = CInt((DirectiveGrid.Width / 100) * 7)
        e.Layout.Bands(3).Columns("Nazev").Width = CInt((DirectiveGrid.Width / 100) * 63)
        e.Layout.Bands(3).Columns("Datum").Width = CInt((DirectiveGrid.Width / 100) * 15)
    End Sub
    ''' <summary>
    ''' Gives each row a 60-pixel height and the image from Img, and expands it, so the whole tree
    ''' appears open after every reload.
    ''' </summary>
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles DirectiveGrid.InitializeRow
        e.Row.Height = 60
        e.Row.Appearance.Image = Img.Image
        e.Row.ExpandAll()
        e.Row.Expanded = True
        '' Dopocitani pole KEY_ZRUSENO
        Try
            ' Je_Zruseno is read through Val. A missing or non-numeric value reads as 0, so the
            ' row shows "Platná" on white; a value of 1 shows "Neplatná" on pink. Only band 0 has
            ' KEY_ZRUSENO. For nested rows the cell lookup throws, and the empty Catch swallows
            ' it, so those rows get neither the label nor the colour.
            If Val(e.Row.Cells("Je_Zruseno").Value & "") = 0 Then
                e.Row.Cells("KEY_ZRUSENO").Value = "Platná"
                e.Row.Appearance.BackColor = Color.White
            Else
                e.Row.Cells("KEY_ZRUSENO").Value = "Neplatná"
                e.Row.Appearance.BackColor = Color.LightPink
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Dispatches on the clicked button's Tag. An exception from any branch except Tisk reaches the
    ''' outer Catch and is shown as a message.
    ''' </summary>
    Private Sub ToolBar1_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles ToolBar1.ButtonClick
        Try
            ' The supervisor check guards every button, including Tisk.
            If Not Core.CurrentConnection.mdCurrent.User.IsSupervisor Then
                UI.MsgboxTranslated("Namáte potřebné oprávnění.", MsgBoxStyle.Information, Nothing, "")
                Exit Sub
            End If

            Dim Key As String = CStr(e.Button.Tag)
            Select Case Key
                Case "AddRoot"
                    Dim frm_camo As frmAddRoot
                    frm_camo = New frmAddRoot
                    ' The new record's ID comes from NewID before the dialog opens and is handed
                    ' over in Tag. Every property is set before Nacist, and only after that is the
                    ' dialog shown.
                    frm_camo.Tag = Core.NETCore.Database.NewID("SMERNICE") '''' pridani noveho ID
                    frm_camo.AddNewMode = True
                    frm_camo.Nacist()
                    If frm_camo.ShowDialog = DialogResult.OK Then
                        nacist()
                    End If

                Case "Add"
                    Dim frm_camo As FrmAddSmernice
                    frm_camo = New FrmAddSmernice
                    frm_camo.Tag = Core.NETCore.Database.NewID("SMERNICE") '''' pridani noveho ID
                    frm_camo.AddNewMode = True
                    ' Uses the first selected row as the parent. Set_Tlacitka does not toggle this
                    ' button, so with no selection Rows(0) throws and the outer Catch shows the
                    ' error.
                    frm_camo.p_Parent = DirectiveGrid.Selected.Rows(0).Cells("ID").Value
                    Dim v As Integer
                    ' The child goes one layer below its parent. A parent on layer 3 gives 4,
                    ' which is accepted; a parent on layer 4 gives 5, which is refused, because
                    ' nacist loads only four layers.
                    v = DirectiveGrid.Selected.Rows(0).Cells("ID_Vrstva").Value + 1
                    If v > 4 Then
                        UI.MsgboxTranslated("Pro tuto směrnici již nelze přidat podsměrnici...", MsgBoxStyle.Information, Nothing, "")
                        Exit Sub
                    Else
                        frm_camo.Layer = v
                    End If
                    frm_camo.Nacist()
                    If frm_camo.ShowDialog = DialogResult.OK Then
                        nacist()
                    End If
                Case "Edit"
                    ' Layers above 1 are edited in FrmAddSmernice with their own ID and layer;
                    ' layer-1 classes are edited in frmAddRoot.
                    If DirectiveGrid.Selected.Rows(0).Cells("ID_Vrstva").Value > 1 Then
                        Dim frm_SMERNICE_UPR_PODS As FrmAddSmernice
                        frm_SMERNICE_UPR_PODS = New FrmAddSmernice
                        frm_SMERNICE_UPR_PODS.Tag = DirectiveGrid.Selected.Rows(0).Cells("ID").Value
                        frm_SMERNICE_UPR_PODS.AddNewMode = False
                        frm_SMERNICE_UPR_PODS.p_Parent = DirectiveGrid.Selected.Rows(0).Cells("ID").Value
                        frm_SMERNICE_UPR_PODS.Layer = DirectiveGrid.Selected.Rows(0).Cells("ID_Vrstva").Value
                        frm_SMERNICE_UPR_PODS.Nacist()
                        If frm_SMERNICE_UPR_PODS.ShowDialog = DialogResult.OK Then
                            nacist()
                        End If
                    Else
                        Dim frm_upr_trida As frmAddRoot
                        frm_upr_trida = New frmAddRoot
                        frm_upr_trida.Tag = DirectiveGrid.Selected.Rows(0).Cells("ID").Value
                        frm_upr_trida.AddNewMode = False
                        frm_upr_trida.Nacist()
                        If frm_upr_trida.ShowDialog = DialogResult.OK Then
                            nacist()
                        End If
                    End If

                Case "Delete"
                    ' Reloads only when DeleteRecord returns True.
                    If Core.NETCore.Database.DeleteRecord("SMERNICE", DirectiveGrid.Selected.Rows(0).Cells("ID").Value, True, "") Then
                        nacist()
                    End If
                Case "Tisk"
                    Try

                        ' Printing is independent of the selection; the print form gets -1 in Tag.
                        Dim frm As New Tisk_Smernice
                        frm.Tag = -1
                        frm.Nacist()
                        frm.ShowDialog()
                    Catch ex As Exception
                        UI.MsgboxTranslated("Chyba pred tiskem: " & ex.ToString, MsgBoxStyle.OkOnly, Nothing, "")
                    End Try

            End Select
        Catch ex As Exception
            ' Err.Description holds the message of the exception caught here.
            UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub
    ''' <summary>
    ''' Edit and Delete need a selected row; Add and AddRoot are not changed here.
    ''' </summary>
    Private Sub Set_Tlacitka()
        If DirectiveGrid.Selected.Rows.Count > 0 Then
            tb_Delete.Enabled = True
            tb_Edit.Enabled = True

        Else
            tb_Delete.Enabled = False
            tb_Edit.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Keyboard and mouse are the two ways the selection changes, so both refresh the button state.
    ''' </summary>
    Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DirectiveGrid.KeyDown
        Set_Tlacitka()
    End Sub
    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DirectiveGrid.MouseUp
        Set_Tlacitka()
    End Sub
    ''' <summary>
    ''' Mirrors the toolbar Add, but returns quietly when no row is selected, and it needs no
    ''' permission check of its own.
    ''' </summary>
    Private Sub mnItem_Add_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnItem_Add.Click
        If DirectiveGrid.Selected.Rows.Count = 0 Then Exit Sub
        Dim v As Integer
        Dim frm_camo As New FrmAddSmernice
        frm_camo.Tag = Core.NETCore.Database.NewID("SMERNICE") '''' pridani noveho ID
        frm_camo.AddNewMode = True
        frm_camo.p_Parent = DirectiveGrid.Selected.Rows(0).Cells("ID").Value
        v = DirectiveGrid.Selected.Rows(0).Cells("ID_Vrstva").Value + 1
        If v > 4 Then
            UI.MsgboxTranslated("Pro tuto směrnici již nelze přidat podsměrnici...", MsgBoxStyle.Information, Nothing, "")
            Exit Sub
        Else
            frm_camo.Layer = v
        End If
        frm_camo.Nacist()
        If frm_camo.ShowDialog = DialogResult.OK Then
            nacist()
        End If
    End Sub
    ''' <summary>
    ''' Adding a top-level class needs no selection, so there is no guard here.
    ''' </summary>
    Private Sub mnItem_AddRoot_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnItem_AddRoot.Click
        Dim frm_camo As frmAddRoot
        frm_camo = New frmAddRoot
        frm_camo.Tag = Core.NETCore.Database.NewID("SMERNICE") '''' pridani noveho ID
        frm_camo.AddNewMode = True
        frm_camo.Nacist()
        If frm_camo.ShowDialog = DialogResult.OK Then
            nacist()
        End If
    End Sub
    Private Sub mnItem_Delete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnItem_Delete.Click
        If DirectiveGrid.Selected.Rows.Count = 0 Then Exit Sub
        ' Passes a confirmation question to DeleteRecord, and reloads only when the delete reports
        ' success.
        If Core.NETCore.Database.DeleteRecord("SMERNICE", DirectiveGrid.Selected.Rows(0).Cells("ID").Value, True, "Opravdu odstranit vybranou směrnici?") Then
            nacist()
        End If
    End Sub

    ''' <summary>
    ''' Same dispatch as the toolbar Edit. Each branch reports its own failure with a fixed message
    ''' instead of the exception text.
    ''' </summary>
    Private Sub mnItem_Edit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnItem_Edit.Click
        If DirectiveGrid.Selected.Rows.Count = 0 Then Exit Sub
        If DirectiveGrid.Selected.Rows(0).Cells("ID_Vrstva").Value > 1 Then
            Try
                Dim frm_SMERNICE_UPR_PODS As FrmAddSmernice
                frm_SMERNICE_UPR_PODS = New FrmAddSmernice
                frm_SMERNICE_UPR_PODS.Tag = DirectiveGrid.Selected.Rows(0).Cells("ID").Value
                frm_SMERNICE_UPR_PODS.AddNewMode = False
                frm_SMERNICE_UPR_PODS.p_Parent = DirectiveGrid.Selected.Rows(0).Cells("ID").Value
                frm_SMERNICE_UPR_PODS.Layer = DirectiveGrid.Selected.Rows(0).Cells("ID_Vrstva").Value
                frm_SMERNICE_UPR_PODS.Nacist()
                If frm_SMERNICE_UPR_PODS.ShowDialog = DialogResult.OK Then
                    nacist()
                End If
            Catch ex As Exception
                UI.MsgboxTranslated("Nastala chyba pri nacitani informaci pro editaci Tridy", MsgBoxStyle.OkOnly, Nothing, "")
            End Try
        Else
            Try
                Dim frm_upr_trida As frmAddRoot
                frm_upr_trida = New frmAddRoot
                frm_upr_trida.Tag = DirectiveGrid.Selected.Rows(0).Cells("ID").Value
                frm_upr_trida.AddNewMode = False
                frm_upr_trida.Nacist()
                If frm_upr_trida.ShowDialog = DialogResult.OK Then
                    nacist()
                End If
            Catch ex As Exception
                UI.MsgboxTranslated("Nastala chyba pri nacitani informaci pro editaci Tridy", MsgBoxStyle.OkOnly, Nothing, "")
            End Try

        End If
    End Sub

    ''' <summary>
    ''' The context menu is built before the first load, so it is attached by the time the grid
    ''' shows data.
    ''' </summary>
    Protected Overrides Sub OnLoad(ByVal e As EventArgs)
        Set_SubMenu()
        nacist()
    End Sub
    
    ''' <summary>
    ''' Acts on the row under the mouse, not on Selected.Rows, so a double-click on an unselected
    ''' row still opens that row.
    ''' </summary>
    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DirectiveGrid.DoubleClick
        Dim grid As UltraGrid = DirectCast(sender, UltraGrid)
        ' LastElementEntered is the innermost UI element the pointer last entered, usually a cell
        ' rather than the row itself.
        Dim el As Infragistics.Win.UIElement = grid.DisplayLayout.UIElement.LastElementEntered
        Dim row As RowUIElement
        If TypeOf (el) Is RowUIElement Then
            row = CType(el, RowUIElement)
        Else
            ' possibly user clicked on a cell (CellUIElementBase), so check ancestry:
            row = CType(el.GetAncestor(GetType(RowUIElement)), RowUIElement)
            ' A double-click on a header or on empty space has no row ancestor, so nothing opens.
            If row Is Nothing Then Exit Sub
        End If
        ' The same layer rule as Edit: layers 2 to 4 go to FrmAddSmernice and layer 1 goes to
        ' frmAddRoot.
        If row.Row.Cells("ID_Vrstva").Value > 1 Then
            Dim frm_SMERNICE_UPR_PODS As FrmAddSmernice
            frm_SMERNICE_UPR_PODS = New FrmAddSmernice
            frm_SMERNICE_UPR_PODS.Tag = row.Row.Cells("ID").Value
            frm_SMERNICE_UPR_PODS.AddNewMode = False
            frm_SMERNICE_UPR_PODS.p_Parent = row.Row.Cells("ID").Value
            frm_SMERNICE_UPR_PODS.Layer = row.Row.Cells("ID_Vrstva").Value
            frm_SMERNICE_UPR_PODS.Nacist()
            If frm_SMERNICE_UPR_PODS.ShowDialog = DialogResult.OK Then
                nacist()
            End If
        Else
            Dim frm_upr_trida As frmAddRoot
            frm_upr_trida = New frmAddRoot
            frm_upr_trida.Tag = row.Row.Cells("ID").Value
            frm_upr_trida.AddNewMode = False
            frm_upr_trida.Nacist()
            If frm_upr_trida.ShowDialog = DialogResult.OK Then
                nacist()
            End If
        End If
    End Sub
End Class
