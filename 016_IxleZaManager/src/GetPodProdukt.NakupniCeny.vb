' Shows and fills purchase-price and margin columns in the sub-product grid, styles the "Nahrady",
' "Obrazek" and "Rozklady" tabs according to lookups on iIDProdukt, and reloads the form for a
' group chosen in child controls. Grid hover shows a label listing supplier stock per branch, and
' the "dodcen" tab is guarded by an access-right check. The ShowDialog shadows meet the
' IListProducts contract by delegating to the base form.
Imports IxleZa.Cross
Imports Infragistics.Win.UltraWinGrid
Imports Core.NETCore
Imports Core.NETCore.Produkty
Imports Core.NETCore.UI
Imports InterfaceDefinition

Partial Public Class GetPodProdukt
    Inherits Ixleza.Controls.IForm
    Implements IListProducts

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Sets a wait cursor on both this form and the main form, pumping messages so the cursor
    ''' repaints. Because the body's errors are caught, the cursor reset after the Try always runs.
    ''' </summary>
    Private Sub chkNakupniCeny_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkNakupniCeny.CheckedChanged
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        Application.DoEvents()
        Try
            If chkNakupniCeny.Checked Then
                ' The four columns are only filled when they are shown, so each check recomputes
                ' them from the cached source values.
                Grd.DisplayLayout.Bands(0).Columns.Item("CenaPrumer").Hidden = False
                Grd.DisplayLayout.Bands(0).Columns.Item("CenaMarze").Hidden = False
                Grd.DisplayLayout.Bands(0).Columns.Item("CenaMarzeProcenta").Hidden = False
                Grd.DisplayLayout.Bands(0).Columns.Item("CenaMarzeProcentaPC").Hidden = False
                UkazNakupniCeny()
            Else
                Grd.DisplayLayout.Bands(0).Columns.Item("CenaPrumer").Hidden = True
                Grd.DisplayLayout.Bands(0).Columns.Item("CenaMarze").Hidden = True
                Grd.DisplayLayout.Bands(0).Columns.Item("CenaMarzeProcenta").Hidden = True
                Grd.DisplayLayout.Bands(0).Columns.Item("CenaMarzeProcentaPC").Hidden = True
            End If
            ' Only visible rows are measured, so the widths fit what is currently on screen.
            Grd.DisplayLayout.PerformAutoResizeColumns(False, PerformAutoSizeType.VisibleRows)
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod)
        End Try
        Application.DoEvents()
        Me.Cursor = Cursors.Default
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' For each grid row, fetches the price record by IDPodprodukt and converts the cached
    ''' CenaPrumer value by that record's exchange rate. It then writes the absolute margin and two
    ''' percentage margins, or "?" in grey when there is no positive price.
    ''' </summary>
    Private Sub UkazNakupniCeny()
        Dim Row As Infragistics.Win.UltraWinGrid.UltraGridRow

        ' The appearance is created once and reused by every row and later call.
        If Not Grd.DisplayLayout.Appearances.Exists("AVGPRICE") Then
            Dim App As New Infragistics.Win.Appearance("AVGPRICE")
            App.ForeColor = Color.RoyalBlue
            Grd.DisplayLayout.Appearances.Add(App)
        End If

        For Each Row In Grd.Rows
            Dim Hide As Boolean = False
            Dim Price As Double = 0
            ' Concatenating with "" turns an empty cell into "", which Val reads as 0.
            Dim CPID As RALMETEC.CatalogItemPrice = iCeny.ItemByIDProdukt(Val(Row.Cells("IDPodprodukt").Value & ""))

            Price = CPID.CenaNakupni

            ' The first run stores the cell's original text in Tag. Later runs convert from that
            ' text instead of an already converted and formatted value, so repeated toggles do not
            ' apply the rate again.
            If Row.Cells("CenaPrumer").Tag Is Nothing Then Row.Cells("CenaPrumer").Tag = Row.Cells("CenaPrumer").Value & ""
            Price = Database.cSysnum(Row.Cells("CenaPrumer").Tag & "")
            ' With ExRateDivide False the price is divided, otherwise multiplied; e.g. tag 100,
            ' ExRate 25, ExRateDivide False gives 4.00.
            If Not CPID.ExRateDivide Then Price /= CPID.ExRate Else Price *= CPID.ExRate

            ' Zero or negative prices, including a non-numeric tag, take the "?" branch, which
            ' also avoids dividing by zero below.
            If Price > 0 Then
                Row.Cells("CenaPrumer").Value = Format(Price, "#0.00")
                ' Margin against CenaPult; e.g. CenaPult 125, Price 100 gives 25.00.
                Row.Cells("CenaMarze").Value = Format(Row.Cells("CenaPult").Value - Price, "#0.00")
                ' Margin as a percent of the purchase price: 100/100 × (125 − 100) = 25.00.
                Row.Cells("CenaMarzeProcenta").Value = Format((100 / Price) * (Row.Cells("CenaPult").Value - Price), "#0.00")
                ' Same percentage, measured against CenaZakaznik instead of CenaPult.
                Row.Cells("CenaMarzeProcentaPC").Value = Format((100 / Price) * (Row.Cells("CenaZakaznik").Value - Price), "#0.00")

                ' Rows flagged with AvgPrice 1 show the price in the shared blue appearance.
                If Val(Row.Cells("AvgPrice").Value & "") = 1 Then
                    Row.Cells("CenaPrumer").Appearance = Grd.DisplayLayout.Appearances("AVGPRICE")
                End If
            Else
                ' Hide stays False in this loop, so such rows are made visible.
                If Hide Then Row.Hidden = True Else Row.Hidden = False
                Row.Cells("CenaPrumer").Value = "?"
                Row.Cells("CenaMarze").Value = "?"
                Row.Cells("CenaMarzeProcenta").Value = "?"
                Row.Cells("CenaMarzeProcentaPC").Value = "?"

                Row.Cells("CenaMarze").Appearance.ForeColor = Color.Gray
                Row.Cells("CenaMarzeProcenta").Appearance.ForeColor = Color.Gray
                Row.Cells("CenaPrumer").Appearance.ForeColor = Color.Gray
                Row.Cells("CenaMarzeProcentaPC").Appearance.ForeColor = Color.Gray
            End If
        Next
    End Sub


    ''' <summary>
    ''' Reloads the form only when Add returns a positive result.
    ''' </summary>
    Private Sub btnAddProdukt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Produkt.GetNew.Add(iIDProdukt, False) > 0 Then
            Nacist()
        End If
    End Sub

    ''' <summary>
    ''' The caption combines localized text 350 with 495 or 496; crimson bold marks that the product
    ''' has entries.
    ''' </summary>
    Private Sub SetNahrady()
        If Skupina.MaNahrady(iIDProdukt) Then
            tbMain.Tabs("Nahrady").Text = Translator.LocalizedString(350) & " (" & Translator.LocalizedString(495) & ")"
            tbMain.Tabs("Nahrady").Appearance.ForeColor = Color.Crimson
            tbMain.Tabs("Nahrady").Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        Else
            tbMain.Tabs("Nahrady").Text = Translator.LocalizedString(350) & " (" & Translator.LocalizedString(496) & ")"
            tbMain.Tabs("Nahrady").Appearance.ForeColor = Color.Black
            tbMain.Tabs("Nahrady").Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
        End If
    End Sub

    ''' <summary>
    ''' Same styling pattern as SetNahrady, with fixed captions.
    ''' </summary>
    Private Sub SetObrazky()
        If Skupina.MaObrazky(iIDProdukt) Then
            tbMain.Tabs("Obrazek").Text = "Obrázky (ANO)"
            tbMain.Tabs("Obrazek").Appearance.ForeColor = Color.Crimson
            tbMain.Tabs("Obrazek").Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        Else
            tbMain.Tabs("Obrazek").Text = "Obrázky (NE)"
            tbMain.Tabs("Obrazek").Appearance.ForeColor = Color.Black
            tbMain.Tabs("Obrazek").Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
        End If
    End Sub


    ''' <summary>
    ''' Same styling pattern, for the "Rozklady" tab.
    ''' </summary>
    Private Sub SetRozklad()
        If Skupina.MaRozklad(iIDProdukt) Then
            tbMain.Tabs("Rozklady").Text = "Rozklad (ANO)"
            tbMain.Tabs("Rozklady").Appearance.ForeColor = Color.Crimson
            tbMain.Tabs("Rozklady").Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
        Else
            tbMain.Tabs("Rozklady").Text = "Rozklad (NE)"
            tbMain.Tabs("Rozklady").Appearance.ForeColor = Color.Black
            tbMain.Tabs("Rozklady").Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.False
        End If
    End Sub


    ''' <summary>
    ''' Keeps the tab caption in step with the replacing control's contents.
    ''' </summary>
    Private Sub CtlReplacing1_ItemsChanged(ByVal TotalCount As Integer) Handles CtlReplacing1.ItemsChanged
        SetNahrady()
    End Sub

    ''' <summary>
    ''' Switches the form to the chosen group. It resets the level to 1 and clears the level-2
    ''' product with -1, then reloads, re-initializes and returns to the first tab.
    ''' </summary>
    Private Sub CtlReplacing1_ToBasket(ByVal IDSkupina As Integer) Handles CtlReplacing1.ToBasket
        iIDLevel = 1
        iIDLevel2Product = -1
        iIDProdukt = IDSkupina
        Nacist()
        AdditionalInit()
        tbMain.Tabs.Item(0).Selected = True
    End Sub

    ''' <summary>
    ''' Same switch as CtlReplacing1_ToBasket, triggered by the cross-search control.
    ''' </summary>
    Private Sub CtlCrossSearchInterfaceParts1_ToBasket(ByVal IDSkupina As Integer) Handles CtlCrossSearchInterfaceParts1.ToBasket
        iIDLevel = 1
        iIDLevel2Product = -1
        iIDProdukt = IDSkupina
        Nacist()
        AdditionalInit()
        tbMain.Tabs.Item(0).Selected = True
    End Sub

    ''' <summary>
    ''' Uses only the first selected row, together with the current contact and recipient ids.
    ''' </summary>
    Private Sub btnDetailVypoctu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDetailVypoctu.Click
        If Me.Grd.Selected.Rows.Count = 0 Then Exit Sub
        Dim frm As New Core.frmPriceInfo(Me.Grd.Selected.Rows(0).Cells("IDPodprodukt").Value, iIDKontakt, iIDPrijemce)
        frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Vyvola se po ridici udalosti v gridu, ktera je vyvolana po kliknuti na buttonovy Cell (ve spodnim gridu)
    ''' </summary>
    Private Sub Grd_OnAddClick() Handles Grd.OnAddClick
        If Produkt.GetNew.Add(iIDProdukt, False) > 0 Then
            Nacist()
        End If

        ' Resetting DialogResult to None keeps the modal form open after the grid's button click.
        Me.DialogResult = Windows.Forms.DialogResult.None
    End Sub

    Private Sub btnSupplierStockStates_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSupplierStockStates.Click
        ' Opens the supplier stock detail for the current product, owned by this form.
        Dim Frm As New frmSupplierStockDetails(iIDProdukt, Nothing)
        UserInterface.FormManager.Show(Frm, Me)
    End Sub

    Private Sub tbMain_SelectedTabChanging(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangingEventArgs) Handles tbMain.SelectedTabChanging
        Select Case e.Tab.Key
            Case "dodcen"
                ' Right 721 is checked on each attempt to open "dodcen"; cancelling keeps the
                ' current tab selected.
                If Not Users.AccessRightManager.OveritOpravneni(721) Then
                    e.Cancel = True
                    Exit Sub
                End If
        End Select
    End Sub

    Private Sub Grd_MouseEnterElement(ByVal sender As Object, ByVal e As Infragistics.Win.UIElementEventArgs) Handles Grd.MouseEnterElement
        Try
            Dim iCell As UltraGridCell = e.Element.GetContext(GetType(UltraGridCell))
            ' The label only appears for supplier availability cells that hold a value.
            If iCell Is Nothing OrElse iCell.Column.Key <> "MJ_Dispozice_Dodavatel" OrElse iCell.Value Is DBNull.Value Then Exit Sub

            ' Places the label at the cell's right edge, overlapping it by 2 pixels.
            lblSupplierInfo.Location = New Point(e.Element.Rect.X + iCell.Width - 2, e.Element.Rect.Y)

            Dim iSupplierID As Integer = iCell.Row.Cells.Item("ID_Dodavatel").Value
            lblSupplierInfo.Text = ""

            Dim iList As List(Of Core.NETCore.Partneri.Dodavatel.StavySkladu.Detail) = Core.NETCore.Partneri.Dodavatel.StavySkladu.StavDetailni(Me.iIDProdukt, iSupplierID)
            For Each JS As Core.NETCore.Partneri.Dodavatel.StavySkladu.Detail In iList
                If lblSupplierInfo.Text.Length = 0 Then
                    ' Each line pads the branch name to 22 characters and right-aligns the stock
                    ' in 8, e.g. 12.5 becomes "   12.50".
                    lblSupplierInfo.Text = JS.Pobocka.PadRight(22, " ") & Format(JS.Stav, "#0.00").PadLeft(8, " ")
                Else
                    lblSupplierInfo.Text &= ControlChars.NewLine & JS.Pobocka.PadRight(22, " ") & Format(JS.Stav, "#0.00").PadLeft(8, " ")
                End If
            Next
            iList.Clear()
            iList = Nothing

            lblSupplierInfo.Show()
        Catch ex As Exception
            ' On error the label is not shown by this call.
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod, Core.Login.Enums.InterfaceTypes.Win)
        End Try
    End Sub

    Private Sub Grd_MouseLeaveElement(ByVal sender As Object, ByVal e As Infragistics.Win.UIElementEventArgs) Handles Grd.MouseLeaveElement
        ' Any element left hides the label, so it never outlives the hover.
        lblSupplierInfo.Hide()
    End Sub

#End Region

    ''' <summary>
    ''' Shadows replaces the base method for callers through the interface while still opening the
    ''' form modally.
    ''' </summary>
    Public Shadows Function ShowDialog() As System.Windows.Forms.DialogResult Implements IListProducts.ShowDialog
        Return MyBase.ShowDialog()
    End Function

    Public Shadows Function ShowDialog(ByVal owner As System.Windows.Forms.IWin32Window) As System.Windows.Forms.DialogResult Implements IListProducts.ShowDialog
        Return MyBase.ShowDialog(owner)
    End Function

End Class
