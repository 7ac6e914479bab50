' Shows order items from a DataSet in a grid and sets how the grid looks. Nacist binds the table
' named "Tbl" to the grid. The grid's InitializeLayout handler then hides the key and customer
' columns, gives the visible columns Czech captions and formats, and shows each order's note as a
' red preview line under its row. A saved layout is loaded last, and the close button returns OK.
Imports Core.NETCore.UI
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Public Class NonCoveredOrders

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub


    Public Sub Nacist(grid As DataSet)
        ' If the DataSet has no table named "Tbl", the lookup returns Nothing and the grid gets no
        ' rows.
        grd.DataSource = grid.Tables("Tbl")


    End Sub

    Private Sub grd_InitializeLayout(sender As Object, e As InitializeLayoutEventArgs) Handles grd.InitializeLayout
        Try
            e.Layout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.Horizontal

            e.Layout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ResizeAllColumns
            grd.DisplayLayout.PerformAutoResizeColumns(False, Infragistics.Win.UltraWinGrid.PerformAutoSizeType.None)

            e.Layout.RowConnectorStyle = UltraWinGrid.RowConnectorStyle.Solid
            e.Layout.RowConnectorColor = Color.Black

            e.Layout.Override.RowSizingArea = UltraWinGrid.RowSizingArea.EntireRow
            e.Layout.Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Free

            With e.Layout.Bands(0)
                .Override.RowSizing = Infragistics.Win.UltraWinGrid.RowSizing.Free
                ' The band header is hidden, so the caption set ixleza not displayed.
                .HeaderVisible = False
                .Header.Caption = "Položka objednávky"
                .Override.CellAppearance.FontData.SizeInPoints = 8

                ' Every named column must exist in the bound table, or the indexer throws. The
                ' Catch then skips all the remaining layout steps.
                .Columns("CustomerInfo1").Hidden = True
                .Columns("CustomerInfo2").Hidden = True
                .Columns("CustomerInfo3").Hidden = True
                .Columns("IDPolozkaObjednavky").Hidden = True
                .Columns("IDObjednavka").Hidden = True
                .Columns("IDProdukt").Hidden = True
                .Columns("IDSkupina").Hidden = True
                .Columns("IDDodavatel").Hidden = True
                .Columns("IDOdberatel").Hidden = True
                .Columns("Zavedl").Hidden = True
                .Columns("Odberatel").Hidden = True
                .Columns("ObjednavkaSkupina").Hidden = True

                .Columns("KodSkupiny").Header.Caption = "Číslo skupiny" + vbNewLine + "kat. číslo"
                .Columns("NazevSkupiny").Header.Caption = "Název"
                .Columns("Znacka").Header.Caption = "Výrobce"
                .Columns("DatumObjednavky").Header.Caption = "Datum" + vbNewLine + "objednání"
                .Columns("Cislo").Header.Caption = "Objednávka"
                .Columns("ObjednavkaSkupina").Header.Caption = "Skupina"
                .Columns("MJObjednat").Header.Caption = "Potřeba" + vbNewLine + "(MJ)"

                ' A value of 5 March 2024 at 14:30 shows as "14:30 05.03.24".
                .Columns("DatumObjednavky").Format = "HH:mm dd.MM.yy "
                .Columns("MJObjednat").CellAppearance.TextHAlign = HAlign.Right
                .Columns("MJObjednat").CellAppearance.FontData.Bold = DefaultableBoolean.True
                ' Two decimals are always shown, so 0.5 appears as "0.50".
                .Columns("MJObjednat").Format = "#0.00"

                .Columns("Znacka").CellAppearance.FontData.Bold = DefaultableBoolean.True
                ' The note column stays hidden as a cell. Its text still appears through the
                ' auto-preview set just below.
                .Columns("ObjednavkaPoznamka").Hidden = True
                .Columns("ObjednavkaPoznamka").CellAppearance.ForeColor = Color.Crimson

                .AutoPreviewEnabled = True
                .AutoPreviewField = "ObjednavkaPoznamka"
                .Override.RowPreviewAppearance.ForeColor = Color.Crimson ' -First parent preview has color red
                .Override.RowPreviewAppearance.BackColor = Color.WhiteSmoke
                .Override.RowPreviewAppearance.BorderColor = Color.Gainsboro
            End With

            ' This runs after all the column settings above, using a fixed layout key.
            Me.IxlezaCaption1.GridLayout.LoadVzhled(grd, "ORDER_WIZARD_CUSTOMERS_7_1_101")

        Catch ex As Exception
            ' Errors are passed to the shared handler instead of being raised, so a failed layout
            ' still leaves the data bound.
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
    End Sub
End Class
