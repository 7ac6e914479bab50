' Adds to the product list form a floating label that shows per-branch supplier stock while the
' pointer is over either supplier stock column, and the handling of which grid columns are
' visible. Grd's mouse enter and leave handlers show and hide that one shared lblSupplierInfo. The
' price checkboxes and the config dialog change LayoutConfig, save it where they set a flag, and
' run LoadLayoutConfig again. LoadLayoutConfig hides or shows columns and, only when buy prices
' are visible, calls ShowBuyPrices to fill the buy price and margin cells of every row. Other
' handlers open position and price dialogs for the form's current product, stock or selected row.
Imports Ixleza.Controls.UI
Imports System.Windows.Forms
Imports Ixleza.Controls
Imports IxleZa.Produkty
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Core.NETCore
Imports InterfaceDefinition
Imports InterfaceDefinition.RALMETEC
Imports Core.NETCore.Database
Imports Core.NETCore.UI
Imports IxleZa.produkty.FormItaly
Imports Core.Shared.NETCore.Obchodni
Imports Core.NETCore.Produkty
Imports Core.NETCore.Produkty.Produkt
Imports Core.NETCore.Sklady.SkladPolozky
Imports Core.NETCore.Reporting
Imports System.Collections.Generic
Imports Core.NETCore.Constants
Imports Microsoft.VisualBasic.ApplicationServices
Imports Core.NETCore.Users.User
Imports Ixleza.Controls.IxleZaControls
Imports Infragistics.Win.UltraWinToolbars
Imports Core.NETCore.Reporting.Tecdoc
Imports Core.NETCore.Reporting.Reports.Catalog
Imports Core.NETCore.Partneri
Imports Core.NETCore.Partneri.Dodavatel
Imports Core.Setting
Imports IxleZa.Nabidky.Items
Imports IxleZa.Cross


Partial Public Class frmListProducts
    Inherits Ixleza.Controls.NForm
    Implements IListProducts

#Region " Supplier info "
    ''' <summary>
    ''' Finds the cell under the pointer. For a non-null cell in either supplier stock column, it
    ''' moves lblSupplierInfo to that cell and fills it with one line per branch: the branch name
    ''' padded to 22 characters, then the stock formatted "#0.00" and right-aligned in 8 characters
    ''' (Stav 5 becomes "    5.00"). Any exception goes to ErrorHandler, and the label is then left
    ''' as it was.
    ''' </summary>
    Private Sub Grd_MouseEnterElement(ByVal sender As Object, ByVal e As Infragistics.Win.UIElementEventArgs) Handles Grd.MouseEnterElement
        Try

            ' GetContext gives Nothing when the element is not inside a cell, for example a
            ' header, so then nothing is shown.
            Dim uiCell As UltraGridCell = CType(e.Element.GetContext(GetType(UltraGridCell)), UltraGridCell)
            If uiCell IsNot Nothing Then
                If uiCell.Column.Key = "MJ_Dispozice_Dodavatel" AndAlso Not uiCell.Value Is System.DBNull.Value Then
                    ' The label's left edge is the cell's X plus its width minus 2, so it overlaps
                    ' the right border by 2 pixels at the same top. For example, X 300 and width
                    ' 80 give 378.
                    Dim pLoc As New Point((e.Element.Rect.X + uiCell.Width) - 2, e.Element.Rect.Y)
                    Me.lblSupplierInfo.Location = pLoc

                    ' CInt throws on a DBNull supplier ID; the Catch below handles it and the
                    ' label is not shown.
                    Dim iID As Integer = CInt(uiCell.Row.Cells("ID_Dodavatel").Value)
                    lblSupplierInfo.Text = ""
                    ' The icon is picked from the supplier's OnlineWSUpdateOFFLine result. The
                    ' text is cleared first, so the lines below build a fresh list.
                    If Core.NETCore.Partneri.Dodavatel.Dodavatel.OnlineWSUpdateOFFLine(iID) Then
                        lblSupplierInfo.Appearance.Image = My.Resources.online_16_blue
                    Else
                        lblSupplierInfo.Appearance.Image = My.Resources.Info_16__2_
                    End If
                    ' Stock details are fetched for the form-level iIDProdukt, not for a product
                    ' read from the hovered row.
                    Dim clDetailInfo As List(Of Core.NETCore.Partneri.Dodavatel.StavySkladu.Detail) = Core.NETCore.Partneri.Dodavatel.StavySkladu.StavDetailni(iIDProdukt, iID)
                    ' The flag is set when arrStockConfig has an entry for this supplier and
                    ' product. In that case only the branches listed in that entry's StockID are
                    ' shown. Otherwise every branch from clDetailInfo is shown.
                    Dim lOnlySelected = False
                    If Not IsNothing(arrStockConfig) AndAlso arrStockConfig.Count > 0 Then
                        For Each dData As dataArr In arrStockConfig
                            If dData.IDDodavatel = iID And dData.IDProdukt = iIDProdukt Then
                                lOnlySelected = True
                            End If
                        Next
                    End If

                    For Each dat As Core.NETCore.Partneri.Dodavatel.StavySkladu.Detail In clDetailInfo
                        If lOnlySelected Then
                            ' Both Continue For statements move to the next dData entry, not to
                            ' the next branch. A branch is therefore appended once for each
                            ' matching entry whose StockID contains it.
                            For Each dData As dataArr In arrStockConfig
                                If dData.IDDodavatel = iID And dData.IDProdukt = iIDProdukt Then
                                    If dData.StockID.Contains(dat.IDPobocka) Then
                                    Else
                                        Continue For
                                    End If
                                    ' Only the first line is added without vbNewLine, so the label
                                    ' never starts with a blank line.
                                    If Me.lblSupplierInfo.Text.Length = 0 Then
                                        Me.lblSupplierInfo.Text = dat.Pobocka.PadRight(22, " ") & Format(dat.Stav, "#0.00").PadLeft(8, " ")
                                    Else
                                        Me.lblSupplierInfo.Text &= vbNewLine & dat.Pobocka.PadRight(22, " ") & Format(dat.Stav, "#0.00").PadLeft(8, " ")
                                    End If
                                    Continue For
                                End If
                            Next
                        Else
                            If Me.lblSupplierInfo.Text.Length = 0 Then
                                Me.lblSupplierInfo.Text = dat.Pobocka.PadRight(22, " ") & Format(dat.Stav, "#0.00").PadLeft(8, " ")
                            Else
                                Me.lblSupplierInfo.Text &= vbNewLine & dat.Pobocka.PadRight(22, " ") & Format(dat.Stav, "#0.00").PadLeft(8, " ")
                            End If
                        End If
                    Next
                    clDetailInfo.Clear()
                    clDetailInfo = Nothing
                    lblSupplierInfo.Show()
                End If

                ' Works like the column above but never filters branches through arrStockConfig.
                ' It also never sets the image, so the label keeps the icon from its last use over
                ' the other column.
                If uiCell.Column.Key = "MJ_Dispozice_Dodavatel_Spec" AndAlso Not uiCell.Value Is System.DBNull.Value Then
                    Dim pLoc As New Point((e.Element.Rect.X + uiCell.Width) - 2, e.Element.Rect.Y)
                    Me.lblSupplierInfo.Location = pLoc

                    Dim iID As Integer = CInt(uiCell.Row.Cells("ID_Dodavatel").Value)
                    lblSupplierInfo.Text = ""
                    Dim clDetailInfo As List(Of Core.NETCore.Partneri.Dodavatel.StavySkladu.Detail) = Core.NETCore.Partneri.Dodavatel.StavySkladu.StavDetailni(iIDProdukt, iID)
                    For Each dat As Core.NETCore.Partneri.Dodavatel.StavySkladu.Detail In clDetailInfo
                        If Me.lblSupplierInfo.Text.Length = 0 Then
                            Me.lblSupplierInfo.Text = dat.Pobocka.PadRight(22, " ") & Format(dat.Stav, "#0.00").PadLeft(8, " ")
                        Else
                            Me.lblSupplierInfo.Text &= vbNewLine & dat.Pobocka.PadRight(22, " ") & Format(dat.Stav, "#0.00").PadLeft(8, " ")
                        End If
                    Next
                    clDetailInfo.Clear()
                    clDetailInfo = Nothing
                    lblSupplierInfo.Show()
                End If
            End If

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod(), Core.Login.Enums.InterfaceTypes.Client)
        End Try

    End Sub

    ''' <summary>
    ''' Hides the label on leaving any grid element, whether or not the label was showing.
    ''' </summary>
    Private Sub Grd_MouseLeaveElement(ByVal sender As Object, ByVal e As Infragistics.Win.UIElementEventArgs) Handles Grd.MouseLeaveElement
        Me.lblSupplierInfo.Hide()
    End Sub
#End Region

    ''' <summary>
    ''' The buy price switch is saved at once, and the layout is applied again so that ShowBuyPrices
    ''' runs when it is turned on.
    ''' </summary>
    Private Sub chkViewNC_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkViewNC.CheckedChanged
        Me.LayoutConfig.BuyPriceView = chkViewNC.Checked
        Me.LayoutConfig.SaveConfiguration()
        LoadLayoutConfig()
    End Sub
    ''' <summary>
    ''' The sell price switch is saved, and the discount and customer price columns are shown or
    ''' hidden again.
    ''' </summary>
    Private Sub chkViewPC_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkViewPC.CheckedChanged
        Me.LayoutConfig.SellPriceView = chkViewPC.Checked
        Me.LayoutConfig.SaveConfiguration()
        LoadLayoutConfig()
    End Sub

    ''' <summary>
    ''' Chosen replacement becomes the form's product. The level is reset to 1 and iIDLevel2Product
    ''' to -1 before Nacist and AdditionalInit run, and then the first tab is selected.
    ''' </summary>
    Private Sub CtlReplacing2_OnSelectItem(ByVal ID As Integer) Handles CtlReplacing2.OnSelectItem
        iIDLevel = 1
        iIDLevel2Product = -1
        iIDProdukt = ID
        Nacist()
        AdditionalInit()
        tbMain.Tabs(0).Selected = True
    End Sub

    ''' <summary>
    ''' The dialog gets the form's own LayoutConfig object. Only on OK are the grid layout and
    ''' CtlReplacing2 refreshed. The dialog is disposed either way.
    ''' </summary>
    Private Sub btnConfig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConfig.Click
        Dim clSetting As New frmListProductsConfig(LayoutConfig)
        If clSetting.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.LoadLayoutConfig()
            Me.CtlReplacing2.UpdateLayout()
        End If
        clSetting.Dispose()
    End Sub

    ''' <summary>
    ''' Each column is hidden exactly when its LayoutConfig flag is False, since IIf(flag, False,
    ''' True) equals Not flag. SellPriceView and BuyPriceView act as master switches: when off, they
    ''' hide their group of columns whatever the single flags say.
    ''' </summary>
    Private Sub LoadLayoutConfig()
        Dim baBand As UltraGridBand = Grd.DisplayLayout.Bands(0)
        baBand.Columns("Skladem").Hidden = IIf(Me.LayoutConfig.BaseQty, False, True)
        baBand.Columns("MJ_Rezervace").Hidden = IIf(Me.LayoutConfig.BaseQtyReserved, False, True)
        baBand.Columns("MJ_Dispozice").Hidden = IIf(Me.LayoutConfig.BaseQtyAvailable, False, True)
        baBand.Columns("MJ_Dispozice_Ostatni").Hidden = IIf(Me.LayoutConfig.BaseQtyAvailableBranch, False, True)
        baBand.Columns("MJ_Dispozice_Dodavatel").Hidden = IIf(Me.LayoutConfig.BaseQtyAvailableSupplier, False, True)
        baBand.Columns("MJ_Dispozice_Dodavatel_Spec").Hidden = IIf(Me.LayoutConfig.BaseQtyAvailableSupplierConnected, False, True)
        baBand.Columns("TimeToOrder").Hidden = IIf(Me.LayoutConfig.BaseSupplierOrderTiem, False, True)

        baBand.Columns("CenaPriplatekBezDPH").Hidden = IIf(Me.LayoutConfig.SellPriceCharges, False, True)
        baBand.Columns("CenaPult").Hidden = IIf(Me.LayoutConfig.SellPriceEndPrice, False, True)
        baBand.Columns("CenaPult_sDPH").Hidden = IIf(Me.LayoutConfig.SellPriceEndPriceIncVAT, False, True)
        ' The discount and customer price columns follow their own flags only while SellPriceView
        ' is on.
        If Me.LayoutConfig.SellPriceView Then
            baBand.Columns("Sleva").Hidden = IIf(Me.LayoutConfig.SellPriceDiscountPercent, False, True)
            baBand.Columns("CenaZakaznik").Hidden = IIf(Me.LayoutConfig.SellPriceCustomerPrice, False, True)
            baBand.Columns("CenaZakaznik_sDPH").Hidden = IIf(Me.LayoutConfig.SellPriceCustomerPriceIncVAT, False, True)
        Else
            baBand.Columns("Sleva").Hidden = True
            baBand.Columns("CenaZakaznik").Hidden = True
            baBand.Columns("CenaZakaznik_sDPH").Hidden = True
        End If
        baBand.Columns("DPHSazba").Hidden = IIf(Me.LayoutConfig.SellPriceVATValue, False, True)

        ' Buy price cells are filled only on this branch, so they are recalculated each time the
        ' layout is applied with buy prices visible.
        If Me.LayoutConfig.BuyPriceView Then
            baBand.Columns("CenaPrumer").Hidden = IIf(Me.LayoutConfig.BuyPrice, False, True)
            baBand.Columns("CenaMarze").Hidden = IIf(Me.LayoutConfig.BuyPriceProfitEndPrice, False, True)
            baBand.Columns("CenaMarzeProcenta").Hidden = IIf(Me.LayoutConfig.BuyPriceProfitEndPricePercent, False, True)
            baBand.Columns("CenaMarzeProcentaPC").Hidden = IIf(Me.LayoutConfig.BuyPriceProfitCustomerPricePercent, False, True)
            Me.ShowBuyPrices()
        Else
            baBand.Columns("CenaPrumer").Hidden = True
            baBand.Columns("CenaMarze").Hidden = True
            baBand.Columns("CenaMarzeProcenta").Hidden = True
            baBand.Columns("CenaMarzeProcentaPC").Hidden = True
        End If

        baBand = Nothing
    End Sub

    ''' <summary>
    ''' For every row, it looks up the price record by IDPodprodukt and picks a base buy price
    ''' according to PriceViewConfig.ViewType. It then converts that price with the record's
    ''' exchange rate and writes the buy price, the margin and two margin percentages as "#0.00"
    ''' text. A result of zero or less shows "?" in gray.
    ''' </summary>
    Private Sub ShowBuyPrices()
        ' The shared AVGPRICE appearance is created only on the first call and then reused by
        ' later calls.
        If Not Grd.DisplayLayout.Appearances.Exists("AVGPRICE") Then
            Dim ux As New Infragistics.Win.Appearance("AVGPRICE")
            ux.ForeColor = Color.RoyalBlue
            Grd.DisplayLayout.Appearances.Add(ux)
        End If

        For Each uRow As UltraGridRow In Grd.Rows
            Dim cPrice As CatalogItemPrice
            Dim dPrice As Double = 0
            ' Appending "" turns a DBNull ID into an empty string, which Val reads as 0.
            cPrice = iCeny.ItemByIDProdukt(Val(uRow.Cells("IDPodprodukt").Value & ""))
            ' Any ViewType not handled below leaves dPrice at 0, so the row gets "?" values.
            Select Case PriceViewConfig.ViewType
                Case Core.NETCore.Users.User.RolePriceOption.LastPurchace
                    dPrice = cSysnum(uRow.Cells("CenaPrumerOriginal").Value & "")
                Case Core.NETCore.Users.User.RolePriceOption.Reference
                    ' Reference levels PP and P1 both use RefferencePrice1 and P2 uses
                    ' RefferencePrice2. Any other level leaves dPrice at 0.
                    Select Case Core.NETCore.Partneri.Partner.RCLevel(iIDKontakt)
                        Case Core.Shared.NETCore.Ceny.Enums.RefferencePriceLevel.PP
                            dPrice = cPrice.RefferencePrice1
                        Case Core.Shared.NETCore.Ceny.Enums.RefferencePriceLevel.P1
                            dPrice = cPrice.RefferencePrice1
                        Case Core.Shared.NETCore.Ceny.Enums.RefferencePriceLevel.P2
                            dPrice = cPrice.RefferencePrice2
                    End Select
                Case Core.NETCore.Users.User.RolePriceOption.LastPurchaceAdd
                    ' The surcharge is a percentage of the last purchase price. For example, 100
                    ' with PercentAdd 10 gives 100 × 1.10 = 110.
                    dPrice = cSysnum(uRow.Cells("CenaPrumerOriginal").Value & "") * (1 + (PriceViewConfig.PercentAdd / 100))
                Case Core.NETCore.Users.User.RolePriceOption.ReferenceAdd
                    Select Case Core.NETCore.Partneri.Partner.RCLevel(iIDKontakt)
                        Case Core.Shared.NETCore.Ceny.Enums.RefferencePriceLevel.PP
                            dPrice = cPrice.RefferencePrice1 * (1 + (PriceViewConfig.PercentAdd / 100))
                        Case Core.Shared.NETCore.Ceny.Enums.RefferencePriceLevel.P1
                            dPrice = cPrice.RefferencePrice1 * (1 + (PriceViewConfig.PercentAdd / 100))
                        Case Core.Shared.NETCore.Ceny.Enums.RefferencePriceLevel.P2
                            dPrice = cPrice.RefferencePrice2 * (1 + (PriceViewConfig.PercentAdd / 100))
                    End Select
            End Select
            ' ExRateDivide False divides by ExRate and True multiplies. For example, 110 with
            ' ExRate 25 and ExRateDivide False gives 4.40.
            If cPrice.ExRateDivide = False Then
                dPrice = dPrice / cPrice.ExRate
            Else
                dPrice = dPrice * cPrice.ExRate
            End If
            If dPrice > 0 Then
                uRow.Cells("CenaPrumer").Value = Format(dPrice, "#0.00")
                uRow.Cells("CenaMarze").Value = Format(cPrice.CenaPultovaCizi - dPrice, "#0.00")
                ' Both percentages are relative to the buy price. With dPrice 4.40 and
                ' CenaPultovaCizi 5.50, the margin is 1.10 and the percentage is 100 / 4.40 × 1.10
                ' = 25.00.
                uRow.Cells("CenaMarzeProcenta").Value = Format(100 / dPrice * (cPrice.CenaPultovaCizi - dPrice), "#0.00")
                uRow.Cells("CenaMarzeProcentaPC").Value = Format(100 / dPrice * (cPrice.CenaProdejniCizi - dPrice), "#0.00")
                ' A row whose AvgPrice is empty or zero gets the royal blue AVGPRICE style on its
                ' buy price cell.
                If Val(uRow.Cells("AvgPrice").Value & "") = 0 Then
                    uRow.Cells("CenaPrumer").Appearance = Grd.DisplayLayout.Appearances("AVGPRICE")
                End If
            Else
                uRow.Cells("CenaPrumer").Value = "?"
                uRow.Cells("CenaMarze").Value = "?"
                uRow.Cells("CenaMarzeProcenta").Value = "?"
                uRow.Cells("CenaMarzeProcentaPC").Value = "?"
                uRow.Cells("CenaMarze").Appearance.ForeColor = Color.Gray
                uRow.Cells("CenaMarzeProcenta").Appearance.ForeColor = Color.Gray
                uRow.Cells("CenaPrumer").Appearance.ForeColor = Color.Gray
                uRow.Cells("CenaMarzeProcentaPC").Appearance.ForeColor = Color.Gray
            End If

        Next
    End Sub

    ''' <summary>
    ''' While chkViewSP is unchecked, it hides rows whose CenaPrumer is the string "0.000000" and
    ''' whose customer and counter prices are both 0. While it is checked, it unhides every row. It
    ''' never unhides rows in the unchecked state. EndUpdate sits in Finally so that grid painting
    ''' resumes even after an error.
    ''' </summary>
    Private Sub ShowIncorrectItems()
        Try
            Grd.BeginUpdate()
            For Each uiRow As UltraGridRow In Grd.Rows
                If Not chkViewSP.Checked Then
                    If uiRow.Cells("CenaPrumer").Value = "0.000000" And uiRow.Cells("CenaZakaznik").Value = 0.0 And uiRow.Cells("CenaPult").Value = 0.0 Then
                        uiRow.Hidden = True
                    End If
                Else
                    uiRow.Hidden = False
                End If
            Next
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            Grd.EndUpdate()
        End Try
    End Sub

    ''' <summary>
    ''' One supplier and product pair with the branch IDs whose stock the hover label may list, as
    ''' read from arrStockConfig.
    ''' </summary>
    Public Structure dataArr
        Dim IDDodavatel As Integer
        Dim IDProdukt As Integer
        Dim StockID As List(Of Integer)
    End Structure

    ''' <summary>
    ''' Both overloads just forward to the base form, so that callers can open it through
    ''' IListProducts.
    ''' </summary>
    Public Overloads Function ShowDialog() As System.Windows.Forms.DialogResult Implements IListProducts.ShowDialog
        Return MyBase.ShowDialog()
    End Function
    Public Overloads Function ShowDialog(owner As System.Windows.Forms.IWin32Window) As System.Windows.Forms.DialogResult Implements IListProducts.ShowDialog
        Return MyBase.ShowDialog(owner)
    End Function

    ''' <summary>
    ''' The location level set for the current stock decides what is edited: Karta edits by the
    ''' stock card of the first selected row, and Produkt edits by the form's product and stock. For
    ''' any other level, nothing is done. CtlPosition1.Nacist is called after the dialog closes.
    ''' </summary>
    Private Sub btnEditPosition_Click(sender As System.Object, e As System.EventArgs) Handles btnEditPosition.Click
        Select Case SettingForSkladProdukty.LocationLevel(Me.iIDSklad)
            Case SettingForSkladProdukty.WHLocationLevel.Karta
                ' Only the first selected row is used; with none selected nothing is done. An
                ' empty or zero stock card ID shows a message instead of the editor.
                If Grd.Selected.Rows.Count = 0 Then Exit Sub
                Dim iidToEdit As Integer = Val(Grd.Selected.Rows(0).Cells("IDSkladKarta").Value & "")
                If iidToEdit > 0 Then
                    Dim frm As New frmPosition(iidToEdit, SettingForSkladProdukty.LocationLevel(Me.iIDSklad))
                    frm.ShowDialog()
                    Me.CtlPosition1.Nacist()
                Else
                    MsgboxTranslated("Produkt nemá skladovou kartu.", MsgBoxStyle.Information)
                End If
            Case SettingForSkladProdukty.WHLocationLevel.Produkt
                ' Produkt level needs no grid selection, because the form's own product and stock
                ' IDs are passed.
                Dim frm As New frmPosition(Me.iIDProdukt, Me.iIDSklad, SettingForSkladProdukty.LocationLevel(Me.iIDSklad))
                frm.ShowDialog()
                Me.CtlPosition1.Nacist()
        End Select
    End Sub

    ''' <summary>
    ''' Opens the EP price dialog modally for the form's current product and does not use its
    ''' result.
    ''' </summary>
    Private Sub btnPricesEP_Click(sender As Object, e As EventArgs) Handles btnPricesEP.Click
        Dim oFrm As New frmPricesEP(iIDProdukt)
        oFrm.ShowDialog()
    End Sub

End Class
