' Lists every non-archived warehouse with its stock value, summed from the FIFO values of its
' stock cards, in a grid that has a total footer. The constructor calls Nacist right away, so the
' data loads as the form is built. Nacist runs the query, fills a DataSet and binds it to the
' grid. That binding raises InitializeLayout, where Grd_InitializeLayout hides the key columns,
' formats the value and adds the sum. The toolbar and the find bar call Nacist again to reload.
Imports System.Reflection
Imports Core.NETCore

Public Class FrmHodnotaSkladu
    Inherits Ixleza.Controls.IForm

    Sub New()
        '// This call is required by the Windows Form Designer.
        InitializeComponent()

        '// Add any initialization after the InitializeComponent() call.
        Nacist()
    End Sub

    ''' <summary>
    ''' Sets the wait cursor on this form and on the main form, with DoEvents before and after so
    ''' the cursor repaints before the blocking query runs. Errors go to the shared error handler
    ''' instead of propagating.
    ''' </summary>
    Public Sub Nacist()
        System.Windows.Forms.Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        Core.NETCore.UserInterface.MainForm.GetNew().SetCursor(Cursors.WaitCursor)
        System.Windows.Forms.Application.DoEvents()
        Try

            ' Gives one row per warehouse. The LEFT JOIN keeps warehouses that have no stock
            ' cards, and isnull turns their missing sum into 0. For example, cards worth 100 and
            ' NULL give Hodnota 100. Nazev joins the number and the name as "[number] - name". The
            ' constant columns keep the positions that the layout handler hides by index.
            Dim vstrSQL As String = "SELECT      PROVOZOVNY_CIS_Sklady.ID, " & _
            "					PROVOZOVNY_CIS_Sklady.ID_Level, " & _
            "					-1 as ID_Provozovna, " & _
            "					'[' + PROVOZOVNY_CIS_Sklady.Number + '] - ' + PROVOZOVNY_CIS_Sklady.Name as Nazev , " & _
            "					PROVOZOVNY_CIS_Sklady.Popis,  " & _
            "					isnull(Sklad.Hodnota,0) as Hodnota, " & _
            "					'' as Ikona" & _
            " FROM			PROVOZOVNY_CIS_Sklady with (nolock) " & _
            "					LEFT JOIN " & _
            "					(SELECT Sum(isnull(FIFO_Hodnota,0)) as Hodnota,ID_Sklad  FROM SKLAD_Karty with (nolock) GROUP BY ID_Sklad) as Sklad " & _
            "					ON SKLAD.ID_Sklad=PROVOZOVNY_CIS_Sklady.ID" & _
            " WHERE		isnull(Archivace,0)=0 " & _
            "					"

            ' Wraps the query in a derived table so the rows are sorted by the composed Nazev
            ' alias.
            vstrSQL = "SELECT * FROM (" & vstrSQL & ") DTBL ORDER BY Nazev "


            Dim vadapter1 As New SqlClient.SqlDataAdapter(vstrSQL, Database.Connection)
            Dim vds As New DataSet
            vadapter1.Fill(vds, "Tbl")
            ' Binding raises IxleZaGrid1.InitializeLayout, which is where the columns get
            ' configured.
            Me.IxleZaGrid1.SetDataBinding(vds, "Tbl")
            Database.Close(vadapter1)


            SetTlacitka()
        Catch ex As Exception
            UI.ErrorHandler.HandleErr(ex, MethodBase.GetCurrentMethod)
        End Try
        ' Runs after the Try block, so the cursors are restored even when loading fails.
        System.Windows.Forms.Application.DoEvents()
        Me.Cursor = Cursors.Default
        Core.NETCore.UserInterface.MainForm.GetNew().SetCursor(Cursors.Default)
        System.Windows.Forms.Application.DoEvents()
    End Sub

    Private Sub Grd_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles IxleZaGrid1.InitializeLayout
        Try
            e.Layout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            e.Layout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti

            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns

            e.Layout.Bands(0).ColHeadersVisible = True

            ' Hides the columns by position: ID, ID_Level and ID_Provozovna, in the order the
            ' query selects them. If the SELECT list is reordered, different columns will be
            ' hidden.
            e.Layout.Bands(0).Columns(0).Hidden = True
            e.Layout.Bands(0).Columns(1).Hidden = True
            e.Layout.Bands(0).Columns(2).Hidden = True
            e.Layout.Bands(0).Columns("Ikona").Hidden = True

            e.Layout.Bands(0).Columns("Hodnota").Format = "# ### ##0.00"


            e.Layout.Bands(0).Columns("Ikona").Width = 30
            e.Layout.Bands(0).Columns("Hodnota").Width = 150
            ' Widths are set relative to the grid, and ResizeAllColumns then scales every column
            ' to fit. For example, an 800-pixel grid starts Nazev at 680 and Popis at 750 before
            ' the fit.
            e.Layout.Bands(0).Columns("Nazev").Width = IxleZaGrid1.Width - 50 - 70
            e.Layout.Bands(0).Columns("Popis").Width = IxleZaGrid1.Width - 50

            e.Layout.Bands(0).Columns("Hodnota").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Right

            ' Clears the summaries first, so a repeated layout does not stack duplicates, and so
            ' Summaries(0) below is the sum just added.
            e.Layout.Bands(0).Summaries.Clear()

            e.Layout.Bands(0).Summaries.Add("1", Infragistics.Win.UltraWinGrid.SummaryType.Sum, e.Layout.Bands(0).Columns("Hodnota"), Infragistics.Win.UltraWinGrid.SummaryPosition.UseSummaryPositionColumn)
            e.Layout.Bands(0).Summaries(0).Appearance.TextHAlign = Infragistics.Win.HAlign.Right
            e.Layout.Bands(0).Summaries(0).Appearance.ForeColor = Color.Crimson
            e.Layout.Bands(0).Summaries(0).Appearance.BackColor = Color.White
            e.Layout.Bands(0).Summaries(0).Appearance.FontData.Name = "Arial"
            ' Uses the same pattern as the Hodnota cells, so the total reads like the rows.
            e.Layout.Bands(0).Summaries(0).DisplayFormat = "{0:# ### ##0.00}"

            e.Layout.Bands(0).SummaryFooterCaption = "Celková hodnota : "
            e.Layout.Bands(0).Override.BorderStyleSummaryFooter = Infragistics.Win.UIElementBorderStyle.None
            e.Layout.Bands(0).Override.BorderStyleSummaryValue = Infragistics.Win.UIElementBorderStyle.None
            e.Layout.Bands(0).Override.BorderStyleSummaryFooterCaption = Infragistics.Win.UIElementBorderStyle.None

        Catch
            ' Layout errors are shown to the user as a message box holding Err.Description.
            Ixleza.Controls.UI.MsgboxTranslated(Err.Description, MsgBoxStyle.OkOnly, Nothing, "")
        End Try
    End Sub


    Private Sub SetTlacitka()
    End Sub

    Private Sub Grd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        SetTlacitka()
    End Sub

    Private Sub Grd_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        SetTlacitka()
    End Sub

    Private Sub Grd_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        SetTlacitka()
    End Sub

    Private Sub Grd_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        SetTlacitka()
    End Sub

    Private Sub Grd_Resize(ByVal sender As Object, ByVal e As System.EventArgs)
        Try

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' A search reloads the whole list through Nacist.
    ''' </summary>
    Private Sub AxFindBar1_Find(ByVal e As Core.AXFindBar.FindEventRaiseBy)
        Nacist()
    End Sub

    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        ' "Export" exports the grid's contents, and "Aktualizovat" re-runs the query and rebinds
        ' the grid.
        Select Case e.Tool.Key
            Case "Export" : Exporting.DataExporter.ExportGrid(IxleZaGrid1)
            Case "Aktualizovat" : Nacist()
            Case "StockClosing"

        End Select
    End Sub

    Private Sub UltraExplorerBar1_ItemClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinExplorerBar.ItemEventArgs) Handles UltraExplorerBar1.ItemClick
        Select Case e.Item.Key
            ' Opens the inventory stock-card form inside the main form.
            Case "hsd"

                Dim vfrm As New frmSkladKartyInventarizace()
                Core.NETCore.UserInterface.MainForm.GetNew().AddForm(vfrm)

        End Select

    End Sub

End Class
