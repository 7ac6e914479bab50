' Shows the items of one supplier shipment in a read-only grid, joining each item to its product,
' its reason and its source document, with an optional text filter taken from the find bar. Nacist
' builds the query, binds the result to the grid, locks every column and refreshes the toolbar
' state. The grid layout handler depends on the column names and order that query produces. Add,
' Edit and Delete open an item dialog or delete through SupplierShipmentManager, then reload
' through Nacist. Both public IDs must be set before the first Nacist call.
Imports Core
Imports Core.NETCore.Database
Imports Core.NETCore.UI
Imports Ixleza.Controls.UI

Partial Public Class Zasilky_Dodavatel_Polozky_Zbozi
    ''' <summary>
    ''' Concatenated straight into the WHERE clause of Nacist; left at -1, the query returns only
    ''' items whose ID_Zasilka is -1.
    ''' </summary>
    Public iIDZasilka As Integer = -1
    ''' <summary>
    ''' Used only as an argument to the item dialog in Add and Edit; the query does not filter on
    ''' it.
    ''' </summary>
    Public iIDDodavatel As Integer = -1

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Any failure goes to ErrorHandler and leaves the previous binding in place.
    ''' </summary>
    Public Sub Nacist()
        Try
            Dim s As String
            s = "SELECT      	ZASILKY_DODAVATEL_Polozky.ID, 	            ZASILKY_DODAVATEL_Polozky.ID_Zasilka, 	            ZASILKY_DODAVATEL_Polozky.ID_Produkt, 	            std_Produkty.Kod_Zbozi,                std_Produkty.Nazev_Polozky , 	            ZASILKY_DODAVATEL_Polozky.Cizi_Kod, 	            ZASILKY_DODAVATEL_Polozky.Cizi_Nazev, 	            ZASILKY_DODAVATEL_Polozky.Mnozstvi, 	            ZASILKY_DODAVATEL_Polozky.MJ,                ZASILKY_DODAVATEL_CIS_TypyPolozek.Nazev as Duvod,                ZASILKY_DODAVATEL_Polozky.Balik ,                DOKLADY.Cislo_Dokladu ,                DOKLADY.Datum , 	            ZASILKY_DODAVATEL_Polozky.Poznamka" & _
                 " FROM           ZASILKY_DODAVATEL_Polozky                LEFT OUTER JOIN                std_Produkty ON ZASILKY_DODAVATEL_Polozky.ID_Produkt=std_Produkty.ID                LEFT OUTER JOIN                ZASILKY_DODAVATEL_CIS_TypyPolozek ON ZASILKY_DODAVATEL_Polozky.ID_Duvod=ZASILKY_DODAVATEL_CIS_TypyPolozek.ID                LEFT OUTER JOIN                DOKLADY ON ZASILKY_DODAVATEL_Polozky.ID_Doklad_Zdroj=DOKLADY.ID " & _
                 " WHERE          ZASILKY_DODAVATEL_Polozky.ID_Zasilka=" & iIDZasilka
            ' A non-blank find text wraps the base query as derived table DTBL2. The filter can
            ' then use the output column names (Kod_Zbozi, Nazev_Polozky) without table prefixes.
            If Trim(Me.AxFindBar1.FindedText) <> "" Then
                Dim s2 As String
                s2 = " WHERE Kod_Zbozi like @Hledany OR Nazev_Polozky like @Hledany OR Cizi_Kod like @Hledany OR Cizi_Nazev like @Hledany "
                s = "SELECT * from (" & s & ") DTBL2 " & s2
            End If

            Dim da As New SqlClient.SqlDataAdapter(s, NETCore.Database.Connection)
            ' Added in both branches; the unfiltered query simply never references @Hledany. Find
            ' text "ab" becomes "%ab%", so LIKE matches it anywhere inside any of the four
            ' columns.
            da.SelectCommand.Parameters.AddWithValue("@Hledany", "%" & Me.AxFindBar1.FindedText & "%")
            Dim ds As New DataSet
            da.Fill(ds, "Tbl")

            ' Binding raises Grd_InitializeLayout, which looks columns up by the aliases in the
            ' SELECT above. Renaming or reordering those columns breaks the layout code.
            Me.Grd.SetDataBinding(ds, "Tbl")
            NETCore.Database.Close(da)

            ' Every column is made read-only, so the grid only displays data and all changes go
            ' through the item dialog.
            For i As Integer = 0 To ds.Tables(0).Columns.Count - 1
                ds.Tables(0).Columns(i).ReadOnly = True
            Next


            ' Toolbar state is recomputed against the selection of the freshly bound grid.
            Set_Tlacitka()
            ' Re-raises InitializeRow for every row; Grd_InitializeRow currently does nothing with
            ' it.
            Me.Grd.Rows.Refresh(Infragistics.Win.UltraWinGrid.RefreshRow.FireInitializeRow)
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub

    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles Grd.InitializeLayout
        Try
            e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            e.Layout.Override.DefaultRowHeight = 4
            e.Layout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Free
            e.Layout.Grid.Height = 0
            e.Layout.Override.CellSpacing = 0
            e.Layout.Override.CellPadding = 0

            e.Layout.Bands(0).Override.CellAppearance.BorderColor = Color.LightGray
            e.Layout.Bands(0).Override.RowAppearance.BorderColor = Color.LightGray
            e.Layout.Bands(0).ColHeaderLines = 2

            Grd.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            Grd.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti

            ' Columns are hidden by position, which relies on ID, ID_Zasilka and ID_Produkt being
            ' the first three SELECT columns. ID stays readable in hidden form for Edit and
            ' Delete.
            e.Layout.Bands(0).Columns(0).Hidden = True
            e.Layout.Bands(0).Columns(1).Hidden = True
            e.Layout.Bands(0).Columns(2).Hidden = True
            ' Poznamka is hidden as a column because the auto-preview set up below shows it under
            ' each row.
            e.Layout.Bands(0).Columns("Poznamka").Hidden = True

            ' The CR/LF pair splits the caption over two lines, which ColHeaderLines = 2 leaves
            ' room for.
            e.Layout.Bands(0).Columns("Kod_Zbozi").Header.Caption = "Kód " & Chr(13) & Chr(10) & "zboží"
            e.Layout.Bands(0).Columns("Nazev_Polozky").Header.Caption = "Název"
            e.Layout.Bands(0).Columns("Cizi_Kod").Header.Caption = "Cizí kód " & Chr(13) & Chr(10) & "adresáta"
            e.Layout.Bands(0).Columns("Cizi_Nazev").Header.Caption = "Cizí název" & Chr(13) & Chr(10) & "adresáta"
            e.Layout.Bands(0).Columns("Mnozstvi").Header.Caption = "Množství"
            e.Layout.Bands(0).Columns("MJ").Header.Caption = "MJ"
            e.Layout.Bands(0).Columns("Duvod").Header.Caption = "Důvod " & Chr(13) & Chr(10) & " reklamace"
            e.Layout.Bands(0).Columns("Duvod").Header.Caption = "Důvod " & Chr(13) & Chr(10) & " reklamace"
            e.Layout.Bands(0).Columns("Poznamka").Header.Caption = "Poznámka"
            e.Layout.Bands(0).Columns("Cislo_Dokladu").Header.Caption = "FA č. " & Chr(13) & Chr(10) & "DL č."
            e.Layout.Bands(0).Columns("Datum").Header.Caption = "Datum "

            e.Layout.Bands(0).Columns("Kod_Zbozi").Format = ""
            e.Layout.Bands(0).Columns("Nazev_Polozky").Format = ""
            e.Layout.Bands(0).Columns("Cizi_Kod").Format = ""
            e.Layout.Bands(0).Columns("Cizi_Nazev").Format = ""
            ' Shows two decimals with at least one integer digit. For example, 3 displays as 3.00
            ' and 0.5 as 0.50, using the current culture's separator.
            e.Layout.Bands(0).Columns("Mnozstvi").Format = "#0.00"
            e.Layout.Bands(0).Columns("MJ").Format = ""
            e.Layout.Bands(0).Columns("Duvod").Format = ""
            e.Layout.Bands(0).Columns("Poznamka").Format = ""
            e.Layout.Bands(0).Columns("Cislo_Dokladu").Format = ""
            e.Layout.Bands(0).Columns("Datum").Format = "dd.MM.yyyy"

            e.Layout.Bands(0).Columns("Kod_Zbozi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            e.Layout.Bands(0).Columns("Nazev_Polozky").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            e.Layout.Bands(0).Columns("Cizi_Kod").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            e.Layout.Bands(0).Columns("Cizi_Nazev").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            e.Layout.Bands(0).Columns("Mnozstvi").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Layout.Bands(0).Columns("MJ").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            e.Layout.Bands(0).Columns("Duvod").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            e.Layout.Bands(0).Columns("Poznamka").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            e.Layout.Bands(0).Columns("Cislo_Dokladu").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Left
            e.Layout.Bands(0).Columns("Datum").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center

            'ŠÍŘKY SLOUPCŮ
            e.Layout.Bands(0).Columns("Kod_Zbozi").Width = 100
            e.Layout.Bands(0).Columns("Nazev_Polozky").Width = 150
            e.Layout.Bands(0).Columns("Cizi_Kod").Width = 100
            e.Layout.Bands(0).Columns("Cizi_Nazev").Width = 150
            e.Layout.Bands(0).Columns("Mnozstvi").Width = 70
            e.Layout.Bands(0).Columns("MJ").Width = 40
            e.Layout.Bands(0).Columns("Duvod").Width = 120
            e.Layout.Bands(0).Columns("Cislo_Dokladu").Width = 90
            e.Layout.Bands(0).Columns("Datum").Width = 80

            'autopreviewy 
            e.Layout.Bands(0).AutoPreviewField = "Poznamka"
            ' The note appears as a single crimson line beneath its row; longer notes are cut to
            ' one line.
            e.Layout.Bands(0).AutoPreviewEnabled = True
            e.Layout.Bands(0).AutoPreviewMaxLines = 1
            e.Layout.Bands(0).Override.RowPreviewAppearance.ForeColor = System.Drawing.Color.Crimson
            e.Layout.Bands(0).Override.RowPreviewAppearance.BackColor = System.Drawing.Color.White
        Catch
            ' Layout errors are shown in a message box using Err.Description rather than being
            ' sent to ErrorHandler.
            MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub

    Private Sub Grd_InitializeRow(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeRowEventArgs) Handles Grd.InitializeRow
        Try
        Catch

        End Try
    End Sub
    ''' <summary>
    ''' Edit and Delete are enabled only while at least one row is selected; Add is never changed
    ''' here. Nacist, key presses and mouse-ups call this to keep the buttons in step with the
    ''' selection.
    ''' </summary>
    Private Sub Set_Tlacitka()
        If Grd.Selected.Rows.Count > 0 Then
            Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = True
            Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = True
        Else
            Me.UltraToolbarsManager1.Tools("Edit").SharedProps.Enabled = False
            Me.UltraToolbarsManager1.Tools("Delete").SharedProps.Enabled = False
        End If
    End Sub

    Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Grd.KeyDown
        Set_Tlacitka()
    End Sub

    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Grd.MouseUp
        Set_Tlacitka()
    End Sub
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        ' Tool keys must match the keys defined on the toolbar manager; an unknown key does
        ' nothing.
        Select Case e.Tool.Key
            Case "Add"
                Add()
            Case "Edit"
                Edit()
            Case "Delete"
                Delete()
            Case "Export"
                NETCore.Exporting.DataExporter.ExportGrid(Grd)
        End Select
    End Sub
    Private Sub Grd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grd.DoubleClick
        Dim g As Infragistics.Win.UltraWinGrid.UltraGrid
        g = DirectCast(sender, Infragistics.Win.UltraWinGrid.UltraGrid)

        ' Finds the element last under the mouse and walks up to its row. A double-click on a
        ' header or empty area then finds no row and exits without editing.
        Dim uiElement As Infragistics.Win.UIElement = g.DisplayLayout.UIElement.LastElementEntered
        ' Return the RowUIElement.
        Dim rowUIElement As Infragistics.Win.UltraWinGrid.RowUIElement
        If TypeOf uiElement Is Infragistics.Win.UltraWinGrid.RowUIElement Then
            rowUIElement = DirectCast(uiElement, Infragistics.Win.UltraWinGrid.RowUIElement)
        Else
            rowUIElement = DirectCast(uiElement.GetAncestor(GetType(Infragistics.Win.UltraWinGrid.RowUIElement)), Infragistics.Win.UltraWinGrid.RowUIElement)
            If IsNothing(rowUIElement) Then Exit Sub
        End If

        ' Any exception from Edit is swallowed here.
        Try
            Edit()
        Catch

        End Try
    End Sub
    Private Sub Add()
        Try
            Dim iID As Integer
            ' The new item's ID is obtained before the dialog opens and passed in with True; Edit
            ' passes an existing ID with False instead.
            iID = NewID("ZASILKY_DODAVATEL_Polozky")

            Dim dd As Add_ZASILKY_DODAVATEL_Polozka
            dd = New Add_ZASILKY_DODAVATEL_Polozka(iID, Me.iIDZasilka, Me.iIDDodavatel, True)
            ' The grid reloads only when the dialog returns OK, so a cancelled dialog leaves the
            ' list unchanged.
            If dd.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Nacist()
            End If
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub
    Private Sub Edit()
        Try
            Dim dd As Add_ZASILKY_DODAVATEL_Polozka
            ' Only the first selected row is edited, even when several are selected. With no
            ' selection Rows(0) throws, and the catch below reports errors only when a row was
            ' actually selected.
            dd = New Add_ZASILKY_DODAVATEL_Polozka(CInt(Grd.Selected.Rows(0).Cells("ID").Value), Me.iIDZasilka, Me.iIDDodavatel, False)
            If dd.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Nacist()
            End If
        Catch ex As Exception
            If Grd.Selected.Rows.Count > 0 Then ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        End Try
    End Sub
    Private Sub Delete()
        ' Deletes every selected row one by one through SupplierShipmentManager. The grid reloads
        ' once after the loop, so the selection being iterated stays intact during deletion.
        If MsgboxTranslated("Opravdu odstranit vybrané položky reklamace?", MsgBoxStyle.YesNo, Nothing, "") = MsgBoxResult.Yes Then
            For i As Integer = 0 To Me.Grd.Selected.Rows.Count - 1

                SupplierShipmentManager.DeleteItem(CInt(Me.Grd.Selected.Rows(i).Cells("ID").Value), False)
            Next
            Nacist()
        End If
    End Sub
    Private Sub AxFindBar1_Find(ByVal e As AXFindBar.FindEventRaiseBy) Handles AxFindBar1.Find
        ' Every Find event reloads from the database, whatever raised it; a blank find text gives
        ' the unfiltered list.
        Nacist()
    End Sub
End Class
