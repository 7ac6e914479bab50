' Shows the INVENTURA_MP rows of one inventory in the Grd grid, narrowed by the AxFindBar1 text,
' and lets the user add, edit, delete, export and reload them from the toolbar. Nacist is the
' single reload path: it builds the query, optionally wraps it in a filter, always wraps it in an
' ordering, fills a DataSet, rebinds Grd and then calls Set_Tlacitka. iIDInventura is the state
' that every query and dialog shares, so it has to be set before loading. Grid events style the
' layout and the rows, and mouse and key input re-evaluate the toolbar state and raise
' event_OnEdit.
Imports Core.NETCore.UI
Imports ADODB
Imports Infragistics.Win.UltraWinGrid

Public Class Inventura_SeznamMP
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Raised only from Set_Tlacitka, so it fires after every load and after each mouse or key
    ''' release on the grid. It carries Grd.Rows.Count, the total number of rows, not the number of
    ''' selected rows.
    ''' </summary>
    Public Event event_OnEdit(ByVal ItemsCount As Integer)

    ''' <summary>
    ''' Stays -1 until it is set, and a load in that state filters on ID_Inventura = -1.
    ''' </summary>
    Private iIDInventura As Integer = -1

    ''' <summary>
    ''' The setter only stores the ID and does not reload. Nacist(ID) stores the ID and reloads.
    ''' </summary>
    Public Property IDInventura() As Integer
        Get
            Return iIDInventura
        End Get
        Set(ByVal Value As Integer)
            iIDInventura = Value
        End Set

    End Property
    ''' <summary>
    ''' Stores the ID, rebuilds the binding, then forces the grid rows to re-fetch their data with
    ''' ReloadData.
    ''' </summary>
    Public Sub Nacist(ByVal IDInventura As Integer)
        iIDInventura = IDInventura
        Nacist()
        Grd.Rows.Refresh(RefreshRow.ReloadData)
    End Sub

    Private Sub Nacist()

        Try

            Dim SQLQuaery, sw_where As String
            ' The LEFT JOINs keep inventory rows that have no matching product or group. The
            ' product join only considers SKLAD_Produkty rows with ID_Level=2. A row with
            ' ID_Produkt = -1 gets IsErr = 1 and an error marker in place of the product code.
            ' Stav maps ID_Stav: NULL or -1 gives 'Neprovedeno', 1 gives 'PROVEDENO', 3 gives the
            ' error text, and any other value gives NULL.
            SQLQuaery = "" & _
                        "SELECT " & _
                        "     INVENTURA_MP.ID, " & _
                        "             INVENTURA_MP.ID_Inventura, " & _
                        "           INVENTURA_MP.ID_Produkt, " & _
                        "           INVENTURA_MP.ID_Stav, " & _
                        "           CASE WHEN INVENTURA_MP.ID_Produkt = -1 THEN 1 ELSE 0 END as IsErr , " & _
                        "           CASE WHEN INVENTURA_MP.ID_Produkt = -1 THEN '" + Chr(60) + "chyba" + Chr(62) + "' ELSE Produkty.Kod_Zbozi END as Kod_Produktu, " & _
                        "           std_Produkty.Kod_Zbozi as Kod_Skupiny, " & _
                        "           std_Produkty.Nazev_Polozky ," & _
                        "           INVENTURA_MP.Mnozstvi," & _
                        "           INVENTURA_MP.Cena_MJ," & _
                        "           INVENTURA_MP.Cena_Celkem," & _
                        "           INVENTURA_MP.Poznamka," & _
                        "           CASE WHEN isnull(ID_Stav,-1)=-1 THEN 'Neprovedeno' WHEN isnull(ID_Stav,-1)=1 THEN 'PROVEDENO' WHEN isnull(ID_Stav,-1)=3 THEN 'Chyba při provádění' END as Stav" & _
                        " FROM " & _
                        "      INVENTURA_MP " & _
                        "           LEFT JOIN " & _
                        "           (SELECT * FROM SKLAD_Produkty with (nolock) where ID_Level=2) as Produkty " & _
                        "            ON INVENTURA_MP.ID_Produkt=Produkty.ID" & _
                        "           LEFT JOIN " & _
                        "           std_Produkty " & _
                        "           ON INVENTURA_MP.ID_Skupina= std_Produkty.ID" & _
                        " WHERE " & _
                        "      INVENTURA_MP.ID_Inventura=" & iIDInventura

            ' The filter wraps the query instead of extending its WHERE, because Kod_Produktu and
            ' Kod_Skupiny are aliases that can only be referenced outside the inner SELECT. The
            ' check uses trimmed text, so a search of blanks only means no filter.
            If Trim(Me.AxFindBar1.FindedText) <> "" Then

                sw_where = " WHERE Kod_Produktu like @FindedText OR Kod_Skupiny like @FindedText"
                SQLQuaery = "SELECT * from (" & SQLQuaery & ") DTBLTEXT " & sw_where
            End If

            ' The ordering is the outermost wrapper, so the highest ID is listed first whether or
            ' not a filter is applied.
            SQLQuaery = "SELECT * from (" & SQLQuaery & ") DTBLORDER ORDER BY ID Desc "

            Dim ds As New DataSet
            Dim da As New SqlClient.SqlDataAdapter(SQLQuaery, Core.NETCore.Database.Connection)
            If Trim(Me.AxFindBar1.FindedText) <> "" Then
                ' The parameter is added under the same condition as sw_where, so the SQL and its
                ' parameters stay in step. One parameter serves both LIKE uses. For example,
                ' typing AB binds "%AB%", which matches any code containing AB. The untrimmed text
                ' is what gets bound.
                da.SelectCommand.Parameters.AddWithValue("@FindedText", "%" & Me.AxFindBar1.FindedText & "%")
            End If

            ' The table name "Tbl" has to match the data member passed to SetDataBinding.
            da.Fill(ds, "Tbl")
            Grd.SetDataBinding(ds, "Tbl")

            ' Runs after rebinding, so the tool state and the event's row count reflect the new
            ' rows.
            Set_Tlacitka()
            Core.NETCore.Database.Close(da)
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try


    End Sub
    ''' <summary>
    ''' Styles the grid whenever its layout is initialised. Any exception is swallowed, so a missing
    ''' column name silently skips the steps after it.
    ''' </summary>
    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try

            e.Layout.Override.CellClickAction = CellClickAction.RowSelect
            e.Layout.Override.DefaultRowHeight = 4
            e.Layout.Override.RowSizing = RowSizing.Free
            e.Layout.Grid.Height = 0
            e.Layout.Override.CellSpacing = 0
            e.Layout.Override.CellPadding = 0
            e.Layout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.False
            e.Layout.Bands(0).ColHeaderLines = 2
            e.Layout.Override.HeaderAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            e.Layout.Bands(0).ColHeadersVisible = True
            e.Layout.Bands(0).Override.RowAppearance.BorderColor = System.Drawing.Color.LightGray
            e.Layout.Bands(0).Override.CellAppearance.BorderColor = System.Drawing.Color.LightGray
            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

            ' Columns 0 to 4 are hidden by position, and that relies on the SELECT order: ID,
            ' ID_Inventura, ID_Produkt, ID_Stav, IsErr. Reordering the query would hide different
            ' columns.
            Grd.DisplayLayout.Bands(0).Columns(0).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(1).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(2).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(3).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns(4).Hidden = True
            Grd.DisplayLayout.Bands(0).Columns("Poznamka").Hidden = True

            ' The CR LF pairs split each caption over two lines, matching ColHeaderLines = 2 set
            ' above.
            e.Layout.Bands(0).Columns("Kod_Produktu").Header.Caption = "Skladové" & Chr(13) & Chr(10) & "číslo"
            e.Layout.Bands(0).Columns("Kod_Skupiny").Header.Caption = "Číslo skupiny" & Chr(13) & Chr(10) & "(kat. číslo)"
            e.Layout.Bands(0).Columns("Mnozstvi").Header.Caption = "Množství" & Chr(13) & Chr(10) & "MJ"
            e.Layout.Bands(0).Columns("Cena_Celkem").Header.Caption = "Cena" & Chr(13) & Chr(10) & "celkem"
            e.Layout.Bands(0).Columns("Poznamka").Header.Caption = "Poznámka"
            e.Layout.Bands(0).Columns("Stav").Header.Caption = "Stav"
            e.Layout.Bands(0).Columns("Cena_MJ").Header.Caption = "Cena" & Chr(13) & Chr(10) & "MJ"

            e.Layout.Bands(0).Columns("Mnozstvi").Format = "#0"

            e.Layout.Bands(0).Columns("Poznamka").Format = ""
            e.Layout.Bands(0).Columns("Stav").Format = ""

            e.Layout.Bands(0).Columns("Cena_MJ").Format = "# ### ##0.00"
            e.Layout.Bands(0).Columns("Cena_Celkem").Format = "# ### ##0.00"

            e.Layout.Bands(0).Columns("Mnozstvi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right


            e.Layout.Bands(0).Columns("Cena_MJ").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Layout.Bands(0).Columns("Cena_Celkem").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Layout.Bands(0).Columns("Poznamka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left

            e.Layout.Bands(0).Columns("Kod_Produktu").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            e.Layout.Bands(0).Columns("Kod_Produktu").CellAppearance.FontData.Name = "Arial"
            Me.Grd.DisplayLayout.Bands(0).Columns("Mnozstvi").CellAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            Me.Grd.DisplayLayout.Bands(0).Columns("Mnozstvi").CellAppearance.FontData.Name = "Arial"

            Me.AxFindBar1.LoadVzhled(Me.Grd, "INVENTURA_PODPOLOZKA_CLENENI-SDGFDSFG546dd4-465456-SDFGS")

            ' The summaries are cleared first so that a repeated layout initialisation does not
            ' add a second sum.
            Grd.DisplayLayout.Bands(0).Summaries.Clear()
            ' Totals Cena_Celkem under its own column, with the same number format as its cells
            ' and no footer caption.
            Grd.DisplayLayout.Bands(0).Summaries.Add("1", SummaryType.Sum, Grd.DisplayLayout.Bands(0).Columns("Cena_Celkem"), SummaryPosition.UseSummaryPositionColumn)

            Grd.DisplayLayout.Bands(0).Summaries.Item(0).Appearance.TextHAlign = Infragistics.Win.HAlign.Right

            Grd.DisplayLayout.Bands(0).Summaries.Item(0).DisplayFormat = "{0:# ### ##0.00}"
            Grd.DisplayLayout.Bands(0).Override.SummaryFooterCaptionVisible = Infragistics.Win.DefaultableBoolean.False

            ' Poznamka is hidden as a column but appears as a one-line preview under each row.
            e.Layout.Bands(0).AutoPreviewField = "Poznamka"
            e.Layout.Bands(0).AutoPreviewEnabled = True
            e.Layout.Bands(0).AutoPreviewMaxLines = 1
            e.Layout.Bands(0).Override.RowPreviewAppearance.ForeColor = Color.SteelBlue
            e.Layout.Bands(0).Override.RowPreviewAppearance.BackColor = Color.White

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Colours the product code crimson for rows whose IsErr is 1. Appending "" turns a DBNull
    ''' value into an empty string, which Val reads as 0, so such a row is not marked.
    ''' </summary>
    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try
            If Val(e.Row.Cells("IsErr").Value & "") = 1 Then
                e.Row.Cells("Kod_Produktu").Appearance.ForeColor = Color.Crimson
            End If

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' A click can change the selection, so the Edit and Delete tool state is recomputed.
    ''' </summary>
    Private Sub grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Set_Tlacitka()
    End Sub


    ''' <summary>
    ''' Keyboard navigation can change the selection, so the tool state is recomputed.
    ''' </summary>
    Private Sub grd_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyUp
        Set_Tlacitka()
    End Sub

    ''' <summary>
    ''' Enables Edit and Delete only while at least one row is selected, then notifies listeners of
    ''' the total row count.
    ''' </summary>
    Private Sub Set_Tlacitka()

        If Grd.Selected.Rows.Count = 0 Then
            Me.UltraToolbarsManager1.Tools.Item("Edit").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools.Item("Delete").SharedProps.Enabled = False
        Else
            Me.UltraToolbarsManager1.Tools.Item("Edit").SharedProps.Enabled = True
            Me.UltraToolbarsManager1.Tools.Item("Delete").SharedProps.Enabled = True
        End If
        RaiseEvent event_OnEdit(Grd.Rows.Count)

    End Sub

    ''' <summary>
    ''' Opens the editor only when the double-click landed on a row or inside one. Header or
    ''' blank-area clicks return early. Edit works on the first selected row rather than on the
    ''' element found here, and it relies on the RowSelect click action having selected that row.
    ''' </summary>
    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick

        Dim activeGrid As UltraGrid = CType(sender, UltraGrid)
        Dim area As Infragistics.Win.UIElement = activeGrid.DisplayLayout.UIElement.LastElementEntered
        Dim row As RowUIElement

        Dim searchRow = TypeOf area Is RowUIElement
        If searchRow Then
            row = CType(area, RowUIElement)
        Else
            row = CType(area.GetAncestor(GetType(RowUIElement)), RowUIElement)
            If row Is Nothing Then
                Return
            End If
        End If
        Edit()


    End Sub

    ''' <summary>
    ''' Passes a freshly generated INVENTURA_MP ID and the current inventory to the dialog. OK
    ''' reloads the grid. Retry reloads and then calls Add again, so each Retry opens another dialog
    ''' with another new ID.
    ''' </summary>
    Private Sub Add()

        Dim f As New Add_PolozkaMP_Cleneni(Core.NETCore.Database.NewID("INVENTURA_MP"), iIDInventura, True, False)
        If f.ShowDialog() = DialogResult.OK Then
            Nacist()
        End If
        If f.DialogResult = DialogResult.Retry Then
            Nacist()
            Add()
        End If

    End Sub

    ''' <summary>
    ''' Edits the first selected row by its ID, and isOnlyOneItem is always False. Any exception,
    ''' including one from having no selected row, is shown as a message box with Err.Description.
    ''' </summary>
    Private Sub Edit()
        Try

            Dim isOnlyOneItem As Boolean = False

            ' f is typed Object, so ShowDialog is resolved late-bound at run time.
            Dim f = New Object
            f = New Add_PolozkaMP_Cleneni(Grd.Selected.Rows(0).Cells("ID").Value, iIDInventura, False, isOnlyOneItem)

            If f.ShowDialog() = DialogResult.OK Then
                Nacist()
            End If

        Catch ex As Exception
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description)
        End Try

    End Sub
    ''' <summary>
    ''' Asks for confirmation, then deletes each selected row with its own DELETE statement.
    ''' </summary>
    Private Sub Delete()
        If Ixleza.Controls.UI.MsgboxTranslated("Opravdu si přejete odstranit vybrané položky?", vbYesNo) <> vbYes Then

            Exit Sub
        End If
        Try
            Dim i As Integer
            For i = 0 To Grd.Selected.Rows.Count - 1
                ' Rows with ID_Stav 1 are reported and skipped, and GoTo no_del moves on to the
                ' next selected row.
                If Val(Grd.Selected.Rows(i).Cells("ID_Stav").Value & "") = 1 Then
                    Ixleza.Controls.UI.MsgboxTranslated("Položka : " & Grd.Selected.Rows(i).Cells("Kod_Produktu").Value & " je již zpracována a nelze ji odstranit.", MsgBoxStyle.Information)
                    GoTo no_del
                End If
                Dim rs2 As New Recordset
                ' Recordset.Open is used only to execute the DELETE, and the ID passes through Val
                ' so that only a number reaches the SQL.
                rs2.Open("DELETE INVENTURA_MP where ID=" & Val(Grd.Selected.Rows(i).Cells("ID").Value), ActiveConnection:=Core.CurrentConnection.mdCurrent.ADO, CursorType:=CursorTypeEnum.adOpenDynamic, LockType:=LockTypeEnum.adLockBatchOptimistic)
                rs2 = Nothing
no_del:
            Next

            ' Reloads once after the loop. If an exception occurs, the remaining rows are not
            ' deleted, rows already deleted stay deleted, and this reload does not run.
            Nacist()
        Catch ex As Exception
            Ixleza.Controls.UI.MsgboxTranslated("Chyba při odstaňování položky : " & Err.Description, MsgBoxStyle.Exclamation)
        End Try
    End Sub


    ''' <summary>
    ''' Calls the same Edit action as the toolbar's Edit tool.
    ''' </summary>
    Private Sub mn_Edit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Edit()
    End Sub

    Private Sub mn_Delete_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Delete()
    End Sub

    Private Sub mn_Refresh_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Nacist()
    End Sub

    ''' <summary>
    ''' Dispatches toolbar tools by key, and keys with no matching Case are ignored. Navrhar gets
    ''' the current inventory ID and triggers a reload only on OK. Exceptions that escape the called
    ''' actions go to ErrorHandler.
    ''' </summary>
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
                    Core.NETCore.Exporting.DataExporter.ExportGrid(Grd)
                Case "Aktualizovat"
                    Nacist()
                Case "Navrhar"
                    Dim f As New Navrhar(iIDInventura)
                    If f.ShowDialog() = DialogResult.OK Then Nacist()
            End Select
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub

    ''' <summary>
    ''' Search runs a full reload, because Nacist reads the find bar text itself.
    ''' </summary>
    Private Sub AxFindBar1_Find(ByVal e As Core.AXFindBar.FindEventRaiseBy) Handles AxFindBar1.Find
        Nacist()
    End Sub
 
End Class
