' Controls the toolbar and filter panel of a three-band grid (grd) whose top rows carry an
' IDSkupina and whose child rows carry product, supplier and warehouse fields. SetButtonLayout
' enables the toolbar tools according to the band of the current selection and switches the
' MJObjednat column between whole and two-decimal display. The ToolClick handler dispatches on the
' tool key and reads the needed ID from the first selected cell's row, or from the first selected
' row when no cell is selected. For band 1 and 2 rows, the group ID is taken from the parent row.
' The filter handler hides child rows whose supplier or warehouse is unchecked, then hides top
' rows that have no visible children, all inside a BeginUpdate/EndUpdate pair.
Imports InterfaceDefinition
Imports Ixleza.Controls
Imports Infragistics.Win.UltraWinGrid
Imports System.Windows.Forms
Imports IxleZa.Zaklad.Ixleza.Controls
Imports Core.NETCore.Produkty.DopocitaniPotreby
Imports Core.NETCore.UI
Imports System.Reflection
Imports Infragistics.Win
Imports System.Drawing
Imports Core.NETCore.Partneri
Imports Core.NETCore.Produkty.ObjednavkovySystem
Imports Core.NETCore.Produkty
Imports Core.NETCore.Warehouse.SkladoveKarty
Imports IxleZa.UI.CiselnikBanky
Imports IxleZa.Zaklad.Core


Partial Public Class frmOrderManagerStock
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Sets tool availability in two passes: row selection first, then cell selection, which can
    ''' override it. For example, one selected band 2 row enables OpenPKS, OpneSKS and OpenPK but
    ''' leaves ManageSupplier and CopySupplierCode disabled. A single row in a band other than 0 to
    ''' 2 hits Case Else and leaves the previous state untouched.
    ''' </summary>
    Private Sub SetButtonLayout()
        If grd.Selected.Rows.Count = 0 Then
            UltraToolbarsManager1.Tools("OpenPKS").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("OpneSKS").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("ManageSupplier").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("CopySupplierCode").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("OpenPK").SharedProps.Enabled = False
        ElseIf grd.Selected.Rows.Count = 1 Then
            Select Case grd.Selected.Rows(0).Band.Index
                Case 0
                    UltraToolbarsManager1.Tools("OpenPKS").SharedProps.Enabled = True
                    UltraToolbarsManager1.Tools("OpneSKS").SharedProps.Enabled = True
                    UltraToolbarsManager1.Tools("ManageSupplier").SharedProps.Enabled = False
                    UltraToolbarsManager1.Tools("CopySupplierCode").SharedProps.Enabled = False
                    UltraToolbarsManager1.Tools("OpenPK").SharedProps.Enabled = False
                Case 1
                    UltraToolbarsManager1.Tools("OpenPKS").SharedProps.Enabled = True
                    UltraToolbarsManager1.Tools("OpneSKS").SharedProps.Enabled = True
                    UltraToolbarsManager1.Tools("ManageSupplier").SharedProps.Enabled = True
                    UltraToolbarsManager1.Tools("CopySupplierCode").SharedProps.Enabled = True
                    UltraToolbarsManager1.Tools("OpenPK").SharedProps.Enabled = True
                Case 2
                    UltraToolbarsManager1.Tools("OpenPKS").SharedProps.Enabled = True
                    UltraToolbarsManager1.Tools("OpneSKS").SharedProps.Enabled = True
                    UltraToolbarsManager1.Tools("ManageSupplier").SharedProps.Enabled = False
                    UltraToolbarsManager1.Tools("CopySupplierCode").SharedProps.Enabled = False
                    UltraToolbarsManager1.Tools("OpenPK").SharedProps.Enabled = True
                Case Else
            End Select
        Else
            ' More than one selected row disables every selection tool, because the handlers below
            ' act only on the first selected row or cell.
            UltraToolbarsManager1.Tools("OpenPKS").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("OpneSKS").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("ManageSupplier").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("CopySupplierCode").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("OpenPK").SharedProps.Enabled = False
        End If

        ' This pass runs after the row pass, so a selected band 1 cell enables all five tools even
        ' though a zero-row selection first disabled them. A band 0 cell falls to Case Else and
        ' keeps whatever the row pass set, which with no rows selected means all tools are
        ' disabled.
        If grd.Selected.Cells.Count > 0 Then
            Select Case grd.Selected.Cells(0).Row.Band.Index
                Case 1
                    UltraToolbarsManager1.Tools("OpenPKS").SharedProps.Enabled = True
                    UltraToolbarsManager1.Tools("OpneSKS").SharedProps.Enabled = True
                    UltraToolbarsManager1.Tools("ManageSupplier").SharedProps.Enabled = True
                    UltraToolbarsManager1.Tools("CopySupplierCode").SharedProps.Enabled = True
                    UltraToolbarsManager1.Tools("OpenPK").SharedProps.Enabled = True
                Case 2
                    UltraToolbarsManager1.Tools("OpenPKS").SharedProps.Enabled = True
                    UltraToolbarsManager1.Tools("OpneSKS").SharedProps.Enabled = True
                    UltraToolbarsManager1.Tools("ManageSupplier").SharedProps.Enabled = False
                    UltraToolbarsManager1.Tools("CopySupplierCode").SharedProps.Enabled = False
                    UltraToolbarsManager1.Tools("OpenPK").SharedProps.Enabled = True
                Case Else
            End Select
        End If

        ' Assumes that once more than one band exists, both Bands(1) and Bands(2) exist and have
        ' an MJObjednat column. With the check on, 3.5 displays as 3.50 and input allows five
        ' integer and two decimal digits. With it off, the format shows no decimals and the mask
        ' accepts only five digits.
        If grd.DisplayLayout.Bands.Count > 1 Then
            If CType(UltraToolbarsManager1.Tools("ViewDecimal"), Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked Then
                grd.DisplayLayout.Bands(1).Columns("MJObjednat").Format = "#0.00"
                grd.DisplayLayout.Bands(1).Columns("MJObjednat").MaskInput = "nnnnn.nn"
                grd.DisplayLayout.Bands(2).Columns("MJObjednat").Format = "#0.00"
                grd.DisplayLayout.Bands(2).Columns("MJObjednat").MaskInput = "nnnnn.nn"
            Else
                grd.DisplayLayout.Bands(1).Columns("MJObjednat").Format = "#0"
                grd.DisplayLayout.Bands(1).Columns("MJObjednat").MaskInput = "nnnnn"
                grd.DisplayLayout.Bands(2).Columns("MJObjednat").Format = "#0"
                grd.DisplayLayout.Bands(2).Columns("MJObjednat").MaskInput = "nnnnn"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Any exception thrown inside a tool action, including a CInt failure on an empty ID cell, is
    ''' caught by the outer Try and passed to ErrorHandler.HandleErr. Keys not listed here do
    ''' nothing.
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick
        Try
            Select Case e.Tool.Key
                Case "Aktualizovat"
                    Nacist()
                Case "Export"
                    Core.NETCore.Exporting.DataExporter.ExportGrid(grd)
                Case "CreateOrder_BestPrice"
                    ' The two order-proposal keys differ only in the first argument passed to
                    ' NavrhnoutObjednavku: False here, True for the OnStock variant.
                    NavrhnoutObjednavku(False, False)
                Case "CreateOrder_BestPriceOnStock"
                    NavrhnoutObjednavku(True, False)
                Case "OpenPKS"
                    ' A selected cell takes precedence over a selected row. A band 0 row holds
                    ' IDSkupina itself. For bands 1 and 2, the value is read from ParentRow, so
                    ' both child bands open the group of their parent.
                    If grd.Selected.Cells.Count > 0 Then
                        Select Case grd.Selected.Cells(0).Row.Band.Index
                            Case 0
                                Core.NETCore.Produkty.Skupina.GetNew.Open(CInt(grd.Selected.Cells(0).Row.Cells("IDSkupina").Value))
                            Case 1
                                Core.NETCore.Produkty.Skupina.GetNew.Open(CInt(grd.Selected.Cells(0).Row.ParentRow.Cells("IDSkupina").Value))
                            Case 2
                                Core.NETCore.Produkty.Skupina.GetNew.Open(CInt(grd.Selected.Cells(0).Row.ParentRow.Cells("IDSkupina").Value))
                        End Select
                    ElseIf grd.Selected.Rows.Count > 0 Then
                        Select Case grd.Selected.Rows(0).Band.Index
                            Case 0
                                Core.NETCore.Produkty.Skupina.GetNew.Open(CInt(grd.Selected.Rows(0).Cells("IDSkupina").Value))
                            Case 1
                                Core.NETCore.Produkty.Skupina.GetNew.Open(CInt(grd.Selected.Rows(0).ParentRow.Cells("IDSkupina").Value))
                            Case 2
                                Core.NETCore.Produkty.Skupina.GetNew.Open(CInt(grd.Selected.Rows(0).ParentRow.Cells("IDSkupina").Value))
                        End Select
                    End If
                ' Only bands 1 and 2 carry IDProdukt, which is read from the selected row itself.
                ' A band 0 selection falls through and opens nothing.
                Case "OpenPK"
                    If grd.Selected.Cells.Count > 0 Then
                        Select Case grd.Selected.Cells(0).Row.Band.Index
                            Case 1
                                Core.NETCore.Produkty.Produkt.GetNew.Open(CInt(grd.Selected.Cells(0).Row.Cells("IDProdukt").Value))
                            Case 2
                                Core.NETCore.Produkty.Produkt.GetNew.Open(CInt(grd.Selected.Cells(0).Row.Cells("IDProdukt").Value))
                        End Select
                    ElseIf grd.Selected.Rows.Count > 0 Then
                        Select Case grd.Selected.Rows(0).Band.Index
                            Case 1
                                Core.NETCore.Produkty.Produkt.GetNew.Open(CInt(grd.Selected.Rows(0).Cells("IDProdukt").Value))
                            Case 2
                                Core.NETCore.Produkty.Produkt.GetNew.Open(CInt(grd.Selected.Rows(0).Cells("IDProdukt").Value))
                        End Select
                    End If
                ' Resolves IDSkupina the same way as OpenPKS, cell first and then row, but opens
                ' the warehouse-card group instead of the product group.
                Case "OpneSKS"
                    If grd.Selected.Cells.Count > 0 Then
                        Select Case grd.Selected.Cells(0).Row.Band.Index
                            Case 0
                                Core.NETCore.Warehouse.SkladoveKarty.Skupina.GetNew.Open(CInt(grd.Selected.Cells(0).Row.Cells("IDSkupina").Value))
                            Case 1
                                Core.NETCore.Warehouse.SkladoveKarty.Skupina.GetNew.Open(CInt(grd.Selected.Cells(0).Row.ParentRow.Cells("IDSkupina").Value))
                            Case 2
                                Core.NETCore.Warehouse.SkladoveKarty.Skupina.GetNew.Open(CInt(grd.Selected.Cells(0).Row.ParentRow.Cells("IDSkupina").Value))
                        End Select
                    ElseIf grd.Selected.Rows.Count > 0 Then
                        Select Case grd.Selected.Rows(0).Band.Index
                            Case 0
                                Core.NETCore.Warehouse.SkladoveKarty.Skupina.GetNew.Open(CInt(grd.Selected.Rows(0).Cells("IDSkupina").Value))
                            Case 1
                                Core.NETCore.Warehouse.SkladoveKarty.Skupina.GetNew.Open(CInt(grd.Selected.Rows(0).ParentRow.Cells("IDSkupina").Value))
                            Case 2
                                Core.NETCore.Warehouse.SkladoveKarty.Skupina.GetNew.Open(CInt(grd.Selected.Rows(0).ParentRow.Cells("IDSkupina").Value))
                        End Select
                    End If
                ' ID_Dodavatel is read from the selected band 1 or 2 row itself, not from its
                ' parent. Band 0 selections are ignored.
                Case "ManageSupplier"
                    If grd.Selected.Cells.Count > 0 Then
                        Select Case grd.Selected.Cells(0).Row.Band.Index
                            Case 1
                                Core.NETCore.Partneri.Partner.GetNew.ShowSetting_Supplier(CInt(grd.Selected.Cells(0).Row.Cells("ID_Dodavatel").Value))
                            Case 2
                                Core.NETCore.Partneri.Partner.GetNew.ShowSetting_Supplier(CInt(grd.Selected.Cells(0).Row.Cells("ID_Dodavatel").Value))
                        End Select
                    ElseIf grd.Selected.Rows.Count > 0 Then
                        Select Case grd.Selected.Rows(0).Band.Index
                            Case 1
                                Core.NETCore.Partneri.Partner.GetNew.ShowSetting_Supplier(CInt(grd.Selected.Rows(0).Cells("ID_Dodavatel").Value))
                            Case 2
                                Core.NETCore.Partneri.Partner.GetNew.ShowSetting_Supplier(CInt(grd.Selected.Rows(0).Cells("ID_Dodavatel").Value))
                        End Select
                    End If
                Case "CopySupplierCode"
                    ' This inner Try reports clipboard or conversion failures here without leaving
                    ' the handler. No band check is done, so the selected row must have an
                    ' ObjednaciCislo column, otherwise the lookup throws and is reported.
                    Try
                        If grd.Selected.Cells.Count > 0 Then
                            Clipboard.SetText(CStr(grd.Selected.Cells(0).Row.Cells("ObjednaciCislo").Value))
                        ElseIf grd.Selected.Rows.Count > 0 Then
                            Clipboard.SetText(CStr(grd.Selected.Rows(0).Cells("ObjednaciCislo").Value))
                        End If
                    Catch ex As Exception
                        ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
                    End Try
                Case "CountReplacing"
                    LoadReplacingQtys()
                ' ViewDecimal is a state button. Re-running SetButtonLayout after its click reads
                ' the new Checked value and reformats MJObjednat in bands 1 and 2.
                Case "ViewDecimal"
                    SetButtonLayout()
            End Select
        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        End Try
    End Sub

#Region "Filter"

    ''' <summary>
    ''' Applies the supplier and warehouse filters to already loaded rows. The Loaded guard stops it
    ''' from running before the form has finished loading.
    ''' </summary>
    Private Sub btnApplyFilterBrand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApplyFilterBrand.Click

        If Loaded = False Then Exit Sub

        Me.grd.BeginUpdate()
        Me.lstFilterBrands.ViewSettingsDetails.ImageSize = System.Drawing.Size.Empty

        Try
            ' First pass: each row of a top row's first child band stays visible only if its
            ' trimmed ID_Dodavatel is found among the checked brand items. For example, a value "
            ' 42" becomes "42" before the lookup.
            For Each row As Infragistics.Win.UltraWinGrid.UltraGridRow In Me.grd.Rows
                For Each subRow As Infragistics.Win.UltraWinGrid.UltraGridRow In row.ChildBands(0).Rows
                    If Me.lstFilterBrands.CheckedItems.Exists(Trim(CStr(subRow.Cells("ID_Dodavatel").Value))) Then
                        subRow.Hidden = False
                    Else
                        subRow.Hidden = True
                    End If
                Next
            Next

            ' Second pass: the same rule is applied to the second child band using ID_Sklad and
            ' the branch list. Both passes run before the parent pass, because that pass reads the
            ' Hidden flags they set.
            For Each row As Infragistics.Win.UltraWinGrid.UltraGridRow In Me.grd.Rows
                For Each subRow As Infragistics.Win.UltraWinGrid.UltraGridRow In row.ChildBands(1).Rows
                    If Me.lstFilterBranches.CheckedItems.Exists(Trim(CStr(subRow.Cells("ID_Sklad").Value))) Then
                        subRow.Hidden = False
                    Else
                        subRow.Hidden = True
                    End If
                Next
            Next

            Dim HasVisibleItems As Boolean

            ' A top row stays visible if any child in either child band is visible. A group whose
            ' three supplier rows are all hidden but which has one visible warehouse row remains
            ' shown; it is hidden only when every child in both bands is hidden.
            For Each row As Infragistics.Win.UltraWinGrid.UltraGridRow In Me.grd.Rows
                HasVisibleItems = False

                For Each subRow As Infragistics.Win.UltraWinGrid.UltraGridRow In row.ChildBands(0).Rows
                    If subRow.Hidden = False Then HasVisibleItems = True
                Next

                For Each subRow As Infragistics.Win.UltraWinGrid.UltraGridRow In row.ChildBands(1).Rows
                    If subRow.Hidden = False Then HasVisibleItems = True
                Next

                If HasVisibleItems = True Then
                    row.Hidden = False
                Else
                    row.Hidden = True
                End If

            Next

        Catch ex As Exception
            ErrorHandler.HandleErr(ex, System.Reflection.MethodInfo.GetCurrentMethod)
        Finally
            ' Runs in Finally so the grid resumes painting even when a pass throws part way,
            ' leaving rows in whatever Hidden state they had reached.
            Me.grd.EndUpdate()
        End Try
    End Sub

    ''' <summary>
    ''' Only changes check states on the brand list. The grid is not refiltered until the apply
    ''' button is clicked, and the branch list is left as it is.
    ''' </summary>
    Private Sub btnFilterBrands_CheckAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFilterBrands_CheckAll.Click
        For Each item As Infragistics.Win.UltraWinListView.UltraListViewItem In lstFilterBrands.Items
            item.CheckState = CheckState.Checked
        Next
    End Sub

    ''' <summary>
    ''' Unchecking every brand and then applying hides every first-child-band row. Top rows then
    ''' stay visible only through visible warehouse rows.
    ''' </summary>
    Private Sub btnFilterBrands_UnCheckAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFilterBrands_UnCheckAll.Click
        For Each item As Infragistics.Win.UltraWinListView.UltraListViewItem In lstFilterBrands.Items
            item.CheckState = CheckState.Unchecked
        Next
    End Sub

#End Region

    Private Sub UltraButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        DopocitatPotrebuObjednani()
    End Sub
End Class
