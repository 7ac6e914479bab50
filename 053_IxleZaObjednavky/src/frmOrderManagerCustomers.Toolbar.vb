' Handles toolbar clicks, grid edits, a supplier check-list filter and the events of a background
' LocalProcess for the order manager form. CreateSupplierList fills lstFilterBrands from a
' DataTable, and btnApplyFilterBrand_Click later hides child grid rows whose supplier is
' unchecked. SetButtonLyout enables selection-dependent tools and sets the MJObjednat display
' format; it runs after each data load and whenever ViewDecimal is clicked. While bgtest runs,
' both toolbars are disabled, and progress values 0 and 100 show and hide the in-form progress
' overlay.
Imports Core.NETCore.ThreadProcessing
Imports ULV = Infragistics.Win.UltraWinListView

Partial Public Class frmOrderManagerCustomers
    Inherits Ixleza.Controls.IForm

    ''' <summary>
    ''' Walks the top-level grid rows between BeginUpdate and EndUpdate so the grid repaints once.
    ''' EndUpdate sits in Finally, so painting resumes even when an exception goes to the error
    ''' handler.
    ''' </summary>
    Private Sub DopocitatVyreseneObjednani()
        grd.BeginUpdate()
        lstFilterBrands.ViewSettingsDetails.ImageSize = Drawing.Size.Empty
        Try

            For Each row As Infragistics.Win.UltraWinGrid.UltraGridRow In grd.Rows

            Next
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            grd.EndUpdate()
        End Try

    End Sub
    Private Sub grd_CellChange(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.CellEventArgs) Handles grd.CellChange

        ' Quantity edits in child bands 1 and 2 commit the row so its value is validated, then
        ' have RefreshRowState recompute the parent. An edit in band 2 therefore refreshes its
        ' band 1 parent row, not the top row.
        If e.Cell.Column.Key = "MJObjednat" And (e.Cell.Band.Index = 1 Or e.Cell.Band.Index = 2) Then


            ' While the form reports IsWorking, quantity edits are neither committed nor
            ' recalculated here.
            If Me.IsWorking Then Exit Sub

            If e.Cell.Column.Key = "MJObjednat" And (e.Cell.Band.Index = 1 Or e.Cell.Band.Index = 2) Then

                'Validace
                e.Cell.Row.Update()

                'Spocitat
                RefreshRowState(e.Cell.Row.ParentRow)


            End If
        End If


        ' Work-state edits on top-band rows are committed and stored through Polozka.IDWorkState,
        ' keyed by the row's IDPolozkaObjednavky.
        If e.Cell.Column.Key = "WorkStateID" And e.Cell.Band.Index = 0 Then


            e.Cell.Row.Update()
            Core.NETCore.Objednavky.Odberatele.Polozka.IDWorkState(e.Cell.Row.Cells("IDPolozkaObjednavky").Value) = e.Cell.Value

            ' Only a positive state notifies the branch; a value of zero or less is stored without
            ' any message.
            If e.Cell.Value > 0 Then


                ' The order's IDStredisko decides which branch receives the message.
                Dim IDStredisko As Integer = Core.NETCore.Objednavky.Odberatele.Objednavka.IDStredisko(e.Cell.Row.Cells("IDObjednavka").Value)

                ' Status uses e.Cell.Text, the displayed name of the chosen state, not its ID.
                Dim Message As String = "Položka:" & e.Cell.Row.Cells("KodSkupiny").Value & " " & e.Cell.Row.Cells("Znacka").Value & vbCrLf & _
                     "Objednávka: " & e.Cell.Row.Cells("Cislo").Value & vbCrLf & _
                     "Zákazník: " & e.Cell.Row.Cells("Odberatel").Value & vbCrLf & _
                     "Přijal: " & e.Cell.Row.Cells("Zavedl").Value & vbCrLf & _
                      "Status: " & e.Cell.Text

                ' The text is framed by two lines of 20 dashes and sent with VeryHigh priority.
                Core.NETCore.Communicator.Controller.SendMessageToBranch("Vyřešit situaci " & vbCrLf & "".PadRight(20, "-"c) & vbCrLf & Message & vbCrLf & "".PadRight(20, "-"c) & vbCrLf, IDStredisko, Core.NETCore.Communicator.Enums.MessagePriority.VeryHigh, Core.NETCore.Communicator.Enums.MessageType.OrderManagerVyreseniUdalosti, True)

            End If

        End If

    End Sub
    ''' <summary>
    ''' Rebuilds the list from scratch, with one item per distinct ID_Dodavatel. Pocet counts the
    ''' rows per supplier: rows for suppliers 5, 5, 7 give item "5" with Pocet 2 and item "7" with
    ''' Pocet 1. Every new item starts checked, so applying the filter right after a load hides
    ''' nothing.
    ''' </summary>
    Private Sub CreateSupplierList(ByVal ds As DataTable)
        lstFilterBrands.BeginUpdate()
        lstFilterBrands.Items.Clear()
        lstFilterBrands.ViewSettingsDetails.ImageSize = Drawing.Size.Empty
        Try
            For Each row As System.Data.DataRow In ds.Rows


                If Not lstFilterBrands.Items.Exists(CStr(row("ID_Dodavatel"))) Then
                    Dim item As New ULV.UltraListViewItem(CStr(row("ID_Dodavatel")))
                    lstFilterBrands.Items.Add(item)
                    ' Appending "" turns a DBNull name into an empty string before CStr and Trim.
                    item.Value = Trim(CStr(row("Dodavatel") & ""))
                    item.SubItems("Zkratka").Value = Trim(Trim(CStr(row("DodavatelZkratka") & "")))
                    item.SubItems("Pocet").Value = 1
                    item.CheckState = CheckState.Checked
                Else
                    Dim item As ULV.UltraListViewItem = lstFilterBrands.Items(Trim(CStr(row("ID_Dodavatel"))))
                    ' Val reads the current count back as a number before adding one.
                    item.SubItems("Pocet").Value = Val(item.SubItems("Pocet").Value & "") + 1
                End If

            Next
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            lstFilterBrands.EndUpdate()
        End Try

    End Sub
    ''' <summary>
    ''' Background loader whose events drive the UI below; it is disposed when the form closes.
    ''' </summary>
    Private WithEvents bgtest As LocalProcess

    ''' <summary>
    ''' Both bars stay disabled for the whole operation so no tool or reload can start mid-load.
    ''' </summary>
    Private Sub bgtest_AsyncOperationBegin() Handles bgtest.AsyncOperationBegin
        IFormMainBar1.Enabled = False
        UltraToolbarsManager1.Enabled = False
    End Sub
    ''' <summary>
    ''' Re-enables the same two bars disabled at the start of the operation.
    ''' </summary>
    Private Sub bgtest_AsyncOperationEnd() Handles bgtest.AsyncOperationEnd
        IFormMainBar1.Enabled = True
        UltraToolbarsManager1.Enabled = True
    End Sub
    ''' <summary>
    ''' Shows the wait cursor on this form and on the main form. The DoEvents calls let the cursor
    ''' change paint before and after the work. SetButtonLyout runs in Finally so tool states always
    ''' match the freshly loaded grid.
    ''' </summary>
    Private Sub bgtest_DataSetLoaded(ByVal ds As DataSet) Handles bgtest.DataSetLoaded

        System.Windows.Forms.Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.WaitCursor)
        System.Windows.Forms.Application.DoEvents()


        Try

        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            Me.SetButtonLyout()
        End Try

        System.Windows.Forms.Application.DoEvents()
        Me.Cursor = Cursors.Default
        Core.NETCore.UserInterface.MainForm.GetNew.SetCursor(Cursors.Default)
        System.Windows.Forms.Application.DoEvents()

    End Sub
    ''' <summary>
    ''' Only 0 (show) and 100 (hide) change the overlay; other percentages are ignored. The
    ''' IsDisposed check covers progress that arrives after the form has closed.
    ''' </summary>
    Private Sub bgtest_ReportProgress(ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bgtest.ReportProgress
        If e.ProgressPercentage = 0 Then

            If Not Me.IsDisposed Then Core.NETCore.UserInterface.UI.InsideProgressShow(Me, bgtest)

        ElseIf e.ProgressPercentage = 100 Then
            If Not Me.IsDisposed Then Core.NETCore.UserInterface.UI.InsideProgressHide(Me)
        End If

    End Sub
    ''' <summary>
    ''' Tied to FormClosed rather than to a bgtest event, so the process is released with the form.
    ''' </summary>
    Private Sub bgtest_ReleaseOnClose(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If bgtest IsNot Nothing Then bgtest.Dispose()
    End Sub
    ''' <summary>
    ''' Tools that act on a row or a cell are enabled only when a matching selection exists. This is
    ''' what keeps the Selected.Rows(0) and Selected.Cells(0) lookups in ToolClick from running on
    ''' an empty selection.
    ''' </summary>
    Private Sub SetButtonLyout()

        If chkVybraneStredisko.Checked = False Then
            cboStredisko.Enabled = False
        Else
            cboStredisko.Enabled = True
        End If

        If grd.Selected.Rows.Count = 0 Then


            UltraToolbarsManager1.Tools("openorder").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("open_skupina").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("open_odberatel").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("Status1").SharedProps.Enabled = False

        Else

            UltraToolbarsManager1.Tools("openorder").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("open_skupina").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("open_odberatel").SharedProps.Enabled = True


            ' Status1 works only on top-band rows, so it is enabled only when the first selected
            ' row is in band 0.
            If grd.Selected.Rows(0).Band.Index = 0 Then
                UltraToolbarsManager1.Tools("Status1").SharedProps.Enabled = True
            Else
                UltraToolbarsManager1.Tools("Status1").SharedProps.Enabled = False
            End If

        End If

        If grd.Selected.Cells.Count = 0 Then

            UltraToolbarsManager1.Tools("open_produkt").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("open_skladkarta").SharedProps.Enabled = False

            UltraToolbarsManager1.Tools("open_dodavatel").SharedProps.Enabled = False
            UltraToolbarsManager1.Tools("open_nastdodavatel").SharedProps.Enabled = False
        Else
            UltraToolbarsManager1.Tools("open_produkt").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("open_skladkarta").SharedProps.Enabled = True

            UltraToolbarsManager1.Tools("open_dodavatel").SharedProps.Enabled = True
            UltraToolbarsManager1.Tools("open_nastdodavatel").SharedProps.Enabled = True
        End If


        'Desetiny
        If grd.DisplayLayout.Bands.Count > 1 Then
            ' Checked ViewDecimal shows MJObjednat with two decimals and allows up to five integer
            ' digits plus two decimal places (nnnnn.nn). Unchecked, it allows whole numbers only.
            ' Both child bands get the same setting.
            If CType(UltraToolbarsManager1.Tools("ViewDecimal"), Infragistics.Win.UltraWinToolbars.StateButtonTool).Checked = True Then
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
    ''' The first Select handles data actions: reload, propose, generate and export. The second
    ''' opens the record behind the selection. Row tools read Selected.Rows(0), and cell tools read
    ''' the row of Selected.Cells(0).
    ''' </summary>
    Private Sub UltraToolbarsManager1_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles UltraToolbarsManager1.ToolClick

        Select Case e.Tool.Key
            Case "Aktualizovat"
                Me.Nacist()
            Case "CreateOrder_BestPrice"
                Me.NavrhnoutObjednavku(False)
            Case "createorders"
                Me.GenereteOrdres()
            Case "Export"
                Core.NETCore.Exporting.DataExporter.ExportGrid(grd)
        End Select

        Select Case e.Tool.Key
            Case "openorder"
                Core.NETCore.Objednavky.Odberatele.Objednavka.GetInterface.Open(grd.Selected.Rows(0).Cells("IDObjednavka").Value)
                Exit Select
            Case "open_produkt"
                Core.NETCore.Produkty.Produkt.GetNew.Open(grd.Selected.Cells(0).Row.Cells("IDProdukt").Value)
                Exit Select
            Case "open_skupina"
                Core.NETCore.Produkty.Skupina.GetNew.Open(grd.Selected.Rows(0).Cells("IDSkupina").Value)
                Exit Select
            Case "open_skladkarta"
                ' The stock card ID is resolved from the product and the current session's IDSklad
                ' before the card opens.
                Core.NETCore.Warehouse.SkladoveKarty.Karta.GetNew.Open(Core.NETCore.Warehouse.SkladoveKarty.Karta.GetID(grd.Selected.Cells(0).Row.Cells("IDProdukt").Value, Core.CurrentConnection.mdCurrent.GetCurrentSessionInfo.IDSklad, True))
                Exit Select
            Case "open_odberatel"
                Core.NETCore.Partneri.Partner.GetNew.Open(grd.Selected.Rows(0).Cells("IDOdberatel").Value)
                Exit Select
            Case "open_dodavatel"
                Core.NETCore.Partneri.Partner.GetNew.Open(grd.Selected.Cells(0).Row.Cells("ID_Dodavatel").Value)
                Exit Select
            Case "open_nastdodavatel"
                Core.NETCore.Partneri.Partner.GetNew.ShowSetting_Supplier(grd.Selected.Cells(0).Row.Cells("ID_Dodavatel").Value)
                Exit Select
            ' Clicking ViewDecimal only reapplies the MJObjednat format for its new checked state.
            Case "ViewDecimal"
                Me.SetButtonLyout()
        End Select

    End Sub
    Private Sub lstFilterBrands_ItemCheckStateChanged(ByVal sender As Object, ByVal e As ULV.ItemCheckStateChangedEventArgs) Handles lstFilterBrands.ItemCheckStateChanged

    End Sub
    ''' <summary>
    ''' Does nothing until the form has Loaded. Only the first child band under each top row is
    ''' tested: a child whose ID_Dodavatel is "7" stays visible only if item "7" is checked.
    ''' </summary>
    Private Sub btnApplyFilterBrand_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnApplyFilterBrand.Click


        If Not Loaded Then
            Exit Sub
        End If


        grd.BeginUpdate()
        lstFilterBrands.ViewSettingsDetails.ImageSize = Drawing.Size.Empty
        Try

            For Each row As Infragistics.Win.UltraWinGrid.UltraGridRow In grd.Rows

                For Each rowD As Infragistics.Win.UltraWinGrid.UltraGridRow In row.ChildBands(0).Rows

                    ' The ID is trimmed so it matches the item keys created from the same column.
                    If lstFilterBrands.CheckedItems.Exists(Trim(CStr(rowD.Cells("ID_Dodavatel").Value))) Then
                        rowD.Hidden = False
                    Else
                        rowD.Hidden = True
                    End If

                Next
            Next
        Catch ex As Exception
            Core.NETCore.UI.ErrorHandler.HandleErr(ex, System.Reflection.MethodBase.GetCurrentMethod())
        Finally
            grd.EndUpdate()
        End Try

    End Sub
    ''' <summary>
    ''' Only changes check states; the grid is refiltered when Apply is clicked.
    ''' </summary>
    Private Sub btnFilterBrands_CheckAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFilterBrands_CheckAll.Click
        For Each item As ULV.UltraListViewItem In lstFilterBrands.Items
            item.CheckState = CheckState.Checked
        Next
    End Sub
    ''' <summary>
    ''' Unchecking everything hides every tested child row on the next Apply.
    ''' </summary>
    Private Sub btnFilterBrands_UnCheckAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFilterBrands_UnCheckAll.Click
        For Each item As ULV.UltraListViewItem In lstFilterBrands.Items
            item.CheckState = CheckState.Unchecked
        Next
    End Sub
    ''' <summary>
    ''' Same proposal as the CreateOrder_BestPrice tool, also called with False.
    ''' </summary>
    Private Sub UltraButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNavrh.Click

        NavrhnoutObjednavku(False)
    End Sub
End Class
